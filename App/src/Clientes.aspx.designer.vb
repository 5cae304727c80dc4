Partial Public Class Clientes
End Class
