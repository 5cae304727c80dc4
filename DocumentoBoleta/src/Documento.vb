' Holds the body of a boleta: one mandatory Encabezado, built empty by Init, and a collection of
' Detalle lines that starts empty. Callers add lines to the read-only Detalle collection rather
' than replacing it. Clone rebuilds both parts, cloning the header and every line into the new
' instance's own collection.
Namespace SiiDte
    ''' <summary>
    ''' Represents BOLETADefType→Documento: the header and the detail lines (1 to 1000).
    ''' </summary>
    <XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Documento", "http://www.sii.cl/SiiDte", True, False, Conversions.ConversionType.None, Nothing, False)>
    Public Class Documento
        Inherits DocumentoBoleta.XmlCommonBase

        Protected m_Encabezado As Encabezado
        Protected m_Detalle As DocumentoBoleta.XmlObjectCollection(Of Detalle)

        Public Sub New()
            _elementName = "Documento"
            Init()
        End Sub

        Public Sub New(ByVal elementName As String)
            _elementName = elementName
            Init()
        End Sub

        Protected Overrides Sub Init()
            m_Encabezado = New Encabezado("Encabezado")
            ' The collection starts empty even though its lower bound is 1, so a freshly built
            ' document has no lines until the caller adds at least one.
            m_Detalle = New DocumentoBoleta.XmlObjectCollection(Of Detalle)("Detalle", "http://www.sii.cl/SiiDte", 1, 1000, False)
        End Sub

        Public Overrides Function Clone() As Object
            Dim newObject As New Documento(_elementName)
            newObject.m_Encabezado = CType(m_Encabezado.Clone(), Encabezado)
            ' Lines are cloned in order, so the copy keeps the same sequence of Detalle elements.
            For Each item As Detalle In m_Detalle
                newObject.m_Detalle.Add(CType(item.Clone(), Detalle))
            Next
            Return newObject
        End Function

        Protected Overrides ReadOnly Property TargetNamespace As String
            Get
                Return "http://www.sii.cl/SiiDte"
            End Get
        End Property

        <ElementInfoSeqClsMnd("Encabezado", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, GetType(Encabezado), False)>
        Public Property Encabezado As Encabezado
            Get
                Return m_Encabezado
            End Get
            Set(ByVal value As Encabezado)
                ' Nothing is refused because the header is mandatory, and SetElementName renames
                ' the assigned object so it is written as Encabezado.
                Throw_IfPropertyIsNull(value, "Encabezado")
                SetElementName(value, "Encabezado")
                m_Encabezado = value
            End Set
        End Property

        <ElementInfoSeqClsCol("Detalle", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)>
        Public ReadOnly Property Detalle As DocumentoBoleta.XmlObjectCollection(Of Detalle)
            Get
                Return m_Detalle
            End Get
        End Property

        Public Overrides ReadOnly Property [Namespace] As String
            Get
                Return "http://www.sii.cl/SiiDte"
            End Get
        End Property

        Public Overrides Function GetBase() As XmlObjectBase
            Return Me
        End Function
    End Class
End Namespace
