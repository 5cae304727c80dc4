' Holds the identification block of a document header (type, folio, issue date and service
' indicator) as an object whose property attributes give each element's name, namespace and
' conversion. Both constructors set the element name and then run Init, so every field has a value
' from the start. The setters for the folio and the date go through the base class's restriction
' check or the date object's own setter rather than writing the field blindly. Clone builds a
' separate instance under the same element name.
Namespace SiiDte
    ''' <summary>
    ''' Represents Documento→Encabezado→IdDoc: type, folio, date of issue and kind of service.
    ''' </summary>
    <XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "IdDoc", "http://www.sii.cl/SiiDte", True, False, Conversions.ConversionType.None, Nothing, False)>
    Public Class IdDoc
        Inherits DocumentoBoleta.XmlCommonBase

        Protected m_TipoDTE As Enumerations.DTEType
        Protected m_Folio As BigInteger
        Protected m_FchEmis As XmlDateTime
        Protected m_IndServicio As Enumerations.IdDoc_IndServicio

        Public Sub New()
            _elementName = "IdDoc"
            Init()
        End Sub

        ''' <summary>
        ''' Clone uses this overload so the copy keeps the original's element name instead of the
        ''' default IdDoc.
        ''' </summary>
        Public Sub New(ByVal elementName As String)
            _elementName = elementName
            Init()
        End Sub

        ''' <summary>
        ''' Writes the fields directly, not through the setters, so no restriction check runs on
        ''' these defaults: a new IdDoc is type 39, folio 0 and service indicator 1, with a
        ''' date-only issue date.
        ''' </summary>
        Protected Overrides Sub Init()
            m_TipoDTE = Enumerations.DTEType._39
            m_Folio = 0
            m_FchEmis = New XmlDateTime(XmlDateTime.DateType.Date)
            m_IndServicio = Enumerations.IdDoc_IndServicio._1
        End Sub

        Public Overrides Function Clone() As Object
            Dim newObject As New IdDoc(_elementName)
            newObject.m_TipoDTE = m_TipoDTE
            newObject.m_Folio = m_Folio
            ' The date is cloned rather than shared because the FchEmis setter writes into the
            ' existing instance; a shared one would change both objects at once.
            newObject.m_FchEmis = CType(m_FchEmis.Clone(), XmlDateTime)
            newObject.m_IndServicio = m_IndServicio
            Return newObject
        End Function

        Protected Overrides ReadOnly Property TargetNamespace As String
            Get
                Return "http://www.sii.cl/SiiDte"
            End Get
        End Property

        <ElementInfoSeqEnumMnd("TipoDTE", "http://www.sii.cl/SiiDte", Nothing, GetType(Enumerations), "DTETypeFromString", "DTETypeToString")>
        Public Property TipoDTE As Enumerations.DTEType
            Get
                Return m_TipoDTE
            End Get
            Set(ByVal value As Enumerations.DTEType)
                m_TipoDTE = value
            End Set
        End Property

        ''' <summary>
        ''' The attribute lists 1 and 9999999999 for this integer element; the setter runs
        ''' CheckElementRestriction with index 1 on the value before the field is written.
        ''' </summary>
        <ElementInfoSeqPrimMnd("Folio", "http://www.sii.cl/SiiDte", Nothing, Conversions.ConversionType.type_integer, Nothing, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "9999999999", "", "", "-1")>
        Public Property Folio As BigInteger
            Get
                Return m_Folio
            End Get
            Set(ByVal value As BigInteger)
                CheckElementRestriction(1, value)
                m_Folio = value
            End Set
        End Property

        <ElementInfoSeqPrimMnd("FchEmis", "http://www.sii.cl/SiiDte", Nothing, Conversions.ConversionType.Date, Nothing, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")>
        Public Property FchEmis As XmlDateTime
            Get
                Return m_FchEmis
            End Get
            Set(ByVal value As XmlDateTime)
                ' The value is applied with the Date type to the instance made in Init instead of
                ' replacing the field, so the field keeps that instance for its whole life here.
                m_FchEmis.SetDateTime(value, XmlDateTime.DateType.Date)
            End Set
        End Property

        <ElementInfoSeqEnumMnd("IndServicio", "http://www.sii.cl/SiiDte", Nothing, GetType(Enumerations), "IdDoc_IndServicioFromString", "IdDoc_IndServicioToString")>
        Public Property IndServicio As Enumerations.IdDoc_IndServicio
            Get
                Return m_IndServicio
            End Get
            Set(ByVal value As Enumerations.IdDoc_IndServicio)
                m_IndServicio = value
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
