' Turns on friendly URLs for the route collection given at registration.
Imports Microsoft.AspNet.FriendlyUrls
Imports System.Web.Routing

Public Module RouteConfig
    Sub RegisterRoutes(ByVal routes As RouteCollection)
        routes.EnableFriendlyUrls()
    End Sub
End Module
