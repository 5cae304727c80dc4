' Stand-in for the enums and result classes of the DTE service client (the service can't be had).

Public Enum Ambiente
    Produccion
    Certificacion
    Simulacion
    Test
End Enum

Public Enum GrupoBusqueda
    Emisor
    Receptor
    Emitido
    Recibido
    Emitidos
    Recibidos
End Enum

''' <summary>Document types; each member's value is its SII code.</summary>
Public Enum TipoDocumento
    Factura_Electronica = 33
    Factura_No_Afecta_o_Exenta_Electronica = 34
    Boleta_Electronica = 39
    Factura_de_Compra_Electronica = 46
    Guia_de_Despacho_Electronica = 52
    Nota_de_Debito_Electronica = 56
    Nota_de_Credito_Electronica = 61
    Factura_Exportacion_Electronica = 110
    Nota_de_Debito_Exportacion_Electronica = 111
    Nota_de_Credito_Exportacion_Electronica = 112
    Item33 = 33
    Item34 = 34
    Item39 = 39
    Item41 = 41
    Item43 = 43
    Item46 = 46
    Item52 = 52
    Item56 = 56
    Item61 = 61
    Item110 = 110
    Item111 = 111
    Item112 = 112
End Enum

Public Enum TipoPdf417
    Estandar
End Enum

Public Enum EstadoResultado
    OK = 0
    Exito = 0
    [Error] = 1
End Enum

Public Enum TipoRespuestaComercial
    DocumentoRecibidoSatisfactoriamente
    DocumentoRechazado
End Enum

Public Class ResultadoServicio
    Public Property Estado As EstadoResultado
    Public Property Descripcion As String = ""

    Friend Shared Function Exito() As ResultadoServicio
        Return New ResultadoServicio With {.Estado = EstadoResultado.OK, .Descripcion = "OK"}
    End Function

    Friend Shared Function Falla(ByVal descripcion As String) As ResultadoServicio
        Return New ResultadoServicio With {.Estado = EstadoResultado.Error, .Descripcion = descripcion}
    End Function
End Class

Public Class ResultadoEnvioDte
    Public Property ResultadoServicio As ResultadoServicio
    ''' <summary>The stamp (TED) of the document as XML text.</summary>
    Public Property TED As String = ""
End Class

Public Class ResultadoEnvioBoleta
    Public Property ResultadoServicio As ResultadoServicio
    Public Property TED As String = ""
End Class

Public Class ResultadoSeguimiento
    Public Property ResultadoServicio As ResultadoServicio
    ''' <summary>&lt;Tracking&gt; with one &lt;EstadoTrack&gt; (Fecha, Codigo, Estado, Descripcion) per event.</summary>
    Public Property Datos As String = ""
End Class

Public Class ResultadoConsultarEstadoComercial
    Public Property ResultadoServicio As ResultadoServicio
    ''' <summary>The commercial answer(s) as XML, "" while the document has none.</summary>
    Public Property ACKXml As String = ""
End Class

Public Class ResultadoEstadoFiscal
    Public Property ResultadoServicio As ResultadoServicio
    ''' <summary>"0" approved, "1" sent, "2" approved with objections, "9" rejected.</summary>
    Public Property Estado As String = ""
End Class

Public Class ResultadoRecuperarPdf
    Public Property ResultadoServicio As ResultadoServicio
    Public Property Datos As Byte()
End Class

Public Class ResultadoDocumentos
    Public Property ResultadoServicio As ResultadoServicio
    Public Property TotalDocumentos As Integer
    Public Property TotalPages As Integer
    Public Property ResumenDtes As New List(Of ResumenDTE)
End Class

''' <summary>One document found by BuscarDocumentos; the states are "Indefinido", "No", "Si", "Con reparos" or "Espera Acuse Recibo".</summary>
Public Class ResumenDTE
    Public Property TipoDTE As Integer
    Public Property Folio As Long
    Public Property FchEmis As DateTime
    Public Property FchVenc As String = ""
    Public Property RUTEmisor As String = ""
    Public Property RznSoc As String = ""
    Public Property RUTRecep As String = ""
    Public Property RznSocRecep As String = ""
    Public Property MntTotal As Decimal
    Public Property MntNeto As Decimal
    Public Property MntExe As Decimal
    Public Property IVA As Decimal
    Public Property AutorizadoSII As String = "Indefinido"
    Public Property Distribuido As String = "Indefinido"
    Public Property Recibido As String = "Indefinido"
    Public Property Aprobado As String = "Indefinido"
    Public Property Anulado As String = "Indefinido"
End Class
