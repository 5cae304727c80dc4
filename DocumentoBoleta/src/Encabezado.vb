' Keeps the four header parts (IdDoc, Emisor, Receptor and Totales) as mandatory child objects.
' Init builds each part under its element name, so a new header is never missing one. The setters
' keep that true by refusing Nothing. Clone copies the header by cloning all four children, giving
' a tree that shares no child object with the source.
Namespace SiiDte
    ''' <summary>
    ''' Represents Documento→Encabezado: identification, issuer, receiver and totals.
    ''' </summary>
    <XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Encabezado", "http://www.sii.cl/SiiDte", True, False, Conversions.ConversionType.None, Nothing, False)>
    Public Class Encabezado
        Inherits DocumentoBoleta.XmlCommonBase

        Protected m_IdDoc As IdDoc
        Protected m_Emisor As Emisor
        Protected m_Receptor As Receptor
        Protected m_Totales As Totales

        Public Sub New()
            _elementName = "Encabezado"
            Init()
        End Sub

        Public Sub New(ByVal elementName As String)
            _elementName = elementName
            Init()
        End Sub

        Protected Overrides Sub Init()
            ' The names passed here are the element names these children are written under.
            ' SetElementName in the setters applies the same names to any replacement.
            m_IdDoc = New IdDoc("IdDoc")
            m_Emisor = New Emisor("Emisor")
            m_Receptor = New Receptor("Receptor")
            m_Totales = New Totales("Totales")
        End Sub

        Public Overrides Function Clone() As Object
            Dim newObject As New Encabezado(_elementName)
            ' Clone is called on each child, so how deep the copy goes depends on each of those
            ' types' own Clone.
            newObject.m_IdDoc = CType(m_IdDoc.Clone(), IdDoc)
            newObject.m_Emisor = CType(m_Emisor.Clone(), Emisor)
            newObject.m_Receptor = CType(m_Receptor.Clone(), Receptor)
            newObject.m_Totales = CType(m_Totales.Clone(), Totales)
            Return newObject
        End Function

        Protected Overrides ReadOnly Property TargetNamespace As String
            Get
                Return "http://www.sii.cl/SiiDte"
            End Get
        End Property

        <ElementInfoSeqClsMnd("IdDoc", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, GetType(IdDoc), False)>
        Public Property IdDoc As IdDoc
            Get
                Return m_IdDoc
            End Get
            Set(ByVal value As IdDoc)
                ' Refusing Nothing keeps the state that Init established. The other three setters
                ' follow the same order: null check, rename, store.
                Throw_IfPropertyIsNull(value, "IdDoc")
                SetElementName(value, "IdDoc")
                m_IdDoc = value
            End Set
        End Property

        <ElementInfoSeqClsMnd("Emisor", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, GetType(Emisor), False)>
        Public Property Emisor As Emisor
            Get
                Return m_Emisor
            End Get
            Set(ByVal value As Emisor)
                Throw_IfPropertyIsNull(value, "Emisor")
                SetElementName(value, "Emisor")
                m_Emisor = value
            End Set
        End Property

        <ElementInfoSeqClsMnd("Receptor", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, GetType(Receptor), False)>
        Public Property Receptor As Receptor
            Get
                Return m_Receptor
            End Get
            Set(ByVal value As Receptor)
                Throw_IfPropertyIsNull(value, "Receptor")
                SetElementName(value, "Receptor")
                ' SetElementName runs before the store, so a Receptor built under another name is
                ' written as Receptor here. The object passed in is the one stored, so the caller
                ' and this header share it.
                m_Receptor = value
            End Set
        End Property

        <ElementInfoSeqClsMnd("Totales", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, GetType(Totales), False)>
        Public Property Totales As Totales
            Get
                Return m_Totales
            End Get
            Set(ByVal value As Totales)
                Throw_IfPropertyIsNull(value, "Totales")
                SetElementName(value, "Totales")
                m_Totales = value
            End Set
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
