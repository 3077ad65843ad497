Public Class Addpass

End Class
