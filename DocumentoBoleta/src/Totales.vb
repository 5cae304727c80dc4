' Holds the amounts of a document as arbitrary-size integers: a mandatory total and two optional
' amounts, one of which may be negative. The optional amounts follow a flag scheme: setting a
' value raises its IsValid flag, reading while the flag is down throws, and changing the flag
' resets the amount to zero. Init starts every amount at 0 with both flags down, and Clone copies
' each amount and flag.
Namespace SiiDte
    ''' <summary>
    ''' Represents Documento→Encabezado→Totales: the amounts of the boleta.
    ''' </summary>
    <XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Totales", "http://www.sii.cl/SiiDte", True, False, Conversions.ConversionType.None, Nothing, False)>
    Public Class Totales
        Inherits DocumentoBoleta.XmlCommonBase

        ''' <summary>
        ''' Declared range 0 to 999999999999999999, eighteen nines; Init sets 0 without a check.
        ''' </summary>
        Protected m_MntTotal As BigInteger
        Protected m_MontoNF As BigInteger
        Protected m_IsValidMontoNF As Boolean
        Protected m_VlrPagar As BigInteger
        Protected m_IsValidVlrPagar As Boolean

        Public Sub New()
            _elementName = "Totales"
            Init()
        End Sub

        Public Sub New(ByVal elementName As String)
            _elementName = elementName
            Init()
        End Sub

        Protected Overrides Sub Init()
            m_MntTotal = 0
            m_MontoNF = 0
            m_IsValidMontoNF = False
            m_VlrPagar = 0
            m_IsValidVlrPagar = False
        End Sub

        Public Overrides Function Clone() As Object
            Dim newObject As New Totales(_elementName)
            newObject.m_MntTotal = m_MntTotal
            newObject.m_MontoNF = m_MontoNF
            newObject.m_IsValidMontoNF = m_IsValidMontoNF
            newObject.m_VlrPagar = m_VlrPagar
            newObject.m_IsValidVlrPagar = m_IsValidVlrPagar
            Return newObject
        End Function

        Protected Overrides ReadOnly Property TargetNamespace As String
            Get
                Return "http://www.sii.cl/SiiDte"
            End Get
        End Property

        <ElementInfoSeqPrimMnd("MntTotal", "http://www.sii.cl/SiiDte", Nothing, Conversions.ConversionType.type_integer, Nothing, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "999999999999999999", "", "", "-1")>
        Public Property MntTotal As BigInteger
            Get
                Return m_MntTotal
            End Get
            Set(ByVal value As BigInteger)
                ' Indices 0 to 2 follow the declaration order of MntTotal, MontoNF and VlrPagar.
                CheckElementRestriction(0, value)
                m_MntTotal = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other two amounts, its declared range reaches down to -999999999999999999, so
        ''' a negative amount is possible only here.
        ''' </summary>
        <ElementInfoSeqPrimOpt("MontoNF", "http://www.sii.cl/SiiDte", "IsValidMontoNF", Nothing, Conversions.ConversionType.type_integer, Nothing, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "-999999999999999999", "999999999999999999", "", "", "-1")>
        Public Property MontoNF As BigInteger
            Get
                If Not m_IsValidMontoNF Then Throw New LtInvalidStateException("The Property MontoNF is not valid. Set IsValidMontoNF = true")
                Return m_MontoNF
            End Get
            Set(ByVal value As BigInteger)
                ' The value is checked before the flag is raised, so the flag is set only after
                ' CheckElementRestriction returns.
                CheckElementRestriction(1, value)
                m_MontoNF = value
                m_IsValidMontoNF = True
            End Set
        End Property

        Public Property IsValidMontoNF As Boolean
            Get
                Return m_IsValidMontoNF
            End Get
            Set(ByVal value As Boolean)
                ' Changing the flag zeroes the amount: after False and then True, MontoNF reads 0,
                ' the same value Init gives.
                If value <> m_IsValidMontoNF Then
                    m_MontoNF = 0
                    m_IsValidMontoNF = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Optional, with the same 0 to 999999999999999999 range as MntTotal, checked under index
        ''' 2.
        ''' </summary>
        <ElementInfoSeqPrimOpt("VlrPagar", "http://www.sii.cl/SiiDte", "IsValidVlrPagar", Nothing, Conversions.ConversionType.type_integer, Nothing, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "999999999999999999", "", "", "-1")>
        Public Property VlrPagar As BigInteger
            Get
                If Not m_IsValidVlrPagar Then Throw New LtInvalidStateException("The Property VlrPagar is not valid. Set IsValidVlrPagar = true")
                Return m_VlrPagar
            End Get
            Set(ByVal value As BigInteger)
                CheckElementRestriction(2, value)
                m_VlrPagar = value
                m_IsValidVlrPagar = True
            End Set
        End Property

        Public Property IsValidVlrPagar As Boolean
            Get
                Return m_IsValidVlrPagar
            End Get
            Set(ByVal value As Boolean)
                ' Same reset as MontoNF: a real change of the flag sets the amount back to 0.
                If value <> m_IsValidVlrPagar Then
                    m_VlrPagar = 0
                    m_IsValidVlrPagar = value
                End If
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
