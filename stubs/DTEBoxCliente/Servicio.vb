' Stand-in for the DTE service client (the service can't be had). Nothing goes over a network: the service's work
' is done here on the documents kept in the store (Almacen.vb). A document is sent with its folio 1 and the service
' gives it the next folio for its issuer and type, stamps it (TED: RE, TD, F, FE, RR, RSR, MNT, IT1, TSTED), and
' checks its amounts: taxed lines against MntNeto, exempt lines against MntExe and IVA against TasaIVA; a document
' that adds up is approved (fiscal state "0"), one that does not is approved with objections ("2"), both noted in
' its tracking. A document lacking required data, or sent without a service address or key, is refused.
' A stored document is found by its issuer's RUT, type and folio, whatever the GrupoBusqueda.
' EnviarRespuestaComercial: rutRecep is the document's receiver (who answers), rutEnv its issuer.

Imports System.Text.RegularExpressions

Public Class Servicio
    Private ReadOnly _url As String
    Private ReadOnly _llave As String

    Public Sub New(ByVal url As String, ByVal llave As String)
        _url = url
        _llave = llave
    End Sub

    Public Function EnviarDocumento(ByVal documento As DocumentoDTE.SiiDte.DTEDefType, ByVal ambiente As Ambiente, ByVal fechaResolucion As DateTime, ByVal nroResolucion As Integer, ByVal tipoPdf As TipoPdf417, ByVal conDus As Boolean) As ResultadoEnvioDte
        Dim ted As String = ""
        Dim estado As ResultadoServicio = Recibir(AddressOf documento.ToXml, ambiente, nroResolucion, ted)
        Return New ResultadoEnvioDte With {.ResultadoServicio = estado, .TED = ted}
    End Function

    Public Function EnviarDocumento(ByVal documento As DocumentoBoleta.SiiDte.BOLETADefType, ByVal ambiente As Ambiente, ByVal fechaResolucion As DateTime, ByVal nroResolucion As Integer, ByVal tipoPdf As TipoPdf417, ByVal conDus As Boolean) As ResultadoEnvioBoleta
        Dim ted As String = ""
        Dim estado As ResultadoServicio = Recibir(AddressOf documento.ToXml, ambiente, nroResolucion, ted)
        Return New ResultadoEnvioBoleta With {.ResultadoServicio = estado, .TED = ted}
    End Function

    Public Function ObtenerTracking(ByVal ambiente As Ambiente, ByVal grupo As GrupoBusqueda, ByVal rut As String, ByVal tipo As TipoDocumento, ByVal folio As Long) As ResultadoSeguimiento
        Dim registro As Registro = Nothing
        Dim estado As ResultadoServicio = Buscar(ambiente, rut, tipo, folio, registro)
        Return New ResultadoSeguimiento With {.ResultadoServicio = estado, .Datos = If(registro Is Nothing, "", registro.Tracking.OuterXml)}
    End Function

    Public Function EstadoFiscal(ByVal ambiente As Ambiente, ByVal grupo As GrupoBusqueda, ByVal rut As String, ByVal tipo As TipoDocumento, ByVal folio As Long) As ResultadoEstadoFiscal
        Dim registro As Registro = Nothing
        Dim estado As ResultadoServicio = Buscar(ambiente, rut, tipo, folio, registro)
        Return New ResultadoEstadoFiscal With {.ResultadoServicio = estado, .Estado = If(registro Is Nothing, "", registro.EstadoFiscal)}
    End Function

    ''' <summary>ACKXml: the latest commercial answer (RespuestaComercial), or all of them (RespuestasComerciales) with incluyeTraza; "" when there is none.</summary>
    Public Function EstadoComercialDocumento(ByVal ambiente As Ambiente, ByVal grupo As GrupoBusqueda, ByVal rut As String, ByVal tipo As TipoDocumento, ByVal folio As Long, ByVal incluyeTraza As Boolean) As ResultadoConsultarEstadoComercial
        Dim registro As Registro = Nothing
        Dim estado As ResultadoServicio = Buscar(ambiente, rut, tipo, folio, registro)
        Dim ack As String = ""
        If registro IsNot Nothing AndAlso registro.Respuestas.HasChildNodes Then
            ack = If(incluyeTraza, registro.Respuestas.OuterXml, registro.Respuestas.LastChild.OuterXml)
        End If
        Return New ResultadoConsultarEstadoComercial With {.ResultadoServicio = estado, .ACKXml = ack}
    End Function

    Public Function RecuperarPdf(ByVal ambiente As Ambiente, ByVal grupo As GrupoBusqueda, ByVal rut As String, ByVal tipo As TipoDocumento, ByVal folio As Long) As ResultadoRecuperarPdf
        Dim registro As Registro = Nothing
        Dim estado As ResultadoServicio = Buscar(ambiente, rut, tipo, folio, registro)
        Return New ResultadoRecuperarPdf With {.ResultadoServicio = estado, .Datos = If(registro Is Nothing, Nothing, Pdf.Documento(registro))}
    End Function

    Public Function EnviarRespuestaComercial(ByVal ambiente As Ambiente, ByVal rutRecep As String, ByVal tipo As TipoDocumento, ByVal folio As Long, ByVal nombre As String, ByVal fecha As String, ByVal codigo As String, ByVal rutEnv As String, ByVal respuesta As TipoRespuestaComercial) As ResultadoServicio
        Dim registro As Registro = Nothing
        Dim estado As ResultadoServicio = Buscar(ambiente, rutEnv, tipo, folio, registro)
        If registro Is Nothing Then Return estado
        If registro.RUTRecep <> If(rutRecep, "").Trim().ToUpperInvariant() Then
            Return ResultadoServicio.Falla("El documento no fue emitido al RUT " & rutRecep)
        End If
        Dim aceptado As Boolean = (respuesta = TipoRespuestaComercial.DocumentoRecibidoSatisfactoriamente)
        Dim xml As XmlDocument = registro.Xml
        Dim r As XmlElement = CType(registro.Respuestas.AppendChild(xml.CreateElement("RespuestaComercial")), XmlElement)
        r.AppendChild(xml.CreateElement("Estado")).InnerText = If(aceptado, "Aceptado", "Rechazado")
        r.AppendChild(xml.CreateElement("RUTResponde")).InnerText = registro.RUTRecep
        r.AppendChild(xml.CreateElement("Nombre")).InnerText = If(nombre, "")
        r.AppendChild(xml.CreateElement("Fecha")).InnerText = If(fecha, "")
        r.AppendChild(xml.CreateElement("Codigo")).InnerText = If(codigo, "")
        registro.Evento(If(aceptado, "ACD", "RCD"), If(aceptado, "Aceptado comercialmente", "Rechazado comercialmente"), "Respuesta de " & registro.RUTRecep & If(String.IsNullOrEmpty(nombre), "", " (" & nombre & ")"))
        Almacen.Actualizar(registro)
        Return ResultadoServicio.Exito()
    End Function

    ''' <summary>
    ''' The stored documents matching the query, a page at a time (page from 0). The query is clauses joined by AND,
    ''' each Campo:valor, Campo:[valor] or Campo:[desde TO hasta] ("*" leaves a bound open), the fields those of ResumenDTE.
    ''' </summary>
    Public Function BuscarDocumentos(ByVal ambiente As Ambiente, ByVal grupo As GrupoBusqueda, ByVal query As String, ByVal pagina As Integer, ByVal tamano As Integer) As ResultadoDocumentos
        Dim resultado As New ResultadoDocumentos With {.ResultadoServicio = ResultadoServicio.Exito()}
        Dim carpeta As String = Nothing
        Dim falla As String = Conexion(ambiente, carpeta)
        Dim filtros As New List(Of Func(Of ResumenDTE, Boolean))
        If falla Is Nothing Then falla = ArmaFiltros(query, filtros)
        If falla Is Nothing AndAlso tamano <= 0 Then falla = "El tamaño de página debe ser mayor que cero"
        If falla IsNot Nothing Then
            resultado.ResultadoServicio = ResultadoServicio.Falla(falla)
            Return resultado
        End If
        Dim registros As List(Of Registro) = Almacen.Todos(carpeta)
        Dim hallados As List(Of ResumenDTE) = registros.Select(Function(r) Resumen(r, registros)).Where(Function(d) filtros.All(Function(f) f(d))) _
            .OrderBy(Function(d) d.FchEmis).ThenBy(Function(d) d.RUTEmisor).ThenBy(Function(d) d.TipoDTE).ThenBy(Function(d) d.Folio).ToList()
        resultado.TotalDocumentos = hallados.Count
        resultado.TotalPages = CInt(Math.Ceiling(hallados.Count / CDbl(tamano)))
        resultado.ResumenDtes = hallados.Skip(pagina * tamano).Take(tamano).ToList()
        Return resultado
    End Function

    ''' <summary>Nothing when the service can be reached (an address and a key, and the store set), else why not.</summary>
    Private Function Conexion(ByVal ambiente As Ambiente, ByRef carpeta As String) As String
        Dim uri As Uri = Nothing
        If Not System.Uri.TryCreate(_url, UriKind.Absolute, uri) OrElse uri.Host = "" Then Return "No se pudo conectar con el servicio: dirección no válida (" & _url & ")"
        If String.IsNullOrEmpty(_llave) OrElse _llave.Trim() = "" Then Return "Llave de integración no informada"
        carpeta = Almacen.Carpeta(ambiente)
        If carpeta Is Nothing Then Return "El servicio no tiene almacenamiento (falta la opción DTEBoxCliente.Store)"
        Return Nothing
    End Function

    Private Function Buscar(ByVal ambiente As Ambiente, ByVal rut As String, ByVal tipo As TipoDocumento, ByVal folio As Long, ByRef registro As Registro) As ResultadoServicio
        Dim carpeta As String = Nothing
        Dim falla As String = Conexion(ambiente, carpeta)
        If falla IsNot Nothing Then Return ResultadoServicio.Falla(falla)
        registro = Almacen.Abrir(carpeta, rut, CInt(tipo), folio)
        If registro Is Nothing Then Return ResultadoServicio.Falla("Documento no encontrado: tipo " & CInt(tipo) & ", folio " & folio & ", emisor " & rut)
        Return ResultadoServicio.Exito()
    End Function

    Private Function Recibir(ByVal escribir As Func(Of String), ByVal ambiente As Ambiente, ByVal nroResolucion As Integer, ByRef ted As String) As ResultadoServicio
        Dim carpeta As String = Nothing
        Dim falla As String = Conexion(ambiente, carpeta)
        If falla IsNot Nothing Then Return ResultadoServicio.Falla(falla)
        Dim documento As New XmlDocument()
        Try
            documento.LoadXml(escribir())
        Catch ex As Exception
            Return ResultadoServicio.Falla("El documento no pudo leerse: " & ex.Message)
        End Try
        Dim registro As Registro = Registro.Nuevo(documento)
        falla = Faltantes(registro, ambiente, nroResolucion)
        If falla IsNot Nothing Then Return ResultadoServicio.Falla("Documento rechazado: " & falla)

        Dim reparos As List(Of String) = BuscaReparos(registro)
        Dim folio As Long = Almacen.Guardar(carpeta, registro,
            Sub(f)
                registro.Tracking.RemoveAll()
                registro.Evento("REC", "Recibido", "Documento recibido por el servicio")
                registro.Xml.SelectSingleNode("/Registro/Contenido//*[local-name()='IdDoc']/*[local-name()='Folio']").InnerText = f.ToString()
                Timbrar(registro)
                registro.Evento("TMB", "Timbrado", "Folio " & f & " asignado y timbre generado")
                registro.EstadoFiscal = If(reparos.Count = 0, "0", "2")
                registro.Evento(If(reparos.Count = 0, "EPR", "RPR"), If(reparos.Count = 0, "Aceptado", "Aceptado con reparos"),
                                If(reparos.Count = 0, "Montos del documento cuadrados", String.Join("; ", reparos)))
            End Sub)
        ted = registro.TED.OuterXml
        Return ResultadoServicio.Exito()
    End Function

    ''' <summary>What required data the document lacks, or Nothing.</summary>
    Private Shared Function Faltantes(ByVal r As Registro, ByVal ambiente As Ambiente, ByVal nroResolucion As Integer) As String
        Dim falta As New List(Of String)
        If Not [Enum].IsDefined(GetType(TipoDocumento), r.Tipo) AndAlso r.Tipo <> 41 AndAlso r.Tipo <> 43 Then falta.Add("tipo de documento")
        If Not Regex.IsMatch(r.RUTEmisor, "^[0-9]+-([0-9]|K)$") Then falta.Add("RUT del emisor")
        If r.RznSoc = "" Then falta.Add("razón social del emisor")
        If r.RUTRecep = "" Then falta.Add("RUT del receptor")
        If r.Dato("IdDoc", "FchEmis") = "" OrElse r.Dato("IdDoc", "FchEmis").StartsWith("0001") Then falta.Add("fecha de emisión")
        If r.Nodos("Detalle").Count = 0 Then falta.Add("detalle")
        If r.Dato("Totales", "MntTotal") = "" Then falta.Add("monto total")
        If ambiente = Ambiente.Produccion AndAlso nroResolucion <= 0 Then falta.Add("número de resolución")
        If falta.Count = 0 Then Return Nothing
        Return "faltan datos obligatorios: " & String.Join(", ", falta)
    End Function

    ''' <summary>Where the amounts of a document with a net amount do not add up.</summary>
    Private Shared Function BuscaReparos(ByVal r As Registro) As List(Of String)
        Dim lista As New List(Of String)
        If r.Dato("Totales", "MntNeto") = "" Then Return lista
        Dim neto, exento As Decimal
        For Each linea As XmlNode In r.Nodos("Detalle")
            Select Case Registro.Hijo(linea, "IndExe")
                Case ""
                    neto += Registro.Monto(Registro.Hijo(linea, "MontoItem"))
                Case "1"
                    exento += Registro.Monto(Registro.Hijo(linea, "MontoItem"))
            End Select
        Next
        Dim mntNeto As Decimal = Registro.Monto(r.Dato("Totales", "MntNeto"))
        If neto <> mntNeto Then lista.Add("las líneas afectas suman " & neto & " y el neto es " & mntNeto)
        If r.Dato("Totales", "MntExe") <> "" AndAlso exento <> Registro.Monto(r.Dato("Totales", "MntExe")) Then
            lista.Add("las líneas exentas suman " & exento & " y el exento es " & Registro.Monto(r.Dato("Totales", "MntExe")))
        End If
        If r.Dato("Totales", "IVA") <> "" AndAlso r.Dato("Totales", "TasaIVA") <> "" Then
            Dim iva As Decimal = Math.Round(mntNeto * Registro.Monto(r.Dato("Totales", "TasaIVA")) / 100D, MidpointRounding.AwayFromZero)
            If iva <> Registro.Monto(r.Dato("Totales", "IVA")) Then lista.Add("el IVA debió ser " & iva)
        End If
        Return lista
    End Function

    ''' <summary>Writes the stamp (TED) of the document into its record.</summary>
    Private Shared Sub Timbrar(ByVal r As Registro)
        Dim xml As XmlDocument = r.Xml
        If r.TED IsNot Nothing Then xml.DocumentElement.RemoveChild(r.TED)
        Dim ted As XmlElement = CType(xml.DocumentElement.AppendChild(xml.CreateElement("TED")), XmlElement)
        ted.SetAttribute("version", "1.0")
        Dim dd As XmlNode = ted.AppendChild(xml.CreateElement("DD"))
        Dim primera As XmlNode = r.Nodos("Detalle").Item(0)
        For Each campo As String() In {
                New String() {"RE", r.RUTEmisor},
                New String() {"TD", r.Tipo.ToString()},
                New String() {"F", r.Folio.ToString()},
                New String() {"FE", r.Dato("IdDoc", "FchEmis")},
                New String() {"RR", r.RUTRecep},
                New String() {"RSR", Corta(r.Dato("Receptor", "RznSocRecep"), 40)},
                New String() {"MNT", r.Dato("Totales", "MntTotal")},
                New String() {"IT1", Corta(Registro.Hijo(primera, "NmbItem"), 40)},
                New String() {"TSTED", DateTime.Now.ToString("yyyy-MM-dd'T'HH:mm:ss", CultureInfo.InvariantCulture)}}
            dd.AppendChild(xml.CreateElement(campo(0))).InnerText = campo(1)
        Next
    End Sub

    Private Shared Function Corta(ByVal texto As String, ByVal largo As Integer) As String
        Return If(texto.Length > largo, texto.Substring(0, largo), texto)
    End Function

    Private Shared Function Resumen(ByVal r As Registro, ByVal todos As List(Of Registro)) As ResumenDTE
        Dim d As New ResumenDTE With {
            .TipoDTE = r.Tipo, .Folio = r.Folio, .FchVenc = r.Dato("IdDoc", "FchVenc"),
            .RUTEmisor = r.RUTEmisor, .RznSoc = r.RznSoc, .RUTRecep = r.RUTRecep, .RznSocRecep = r.Dato("Receptor", "RznSocRecep"),
            .MntTotal = Registro.Monto(r.Dato("Totales", "MntTotal")), .MntNeto = Registro.Monto(r.Dato("Totales", "MntNeto")),
            .MntExe = Registro.Monto(r.Dato("Totales", "MntExe")), .IVA = Registro.Monto(r.Dato("Totales", "IVA"))}
        DateTime.TryParseExact(r.Dato("IdDoc", "FchEmis"), "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, d.FchEmis)
        Select Case r.EstadoFiscal
            Case "0" : d.AutorizadoSII = "Si"
            Case "2" : d.AutorizadoSII = "Con reparos"
            Case "9" : d.AutorizadoSII = "No"
        End Select
        ' Boletas and export documents are not delivered to a receiver's mailbox.
        Dim distribuido As Boolean = d.TipoDTE <> 39 AndAlso d.TipoDTE <> 41 AndAlso d.TipoDTE < 110
        d.Distribuido = If(distribuido, "Si", "No")
        Dim ultima As XmlNode = r.Respuestas.LastChild
        d.Recibido = If(ultima IsNot Nothing, "Si", If(distribuido, "Espera Acuse Recibo", "No"))
        If ultima IsNot Nothing Then d.Aprobado = If(Registro.Hijo(ultima, "Estado") = "Aceptado", "Si", "No")
        d.Anulado = If(todos.Any(Function(nc) Anula(nc, r)), "Si", "No")
        Return d
    End Function

    ''' <summary>Whether nc is a credit note of the same issuer that voids (CodRef 1) the document r.</summary>
    Private Shared Function Anula(ByVal nc As Registro, ByVal r As Registro) As Boolean
        If (nc.Tipo <> 61 AndAlso nc.Tipo <> 112) OrElse nc.RUTEmisor <> r.RUTEmisor Then Return False
        For Each ref As XmlNode In nc.Nodos("Referencia")
            If Registro.Hijo(ref, "TpoDocRef") = r.Tipo.ToString() AndAlso Registro.Hijo(ref, "FolioRef") = r.Folio.ToString() AndAlso Registro.Hijo(ref, "CodRef") = "1" Then Return True
        Next
        Return False
    End Function

    ''' <summary>Turns the query into filters; returns why it can't, or Nothing.</summary>
    Private Shared Function ArmaFiltros(ByVal query As String, ByVal lista As List(Of Func(Of ResumenDTE, Boolean))) As String
        For Each clausula As String In Regex.Split(If(query, ""), "\s+AND\s+|^\s*AND\s+", RegexOptions.IgnoreCase)
            clausula = clausula.Trim()
            If clausula = "" Then Continue For
            Dim dos As Integer = clausula.IndexOf(":"c)
            If dos <= 0 Then Return "Cláusula de búsqueda no válida: " & clausula
            Dim propiedad As Reflection.PropertyInfo = GetType(ResumenDTE).GetProperty(clausula.Substring(0, dos).Trim(), Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase)
            If propiedad Is Nothing Then Return "Campo de búsqueda desconocido: " & clausula.Substring(0, dos)
            Dim valor As String = clausula.Substring(dos + 1).Trim()
            Dim desde As String = valor, hasta As String = valor
            If valor.StartsWith("[") AndAlso valor.EndsWith("]") Then
                Dim partes As String() = Regex.Split(valor.Substring(1, valor.Length - 2).Trim(), "\s+TO\s+", RegexOptions.IgnoreCase)
                desde = partes(0)
                hasta = partes(partes.Length - 1)
            End If
            Dim minimo As IComparable = Nothing, maximo As IComparable = Nothing
            If Not Cota(desde, propiedad.PropertyType, minimo) OrElse Not Cota(hasta, propiedad.PropertyType, maximo) Then
                Return "Valor no válido para " & propiedad.Name & ": " & valor
            End If
            lista.Add(Function(d)
                            Dim v As IComparable = Comparable(propiedad.GetValue(d, Nothing))
                            Return (minimo Is Nothing OrElse v.CompareTo(minimo) >= 0) AndAlso (maximo Is Nothing OrElse v.CompareTo(maximo) <= 0)
                        End Function)
        Next
        Return Nothing
    End Function

    Private Shared Function Comparable(ByVal valor As Object) As IComparable
        If TypeOf valor Is String Then Return CStr(valor).ToUpperInvariant()
        Return CType(valor, IComparable)
    End Function

    ''' <summary>A bound of a clause as a value of the field's type ("*" is Nothing: open).</summary>
    Private Shared Function Cota(ByVal texto As String, ByVal tipo As Type, ByRef resultado As IComparable) As Boolean
        texto = texto.Trim().Trim(""""c)
        resultado = Nothing
        If texto = "*" Then Return True
        If tipo Is GetType(DateTime) Then
            Dim fecha As DateTime
            If Not DateTime.TryParseExact(texto, {"yyyy-MM-dd", "dd-MM-yyyy", "dd/MM/yyyy", "yyyyMMdd"}, CultureInfo.InvariantCulture, DateTimeStyles.None, fecha) Then Return False
            resultado = fecha
        ElseIf tipo Is GetType(String) Then
            resultado = texto.ToUpperInvariant()
        Else
            Dim numero As Decimal
            If Not Decimal.TryParse(texto, NumberStyles.Number, CultureInfo.InvariantCulture, numero) Then Return False
            resultado = CType(Convert.ChangeType(numero, tipo, CultureInfo.InvariantCulture), IComparable)
        End If
        Return True
    End Function
End Class
