' The tests share one running application and one database: they run one after the other.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the running application (http://127.0.0.1:8080/) over HTTP as a browser does: one cookie jar,
''' page methods called with JSON. Signs out on Dispose, as a user who signed in may be let in only once.
''' </summary>
Public Class Navegador
    Implements IDisposable

    Public Const Raiz As String = "http://127.0.0.1:8080/"
    Public Const Administrador As String = "admin@facturador.cl"
    Public ReadOnly Cookies As New CookieContainer()
    Private Shared ReadOnly Json As New JavaScriptSerializer()
    Private Shared ReadOnly Claves As New Dictionary(Of String, String)()

    ''' <summary>Calls a page method and returns its "d"; text that holds JSON comes back parsed.</summary>
    Public Function Metodo(ByVal ruta As String, Optional ByVal parametros As Object = Nothing) As Object
        Dim pedido As HttpWebRequest = Pedir(ruta)
        pedido.Method = "POST"
        pedido.ContentType = "application/json; charset=utf-8"
        Dim cuerpo As Byte() = Encoding.UTF8.GetBytes(If(parametros Is Nothing, "{}", Json.Serialize(parametros)))
        pedido.GetRequestStream().Write(cuerpo, 0, cuerpo.Length)
        Dim d As Object = Json.DeserializeObject(Leer(pedido))("d")
        If TypeOf d Is String AndAlso (d.StartsWith("[") OrElse d.StartsWith("{")) Then Return Json.DeserializeObject(d)
        Return d
    End Function

    ''' <summary>Opens a page (redirects followed) and returns where it ended and what it shows.</summary>
    Public Function Pagina(ByVal ruta As String, ByRef destino As String) As String
        Dim pedido As HttpWebRequest = Pedir(ruta)
        Using respuesta As HttpWebResponse = CType(pedido.GetResponse(), HttpWebResponse)
            destino = respuesta.ResponseUri.AbsolutePath
            Return New StreamReader(respuesta.GetResponseStream()).ReadToEnd()
        End Using
    End Function

    Public Function Ingresar(ByVal mail As String, Optional ByVal clave As String = Nothing) As Object
        Dim r As Object = Metodo("login.aspx/conectar", New With {.usuario = mail, .password = If(clave, Claves(mail))})
        Return If(r.Length = 0, Nothing, r(0))
    End Function

    Public Function Cookie(ByVal nombre As String) As String
        Dim c As Cookie = Cookies.GetCookies(New Uri(Raiz))(nombre)
        Return If(c Is Nothing, Nothing, c.Value)
    End Function

    ''' <summary>Creates a user through Usuarios.SetUsuario (as the given admin); the new user's password is the one its answer gives.</summary>
    Public Function NuevoUsuario(Optional ByVal admin As Boolean = False, Optional ByVal activo As Boolean = True, Optional ByVal cajero As Boolean = False) As String
        Dim mail As String = "u" & Guid.NewGuid().ToString("N").Substring(0, 10) & "@prueba.cl"
        Dim r As Object = Metodo("Usuarios.aspx/SetUsuario", New With {.nombre = "Prueba", .apellido = "Uno", .email = mail,
                .admin = admin.ToString().ToLower(), .activo = activo.ToString().ToLower(), .cajero = cajero.ToString().ToLower()})
        Claves(mail) = CStr(r(0)("Descripcion")).Split(" "c).Last()
        Return mail
    End Function

    Private Function Pedir(ByVal ruta As String) As HttpWebRequest
        Dim pedido As HttpWebRequest = CType(WebRequest.Create(Raiz & ruta), HttpWebRequest)
        pedido.CookieContainer = Cookies
        Return pedido
    End Function

    Private Shared Function Leer(ByVal pedido As HttpWebRequest) As String
        Try
            Using respuesta As WebResponse = pedido.GetResponse()
                Return New StreamReader(respuesta.GetResponseStream()).ReadToEnd()
            End Using
        Catch ex As WebException When ex.Response IsNot Nothing
            Throw New Exception(New StreamReader(ex.Response.GetResponseStream()).ReadToEnd(), ex)
        End Try
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not String.IsNullOrEmpty(Cookie("FacturadorIdentificador")) Then Metodo("login.aspx/cerrar")
    End Sub
End Class
