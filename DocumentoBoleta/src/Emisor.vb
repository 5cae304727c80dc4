' Holds the issuer's data: three mandatory text elements (RUTEmisor, RznSocEmisor and GiroEmisor)
' and three optional ones for the origin address, commune and city. Each setter normalizes
' whitespace, then runs CheckElementRestriction with the element's position from 0 to 5, and only
' then stores the value. Each optional element pairs its value with an IsValid flag. Reading while
' the flag is False throws LtInvalidStateException, assigning a value raises the flag, and
' changing the flag clears the value to "".
Namespace SiiDte
    ''' <summary>
    ''' Represents Documento→Encabezado→Emisor: the issuer.
    ''' </summary>
    <XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Emisor", "http://www.sii.cl/SiiDte", True, False, Conversions.ConversionType.None, Nothing, False)>
    Public Class Emisor
        Inherits DocumentoBoleta.XmlCommonBase

        Protected m_RUTEmisor As String
        Protected m_RznSocEmisor As String
        Protected m_GiroEmisor As String
        Protected m_DirOrigen As String
        ''' <summary>
        ''' Each m_IsValid field is the presence flag for the value declared just before it. The
        ''' property attributes refer to these flags through the names of the IsValid properties.
        ''' </summary>
        Protected m_IsValidDirOrigen As Boolean
        Protected m_CmnaOrigen As String
        Protected m_IsValidCmnaOrigen As Boolean
        Protected m_CiudadOrigen As String
        Protected m_IsValidCiudadOrigen As Boolean

        Public Sub New()
            _elementName = "Emisor"
            Init()
        End Sub

        Public Sub New(ByVal elementName As String)
            _elementName = elementName
            Init()
        End Sub

        Protected Overrides Sub Init()
            ' The mandatory strings start as "" and have no flag, so they always count as present,
            ' even when empty.
            m_RUTEmisor = ""
            m_RznSocEmisor = ""
            m_GiroEmisor = ""
            m_DirOrigen = ""
            m_IsValidDirOrigen = False
            m_CmnaOrigen = ""
            m_IsValidCmnaOrigen = False
            m_CiudadOrigen = ""
            m_IsValidCiudadOrigen = False
        End Sub

        ''' <summary>
        ''' Strings and Booleans are copied by plain assignment, which is enough for the clone to be
        ''' independent of the source.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Dim newObject As New Emisor(_elementName)
            newObject.m_RUTEmisor = m_RUTEmisor
            newObject.m_RznSocEmisor = m_RznSocEmisor
            newObject.m_GiroEmisor = m_GiroEmisor
            newObject.m_DirOrigen = m_DirOrigen
            newObject.m_IsValidDirOrigen = m_IsValidDirOrigen
            newObject.m_CmnaOrigen = m_CmnaOrigen
            newObject.m_IsValidCmnaOrigen = m_IsValidCmnaOrigen
            newObject.m_CiudadOrigen = m_CiudadOrigen
            newObject.m_IsValidCiudadOrigen = m_IsValidCiudadOrigen
            Return newObject
        End Function

        Protected Overrides ReadOnly Property TargetNamespace As String
            Get
                Return "http://www.sii.cl/SiiDte"
            End Get
        End Property

        <ElementInfoSeqPrimMnd("RUTEmisor", "http://www.sii.cl/SiiDte", Nothing, Conversions.ConversionType.String, Nothing, WhitespaceUtils.WhitespaceRule.Collapse, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")>
        Public Property RUTEmisor As String
            Get
                Return m_RUTEmisor
            End Get
            Set(ByVal value As String)
                ' RUTEmisor is the only member here normalized with Collapse rather than Preserve,
                ' matching the Collapse rule in its attribute. The pattern in that attribute
                ' expects digits, a hyphen, then one digit or an uppercase K. So "12345678-9" and
                ' "12345678-K" fit, while "12345678-k" does not.
                value = WhitespaceUtils.Collapse(value)
                CheckElementRestriction(0, value)
                m_RUTEmisor = value
            End Set
        End Property

        <ElementInfoSeqPrimMnd("RznSocEmisor", "http://www.sii.cl/SiiDte", Nothing, Conversions.ConversionType.String, Nothing, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "100", "", "", "", "", "-1")>
        Public Property RznSocEmisor As String
            Get
                Return m_RznSocEmisor
            End Get
            Set(ByVal value As String)
                value = WhitespaceUtils.Preserve(value)
                CheckElementRestriction(1, value)
                m_RznSocEmisor = value
            End Set
        End Property

        <ElementInfoSeqPrimMnd("GiroEmisor", "http://www.sii.cl/SiiDte", Nothing, Conversions.ConversionType.String, Nothing, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "80", "", "", "", "", "-1")>
        Public Property GiroEmisor As String
            Get
                Return m_GiroEmisor
            End Get
            Set(ByVal value As String)
                value = WhitespaceUtils.Preserve(value)
                CheckElementRestriction(2, value)
                m_GiroEmisor = value
            End Set
        End Property

        <ElementInfoSeqPrimOpt("DirOrigen", "http://www.sii.cl/SiiDte", "IsValidDirOrigen", Nothing, Conversions.ConversionType.String, Nothing, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "70", "", "", "", "", "-1")>
        Public Property DirOrigen As String
            Get
                ' Reading DirOrigen before it is assigned, or after IsValidDirOrigen is set to
                ' False, throws instead of returning "".
                If Not m_IsValidDirOrigen Then Throw New LtInvalidStateException("The Property DirOrigen is not valid. Set IsValidDirOrigen = true")
                Return m_DirOrigen
            End Get
            Set(ByVal value As String)
                value = WhitespaceUtils.Preserve(value)
                CheckElementRestriction(3, value)
                m_DirOrigen = value
                ' The flag is raised only after the check. If the check throws, IsValidDirOrigen
                ' keeps its previous state.
                m_IsValidDirOrigen = True
            End Set
        End Property

        Public Property IsValidDirOrigen As Boolean
            Get
                Return m_IsValidDirOrigen
            End Get
            Set(ByVal value As Boolean)
                ' Both transitions clear the text. Setting True on an absent address yields an
                ' empty address marked present, and switching the flag off and on again loses any
                ' earlier value.
                If value <> m_IsValidDirOrigen Then
                    m_DirOrigen = ""
                    m_IsValidDirOrigen = value
                End If
            End Set
        End Property

        <ElementInfoSeqPrimOpt("CmnaOrigen", "http://www.sii.cl/SiiDte", "IsValidCmnaOrigen", Nothing, Conversions.ConversionType.String, Nothing, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")>
        Public Property CmnaOrigen As String
            Get
                If Not m_IsValidCmnaOrigen Then Throw New LtInvalidStateException("The Property CmnaOrigen is not valid. Set IsValidCmnaOrigen = true")
                Return m_CmnaOrigen
            End Get
            Set(ByVal value As String)
                value = WhitespaceUtils.Preserve(value)
                ' Index 4 must stay in step with the element's place in the sequence, and
                ' CiudadOrigen follows with 5.
                CheckElementRestriction(4, value)
                m_CmnaOrigen = value
                m_IsValidCmnaOrigen = True
            End Set
        End Property

        Public Property IsValidCmnaOrigen As Boolean
            Get
                Return m_IsValidCmnaOrigen
            End Get
            Set(ByVal value As Boolean)
                If value <> m_IsValidCmnaOrigen Then
                    m_CmnaOrigen = ""
                    m_IsValidCmnaOrigen = value
                End If
            End Set
        End Property

        <ElementInfoSeqPrimOpt("CiudadOrigen", "http://www.sii.cl/SiiDte", "IsValidCiudadOrigen", Nothing, Conversions.ConversionType.String, Nothing, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")>
        Public Property CiudadOrigen As String
            Get
                If Not m_IsValidCiudadOrigen Then Throw New LtInvalidStateException("The Property CiudadOrigen is not valid. Set IsValidCiudadOrigen = true")
                Return m_CiudadOrigen
            End Get
            Set(ByVal value As String)
                value = WhitespaceUtils.Preserve(value)
                CheckElementRestriction(5, value)
                m_CiudadOrigen = value
                m_IsValidCiudadOrigen = True
            End Set
        End Property

        Public Property IsValidCiudadOrigen As Boolean
            Get
                Return m_IsValidCiudadOrigen
            End Get
            Set(ByVal value As Boolean)
                ' This follows the same flag rule as DirOrigen and CmnaOrigen, so assigning the
                ' flag its current value leaves CiudadOrigen untouched.
                If value <> m_IsValidCiudadOrigen Then
                    m_CiudadOrigen = ""
                    m_IsValidCiudadOrigen = value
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
