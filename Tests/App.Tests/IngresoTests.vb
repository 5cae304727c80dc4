''' <summary>
''' Checks sign-in and sign-out through login.aspx's page methods, each test using its own Navegador
''' browsers against the running application. The seeded admin, with password "admin", is sent to
''' Perfil.aspx and gets a FacturadorIdentificador cookie of "1-" plus its session id, which cerrar
''' empties while answering login.aspx. A wrong password returns no answer row, so Ingresar gives
''' Nothing, while a disabled user gets Logado false and a message. A second browser is refused
''' while the same user's first session is open and let in once it signs out; Using blocks sign out
''' on Dispose, so no session outlives its test.
''' </summary>
Public Class IngresoTests

    <Fact>
    Public Sub El_usuario_inicial_ingresa_y_sale()
        Using b As New Navegador()
            Dim r As Object = b.Ingresar(Navegador.Administrador, "admin")
            Assert.True(r("Logado"))
            Assert.Equal("Perfil.aspx", r("Redireccion"))
            Assert.Equal("1-" & b.Cookie("ASP.NET_SessionId"), b.Cookie("FacturadorIdentificador"))
            Assert.Contains("admin@facturador.cl", b.Metodo("login.aspx/usuario")(0)("email"))
            Assert.Equal("login.aspx", b.Metodo("login.aspx/cerrar"))
            Assert.Equal("", b.Cookie("FacturadorIdentificador"))
        End Using
    End Sub

    <Fact>
    Public Sub Una_clave_equivocada_no_ingresa()
        Using b As New Navegador()
            Assert.Null(b.Ingresar(Navegador.Administrador, "otra"))
        End Using
    End Sub

    <Fact>
    Public Sub Un_usuario_deshabilitado_no_ingresa()
        Dim mail As String
        Using admin As New Navegador()
            admin.Ingresar(Navegador.Administrador, "admin")
            mail = admin.NuevoUsuario(activo:=False)
        End Using
        Using b As New Navegador()
            Dim r As Object = b.Ingresar(mail)
            Assert.False(r("Logado"))
            Assert.Equal("Su Usuario está deshabilitado", r("Descripcion"))
        End Using
    End Sub

    <Fact>
    Public Sub Una_segunda_sesion_espera_a_que_la_primera_salga()
        Using primera As New Navegador(), segunda As New Navegador()
            Assert.True(primera.Ingresar(Navegador.Administrador, "admin")("Logado"))
            Dim r As Object = segunda.Ingresar(Navegador.Administrador, "admin")
            Assert.False(r("Logado"))
            Assert.Equal("Su Sesion se encuentra activa en otro navegador", r("Descripcion"))
            primera.Metodo("login.aspx/cerrar")
            Assert.True(segunda.Ingresar(Navegador.Administrador, "admin")("Logado"))
        End Using
    End Sub
End Class
