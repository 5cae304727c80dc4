' Serves an ASP.NET page whose shared web methods search electronic tax documents (DTE) through
' the DTEBoxCliente service and answer with ready-made HTML strings. buscar and ACK each create a
' throwaway DTEbuscador and call obtieneEmpresaPorRut first. That call loads the company's
' integration host, API key and environment from PostgreSQL, limited to companies linked to the
' session's user, and only then is a DTEBoxCliente.Servicio built from those values. buscar
' assembles a field:value query, pages through the results and feeds each ResumenDTE to the head,
' body and foot builders, which emit a visible table and a hidden report table; ico supplies the
' status icon cells. ACK sends an accept or reject commercial response for one document.
Imports Npgsql
Imports DAL
Imports BLL
Imports System.Web
Imports System.Web.Security
Imports System.Web.UI
Imports DTEBoxCliente
Imports System.Web.Services

Public Class DTEbuscador : Inherits System.Web.UI.Page
    ''' <summary>
    ''' Company data filled by obtieneEmpresaPorRut from one empresas row. The web methods read
    ''' rutaIntegracion, llaveApi, esProduccion and identificadorEmpresa from it, and each field
    ''' keeps its initial value when no row matched.
    ''' </summary>
    Private razonSocial As String = ""
    Private rutEmpresa As String = ""
    Private giroEmpresa As String = ""
    Private esXdoc As Boolean = False
    Private areaApuntada As String = ""
    Private claveAreaApuntada As String = ""
    Private rutaIntegracion As String = ""
    Private identificadorEmpresa As String = ""
    ''' <summary>
    ''' Starts as False, so a company whose row was not found is searched in the Test environment.
    ''' </summary>
    Private esProduccion As Boolean
    Private nroResolucionEmpresa As String = ""
    Private fechaResolucionEmpresa As String = ""
    Private llaveApi As String = ""
    Private conRetencion As Boolean = False
    Private reporte As String = ""

    ''' <summary>
    ''' Overrides without calling MyBase.OnLoad, so the page's Load event is not raised; the page's
    ''' work is done by the shared web methods instead.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)

    End Sub

    ''' <summary>
    ''' devuelve resultado de busqueda dinamica, pueden enviarse 1 o varios parametros
    ''' </summary>
    ''' <param name="g">grupo</param>
    ''' <param name="t">tipo</param>
    ''' <param name="re">rut Emisor/Receptor</param>
    ''' <param name="rr">rut Receptor/Emisor</param>
    ''' <param name="fd">fecha Emision Desde</param>
    ''' <param name="fh">fecha Emision Hasta</param>
    ''' <param name="folioD">folio Desde</param>
    ''' <param name="folioH">folio Hasta</param>
    ''' <param name="e">estado</param>
    ''' <returns>string</returns>
    <WebMethod()> _
    Public Shared Function buscar(ByVal g As String, ByVal t As String, ByVal re As String, ByVal rr As String, fd As String, fh As String, folioD As String, folioH As String, ByVal e As String) As String
        Dim emitido As Boolean = True
        Dim resultado As String
        Dim qry As String = ""
        Dim esRecibido As Boolean
        Dim btable As String = ""
        Dim rptable As String = ""
        esRecibido = False
        ' If returns 1 or 0, which is converted to Boolean: g = "1" gives True, any other g gives
        ' False. True selects Emitidos, filters re as RUTEmisor and rr as RUTRecep, and renders
        ' the emitted layout; False selects Recibidos with the two RUT fields swapped and the
        ' received layout.
        esRecibido = If(g = "1", 1, 0)
        ' Web methods are Shared, so this instance exists only to hold the company fields that
        ' obtieneEmpresaPorRut fills for this one call.
        Dim dtc As New DTEbuscador

        Try
            'obtengo los datos necesarios de la empresa
            Dim grupo As GrupoBusqueda
            ' Comparing the Boolean with 0 matches False, so any g other than "1" searches
            ' Recibidos.
            If esRecibido = 0 Then
                'busco los que recibio mi empresa
                grupo = GrupoBusqueda.Recibidos
            ElseIf esRecibido = True Then
                'busco los que ha emitido mi empresa
                grupo = GrupoBusqueda.Emitidos
            End If
            ' re adds no filter when it is empty or only the text "null". Dots become hyphens, so
            ' 12.345.678-9 is sent as 12-345-678-9.
            If re.Replace("null", "") <> "" Then
                qry &= If(esRecibido, "RUTEmisor:" & re.Replace(".", "-"), "RUTRecep:" & re.Replace(".", "-"))
            End If
            ' The company lookup uses re with the same dot replacement, and every later step
            ' depends on the fields it fills: environment, endpoint, key and the Pdf link id.
            dtc.obtieneEmpresaPorRut(re.Replace(".", "-"))
            Dim ambienteBusqueda As Ambiente
            ' The company's es_Produccion flag picks which environment the search runs against.
            Select Case dtc.esProduccion
                Case False
                    ambienteBusqueda = Ambiente.Test
                Case True
                    ambienteBusqueda = Ambiente.Produccion
            End Select
            ' Endpoint is the company's ruta_aplicacion host with a fixed path, always over HTTPS.
            Dim API As String = "https://" & dtc.rutaIntegracion & "/api/Core.svc/Core"
            ' Trim removes surrounding blanks the stored key may carry before it reaches the
            ' service client.
            Dim KEY As String = Trim(dtc.llaveApi)
            'inicializo el servicio
            Dim servicio As New DTEBoxCliente.Servicio(API, KEY)
            '---------------------------------------
            'contruyo la busqueda
            '---------------------------------------
            'primer criterio de busqueda
            If t <> "" Then
                ' t and e are appended as they arrive, each joined with " AND ", so each must
                ' already be a complete clause of the query.
                qry &= " AND " & t
            End If
            ' rr is the counterpart RUT; unlike re it is appended without the dot-to-hyphen
            ' replacement.
            If rr <> "" Then
                qry &= If(esRecibido, " AND RUTRecep:" & rr, " AND RUTEmisor:" & rr)
            End If
            ' Two bounds build a range; with only one, a bracket holding just that value is sent,
            ' as the Folio block below shows with numbers.
            If fd <> "" And fh <> "" Then
                qry &= " AND FchEmis:[" & fd & " TO " & fh & "]"
            End If
            If fd <> "" And fh = "" Then
                qry &= " AND FchEmis:[" & fd & "]"
            End If
            If fd = "" And fh <> "" Then
                qry &= " AND FchEmis:[" & fh & "]"
            End If
            ' folioD = 10 and folioH = 20 append " AND Folio:[10 TO 20]"; only folioH = 20 appends
            ' " AND Folio:[20]".
            If folioD <> "" And folioH <> "" Then
                qry &= " AND Folio:[" & folioD & " TO " & folioH & "]"
            End If
            If folioD <> "" And folioH = "" Then
                qry &= " AND Folio:[" & folioD & "]"
            End If
            If folioD = "" And folioH <> "" Then
                qry &= " AND Folio:[" & folioH & "]"
            End If
            If e <> "" Then
                qry &= " AND " & e
            End If

            Dim re0 As ResultadoDocumentos
            Dim rd1 As ResumenDTE
            ' Page size passed to every BuscarDocumentos call; the first request asks for page
            ' index 0.
            Dim ndtes As Integer = 300 ' documentos que servicio solicitara a la base de datos 

            re0 = servicio.BuscarDocumentos(ambienteBusqueda, grupo, qry, 0, ndtes)

            ' A failed first search returns only the service's Descripcion, and zero documents
            ' returns a fixed message; in both cases rptable stays empty, so no report table is
            ' sent.
            If re0.ResultadoServicio.Estado = EstadoResultado.Exito Then
                If re0.TotalDocumentos > 0 Then
                    ' TotalPages from the first response bounds the loop; later responses do not
                    ' change it.
                    Dim totalpages As Integer = re0.TotalPages
                    ' ronda is the zero-based page index already rendered; count is the running
                    ' row number shown in the # column.
                    Dim ronda As Integer = 0
                    Dim count As Integer = 0
                    ' The visible table sits in a panel whose heading holds an export button
                    ' calling fnExcelReport; the panel's closing div is added after the last row.
                    btable &= "<div class='panel panel-default'><div class='panel-heading'><button id='btnExport' class='btn btn-success btn-xs' onclick='fnExcelReport();'> EXPORTAR A EXCEL </button></div>" ' table
                    ' esRecibido is passed as the emitido argument, so True renders the emitted
                    ' layout with five state columns and False the received one with two.
                    btable &= headTableData(esRecibido)
                    rptable &= headTableReport(esRecibido)
                    ' The inner Try lets a failure on a later page replace everything rendered so
                    ' far with one message rather than a half-built table.
                    Try
                        'carga total de reultados de busqueda
                        'para carga condicional condicional
                        While ronda < totalpages And re0.ResultadoServicio.Estado = EstadoResultado.Exito
                            'body
                            For Each rd1 In re0.ResumenDtes
                                ' count keeps growing across pages: when the first page holds 300
                                ' documents, the first row of the second page is numbered 301.
                                count = count + 1
                                ' identificadorEmpresa becomes the i parameter of each row's Pdf
                                ' link.
                                btable &= bodyTable(rd1, count, esRecibido, dtc.identificadorEmpresa)
                                ' Each document is written twice, once into the visible table and
                                ' once into the hidden report table, with the same row number.
                                rptable &= bodyTableReport(rd1, count, esRecibido)
                            Next

                            ' The next page is requested only while pages remain. If a later page
                            ' comes back unsuccessful the While stops, and the rows gathered so
                            ' far are still closed and returned.
                            ronda = ronda + 1
                            If ronda < totalpages Then
                                re0 = servicio.BuscarDocumentos(ambienteBusqueda, grupo, qry, ronda, ndtes)
                            End If
                        End While
                        ' Both tables are closed here; the visible one also closes its panel div.
                        btable &= footTableData() & "</div>"
                        rptable &= footTableData()
                    Catch ex As Exception
                        ' Any exception while rendering pages discards all partial HTML and the
                        ' report table.
                        btable = "Error al buscar documentos."
                        rptable = ""
                    End Try

                Else
                    btable = "No se encontraron documentos."
                End If
            Else
                btable = re0.ResultadoServicio.Descripcion
            End If

        Catch ex As Exception
            ' The outer Catch covers the company lookup, building the client and the first search,
            ' returning the same message with no report.
            btable = "Error al buscar documentos."
            rptable = ""
        End Try

        ' The hidden report table is appended after the visible panel, so the client receives both
        ' in one string.
        btable &= rptable
        resultado = btable

        Return resultado
    End Function

    ''' <summary>
    ''' devuelve combo de empresas para la busqueda
    ''' </summary>
    ''' <returns>string</returns>
    <WebMethod()> _
    Public Shared Function getEmpresasPorUsuario() As String
        ' Builds the company selector HTML by delegating to Emisor.comboBuscador and returns it
        ' unchanged.
        Dim selCompanyUser As New Emisor
        Dim result As String = selCompanyUser.comboBuscador()
        Return result
    End Function

    ''' <summary>
    ''' funcion que retorna los iconos de estados como elemento HTML para su comprension visual legible
    ''' </summary>
    ''' <param name="estado">string</param>
    ''' <param name="tipo">entero</param>
    ''' <returns>string</returns>
    Public Shared Function ico(ByVal estado As String, tipo As Integer) As String
        ' Returns the tail of an opening td tag: an optional class attribute, the closing > and a
        ' Font Awesome icon with a Bootstrap tooltip; callers write "<td " before it and "</td>"
        ' after. tipo picks the state: 1 SII authorization, 2 distribution, 3 receipt by the
        ' receptor, 4 commercial acceptance, 5 annulment, 6 SII authorization with tracking
        ' wording. A tipo or estado with no Case returns html empty.
        Dim html = ""
        Select Case tipo
            'autorizado SII
            Case 1
                Select Case estado
                    ' "Indefinido" adds no class, only the closing > and a neutral circle icon,
                    ' the same pattern every tipo uses for it.
                    Case "Indefinido" '"se ha perdido"
                        html = ">" &
                            "<i class='fa fa-circle-thin fa-2x'aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='Por Validar SII'></i>"
                    Case "No"
                        html = "class='text-danger'>" &
                            "<i class='fa fa-times-circle-o fa-2x text-error'aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='Rechazado SII'></i>"
                    Case "Con reparos"
                        html = "class='text-warning'>" &
                            "<i class='fa fa-exclamation-circle fa-2x text-error'aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='Aprobado Con Reparo SII'></i>"
                    Case "Si"
                        html = "class='text-success'>" &
                            "<i class='fa fa-check-circle-o fa-2x text-success' aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='Aprobado SII'></i>"
                End Select

                'distribuido
            Case 2
                Select Case estado
                    Case "Indefinido" '"se ha perdido"
                        html = ">" &
                            "<i class='fa fa-circle-thin fa-2x'aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='Pendiente de envío al Receptor'></i>"
                    Case "No"
                        html = "class='text-danger'>" &
                            "<i class='fa fa-times-circle-o fa-2x text-error'aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='No Enviado al Receptor, o receptor no es emisor electrónico'></i>"
                    Case "Si"
                        html = "class='text-success'>" &
                            "<i class='fa fa-check-circle-o fa-2x text-success' aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='Enviado al Receptor'></i>"
                End Select

                ' Recibido Receptor
            Case 3
                Select Case estado
                    Case "Indefinido" '"se ha perdido"
                        html = ">" &
                            "<i class='fa fa-circle-thin fa-2x'aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='Sin Confirmacion de recepción del Receptor'></i>"
                    Case "No"
                        html = "class='text-danger'>" &
                            "<i class='fa fa-times-circle-o fa-2x text-error'aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='No Recibido Receptor'></i>"
                    ' Only receipt by the receptor has this waiting state, shown with the same
                    ' neutral icon as Indefinido.
                    Case "Espera Acuse Recibo"
                        html = ">" &
                            "<i class='fa fa-circle-thin fa-2x'aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='Espera Acuse de Recibo'></i>"
                    Case "Si"
                        html = "class='text-success'>" &
                            "<i class='fa fa-check-circle-o fa-2x text-success' aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='Recibido Receptor'></i>"
                End Select

                ' aceptacion de contenido
            Case 4
                Select Case estado
                    Case "Indefinido" '"se ha perdido"
                        html = ">" &
                            "<i class='fa fa-circle-thin fa-2x'aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='Sin Aceptación Comercial del Receptor'></i>"
                    Case "No"
                        html = "class='text-danger'>" &
                            "<i class='fa fa-times-circle-o fa-2x text-error'aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='Rechazado Comercialmente por el Receptor'></i>"
                    Case "Si"
                        html = "class='text-success'>" &
                            "<i class='fa fa-check-circle-o fa-2x text-success' aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='Aprobado Comercialmente por el Receptor'></i>"
                End Select

                'anulado
            Case 5
                ' Meaning is inverted for annulment: "Si" (annulled) is drawn in red and "No"
                ' shows a neutral icon for a valid document.
                Select Case estado
                    Case "Indefinido"
                        html = ">" &
                            "<i class='fa fa-circle-thin fa-2x'aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='Por Validar '></i>"
                    Case "No"
                        html = ">" &
                            "<i class='fa fa-circle-thin fa-2x'aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='Documento Vigente'></i>"
                    Case "Si"
                        html = "class='text-danger'>" &
                            "<i class='fa fa-times-circle-o fa-2x text-success' aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='Documento Anulado con NC o ND'></i>"
                End Select
            ' Same estado values as tipo 1, but the tooltips send the user to the tracking view;
            ' the received layout uses this one for SII authorization.
            Case 6
                Select Case estado
                    Case "Indefinido" '"se ha perdido"
                        html = ">" &
                            "<i class='fa fa-circle-thin fa-2x'aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='Por Validar SII'></i>"
                    Case "No"
                        html = "class='text-danger'>" &
                            "<i class='fa fa-times-circle-o fa-2x text-error'aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='DTE Con Problemas, Revisar Tracking'></i>"
                    Case "Con reparos"
                        html = "class='text-warning'>" &
                            "<i class='fa fa-exclamation-circle fa-2x text-error'aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='Documento con Oservaciones, Revisar Tracking'></i>"
                    Case "Si"
                        html = "class='text-success'>" &
                            "<i class='fa fa-check-circle-o fa-2x text-success' aria-hidden='true' data-toggle='tooltip' data-placement='top' title='' data-original-title='Aprobado SII'></i>"
                End Select
        End Select
        Return html
    End Function

    ''' <summary>
    ''' Obtiene los datos de la empresa, en caso que el servicio reciba en el input un RUTemisor
    ''' </summary>
    ''' <param name="rut">string</param>
    Public Sub obtieneEmpresaPorRut(rut As String)
        ' Fills the instance fields from the empresas row whose rut equals the argument and which
        ' usuario_por_empresa links to the session's id_usuario; rows of companies not linked to
        ' that user are not returned.
        Dim datos = ""
        ' Connection string comes from Dal_Acces.conexion; the Finally below closes the connection
        ' on both success and error.
        Dim con As New NpgsqlConnection(Dal_Acces.conexion())
        Try
        con.Open()
        'obtiene datos de la empresa
        Dim cmdEmp As New NpgsqlCommand("SELECT * FROM empresas where rut=@rut and exists (select 1 from public.usuario_por_empresa upe where upe.id_empresa = empresas.id_empresa and upe.id_usuario::text=@id_usuario)", con)
        ' Both values are sent as parameters, never joined into the SQL text.
        cmdEmp.Parameters.AddWithValue("@rut", rut)
        ' The session id is converted to a string because the query compares it with id_usuario
        ' cast to text.
        cmdEmp.Parameters.AddWithValue("@id_usuario", Convert.ToString(HttpContext.Current.Session("id_usuario")))
        Dim rdEmp As NpgsqlDataReader = cmdEmp.ExecuteReader
            ' If several rows match, each overwrites the fields and the last one read wins; with
            ' none, the fields keep their initial values.
            While rdEmp.Read
                razonSocial = Trim(rdEmp("razon_Social").ToString)
                rutEmpresa = Trim(rdEmp("rut").ToString)
                giroEmpresa = Trim(rdEmp("giro").ToString)
                ' CBool needs a value convertible to Boolean; a NULL column throws here and is
                ' rethrown to the caller.
                esXdoc = CBool(rdEmp("xdoc"))
                areaApuntada = Trim(rdEmp("area").ToString)
                claveAreaApuntada = Trim(rdEmp("clave_area").ToString)
                rutaIntegracion = Trim(rdEmp("ruta_aplicacion").ToString)
                ' The empresa id is kept as text because it is only used as a query-string value
                ' in the Pdf links.
                identificadorEmpresa = CStr(rdEmp("id_empresa"))
                nroResolucionEmpresa = rdEmp("nro_resolucion").ToString
                fechaResolucionEmpresa = rdEmp("fecha_resolucion").ToString
                llaveApi = rdEmp("llave_dte_box").ToString
                ' Boolean.Parse accepts only true or false text in any case; other text throws and
                ' the Catch rethrows it to the web method.
                esProduccion = Boolean.Parse(rdEmp("es_Produccion").ToString)
            End While
        Catch ex As Exception
            Throw
        Finally
            con.Close()
        End Try

    End Sub

    ''' <summary>
    ''' funciones que construyen en string codigo HTML de tables e iconos para las vistas de resultados de busqueda
    ''' </summary>
    ''' <param name="emitido">boolean</param>
    ''' <returns>string</returns>
    Public Shared Function headTableData(emitido As Boolean) As String
        ' Opens the visible table with id data, the same header row in thead and tfoot, and an
        ' open tbody that footTableData closes. The received layout has two state columns and the
        ' emitted one five, matching the cells bodyTable writes for each.
        Dim thead As String = ""
        If emitido = False Then
            thead &= "<table id='data' class='table table-hover table-condensed small'>" &
                "<thead>" &
                    "<tr class='active'>" &
                        "<th>#</th>" &
                        "<th>Tipo</th>" &
                        "<th>Folio</th>" &
                        "<th>Fecha Emision</th>" &
                        "<th>Receptor</th>" &
                        "<th>Rut Emisor</th>" &
                        "<th>Nombre Emisor</th>" &
                        "<th>Total</th>" &
                        "<th colspan='2' class='text-center'>Estados</th>" &
                        "<th></th>" &
                    "</tr>" &
                "</thead>" &
                "<tfoot>" &
                    "<tr>" &
                        "<th>#</th>" &
                        "<th>Tipo</th>" &
                        "<th>Folio</th>" &
                        "<th>Fecha Emision</th>" &
                        "<th>Receptor</th>" &
                        "<th>Rut Emisor</th>" &
                        "<th>Nombre Emisor</th>" &
                        "<th>Total</th>" &
                        "<th colspan='2' class='text-center'>Estados</th>" &
                        "<th></th>" &
                    "</tr>" &
                "</tfoot>" &
                "<tbody>"
        ElseIf emitido = True Then
            thead &= "<table id='data' class='table table-hover table-condensed small'>" &
                "<thead>" &
                    "<tr class='active'>" &
                        "<th>#</th>" &
                        "<th>Tipo</th>" &
                        "<th>Folio</th>" &
                        "<th>Fecha Emision</th>" &
                        "<th>Emisor</th>" &
                        "<th>Rut Receptor</th>" &
                        "<th>Nombre Receptor</th>" &
                        "<th>Total</th>" &
                        "<th colspan='5' class='text-center'>Estados</th>" &
                        "<th></th>" &
                    "</tr>" &
                "</thead>" &
                "<tfoot>" &
                    "<tr>" &
                        "<th>#</th>" &
                        "<th>Tipo</th>" &
                        "<th>Folio</th>" &
                        "<th>Fecha Emision</th>" &
                        "<th>Emisor</th>" &
                        "<th>Rut Receptor</th>" &
                        "<th>Nombre Receptor</th>" &
                        "<th>Total</th>" &
                        "<th colspan='5' class='text-center'>Estados</th>" &
                        "<th></th>" &
                    "</tr>" &
                "</tfoot>" &
                "<tbody>"
        End If
        Return thead
    End Function
    ''' <summary>
    ''' Opens the hidden report table (id report, class hide), which has more plain-text columns
    ''' than the visible one: tax amounts, and in the emitted layout also the due date and all five
    ''' states.
    ''' </summary>
    Public Shared Function headTableReport(emitido As Boolean) As String
        Dim thead As String = ""
        If emitido = False Then
            thead &= "<table id='report' class='table table-hover table-condensed small hide'>" &
                "<thead>" &
                    "<tr>" &
                        "<th>#</th>" &
                        "<th>Tipo</th>" &
                        "<th>Folio</th>" &
                        "<th>Fecha Emision</th>" &
                        "<th>Rut Emisor</th>" &
                        "<th>Emisor</th>" &
                        "<th>Rut Receptor</th>" &
                        "<th>Nombre Receptor</th>" &
                        "<th>IVA</th>" &
                        "<th>Monto exento</th>" &
                        "<th>Monto Neto</th>" &
                        "<th>Monto Total</th>" &
                        "<th>Autorizado SII</th>" &
                        "<th>Aprobado Comercialmente</th>" &
                    "</tr>" &
                "</thead>" &
                "<tbody>"

        ElseIf emitido = True Then
            thead &= ("<table id='report' class='table table-hover table-condensed small hide'>") _
                  & ("<thead>") _
                      & ("<tr>") _
                          & ("<th>#</th>") _
                          & ("<th>Tipo</th>") _
                          & ("<th>Folio</th>") _
                          & ("<th>Fecha Emision</th>") _
                          & ("<th>Rut Emisor</th>") _
                          & ("<th>Emisor</th>") _
                          & ("<th>Rut Receptor</th>") _
                          & ("<th>Nombre Receptor</th>") _
                          & ("<th>Vencimiento</th>") _
                          & ("<th>Iva</th>") _
                          & ("<th>Total Exento</th>") _
                          & ("<th>Monto Neto</th>") _
                          & ("<th>Monto Total</th>") _
                          & ("<th>Autorizado SII</th>") _
                          & ("<th>Distribuido</th>") _
                          & ("<th>Recibido Receptor</th>") _
                          & ("<th>Aprobado Comercialmente</th>") _
                          & ("<th>anulado</th>") _
                      & ("</tr>") _
                  & ("</thead>") _
                 & ("<tbody>")
        End If
        Return thead
    End Function
    ''' <summary>
    ''' Closes the tbody and table opened by either head builder; buscar uses it for both tables.
    ''' </summary>
    Public Shared Function footTableData() As String
        Dim tfoot = "</tbody></table>"
        Return tfoot
    End Function

    ''' <summary>
    ''' Funciones que construyen en string codigo HTML de detalle
    ''' de resultados de busqueda para cada fila de la tabla
    ''' </summary>
    ''' <param name="d">ResumenDTE</param>
    ''' <param name="c">interger, contador</param>
    ''' <param name="emitido">boolean</param>
    ''' <returns>string</returns>
    Public Shared Function bodyTable(d As ResumenDTE, c As Integer, emitido As Boolean, Optional id As String = "") As String
        ' Writes two rows per document: a summary row whose last cell has a caret link calling
        ' menu($(this)), and a hidden row of action links spanning 14 columns. Received rows link
        ' Pdf with a=R plus the issuer RUT, link Traza with g=R, and add a recepcion link for
        ' accepting or rejecting. Emitted rows use a=E and g=E and have no recepcion link.
        Dim tbody = ""
        If emitido = False Then
            ' In the recepcion call the issuer RUT is JavaScript-string-encoded and then
            ' HTML-encoded, because it sits in a quoted JavaScript argument inside an onclick
            ' attribute.
            tbody &= "<tr>" &
                        "<td>" & c & "</td>" &
                        "<td>" & d.TipoDTE & "</td>" &
                        "<td>" & d.Folio.ToString & "</td>" &
                        "<td>" & d.FchEmis.ToString("dd/MM/yyyy") & "</td>" &
                        "<td>" & HttpUtility.HtmlEncode(d.RUTRecep) & "</td>" &
                        "<td>" & HttpUtility.HtmlEncode(d.RUTEmisor) & "</td>" &
                        "<td>" & HttpUtility.HtmlEncode(d.RznSoc) & "</td>" &
                        "<td>" & d.MntTotal & "</td>" &
                        "<td " & ico(d.AutorizadoSII, 6) & "</td>" &
                        "<td " & ico(d.Aprobado, 4) & "</td>" &
                        "<td>" &
                            "<a href='javascript:void(0)' onclick='menu($(this))'>" &
                                "<i class='fa fa-caret-down fa-lg text-info' aria-hidden='true'></i>" &
                            "</a>" &
                        "</td>" &
                    "</tr>" &
                    "<tr style='display:none'>" &
                        "<td style='text-align:right; padding-bottom: 10px !important;border-bottom: 1px solid #999;' colspan='14'>" &
                            "<a runat='server' onclick='pop()' target='pdf' href='Pdf?f=" & d.Folio.ToString & "&i=" & id & "&r=" & HttpUtility.HtmlEncode(d.RUTEmisor) & "&t=" & d.TipoDTE & "&a=R' aria-hidden='true' data-toggle='tooltip' data-placement='bottom' title='' data-original-title='Vista previa de impresión'>" &
                                "<i class='fa fa-file-pdf-o fa-lg text-info' aria-hidden='true'></i>" &
                            "</a>" &
                            "&nbsp;&nbsp;" &
                           "<a runat='server' onclick='pop2()' target='TRA' href='Traza?f=" & d.Folio.ToString & "&t=" & d.TipoDTE & "&g=R&re=" & HttpUtility.HtmlEncode(d.RUTRecep) & "&rr=" & HttpUtility.HtmlEncode(d.RUTEmisor) & "' aria-hidden='true' data-toggle='tooltip' data-placement='bottom' title='' data-original-title='Tracking del documento'>" &
                                "<i class='fa fa-list fa-lg text-info' aria-hidden='true'></i>" &
                            "</a>" &
                            "&nbsp;&nbsp;" &
                            "<a href='javascript:void(0)' onclick='recepcion(""" & HttpUtility.HtmlEncode(HttpUtility.JavaScriptStringEncode(d.RUTEmisor.ToString())) & """," & d.Folio & "," & d.TipoDTE & ")' aria-hidden='true' data-toggle='tooltip' data-placement='bottom' title='' data-original-title='Aceptar / Rechazar documento'>" &
                                "<i class='fa fa-thumbs-up fa-lg text-info' aria-hidden='true'></i>" &
                            "</a>" &
                            "&nbsp;&nbsp;" &
                        "</td>" &
                    "</tr>"

        ElseIf emitido = True Then
            ' Five state cells in this order match the five-column Estados header of the emitted
            ' layout.
            tbody &= "<tr>" &
                        "<td>" & c & "</td>" &
                        "<td>" & d.TipoDTE & "</td>" &
                        "<td>" & d.Folio.ToString & "</td>" &
                        "<td>" & d.FchEmis.ToString("dd/MM/yyyy") & "</td>" &
                        "<td>" & d.RUTEmisor & "</td>" &
                        "<td>" & d.RUTRecep & "</td>" &
                      "<td>" & d.RznSocRecep & "</td>" &
                        "<td>" & d.MntTotal & "</td>" &
                        "<td " & ico(d.AutorizadoSII, 1) & "</td>" &
                        "<td " & ico(d.Distribuido, 2) & "</td>" &
                        "<td " & ico(d.Recibido, 3) & "</td>" &
                        "<td " & ico(d.Aprobado, 4) & "</td>" &
                        "<td " & ico(d.Anulado, 5) & "</td>" &
                        "<td>" &
                           "<a href='javascript:void(0)' onclick='menu($(this))'>" &
                                "<i class='fa fa-caret-down fa-lg text-info' aria-hidden='true'></i>" &
                            "</a>" &
                        "</td>" &
                    "</tr>" &
                    "<tr style='display:none'>" &
                        "<td style='text-align:right; padding-bottom: 10px !important;border-bottom: 1px solid #999;' colspan='14'>" &
                            "<a runat='server' onclick='pop()' target='pdf' href='Pdf?f=" & d.Folio.ToString & "&i=" & id & "&t=" & d.TipoDTE & "&a=E' aria-hidden='true' data-toggle='tooltip' data-placement='bottom' title='' data-original-title='Vista previa de impresión'>" &
                                "<i class='fa fa-file-pdf-o fa-lg text-info' aria-hidden='true'></i>" &
                            "</a>" &
                            "&nbsp;&nbsp;" &
                            "<a runat='server' onclick='pop2()' target='TRA' href='Traza?f=" & d.Folio.ToString & "&t=" & d.TipoDTE & "&g=E&re=" & d.RUTEmisor & "&rr=" & d.RUTRecep & "' aria-hidden='true' data-toggle='tooltip' data-placement='bottom' title='' data-original-title='Tracking del documento'>" &
                                "<i class='fa fa-list fa-lg text-info' aria-hidden='true'></i>" &
                            "</a>" &
                            "&nbsp;&nbsp;" &
                        "</td>" &
                    "</tr>"

        End If
        Return tbody
    End Function
    ''' <summary>
    ''' Writes one plain row per document for the report table, with state values as raw text
    ''' instead of ico icons, in the column order of headTableReport for the same layout.
    ''' </summary>
    Public Shared Function bodyTableReport(d As ResumenDTE, c As Integer, emitido As Boolean) As String
        Dim tbody = ""
        If emitido = False Then
            tbody &= "<tr>" &
                        "<td>" & c & "</td>" &
                        "<td>" & d.TipoDTE & "</td>" &
                        "<td>" & d.Folio & "</td>" &
                        "<td>" & d.FchEmis.ToString("dd/MM/yyyy") & "</td>" &
                        "<td>" & HttpUtility.HtmlEncode(d.RUTEmisor) & "<td>" &
                        HttpUtility.HtmlEncode(d.RznSoc) & "</td>" &
                        "<td>" & HttpUtility.HtmlEncode(d.RUTRecep) & "</td>" &
                        "<td>" & HttpUtility.HtmlEncode(d.RznSocRecep) & "</td>" &
                        "<td>" & d.IVA & "</td>" &
                        "<td>" & d.MntExe & "</td>" &
                        "<td>" & d.MntNeto & "</td>" &
                        "<td>" & d.MntTotal & "</td>" &
                        "<td>" & d.AutorizadoSII & "</td>" &
                        "<td>" & d.Aprobado & "</td>" &
                        "</tr>"

        ElseIf emitido = True Then
            ' Emitted rows add FchVenc and all five state values, for 19 cells against the 19
            ' headers.
            tbody &= "<tr>" &
                        "<td>" & c & "</td>" &
                        "<td>" & d.TipoDTE & "</td>" &
                        "<td>" & d.Folio & "</td>" &
                        "<td>" & d.FchEmis.ToString("dd/MM/yyyy") & "</td>" &
                        "<td>" & d.RUTEmisor & "</td>" &
                        "<td>" & d.RznSoc & "</td>" &
                        "<td>" & d.RUTRecep & "</td>" &
                        "<td>" & d.RznSocRecep & "</td>" &
                        "<td>" & d.FchVenc & "</td>" &
                        "<td>" & d.IVA & "</td>" &
                        "<td>" & d.MntExe & "</td>" &
                        "<td>" & d.MntNeto & "</td>" &
                        "<td>" & d.MntTotal & "</td>" &
                        "<td>" & d.AutorizadoSII & "</td>" &
                        "<td>" & d.Distribuido & "</td>" &
                        "<td>" & d.Recibido & "</td>" &
                        "<td>" & d.Aprobado & "</td>" &
                        "<td>" & d.Anulado & "</td>" &
                        "</tr>"
        End If
        Return tbody
    End Function

    ''' <summary>
    ''' Permite cambiar estado comercial de un DTE.
    ''' </summary>
    ''' <param name="re">string</param>
    ''' <param name="rp">string</param>
    ''' <param name="f">string</param>
    ''' <param name="n">string</param>
    ''' <param name="fo">string</param>
    ''' <param name="c">string</param>
    ''' <param name="o">string</param>
    ''' <param name="t">string</param>
    ''' <param name="v">string</param>
    ''' <returns>string</returns>
    <WebMethod()> _
    Public Shared Function ACK(re As String, rp As String, f As String, n As String, fo As String, c As String, o As String, t As String, v As String) As String
        ' Loads the company for re, then sends a commercial response for one document through that
        ' company's endpoint, key and environment. Parameters map as rp to rutRecep, f to folio, n
        ' to nombre, fo to fechaOc, c to codigoDoc and o to rutEnv.
        Dim r As String = ""
        Dim d As New DTEbuscador()
        d.obtieneEmpresaPorRut(re.Replace(".", "-"))
        Dim URI = "https://" & d.rutaIntegracion & "/api/Core.svc/Core"
        Dim LLAVE = d.llaveApi.Trim
        Dim servicio As New DTEBoxCliente.Servicio(URI, LLAVE)

        ' Environment follows the same es_Produccion flag used by buscar.
        Dim ambienteEnvio As DTEBoxCliente.Ambiente = If(d.esProduccion, DTEBoxCliente.Ambiente.Produccion, DTEBoxCliente.Ambiente.Test)
        Dim mensaje As DTEBoxCliente.ResultadoServicio
        Dim folio = f
        Dim nombre = n
        Dim fechaOc = fo
        Dim codigoDoc As String = c
        Dim rutRecep = rp
        Dim rutEnv As String = o
        Dim tipoDoc As DTEBoxCliente.TipoDocumento
        ' t is the numeric document type as text; only these twelve codes map to a TipoDocumento,
        ' and any other leaves tipoDoc at its default value.
        Select Case t
            Case "33"
                tipoDoc = DTEBoxCliente.TipoDocumento.Item33
            Case "34"
                tipoDoc = DTEBoxCliente.TipoDocumento.Item34
            Case "39"
                tipoDoc = DTEBoxCliente.TipoDocumento.Item39
            Case "41"
                tipoDoc = DTEBoxCliente.TipoDocumento.Item41
            Case "43"
                tipoDoc = DTEBoxCliente.TipoDocumento.Item43
            Case "46"
                tipoDoc = DTEBoxCliente.TipoDocumento.Item46
            Case "52"
                tipoDoc = DTEBoxCliente.TipoDocumento.Item52
            Case "56"
                tipoDoc = DTEBoxCliente.TipoDocumento.Item56
            Case "61"
                tipoDoc = DTEBoxCliente.TipoDocumento.Item61
            Case "110"
                tipoDoc = DTEBoxCliente.TipoDocumento.Item110
            Case "111"
                tipoDoc = DTEBoxCliente.TipoDocumento.Item111
            Case "112"
                tipoDoc = DTEBoxCliente.TipoDocumento.Item112
        End Select
        ' v = "1" sends DocumentoRecibidoSatisfactoriamente and v = "0" sends DocumentoRechazado.
        If v = "1" Then
            mensaje = servicio.EnviarRespuestaComercial(ambienteEnvio, rutRecep, tipoDoc, folio, nombre, fechaOc, codigoDoc, rutEnv, DTEBoxCliente.TipoRespuestaComercial.DocumentoRecibidoSatisfactoriamente)
        ElseIf v = "0" Then
            mensaje = servicio.EnviarRespuestaComercial(ambienteEnvio, rutRecep, tipoDoc, folio, nombre, fechaOc, codigoDoc, rutEnv, DTEBoxCliente.TipoRespuestaComercial.DocumentoRechazado)
        End If

        ' The reply text depends on both Estado and v: success with "1" reports acceptance,
        ' success with "0" reports rejection, and any other Estado returns the service Descripcion
        ' after "Error: ".
        If mensaje.Estado = DTEBoxCliente.EstadoResultado.Exito And v = "1" Then
            r = "Documento aceptado comercialmente con éxito."
        ElseIf mensaje.Estado = DTEBoxCliente.EstadoResultado.Exito And v = "0" Then
            r = "Documento Rechazado comercialmente con éxito."
        Else
            r = "Error: " & mensaje.Descripcion
        End If
        Return r
    End Function

End Class
