Imports System.Text.RegularExpressions

''' <summary>Companies: viewed by an admin (Empresa.aspx), configured by the super admin (EmpresaConfig.aspx).</summary>
Public Class EmpresaTests

    Private Const Config As String = "EmpresaConfig.aspx/"

    ' Saves a company through sE (create or update by rut) and returns its id as eUsr lists it.
    Private Shared Function Guardar(ByVal b As Navegador, ByVal rut As String, Optional ByVal razon As String = "Prueba SpA",
                                    Optional ByVal gdExpress As String = "true", Optional ByVal produccion As String = "false") As String
        ' s and p carry the GDExpress and production flags that getEmp later reports as Xdoc and
        ' Prod.
        Dim r As Object = b.Metodo(Config & "sE", New With {.r = rut, .rzn = razon, .g = "Servicios", .s = gdExpress, .p = produccion,
                .a = "area1", .c = "clave1", .ip = "127.0.0.1:8090", .ll = "llave1", .n = "80", .f = "01-02-2020"})
        Assert.Equal("Empresa Guardada", r(0)("Descripcion"))
        ' The id is found by rut followed by " - " in the eUsr options, and it is "" when no
        ' option matches.
        Return Regex.Match(Texto(b, "eUsr"), "value='(\d+)'>" & Regex.Escape(rut) & " - ").Groups(1).Value
    End Function

    Private Shared Function Texto(ByVal b As Navegador, ByVal metodo As String, Optional ByVal parametros As Object = Nothing) As String
        ' Every EmpresaConfig method used here answers with a list whose first element carries the
        ' text in Descripcion.
        Return b.Metodo(Config & metodo, parametros)(0)("Descripcion")
    End Function

    ' The id a list hands to delEl(id, act) on the line that shows the given text.
    Private Shared Function IdEn(ByVal html As String, ByVal act As Integer, ByVal muestra As String) As String
        ' Matches a delete link delEl(id,act), two spaces and then the shown text with no tag in
        ' between. It returns "" when no line matches, which the assignment test checks against.
        Return Regex.Match(html, "delEl\((\d+)," & act & "\)'><i class='fa fa-trash'></i></a>  [^<]*" & Regex.Escape(muestra)).Groups(1).Value
    End Function

    Private Shared Function NuevoRut() As String
        ' Same shape as the fixture ruts: "7", seven random digits and "-K".
        Return "7" & New Random().Next(1000000, 9999999) & "-K"
    End Function

    <Fact>
    Public Sub Un_admin_ve_las_empresas_y_otros_son_enviados_a_su_pagina()
        Dim rut As String = NuevoRut(), id As String, admin As String, usuario As String
        Using s As New Navegador()
            s.Ingresar(Navegador.Administrador, "admin")
            id = Guardar(s, rut, "Vista SpA")
            ' An address, an acteco and document id 1 are added so the admin's company view has
            ' every part to check.
            s.Metodo(Config & "sDir", New With {.e = id, .dir = "Calle 1", .com = "Providencia", .ciu = "Santiago"})
            s.Metodo(Config & "guardaActeco", New With {.e = id, .dir = "620200", .com = "Consultoria"})
            s.Metodo(Config & "asignDte", New With {.ide = id, .idDte = "1"})
            ' Confirms that document id 1 is the type 33 factura the admin's view will list.
            Assert.Contains("33 - Factura Electr", Texto(s, "getE", New With {.r = id}))
            admin = s.NuevoUsuario(admin:=True)
            usuario = s.NuevoUsuario()
            Dim destino As String = Nothing
            ' The super admin gets the configuration heading on Empresa.aspx, while the admin
            ' below sees the plain "Empresas" view.
            Assert.Contains("<h1>Configuración de empresas</h1>", s.Pagina("Empresa.aspx", destino))
        End Using
        Using b As New Navegador()
            b.Ingresar(admin)
            Dim destino As String = Nothing
            Assert.Contains("<h1>Empresas</h1>", b.Pagina("Empresa.aspx", destino))
            ' An admin may view but not delete a company.
            Assert.Equal("Acceso denegado", Texto(b, "delEm", New With {.id = id}))
            Assert.Contains("onclick='e(" & id & ");'>" & rut & "<br />Vista SpA</a>", b.Metodo("Empresa.aspx/getEA")(0)("Descripcion"))
            For Each metodo As String In {"getE", "getEPerfil"}
                Dim ficha As String = b.Metodo("Empresa.aspx/" & metodo, New With {.r = id})(0)("Descripcion")
                ' "Integración: GDExpress" and "Ambiente: Pruebas" follow from Guardar's defaults,
                ' gdExpress "true" and produccion "false".
                For Each parte As String In {"Vista SpA", "Rut: " & rut, "Integración: GDExpress", "Ambiente: Pruebas",
                                             "620200 - Consultoria", "Calle 1 - Providencia - Santiago", "33 - Factura Electr"}
                    Assert.Contains(parte, ficha)
                Next
            Next
            Assert.Contains("<h1>Acceso denegado</h1>", b.Pagina("EmpresaConfig.aspx", destino))
        End Using
        Using b As New Navegador()
            b.Ingresar(usuario)
            Dim destino As String = Nothing
            ' A user without the admin flag is refused the company page.
            Assert.Contains("<h1>Acceso denegado</h1>", b.Pagina("Empresa.aspx", destino))
        End Using
        ' Cleanup needs the super admin, since the admin's delete was refused.
        Using s As New Navegador()
            s.Ingresar(Navegador.Administrador, "admin")
            s.Metodo(Config & "delEm", New With {.id = id})
        End Using
    End Sub

    <Fact>
    Public Sub El_super_admin_crea_y_luego_actualiza_una_empresa_por_rut()
        Dim rut As String = NuevoRut()
        Using s As New Navegador()
            s.Ingresar(Navegador.Administrador, "admin")
            Dim id As String = Guardar(s, rut)
            Assert.Contains("<input type='radio' name='empresa' id='" & id & "' value='" & id & "'>", Texto(s, "getEA"))
            Dim e As Object = s.Metodo(Config & "getEmp", New With {.id = id})(0)
            ' With gdExpress "true" and produccion "false", getEmp reports Xdoc "False" and Prod
            ' "False".
            Assert.Equal({"Prueba SpA", rut, "False", "False", "area1", "clave1", "127.0.0.1:8090", "llave1", "80", "01-02-2020"},
                         {e("Razon"), e("Rut"), e("Xdoc"), e("Prod"), e("Area"), e("Clave"), e("Ruta"), e("llave"), e("Nro"), e("Fecha")})
            ' Saving again with the same rut must return the same id, so sE updates by rut instead
            ' of creating a second company.
            Assert.Equal(id, Guardar(s, rut, "Otra Razón", gdExpress:="false", produccion:="true"))
            e = s.Metodo(Config & "getEmp", New With {.id = id})(0)
            ' With gdExpress "false" and produccion "true", both flags now read "True".
            Assert.Equal({"Otra Razón", "True", "True"}, {e("Razon"), e("Xdoc"), e("Prod")})
            Dim ficha As String = Texto(s, "getE", New With {.r = id})
            ' getE HTML-encodes the accented letter, so ó appears as &#243;.
            Assert.Contains("<h3>Otra Raz&#243;n</h3>", ficha)
            ' After the update, the rut still appears only once in eUsr.
            Assert.Equal(1, Regex.Matches(Texto(s, "eUsr"), Regex.Escape(rut)).Count)
            Assert.Contains("Borrado correcto", Texto(s, "delEm", New With {.id = id}))
            Assert.DoesNotContain(rut, Texto(s, "getEA"))
        End Using
    End Sub

    <Fact>
    Public Sub Direcciones_y_actecos_se_agregan_y_se_quitan()
        Dim rut As String = NuevoRut()
        Using s As New Navegador()
            s.Ingresar(Navegador.Administrador, "admin")
            Dim id As String = Guardar(s, rut)
            Assert.Equal("Dirección Guardada", Texto(s, "sDir", New With {.e = id, .dir = "Calle 2", .com = "Ñuñoa", .ciu = "Santiago"}))
            Assert.Equal("Acteco Guardado", Texto(s, "guardaActeco", New With {.e = id, .dir = "479100", .com = "Venta por internet"}))
            ' Address rows use act 2 and acteco rows use act 1, so each id is taken from its own
            ' list.
            Dim dir As String = IdEn(Texto(s, "getED", New With {.i = id}), 2, "Calle 2 - Ñuñoa - Santiago")
            Dim act As String = IdEn(Texto(s, "getEAc", New With {.i = id}), 1, "479100 - Venta por internet")
            Assert.Equal("Borrado correcto, direccion", Texto(s, "delDau", New With {.id_em = id, .id_elem = dir, .act = "2"}))
            Assert.Equal("Borrado correcto, acteco", Texto(s, "delDau", New With {.id_em = id, .id_elem = act, .act = "1"}))
            Assert.DoesNotContain("Calle 2", Texto(s, "getED", New With {.i = id}))
            Assert.DoesNotContain("479100", Texto(s, "getEAc", New With {.i = id}))
            ' No company chosen on the page: the radio group sends "undefined".
            Dim r As Object = s.Metodo(Config & "sDir", New With {.e = "undefined", .dir = "Calle 3", .com = "X", .ciu = "Y"})(0)
            ' Error "1" marks the failed save.
            Assert.Equal({"1", "no fue posible guardar la información"}, {r("Error"), r("Descripcion")})
            s.Metodo(Config & "delEm", New With {.id = id})
        End Using
    End Sub

    <Fact>
    Public Sub Usuarios_se_asignan_a_una_empresa_y_se_quitan()
        Dim rut As String = NuevoRut()
        Using s As New Navegador()
            s.Ingresar(Navegador.Administrador, "admin")
            Dim id As String = Guardar(s, rut)
            Dim mail As String = s.NuevoUsuario()
            Dim idu As String = Regex.Match(Texto(s, "asigE"), "value='(\d+)' >[^<]*" & Regex.Escape(mail)).Groups(1).Value
            Assert.Equal("Usuario Asignado", Texto(s, "asignUsr", New With {.ide = id, .idu = idu}))
            ' The assignment id (act 4) comes from usuarioEmpresa and is distinct from the user id
            ' idu.
            Dim asignado As String = IdEn(Texto(s, "usuarioEmpresa", New With {.em = id}), 4, mail)
            Assert.NotEqual("", asignado)
            ' dteEmpresa must list the same assignment id for this user.
            Assert.Equal(asignado, IdEn(Texto(s, "dteEmpresa", New With {.em = id}), 4, mail))
            Assert.Equal("Borrado correcto, El Usuario ya no tiene permisos sobre la empresa", Texto(s, "delDau", New With {.id_em = id, .id_elem = asignado, .act = "4"}))
            Assert.Contains("Esta empresa no tiene usuarios asignados", Texto(s, "usuarioEmpresa", New With {.em = id}))
            ' "undefined" is what the page sends when no company is selected.
            Dim r As Object = s.Metodo(Config & "usuarioEmpresa", New With {.em = "undefined"})(0)
            Assert.Equal("1", r("Error"))
            Assert.Contains("Debes seleccionar una empresa", r("Descripcion"))
            ' act 5 removes the user from the facturador.
            Assert.Equal(idu, IdEn(Texto(s, "usrAll"), 5, mail))
            ' act 5 takes the user's own id, not an assignment id, and deletes the user together
            ' with their history.
            Assert.Equal("Borrado correcto, Usuario y su historial fueron eliminados", Texto(s, "delDau", New With {.id_em = id, .id_elem = idu, .act = "5"}))
            Assert.DoesNotContain(mail, Texto(s, "usrAll"))
            s.Metodo(Config & "delEm", New With {.id = id})
        End Using
    End Sub

    <Fact>
    Public Sub Documentos_se_habilitan_para_una_empresa_y_se_quitan()
        Dim rut As String = NuevoRut()
        Using s As New Navegador()
            s.Ingresar(Navegador.Administrador, "admin")
            Dim id As String = Guardar(s, rut)
            Assert.Contains("52 - Guía de Despacho Electrónica", Texto(s, "usrDoc"))
            ' The document type id for 52 is read from the docEmp options.
            Dim doc As String = Regex.Match(Texto(s, "docEmp"), "value='(\d+)'>52 - ").Groups(1).Value
            Assert.Equal("Documento Asignado", Texto(s, "asignDte", New With {.ide = id, .idDte = doc}))
            ' The enabled-document row (act 3) gives the id that delDau needs to remove it.
            Dim habilitado As String = IdEn(Texto(s, "docEmpre", New With {.em = id}), 3, "52 - Guía de Despacho Electrónica")
            Assert.Equal("Borrado correcto, La empresa ya no tiene Asignado este documento", Texto(s, "delDau", New With {.id_em = id, .id_elem = habilitado, .act = "3"}))
            Assert.DoesNotContain("52 - ", Texto(s, "docEmpre", New With {.em = id}))
            ' An empty document id cannot be assigned.
            Assert.Equal("no fue posible Asignar el Documento", Texto(s, "asignDte", New With {.ide = id, .idDte = ""}))
            s.Metodo(Config & "delEm", New With {.id = id})
        End Using
    End Sub
End Class
