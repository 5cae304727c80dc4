' Stand-in for the DTE service's PDF rendering (the service can't be had): a plain PDF (Helvetica text, A4 pages)
' holding the document's own data, its stamp and its states.

Friend Module Pdf
    Private Const LineasPorPagina As Integer = 52

    Friend Function Documento(ByVal r As Registro) As Byte()
        Dim lineas As New List(Of String)
        lineas.Add(Nombre(r.Tipo).ToUpperInvariant() & "  N° " & r.Folio)
        lineas.Add("")
        lineas.Add("Emisor: " & r.RznSoc & "  RUT " & r.RUTEmisor)
        lineas.Add("Giro: " & r.Dato("Emisor", "GiroEmis") & r.Dato("Emisor", "GiroEmisor"))
        lineas.Add("Dirección: " & Une(r.Dato("Emisor", "DirOrigen"), r.Dato("Emisor", "CmnaOrigen"), r.Dato("Emisor", "CiudadOrigen")))
        lineas.Add("Fecha de emisión: " & r.Dato("IdDoc", "FchEmis") & If(r.Dato("IdDoc", "FchVenc") = "", "", "   Vencimiento: " & r.Dato("IdDoc", "FchVenc")))
        lineas.Add("")
        lineas.Add("Receptor: " & r.Dato("Receptor", "RznSocRecep") & "  RUT " & r.RUTRecep)
        lineas.Add("Giro: " & r.Dato("Receptor", "GiroRecep"))
        lineas.Add("Dirección: " & Une(r.Dato("Receptor", "DirRecep"), r.Dato("Receptor", "CmnaRecep"), r.Dato("Receptor", "CiudadRecep")))
        lineas.Add("")
        lineas.Add("Detalle:")
        For Each d As XmlNode In r.Nodos("Detalle")
            lineas.Add("  " & Registro.Hijo(d, "NroLinDet") & ". " & Registro.Hijo(d, "NmbItem") & "   " & Registro.Hijo(d, "QtyItem") & " x " & Registro.Hijo(d, "PrcItem") &
                       " = " & Registro.Hijo(d, "MontoItem") & If(Registro.Hijo(d, "IndExe") = "", "", "  (ind. exención " & Registro.Hijo(d, "IndExe") & ")"))
        Next
        If r.Nodos("Referencia").Count > 0 Then
            lineas.Add("Referencias:")
            For Each ref As XmlNode In r.Nodos("Referencia")
                lineas.Add("  " & Nombre(CInt(Registro.Monto(Registro.Hijo(ref, "TpoDocRef")))) & " N° " & Registro.Hijo(ref, "FolioRef") & " del " & Registro.Hijo(ref, "FchRef") & "  " & Registro.Hijo(ref, "RazonRef"))
            Next
        End If
        lineas.Add("")
        For Each total As String In {"MntNeto", "MntExe", "IVA", "MontoNF", "MntTotal", "VlrPagar"}
            If r.Dato("Totales", total) <> "" Then lineas.Add(total & ": " & r.Dato("Totales", total))
        Next
        For Each campo As XmlNode In r.Nodos("campoString")
            lineas.Add(CType(campo, XmlElement).GetAttribute("name") & ": " & campo.InnerText)
        Next
        lineas.Add("")
        lineas.Add("Timbre electrónico: " & String.Join(" ", r.TED.SelectSingleNode("DD").ChildNodes.Cast(Of XmlNode).Select(Function(n) n.Name & "=" & n.InnerText)))
        lineas.Add("Estado SII: " & r.EstadoFiscal & "   Respuestas comerciales: " & r.Respuestas.ChildNodes.Count)
        Return Escribir(lineas)
    End Function

    Private Function Une(ParamArray partes As String()) As String
        Return String.Join(", ", partes.Where(Function(p) p <> ""))
    End Function

    Private Function Nombre(ByVal tipo As Integer) As String
        Select Case tipo
            Case 33 : Return "Factura electrónica"
            Case 34 : Return "Factura no afecta o exenta electrónica"
            Case 39 : Return "Boleta electrónica"
            Case 41 : Return "Boleta exenta electrónica"
            Case 43 : Return "Liquidación factura electrónica"
            Case 46 : Return "Factura de compra electrónica"
            Case 52 : Return "Guía de despacho electrónica"
            Case 56 : Return "Nota de débito electrónica"
            Case 61 : Return "Nota de crédito electrónica"
            Case 110 : Return "Factura de exportación electrónica"
            Case 111 : Return "Nota de débito de exportación electrónica"
            Case 112 : Return "Nota de crédito de exportación electrónica"
        End Select
        Return "Documento tipo " & tipo
    End Function

    ''' <summary>A PDF with the lines as text, LineasPorPagina to a page.</summary>
    Private Function Escribir(ByVal lineas As List(Of String)) As Byte()
        Dim latin1 As Encoding = Encoding.GetEncoding(28591)
        Dim paginas As Integer = Math.Max(1, CInt(Math.Ceiling(lineas.Count / CDbl(LineasPorPagina))))
        Dim objetos As New List(Of String)
        ' 1 catalog, 2 page tree, 3 font, then a page and its content for each page.
        objetos.Add("<< /Type /Catalog /Pages 2 0 R >>")
        objetos.Add("<< /Type /Pages /Kids [" & String.Join(" ", Enumerable.Range(0, paginas).Select(Function(p) (4 + 2 * p) & " 0 R")) & "] /Count " & paginas & " >>")
        objetos.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>")
        For p As Integer = 0 To paginas - 1
            Dim texto As New StringBuilder("BT /F1 10 Tf 14 TL 40 800 Td" & vbLf)
            For Each linea As String In lineas.Skip(p * LineasPorPagina).Take(LineasPorPagina)
                texto.Append("(" & linea.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") Tj T*" & vbLf)
            Next
            texto.Append("ET")
            objetos.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + 2 * p) & " 0 R >>")
            objetos.Add("<< /Length " & latin1.GetByteCount(texto.ToString()) & " >>" & vbLf & "stream" & vbLf & texto.ToString() & vbLf & "endstream")
        Next
        Using salida As New MemoryStream()
            Dim escribe As Action(Of String) = Sub(s)
                                                   Dim bytes As Byte() = latin1.GetBytes(s)
                                                   salida.Write(bytes, 0, bytes.Length)
                                               End Sub
            escribe("%PDF-1.4" & vbLf)
            Dim posiciones As New List(Of Long)
            For i As Integer = 0 To objetos.Count - 1
                posiciones.Add(salida.Position)
                escribe((i + 1) & " 0 obj" & vbLf & objetos(i) & vbLf & "endobj" & vbLf)
            Next
            Dim xref As Long = salida.Position
            escribe("xref" & vbLf & "0 " & (objetos.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each posicion As Long In posiciones
                escribe(posicion.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            escribe("trailer" & vbLf & "<< /Size " & (objetos.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            Return salida.ToArray()
        End Using
    End Function
End Module
