Partial Public Class EmpresaConfig
End Class
