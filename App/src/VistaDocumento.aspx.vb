' Handles a posted invoicing form. It loads the issuing company's settings from PostgreSQL into
' page fields, then either renders an HTML preview of the document or issues it. Issuing takes one
' of two routes, chosen by the company's xdoc flag: a labeled plain-text document with
' pipe-delimited detail and reference lines sent through SignatureXDOC.Core, or a typed DTE or
' boleta object sent through the DTEBoxCliente Servicio. Both routes read the same form fields,
' the same comma-separated item lists and the same TipoDocRef_ reference keys, and on success both
' store the returned document in the historial table under the session user. obtieneEmpresaPorId
' must fill the company fields before any builder runs, because every builder reads them, and each
' path returns a string that OnLoad writes straight into the response.
Imports DTEBoxCliente
Imports DocumentoDTE.SiiDte
Imports DocumentoDTE.SiiDte.Enumerations

''' <summary>
''' ASP.NET creates a new page instance for each request, so the company fields below start at their
''' initial values every time OnLoad runs.
''' </summary>
Public Class VistaDocumento
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Company settings copied from one empresas row by obtieneEmpresaPorId. Every generator reads
    ''' them, so they must be filled before generaDocumento or VistaPrevia runs. When no row matches
    ''' they keep these initial values, so esXdoc stays False and issuing goes down the DTEBox route
    ''' with an empty host and an empty key.
    ''' </summary>
    Dim razonSocial As String = ""
    Dim rutEmpresa As String = ""
    Dim giroEmpresa As String = ""
    ''' <summary>
    ''' Selects the issuing route in generaDocumento. True builds the labeled text sent through
    ''' SignatureXDOC.Core; False builds typed objects for the DTEBox service.
    ''' </summary>
    Dim esXdoc As Boolean = False
    ''' <summary>
    ''' Passed, together with claveAreaApuntada, as the first two arguments of ConvertDocument in
    ''' enviaSignature.
    ''' </summary>
    Dim areaApuntada As String = ""
    Dim claveAreaApuntada As String = ""
    Dim rutaIntegracion As String = ""
    ''' <summary>
    ''' Company id written to historial next to each issued document; setHistoricos converts it with
    ''' CInt.
    ''' </summary>
    Dim identificadorEmpresa As String = ""
    ''' <summary>
    ''' Every DTEBox send uses Ambiente.Produccion when this is True and Ambiente.Simulacion
    ''' otherwise.
    ''' </summary>
    Dim esProduccion As Boolean = False
    ''' <summary>
    ''' Converted with CInt when non-empty and sent as 0 when empty.
    ''' </summary>
    Dim nroResolucionEmpresa As String = ""
    ''' <summary>
    ''' Kept as text and expected as three dash-separated parts in day-month-year order.
    ''' invierteFecha reverses it, and the builders then split it into year, month and day for a
    ''' DateTime.
    ''' </summary>
    Dim fechaResolucionEmpresa As String = ""
    ''' <summary>
    ''' Access code handed to the Servicio constructor together with the service address.
    ''' </summary>
    Dim llaveApi As String = ""
    ''' <summary>
    ''' Set to True by GeneraGdExpress only for document code 46, and read later in that same call
    ''' for the retained-tax total and for the agent marker on each line. The Select that sets it
    ''' must stay ahead of both reads.
    ''' </summary>
    Dim conRetencion As Boolean = False


    Dim error1 As String = "error 1"
    Dim error2 As String = "error 2"
    Dim error3 As String = "error 3"

    ''' <summary>
    ''' Request entry point. It loads the company, then writes either a preview or the issuing
    ''' result as the whole response body. Any exception, including one from the company lookup,
    ''' ends up as its bare message in the response.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        Dim strResponse As String = Nothing
        MyBase.OnLoad(e)
        ' Expires set to -1 marks the response as already expired, so the browser fetches it again
        ' instead of showing a cached preview or result.
        Response.Expires = -1
        Try
            ' The company is loaded only when rutEmisor is non-empty, yet the row is looked up by
            ' the empresa field, not by that RUT. If rutEmisor is absent, ToString on the missing
            ' value raises an exception, and the Catch below writes out its message.
            If Request.Form("rutEmisor").ToString <> "" Then
                obtieneEmpresaPorId(Request.Form("empresa").ToString)
            End If
            ' Any non-empty esVista value means preview only, so nothing is sent or stored. An
            ' empty or missing value issues the document.
            If Request.Form("esVista") <> "" Then
                Response.Write(VistaPrevia(Request))
            Else

                Response.Write(generaDocumento(Request))
            End If
        Catch ex As Exception
            ' Errors come back as plain message text in a normal response, so the client shows
            ' them where the HTML result would go.
            Response.Write(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Issues the posted document and returns the HTML or text the client shows. For xdoc companies
    ''' it assembles the whole document as one labeled text block and hands it to enviaSignature;
    ''' otherwise eleccionSetGdexpress picks a typed builder by document code.
    ''' </summary>
    Function generaDocumento(ByVal query As System.Web.HttpRequest) As String

        Dim respuesta As String = ""
        If esXdoc Then
            Dim cadenaDTE As String = ""
            Dim TpDTE As String
            Dim arrayDir As String()
            ' The document code sets the IndServicio value below and is also passed as the tipoDte
            ' argument of ConvertDocument.
            TpDTE = query.Form("documento")

            ' DirEmisor carries address, comuna and city joined by dashes, as in "a-b-c". With
            ' fewer than three parts, arrayDir(1) or arrayDir(2) throws. A dash inside the street
            ' part shifts the remaining fields.
            arrayDir = Split(query.Form("DirEmisor"), "-")
            Dim CtaCte As String = ""
            Dim IndTras As String = ""
            Dim TipoDespacho As String = ""
            Dim esGuia As Boolean = False
            TipoDespacho = query("TipoDespacho")
            IndTras = query("indTraslado")

            ' Traslado values 4 and 5 mark a guía. For a guía the four partial totals below are
            ' left blank, and GeneraDetalle applies the same test to blank line quantities and
            ' prices.
            Select Case IndTras
                Case "4"
                    esGuia = True
                Case "5"
                    esGuia = True

            End Select


            ' The section headers and "Label : value" lines form the fixed layout given to
            ' ConvertDocument. Their wording, padding and order are exactly the text the converter
            ' receives, so edits here change the document sent.
            cadenaDTE += ".::. FACTURADOR .::." & vbCrLf
            ' The RUT and the printer share one line, separated by two spaces.
            cadenaDTE += "RutEmisor              : " & query.Form("rutEmisor") & "  " & query.Form("impresora") & vbCrLf
            cadenaDTE += "Razon Social Emisor    : " & razonSocial & vbCrLf
            cadenaDTE += "Giro Emisor            : " & giroEmpresa & vbCrLf
            cadenaDTE += "acteco                 : " & query.Form("Acteco") & vbCrLf
            ' The If keeps an empty part empty; it supplies no default.
            cadenaDTE += "Direccion Emisor       : " & If(arrayDir(0).ToString <> "", arrayDir(0), "") & vbCrLf
            cadenaDTE += "comuna emisor          : " & If(arrayDir(1).ToString <> "", arrayDir(1), "") & vbCrLf
            cadenaDTE += "ciudad emisor          : " & If(arrayDir(2).ToString <> "", arrayDir(2), "") & vbCrLf
            cadenaDTE += "codigo sucursal        : " & query.Form("") & vbCrLf
            cadenaDTE += "Dir Sucursal           : " & query.Form("") & vbCrLf
            cadenaDTE += "comuna sucursal        : " & query.Form("") & vbCrLf
            cadenaDTE += "ciudad sucursal        : " & query.Form("") & vbCrLf
            cadenaDTE += "division               : " & query.Form("division") & vbCrLf
            cadenaDTE += "Tipo DTE               : " & TpDTE & vbCrLf
            cadenaDTE += "Folio                  : " & query.Form("inputFolio") & vbCrLf
            cadenaDTE += "FechaEmision           : " & query.Form("fechaEmision") & vbCrLf
            cadenaDTE += "CondVenta              : " & query.Form("") & vbCrLf
            cadenaDTE += "FormaPago              : " & query.Form("inputCondicionPago") & vbCrLf
            ' IndServicio is written as 4 only for codes 110, 111 and 112; every other code gets
            ' an empty value.
            cadenaDTE += "IndServicio            : " & If(TpDTE = "110" Or TpDTE = "111" Or TpDTE = "112", "4", "") & vbCrLf
            cadenaDTE += "FechaVencimiento       : " & query.Form("fechaVencimiento") & vbCrLf
            cadenaDTE += "IndTraslado            : " & query.Form("indTraslado") & vbCrLf
            cadenaDTE += vbCrLf
            cadenaDTE += ".::. RECEPTOR .::." & vbCrLf
            cadenaDTE += "RutReceptor            : " & query.Form("RutRecept") & vbCrLf
            cadenaDTE += "rzonSocRecep           : " & query.Form("rzonSocRecep") & vbCrLf
            cadenaDTE += "giroRecept             : " & query.Form("giroRecept") & vbCrLf
            cadenaDTE += "DirRecept              : " & query.Form("DirRecept") & vbCrLf
            cadenaDTE += "comuna                 : " & query.Form("comuna") & vbCrLf
            cadenaDTE += "ciudad                 : " & query.Form("ciudad") & vbCrLf
            cadenaDTE += "nacionalidad           : " & query.Form("nacionalidad") & vbCrLf
            cadenaDTE += "Contacto               : " & query.Form("Contacto") & vbCrLf
            cadenaDTE += vbCrLf
            cadenaDTE += ".::. 2DO ENCABEZADO .::. " & vbCrLf
            cadenaDTE += "Pto Embarque           : " & query.Form("PtoEmbarque") & vbCrLf
            cadenaDTE += "Pto Destino            : " & query.Form("PtoDestino") & vbCrLf
            cadenaDTE += "Via Transporte         : " & query.Form("ViaTransporte") & vbCrLf
            cadenaDTE += "Clausula de Venta      : " & query.Form("ClausulaVenta") & vbCrLf
            cadenaDTE += "CC Cliente             : " & query.Form("CCcliente") & vbCrLf
            cadenaDTE += "Modalidad De Venta     : " & query.Form("ModVenta") & vbCrLf
            cadenaDTE += "Codigo Interno Receptor: " & query.Form("CodInternoReceptor") & vbCrLf
            cadenaDTE += "Check in               : " & query.Form("CheckIn") & vbCrLf
            cadenaDTE += "Check out              : " & query.Form("CheckOut") & vbCrLf
            cadenaDTE += "Agencia                : " & query.Form("Agencia") & vbCrLf
            cadenaDTE += "Nro Reserva            : " & query.Form("NroReserva") & vbCrLf
            cadenaDTE += "Tipo Moneda            : " & query.Form("TpoMoneda") & vbCrLf
            cadenaDTE += "Tipo Cambio            : " & query.Form("TpoCambio") & vbCrLf
            cadenaDTE += "Vendedor               : " & query.Form("Vendedor") & vbCrLf
            cadenaDTE += "Observacion 1          : " & query.Form("oa1") & vbCrLf
            cadenaDTE += "Observacion 2          : " & query.Form("oa2") & vbCrLf
            cadenaDTE += "Observacion 3          : " & query.Form("oa3") & vbCrLf
            cadenaDTE += "Observacion 4          : " & query.Form("oa4") & vbCrLf
            cadenaDTE += "Observacion 5          : " & query.Form("oa5") & vbCrLf
            cadenaDTE += ".::. TRASLADO .::. " & vbCrLf
            cadenaDTE += "Rut Emp. Transporte    : " & query.Form("RET") & vbCrLf
            cadenaDTE += "Patente Vehiculo       : " & query.Form("PV") & vbCrLf
            cadenaDTE += "Rut Chofer             : " & query.Form("RC") & vbCrLf
            cadenaDTE += "Nombre Chofer          : " & query.Form("NC") & vbCrLf
            cadenaDTE += "Tipo Despacho          : " & query.Form("TipoDespacho") & vbCrLf
            cadenaDTE += "Ind Traslado           : " & query.Form("indTraslado") & vbCrLf
            cadenaDTE += ".::. TOTALES .::." & vbCrLf
            ' For a guía the non-billable, exempt, net and VAT totals are blanked, while the
            ' document total and the amount to pay are still sent. vlrF normalizes each amount, so
            ' "$ 1.234,5" becomes "1234.5".
            cadenaDTE += "total no facturable    : " & If(esGuia = True, "", vlrF(query.Form("TotalNoFact"))) & vbCrLf
            cadenaDTE += "total exento           : " & If(esGuia = True, "", vlrF(query.Form("TotalExento"))) & vbCrLf
            cadenaDTE += "Total Neto             : " & If(esGuia = True, "", vlrF(query.Form("TotalNeto"))) & vbCrLf
            cadenaDTE += "total Iva              : " & If(esGuia = True, "", vlrF(query.Form("TotalIva"))) & vbCrLf
            cadenaDTE += "Total Documento        : " & vlrF(query.Form("TotalDocumento")) & vbCrLf
            cadenaDTE += "Total a Pagar          : " & vlrF(query.Form("TotalPago")) & vbCrLf
            cadenaDTE += vbCrLf
            cadenaDTE += vbCrLf
            ' Detail lines come first, then three blank lines, then the reference lines. With
            ' esPreview False, both helpers return their pipe-delimited text form.
            cadenaDTE += GeneraDetalle(query, False)
            cadenaDTE += vbCrLf
            cadenaDTE += vbCrLf
            cadenaDTE += vbCrLf
            cadenaDTE += GeneraReferencias(query, False)



            ' The returned string is either the success heading or the converter's error
            ' description, and it reaches the client unchanged.
            respuesta = enviaSignature(cadenaDTE, TpDTE)
        Else
            Dim encoding As String = Request.ContentEncoding.EncodingName
            ' Non-xdoc companies are routed by document code; a code that no case matches returns
            ' an empty string.
            respuesta = eleccionSetGdexpress(query)

        End If

        Return respuesta
    End Function
    ''' <summary>
    ''' Sends the text document to SignatureXDOC.Core.ConvertDocument and reads its XML reply. On
    ''' success it stores the signed DTE in historial and returns a heading with the type and folio;
    ''' on failure it returns the reply's Description text.
    ''' </summary>
    Function enviaSignature(ByVal documento As String, ByVal tipoDte As String) As String
        Dim respuesta As String
        Dim signCore As SignatureXDOC.Core
        Dim resultadoXdocs As System.Xml.Linq.XElement
        Dim valor As String
        Dim finOP As System.Xml.Linq.XElement


        ' An empty namespace yields unqualified names, which match reply elements that carry no
        ' namespace.
        Dim ns As System.Xml.Linq.XNamespace = ""
        Dim tieneError As System.Xml.Linq.XName = ns.GetName("HasError")
        Dim value As System.Xml.Linq.XName = ns.GetName("TextData")
        Dim mensaje As System.Xml.Linq.XName = ns.GetName("Description")

        signCore = New SignatureXDOC.Core
        ' ConvertDocument returns XML as a string. XElement.Parse throws if that string is not
        ' well formed, and the exception reaches OnLoad.
        resultadoXdocs = System.Xml.Linq.XElement.Parse(signCore.ConvertDocument(areaApuntada, claveAreaApuntada, tipoDte, documento))

        ' Value gives the text of the first HasError element, and CBool turns it into the branch
        ' condition.
        If Not CBool(resultadoXdocs.Descendants(tieneError).Value) Then
            ' TextData holds a second XML document as escaped text, so it is parsed a second time.
            ' Its first child node is what gets loaded into DocXML.
            finOP = System.Xml.Linq.XElement.Parse(resultadoXdocs.Descendants(value).Value)

            Dim DocXML As System.Xml.XmlDocument = New System.Xml.XmlDocument
            ' Clearing the resolver stops LoadXml from fetching external DTDs or entities named in
            ' the returned XML.
            DocXML.XmlResolver = Nothing
            DocXML.LoadXml(finOP.FirstNode.ToString)

            Dim nsmgr As New System.Xml.XmlNamespaceManager(DocXML.NameTable)
            ' The sii prefix must map to this namespace URI, or the XPath queries below find none
            ' of the DTE elements.
            nsmgr.AddNamespace("sii", "http://www.sii.cl/SiiDte")

            ' Only the first match of each query is used: Cab(0) for the stored XML, and Tip(0)
            ' and Fol(0) for the message.
            Dim Cab As Xml.XmlNodeList = DocXML.SelectNodes("//sii:DTE", nsmgr)
            Dim Tip As Xml.XmlNodeList = DocXML.SelectNodes("//sii:TipoDTE", nsmgr)
            Dim Fol As Xml.XmlNodeList = DocXML.SelectNodes("//sii:Folio", nsmgr)

            Dim Tpd As String()

            finOP = System.Xml.Linq.XElement.Parse(Cab(0).InnerXml)
            Try
                ' The session value is split on dashes and its first part is the user id. Split
                ' returns at least one element, so Tpd(0) exists even for an empty session value.
                ' setHistoricos catches its own errors and returns False, and that result is not
                ' read here.
                Tpd = Split(Convert.ToString(System.Web.HttpContext.Current.Session("id_usuario")), "-")
                setHistoricos(Tpd(0).ToString, Cab(0).InnerXml, identificadorEmpresa)
            Catch ex As Exception
                respuesta = ex.Message
                Return respuesta
            End Try
            ' ObtieneTipoDTE turns the numeric type from the signed XML into the label shown to
            ' the user.
            valor = "<h3>Documento Generado Correctamente: " & BLL.Bll_traductor.ObtieneTipoDTE(Tip(0).InnerText) & " ,Folio: " & Fol(0).InnerText & "</h3>"
        Else

            valor = resultadoXdocs.Descendants(mensaje).Value

        End If

        respuesta = valor
        Return respuesta

    End Function

    Function GeneraGdExpressGuia(ByVal query As System.Web.HttpRequest) As String
        Dim primerLinea As String = ""

        Return primerLinea
    End Function
    ''' <summary>
    ''' Builds an export document (codes 110 to 112) as a DTEDefType with the Exportaciones choice,
    ''' sends it through the DTEBox service, and returns an HTML heading or an error text. Every
    ''' step sits inside one Try, so any parse or index error comes back as its message followed by
    ''' " error en generacion del documento".
    ''' </summary>
    Function GeneraGdExpressExportacion(ByVal query As System.Web.HttpRequest) As String
        Dim i As Integer = 0
        Dim dir As String()
        Dim PrecioUnitario() As String
        Dim Cantidades() As String
        Dim DescItems() As String
        Dim nombreItems() As String
        Dim codigoItems() As String
        Dim TipoLinea() As String
        Dim TotalesNetos() As String
        Dim Fecha() As String
        Dim llave As String
        Dim nombreCampo As String
        Dim respuesta As String = ""

        Dim v As String = ""
        dir = Split(query.Form("DirEmisor"), "-")
        Dim campos As String
        Dim camposReferencia_D() As String
        Dim Ambiente As DTEBoxCliente.Ambiente
        Dim tipo_pdf As DTEBoxCliente.TipoPdf417
        Dim UrlS As String
        Dim CodigoS As String

        Try


            Dim DocDte As New DocumentoDTE.SiiDte.DTEDefType
            DocDte.DTE_Choice = New DocumentoDTE.SiiDte.DTE_Choice
            DocDte.DTE_Choice.Exportaciones = New DocumentoDTE.SiiDte.Exportaciones
            With DocDte.DTE_Choice.Exportaciones
                .Encabezado = New DocumentoDTE.SiiDte.EncabezadoB
                .Encabezado.IdDoc = New DocumentoDTE.SiiDte.IdDocB
                ' Codes other than 110, 111 and 112 leave TipoDTE unset; eleccionSetGdexpress
                ' routes only those three codes here.
                Select Case query.Form("documento")
                    Case "110"
                        .Encabezado.IdDoc.TipoDTE = EXPType.n110
                    Case "111"
                        .Encabezado.IdDoc.TipoDTE = EXPType.n111
                    Case "112"
                        .Encabezado.IdDoc.TipoDTE = EXPType.n112

                End Select

                ' indServicio 1 and 3 map to n3, 2 and 4 map to n4, and 5 maps to n5. Any other
                ' value leaves IndServicio unset.
                Select Case query.Form("indServicio")
                    ' el caso 1 es solo para guia
                    Case "1"
                        .Encabezado.IdDoc.IndServicio = IdDocB_IndServicio.n3
                        ' casos 2 y 5 son solo para boleta
                    Case "2"
                        .Encabezado.IdDoc.IndServicio = IdDocB_IndServicio.n4
                    Case "3"
                        .Encabezado.IdDoc.IndServicio = IdDocB_IndServicio.n3
                    Case "4"
                        .Encabezado.IdDoc.IndServicio = IdDocB_IndServicio.n4
                    Case "5"
                        .Encabezado.IdDoc.IndServicio = IdDocB_IndServicio.n5

                End Select

                ' Folio is always set to 1 here. The folio shown to the user is read from the TED
                ' that the service returns.
                .Encabezado.IdDoc.Folio = 1

                ' A blank emission date leaves FchEmis unset. Otherwise invierteFecha reverses the
                ' day-month-year text, and its three parts become year, month and day; a
                ' non-numeric part or an impossible date throws.
                If Trim(query.Form("fechaEmision")) <> "" Then
                    Fecha = Nothing
                    Fecha = Split(invierteFecha(query.Form("fechaEmision")), "-")
                    .Encabezado.IdDoc.FchEmis = New LiquidTechnologies.Runtime.Net20.XmlDateTime(New DateTime(Convert.ToInt32(Fecha(0)), Convert.ToInt32(Fecha(1)), Convert.ToInt32(Fecha(2))))
                End If


                .Encabezado.Emisor = New DocumentoDTE.SiiDte.EmisorB
                .Encabezado.Emisor.RUTEmisor = rutEmpresa
                .Encabezado.Emisor.RznSoc = razonSocial
                .Encabezado.Emisor.GiroEmis = giroEmpresa
                ' Same dash-split address as the text route: parts 0, 1 and 2 fill address, comuna
                ' and city.
                .Encabezado.Emisor.DirOrigen = If(dir(0).ToString <> "", dir(0), "")
                .Encabezado.Emisor.CmnaOrigen = If(dir(1).ToString <> "", dir(1), "")
                .Encabezado.Emisor.CiudadOrigen = If(dir(2).ToString <> "", dir(2), "")
                ' Convert.ToInt32 turns a missing Acteco field into 0 but throws on a blank or
                ' non-numeric one.
                .Encabezado.Emisor.Acteco.Add(Convert.ToInt32(query.Form("Acteco")))

                .Encabezado.Receptor = New DocumentoDTE.SiiDte.ReceptorB
                ' The receptor RUT here is a fixed literal. The DTE and boleta builders instead
                ' take RutRecept from the form.
                .Encabezado.Receptor.RUTRecep = "55555555-5"
                .Encabezado.Receptor.RznSocRecep = query.Form("rzonSocRecep")
                .Encabezado.Receptor.DirRecep = query.Form("DirRecept")
                .Encabezado.Receptor.GiroRecep = query.Form("giroRecept")
                .Encabezado.Receptor.CmnaRecep = query.Form("comuna")
                .Encabezado.Receptor.CiudadRecep = query.Form("ciudad")
                .Encabezado.Receptor.CorreoRecep = query.Form("Contacto")

                .Encabezado.Totales = New DocumentoDTE.SiiDte.TotalesB

                ' Every export document gets this currency enum value; this builder does not read
                ' the TpoMoneda form field.
                .Encabezado.Totales.TpoMoneda = TipMonType.DOLARSpaceUSA

                Dim totDoc, totExe As Decimal

                ' Totals go through vlrF and then Decimal.Parse with the invariant culture, so
                ' "1.234,56" becomes "1234.56" and then 1234.56. A missing or blank field becomes
                ' 0.
                totDoc = If(vlrF(query.Form("TotalDocumento")) <> "", Decimal.Parse(vlrF(query.Form("TotalDocumento")), System.Globalization.CultureInfo.InvariantCulture), 0)
                totExe = If(vlrF(query.Form("TotalExento")) <> "", Decimal.Parse(vlrF(query.Form("TotalExento")), System.Globalization.CultureInfo.InvariantCulture), 0)


                .Encabezado.Totales.MntTotal = If(vlrF(query.Form("TotalDocumento")) <> "", totDoc, 0)
                .Encabezado.Totales.MntExe = If(vlrF(query.Form("TotalExento")) <> "", totExe, 0)

                ' Each item column arrives as one comma-separated list, so a comma inside a value
                ' splits it into an extra entry and misaligns the columns. The loop below skips
                ' element 0 of every list.
                v = query("TipoLinea")
                TipoLinea = Split(v, ",")

                v = query("CodigoItem")
                codigoItems = Split(v, ",")

                v = query("NmbreItem")
                nombreItems = Split(v, ",")

                v = query("DescItem")
                DescItems = Split(v, ",")

                v = query("Cantidad")
                Cantidades = Split(v, ",")

                v = query("PrecioUn")
                PrecioUnitario = Split(v, ",")

                v = query("MntNeto")
                TotalesNetos = Split(v, ",")

                Dim xitem As New DocumentoDTE.SiiDte.DetalleB
                i = 0
                ' Lines run from index 1 to the last index of nombreItems, so ",A,B" produces two
                ' lines numbered 1 and 2. Every other list needs at least as many entries, or the
                ' loop throws IndexOutOfRangeException.
                For i = 1 To nombreItems.Length - 1
                    xitem = New DocumentoDTE.SiiDte.DetalleB
                    xitem.NroLinDet = i
                    xitem.NmbItem = nombreItems(i)

                    ' TipoLinea values 1 to 5 set IndExe; any other value, including an empty one,
                    ' leaves it unset.
                    Select Case TipoLinea(i)
                        Case "1"
                            xitem.IndExe = DetalleB_IndExe.n1
                        Case "2"
                            xitem.IndExe = DetalleB_IndExe.n2
                        Case "3"
                            xitem.IndExe = DetalleB_IndExe.n3
                        Case "4"
                            xitem.IndExe = DetalleB_IndExe.n4
                        Case "5"
                            xitem.IndExe = DetalleB_IndExe.n5
                    End Select
                    Dim totItem1, totItem2, totItem3 As Decimal

                    ' Line amounts use vlrF2, which strips commas and keeps dots, so "1,250.5"
                    ' becomes 1250.5. The document totals above use vlrF instead, which treats the
                    ' comma as the decimal mark. An empty entry becomes 1.
                    totItem1 = If(TotalesNetos(i) = "", 1, Decimal.Parse(vlrF2(TotalesNetos(i)), System.Globalization.CultureInfo.InvariantCulture))
                    totItem2 = If(PrecioUnitario(i) = "", 1, Decimal.Parse(vlrF2(PrecioUnitario(i)), System.Globalization.CultureInfo.InvariantCulture))
                    totItem3 = If(Cantidades(i) = "", 1, Decimal.Parse(vlrF2(Cantidades(i)), System.Globalization.CultureInfo.InvariantCulture))

                    xitem.DscItem = DescItems(i)
                    xitem.MontoItem = If(TotalesNetos(i) = "", 1, totItem1)
                    xitem.PrcItem = If((PrecioUnitario(i)) = "", 1, totItem2)
                    xitem.QtyItem = If(Cantidades(i) = "", 1, totItem3)
                    Dim cdg_items As New DocumentoDTE.SiiDte.CdgItemB
                    cdg_items.TpoCodigo = "INT"
                    cdg_items.VlrCodigo = If(codigoItems(i) <> "", codigoItems(i), i.ToString)
                    xitem.CdgItem.Add(cdg_items)
                    .Detalle.Add(xitem)
                Next
                ' i is reset so that reference lines are numbered from 1, whatever the item count
                ' was.
                i = 0

                campos = ""
                nombreCampo = ""
                Dim nuevasReferencias As New List(Of String)


                ' Each posted key of the form TipoDocRef_<suffix> starts one reference. The suffix
                ' links it to the MotivoRef_, IngGlob_, folioRef_, fechaDocRef_ and ObsRef_ fields
                ' with the same suffix. References follow the order of the posted keys.
                For Each llave In query.Form.AllKeys
                    'si el name del radio es el mismo entonces los llevo a un metodoque se encarga de thusporner el array obtenido
                    If llave.StartsWith("TipoDocRef_") Then
                        camposReferencia_D = Split(llave, "_")
                        ' A key such as TipoDocRef_a_b, or one with an empty suffix, is ignored.
                        ' Any key that passes StartsWith splits into at least two parts, so
                        ' evaluating both sides of And cannot go out of range.
                        If camposReferencia_D.Length = 2 And camposReferencia_D(1) <> "" Then
                            campos = "Ref|"
                            campos += BLL.Bll_metodo.txt(Request.Form(llave), 3) & "|"
                            nombreCampo = "MotivoRef_" & camposReferencia_D(1).ToString
                            campos += BLL.Bll_metodo.txt(Request.Form(nombreCampo), 1) & "|"
                            nombreCampo = "IngGlob_" & camposReferencia_D(1).ToString
                            campos += BLL.Bll_metodo.txt(Request.Form(nombreCampo), 1) & "|"
                            nombreCampo = "folioRef_" & camposReferencia_D(1).ToString
                            campos += BLL.Bll_metodo.txt(Request.Form(nombreCampo), 18) & "|"
                            nombreCampo = "fechaDocRef_" & camposReferencia_D(1).ToString
                            campos += BLL.Bll_metodo.txt(Request.Form(nombreCampo), 10) & "|"
                            nombreCampo = "ObsRef_" & camposReferencia_D(1).ToString
                            ' The record is "Ref|type|motive|global|folio|date|obs|" plus a line
                            ' break. After Split on "|", index 1 is the type and index 6 is the
                            ' observation, and the readers below depend on this field order.
                            campos += BLL.Bll_metodo.txt(Request.Form(nombreCampo), 90) & "|" & vbCrLf
                            nuevasReferencias.Add(campos)
                        End If

                    End If

                Next
                Fecha = Nothing
                Dim campos_Nuevos() As String
                Dim xitem_ref As DocumentoDTE.SiiDte.ReferenciaB
                Dim que_pc_campo As String
                For Each que_pc_campo In nuevasReferencias
                    campos_Nuevos = Split(que_pc_campo, "|")
                    i = i + 1
                    xitem_ref = New DocumentoDTE.SiiDte.ReferenciaB
                    xitem_ref.NroLinRef = i

                    xitem_ref.TpoDocRef = Trim(campos_Nuevos(1))
                    xitem_ref.FolioRef = Trim(campos_Nuevos(4))
                    ' A blank reference date leaves FchRef unset; otherwise the date is reversed
                    ' and split like the emission date.
                    If Trim(campos_Nuevos(5)) <> "" Then
                        campos_Nuevos(5) = invierteFecha(campos_Nuevos(5))
                        Fecha = Split(campos_Nuevos(5), "-")
                        xitem_ref.FchRef = New LiquidTechnologies.Runtime.Net20.XmlDateTime(New DateTime(Convert.ToInt32(Fecha(0)), Convert.ToInt32(Fecha(1)), Convert.ToInt32(Fecha(2))))
                    End If

                    ' IndGlobal is set only when the global field reads "o"; any other value
                    ' leaves it unset. GeneraReferencias, used for previews and for the text
                    ' route, turns the same "o" into "1".
                    If Trim(campos_Nuevos(3)) = "o" Then
                        xitem_ref.IndGlobal = ReferenciaB_IndGlobal.n1
                    End If
                    ' Motive codes 1 to 3 set CodRef; any other value leaves it unset.
                    Select Case Trim(campos_Nuevos(2))
                        Case "1"
                            xitem_ref.CodRef = ReferenciaB_CodRef.n1

                        Case "2"
                            xitem_ref.CodRef = ReferenciaB_CodRef.n2

                        Case "3"
                            xitem_ref.CodRef = ReferenciaB_CodRef.n3

                    End Select
                    xitem_ref.RazonRef = Trim(campos_Nuevos(6))

                    .Referencia.Add(xitem_ref)
                Next
                ' Custom fields are attached to every export document, even when none of the
                ' optional fields below is filled.
                DocDte.Personalizados = New DocumentoDTE.SiiDte.PersonalizadosA
                DocDte.Personalizados.DocPersonalizado = New DocumentoDTE.SiiDte.DocPersonalizadoA

                ' A non-empty oa1 to oa5 becomes the custom string Acom1 to Acom5, and Vendedor
                ' becomes Usuario. These reads use the request's default indexer, which searches
                ' the query string, cookies and server variables as well as the form.
                If query("oa1") <> "" Then
                    Dim ItemC1 As New DocumentoDTE.SiiDte.CampoStringA
                    ItemC1.Name = "Acom1"
                    ItemC1.PrimitiveValue = query("oa1")
                    DocDte.Personalizados.DocPersonalizado.CampoString.Add(ItemC1)
                End If

                If query("oa2") <> "" Then
                    Dim ItemC2 As New DocumentoDTE.SiiDte.CampoStringA
                    ItemC2.Name = "Acom2"
                    ItemC2.PrimitiveValue = query("oa2")
                    DocDte.Personalizados.DocPersonalizado.CampoString.Add(ItemC2)
                End If

                If query("oa3") <> "" Then
                    Dim ItemC3 As New DocumentoDTE.SiiDte.CampoStringA
                    ItemC3.Name = "Acom3"
                    ItemC3.PrimitiveValue = query("oa3")
                    DocDte.Personalizados.DocPersonalizado.CampoString.Add(ItemC3)
                End If

                If query("oa4") <> "" Then
                    Dim ItemC4 As New DocumentoDTE.SiiDte.CampoStringA
                    ItemC4.Name = "Acom4"
                    ItemC4.PrimitiveValue = query("oa4")
                    DocDte.Personalizados.DocPersonalizado.CampoString.Add(ItemC4)
                End If

                If query("oa5") <> "" Then
                    Dim ItemC5 As New DocumentoDTE.SiiDte.CampoStringA
                    ItemC5.Name = "Acom5"
                    ItemC5.PrimitiveValue = query("oa5")
                    DocDte.Personalizados.DocPersonalizado.CampoString.Add(ItemC5)
                End If

                If query("Vendedor") <> "" Then
                    Dim ItemC4 As New DocumentoDTE.SiiDte.CampoStringA
                    ItemC4.Name = "Usuario"
                    ItemC4.PrimitiveValue = query("Vendedor")
                    DocDte.Personalizados.DocPersonalizado.CampoString.Add(ItemC4)
                End If

                If query("Agencia") <> "" Then
                    Dim ItemC5 As New DocumentoDTE.SiiDte.CampoStringA
                    ItemC5.Name = "Agencia"
                    ItemC5.PrimitiveValue = query("Agencia")
                    DocDte.Personalizados.DocPersonalizado.CampoString.Add(ItemC5)
                End If

                ' NroReserva is stored as a number here, so CInt throws on a non-numeric value and
                ' the whole send drops into the Catch. The boleta builder stores it as text.
                If query("NroReserva") <> "" Then
                    Dim ItemC5 As New DocumentoDTE.SiiDte.CampoNumeroA
                    ItemC5.Name = "NroReserva"
                    ItemC5.PrimitiveValue = CInt(query("NroReserva"))
                    DocDte.Personalizados.DocPersonalizado.CampoNumero.Add(ItemC5)
                End If




                Ambiente = If(esProduccion, DTEBoxCliente.Ambiente.Produccion, DTEBoxCliente.Ambiente.Simulacion)
                Fecha = Nothing
                ' The company's resolution date goes through the same reverse-and-split step, and
                ' the DateTime constructor call converts the strings to integers implicitly. An
                ' empty date leaves a single part, and Fecha(1) then throws.
                Fecha = Split(invierteFecha(fechaResolucionEmpresa), "-")
                Dim FechaResolucion As New DateTime(Fecha(0), Fecha(1), Fecha(2))
                Dim NumeroResolucion As Integer
                NumeroResolucion = If(nroResolucionEmpresa = "", 0, CInt(nroResolucionEmpresa))
                tipo_pdf = DTEBoxCliente.TipoPdf417.Estandar

                ' The service address and key come from the company row; with an empty
                ' rutaIntegracion the URL has no host.
                UrlS = "https://" & rutaIntegracion & "/api/Core.svc/Core"
                CodigoS = llaveApi

                Dim servicio As New Servicio(UrlS, CodigoS)

                Dim resultado As ResultadoEnvioDte
                resultado = servicio.EnviarDocumento(DocDte, Ambiente, FechaResolucion, NumeroResolucion, tipo_pdf, True) ' numero DUS es booleano

                ' recibimos el resultado del envio y procesamos

                If resultado.ResultadoServicio.Estado = EstadoResultado.OK Then

                    Dim valor_del_tag2 As New System.Xml.XmlDocument
                    ' The resolver is cleared so that loading the TED cannot pull in external
                    ' resources. An XML declaration is prepended to the TED text before it is
                    ' loaded.
                    valor_del_tag2.XmlResolver = Nothing

                    ' ahora procedemos a leer el xml
                    valor_del_tag2.LoadXml("<?xml version='1.0' encoding='ISO-8859-1'?>" + resultado.TED.ToString)

                    ' TD and F are the type and folio tags inside the returned TED, and Item(0)
                    ' takes the first of each. A missing tag raises an exception, which the Catch
                    ' below handles.
                    respuesta = "<h3>Documento Generado Correctamente: " & BLL.Bll_traductor.ObtieneTipoDTE(valor_del_tag2.GetElementsByTagName("TD").Item(0).InnerText) & " , Folio " & valor_del_tag2.GetElementsByTagName("F").Item(0).InnerText & "</h3>"
                    Dim arrayIdentificador As String()
                    arrayIdentificador = Split(Convert.ToString(System.Web.HttpContext.Current.Session("id_usuario")), "-")
                    ' The history row holds the TED text, not the full document. setHistoricos
                    ' reports failure only through its return value, and that value is not read
                    ' here.
                    setHistoricos(arrayIdentificador(0), resultado.TED, identificadorEmpresa)
                Else
                    ' A non-OK state returns the service's own description, without raising an
                    ' exception.
                    respuesta = "Error en la generación: " & resultado.ResultadoServicio.Descripcion
                End If

            End With

        Catch ex As Exception

            respuesta = ex.Message & " error en generacion del documento"

        End Try


        Return respuesta
    End Function

    ''' <summary>
    ''' Builds a boleta (codes 39 and 41) as a BOLETADefType and sends it through the DTEBox
    ''' service. Only the sending part sits in the Try, so an error while filling the object, such
    ''' as a non-integer amount or a short address, reaches OnLoad and is shown without the
    ''' generation suffix.
    ''' </summary>
    Function GeneraGdExpressBoleta(ByVal query As System.Web.HttpRequest) As String
        Dim i As Integer = 0

        Dim PrecioUnitario() As String
        Dim Cantidades() As String
        Dim DescItems() As String
        Dim nombreItems() As String
        Dim codigoItems() As String
        Dim TipoLinea() As String
        Dim TotalesNetos() As String
        Dim Fecha() As String

        Dim v As String
        Dim respuesta As String = ""


        Dim xitem As DocumentoBoleta.SiiDte.Detalle
        Dim cdg_items As DocumentoBoleta.SiiDte.CdgItem

        Dim dir As String() = Split(query.Form("DirEmisor"), "-")
        Dim xdoc_boleta As New DocumentoBoleta.SiiDte.BOLETADefType
        xdoc_boleta.Documento = New DocumentoBoleta.SiiDte.Documento
        With xdoc_boleta.Documento


            .Encabezado = New DocumentoBoleta.SiiDte.Encabezado
            .Encabezado.IdDoc = New DocumentoBoleta.SiiDte.IdDoc


            ' Codes other than 39 and 41 leave TipoDTE unset.
            Select Case query.Form("documento")

                Case "39"
                    .Encabezado.IdDoc.TipoDTE = DocumentoBoleta.SiiDte.Enumerations.DTEType._39
                Case "41"
                    .Encabezado.IdDoc.TipoDTE = DocumentoBoleta.SiiDte.Enumerations.DTEType._41
            End Select

            .Encabezado.IdDoc.Folio = 1
            Dim FechaB As String()
            If Trim(query.Form("fechaEmision")) <> "" Then


                FechaB = Nothing

                FechaB = Split(invierteFecha(query.Form("fechaEmision")), "-")
                .Encabezado.IdDoc.FchEmis = New LiquidTechnologies.Runtime.Net20.XmlDateTime(New DateTime(Convert.ToInt32(FechaB(0)), Convert.ToInt32(FechaB(1)), Convert.ToInt32(FechaB(2))))
            End If
            ' Every boleta gets IndServicio _3; this builder does not read the indServicio form
            ' field.
            .Encabezado.IdDoc.IndServicio = DocumentoBoleta.SiiDte.Enumerations.IdDoc_IndServicio._3

            '' fin del caso boleta


            '' parte de datos iguales

            .Encabezado.Emisor = New DocumentoBoleta.SiiDte.Emisor
            .Encabezado.Emisor.RUTEmisor = rutEmpresa
            .Encabezado.Emisor.RznSocEmisor = razonSocial
            .Encabezado.Emisor.GiroEmisor = giroEmpresa

            .Encabezado.Emisor.DirOrigen = If(dir(0).ToString <> "", dir(0), "")
            .Encabezado.Emisor.CmnaOrigen = If(dir(1).ToString <> "", dir(1), "")
            .Encabezado.Emisor.CiudadOrigen = If(dir(2).ToString <> "", dir(2), "")

            .Encabezado.Receptor = New DocumentoBoleta.SiiDte.Receptor
            ' ToUpper puts the receptor RUT into upper case. A missing RutRecept field makes
            ' ToUpper throw, and here that happens outside the Try.
            .Encabezado.Receptor.RUTRecep = query.Form("RutRecept").ToUpper
            .Encabezado.Receptor.RznSocRecep = query.Form("rzonSocRecep")
            .Encabezado.Receptor.Contacto = query.Form("Contacto")
            .Encabezado.Receptor.DirRecep = query.Form("DirRecept")
            .Encabezado.Receptor.CmnaRecep = query.Form("comuna")
            .Encabezado.Receptor.CiudadRecep = query.Form("ciudad")

            .Encabezado.Totales = New DocumentoBoleta.SiiDte.Totales
            ' Boleta totals are whole numbers: vlrF turns "$ 1.190" into "1190", but "10,5"
            ' becomes "10.5", which Convert.ToInt32 rejects. Only the total, the non-billable
            ' amount and the amount to pay are set here.
            .Encabezado.Totales.MntTotal = If(vlrF(query.Form("TotalDocumento")) <> "", Convert.ToInt32(vlrF(query.Form("TotalDocumento"))), 0)
            .Encabezado.Totales.MontoNF = If(vlrF(query.Form("TotalNoFact")) <> "", Convert.ToInt32(vlrF(query.Form("TotalNoFact"))), 0)
            .Encabezado.Totales.VlrPagar = If(vlrF(query.Form("TotalPago")) <> "", Convert.ToInt32(vlrF(query.Form("TotalPago"))), 0)
            v = query("TipoLinea")
            TipoLinea = Split(v, ",")

            v = query("CodigoItem")
            codigoItems = Split(v, ",")

            v = query("NmbreItem")
            nombreItems = Split(v, ",")

            v = query("DescItem")
            DescItems = Split(v, ",")

            v = query("Cantidad")
            Cantidades = Split(v, ",")

            v = query("PrecioUn")
            PrecioUnitario = Split(v, ",")

            v = query("MntNeto")
            TotalesNetos = Split(v, ",")

            i = 0
            ' Same index-1 loop as in the export builder; every column list must be at least as
            ' long as nombreItems.
            For i = 1 To nombreItems.Length - 1
                xitem = New DocumentoBoleta.SiiDte.Detalle
                xitem.NroLinDet = i
                xitem.NmbItem = nombreItems(i)
                ' Line amount, price and quantity are converted directly with Convert.ToInt32,
                ' with no vlrF step and no fallback to 1 when empty. Each one must therefore be a
                ' plain integer string such as "1190".
                xitem.MontoItem = Convert.ToInt32(TotalesNetos(i))
                Select Case TipoLinea(i)
                    Case "1"
                        xitem.IndExe = DocumentoBoleta.SiiDte.Enumerations.Detalle_IndExe._1
                    Case "2"
                        xitem.IndExe = DocumentoBoleta.SiiDte.Enumerations.Detalle_IndExe._2
                    Case "3"
                        xitem.IndExe = DocumentoBoleta.SiiDte.Enumerations.Detalle_IndExe._3
                    Case "4"
                        xitem.IndExe = DocumentoBoleta.SiiDte.Enumerations.Detalle_IndExe._4
                    Case "5"
                        xitem.IndExe = DocumentoBoleta.SiiDte.Enumerations.Detalle_IndExe._5
                End Select
                xitem.DscItem = DescItems(i)
                xitem.PrcItem = Convert.ToInt32(PrecioUnitario(i))
                xitem.QtyItem = Convert.ToInt32(Cantidades(i))
                cdg_items = New DocumentoBoleta.SiiDte.CdgItem
                cdg_items.TpoCodigo = "INT"
                cdg_items.VlrCodigo = If(codigoItems(i) <> "", codigoItems(i), i.ToString)
                xitem.CdgItem.Add(cdg_items)
                .Detalle.Add(xitem)

                xdoc_boleta.Personalizados = New DocumentoBoleta.SiiDte.Personalizados
                xdoc_boleta.Personalizados.DocPersonalizado = New DocumentoBoleta.SiiDte.DocPersonalizado

                If query("oa1") <> "" Then
                    Dim ItemC1 As New DocumentoBoleta.SiiDte.CampoString
                    ItemC1.Name = "Acom1"
                    ItemC1.PrimitiveValue = query("oa1")
                    xdoc_boleta.Personalizados.DocPersonalizado.CampoString.Add(ItemC1)
                End If

                If query("oa2") <> "" Then
                    Dim ItemC2 As New DocumentoBoleta.SiiDte.CampoString
                    ItemC2.Name = "Acom2"
                    ItemC2.PrimitiveValue = query("oa2")
                    xdoc_boleta.Personalizados.DocPersonalizado.CampoString.Add(ItemC2)
                End If

                If query("oa3") <> "" Then
                    Dim ItemC3 As New DocumentoBoleta.SiiDte.CampoString
                    ItemC3.Name = "Acom3"
                    ItemC3.PrimitiveValue = query("oa3")
                    xdoc_boleta.Personalizados.DocPersonalizado.CampoString.Add(ItemC3)
                End If

                If query("oa4") <> "" Then
                    Dim ItemC4 As New DocumentoBoleta.SiiDte.CampoString
                    ItemC4.Name = "Acom4"
                    ItemC4.PrimitiveValue = query("oa4")
                    xdoc_boleta.Personalizados.DocPersonalizado.CampoString.Add(ItemC4)
                End If

                If query("oa5") <> "" Then
                    Dim ItemC5 As New DocumentoBoleta.SiiDte.CampoString
                    ItemC5.Name = "Acom5"
                    ItemC5.PrimitiveValue = query("oa5")
                    xdoc_boleta.Personalizados.DocPersonalizado.CampoString.Add(ItemC5)
                End If

                If query("Vendedor") <> "" Then
                    Dim ItemC4 As New DocumentoBoleta.SiiDte.CampoString
                    ItemC4.Name = "Usuario"
                    ItemC4.PrimitiveValue = query("Vendedor")
                    xdoc_boleta.Personalizados.DocPersonalizado.CampoString.Add(ItemC4)
                End If

                If query("Agencia") <> "" Then
                    Dim ItemC5 As New DocumentoBoleta.SiiDte.CampoString
                    ItemC5.Name = "Agencia"
                    ItemC5.PrimitiveValue = query("Agencia")
                    xdoc_boleta.Personalizados.DocPersonalizado.CampoString.Add(ItemC5)
                End If

                If query("NroReserva") <> "" Then
                    Dim ItemC5 As New DocumentoBoleta.SiiDte.CampoString
                    ItemC5.Name = "NroReserva"
                    ItemC5.PrimitiveValue = query("NroReserva")
                    xdoc_boleta.Personalizados.DocPersonalizado.CampoString.Add(ItemC5)
                End If


            Next
        End With


        ' From here on, errors are caught and get the generation suffix; everything above this
        ' point runs unguarded.
        Try
            Dim Ambiente As DTEBoxCliente.Ambiente
            Ambiente = If(esProduccion, DTEBoxCliente.Ambiente.Produccion, DTEBoxCliente.Ambiente.Simulacion)

            Fecha = Nothing

            Fecha = Split(invierteFecha(fechaResolucionEmpresa), "-")
            Dim FechaResolucion As New DateTime(Fecha(0), Fecha(1), Fecha(2))
            Dim NumeroResolucion As Integer
            NumeroResolucion = If(nroResolucionEmpresa = "", 0, CInt(nroResolucionEmpresa))
            Dim tipo_pdf As DTEBoxCliente.TipoPdf417
            tipo_pdf = DTEBoxCliente.TipoPdf417.Estandar

            Dim Url As String
            Url = "https://" & rutaIntegracion & "/api/Core.svc/Core"
            Dim Codigo As String
            Codigo = llaveApi

            Dim servicio As New Servicio(Url, Codigo)

            Dim resultado As ResultadoEnvioBoleta
            ' The boleta result is handled like the DTE result: check for state OK, then read the
            ' TED.
            resultado = servicio.EnviarDocumento(xdoc_boleta, Ambiente, FechaResolucion, NumeroResolucion, tipo_pdf, True)
            ' recibimos el resultado del envio y procesamos

            If resultado.ResultadoServicio.Estado = EstadoResultado.OK Then

                Dim valor_del_tag2 As New System.Xml.XmlDocument
                valor_del_tag2.XmlResolver = Nothing

                ' ahora procedemos a leer el xml
                valor_del_tag2.LoadXml("<?xml version='1.0' encoding='ISO-8859-1'?>" + resultado.TED.ToString)

                respuesta = "<h3>Documento Generado Correctamente: " & BLL.Bll_traductor.ObtieneTipoDTE(valor_del_tag2.GetElementsByTagName("TD").Item(0).InnerText) & " ,Folio" & valor_del_tag2.GetElementsByTagName("F").Item(0).InnerText & "</h3>"
                Dim arrayIdentificador As String()
                arrayIdentificador = Split(Convert.ToString(System.Web.HttpContext.Current.Session("id_usuario")), "-")
                setHistoricos(arrayIdentificador(0), resultado.TED, identificadorEmpresa)
            Else
                respuesta = "Error en la generación: " & resultado.ResultadoServicio.Descripcion
            End If

        Catch ex As Exception

            respuesta = ex.Message & " error en generacion del documento"

        End Try

        Return respuesta
    End Function
    ''' <summary>
    ''' Maps document codes to builders: 33, 34, 46, 52, 56 and 61 go to GeneraGdExpress, 110 to 112
    ''' go to the export builder, and 39 and 41 go to the boleta builder. Any other code returns an
    ''' empty string, which OnLoad writes as an empty response.
    ''' </summary>
    Function eleccionSetGdexpress(ByVal query As System.Web.HttpRequest) As String
        Dim respuesta As String = ""
        Select Case query.Form("documento")
            Case "33"
                respuesta = GeneraGdExpress(query)
            Case "46"
                respuesta = GeneraGdExpress(query)
            Case "34"
                respuesta = GeneraGdExpress(query)
            Case "52"
                respuesta = GeneraGdExpress(query)
            Case "56"
                respuesta = GeneraGdExpress(query)
            Case "61"
                respuesta = GeneraGdExpress(query)
            Case "110"
                respuesta = GeneraGdExpressExportacion(query)
            Case "111"
                respuesta = GeneraGdExpressExportacion(query)
            Case "112"
                respuesta = GeneraGdExpressExportacion(query)
            Case "39"
                respuesta = GeneraGdExpressBoleta(query)
            Case "41"
                respuesta = GeneraGdExpressBoleta(query)
        End Select
        Return respuesta
    End Function
    ''' <summary>
    ''' Builds the general DTE (codes 33, 34, 46, 52, 56 and 61) with the Documento choice, covering
    ''' dispatch, transfer, payment, transport and totals, then sends it through the DTEBox service.
    ''' Every step is inside one Try, so failures come back as the message plus " error en
    ''' generacion del documento".
    ''' </summary>
    Function GeneraGdExpress(ByVal query As System.Web.HttpRequest) As String
        Dim i As Integer = 0
        Dim conIva As Boolean = False
        Dim PrecioUnitario() As String
        Dim Cantidades() As String
        Dim DescItems() As String
        Dim nombreItems() As String
        Dim codigoItems() As String
        Dim TipoLinea() As String
        Dim TotalesNetos() As String
        Dim Fecha() As String
        Dim llave As String
        Dim nombreCampo As String
        Dim respuesta As String = ""

        Dim v As String
        Dim campos As String
        Dim camposReferencia_D() As String
        Dim Ambiente As DTEBoxCliente.Ambiente
        Dim tipo_pdf As DTEBoxCliente.TipoPdf417
        Dim UrlS As String
        Dim CodigoS As String

        Try

            Dim dir As String()

            dir = Split(query.Form("DirEmisor"), "-")

            Dim DocDte As New DocumentoDTE.SiiDte.DTEDefType
            Dim item As DocumentoDTE.SiiDte.Detalle
            Dim cdg_items As DocumentoDTE.SiiDte.CdgItem


            DocDte.DTE_Choice = New DocumentoDTE.SiiDte.DTE_Choice


            DocDte.DTE_Choice.Documento = New DocumentoDTE.SiiDte.Documento

            With DocDte.DTE_Choice.Documento

                .Encabezado = New DocumentoDTE.SiiDte.Encabezado
                .Encabezado.IdDoc = New DocumentoDTE.SiiDte.IdDoc

                Select Case query.Form("documento")

                    Case "33"
                        .Encabezado.IdDoc.TipoDTE = DocumentoDTE.SiiDte.Enumerations.DTEType.n33
                    Case "34"
                        .Encabezado.IdDoc.TipoDTE = DocumentoDTE.SiiDte.Enumerations.DTEType.n34
                    Case "52"
                        .Encabezado.IdDoc.TipoDTE = DocumentoDTE.SiiDte.Enumerations.DTEType.n52
                        conIva = True
                    Case "56"
                        .Encabezado.IdDoc.TipoDTE = DocumentoDTE.SiiDte.Enumerations.DTEType.n56
                    Case "61"
                        .Encabezado.IdDoc.TipoDTE = DocumentoDTE.SiiDte.Enumerations.DTEType.n61
                    Case "46"
                        .Encabezado.IdDoc.TipoDTE = DocumentoDTE.SiiDte.Enumerations.DTEType.n46
                        ' Code 46 turns on the retention path through the page-level conRetencion
                        ' flag, which the totals block and each detail line read later.
                        conRetencion = True

                End Select

                .Encabezado.IdDoc.Folio = 1

                If Trim(query.Form("fechaEmision")) <> "" Then
                    Fecha = Nothing

                    Fecha = Split(invierteFecha(query.Form("fechaEmision")), "-")
                    .Encabezado.IdDoc.FchEmis = New LiquidTechnologies.Runtime.Net20.XmlDateTime(New DateTime(Convert.ToInt32(Fecha(0)), Convert.ToInt32(Fecha(1)), Convert.ToInt32(Fecha(2))))
                End If

                ' TipoDespacho 1 to 3 and IndTraslado 1 to 9 are copied to their enums. Any other
                ' value, including a missing field, leaves the element unset.
                Select Case query.Form("TipoDespacho")
                    Case "1"
                        .Encabezado.IdDoc.TipoDespacho = IdDoc_TipoDespacho.n1
                    Case "2"
                        .Encabezado.IdDoc.TipoDespacho = IdDoc_TipoDespacho.n2
                    Case "3"
                        .Encabezado.IdDoc.TipoDespacho = IdDoc_TipoDespacho.n3

                End Select

                Select Case query.Form("indTraslado")
                    Case "1"
                        .Encabezado.IdDoc.IndTraslado = IdDoc_IndTraslado.n1
                    Case "2"
                        .Encabezado.IdDoc.IndTraslado = IdDoc_IndTraslado.n2
                    Case "3"
                        .Encabezado.IdDoc.IndTraslado = IdDoc_IndTraslado.n3
                    Case "4"
                        .Encabezado.IdDoc.IndTraslado = IdDoc_IndTraslado.n4
                    Case "5"
                        .Encabezado.IdDoc.IndTraslado = IdDoc_IndTraslado.n5
                    Case "6"
                        .Encabezado.IdDoc.IndTraslado = IdDoc_IndTraslado.n6
                    Case "7"
                        .Encabezado.IdDoc.IndTraslado = IdDoc_IndTraslado.n7
                    Case "8"
                        .Encabezado.IdDoc.IndTraslado = IdDoc_IndTraslado.n8
                    Case "9"
                        .Encabezado.IdDoc.IndTraslado = IdDoc_IndTraslado.n9
                End Select

                ' This builder gives every document print type N.
                .Encabezado.IdDoc.TpoImpresion = IdDoc_TpoImpresion.N

                ' Payment conditions 1 to 3 set FmaPago; any other value leaves it unset.
                Select Case query.Form("inputCondicionPago")
                    Case "1"
                        .Encabezado.IdDoc.FmaPago = IdDoc_FmaPago.n1
                    Case "2"
                        .Encabezado.IdDoc.FmaPago = IdDoc_FmaPago.n2
                    Case "3"
                        .Encabezado.IdDoc.FmaPago = IdDoc_FmaPago.n3
                End Select


                ' The due date is optional and is converted the same way as the emission date.
                If Trim(query.Form("fechaVencimiento")) <> "" Then
                    Fecha = Nothing
                    Fecha = Split(invierteFecha(query.Form("fechaVencimiento")), "-")
                    .Encabezado.IdDoc.FchVenc = New LiquidTechnologies.Runtime.Net20.XmlDateTime(New DateTime(Convert.ToInt32(Fecha(0)), Convert.ToInt32(Fecha(1)), Convert.ToInt32(Fecha(2))))
                End If


                .Encabezado.Emisor = New DocumentoDTE.SiiDte.Emisor

                .Encabezado.Emisor.RUTEmisor = rutEmpresa
                .Encabezado.Emisor.RznSoc = razonSocial
                .Encabezado.Emisor.GiroEmis = giroEmpresa
                ' Acteco converts as in the export builder: a missing field gives 0 and a blank
                ' one throws.
                .Encabezado.Emisor.Acteco.Add(Convert.ToInt32(query.Form("Acteco")))

                .Encabezado.Emisor.DirOrigen = If(dir(0).ToString <> "", dir(0), "")
                .Encabezado.Emisor.CmnaOrigen = If(dir(1).ToString <> "", dir(1), "")
                .Encabezado.Emisor.CiudadOrigen = If(dir(2).ToString <> "", dir(2), "")


                .Encabezado.Receptor = New DocumentoDTE.SiiDte.Receptor
                ' RutRecept is upper-cased; a missing field throws here, and the Catch below
                ' handles it.
                .Encabezado.Receptor.RUTRecep = query.Form("RutRecept").ToUpper
                .Encabezado.Receptor.RznSocRecep = query.Form("rzonSocRecep")
                .Encabezado.Receptor.GiroRecep = query.Form("giroRecept")
                .Encabezado.Receptor.CorreoRecep = query.Form("Contacto")

                .Encabezado.Receptor.DirRecep = query.Form("DirRecept")
                .Encabezado.Receptor.CmnaRecep = query.Form("comuna")
                .Encabezado.Receptor.CiudadRecep = query.Form("ciudad")
                ' Whichever of PV, RET or RC is filled first creates the Transporte block, and the
                ' later ones reuse it, so none of them overwrites the others' values. When all
                ' three are empty, no transport element is sent.
                If query.Form("PV") <> "" Then
                    .Encabezado.Transporte = New DocumentoDTE.SiiDte.Transporte
                    .Encabezado.Transporte.Patente = query.Form("PV")
                End If

                ' Destination address, comuna and city are copied from the receptor fields only
                ' when a carrier RUT is given, and each one only when it is non-empty.
                If query.Form("RET") <> "" Then
                    If .Encabezado.Transporte Is Nothing Then
                        .Encabezado.Transporte = New DocumentoDTE.SiiDte.Transporte
                    End If
                    .Encabezado.Transporte.RUTTrans = query.Form("RET")

                    If query.Form("DirRecept") <> "" Then
                        .Encabezado.Transporte.DirDest = query.Form("DirRecept")
                    End If
                    If query.Form("comuna") <> "" Then
                        .Encabezado.Transporte.CmnaDest = query.Form("comuna")
                    End If
                    If query.Form("ciudad") <> "" Then
                        .Encabezado.Transporte.CiudadDest = query.Form("ciudad")
                    End If
                End If

                ' The driver's name is used only together with a driver RUT; NC on its own is
                ' ignored.
                If query.Form("RC") <> "" Then
                    If .Encabezado.Transporte Is Nothing Then
                        .Encabezado.Transporte = New DocumentoDTE.SiiDte.Transporte
                    End If
                    .Encabezado.Transporte.Chofer = New DocumentoDTE.SiiDte.Chofer
                    .Encabezado.Transporte.Chofer.RUTChofer = query.Form("RC")
                    .Encabezado.Transporte.Chofer.NombreChofer = query.Form("NC")
                End If


                .Encabezado.Totales = New DocumentoDTE.SiiDte.Totales


                ' Amounts go through vlrF and then Convert.ToInt32, so "$ 10.000" gives 10000 and
                ' an empty field gives 0. A decimal amount throws.
                .Encabezado.Totales.MntTotal = If(vlrF(query.Form("TotalDocumento")) <> "", Convert.ToInt32(vlrF(query.Form("TotalDocumento"))), 0)
                .Encabezado.Totales.MntNeto = If(vlrF(query.Form("TotalNeto")) <> "", Convert.ToInt32(vlrF(query.Form("TotalNeto"))), 0)

                ' Only the exact normalized string "0" skips the VAT rate and amount. An empty or
                ' missing TotalIva passes the test and sets TasaIVA 19 with IVA 0. "0,00" becomes
                ' "0.00", which Convert.ToInt32 rejects.
                If vlrF(query.Form("TotalIva")) <> "0" Then
                    .Encabezado.Totales.TasaIVA = 19
                    .Encabezado.Totales.IVA = If(vlrF(query.Form("TotalIva")) <> "", Convert.ToInt32(vlrF(query.Form("TotalIva"))), 0)
                End If


                .Encabezado.Totales.MntExe = If(vlrF(query.Form("TotalExento")) <> "", Convert.ToInt32(vlrF(query.Form("TotalExento"))), 0)
                .Encabezado.Totales.MontoNF = If(vlrF(query.Form("TotalNoFact")) <> "", Convert.ToInt32(vlrF(query.Form("TotalNoFact"))), 0)
                .Encabezado.Totales.VlrPagar = If(vlrF(query.Form("TotalPago")) <> "", Convert.ToInt32(vlrF(query.Form("TotalPago"))), 0)

                ' For code 46, one retained-tax entry is added, carrying the TotalIva amount and
                ' the same rate of 19 used above.
                If conRetencion Then
                    Dim impuesto_retencion As New DocumentoDTE.SiiDte.ImptoReten
                    impuesto_retencion.TipoImp = ImpAdicDTEType.n15
                    impuesto_retencion.MontoImp = If(vlrF(query.Form("TotalIva")) <> "", Convert.ToInt32(vlrF(query.Form("TotalIva"))), 0)
                    impuesto_retencion.TasaImp = 19

                    .Encabezado.Totales.ImptoReten.Add(impuesto_retencion)
                End If

                v = query("TipoLinea")
                TipoLinea = Split(v, ",")

                v = query("CodigoItem")
                codigoItems = Split(v, ",")

                v = query("NmbreItem")
                nombreItems = Split(v, ",")

                v = query("DescItem")
                DescItems = Split(v, ",")

                v = query("Cantidad")
                Cantidades = Split(v, ",")

                v = query("PrecioUn")
                PrecioUnitario = Split(v, ",")

                v = query("MntNeto")
                TotalesNetos = Split(v, ",")

                i = 0
                ' Same column lists and index-1 loop as in the other builders.
                For i = 1 To nombreItems.Length - 1
                    item = New DocumentoDTE.SiiDte.Detalle
                    item.NroLinDet = i
                    item.NmbItem = nombreItems(i)
                    ' MontoItem is converted without vlrF, so it must be a plain integer. Price
                    ' and quantity below fall back to 1 when empty, but otherwise they must be
                    ' integers too.
                    item.MontoItem = Convert.ToInt32(TotalesNetos(i))

                    Select Case TipoLinea(i)
                        Case "1"
                            item.IndExe = DocumentoDTE.SiiDte.Enumerations.Detalle_IndExe.n1
                        Case "2"
                            item.IndExe = DocumentoDTE.SiiDte.Enumerations.Detalle_IndExe.n2
                        Case "3"
                            item.IndExe = DocumentoDTE.SiiDte.Enumerations.Detalle_IndExe.n3
                        Case "4"
                            item.IndExe = DocumentoDTE.SiiDte.Enumerations.Detalle_IndExe.n4
                        Case "5"
                            item.IndExe = DocumentoDTE.SiiDte.Enumerations.Detalle_IndExe.n5
                    End Select

                    ' Each line of a code 46 document gets the retaining-agent flag R and the same
                    ' additional-tax code as the retention total.
                    If conRetencion Then
                        item.Retenedor = New DocumentoDTE.SiiDte.Retenedor
                        item.Retenedor.IndAgente = DocumentoDTE.SiiDte.Enumerations.Retenedor_IndAgente.R
                        item.CodImpAdic.Add(ImpAdicDTEType.n15)
                    End If


                    item.DscItem = DescItems(i)
                    item.PrcItem = If((PrecioUnitario(i)) = "", 1, Convert.ToInt32(PrecioUnitario(i)))
                    item.QtyItem = If(Cantidades(i) = "", 1, Convert.ToInt32(Cantidades(i)))
                    cdg_items = New DocumentoDTE.SiiDte.CdgItem
                    cdg_items.TpoCodigo = "INT"
                    cdg_items.VlrCodigo = If(codigoItems(i) <> "", codigoItems(i), i.ToString)
                    item.CdgItem.Add(cdg_items)
                    .Detalle.Add(item)


                Next
                ' Restarts the count so that reference lines are numbered from 1.
                i = 0

                campos = ""
                nombreCampo = ""
                Dim nuevasReferencias As New List(Of String)


                ' Reference parsing repeats the export builder and produces the same "Ref|...|"
                ' records with the same field positions.
                For Each llave In query.Form.AllKeys
                    'si el name del radio es el mismo entonces los llevo a un metodoque se encarga de thusporner el array obtenido
                    If llave.StartsWith("TipoDocRef_") Then
                        camposReferencia_D = Split(llave, "_")
                        If camposReferencia_D.Length = 2 And camposReferencia_D(1) <> "" Then
                            campos = "Ref|"
                            campos += BLL.Bll_metodo.txt(Request.Form(llave), 3) & "|"
                            nombreCampo = "MotivoRef_" & camposReferencia_D(1).ToString
                            campos += BLL.Bll_metodo.txt(Request.Form(nombreCampo), 1) & "|"
                            nombreCampo = "IngGlob_" & camposReferencia_D(1).ToString
                            campos += BLL.Bll_metodo.txt(Request.Form(nombreCampo), 1) & "|"
                            nombreCampo = "folioRef_" & camposReferencia_D(1).ToString
                            campos += BLL.Bll_metodo.txt(Request.Form(nombreCampo), 18) & "|"
                            nombreCampo = "fechaDocRef_" & camposReferencia_D(1).ToString
                            campos += BLL.Bll_metodo.txt(Request.Form(nombreCampo), 10) & "|"
                            nombreCampo = "ObsRef_" & camposReferencia_D(1).ToString
                            campos += BLL.Bll_metodo.txt(Request.Form(nombreCampo), 90) & "|" & vbCrLf
                            nuevasReferencias.Add(campos)
                        End If

                    End If

                Next
                Fecha = Nothing
                Dim campos_Nuevos() As String
                Dim item_referencia As DocumentoDTE.SiiDte.Referencia
                Dim que_pc_campo As String
                For Each que_pc_campo In nuevasReferencias
                    campos_Nuevos = Split(que_pc_campo, "|")
                    i = i + 1
                    item_referencia = New DocumentoDTE.SiiDte.Referencia
                    item_referencia.NroLinRef = i
                    item_referencia.TpoDocRef = Trim(campos_Nuevos(1))
                    item_referencia.FolioRef = Trim(campos_Nuevos(4))
                    If Trim(campos_Nuevos(5)) <> "" Then
                        campos_Nuevos(5) = invierteFecha(campos_Nuevos(5))
                        Fecha = Split(campos_Nuevos(5), "-")
                        item_referencia.FchRef = New LiquidTechnologies.Runtime.Net20.XmlDateTime(New DateTime(Convert.ToInt32(Fecha(0)), Convert.ToInt32(Fecha(1)), Convert.ToInt32(Fecha(2))))
                    End If
                    ' Same "o" test for the global indicator as in the export builder.
                    If Trim(campos_Nuevos(3)) = "o" Then
                        item_referencia.IndGlobal = DocumentoDTE.SiiDte.Enumerations.Referencia_IndGlobal.n1
                    End If
                    Select Case Trim(campos_Nuevos(2))
                        Case "1"
                            item_referencia.CodRef = DocumentoDTE.SiiDte.Enumerations.Referencia_CodRef.n1
                        Case "2"
                            item_referencia.CodRef = DocumentoDTE.SiiDte.Enumerations.Referencia_CodRef.n2
                        Case "3"
                            item_referencia.CodRef = DocumentoDTE.SiiDte.Enumerations.Referencia_CodRef.n3
                    End Select
                    item_referencia.RazonRef = Trim(campos_Nuevos(6))

                    .Referencia.Add(item_referencia)
                Next
                ' NroReserva below is sent as a number, so a non-numeric value stops the send.
                DocDte.Personalizados = New DocumentoDTE.SiiDte.PersonalizadosA
                DocDte.Personalizados.DocPersonalizado = New DocumentoDTE.SiiDte.DocPersonalizadoA

                If query("oa1") <> "" Then
                    Dim ItemC1 As New DocumentoDTE.SiiDte.CampoStringA
                    ItemC1.Name = "Acom1"
                    ItemC1.PrimitiveValue = query("oa1")
                    DocDte.Personalizados.DocPersonalizado.CampoString.Add(ItemC1)
                End If

                If query("oa2") <> "" Then
                    Dim ItemC2 As New DocumentoDTE.SiiDte.CampoStringA
                    ItemC2.Name = "Acom2"
                    ItemC2.PrimitiveValue = query("oa2")
                    DocDte.Personalizados.DocPersonalizado.CampoString.Add(ItemC2)
                End If

                If query("oa3") <> "" Then
                    Dim ItemC3 As New DocumentoDTE.SiiDte.CampoStringA
                    ItemC3.Name = "Acom3"
                    ItemC3.PrimitiveValue = query("oa3")
                    DocDte.Personalizados.DocPersonalizado.CampoString.Add(ItemC3)
                End If

                If query("oa4") <> "" Then
                    Dim ItemC4 As New DocumentoDTE.SiiDte.CampoStringA
                    ItemC4.Name = "Acom4"
                    ItemC4.PrimitiveValue = query("oa4")
                    DocDte.Personalizados.DocPersonalizado.CampoString.Add(ItemC4)
                End If

                If query("oa5") <> "" Then
                    Dim ItemC5 As New DocumentoDTE.SiiDte.CampoStringA
                    ItemC5.Name = "Acom5"
                    ItemC5.PrimitiveValue = query("oa5")
                    DocDte.Personalizados.DocPersonalizado.CampoString.Add(ItemC5)
                End If

                If query("Vendedor") <> "" Then
                    Dim ItemC4 As New DocumentoDTE.SiiDte.CampoStringA
                    ItemC4.Name = "Usuario"
                    ItemC4.PrimitiveValue = query("Vendedor")
                    DocDte.Personalizados.DocPersonalizado.CampoString.Add(ItemC4)
                End If

                If query("Agencia") <> "" Then
                    Dim ItemC5 As New DocumentoDTE.SiiDte.CampoStringA
                    ItemC5.Name = "Agencia"
                    ItemC5.PrimitiveValue = query("Agencia")
                    DocDte.Personalizados.DocPersonalizado.CampoString.Add(ItemC5)
                End If

                If query("NroReserva") <> "" Then
                    Dim ItemC5 As New DocumentoDTE.SiiDte.CampoNumeroA
                    ItemC5.Name = "NroReserva"
                    ItemC5.PrimitiveValue = CInt(query("NroReserva"))
                    DocDte.Personalizados.DocPersonalizado.CampoNumero.Add(ItemC5)
                End If




                ' Environment, resolution date and number, URL and key are assembled the same way
                ' as in the export builder.
                Ambiente = If(esProduccion, DTEBoxCliente.Ambiente.Produccion, DTEBoxCliente.Ambiente.Simulacion)
                Fecha = Nothing
                Fecha = Split(invierteFecha(fechaResolucionEmpresa), "-")
                Dim FechaResolucion As New DateTime(Fecha(0), Fecha(1), Fecha(2))
                Dim NumeroResolucion As Integer
                NumeroResolucion = If(nroResolucionEmpresa = "", 0, CInt(nroResolucionEmpresa))
                tipo_pdf = DTEBoxCliente.TipoPdf417.Estandar

                UrlS = "https://" & rutaIntegracion & "/api/Core.svc/Core"
                CodigoS = llaveApi

                Dim servicio As New Servicio(UrlS, CodigoS)

                Dim resultado As ResultadoEnvioDte
                resultado = servicio.EnviarDocumento(DocDte, Ambiente, FechaResolucion, NumeroResolucion, tipo_pdf, True) ' numero DUS es booleano

                ' recibimos el resultado del envio y procesamos

                If resultado.ResultadoServicio.Estado = EstadoResultado.OK Then

                    Dim valor_del_tag2 As New System.Xml.XmlDocument
                    valor_del_tag2.XmlResolver = Nothing

                    ' ahora procedemos a leer el xml
                    valor_del_tag2.LoadXml("<?xml version='1.0' encoding='ISO-8859-1'?>" + resultado.TED.ToString)

                    ' The success heading uses the first TD and F tags of the returned TED, and
                    ' the TED is then stored in historial under the session user and the company.
                    respuesta = "<h3>Documento Generado Correctamente: " & BLL.Bll_traductor.ObtieneTipoDTE(valor_del_tag2.GetElementsByTagName("TD").Item(0).InnerText) & " ,Folio" & valor_del_tag2.GetElementsByTagName("F").Item(0).InnerText & "</h3>"
                    Dim arrayIdentificador As String()
                    arrayIdentificador = Split(Convert.ToString(System.Web.HttpContext.Current.Session("id_usuario")), "-")
                    setHistoricos(arrayIdentificador(0), resultado.TED, identificadorEmpresa)



                Else
                    respuesta = "Error en la generación: " & resultado.ResultadoServicio.Descripcion
                End If

            End With

        Catch ex As Exception

            respuesta = ex.Message & " error en generacion del documento"

        End Try
        Return respuesta
    End Function
    ''' <summary>
    ''' Returns an HTML table that approximates the printed document, and sends or stores nothing.
    ''' The emitter name comes from the loaded company; every other value comes from the posted
    ''' form, and most of them are HTML-encoded before insertion.
    ''' </summary>
    Function VistaPrevia(ByVal query As System.Web.HttpRequest) As String
        Dim sf As System.Collections.Specialized.NameValueCollection = query.Form
        Dim txt As String = ""
        Dim resp As String = ""

        Dim TipoDoc As String = query.Form("documento")
        txt = "<table class='table table-responsive' >"
        txt += "<tr><td>"
        ' razonSocial is empty when the company lookup did not run or found no row.
        txt += "<h3>" & Server.HtmlEncode(razonSocial) & "</h3>"
        txt += "<p>" & Server.HtmlEncode(sf.Item("GiroEmisor")) & "</p>"
        txt += "<p>" & Server.HtmlEncode(sf.Item("DirEmisor")) & "</p>"
        txt += "</td> <td class='well'>"
        txt += "<h4>" & Server.HtmlEncode(sf.Item("rutEmisor")) & "</h4>"
        ' ObtieneTipoDTE, ObtieneTipoIndT and ObtieneTipoFP turn the posted codes into labels for
        ' display.
        txt += "<h4>" & BLL.Bll_traductor.ObtieneTipoDTE(TipoDoc) & "</h4>"
        txt += "<h4>" & Server.HtmlEncode(sf.Item("inputFolio")) & "</h4>"
        txt += "</td></tr>"


        txt += "<tr><td>"
        txt += "<P>Sucursal        : " & Server.HtmlEncode(sf.Item("sucursal")) & "</P>"
        txt += "<P>Division               : " & Server.HtmlEncode(sf.Item("division")) & "</P>"
        txt += "<P>Condicion de Venta              : " & Server.HtmlEncode(sf.Item("")) & "</P>"
        txt += "<P>Indicador de Traslado  : " & BLL.Bll_traductor.ObtieneTipoIndT(sf.Item("indTraslado")) & "</P>"
        txt += "</td><td>"
        txt += "<P>Fecha Emision           : " & Server.HtmlEncode(sf.Item("fechaEmision")) & "</P>"
        txt += "<P>Forma Pago              : " & BLL.Bll_traductor.ObtieneTipoFP(sf.Item("inputCondicionPago")) & "</P>"
        txt += "<P>Fecha Vencimiento       : " & Server.HtmlEncode(sf.Item("fechaVencimiento")) & "</P>"
        txt += "</td></tr>"

        txt += "<tr><td>"
        txt += "</P>Rut Cliente            : " & Server.HtmlEncode(sf.Item("RutRecept")) & "</P>"
        txt += "</P>Nombre           : " & Server.HtmlEncode(sf.Item("rzonSocRecep")) & "</P>"
        txt += "</P>Giro             : " & Server.HtmlEncode(sf.Item("giroRecept")) & "</P>"
        txt += "</P>Direccion              : " & Server.HtmlEncode(sf.Item("DirRecept")) & "</P>"
        txt += "</td><td>"
        txt += "</P>comuna                 : " & Server.HtmlEncode(sf.Item("comuna")) & "</P>"
        txt += "</P>ciudad                 : " & Server.HtmlEncode(sf.Item("ciudad")) & "</P>"
        txt += "</P>nacionalidad           : " & Server.HtmlEncode(sf.Item("nacionalidad")) & "</P>"
        txt += "</P>Contacto               : " & Server.HtmlEncode(sf.Item("Contacto")) & "</P>"
        txt += "</td></tr>"

        ' The item and reference tables come from the same helpers the text route uses, called
        ' here with esPreview True.
        txt += "<tr><td colspan='2'>"
        txt += GeneraDetalle(query, True)
        txt += "</td></tr>"
        txt += "<tr><td>"
        txt += GeneraReferencias(query, True)
        txt += "</td>"
        txt += "<td>"
        txt += "<table class='table table-responsive table-bordered table-striped' >"
        txt += "<tr><td>Total No Facturable    </td><td nowrap> " & Server.HtmlEncode(sf.Item("TotalNoFact")) & "</td></tr>"
        txt += "<tr><td>Total Exento           </td><td nowrap> " & Server.HtmlEncode(sf.Item("TotalExento")) & "</td></tr>"
        txt += "<tr><td>Total Neto             </td><td nowrap> " & Server.HtmlEncode(sf.Item("TotalNeto")) & "</td></tr>"
        txt += "<tr><td>Total Iva              </td><td nowrap> " & Server.HtmlEncode(sf.Item("TotalIva")) & "</td></tr>"
        ' The retained-VAT row appears only for code 46 and shows the ivaRet field as posted.
        If TipoDoc = "46" Then
            txt += "<tr><td>(-) 19% Iva Retenido             </td><td nowrap> " & Server.HtmlEncode(sf.Item("ivaRet")) & "</td></tr>"
        End If
        txt += "<tr><td>Total Documento        </td><td nowrap> " & Server.HtmlEncode(sf.Item("TotalDocumento")) & "</td></tr>"
        txt += "<tr><td>Total A Pagar          </td><td nowrap> " & Server.HtmlEncode(sf.Item("TotalPago")) & "</td></tr>"
        txt += "</table>"
        txt += "</tr></table>"

        txt += "<p class='text-center'>La presente vista es una aproximación del resultado impreso</p>"


        Return txt
    End Function
    ''' <summary>
    ''' Collects the posted references into "Ref|...|" records. It returns them as an HTML table for
    ''' the preview, or joined one per line for the text route. Unlike the typed builders, it
    ''' rewrites an "o" in the global field to "1".
    ''' </summary>
    Function GeneraReferencias(ByVal Query As System.Web.HttpRequest, ByVal esPreview As Boolean) As String

        Dim i As Integer = 0
        Dim camposReferencia_D() As String
        Dim campos As String = ""
        Dim nombreCampo As String = ""
        Dim nuevasReferencias As New List(Of String)
        Dim ningunaTiene As Boolean = False
        Dim esGuia As Boolean = False

        Dim textoReferencia As String = ""
        Dim llave As String

        For Each llave In Query.Form.AllKeys
            'si el name del radio es el mismo entonces los llevo a un metodoque se encarga de thusporner el array obtenido
            If llave.StartsWith("TipoDocRef_") Then
                camposReferencia_D = Split(llave, "_")
                ' Same key rule as in the builders: TipoDocRef_<suffix> with exactly one
                ' underscore and a non-empty suffix.
                If camposReferencia_D.Length = 2 And camposReferencia_D(1) <> "" Then
                    campos = "Ref|"
                    campos += BLL.Bll_metodo.txt(Request.Form(llave), 3) & "|"
                    nombreCampo = "MotivoRef_" & camposReferencia_D(1).ToString
                    campos += BLL.Bll_metodo.txt(Request.Form(nombreCampo), 1) & "|"
                    nombreCampo = "IngGlob_" & camposReferencia_D(1).ToString
                    ' Replace turns an "o" in the global field into "1", so the text route and the
                    ' preview see "1" where the typed builders test for "o".
                    campos += Replace(BLL.Bll_metodo.txt(Request.Form(nombreCampo), 1), "o", "1") & "|"
                    nombreCampo = "folioRef_" & camposReferencia_D(1).ToString
                    campos += BLL.Bll_metodo.txt(Request.Form(nombreCampo), 18) & "|"
                    nombreCampo = "fechaDocRef_" & camposReferencia_D(1).ToString
                    campos += BLL.Bll_metodo.txt(Request.Form(nombreCampo), 10) & "|"
                    nombreCampo = "ObsRef_" & camposReferencia_D(1).ToString
                    campos += BLL.Bll_metodo.txt(Request.Form(nombreCampo), 90) & "|" & vbCrLf

                    nuevasReferencias.Add(campos)

                End If

            End If

        Next

        If esPreview Then
            textoReferencia = "<table class='table table-bordered small'>"
            textoReferencia += "<TR><TD>Tipo Documento</TD><TD>Motivo Referencia</TD><TD>IG</TD><TD>Folio</TD><TD>Fecha</TD><TD>Observacion</TD><TR>"
            For Each que_pc_campo As String In nuevasReferencias
                Dim campos_Nuevos() As String
                campos_Nuevos = Split(que_pc_campo, "|")
                textoReferencia += "<TR>"
                ' Type and motive codes are shown through the translators, while folio, date and
                ' observation are shown as posted, trimmed.
                textoReferencia += "<TD>" & BLL.Bll_traductor.ObtieneTipoDTE(Trim(campos_Nuevos(1))) & "</TD>"
                textoReferencia += "<TD>" & BLL.Bll_traductor.ObtieneTipoREF(Trim(campos_Nuevos(2))) & "</TD>"
                ' A "1" in the global column is shown as a check icon, and an empty value stays
                ' empty.
                textoReferencia += "<TD>" & Replace(Trim(campos_Nuevos(3)), "1", "<i class='fa fa-check'></i>") & "</TD>"
                textoReferencia += "<TD>" & Trim(campos_Nuevos(4)) & "</TD>"
                textoReferencia += "<TD>" & Trim(campos_Nuevos(5)) & "</TD>"
                textoReferencia += "<TD>" & Trim(campos_Nuevos(6)) & "</TD>"
                textoReferencia += "</TR>"
            Next
            textoReferencia += "</table>"
        Else
            ' For the text route, the records, each already ending in a line break, are appended
            ' in key order.
            For Each que_pc_campo As String In nuevasReferencias
                textoReferencia += que_pc_campo.ToString
            Next
        End If
        Return textoReferencia
    End Function

    ''' <summary>
    ''' Produces the item lines, either as an HTML table for the preview or as pipe-delimited "D|"
    ''' records for the text route. Both forms read the same comma-separated column lists and skip
    ''' element 0.
    ''' </summary>
    Function GeneraDetalle(ByVal Query As System.Web.HttpRequest, ByVal esPreview As Boolean) As String
        Dim i As Integer
        Dim textoEnvio As String
        Dim esGuia As Boolean = False

        Dim PrecioUnitario() As String
        Dim Cantidades() As String
        Dim DescItems() As String
        Dim nombreItems() As String
        Dim codigoItems() As String
        Dim TipoLinea() As String
        Dim TotalesNetos() As String
        Dim indTraslado As String = ""
        Dim TipoDespacho As String = ""

        'en este  // metodo se ocupa una sola variable llamada texto envio pero esta solo tiene el codigo necesario para generar la respuesta en cada caso
        'osea los casos que se manejan son cuando es guia, cuando es guia de exportacion y cuando es documento normal
        ' es eso


        i = 0
        textoEnvio = ""
        TipoDespacho = Query("TipoDespacho")

        indTraslado = Query("indTraslado")


        ' Same guía test as in generaDocumento, so both methods blank the same documents.
        Select Case indTraslado
            Case "4"
                esGuia = True
            Case "5"
                esGuia = True

        End Select


        ' aqui pasamos los detalles a la aplicacion
        Dim v As String
        v = Query("TipoLinea")
        TipoLinea = Split(v, ",")

        v = Query("CodigoItem")
        codigoItems = Split(v, ",")

        v = Query("NmbreItem")
        nombreItems = Split(v, ",")

        v = Query("DescItem")
        DescItems = Split(v, ",")

        v = Query("Cantidad")
        Cantidades = Split(v, ",")

        v = Query("PrecioUn")
        PrecioUnitario = Split(v, ",")

        v = Query("MntNeto")
        TotalesNetos = Split(v, ",")


        i = 0
        ' Preview rows show the raw posted strings, HTML-encoded, with no amount normalization.
        If esPreview Then
            textoEnvio = "<table class='table table-hover table-responsive'>"
            textoEnvio += "<TR><TD>Tipo Linea</TD><TD>Código</TD><TD>Nombre</TD><TD>Descripción</TD><TD>Cantidad</TD><TD>Precio UN</TD><TD>TOTAL LINEA</TD><TR>"
            For i = 1 To nombreItems.Length - 1
                textoEnvio += "<TR>"
                textoEnvio += "<TD>" & Server.HtmlEncode(TipoLinea(i)) & "</TD>"
                textoEnvio += "<TD>" & Server.HtmlEncode(codigoItems(i)) & "</TD>"
                textoEnvio += "<TD>" & Server.HtmlEncode(nombreItems(i)) & "</TD>"
                textoEnvio += "<TD>" & Server.HtmlEncode(DescItems(i)) & "</TD>"
                textoEnvio += "<TD>" & Server.HtmlEncode(Cantidades(i)) & "</TD>"
                textoEnvio += "<TD>" & Server.HtmlEncode(PrecioUnitario(i)) & "</TD>"
                textoEnvio += "<TD>" & Server.HtmlEncode(TotalesNetos(i)) & "</TD>"
                textoEnvio += "</TR>"
            Next
            textoEnvio += "</table>"
        Else
            ' Each record has ten fields after "D|": type, code, name, quantity, three fields
            ' filled from an empty string, price, line total and description. Each field is passed
            ' to Bll_metodo.txt with its own width.
            For i = 1 To nombreItems.Length - 1
                textoEnvio += "D|"
                textoEnvio += BLL.Bll_metodo.txt(TipoLinea(i), 1) & "|"
                textoEnvio += BLL.Bll_metodo.txt(codigoItems(i), 35) & "|"
                textoEnvio += BLL.Bll_metodo.txt(nombreItems(i), 80) & "|"
                ' For a guía, quantity and price are sent empty and the line total is sent as "0",
                ' whatever was posted.
                textoEnvio += If(esGuia = True, BLL.Bll_metodo.txt("", 18), BLL.Bll_metodo.txt(Cantidades(i), 18)) & "|"
                textoEnvio += BLL.Bll_metodo.txt("", 18) & "|"
                textoEnvio += BLL.Bll_metodo.txt("", 5) & "|"
                textoEnvio += BLL.Bll_metodo.txt("", 18) & "|"
                textoEnvio += If(esGuia = True, BLL.Bll_metodo.txt("", 18), BLL.Bll_metodo.txt(PrecioUnitario(i), 18)) & "|"
                textoEnvio += If(esGuia = True, BLL.Bll_metodo.txt("0", 18), BLL.Bll_metodo.txt(TotalesNetos(i), 18)) & "|"
                textoEnvio += BLL.Bll_metodo.txt(DescItems(i), 1000) & "|" & vbCrLf


            Next

            ' After the loop, i equals nombreItems.Length. With ",A,B" it is 3, so 17 is passed.
            ' With no items the loop body never runs but i is still set to 1, so 19 is passed.
            textoEnvio &= BLL.Bll_metodo.generaLineaVacia(20 - i, "D|")
        End If
        Return textoEnvio
    End Function

    ''' <summary>
    ''' Stores one issued document in historial together with the user and company ids. Both ids go
    ''' through CInt, so a non-numeric value makes the function return False instead of throwing,
    ''' just as any connection or SQL error does.
    ''' </summary>
    Public Shared Function setHistoricos(ByVal usuario As String, ByVal DTE As String, ByVal id_empresa As String) As Boolean
        Try

            ' Using disposes of the connection even when ExecuteNonQuery throws; the explicit
            ' Close runs only on success.
            Using connection As New Npgsql.NpgsqlConnection(DAL.Dal_Acces.conexion())
            connection.Open()
            Dim command As New Npgsql.NpgsqlCommand()
            command.Connection = connection
            ' Parameterized insert: the DTE text travels as a parameter value and is not joined
            ' into the SQL.
            command.CommandText = "INSERT INTO historial (DTE,id_usuario,id_empresa) values(@DTE,@id_usuario,@idem)"
            command.CommandType = Data.CommandType.Text
            command.Parameters.Add(New Npgsql.NpgsqlParameter("@DTE", DTE))
            command.Parameters.Add(New Npgsql.NpgsqlParameter("@id_usuario", CInt(usuario)))
            command.Parameters.Add(New Npgsql.NpgsqlParameter("@idem", CInt(id_empresa)))
            command.ExecuteNonQuery()
            connection.Close()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills the company fields from the empresas row with this RUT, with no check that the session
    ''' user is linked to that company, unlike obtieneEmpresaPorId. Errors while reading rows are
    ''' caught and discarded, which can leave some fields updated and others at their earlier
    ''' values.
    ''' </summary>
    Public Sub obtieneEmpresaPorRut(ByVal rut As String)
        Dim Mensaje As String = ""

        Dim Conx As New Npgsql.NpgsqlConnection(DAL.Dal_Acces.conexion())


        Conx.Open()
        Dim Cmd As New Npgsql.NpgsqlCommand("SELECT * FROM empresas where rut=@rut", Conx)
        Cmd.Parameters.AddWithValue("@rut", rut)
        ' Open, ExecuteReader and Close sit outside the Try, so errors raised there reach the
        ' caller.
        Dim DR As Npgsql.NpgsqlDataReader = Cmd.ExecuteReader
        Try
            While DR.Read


                razonSocial = Trim(DR.Item("razon_Social").ToString)
                rutEmpresa = Trim(DR.Item("rut").ToString)
                giroEmpresa = Trim(DR.Item("giro").ToString)
                ' esXdoc, identificadorEmpresa, nroResolucionEmpresa, llaveApi and esProduccion
                ' take their column values by implicit conversion, without Trim or ToString.
                esXdoc = DR.Item("xdoc")
                areaApuntada = Trim(DR.Item("area").ToString)
                claveAreaApuntada = Trim(DR.Item("clave_area").ToString)
                rutaIntegracion = Trim(DR.Item("ruta_aplicacion").ToString)
                identificadorEmpresa = DR.Item("id_empresa")
                nroResolucionEmpresa = DR.Item("nro_resolucion")
                fechaResolucionEmpresa = DR.Item("fecha_resolucion").ToString
                llaveApi = DR.Item("llave_dte_box")
                esProduccion = DR.Item("es_Produccion")


            End While

        Catch ex As Exception

        End Try

        Conx.Close()
    End Sub

    ''' <summary>
    ''' Loads the company with this id, but only if usuario_por_empresa links it to the session
    ''' user. If no row is read, every field keeps its initial value. Errors are rethrown, so OnLoad
    ''' writes their message.
    ''' </summary>
    Public Sub obtieneEmpresaPorId(ByVal id As String)
        Dim Mensaje As String = ""

        Using Conx As New Npgsql.NpgsqlConnection(DAL.Dal_Acces.conexion())


        Conx.Open()
        ' The join compares id_usuario, cast to text, with the full session value.
        Dim Cmd As New Npgsql.NpgsqlCommand("SELECT * FROM empresas where id_empresa=@id and exists (select 1 from public.usuario_por_empresa upe where upe.id_empresa = empresas.id_empresa and upe.id_usuario::text=@id_usuario)", Conx)
        ' CInt throws on a non-numeric empresa field before the query runs.
        Cmd.Parameters.AddWithValue("@id", CInt(id))
        Cmd.Parameters.AddWithValue("@id_usuario", Convert.ToString(Session("id_usuario")))
        Dim DR As Npgsql.NpgsqlDataReader = Cmd.ExecuteReader
        Try
            ' Each row read overwrites every field, so the last row read wins.
            While DR.Read


                razonSocial = Trim(DR.Item("razon_Social").ToString)
                rutEmpresa = Trim(DR.Item("rut").ToString)
                giroEmpresa = Trim(DR.Item("giro").ToString)
                esXdoc = DR.Item("xdoc")
                areaApuntada = Trim(DR.Item("area").ToString)
                claveAreaApuntada = Trim(DR.Item("clave_area").ToString)
                rutaIntegracion = Trim(DR.Item("ruta_aplicacion").ToString)
                ' Trim converts non-text columns to strings, which are then converted back for the
                ' typed fields. es_Produccion therefore reaches the Boolean by way of "True" or
                ' "False" text.
                identificadorEmpresa = Trim(DR.Item("id_empresa"))
                nroResolucionEmpresa = Trim(DR.Item("nro_resolucion").ToString)
                fechaResolucionEmpresa = Trim(DR.Item("fecha_resolucion").ToString)
                llaveApi = Trim(DR.Item("llave_dte_box").ToString)
                esProduccion = Trim(DR.Item("es_Produccion"))


            End While

        Catch ex As Exception
            Throw
        End Try

        Conx.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Reverses a three-part dash date, turning dd-mm-yyyy into yyyy-mm-dd. Parts after the third
    ''' are dropped, fewer than three parts throw, and an empty string stays empty.
    ''' </summary>
    Function invierteFecha(ByVal fecha As String) As String

        If fecha <> "" Then
            Dim Finv As String()
            Finv = Split(fecha, "-")
            fecha = Finv(2) & "-" & Finv(1) & "-" & Finv(0)
        Else
            fecha = ""
        End If


        Return fecha
    End Function
    ''' <summary>
    ''' Normalizes an amount written with dots for thousands and a comma for decimals. Dots are
    ''' removed, the comma becomes a dot and a "$ " prefix is dropped, so "$ 1.234,5" gives
    ''' "1234.5". A dot used as the decimal mark is lost, so "12.5" becomes "125".
    ''' </summary>
    Function vlrF(ByVal v As String) As String
        Dim valor As String
        valor = Replace(Replace(Replace(v, ".", ""), ",", "."), "$ ", "")
        Return valor
    End Function
    ''' <summary>
    ''' Normalizes an amount written with commas for thousands. The first Replace removes every
    ''' comma, so the second finds none and dots survive as decimal marks; "$ 1,250.5" gives
    ''' "1250.5".
    ''' </summary>
    Function vlrF2(ByVal v As String) As String
        Dim valor As String
        valor = Replace(Replace(Replace(v, ",", ""), ",", "."), "$ ", "")
        Return valor
    End Function
End Class
