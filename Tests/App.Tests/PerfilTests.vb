' Tests Perfil.aspx for a fresh user: an admin from UsuariosTests creates the user, the seeded
' admin registers a company and assigns it to that user, and the user then reads and edits the
' profile before the seeded admin deletes the company.
Imports System.Text.RegularExpressions

''' <summary>Own profile (Perfil.aspx, where sign-in leads).</summary>
Public Class PerfilTests

    <Fact>
    Public Sub Un_usuario_ve_su_perfil_y_sus_empresas_y_cambia_su_nombre_y_su_clave()
        ' A new RUT each run, made of "7", seven random digits and "-5", so 4821337 gives
        ' 74821337-5.
        Dim mail As String, rut As String = "7" & New Random().Next(1000000, 9999999) & "-5", empresa As String
        Using a As New Navegador()
            a.Ingresar(UsuariosTests.Admin())
            mail = a.NuevoUsuario()
        End Using
        Using s As New Navegador()
            s.Ingresar(Navegador.Administrador, "admin")
            s.Metodo("EmpresaConfig.aspx/sE", New With {.r = rut, .rzn = "Perfil SpA", .g = "Servicios", .s = "true", .p = "false",
                    .a = "a", .c = "c", .ip = "127.0.0.1:8090", .ll = "l", .n = "80", .f = "01-02-2020"})
            ' eUsr answers option markup; the pattern takes the value of the option whose text
            ' starts with this RUT, which is the company's id.
            empresa = Regex.Match(s.Metodo("EmpresaConfig.aspx/eUsr")(0)("Descripcion"), "value='(\d+)'>" & rut & " - ").Groups(1).Value
            s.Metodo("EmpresaConfig.aspx/asignUsr", New With {.ide = empresa, .idu = UsuariosTests.IdDe(s, mail)})
        End Using
        Using b As New Navegador()
            b.Ingresar(mail)
            Dim u As Object = b.Metodo("Perfil.aspx/GetUsuario")(0)
            ' Reset reads "True" for a user still on the password given at creation; setting a
            ' password through upUsuario turns it to "False".
            Assert.Equal({mail, "Prueba", "Uno", "True"}, {u("Mail"), u("Nombre"), u("Apellido"), u("Reset")})
            Dim e As Object = Assert.Single(b.Metodo("Perfil.aspx/getEmpresas"))
            Assert.Equal({"PERFIL SPA", rut, "<span class='label label-info'>TEST</span>"}, {e("Rs"), e("Rt"), e("EsProd")})
            ' No new password: the name changes, the password stays.
            Assert.Equal("0", b.Metodo("Perfil.aspx/upUsuario", New With {.nombre = "Sara", .clave = "", .apellido = "Paz"})(0)("Error"))
            b.Metodo("login.aspx/cerrar")
            Assert.True(b.Ingresar(mail)("Logado"))
            Assert.Equal("Tus Datos Actualizado Correctamente", b.Metodo("Perfil.aspx/upUsuario", New With {.nombre = "Sara", .clave = "nueva", .apellido = "Paz"})(0)("Descripcion"))
            u = b.Metodo("Perfil.aspx/GetUsuario")(0)
            Assert.Equal({"Sara", "Paz", "False"}, {u("Nombre"), u("Apellido"), u("Reset")})
        End Using
        Using b As New Navegador()
            ' Without a password, Ingresar uses the one from creation, which no longer signs in.
            Assert.Null(b.Ingresar(mail))
            Assert.True(b.Ingresar(mail, "nueva")("Logado"))
        End Using
        Using s As New Navegador()
            s.Ingresar(Navegador.Administrador, "admin")
            s.Metodo("EmpresaConfig.aspx/delEm", New With {.id = empresa})
        End Using
    End Sub
End Class
