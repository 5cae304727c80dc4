' Integration tests for issued documents, run against the live application through Navegador
' sessions. The Emitidos fixture runs once for the class. It creates two companies and a user
' assigned to both, then issues three facturas from A to B. Each test logs in as that user and
' reads the results through the history, PDF, trace and search endpoints. Pedir sends raw HTTP
' with the session's cookies so tests can see bytes, content type and the final redirected path,
' and Buscar wraps the search call for today's date. The tests rely on folios 1 to 3 existing and
' folio 99 never being issued.
Imports System.Text.RegularExpressions

''' <summary>
''' Issued documents: history (02_dte_modal_compras.php.aspx), PDF (Pdf), trace (Traza), search and commercial
''' answer (buscador.aspx). Company A issues three facturas to company B through the document form; one user works for both.
''' </summary>
Public Class DocumentosEmitidosTests
    Implements IClassFixture(Of DocumentosEmitidosTests.Emitidos)

    ''' <summary>
    ''' Route prefixes: a method name is appended to form "page/method" for Navegador.Metodo.
    ''' </summary>
    Private Const Historial As String = "02_dte_modal_compras.php.aspx/"
    Private Const Buscador As String = "buscador.aspx/"
    ''' <summary>
    ''' One fixture instance, built once by xUnit and injected through the constructor, is shared by
    ''' every test in the class.
    ''' </summary>
    Private ReadOnly E As Emitidos

    Public Sub New(ByVal emitidos As Emitidos)
        E = emitidos
    End Sub

    ''' <summary>
    ''' Setup state shared by the tests: the ruts and ids of both companies and the mail of the user
    ''' who can act for them.
    ''' </summary>
    Public Class Emitidos
        ''' <summary>
        ''' A single shared generator, so RutA and RutB are drawn from one sequence instead of two
        ''' separately seeded instances.
        ''' </summary>
        Private Shared ReadOnly Azar As New Random()
        ''' <summary>
        ''' The seven random digits keep reruns from reusing an existing company rut, e.g.
        ''' "71234567-K". RutA ends in K and RutB in 5, so the two can never be equal.
        ''' </summary>
        Public ReadOnly RutA As String = "7" & Azar.Next(1000000, 9999999) & "-K"
        Public ReadOnly RutB As String = "7" & Azar.Next(1000000, 9999999) & "-5"
        Public ReadOnly IdA, IdB, Mail As String

        ''' <summary>The super admin sets up A and B and the user; the user issues folios 1, 2, 3 (neto 1000, 2000, 3000) from A to B.</summary>
        Public Sub New()
            Using s As New Navegador()
                s.Ingresar(Navegador.Administrador, "admin")
                IdA = Empresa(s, RutA, "Emisora SpA")
                IdB = Empresa(s, RutB, "Receptora Ltda")
                Mail = s.NuevoUsuario()
                ' The user's numeric id is read from the asigE option list by matching the mail
                ' after value='N' >. If nothing matches, Groups(1).Value is "" and the assignments
                ' below would get an empty idu.
                Dim idu As String = Regex.Match(s.Metodo("EmpresaConfig.aspx/asigE")(0)("Descripcion"), "value='(\d+)' >[^<]*" & Regex.Escape(Mail)).Groups(1).Value
                ' The user is assigned to both companies, so the same login can act as issuer for
                ' A and as receiver for B.
                For Each id As String In {IdA, IdB}
                    s.Metodo("EmpresaConfig.aspx/asignUsr", New With {.ide = id, .idu = idu})
                Next
            End Using
            Using b As New Navegador()
                b.Ingresar(Mail)
                ' neto takes the values 1000, 2000 and 3000, issued as folios 1, 2 and 3.
                For neto As Integer = 1000 To 3000 Step 1000
                    ' Integer division keeps IVA and total whole. For 2000, iva = 38000\100 = 380
                    ' and total = 238000\100 = 2380, the amount the history test looks for.
                    Dim n As String = CStr(neto), iva As String = CStr(neto * 19 \ 100), total As String = CStr(neto * 119 \ 100)
                    ' Builds one URL-encoded key=value pair for the form body.
                    Dim c = Function(k As String, v As String) k & "=" & Uri.EscapeDataString(v)
                    Dim campos As New List(Of String) From {
                        c("empresa", IdA), c("documento", "33"), c("rutEmisor", RutA), c("Acteco", "620200"), c("DirEmisor", "Calle 1-Providencia-Santiago"),
                        c("fechaEmision", Date.Today.ToString("dd-MM-yyyy")), c("RutRecept", RutB), c("rzonSocRecep", "Receptora Ltda"), c("giroRecept", "Comercio"),
                        c("DirRecept", "Calle 2"), c("comuna", "Providencia"), c("ciudad", "Santiago"), c("TotalNoFact", "0"), c("TotalExento", "0"),
                        c("TotalNeto", n), c("TotalIva", iva), c("ivaRet", "0"), c("TotalDocumento", total), c("TotalPago", total)}
                    ' The form's hidden template line comes before the one filled line.
                    For Each campo As String In {c("TipoLinea", ""), c("CodigoItem", "S1"), c("NmbreItem", "Servicio"), c("DescItem", ""), c("Cantidad", "1"), c("PrecioUn", n), c("MntNeto", n)}
                        ' The key before "=" is added with an empty value ahead of the filled
                        ' pair, so each line field appears twice in the body.
                        campos.Add(campo.Split("="c)(0) & "=")
                        campos.Add(campo)
                    Next
                    Dim cuerpo As String = String.Join("&", campos)
                    ' The body is posted as a browser form. The ByRef outputs are not needed here,
                    ' and the page must report the factura as generated.
                    Assert.Contains("Documento Generado Correctamente: 33: Factura Electrónica", Encoding.UTF8.GetString(Pedir(b, "VistaDocumento.aspx", cuerpo, Nothing, Nothing)))
                Next
            End Using
        End Sub

        ''' <summary>
        ''' Creates the company through sE, then finds its id in the eUsr list by the rut followed
        ''' by " - ". Regex.Escape is applied because the rut contains a hyphen.
        ''' </summary>
        Private Shared Function Empresa(ByVal s As Navegador, ByVal rut As String, ByVal razon As String) As String
            s.Metodo("EmpresaConfig.aspx/sE", New With {.r = rut, .rzn = razon, .g = "Servicios", .s = "true", .p = "false",
                    .a = "area1", .c = "clave1", .ip = "127.0.0.1:8090", .ll = "llave1", .n = "80", .f = "01-02-2020"})
            Return Regex.Match(s.Metodo("EmpresaConfig.aspx/eUsr")(0)("Descripcion"), "value='(\d+)'>" & Regex.Escape(rut) & " - ").Groups(1).Value
        End Function
    End Class

    ''' <summary>GET (cuerpo Nothing) or form POST with the browser's cookies; redirects followed.</summary>
    Private Shared Function Pedir(ByVal b As Navegador, ByVal ruta As String, ByVal cuerpo As String, ByRef tipo As String, ByRef destino As String) As Byte()
        ' Navegador.Raiz is the application's base URL, and ruta may carry a query string.
        Dim pedido As HttpWebRequest = CType(WebRequest.Create(Navegador.Raiz & ruta), HttpWebRequest)
        ' Reusing the browser's cookie container sends the logged-in session with the raw request.
        pedido.CookieContainer = b.Cookies
        ' A body turns the request into a form POST. With no body, the default GET is sent.
        If cuerpo IsNot Nothing Then
            pedido.Method = "POST"
            pedido.ContentType = "application/x-www-form-urlencoded"
            Dim datos As Byte() = Encoding.UTF8.GetBytes(cuerpo)
            ' The body must be written before GetResponse sends the request.
            pedido.GetRequestStream().Write(datos, 0, datos.Length)
        End If
        ' GetResponse throws a WebException on an error status, so only successful responses reach
        ' these lines.
        Using respuesta As HttpWebResponse = CType(pedido.GetResponse(), HttpWebResponse), leido As New MemoryStream()
            tipo = respuesta.ContentType
            ' ResponseUri reflects any automatic redirect, which lets a test see that an unknown
            ' PDF landed on /ERRORPDF.html.
            destino = respuesta.ResponseUri.AbsolutePath
            ' The whole response is copied into memory and returned as raw bytes, so binary PDFs
            ' survive.
            respuesta.GetResponseStream().CopyTo(leido)
            Return leido.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Searches type 33 documents dated today only. The rut is sent with "." instead of "-",
    ''' matching the option values that getEmpresasPorUsuario lists. These tests pass g "1" for the
    ''' issuer view and "0" for the receiver view.
    ''' </summary>
    Private Function Buscar(ByVal b As Navegador, ByVal g As String, ByVal rut As String, Optional ByVal folioD As String = "", Optional ByVal folioH As String = "") As String
        Dim hoy As String = Date.Today.ToString("yyyy-MM-dd")
        Return b.Metodo(Buscador & "buscar", New With {.g = g, .t = "TipoDTE:33", .re = rut.Replace("-", "."), .rr = "", .fd = hoy, .fh = hoy,
                        .folioD = folioD, .folioH = folioH, .e = ""})
    End Function

    <Fact>
    Public Sub El_historial_lista_los_documentos_emitidos_y_su_estado()
        Using b As New Navegador()
            b.Ingresar(E.Mail)
            Assert.Contains("<option value='" & E.IdA & "'>Emisora SpA</option>", CStr(b.Metodo(Historial & "empresaFiltro")))
            ' historico returns a list, and its first element carries Error and Descripcion, where
            ' Descripcion holds the HTML table.
            Dim h As Object = b.Metodo(Historial & "historico", New With {.id = E.IdA})(0)
            Assert.Equal("0", h("Error"))
            For folio As Integer = 1 To 3
                Assert.Contains("<tr><td>33: Factura Electrónica</td><td>" & folio & "</td >", h("Descripcion"))
                Assert.Contains("href='Pdf?f=" & folio & "&i=" & E.IdA & "&t=33&a=E'", h("Descripcion"))
                Assert.Contains("onclick='setEmp(" & E.IdA & "," & folio & ",33);'", h("Descripcion"))
            Next
            ' 2380 is folio 2's total: 2000 neto plus 380 IVA.
            Assert.Contains("<td>" & E.RutB & "<br />Receptora Ltda</td ><td>2380</td >", h("Descripcion"))

            ' traza takes no parameters, so the document it reports is the one chosen by the
            ' getPdf call just before it in the same session.
            b.Metodo(Historial & "getPdf", New With {.i = E.IdA, .f = "2", .t = "33"})
            Dim t As Object = b.Metodo(Historial & "traza")(0)
            Assert.Equal("Documento 33 : Folio 2   <span class='label label-success'>APROBADO</span>", t("TrackId"))
            Assert.Contains("<td class='col-lg-3'>Timbrado</td><td>Folio 2 asignado y timbre generado</td>", t("Tracking"))
            ' Folio 99 was never issued, so the following traza returns the failure text instead.
            b.Metodo(Historial & "getPdf", New With {.i = E.IdA, .f = "99", .t = "33"})
            Assert.Equal("no fue posible obtener informacion del documento, intentelo más tarde", b.Metodo(Historial & "traza")(0)("TrackId"))
        End Using
    End Sub

    <Fact>
    Public Sub El_pdf_llega_como_application_pdf_y_uno_desconocido_va_a_ERRORPDF()
        Using b As New Navegador()
            b.Ingresar(E.Mail)
            Dim tipo As String = Nothing, destino As String = Nothing
            ' Folio 2 is fetched twice: as issuer (company A, a=E) and as receiver (company B,
            ' a=R, with the issuer's rut in r).
            For Each ruta As String In {"Pdf?f=2&i=" & E.IdA & "&t=33&a=E", "Pdf?f=2&i=" & E.IdB & "&r=" & E.RutA & "&t=33&a=R"}
                ' Decoding as ASCII is enough to check the %PDF- header and look for the rut text
                ' in the bytes.
                Dim pdf As String = Encoding.ASCII.GetString(Pedir(b, ruta, Nothing, tipo, destino))
                Assert.Equal("application/pdf", tipo)
                Assert.StartsWith("%PDF-", pdf)
                Assert.Contains(E.RutA, pdf)
            Next
            ' An unknown folio is expected to end on the error page, detected through the
            ' redirected path.
            Pedir(b, "Pdf?f=99&i=" & E.IdA & "&t=33&a=E", Nothing, tipo, destino)
            Assert.Equal("/ERRORPDF.html", destino)
        End Using
    End Sub

    <Fact>
    Public Sub La_traza_muestra_el_seguimiento_del_documento()
        Using b As New Navegador()
            b.Ingresar(E.Mail)
            Dim destino As String = Nothing
            ' g=E reads the trace from the issuer's side, with re the issuer and rr the receiver.
            Dim traza As String = b.Pagina("Traza?f=3&t=33&g=E&re=" & E.RutA & "&rr=" & E.RutB, destino)
            Assert.Contains("<h2>Tracking</h2>", traza)
            Assert.Contains("<td>Folio 3 asignado y timbre generado</td>", traza)
            Assert.Contains("Documento no encontrado: tipo 33, folio 99", b.Pagina("Traza?f=99&t=33&g=E&re=" & E.RutA & "&rr=" & E.RutB, destino))
        End Using
    End Sub

    <Fact>
    Public Sub El_buscador_encuentra_los_documentos_de_un_rango_de_folios()
        Using b As New Navegador()
            b.Ingresar(E.Mail)
            Assert.Contains("<option value='" & E.RutA.Replace("-", ".") & "'>" & E.RutA & " - Emisora SpA</option>", CStr(b.Metodo(Buscador & "getEmpresasPorUsuario")))
            ' The folio range 2 to 3 must return exactly those two folios, in that order, as
            ' issuer PDF links.
            Dim hallados As String = Buscar(b, "1", E.RutA, "2", "3")
            Assert.Equal({"2", "3"}, Regex.Matches(hallados, "href='Pdf\?f=(\d+)&i=" & E.IdA & "&t=33&a=E'").Cast(Of Match)().Select(Function(m) m.Groups(1).Value))
            ' A range with no issued folios returns the plain message instead of a table.
            Assert.Equal("No se encontraron documentos.", Buscar(b, "1", E.RutA, "7", "9"))
        End Using
    End Sub

    <Fact>
    Public Sub Aceptar_y_rechazar_un_documento_recibido_cambia_su_estado_comercial()
        Using b As New Navegador()
            b.Ingresar(E.Mail)
            ' Sends a commercial answer as receiver B for a document issued by A. v "1" accepts
            ' and v "0" rejects.
            Dim responder = Function(folio As String, v As String) b.Metodo(Buscador & "ACK", New With {.re = E.RutB.Replace("-", "."), .rp = E.RutB, .f = folio,
                                    .n = "Ana", .fo = Date.Today.ToString("yyyy-MM-dd"), .c = "OC-1", .o = E.RutA, .t = "33", .v = v})
            ' Reads each received row's folio and commercial state from the receiver search. The
            ' (?:(?!</tr>).)* part keeps each match inside one table row, and \d allows only
            ' single-digit folios, which covers 1 to 3.
            Dim estados = Function() Regex.Matches(Buscar(b, "0", E.RutB), "<tr><td>\d</td><td>33</td><td>(\d)</td>(?:(?!</tr>).)*data-original-title='(Sin Aceptación|Aprobado|Rechazado) Comercial").
                Cast(Of Match)().Select(Function(m) m.Groups(1).Value & m.Groups(2).Value)
            Assert.Equal({"1Sin Aceptación", "2Sin Aceptación", "3Sin Aceptación"}, estados())
            Assert.Contains("recepcion(""" & E.RutA & """,1,33)", Buscar(b, "0", E.RutB))
            Assert.Equal("Documento aceptado comercialmente con éxito.", responder("1", "1"))
            Assert.Equal("Documento Rechazado comercialmente con éxito.", responder("2", "0"))
            ' An answer for a folio that was never issued is rejected with an error text.
            Assert.StartsWith("Error: Documento no encontrado", responder("99", "1"))
            ' Only folios 1 and 2 were answered, so folio 3 keeps its initial state.
            Assert.Equal({"1Aprobado", "2Rechazado", "3Sin Aceptación"}, estados())
            Dim destino As String = Nothing
            ' g=R views the trace as receiver, so re and rr are swapped compared with the issuer
            ' trace.
            Dim traza As String = b.Pagina("Traza?f=1&t=33&g=R&re=" & E.RutB & "&rr=" & E.RutA, destino)
            Assert.Contains("<h2>RespuestasComerciales</h2>", traza)
            ' \s* lets the cells be separated by any whitespace in the rendered page.
            Assert.Matches("<td>Aceptado</td>\s*<td>" & E.RutB & "</td>\s*<td>Ana</td>", traza)
        End Using
    End Sub
End Class
