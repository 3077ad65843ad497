Public Class lock1

End Class
