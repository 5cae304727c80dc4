' Stand-in for the Microsoft.AspNet.FriendlyUrls package (not served by NuGet here): only EnableFriendlyUrls,
' which serves an extensionless URL such as /Perfil or /Pdf?f=1 with the page of that name (Perfil.aspx, Pdf.aspx).
Namespace Microsoft.AspNet.FriendlyUrls
    Public Module FriendlyUrlSettings
        <Extension()>
        Public Sub EnableFriendlyUrls(ByVal routes As RouteCollection)
            routes.Add(New Route("{pagina}", New PaginaSinExtension()))
        End Sub
    End Module

    Friend Class PaginaSinExtension
        Implements IRouteHandler

        Public Function GetHttpHandler(ByVal contexto As RequestContext) As IHttpHandler Implements IRouteHandler.GetHttpHandler
            Dim ruta As String = "~/" & contexto.RouteData.Values("pagina").ToString() & ".aspx"
            If Not HostingEnvironment.VirtualPathProvider.FileExists(ruta) Then Throw New HttpException(404, "Not Found")
            Return CType(BuildManager.CreateInstanceFromVirtualPath(ruta, GetType(Page)), IHttpHandler)
        End Function
    End Class
End Namespace
