Namespace DAL
    ''' <summary>
    ''' Where the application's data lives: the connection string "facturador" of Web.config.
    ''' </summary>
    Public Class Dal_Acces
        Public Shared Function conexion() As String
            Return ConfigurationManager.ConnectionStrings("facturador").ConnectionString
        End Function
    End Class
End Namespace
