' Shows the tracking trace of one electronic tax document as HTML. OnLoad reads the document key
' from the query string. It then looks up, by issuer RUT, the integration host, API key and
' environment of a company linked to the session's user. The lookup must run before muestraTraza,
' because muestraTraza builds the service URL and credentials from the fields it fills.
' muestraTraza queries the DTE Box service for tracking and commercial status, then renders both
' XML results through traza.xslt.
Imports DAL
Imports System
Imports System.Web
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports DTEBoxCliente
Imports Npgsql
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Xsl
Imports System.IO
Imports System.Web.SessionState

Public Class Traza
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Private ambiente As String = ""
    Private grupo1 As String = ""
    Private tipoDTE As String = ""
    Private folio As String = ""
    Private emisor As String = ""
    Private receptor As String = ""
    ''' <summary>
    ''' Host taken from empresas.ruta_aplicacion; it becomes the authority of the service URL built
    ''' in muestraTraza.
    ''' </summary>
    Private rutaIntegracion As String = ""
    Private esProduccion As Boolean = False
    Private llaveApi As String = ""


    Protected Overloads ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            Return Context.Profile
        End Get
    End Property
    Protected Overloads ReadOnly Property [ApplicationInstance]() As ASP.global_asax
        Get
            Return Context.ApplicationInstance
        End Get
    End Property


    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        ' Query keys: g picks the search side ("E" or "R"), t is the numeric document type, f the
        ' folio, re the issuer RUT and rr the receiver RUT.
        grupo1 = Request.QueryString("g")
        tipoDTE = Request.QueryString("t")
        folio = Request.QueryString("f")
        emisor = Request.QueryString("re")
        receptor = Request.QueryString("rr")
        obtieneEmpresaPorRut()

        muestraTraza()
    End Sub


    Private Sub muestraTraza()
        Dim incluyeTraza As Boolean = True
        Dim ambienteDTE As DTEBoxCliente.Ambiente
        Dim grupo As DTEBoxCliente.GrupoBusqueda

        Dim ruta As String = "https://" & rutaIntegracion & "/api/Core.svc/Core"

        If esProduccion = True Then
            ambienteDTE = DTEBoxCliente.Ambiente.Produccion
        Else
            ambienteDTE = DTEBoxCliente.Ambiente.Certificacion
        End If

        Dim rut As String = ""
        ' The comparison is case sensitive; "E" searches as issuer with the re RUT, "R" as
        ' receiver with the rr RUT.
        If grupo1 = "E" Then
            grupo = DTEBoxCliente.GrupoBusqueda.Emisor
            rut = emisor
        ElseIf grupo1 = "R" Then
            grupo = DTEBoxCliente.GrupoBusqueda.Receptor
            rut = receptor
        End If

        Dim tDTE As DTEBoxCliente.TipoDocumento
        ' Maps the numeric type code to the client library's enum, for example t=61 gives
        ' Nota_de_Credito_Electronica.
        Select Case tipoDTE
            Case "33"
                tDTE = DTEBoxCliente.TipoDocumento.Factura_Electronica
            Case "110"
                tDTE = DTEBoxCliente.TipoDocumento.Factura_Exportacion_Electronica
            Case "34"
                tDTE = DTEBoxCliente.TipoDocumento.Factura_No_Afecta_o_Exenta_Electronica
            Case "39"
                tDTE = DTEBoxCliente.TipoDocumento.Boleta_Electronica
            Case "111"
                tDTE = DTEBoxCliente.TipoDocumento.Nota_de_Debito_Exportacion_Electronica
            Case "112"
                tDTE = DTEBoxCliente.TipoDocumento.Nota_de_Credito_Exportacion_Electronica
            Case "61"
                tDTE = DTEBoxCliente.TipoDocumento.Nota_de_Credito_Electronica
            Case "52"
                tDTE = DTEBoxCliente.TipoDocumento.Guia_de_Despacho_Electronica
            Case "56"
                tDTE = DTEBoxCliente.TipoDocumento.Nota_de_Debito_Electronica
            Case "46"
                tDTE = DTEBoxCliente.TipoDocumento.Factura_de_Compra_Electronica
        End Select


        Dim serv As New DTEBoxCliente.Servicio(ruta, llaveApi)
        Dim resultado As DTEBoxCliente.ResultadoSeguimiento = serv.ObtenerTracking(ambienteDTE, grupo, rut, tDTE, folio)

        ' Both service calls use the same key; the commercial status is requested with its trace
        ' included.
        Dim resultadoEstadoComercial As ResultadoConsultarEstadoComercial = serv.EstadoComercialDocumento(ambienteDTE, grupo, rut, tDTE, folio, incluyeTraza)

        ' Only a tracking status of 0 leads to rendering; any other status writes the service's
        ' description text as is.
        If resultado.ResultadoServicio.Estado = 0 Then

            Dim xml As String = resultado.Datos

            Dim doc As New XmlDocument
            doc.LoadXml(xml)
            Dim nav As XPathNavigator = doc.CreateNavigator()
            Dim navegador As XPathNavigator = doc.CreateNavigator()

            Dim xslDoc As New XslCompiledTransform()
            ' The stylesheet is resolved relative to this page and compiled again on every
            ' request.
            xslDoc.Load(Server.MapPath("traza.xslt"))

            Dim resultadoTransform As New StringWriter
            ' Both transforms write into the same StringWriter, so the acknowledgement output is
            ' appended after the tracking output and uses the same stylesheet.
            xslDoc.Transform(nav, Nothing, resultadoTransform)
            If resultadoEstadoComercial.ResultadoServicio.Estado = "0" Then
                If resultadoEstadoComercial.ACKXml <> "" Then
                    xslDoc.Transform(XmlReader.Create(New StringReader(resultadoEstadoComercial.ACKXml)), Nothing, resultadoTransform)
                End If

            End If
            Response.Write(resultadoTransform)
        Else
            Dim mensaje As String = resultado.ResultadoServicio.Descripcion
            Response.Write(mensaje)
        End If
    End Sub

    Private Sub obtieneEmpresaPorRut()
        Dim token As String = ""
        Dim mCon As New NpgsqlConnection(Dal_Acces.conexion)
        mCon.Open()
        ' A company row is returned only when the session user is linked to it in
        ' usuario_por_empresa; id_usuario is compared as text against the session value stored at
        ' login.
        Dim command As New NpgsqlCommand("SELECT ruta_aplicacion,llave_dte_box,es_Produccion FROM empresas where rut=@rut and exists (select 1 from public.usuario_por_empresa upe where upe.id_empresa = empresas.id_empresa and upe.id_usuario::text=@id_usuario)", mCon)
        command.Parameters.Add(New NpgsqlParameter("@rut", If(emisor, "")))
        command.Parameters.Add(New NpgsqlParameter("@id_usuario", Convert.ToString(Session("id_usuario"))))
        Dim dr As NpgsqlDataReader = command.ExecuteReader()
        Try
            ' With several matching rows the last one wins; with none the fields keep their
            ' defaults, which selects the certification environment.
            While dr.Read
                rutaIntegracion = Trim(dr("ruta_aplicacion").ToString)
                llaveApi = Trim(dr("llave_dte_box").ToString)
                ' The column value is trimmed as text and converted to Boolean by implicit
                ' conversion.
                esProduccion = Trim(dr("es_Produccion"))
            End While
        Catch ex As Exception
        End Try
        mCon.Close()
    End Sub

End Class
