' Holds the buyer part of a document header: a mandatory RUT and five optional text elements for
' name, contact, address, commune and city. Each optional element pairs a value field with an
' IsValid flag: the setter stores the checked text and raises the flag, the getter throws while
' the flag is down, and any change of the flag clears the text. The property attributes name these
' flags, and thanks to them an element set to an empty string differs from one never set. Clone
' copies each value and flag pair.
Namespace SiiDte
    ''' <summary>
    ''' Represents Documento→Encabezado→Receptor: the buyer.
    ''' </summary>
    <XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Receptor", "http://www.sii.cl/SiiDte", True, False, Conversions.ConversionType.None, Nothing, False)>
    Public Class Receptor
        Inherits DocumentoBoleta.XmlCommonBase

        ''' <summary>
        ''' The only element without a flag; it starts as an empty string even though it is
        ''' mandatory, and Init does not check it.
        ''' </summary>
        Protected m_RUTRecep As String
        Protected m_RznSocRecep As String
        Protected m_IsValidRznSocRecep As Boolean
        Protected m_Contacto As String
        Protected m_IsValidContacto As Boolean
        Protected m_DirRecep As String
        Protected m_IsValidDirRecep As Boolean
        Protected m_CmnaRecep As String
        Protected m_IsValidCmnaRecep As Boolean
        Protected m_CiudadRecep As String
        Protected m_IsValidCiudadRecep As Boolean

        Public Sub New()
            _elementName = "Receptor"
            Init()
        End Sub

        Public Sub New(ByVal elementName As String)
            _elementName = elementName
            Init()
        End Sub

        ''' <summary>
        ''' Resets all six values to empty and all five flags to False without going through the
        ''' setters, so on a new buyer only RUTRecep can be read, and it is empty.
        ''' </summary>
        Protected Overrides Sub Init()
            m_RUTRecep = ""
            m_RznSocRecep = ""
            m_IsValidRznSocRecep = False
            m_Contacto = ""
            m_IsValidContacto = False
            m_DirRecep = ""
            m_IsValidDirRecep = False
            m_CmnaRecep = ""
            m_IsValidCmnaRecep = False
            m_CiudadRecep = ""
            m_IsValidCiudadRecep = False
        End Sub

        Public Overrides Function Clone() As Object
            Dim newObject As New Receptor(_elementName)
            newObject.m_RUTRecep = m_RUTRecep
            newObject.m_RznSocRecep = m_RznSocRecep
            newObject.m_IsValidRznSocRecep = m_IsValidRznSocRecep
            newObject.m_Contacto = m_Contacto
            newObject.m_IsValidContacto = m_IsValidContacto
            newObject.m_DirRecep = m_DirRecep
            newObject.m_IsValidDirRecep = m_IsValidDirRecep
            newObject.m_CmnaRecep = m_CmnaRecep
            newObject.m_IsValidCmnaRecep = m_IsValidCmnaRecep
            newObject.m_CiudadRecep = m_CiudadRecep
            newObject.m_IsValidCiudadRecep = m_IsValidCiudadRecep
            Return newObject
        End Function

        Protected Overrides ReadOnly Property TargetNamespace As String
            Get
                Return "http://www.sii.cl/SiiDte"
            End Get
        End Property

        ''' <summary>
        ''' The facets give the pattern [0-9]+-([0-9]|K) and lengths 3 and 10: 77222222-2 has ten
        ''' characters and matches, and as written the pattern holds only an uppercase K as check
        ''' character.
        ''' </summary>
        <ElementInfoSeqPrimMnd("RUTRecep", "http://www.sii.cl/SiiDte", Nothing, Conversions.ConversionType.String, Nothing, WhitespaceUtils.WhitespaceRule.Collapse, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")>
        Public Property RUTRecep As String
            Get
                Return m_RUTRecep
            End Get
            Set(ByVal value As String)
                ' Collapsed before the check, so the pattern and lengths are judged on the
                ' normalized text, and that normalized text is what gets stored.
                value = WhitespaceUtils.Collapse(value)
                ' The restriction indices run 0 to 5 in the order the six elements are declared,
                ' RUTRecep first and CiudadRecep last.
                CheckElementRestriction(0, value)
                m_RUTRecep = value
            End Set
        End Property

        ''' <summary>
        ''' Optional, with a limit of 100 characters in its facets, and whitespace preserved rather
        ''' than collapsed.
        ''' </summary>
        <ElementInfoSeqPrimOpt("RznSocRecep", "http://www.sii.cl/SiiDte", "IsValidRznSocRecep", Nothing, Conversions.ConversionType.String, Nothing, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "100", "", "", "", "", "-1")>
        Public Property RznSocRecep As String
            Get
                If Not m_IsValidRznSocRecep Then Throw New LtInvalidStateException("The Property RznSocRecep is not valid. Set IsValidRznSocRecep = true")
                Return m_RznSocRecep
            End Get
            Set(ByVal value As String)
                ' Preserve, check, store, then raise the flag: the flag goes up only once the
                ' check call has returned.
                value = WhitespaceUtils.Preserve(value)
                CheckElementRestriction(1, value)
                m_RznSocRecep = value
                m_IsValidRznSocRecep = True
            End Set
        End Property

        Public Property IsValidRznSocRecep As Boolean
            Get
                Return m_IsValidRznSocRecep
            End Get
            Set(ByVal value As Boolean)
                ' Any change of the flag empties the value: after False and then True, RznSocRecep
                ' reads back as an empty string.
                If value <> m_IsValidRznSocRecep Then
                    m_RznSocRecep = ""
                    m_IsValidRznSocRecep = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Same scheme as RznSocRecep with a limit of 80 characters, checked under index 2.
        ''' </summary>
        <ElementInfoSeqPrimOpt("Contacto", "http://www.sii.cl/SiiDte", "IsValidContacto", Nothing, Conversions.ConversionType.String, Nothing, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "80", "", "", "", "", "-1")>
        Public Property Contacto As String
            Get
                If Not m_IsValidContacto Then Throw New LtInvalidStateException("The Property Contacto is not valid. Set IsValidContacto = true")
                Return m_Contacto
            End Get
            Set(ByVal value As String)
                value = WhitespaceUtils.Preserve(value)
                CheckElementRestriction(2, value)
                m_Contacto = value
                m_IsValidContacto = True
            End Set
        End Property

        Public Property IsValidContacto As Boolean
            Get
                Return m_IsValidContacto
            End Get
            Set(ByVal value As Boolean)
                If value <> m_IsValidContacto Then
                    m_Contacto = ""
                    m_IsValidContacto = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Same scheme with a limit of 70 characters, checked under index 3.
        ''' </summary>
        <ElementInfoSeqPrimOpt("DirRecep", "http://www.sii.cl/SiiDte", "IsValidDirRecep", Nothing, Conversions.ConversionType.String, Nothing, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "70", "", "", "", "", "-1")>
        Public Property DirRecep As String
            Get
                If Not m_IsValidDirRecep Then Throw New LtInvalidStateException("The Property DirRecep is not valid. Set IsValidDirRecep = true")
                Return m_DirRecep
            End Get
            Set(ByVal value As String)
                value = WhitespaceUtils.Preserve(value)
                CheckElementRestriction(3, value)
                m_DirRecep = value
                m_IsValidDirRecep = True
            End Set
        End Property

        Public Property IsValidDirRecep As Boolean
            Get
                Return m_IsValidDirRecep
            End Get
            Set(ByVal value As Boolean)
                If value <> m_IsValidDirRecep Then
                    m_DirRecep = ""
                    m_IsValidDirRecep = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Same scheme with a limit of 20 characters, checked under index 4.
        ''' </summary>
        <ElementInfoSeqPrimOpt("CmnaRecep", "http://www.sii.cl/SiiDte", "IsValidCmnaRecep", Nothing, Conversions.ConversionType.String, Nothing, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")>
        Public Property CmnaRecep As String
            Get
                If Not m_IsValidCmnaRecep Then Throw New LtInvalidStateException("The Property CmnaRecep is not valid. Set IsValidCmnaRecep = true")
                Return m_CmnaRecep
            End Get
            Set(ByVal value As String)
                value = WhitespaceUtils.Preserve(value)
                CheckElementRestriction(4, value)
                m_CmnaRecep = value
                m_IsValidCmnaRecep = True
            End Set
        End Property

        Public Property IsValidCmnaRecep As Boolean
            Get
                Return m_IsValidCmnaRecep
            End Get
            Set(ByVal value As Boolean)
                If value <> m_IsValidCmnaRecep Then
                    m_CmnaRecep = ""
                    m_IsValidCmnaRecep = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Same scheme with a limit of 20 characters, checked under index 5, the last element of
        ''' the sequence.
        ''' </summary>
        <ElementInfoSeqPrimOpt("CiudadRecep", "http://www.sii.cl/SiiDte", "IsValidCiudadRecep", Nothing, Conversions.ConversionType.String, Nothing, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")>
        Public Property CiudadRecep As String
            Get
                If Not m_IsValidCiudadRecep Then Throw New LtInvalidStateException("The Property CiudadRecep is not valid. Set IsValidCiudadRecep = true")
                Return m_CiudadRecep
            End Get
            Set(ByVal value As String)
                value = WhitespaceUtils.Preserve(value)
                CheckElementRestriction(5, value)
                m_CiudadRecep = value
                m_IsValidCiudadRecep = True
            End Set
        End Property

        Public Property IsValidCiudadRecep As Boolean
            Get
                Return m_IsValidCiudadRecep
            End Get
            Set(ByVal value As Boolean)
                ' Matches the other flags: a change clears the text, and setting the same value
                ' again keeps it.
                If value <> m_IsValidCiudadRecep Then
                    m_CiudadRecep = ""
                    m_IsValidCiudadRecep = value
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
