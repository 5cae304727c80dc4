''' <summary>
''' Turns numeric code strings into display labels of the form "code: description" for document
''' types, reference types, payment forms and transfer indicators, and passes a company-name value
''' straight through. Each function matches its argument against a fixed set of string literals and,
''' on a match, overwrites the by-value parameter with the label before returning it. Matching is on
''' the exact string, so "033" or " 33" match no case and come back unchanged. The functions share
''' no state and can be called in any order.
''' </summary>
Public Module Bll_traductor

    ''' <summary>
    ''' Only the local copy of the parameter is reassigned, so the caller's variable keeps its
    ''' value; for example "33" returns "33: Factura Electrónica".
    ''' </summary>
    Public Function ObtieneTipoDTE(ByVal DTE As String) As String
        ' Cases are exact string matches listed in no numeric order, and the first matching Case
        ' wins. Adding a code means adding one Case with a value not already listed.
        Select Case DTE
            Case "30"
                DTE = "30: factura"
            Case "32"
                DTE = "32: factura de venta bienes y servicios no afectos o exentos de IVA"
            Case "35"
                DTE = "35: Boleta"
            Case "38"
                DTE = "38: Boleta(exenta)"
            Case "45"
                DTE = "45: factura de compra"
            Case "55"
                DTE = "55: nota de débito"
            Case "60"
                DTE = "60: nota de crédito"
            Case "103"
                DTE = "103 : Liquidación "
            Case "40"
                DTE = "40: Liquidación(Factura)"
            Case "43"
                DTE = "43: Liquidación-Factura Electrónica"
            Case "33"
                DTE = "33: Factura Electrónica"
            Case "34"
                DTE = "34: Factura No Afecta o Exenta Electrónica"
            Case "39"
                DTE = "39: Boleta Electrónica"
            Case "41"
                DTE = "41: Boleta Exenta Electrónica"
            Case "46"
                DTE = "46: Factura de Compra Electrónica"
            Case "48"
                DTE = "48: Comprobante de Pago"
            Case "56"
                DTE = "56: Nota de Débito Electrónica"
            Case "61"
                DTE = "61: Nota de Crédito Electrónica"
            Case "50"
                DTE = "50: Guía de Despacho."
            Case "52"
                DTE = "52: Guía de Despacho Electrónica"
            Case "110"
                DTE = "110: Factura de Exportación Electrónica"
            Case "111"
                DTE = "111: Nota de Débito de Exportación Electrónica"
            Case "112"
                DTE = "112: Nota de Crédito de Exportación Electrónica"
            Case "801"
                DTE = "801: Orden de Compra / HES"
            Case "802"
                DTE = "802: Nota de pedido"
            Case "803"
                ' These labels have leading and trailing spaces, so code that compares or trims
                ' labels must allow for them.
                DTE = " 803 : Contrato "
            Case "804"
                DTE = " 804 : Resolución "
            Case "805"
                DTE = "805: Proceso(ChileCompra)"
            Case "806"
                DTE = "806: Ficha(ChileCompra)"
            Case "807"
                DTE = " 807 : DUS "
            Case "808"
                DTE = "808: B/L (Conocimiento de embarque)"
            Case "809"
                DTE = "809: AWB (Air Will Bill)"
            Case "810"
                DTE = "810: MIC/DTA"
            Case "811"
                DTE = "811: Carta de Porte"
            Case "812"
                DTE = "812: Resolución del SNA donde califica Servicios de Exportación"
            Case "813"
                DTE = " 813 : Pasaporte "
            Case "814"
                DTE = "814: Certificado de Depósito Bolsa Prod. Chile"
            Case "815"
                DTE = "815: Vale de Prenda Bolsa Prod. Chile"

        End Select
        ' Unlisted codes such as "999" or an empty string fall through the Select and are returned
        ' as given; Nothing also matches no case and is returned as Nothing.
        Return DTE
    End Function
    ''' <summary>
    ''' Follows the same pattern for reference codes, where only "1", "2" and "3" are mapped.
    ''' </summary>
    Public Function ObtieneTipoREF(ByVal REF As String) As String
        Select Case REF
            Case "1"
                REF = "1: Anula Documento de Referencia"
            Case "2"
                REF = "2: Corrige Texto Documento de Referencia"
            Case "3"
                REF = "3: Corrige(montos)"
        End Select
        Return REF
    End Function
    ''' <summary>
    ''' Payment-form codes "1" to "3" become labels, and any other value is returned unchanged.
    ''' </summary>
    Public Function ObtieneTipoFP(ByVal FP As String) As String
        Select Case FP
            Case "1"
                FP = "1: Contado"
            Case "2"
                FP = "2: Crédito"
            Case "3"
                FP = "3: Sin Costo (entrega Gratuita)"
        End Select
        Return FP
    End Function
    ''' <summary>
    ''' These labels use " - " as the separator instead of ": ". "10" is compared as a whole string,
    ''' so it never matches the "1" case.
    ''' </summary>
    Public Function ObtieneTipoIndT(ByVal IndT As String) As String
        Select Case IndT
            Case "1"
                IndT = "1 - Operación constituye venta"
            Case "2"
                IndT = "2 - Ventas por efectuar"
            Case "3"
                IndT = "3 - Consignaciones"
            Case "4"
                IndT = "4 - Entrega gratuita"
            Case "5"
                IndT = "5 - Traslados internos"
            Case "6"
                IndT = "6 - Otros traslados no venta"
            Case "7"
                IndT = "7 - Guía de devolución"
            Case "8"
                IndT = "8 - Traslado para exportación. (no venta)"
            Case "9"
                IndT = "9 - Venta para exportación"
            Case "10"
                IndT = "10 - Traslados no constituye venta"
        End Select
        Return IndT
    End Function

    ''' <summary>
    ''' No lookup is done here; the input is returned exactly as received.
    ''' </summary>
    Public Function ObtieneRznSocial(ByVal RznSocial As String) As String
        Return RznSocial
    End Function

End Module
