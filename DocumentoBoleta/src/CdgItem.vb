' Holds one item code as two mandatory text elements, TpoCodigo and then VlrCodigo, both empty
' after Init. Each setter passes the value through WhitespaceUtils.Preserve and then through
' CheckElementRestriction before storing it. If that check throws, the assignment never happens
' and the previous value stays. Clone copies both strings into a new instance with the same
' element name.
Namespace SiiDte
    ''' <summary>
    ''' Represents Detalle→CdgItem: an item code and its kind.
    ''' </summary>
    <XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "CdgItem", "http://www.sii.cl/SiiDte", True, False, Conversions.ConversionType.None, Nothing, False)>
    Public Class CdgItem
        Inherits DocumentoBoleta.XmlCommonBase

        Protected m_TpoCodigo As String
        Protected m_VlrCodigo As String

        Public Sub New()
            _elementName = "CdgItem"
            Init()
        End Sub

        Public Sub New(ByVal elementName As String)
            _elementName = elementName
            Init()
        End Sub

        Protected Overrides Sub Init()
            m_TpoCodigo = ""
            m_VlrCodigo = ""
        End Sub

        ''' <summary>
        ''' Strings are immutable in .NET, so plain assignment is enough to make the copy
        ''' independent of the source.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Dim newObject As New CdgItem(_elementName)
            newObject.m_TpoCodigo = m_TpoCodigo
            newObject.m_VlrCodigo = m_VlrCodigo
            Return newObject
        End Function

        Protected Overrides ReadOnly Property TargetNamespace As String
            Get
                Return "http://www.sii.cl/SiiDte"
            End Get
        End Property

        <ElementInfoSeqPrimMnd("TpoCodigo", "http://www.sii.cl/SiiDte", Nothing, Conversions.ConversionType.String, Nothing, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "10", "", "", "", "", "-1")>
        Public Property TpoCodigo As String
            Get
                Return m_TpoCodigo
            End Get
            Set(ByVal value As String)
                value = WhitespaceUtils.Preserve(value)
                ' Index 0 is this element's place in the sequence and VlrCodigo passes 1, so the
                ' numbers follow the declaration order and must move with it.
                CheckElementRestriction(0, value)
                m_TpoCodigo = value
            End Set
        End Property

        <ElementInfoSeqPrimMnd("VlrCodigo", "http://www.sii.cl/SiiDte", Nothing, Conversions.ConversionType.String, Nothing, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "35", "", "", "", "", "-1")>
        Public Property VlrCodigo As String
            Get
                Return m_VlrCodigo
            End Get
            Set(ByVal value As String)
                value = WhitespaceUtils.Preserve(value)
                CheckElementRestriction(1, value)
                m_VlrCodigo = value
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
