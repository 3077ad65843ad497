Public Class chance

End Class
