Partial Public Class Productos
End Class
