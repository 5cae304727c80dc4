Partial Public Class Usuarios
End Class
