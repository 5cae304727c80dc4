Partial Public Class Empresa
End Class
