''' <summary>Users, for admins (Usuarios.aspx), and the role checks that send others to Denegacion.aspx.</summary>
Public Class UsuariosTests

    ''' <summary>
    ''' Shared for the whole run, so every test calling Admin signs in as the same created admin; it
    ''' is filled lazily without a lock, which holds because the tests run one at a time.
    ''' </summary>
    Private Shared _admin As String

    ''' <summary>An admin of these tests (made once by the seeded admin), so they seldom need the shared one.</summary>
    Friend Shared Function Admin() As String
        If _admin Is Nothing Then
            Using s As New Navegador()
                s.Ingresar(Navegador.Administrador, "admin")
                _admin = s.NuevoUsuario(admin:=True)
            End Using
        End If
        Return _admin
    End Function

    ''' <summary>
    ''' Finds the user's Identificador by scanning getAll for an exact Email match, and gives
    ''' Nothing when no user has that address.
    ''' </summary>
    Friend Shared Function IdDe(ByVal b As Navegador, ByVal mail As String) As String
        For Each u As Object In b.Metodo("Usuarios.aspx/getAll")
            If u("Email") = mail Then Return u("Identificador")
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub Un_admin_crea_ve_actualiza_y_resetea_la_clave_de_un_usuario()
        ' A fresh address each run, since the second SetUsuario below shows that a repeated email
        ' is refused.
        Dim mail As String = "n" & Guid.NewGuid().ToString("N").Substring(0, 10) & "@prueba.cl", id As String, clave As String
        Using a As New Navegador()
            a.Ingresar(Admin())
            Dim datos = New With {.nombre = "Luis", .apellido = "Soto", .email = mail, .admin = "false", .activo = "true", .cajero = "false"}
            Dim creado As String = a.Metodo("Usuarios.aspx/SetUsuario", datos)(0)("Descripcion")
            Assert.StartsWith("Usuario: Luis Guardado Correctamente, Clave: ", creado)
            ' The generated password is the last space-separated word of the message, so "...,
            ' Clave: x7k" gives "x7k".
            clave = creado.Split(" "c).Last()
            ' The same data sent again gives Error "1", because an email already stored is not
            ' saved twice.
            Assert.Equal("1", a.Metodo("Usuarios.aspx/SetUsuario", datos)(0)("Error"))
            id = IdDe(a, mail)
            Dim u As Object = a.Metodo("Usuarios.aspx/GetUsuario", New With {.identificador = id})(0)
            Assert.Equal({"Luis", "Soto", "False", "True", "False"}, {u("Nombre"), u("Apellido"), u("Admin"), u("Activo"), u("Cajero")})
            Assert.Equal("0", a.Metodo("Usuarios.aspx/UpdateUsuario", New With {.identificador = CInt(id), .nombre = "Luisa", .apellido = "Soto",
                    .email = mail, .admin = "true", .activo = "true", .cajero = "true"})(0)("Error"))
            u = a.Metodo("Usuarios.aspx/GetUsuario", New With {.identificador = id})(0)
            Assert.Equal({"Luisa", "True", "True"}, {u("Nombre"), u("Admin"), u("Cajero")})
        End Using
        Using b As New Navegador()
            ' The email does not work as the password; only the one from SetUsuario signs in.
            Assert.Null(b.Ingresar(mail, mail))
            Assert.True(b.Ingresar(mail, clave)("Logado"))
            ' The user sets a password of their own, so the reset below can be seen to replace it.
            b.Metodo("Perfil.aspx/upUsuario", New With {.nombre = "Luisa", .clave = "propia", .apellido = "Soto"})
        End Using
        Using a As New Navegador()
            a.Ingresar(Admin())
            ' BajaUsuario answers with a reset password as the last word of its message; after it,
            ' neither the user's own password nor the email signs in.
            Dim reseteo As String = a.Metodo("Usuarios.aspx/BajaUsuario", New With {.identificador = CInt(id)})(0)("Descripcion")
            Assert.StartsWith("Usuario Actualizado Correctamente, Clave Reseteada: ", reseteo)
            clave = reseteo.Split(" "c).Last()
        End Using
        Using b As New Navegador()
            Assert.Null(b.Ingresar(mail, "propia"))
            Assert.Null(b.Ingresar(mail, mail))
            Assert.True(b.Ingresar(mail, clave)("Logado"))
        End Using
    End Sub

    <Fact>
    Public Sub Un_admin_desconecta_a_un_usuario_y_este_puede_volver_a_ingresar()
        ' The admin browser, plus two browsers for the same new user, the second of which is
        ' refused while the first holds the session.
        Using a As New Navegador(), primera As New Navegador(), segunda As New Navegador()
            a.Ingresar(Admin())
            Dim mail As String = a.NuevoUsuario()
            Dim id As String = IdDe(a, mail)
            Assert.True(primera.Ingresar(mail)("Logado"))
            Assert.False(segunda.Ingresar(mail)("Logado"))
            Dim fila As Object = Nothing
            For Each u As Object In a.Metodo("Usuarios.aspx/getAll")
                If u("Email") = mail Then fila = u
            Next
            ' The Conectado cell of a signed-in user holds a button that calls disconect with the
            ' user's id.
            Assert.Contains("onclick='disconect(" & id & ")'", fila("Conectado"))
            ' logOff by id ends the first browser's session from the admin side, and that is what
            ' lets the second browser in.
            Assert.Equal("Usuario Desconectado Correctamente", a.Metodo("Usuarios.aspx/logOff", New With {.i = id})(0)("Descripcion"))
            Assert.True(segunda.Ingresar(mail)("Logado"))
        End Using
    End Sub

    <Fact>
    Public Sub Quien_no_tiene_el_rol_recibe_Denegacion()
        ' destino only fills Pagina's ByRef parameter; where a page ends up is not checked here.
        Dim usuario As String, cajero As String, destino As String = Nothing
        Using a As New Navegador()
            a.Ingresar(Admin())
            usuario = a.NuevoUsuario()
            cajero = a.NuevoUsuario(cajero:=True)
            For Each pagina As String In {"Usuarios", "Productos", "Clientes"}
                Assert.Contains("<h1>" & pagina & "</h1>", a.Pagina(pagina & ".aspx", destino))
            Next
        End Using
        Using b As New Navegador()
            b.Ingresar(usuario)
            Assert.Contains("<h1>Acceso denegado</h1>", b.Pagina("Usuarios.aspx", destino))
            ' The page method is refused as well: Metodo rethrows the server's error response as
            ' an Exception.
            Assert.ThrowsAny(Of Exception)(Function() b.Metodo("Usuarios.aspx/getAll"))
            ' A plain user may still open Productos.
            Assert.Contains("<h1>Productos</h1>", b.Pagina("Productos.aspx", destino))
        End Using
        Using b As New Navegador()
            b.Ingresar(cajero)
            ' A cajero is denied all three pages, Productos and Clientes included.
            For Each pagina As String In {"Usuarios", "Productos", "Clientes"}
                Assert.Contains("<h1>Acceso denegado</h1>", b.Pagina(pagina & ".aspx", destino))
            Next
        End Using
    End Sub
End Class
