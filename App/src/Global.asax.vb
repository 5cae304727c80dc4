Namespace ASP
    ''' <summary>
    ''' The application class (what ASP.NET would generate from Global.asax): registers the routes at start.
    ''' </summary>
    Public Class global_asax
        Inherits HttpApplication

        Sub Application_Start(ByVal sender As Object, ByVal e As EventArgs)
            RouteConfig.RegisterRoutes(RouteTable.Routes)
            AuthConfig.RegisterOpenAuth()
        End Sub
    End Class
End Namespace
