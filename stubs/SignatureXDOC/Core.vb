' Stand-in for the document signing service (the service can't be had). ConvertDocument turns the text document
' the facturador writes ("Campo : valor" lines, "D|" detail lines, "Ref|" reference lines, all fixed-width) into a
' DTE (sii:DTE, namespace http://www.sii.cl/SiiDte) with the next folio for its issuer and type and its stamp (TED:
' RE, TD, F, FE, RR, RSR, MNT, IT1, TSTED, unqualified), kept as <RUT>_<type>_<folio>.xml in the folder named by the
' appSettings key SignatureXDOC.Store (a relative path is taken from the application's base directory).
' The answer is <Resultado> with HasError, TextData (the DTE inside <DocumentoFirmado>, as text) and Description.

Imports System.Configuration
Imports System.Text.RegularExpressions

Public Class Core
    Private Const SiiDte As String = "http://www.sii.cl/SiiDte"
    Private Shared ReadOnly Candado As New Object()
    Private Shared ReadOnly Tipos As Integer() = {33, 34, 39, 41, 43, 46, 52, 56, 61, 110, 111, 112}

    Public Function ConvertDocument(ByVal area As String, ByVal claveArea As String, ByVal tipoDte As String, ByVal texto As String) As String
        Dim campos As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim lineas As New List(Of String())
        Dim referencias As New List(Of String())
        For Each linea As String In If(texto, "").Split({vbCrLf, vbLf}, StringSplitOptions.None)
            If linea.StartsWith("D|") Then
                Dim d As String() = linea.Split("|"c)
                If d.Length > 10 AndAlso d(3).Trim() <> "" Then lineas.Add(d.Select(Function(x) x.Trim()).ToArray())
            ElseIf linea.StartsWith("Ref|") Then
                Dim r As String() = linea.Split("|"c)
                If r.Length > 6 Then referencias.Add(r.Select(Function(x) x.Trim()).ToArray())
            ElseIf Not linea.StartsWith(".::.") AndAlso linea.IndexOf(":"c) > 0 Then
                Dim clave As String = linea.Substring(0, linea.IndexOf(":"c)).Trim()
                If Not campos.ContainsKey(clave) Then campos(clave) = linea.Substring(linea.IndexOf(":"c) + 1).Trim()
            End If
        Next
        Dim campo As Func(Of String, String) = Function(nombre) If(campos.ContainsKey(nombre), campos(nombre), "")

        Dim tipo As Integer
        Dim rutEmisor As String = campo("RutEmisor").Split(" "c)(0).ToUpperInvariant()
        Dim fecha As DateTime
        Dim falta As New List(Of String)
        If String.IsNullOrWhiteSpace(area) OrElse String.IsNullOrWhiteSpace(claveArea) Then falta.Add("área o clave de área")
        If Not Integer.TryParse(If(tipoDte, "").Trim(), tipo) OrElse Not Tipos.Contains(tipo) Then falta.Add("tipo de documento")
        If Not Regex.IsMatch(rutEmisor, "^[0-9]+-([0-9]|K)$") Then falta.Add("RutEmisor")
        If campo("RutReceptor") = "" Then falta.Add("RutReceptor")
        If Not DateTime.TryParseExact(campo("FechaEmision"), {"dd-MM-yyyy", "yyyy-MM-dd"}, CultureInfo.InvariantCulture, DateTimeStyles.None, fecha) Then falta.Add("FechaEmision")
        If lineas.Count = 0 Then falta.Add("detalle")
        If campo("Total Documento") = "" Then falta.Add("Total Documento")
        Dim carpeta As String = ConfigurationManager.AppSettings("SignatureXDOC.Store")
        If String.IsNullOrEmpty(carpeta) Then falta.Add("almacenamiento del servicio (opción SignatureXDOC.Store)")
        If falta.Count > 0 Then Return Respuesta(True, "", "Documento no firmado, faltan datos: " & String.Join(", ", falta))

        If Not Path.IsPathRooted(carpeta) Then carpeta = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, carpeta)
        Directory.CreateDirectory(carpeta)
        Dim folio As Long = Guardar(carpeta, rutEmisor, tipo,
            Function(f) Construir(tipo, f, fecha, rutEmisor, campo, lineas, referencias))
        Dim dte As New XmlDocument()
        dte.Load(Path.Combine(carpeta, rutEmisor & "_" & tipo & "_" & folio & ".xml"))
        Return Respuesta(False, "<DocumentoFirmado>" & dte.DocumentElement.OuterXml & "</DocumentoFirmado>", "Documento firmado: tipo " & tipo & ", folio " & folio)
    End Function

    Private Shared Function Respuesta(ByVal hasError As Boolean, ByVal textData As String, ByVal description As String) As String
        Dim xml As New XmlDocument()
        Dim raiz As XmlElement = CType(xml.AppendChild(xml.CreateElement("Resultado")), XmlElement)
        raiz.AppendChild(xml.CreateElement("HasError")).InnerText = If(hasError, "true", "false")
        raiz.AppendChild(xml.CreateElement("TextData")).InnerText = textData
        raiz.AppendChild(xml.CreateElement("Description")).InnerText = description
        Return xml.OuterXml
    End Function

    ''' <summary>Writes the document under the next folio for the issuer and type (one more than the highest kept) and returns it.</summary>
    Private Shared Function Guardar(ByVal carpeta As String, ByVal rut As String, ByVal tipo As Integer, ByVal construir As Func(Of Long, XmlDocument)) As Long
        SyncLock Candado
            Dim folio As Long = 0
            For Each f As String In Directory.GetFiles(carpeta, rut & "_" & tipo & "_*.xml")
                Dim n As Long
                If Long.TryParse(Path.GetFileNameWithoutExtension(f).Substring(rut.Length + tipo.ToString().Length + 2), n) Then folio = Math.Max(folio, n)
            Next
            Do
                folio += 1
                Dim ruta As String = Path.Combine(carpeta, rut & "_" & tipo & "_" & folio & ".xml")
                Try
                    Using fs As New FileStream(ruta, FileMode.CreateNew)
                        construir(folio).Save(fs)
                    End Using
                    Return folio
                Catch ex As IOException When File.Exists(ruta)
                End Try
            Loop
        End SyncLock
    End Function

    Private Shared Function Construir(ByVal tipo As Integer, ByVal folio As Long, ByVal fecha As DateTime, ByVal rutEmisor As String, ByVal campo As Func(Of String, String), ByVal lineas As List(Of String()), ByVal referencias As List(Of String())) As XmlDocument
        Dim xml As New XmlDocument()
        Dim nuevo As Func(Of XmlNode, String, XmlElement) = Function(padre, nombre) CType(padre.AppendChild(xml.CreateElement("sii", nombre, SiiDte)), XmlElement)
        Dim valor As Action(Of XmlNode, String, String) = Sub(padre, nombre, texto)
                                                              If texto <> "" Then nuevo(padre, nombre).InnerText = texto
                                                          End Sub
        Dim dte As XmlElement = nuevo(xml, "DTE")
        dte.SetAttribute("version", "1.0")
        Dim documento As XmlElement = nuevo(dte, "Documento")
        documento.SetAttribute("ID", "T" & tipo & "F" & folio)
        Dim encabezado As XmlElement = nuevo(documento, "Encabezado")
        Dim idDoc As XmlElement = nuevo(encabezado, "IdDoc")
        valor(idDoc, "TipoDTE", tipo.ToString())
        valor(idDoc, "Folio", folio.ToString())
        valor(idDoc, "FchEmis", fecha.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture))
        valor(idDoc, "IndTraslado", campo("IndTraslado"))
        valor(idDoc, "IndServicio", campo("IndServicio"))
        valor(idDoc, "FmaPago", campo("FormaPago"))
        Dim vencimiento As DateTime
        If DateTime.TryParseExact(campo("FechaVencimiento"), {"dd-MM-yyyy", "yyyy-MM-dd"}, CultureInfo.InvariantCulture, DateTimeStyles.None, vencimiento) Then
            valor(idDoc, "FchVenc", vencimiento.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture))
        End If
        Dim emisor As XmlElement = nuevo(encabezado, "Emisor")
        valor(emisor, "RUTEmisor", rutEmisor)
        valor(emisor, "RznSoc", campo("Razon Social Emisor"))
        valor(emisor, "GiroEmis", campo("Giro Emisor"))
        valor(emisor, "Acteco", campo("acteco"))
        valor(emisor, "DirOrigen", campo("Direccion Emisor"))
        valor(emisor, "CmnaOrigen", campo("comuna emisor"))
        valor(emisor, "CiudadOrigen", campo("ciudad emisor"))
        Dim receptor As XmlElement = nuevo(encabezado, "Receptor")
        valor(receptor, "RUTRecep", campo("RutReceptor").ToUpperInvariant())
        valor(receptor, "RznSocRecep", campo("rzonSocRecep"))
        valor(receptor, "GiroRecep", campo("giroRecept"))
        valor(receptor, "Contacto", campo("Contacto"))
        valor(receptor, "DirRecep", campo("DirRecept"))
        valor(receptor, "CmnaRecep", campo("comuna"))
        valor(receptor, "CiudadRecep", campo("ciudad"))
        Dim totales As XmlElement = nuevo(encabezado, "Totales")
        valor(totales, "MntNeto", campo("Total Neto"))
        valor(totales, "MntExe", campo("total exento"))
        If campo("total Iva") <> "" AndAlso campo("total Iva") <> "0" Then valor(totales, "TasaIVA", "19")
        valor(totales, "IVA", campo("total Iva"))
        valor(totales, "MntTotal", campo("Total Documento"))
        valor(totales, "MontoNF", campo("total no facturable"))
        valor(totales, "VlrPagar", campo("Total a Pagar"))
        Dim n As Integer = 0
        For Each d As String() In lineas
            n += 1
            Dim detalle As XmlElement = nuevo(documento, "Detalle")
            valor(detalle, "NroLinDet", n.ToString())
            Dim codigo As XmlElement = nuevo(detalle, "CdgItem")
            valor(codigo, "TpoCodigo", "INT")
            valor(codigo, "VlrCodigo", If(d(2) <> "", d(2), n.ToString()))
            valor(detalle, "IndExe", If(d(1) Like "[1-6]", d(1), ""))
            valor(detalle, "NmbItem", d(3))
            valor(detalle, "DscItem", d(10))
            valor(detalle, "QtyItem", d(4))
            valor(detalle, "PrcItem", d(8))
            valor(detalle, "MontoItem", d(9))
        Next
        n = 0
        For Each r As String() In referencias
            n += 1
            Dim referencia As XmlElement = nuevo(documento, "Referencia")
            valor(referencia, "NroLinRef", n.ToString())
            valor(referencia, "TpoDocRef", r(1))
            valor(referencia, "IndGlobal", If(r(3) = "o" OrElse r(3) = "1", "1", ""))
            valor(referencia, "FolioRef", r(4))
            Dim fechaRef As DateTime
            If DateTime.TryParseExact(r(5), {"dd-MM-yyyy", "yyyy-MM-dd"}, CultureInfo.InvariantCulture, DateTimeStyles.None, fechaRef) Then
                valor(referencia, "FchRef", fechaRef.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture))
            End If
            valor(referencia, "CodRef", r(2))
            valor(referencia, "RazonRef", r(6))
        Next
        Dim ted As XmlElement = CType(documento.AppendChild(xml.CreateElement("TED")), XmlElement)
        ted.SetAttribute("version", "1.0")
        Dim dd As XmlNode = ted.AppendChild(xml.CreateElement("DD"))
        For Each par As String() In {
                New String() {"RE", rutEmisor}, New String() {"TD", tipo.ToString()}, New String() {"F", folio.ToString()},
                New String() {"FE", fecha.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)},
                New String() {"RR", campo("RutReceptor").ToUpperInvariant()}, New String() {"RSR", Corta(campo("rzonSocRecep"), 40)},
                New String() {"MNT", campo("Total Documento")}, New String() {"IT1", Corta(lineas(0)(3), 40)},
                New String() {"TSTED", DateTime.Now.ToString("yyyy-MM-dd'T'HH:mm:ss", CultureInfo.InvariantCulture)}}
            dd.AppendChild(xml.CreateElement(par(0))).InnerText = par(1)
        Next
        valor(documento, "TmstFirma", DateTime.Now.ToString("yyyy-MM-dd'T'HH:mm:ss", CultureInfo.InvariantCulture))
        Return xml
    End Function

    Private Shared Function Corta(ByVal texto As String, ByVal largo As Integer) As String
        Return If(texto.Length > largo, texto.Substring(0, largo), texto)
    End Function
End Class
