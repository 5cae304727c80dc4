' Drives the web application over HTTP to issue documents end to end, and checks the returned
' HTML, the history web methods, the PDF text and, for the signing path, the XML file written to
' disk. A class fixture creates two companies with random RUTs and two users once for all tests,
' and each test then logs in with its own Navegador. Formulario builds the urlencoded body the
' document form posts, Enviar sends it with the session's cookies, and Utf8 restores the accented
' text of the HTML. The folio asserts rely on the fixture's companies being new.
Imports System.Text.RegularExpressions

''' <summary>
''' Issuing documents: the document form (Documento.aspx), the preview and the issue (VistaDocumento.aspx) through the
''' DTE service (company G) and through the signing service (company F, marked xdoc). One user works for both.
''' </summary>
Public Class DocumentoTests
    Implements IClassFixture(Of DocumentoTests.Empresas)

    ''' <summary>
    ''' Prefix of the history page's web methods, joined to historico, getPdf and traza.
    ''' </summary>
    Private Const Historial As String = "02_dte_modal_compras.php.aspx/"
    Private ReadOnly E As Empresas

    Public Sub New(ByVal empresas As Empresas)
        E = empresas
    End Sub

    ''' <summary>
    ''' xUnit builds this once for the whole class and passes it to the constructor, so all tests
    ''' share these companies and users.
    ''' </summary>
    Public Class Empresas
        Private Shared ReadOnly Azar As New Random()
        ''' <summary>
        ''' A 7 followed by seven random digits gives an eight-digit RUT; G ends in check character
        ''' K and F in 1.
        ''' </summary>
        Public ReadOnly RutG As String = "7" & Azar.Next(1000000, 9999999) & "-K"
        Public ReadOnly RutF As String = "7" & Azar.Next(1000000, 9999999) & "-1"
        Public ReadOnly IdG, IdF, Mail, Cajero As String

        ''' <summary>The super admin sets up G (33, 39, 110) and F (33, 52), each with an address and an acteco, and the users.</summary>
        Public Sub New()
            Using s As New Navegador()
                s.Ingresar(Navegador.Administrador, "admin")
                ' G passes "true" for the flag Empresa sends as s, and F passes "false"; the tests
                ' then see the two companies issue through different paths.
                IdG = Empresa(s, RutG, "Emisora Guia SpA", "true", {"33", "39", "110"})
                IdF = Empresa(s, RutF, "Firmante SpA", "false", {"33", "52"})
                Mail = s.NuevoUsuario()
                ' The second user is created as cashier, which the form test checks through the
                ' caja heading.
                Cajero = s.NuevoUsuario(cajero:=True)
                For Each usuario As String In {Mail, Cajero}
                    ' asigE lists users as options; the id is the number in value='…' on the
                    ' option whose text reaches the user's mail without crossing a tag.
                    Dim idu As String = Regex.Match(s.Metodo("EmpresaConfig.aspx/asigE")(0)("Descripcion"), "value='(\d+)' >[^<]*" & Regex.Escape(usuario)).Groups(1).Value
                    For Each id As String In {IdG, IdF}
                        ' Each user is assigned to both companies.
                        s.Metodo("EmpresaConfig.aspx/asignUsr", New With {.ide = id, .idu = idu})
                    Next
                Next
            End Using
        End Sub

        Private Shared Function Empresa(ByVal s As Navegador, ByVal rut As String, ByVal razon As String, ByVal gdExpress As String, ByVal tipos As String()) As String
            ' Creates the company with fixed service settings; only the RUT, the name and s differ
            ' between the two companies.
            s.Metodo("EmpresaConfig.aspx/sE", New With {.r = rut, .rzn = razon, .g = "Servicios", .s = gdExpress, .p = "false",
                    .a = "area1", .c = "clave1", .ip = "127.0.0.1:8090", .ll = "llave1", .n = "0", .f = "01-02-2020"})
            ' The new company's id is found in the eUsr option list by its RUT followed by " - ";
            ' unlike in asigE, this list has no space before the >.
            Dim id As String = Regex.Match(s.Metodo("EmpresaConfig.aspx/eUsr")(0)("Descripcion"), "value='(\d+)'>" & Regex.Escape(rut) & " - ").Groups(1).Value
            s.Metodo("EmpresaConfig.aspx/sDir", New With {.e = id, .dir = "Calle 1", .com = "Providencia", .ciu = "Santiago"})
            s.Metodo("EmpresaConfig.aspx/guardaActeco", New With {.e = id, .dir = "620200", .com = "Consultoria"})
            ' docEmp returns the document-type catalog as options; the " - " after each code keeps
            ' 33 from matching a longer code that begins with 33.
            Dim catalogo As String = s.Metodo("EmpresaConfig.aspx/docEmp")(0)("Descripcion")
            For Each tipo As String In tipos
                s.Metodo("EmpresaConfig.aspx/asignDte", New With {.ide = id, .idDte = Regex.Match(catalogo, "value='(\d+)'>" & tipo & " - ").Groups(1).Value})
            Next
            Return id
        End Function
    End Class

    ''' <summary>
    ''' The form as Documento.aspx posts it: the company's fields, the hidden template line before the lines
    ''' (tipo, nombre, cantidad, precio, total each), a reference and the totals; extra pairs replace or add fields.
    ''' </summary>
    Private Function Formulario(ByVal id As String, ByVal rut As String, ByVal tipo As String, ByVal lineas As String()(), ByVal totales As String(), ParamArray extra As String()) As String
        ' The defaults fix one buyer and one reference of type 801 with folio 4500; totales is
        ' read by position as exempt, net, tax and total, and the total fills both TotalDocumento
        ' and TotalPago.
        Dim campos As New Dictionary(Of String, String) From {
            {"empresa", id}, {"documento", tipo}, {"rutEmisor", rut}, {"Acteco", "620200"}, {"DirEmisor", "Calle 1-Providencia-Santiago"},
            {"fechaEmision", Date.Today.ToString("dd-MM-yyyy")}, {"RutRecept", "77222222-2"}, {"rzonSocRecep", "Cliente SpA"}, {"giroRecept", "Comercio"},
            {"DirRecept", "Calle 2"}, {"comuna", "Providencia"}, {"ciudad", "Santiago"}, {"Contacto", "compras@cliente.cl"},
            {"TipoDocRef_1", "801"}, {"MotivoRef_1", ""}, {"IngGlob_1", "on"}, {"folioRef_1", "4500"}, {"fechaDocRef_1", "01-12-2026"}, {"ObsRef_1", "Orden de compra"},
            {"TotalNoFact", "0"}, {"TotalExento", totales(0)}, {"TotalNeto", totales(1)}, {"TotalIva", totales(2)}, {"ivaRet", "0"},
            {"TotalDocumento", totales(3)}, {"TotalPago", totales(3)}}
        ' Extra arguments come in name and value pairs that overwrite a default or add a field, as
        ' with esVista or indTraslado; an odd count makes extra(i + 1) run past the end and throw.
        For i As Integer = 0 To extra.Length - 1 Step 2
            campos(extra(i)) = extra(i + 1)
        Next
        ' Values are escaped with Uri.EscapeDataString and keys are not, which works because every
        ' key here is plain ASCII.
        Dim cuerpo As New List(Of String)(campos.Select(Function(k) k.Key & "=" & Uri.EscapeDataString(k.Value)))
        Dim nombres As String() = {"TipoLinea", "CodigoItem", "NmbreItem", "DescItem", "Cantidad", "PrecioUn", "MntNeto"}
        ' An all-empty line comes first, matching the hidden template row; each line then posts
        ' the same seven names again, so the body repeats them once per line.
        For Each linea As String() In {New String() {"", "", "", "", ""}}.Concat(lineas)
            ' Five entries map onto seven fields, with CodigoItem and DescItem always empty:
            ' {"1","Libro","1","300","300"} posts TipoLinea=1, NmbreItem=Libro, Cantidad=1,
            ' PrecioUn=300 and MntNeto=300.
            Dim valores As String() = {linea(0), "", linea(1), "", linea(2), linea(3), linea(4)}
            cuerpo.AddRange(nombres.Select(Function(n, i) n & "=" & Uri.EscapeDataString(valores(i))))
        Next
        Return String.Join("&", cuerpo)
    End Function

    Private Shared Function Enviar(ByVal b As Navegador, ByVal ruta As String, Optional ByVal cuerpo As String = Nothing) As String
        ' The request shares the Navegador's cookie container, so it runs in that logged-in
        ' session; a body makes it a urlencoded POST, and no body a GET such as the PDF download.
        Dim pedido As HttpWebRequest = CType(WebRequest.Create(Navegador.Raiz & ruta), HttpWebRequest)
        pedido.CookieContainer = b.Cookies
        If cuerpo IsNot Nothing Then
            pedido.Method = "POST"
            pedido.ContentType = "application/x-www-form-urlencoded"
            Dim datos As Byte() = Encoding.UTF8.GetBytes(cuerpo)
            pedido.GetRequestStream().Write(datos, 0, datos.Length)
        End If
        ' The response is read as Latin-1, code page 28591, which turns each byte into one
        ' character, so PDF bytes come through unchanged and Utf8 can recover the HTML's UTF-8
        ' text.
        Using respuesta As WebResponse = pedido.GetResponse(), leido As New StreamReader(respuesta.GetResponseStream(), Encoding.GetEncoding(28591))
            Return leido.ReadToEnd()
        End Using
    End Function

    ''' <summary>
    ''' Undoes Enviar's byte-per-character reading: the string is turned back into its bytes and
    ''' decoded as UTF-8, so text such as Electrónica compares as written.
    ''' </summary>
    Private Shared Function Utf8(ByVal latin1 As String) As String
        Return Encoding.UTF8.GetString(Encoding.GetEncoding(28591).GetBytes(latin1))
    End Function

    ''' <summary>
    ''' The first line has no type and the second has type 1, which the PDF marks as exempt; the
    ''' totals passed with it are exempt 300, net 1000, tax 190 and total 300 + 1000 + 190 = 1490.
    ''' </summary>
    Private Shared ReadOnly DosLineas As String()() = {New String() {"", "Servicio", "2", "500", "1000"}, New String() {"1", "Libro", "1", "300", "300"}}

    <Fact>
    Public Sub Una_factura_con_dos_lineas_y_una_referencia_se_emite_y_queda_en_el_historial()
        Using b As New Navegador()
            b.Ingresar(E.Mail)
            ' Two issues in a row expect folios 1 and 2; on this path the message has no space
            ' between Folio and the number.
            For folio As Integer = 1 To 2
                Assert.Contains("<h3>Documento Generado Correctamente: 33: Factura Electrónica ,Folio" & folio & "</h3>",
                                Utf8(Enviar(b, "VistaDocumento.aspx", Formulario(E.IdG, E.RutG, "33", DosLineas, {"300", "1000", "190", "1490"}))))
            Next
            Dim h As String = b.Metodo(Historial & "historico", New With {.id = E.IdG})(0)("Descripcion")
            ' The history shows the date as yyyy-MM-dd, though the form posted it as dd-MM-yyyy.
            Assert.Contains("<tr><td>33: Factura Electrónica</td><td>1</td ><td>" & Date.Today.ToString("yyyy-MM-dd") & "</td ><td>" & E.RutG, h)
            Assert.Contains("<td>77222222-2<br />Cliente SpA</td ><td>1490</td >", h)
            ' The exempt line goes as exempt, the taxed one as net: the service finds the amounts add up.
            Dim pdf As String = Enviar(b, "Pdf?f=1&i=" & E.IdG & "&t=33&a=E")
            ' The PDF is checked raw, on its text-drawing operators, not through Utf8.
            Assert.Contains("(  1. Servicio   2 x 500 = 1000) Tj", pdf)
            Assert.Contains("(  2. Libro   1 x 300 = 300  \(ind. exenci", pdf)
            Assert.Contains("(  Documento tipo 801 N", pdf)
            b.Metodo(Historial & "getPdf", New With {.i = E.IdG, .f = "1", .t = "33"})
            ' traza takes no arguments and is read after getPdf; its TrackId field carries the
            ' approval label as HTML.
            Assert.Equal("Documento 33 : Folio 1   <span class='label label-success'>APROBADO</span>", b.Metodo(Historial & "traza")(0)("TrackId"))
        End Using
    End Sub

    <Fact>
    Public Sub Una_factura_de_exportacion_se_emite_con_sus_montos_en_dolares()
        Using b As New Navegador()
            b.Ingresar(E.Mail)
            ' Line amounts use a decimal point, while the totals passed below use a comma, 20,5;
            ' the PDF shows both as 20.5.
            Dim lineas As String()() = {New String() {"", "Vino", "2", "10.25", "20.5"}}
            Assert.Contains("<h3>Documento Generado Correctamente: 110: Factura de Exportación Electrónica , Folio 1</h3>",
                            Utf8(Enviar(b, "VistaDocumento.aspx", Formulario(E.IdG, E.RutG, "110", lineas, {"20,5", "0", "0", "20,5"}))))
            Dim pdf As String = Enviar(b, "Pdf?f=1&i=" & E.IdG & "&t=110&a=E")
            ' The PDF of this export invoice carries RUT 55555555-5, not the 77222222-2 the form
            ' sent for the buyer.
            Assert.Contains("RUT 55555555-5", pdf)
            Assert.Contains("(  1. Vino   2 x 10.25 = 20.5) Tj", pdf)
            Assert.Contains("(MntExe: 20.5) Tj", pdf)
        End Using
    End Sub

    <Fact>
    Public Sub Una_boleta_se_emite_y_queda_en_el_historial()
        Using b As New Navegador()
            b.Ingresar(E.Mail)
            ' Net 1008 plus tax 192 gives the 1200 of the single line, which is posted as both
            ' document total and payment.
            Dim lineas As String()() = {New String() {"", "Pan", "3", "400", "1200"}}
            Assert.Contains("<h3>Documento Generado Correctamente: 39: Boleta Electrónica ,Folio1</h3>",
                            Utf8(Enviar(b, "VistaDocumento.aspx", Formulario(E.IdG, E.RutG, "39", lineas, {"0", "1008", "192", "1200"}))))
            Assert.Contains("<tr><td>39: Boleta Electrónica</td><td>1</td >", b.Metodo(Historial & "historico", New With {.id = E.IdG})(0)("Descripcion"))
            Assert.Contains("(  1. Pan   3 x 400 = 1200) Tj", Enviar(b, "Pdf?f=1&i=" & E.IdG & "&t=39&a=E"))
        End Using
    End Sub

    <Fact>
    Public Sub Una_empresa_con_firma_emite_por_el_servicio_de_firma_y_la_guia_va_sin_totales()
        Using b As New Navegador()
            b.Ingresar(E.Mail)
            ' Through the signing path, the message puts a colon and a space before the folio.
            Assert.Contains("<h3>Documento Generado Correctamente: 33: Factura Electrónica ,Folio: 1</h3>",
                            Utf8(Enviar(b, "VistaDocumento.aspx", Formulario(E.IdF, E.RutF, "33", DosLineas, {"300", "1000", "190", "1490"}))))
            Assert.Contains("<tr><td>33: Factura Electrónica</td><td>1</td >", b.Metodo(Historial & "historico", New With {.id = E.IdF})(0)("Descripcion"))
            ' A guide that moves goods without a sale (traslado 5) sends only its document total.
            Assert.Contains("<h3>Documento Generado Correctamente: 52: Guía de Despacho Electrónica ,Folio: 1</h3>",
                            Utf8(Enviar(b, "VistaDocumento.aspx", Formulario(E.IdF, E.RutF, "52", DosLineas, {"300", "1000", "190", "1490"}, "indTraslado", "5"))))
            ' The web project is found five folders up from the test binaries; its Web.config
            ' names, under SignatureXDOC.Store, the folder where the signed XML is written as
            ' <rut>_52_1.xml for this guide.
            Dim web As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../web"))
            Dim carpeta As String = Regex.Match(File.ReadAllText(Path.Combine(web, "Web.config")), "key=""SignatureXDOC.Store"" value=""([^""]+)""").Groups(1).Value
            Dim guia As String = File.ReadAllText(Path.Combine(web, carpeta, E.RutF & "_52_1.xml"))
            Assert.Matches("<sii:Totales>\s*<sii:MntTotal>1490</sii:MntTotal>\s*<sii:VlrPagar>1490</sii:VlrPagar>\s*</sii:Totales>", guia)
        End Using
    End Sub

    <Fact>
    Public Sub La_vista_previa_muestra_el_documento_sin_emitirlo()
        Using b As New Navegador()
            b.Ingresar(E.Mail)
            ' An esVista value of 1 makes VistaDocumento render the preview; the check after the
            ' loop shows that nothing was issued.
            Dim vista As String = Utf8(Enviar(b, "VistaDocumento.aspx", Formulario(E.IdG, E.RutG, "33", DosLineas, {"300", "1000", "190", "1490"}, "esVista", "1")))
            ' The reference row shows type 801 with its label, a check icon for the IngGlob_1 box
            ' posted as on, and folio 4500.
            For Each parte As String In {"<h3>Emisora Guia SpA</h3>", "<h4>33: Factura Electrónica</h4>", "</P>Nombre           : Cliente SpA</P>",
                                         "<TD>1</TD><TD></TD><TD>Libro</TD><TD></TD><TD>1</TD><TD>300</TD><TD>300</TD>",
                                         "<TD>801: Orden de Compra / HES</TD><TD></TD><TD><i class='fa fa-check'></i></TD><TD>4500</TD>", "<tr><td>Total Documento        </td><td nowrap> 1490</td></tr>"}
                Assert.Contains(parte, vista)
            Next
            Assert.DoesNotContain("Documento Generado", vista)
        End Using
    End Sub

    <Fact>
    Public Sub El_formulario_ofrece_empresas_documentos_emisor_productos_y_clientes()
        ' A random six-character suffix and a random rut keep the product and the client new on
        ' every run.
        Dim producto As String = "Tornillo " & Guid.NewGuid().ToString("N").Substring(0, 6), rut As String = "7" & New Random().Next(1000000, 9999999) & "-2"
        Using b As New Navegador()
            b.Ingresar(E.Mail)
            Dim destino As String = Nothing
            Assert.Contains("<option value='" & E.IdG & "'>Emisora Guia SpA</option>", b.Pagina("Documento.aspx", destino))
            Assert.Contains("<option value='110'>110 - Factura de Exportación Electrónica</option>", b.Metodo("Documento.aspx/getDte", New With {.id = E.IdG})(0)("dte"))
            ' The issuer data echoes what the fixture set up: the RUT, acteco 620200 and the
            ' address joined as street-commune-city.
            Dim emisor As Object = b.Metodo("Documento.aspx/getEmisor", New With {.id_empresa = E.IdG})(0)
            Assert.Equal(E.RutG, emisor("Rut"))
            Assert.Contains("<option value='620200'>620200 - Consultoria</option>", emisor("Acteco"))
            Assert.Contains("<option value='Calle 1-Providencia-Santiago'>", emisor("Direccion"))
            b.Metodo("Productos.aspx/SetProducto", New With {.definicion = "1", .nombre = producto, .codigo = "T1", .precio = "250", .descripcion = "Acero"})
            ' Searching with the name minus its first two characters shows that the autocomplete
            ' matches inside the name, not only at its start.
            Assert.Contains(producto, CType(b.Metodo("Documento.aspx/getProductosAutocomplete", New With {.codigo = producto.Substring(2)}), Object()))
            Dim p As Object = b.Metodo("Documento.aspx/getProducto", New With {.descripcion = producto})(0)
            Assert.Equal({"T1", "250", "1"}, {p("Codigo"), p("Precio"), p("Definicion")})
            b.Metodo("Clientes.aspx/SetReceptor", New With {.rut = rut, .razon = "Compradora SpA", .direccion = "Calle 9", .ciudad = "Santiago", .comuna = "Maipu", .giro = "Comercio", .mail = "c@c.cl", .nacionalidad = "CL"})
            Assert.Contains(rut, CType(b.Metodo("Documento.aspx/getClienteAutocomplete", New With {.identificador = rut, .esPorRut = "true"}), Object()))
            ' An unknown rut still returns one item, with an empty Rut, rather than an empty
            ' array.
            Assert.Equal("", b.Metodo("Documento.aspx/getCliente", New With {.identificador = "00000000-0", .esPorRut = "true"})(0)("Rut"))
            ' esPorRut is passed here as a Boolean and above as the string "true", and both calls
            ' find the client.
            Dim cliente As Object = b.Metodo("Documento.aspx/getCliente", New With {.identificador = rut, .esPorRut = True})(0)
            Assert.Equal({rut, "Compradora SpA", "Maipu"}, {cliente("Rut"), cliente("Razon"), cliente("Comuna")})
        End Using
        Using c As New Navegador()
            ' The cashier gets the caja variant of the page and is offered company F as well.
            c.Ingresar(E.Cajero)
            Dim destino As String = Nothing, pagina As String = c.Pagina("Documento.aspx", destino)
            Assert.Contains("<h1>Emitir documento (caja)</h1>", pagina)
            Assert.Contains("<option value='" & E.IdF & "'>Firmante SpA</option>", pagina)
        End Using
    End Sub

    <Fact>
    Public Sub Un_documento_sin_datos_obligatorios_no_se_emite()
        Using b As New Navegador()
            b.Ingresar(E.Mail)
            ' The two paths report missing data differently: the DTE service path rejects the
            ' document, and the signing path refuses to sign it.
            Assert.Contains("Error en la generación: Documento rechazado: faltan datos obligatorios: fecha de emisión",
                            Utf8(Enviar(b, "VistaDocumento.aspx", Formulario(E.IdG, E.RutG, "33", DosLineas, {"300", "1000", "190", "1490"}, "fechaEmision", ""))))
            Assert.Contains("Documento no firmado, faltan datos: RutReceptor",
                            Utf8(Enviar(b, "VistaDocumento.aspx", Formulario(E.IdF, E.RutF, "33", DosLineas, {"300", "1000", "190", "1490"}, "RutRecept", ""))))
        End Using
    End Sub
End Class
