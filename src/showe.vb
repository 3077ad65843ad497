Public Class showe

End Class
