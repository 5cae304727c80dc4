' Serves the pages that list issued tax documents (DTE), show their fiscal status and tracking,
' and stream their PDFs. Every lookup is limited to companies linked to the session user in
' usuario_por_empresa. The history and company-filter web methods return HTML fragments, the
' history one wrapped in a hand-built JSON string. getPdf stores company, folio and document type
' in the session, and traza reads those same keys, so getPdf must run first. Both traza and the
' Pdf page load company settings into instance fields through obtieneEmpresaPorId and then call
' the DTEBoxCliente service with that company's host and key.
Imports Npgsql
Imports System.Web
Imports System.Web.Security
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.WebControls.WebControl
Imports System.Web.UI.HtmlControls
Imports System.Xml
Imports System.Xml.XPath
Imports System.Web.Services
Imports System.Data.OleDb
Imports System.Security.Principal

Public Class DTEemitidos
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Company settings filled by obtieneEmpresaPorId. If no row matches, they keep these defaults,
    ''' so the environment falls back to simulation and the service host is empty.
    ''' </summary>
    Dim razonSocial As String = ""
    Dim rutEmpresa As String = ""
    Dim giroEmpresa As String = ""
    Dim esXdoc As Boolean = False
    Dim areaApuntada As String = ""
    Dim claveAreaApuntada As String = ""
    Dim rutaIntegracion As String = ""
    Dim identificadorEmpresa As String = ""
    Dim esProduccion As Boolean = False
    Dim nroResolucionEmpresa As String = ""
    Dim fechaResolucionEmpresa As String = ""
    Dim llaveApi As String = ""
    Dim conRetencion As Boolean = False

    ''' <summary>
    ''' Builds the history table for one company and returns it as the Descripcion of a one-element
    ''' JSON array, with Error "0" on success and "1" on any failure. Document fields are pulled
    ''' from the stored dte XML with PostgreSQL xpath, taking the first text node of each tag.
    ''' </summary>
    <System.Web.Services.WebMethod()> _
    Public Shared Function historico(ByVal id As String) As String

        'Consulta y arma la tabla
        Dim conn As New NpgsqlConnection(DAL.Dal_Acces.conexion)
        Dim tabla As String = ""
        Dim sql As String = ""

        ' The session value is split on "-" and only the first part is used as the user id. For
        ' example "15-x" gives "15". A missing session value gives "", which matches no user, so
        ' the table comes back empty.
        Dim id_usuario As String() = Split(Convert.ToString(System.Web.HttpContext.Current.Session("id_usuario")), "-")

        ' Several columns come back already wrapped in td tags, so the row builder concatenates
        ' them directly. The exists clause hides history rows for companies the user is not linked
        ' to, and rows are ordered from newest to oldest.
        sql = ("SELECT (xpath('//TD/text()',dte::xml))[1]::varchar as tipo2," & _
      "(xpath('//RE/text()',dte::xml))[1]::varchar as rut_emisor," & _
      "empresas.razon_social as razon_emisor," & _
      "'<td>' || (xpath('//F/text()',dte::xml))[1]::varchar || '</td >' as folio1," & _
      "(xpath('//F/text()',dte::xml))[1]::varchar as folio2," & _
      "'<td>' || (xpath('//FE/text()',dte::xml))[1]::varchar || '</td >' as emision," & _
      "(xpath('//RR/text()',dte::xml))[1]::varchar as rut_receptor, (xpath('//RSR/text()',dte::xml))[1]::varchar as razon_receptor," & _
      "'<td>' || (xpath('//MNT/text()',dte::xml))[1]::varchar || '</td >' as monto," & _
      "'<td>' || usuario.nombre || ' ' || usuario.apellido_p || ' <br /> ' || usuario.mail || '</td >' as usuario," & _
      "historial.id_empresa " & _
      "FROM public.usuario, public.historial INNER JOIN public.empresas on (historial.id_empresa=empresas.id_empresa) WHERE historial.id_usuario = Usuario.id_usuario and historial.id_empresa::text=@id " & _
      "and exists (select 1 from public.usuario_por_empresa upe where upe.id_empresa = historial.id_empresa and upe.id_usuario::text=@id_usuario) ORDER BY id_historia DESC;")

        Dim cmd As NpgsqlCommand = New NpgsqlCommand(sql, conn)
        cmd.Parameters.AddWithValue("@id", id)
        cmd.Parameters.AddWithValue("@id_usuario", id_usuario(0))
        Dim dr As NpgsqlDataReader
        Dim responseData As String = ""
        Dim xmlDoc As New XmlDocument()

        responseData = ""
        Try
            conn.Open()
            dr = cmd.ExecuteReader()
            tabla += "<table class='table table-striped table-condensed small' id='hist' cellpadding='0' cellspacing='0' border='0' style='z-index:-1 !important;'  width='100%'>"
            tabla += "<thead><tr>" &
           "<th>Documento</th>" &
           "<th>Folio</th>" &
           "<th>Fecha Emision</th>" &
           "<th>Emisor</th>" &
           "<th>Receptor</th>" &
           "<th>Monto Total</th>" &
           "<th>Usuario Emisor</th>" &
           "<th></th><th></th></tr></thead><tfoot><tr>" &
           "<th>Documento</th>" &
           "<th>Folio</th>" &
           "<th>Fecha Emision</th>" &
           "<th>Emisor</th>" &
           "<th>Receptor</th>" &
           "<th>Monto Total</th>" &
           "<th>Usuario Emisor</th>" &
           "<th></th><th></th></tr></tfoot><tbody>"

            While dr.Read()
                ' Only the RUT and company-name values are HTML-encoded here. Folio, date, amount
                ' and user arrive as ready-made cells from the query.
                tabla += "<tr><td>" & BLL.Bll_traductor.ObtieneTipoDTE(dr("tipo2")) & "</td>" & dr("folio1") & dr("emision") & "<td>" & HttpUtility.HtmlEncode(dr("rut_emisor").ToString) & "<br />" & HttpUtility.HtmlEncode(dr("razon_emisor").ToString) & "</td >" & "<td>" & HttpUtility.HtmlEncode(dr("rut_receptor").ToString) & "<br />" & HttpUtility.HtmlEncode(dr("razon_receptor").ToString) & "</td >" & dr("monto") & dr("usuario")
                ' The PDF link carries folio, company and type as f, i and t, plus a=E, which the
                ' Pdf page reads as the issued-documents group.
                tabla += "<td><a runat='server' onclick='pop()' target='pdf' href='Pdf?f=" & dr("folio2") & "&i=" & dr("id_empresa") & "&t=" & dr("tipo2") & "&a=E' " &
                "data-toggle='tooltip' data-placement='bottom' title='Obtener PDF'><i class='fa fa-file-pdf-o fa-2x'></i></a></td>"
                ' Passes company, folio and type as unquoted JavaScript arguments, so they are
                ' written exactly as the database returns them.
                tabla += "<td><a data-toggle='tooltip' data-placement='bottom' title='Consultar Estado/trazabilidad' onclick='setEmp(" & dr("id_empresa") & "," & dr("folio2") & "," & dr("tipo2") & ");'><i class='fa fa-list fa-2x'></i></a></td></tr>"
            End While
            tabla += "</tbody></table>"

            ' JSON is assembled by hand and only backslashes are escaped. The HTML uses
            ' single-quoted attributes, and any double quote in the table text would end the
            ' Descripcion value.
            responseData = "[{"
            responseData += """Error"":"""
            responseData += "0"","
            responseData += """Descripcion"": """
            responseData += tabla.Replace("\", "\\")
            responseData += """}]"
        Catch ex As Exception
            responseData = "[{"
            responseData += """Error"":"""
            responseData += "1"","
            responseData += """Descripcion"": """
            responseData += "No fue Posible Obtener Los Datos"
            responseData += """}]"

        End Try

        ' Runs after both the success and error paths. If Open itself threw, closing an unopened
        ' connection is reached the same way.
        conn.Close()

        historico = responseData
    End Function

    <WebMethod()> _
    Public Shared Function empresaFiltro() As String

        ' The connection is opened before the Try, so a failed Open propagates out of the web
        ' method instead of reaching the Finally.
        Dim conn As New NpgsqlConnection(DAL.Dal_Acces.conexion)
        conn.Open()
        Dim responseData As String = ""
        Try

        Dim id_usuario As String() = Split(Convert.ToString(System.Web.HttpContext.Current.Session("id_usuario")), "-")

        Dim cmd As NpgsqlCommand = New NpgsqlCommand("SELECT empresas.id_empresa,empresas.rut,empresas.razon_social FROM public.usuario_por_empresa usr, public.empresas WHERE usr.id_empresa = empresas.id_empresa AND usr.id_usuario::text =@id_usuario", conn)
        cmd.Parameters.AddWithValue("@id_usuario", id_usuario(0))
        Dim dr As NpgsqlDataReader
        dr = cmd.ExecuteReader()
        ' A disabled, preselected placeholder always comes first. A user with no linked companies
        ' gets only this option.
        responseData = "<option value='' selected='selected' disabled>- Selecciona empresa -</option>"
        While dr.Read()

            ' Option values are raw company ids, and names are trimmed but not encoded.
            responseData += "<option value='" & dr("id_empresa").ToString & "'>" & Trim(dr("razon_social").ToString) & "</option>"
        End While

        Finally
            conn.Close()
        End Try

        empresaFiltro = responseData
    End Function

    <WebMethod()> _
    Public Shared Sub getPdf(ByVal i As String, ByVal f As String, ByVal t As String)

        Try
            ' These session keys are the only input traza has for company, folio and type. Any
            ' exception while storing them is swallowed, leaving earlier values in place.
            System.Web.HttpContext.Current.Session("id_empresa") = i
            System.Web.HttpContext.Current.Session("folio") = f
            System.Web.HttpContext.Current.Session("tipo_documento") = t
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Queries the DTE service for the fiscal status and the tracking history of the document
    ''' stored in the session. It returns a JSON array with Tracking (an HTML table) and TrackId (a
    ''' caption with a status label).
    ''' </summary>
    <WebMethod()> _
    Public Shared Function traza() As String
        ' coneccion al web service 
        '---------------------------------------------------------------------------
        ' --- VARIABLES GENERALES -----V
        Dim respuesta As String = "[{"
        Dim tipoDocumentoEnviado As DTEBoxCliente.TipoDocumento
        Dim ambienteEnviado As DTEBoxCliente.Ambiente
        Dim estadoFiscalObj As DTEBoxCliente.ResultadoEstadoFiscal
        Dim trackingObj As DTEBoxCliente.ResultadoSeguimiento
        Dim response As String

        ' A new page instance is created only so this shared method can reuse obtieneEmpresaPorId
        ' and the instance fields it fills.
        Dim DTEemitidos As New DTEemitidos

        DTEemitidos.obtieneEmpresaPorId(System.Web.HttpContext.Current.Session("id_empresa"))

        If DTEemitidos.esProduccion Then
            ambienteEnviado = DTEBoxCliente.Ambiente.Produccion
        Else
            ambienteEnviado = DTEBoxCliente.Ambiente.Simulacion
        End If


        ' Maps the session type string onto the service enum. A value outside the listed cases
        ' leaves the variable at its default of 0.
        Select Case System.Web.HttpContext.Current.Session("tipo_documento")
            Case "33"
                tipoDocumentoEnviado = 33
            Case "110"
                tipoDocumentoEnviado = 110
            Case "34"
                tipoDocumentoEnviado = 34
            Case "39"
                tipoDocumentoEnviado = 39
            Case "111"
                tipoDocumentoEnviado = 111
            Case "112"
                tipoDocumentoEnviado = 112
            Case "61"
                tipoDocumentoEnviado = 61
            Case "52"
                tipoDocumentoEnviado = 52
            Case "56"
                tipoDocumentoEnviado = 56
            Case "46"
                tipoDocumentoEnviado = 46

        End Select


        '----Servicio
        Dim Servicio As New DTEBoxCliente.Servicio("https://" & DTEemitidos.rutaIntegracion & "/api/Core.svc/Core", DTEemitidos.llaveApi)
        ' Both calls use the issued group, the company RUT and the session folio. Each returns its
        ' own ResultadoServicio, and the two are checked separately below.
        estadoFiscalObj = Servicio.EstadoFiscal(ambienteEnviado, DTEBoxCliente.GrupoBusqueda.Emitido, DTEemitidos.rutEmpresa, tipoDocumentoEnviado, System.Web.HttpContext.Current.Session("folio"))
        trackingObj = Servicio.ObtenerTracking(ambienteEnviado, DTEBoxCliente.GrupoBusqueda.Emitido, DTEemitidos.rutEmpresa, tipoDocumentoEnviado, System.Web.HttpContext.Current.Session("folio"))

        Dim tracking As String = ""

        'prepara informacion de tracking 
        If (trackingObj.ResultadoServicio.Estado = 0) Then
            Try
                Dim x As New XmlDocument
                x.LoadXml(Trim(trackingObj.Datos))
                Dim res As XmlNodeList = x.SelectNodes("/Tracking/EstadoTrack")

                tracking = "<table id='trazabilidad' class='table table-striped table-condensed small'>" & _
                "<thead>" & _
                "<tr>" &
                "<th>Fecha y Hora</th>" & _
                "<th>Estado</th>" & _
                "<th>Comentarios</th>" & _
                "</tr>" & _
                "</thead><tfoot><tr>" &
                "<th>Fecha y Hora</th>" & _
                "<th>Estado</th>" & _
                "<th>Comentarios</th>" & _
                "</tr>" & _
                "</tfoot>" & _
                "<tbody>"
                For Each Nodo As XmlNode In res

                    ' Each EstadoTrack node is read by position: child 0 fills the date column,
                    ' child 2 the state and child 3 the comment, and child 1 is skipped. A node
                    ' with fewer children throws, and the catch replaces the whole table with a
                    ' message.
                    tracking += "<tr>" & _
                          "<td class='col-lg-2'>" & Nodo.ChildNodes.Item(0).InnerText & "</td>" & _
                          "<td class='col-lg-3'>" & Nodo.ChildNodes.Item(2).InnerText & "</td>" & _
                          "<td>" & Nodo.ChildNodes.Item(3).InnerText & "</td>" & _
                      "</tr>"

                Next
                tracking += "</tbody></table>"
            Catch ex As Exception
                tracking = "No fue posible obtener la trazabilidad del documento"
            End Try


        End If

        If (estadoFiscalObj.ResultadoServicio.Estado = 0) Then
            respuesta += """Tracking"":"""
            ' Line breaks are removed so the table stays on one line inside the JSON string value.
            respuesta += tracking.Replace(vbCrLf, "") & ""","
            respuesta += """TrackId"":"""
            ' Produces text like "Documento 33 : Folio 120" followed by a colored label. A status
            ' code other than 0, 1, 2 or 9 gets no label at all.
            respuesta += "Documento " & CInt(tipoDocumentoEnviado) & " : Folio " & System.Web.HttpContext.Current.Session("folio") & "   "
            Dim estado As String = Trim(estadoFiscalObj.Estado.Replace(vbCrLf, ""))
            If estado = "0" Then
                respuesta += "<span class='label label-success'>APROBADO</span>"
            ElseIf estado = "1" Then
                respuesta += "<span class='label label-info'>ENVIADO SII</span>"
            ElseIf estado = "2" Then
                respuesta += "<span class='label label-warning'>APROBADO CON REPAROS</span>"
            ElseIf estado = "9" Then
                respuesta += "<span class='label label-danger'>RECHAZADO</span>"
            End If

            respuesta += """}]"


        Else
            ' When the status call fails, any tracking already built is dropped and TrackId
            ' carries a retry message instead.
            respuesta += """Tracking"":"""
            respuesta += ""","
            respuesta += """TrackId"":"""
            respuesta += "no fue posible obtener informacion del documento, intentelo más tarde""}]"
        End If


        response = respuesta

        Return response
    End Function

    ''' <summary>
    ''' Copies the company row into this instance's fields, but only when the full session user id
    ''' is linked to that company. The rows loop keeps the values of the last row read. A conversion
    ''' error, such as a null xdoc, is swallowed, leaving the fields assigned before it filled and
    ''' the rest at their defaults.
    ''' </summary>
    Sub obtieneEmpresaPorId(ByVal id As String)
        Dim conn As New NpgsqlConnection(DAL.Dal_Acces.conexion)
        conn.Open()
        Dim responseData As String = ""

        ' Unlike historico, this matches the whole session id_usuario string rather than the part
        ' before "-".
        Dim cmd As NpgsqlCommand = New NpgsqlCommand("SELECT * FROM empresas where id_empresa::text=@id and exists (select 1 from public.usuario_por_empresa upe where upe.id_empresa = empresas.id_empresa and upe.id_usuario::text=@id_usuario)", conn)
        cmd.Parameters.AddWithValue("@id", id)
        cmd.Parameters.AddWithValue("@id_usuario", Convert.ToString(System.Web.HttpContext.Current.Session("id_usuario")))
        Dim dr As NpgsqlDataReader
        dr = cmd.ExecuteReader()

        Try
            While dr.Read()
                razonSocial = Trim(dr("razon_Social").ToString)
                rutEmpresa = Trim(dr("rut").ToString)
                giroEmpresa = Trim(dr("giro").ToString)
                esXdoc = CBool(dr("xdoc"))
                areaApuntada = Trim(dr("area").ToString)
                claveAreaApuntada = Trim(dr("clave_area").ToString)
                rutaIntegracion = Trim(dr("ruta_aplicacion").ToString)
                identificadorEmpresa = Trim(CType(dr("id_empresa"), String))
                nroResolucionEmpresa = Trim(dr("nro_resolucion").ToString)
                fechaResolucionEmpresa = Trim(dr("fecha_resolucion").ToString)
                llaveApi = Trim(dr("llave_dte_box").ToString)
                ' es_Produccion is cast to a string and trimmed before CBool, so a text value such
                ' as "True" converts as well as a boolean column.
                esProduccion = CBool(Trim(CType(dr("es_Produccion"), String)))
            End While
        Catch ex As Exception

        End Try
        conn.Close()

    End Sub

End Class

''' <summary>
''' Streams a stored DTE PDF inline to the browser, driven by query parameters: a (group), i
''' (company), f (folio), t (type) and r (optional folder identifier). Any exception, including a
''' failed ownership check, ends in a redirect to ERRORPDF.html.
''' </summary>
Public Class Pdf
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Filled by obtieneEmpresaPorId in the same way as the fields of DTEemitidos.
    ''' </summary>
    Dim razonSocial As String = ""
    Dim rutEmpresa As String = ""
    Dim giroEmpresa As String = ""
    Dim esXdoc As Boolean = False
    Dim areaApuntada As String = ""
    Dim claveAreaApuntada As String = ""
    Dim rutaIntegracion As String = ""
    Dim identificadorEmpresa As String = ""
    Dim esProduccion As Boolean = False
    Dim nroResolucionEmpresa As String = ""
    Dim fechaResolucionEmpresa As String = ""
    Dim llaveApi As String = ""
    Dim conRetencion As Boolean = False

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)

        ' The page does nothing unless parameter a is present. a=E selects the issued group and
        ' a=R the received group.
        If (Request.QueryString("a") <> "") Then

            Try

                Dim ambiente As DTEBoxCliente.Ambiente
                Dim pdf As Byte()
                Dim tipoDte As DTEBoxCliente.TipoDocumento
                Dim url As String
                Dim key As String
                Dim resultado As DTEBoxCliente.ResultadoRecuperarPdf
                Dim folioDte As Long
                Dim grupo As DTEBoxCliente.GrupoBusqueda
                Dim identificador As String = ""

                ' This membership check must come before obtieneEmpresaPorId, because this class's
                ' version of that lookup does not filter by user.
                If Not usuarioPerteneceEmpresa(Request.QueryString("i")) Then
                    Throw New UnauthorizedAccessException()
                End If
                obtieneEmpresaPorId(Request.QueryString("i"))


                identificador = Request.QueryString("r")

                pdf = Nothing
                If esProduccion Then
                    ambiente = DTEBoxCliente.Ambiente.Produccion
                Else
                    ambiente = DTEBoxCliente.Ambiente.Simulacion
                End If

                Select Case Request.QueryString("t")
                    Case "33"
                        tipoDte = 33
                    Case "110"
                        tipoDte = 110
                    Case "34"
                        tipoDte = 34
                    Case "39"
                        tipoDte = 39
                    Case "111"
                        tipoDte = 111
                    Case "112"
                        tipoDte = 112
                    Case "61"
                        tipoDte = 61
                    Case "52"
                        tipoDte = 52
                    Case "56"
                        tipoDte = 56
                    Case "46"
                        tipoDte = 46
                End Select

                ' For companies flagged xdoc, nothing is written and the response is left empty.
                If Not esXdoc Then
                    ' Creamos parámetros necesarios para realizar la petición
                    ' Información sobre los ambientes y tipos de documento
                    ' puede encontrarla en el manual del web service
                    Dim folderNameAux As String = ""
                    ' Without r, the company RUT serves as the folder value. It is passed to
                    ' RecuperarPdf and is also used in the file name.
                    If identificador = "" Then
                        folderNameAux = rutEmpresa
                    Else
                        folderNameAux = identificador
                    End If

                    Select Case Request.QueryString("a")
                        Case "E"
                            grupo = DTEBoxCliente.GrupoBusqueda.Emitido
                        Case "R"
                            grupo = DTEBoxCliente.GrupoBusqueda.Recibido
                    End Select

                    ' A non-numeric or missing f makes CLng throw, which leads to the error
                    ' redirect.
                    folioDte = CLng(Request.QueryString("f"))
                    Dim folderName As String = ""
                    ' Ahora podemos crear la instancia del servicio asignándole la url
                    ' del servicio y la llave entregada por DTEBox para utilizar la
                    ' llave de integración 
                    ' y realizar la petición
                    folderName = "" & tipoDte & "_" & folioDte & "_" & folderNameAux & ".pdf"
                    url = "https://" & rutaIntegracion & "/api/Core.svc/Core"
                    key = llaveApi


                    Dim Servicio As New DTEBoxCliente.Servicio(url, key)
                    resultado = Servicio.RecuperarPdf(ambiente, grupo, folderNameAux, tipoDte, folioDte)


                    ' On a non-zero service state pdf stays Nothing, so reading pdf.Length below
                    ' throws and control reaches the redirect.
                    If (resultado.ResultadoServicio.Estado = 0) Then
                        pdf = resultado.Datos
                    End If
                    Response.ContentType = "application/pdf"
                    Response.AddHeader("content-disposition", "inline; filename=" & folderName)
                    Response.AddHeader("content-length", pdf.Length.ToString)
                    Response.AddHeader("content-Transfer-Encoding", "binary")
                    Response.BinaryWrite(pdf)
                End If


            Catch ex As Exception
                ' Clears any buffered output before the redirect, so no partial PDF headers or
                ' bytes are sent.
                Response.Clear()
                HttpContext.Current.Response.Redirect("ERRORPDF.html")

            End Try

        End If


    End Sub

    ''' <summary>
    ''' Requires the FacturadorIdentificador cookie to be present (its value is not read) and at
    ''' least one usuario_por_empresa row for the company and the session user id taken before "-".
    ''' The connection is disposed by the Using block even when the query throws.
    ''' </summary>
    Private Function usuarioPerteneceEmpresa(ByVal id As String) As Boolean
        Dim cookie As HttpCookie = Request.Cookies("FacturadorIdentificador")
        If cookie Is Nothing Then Return False
        Dim id_usuario As String() = Split(Convert.ToString(Session("id_usuario")), "-")
        Using conn As New NpgsqlConnection(DAL.Dal_Acces.conexion)
            conn.Open()
            Dim cmd As NpgsqlCommand = New NpgsqlCommand("SELECT COUNT(*) FROM public.usuario_por_empresa WHERE id_empresa::text=@id AND id_usuario::text=@id_usuario", conn)
            cmd.Parameters.AddWithValue("@id", id)
            cmd.Parameters.AddWithValue("@id_usuario", id_usuario(0))
            Return CLng(cmd.ExecuteScalar()) > 0
        End Using
    End Function

    ''' <summary>
    ''' Same field mapping as DTEemitidos.obtieneEmpresaPorId, but with no user filter. Access to
    ''' the company is checked beforehand by usuarioPerteneceEmpresa in OnLoad.
    ''' </summary>
    Sub obtieneEmpresaPorId(ByVal id As String)
        Dim conn As New NpgsqlConnection(DAL.Dal_Acces.conexion)
        conn.Open()
        Dim responseData As String = ""

        Dim cmd As NpgsqlCommand = New NpgsqlCommand("SELECT * FROM empresas where id_empresa::text=@id", conn)
        cmd.Parameters.AddWithValue("@id", id)
        Dim dr As NpgsqlDataReader
        dr = cmd.ExecuteReader()

        Try
            While dr.Read()
                razonSocial = Trim(dr("razon_Social").ToString)
                rutEmpresa = Trim(dr("rut").ToString)
                giroEmpresa = Trim(dr("giro").ToString)
                esXdoc = CBool(dr("xdoc"))
                areaApuntada = Trim(dr("area").ToString)
                claveAreaApuntada = Trim(dr("clave_area").ToString)
                rutaIntegracion = Trim(dr("ruta_aplicacion").ToString)
                identificadorEmpresa = Trim(CType(dr("id_empresa"), String))
                nroResolucionEmpresa = Trim(dr("nro_resolucion").ToString)
                fechaResolucionEmpresa = Trim(dr("fecha_resolucion").ToString)
                llaveApi = Trim(dr("llave_dte_box").ToString)
                esProduccion = CBool(Trim(CType(dr("es_Produccion"), String)))
            End While
        Catch ex As Exception

        End Try
        conn.Close()

    End Sub
End Class

''' <summary>
''' Page class with no members of its own, so all its behaviour comes from Page.
''' </summary>
Public Class Denegacion
    Inherits System.Web.UI.Page

End Class
