' Models the custom-fields part of a document as three nested XML classes: Personalizados holds
' one DocPersonalizado, created in Init, which holds a collection of campoString elements, each a
' text value with a name attribute. Every class sets its element name in its constructors and then
' resets its state in Init. Each Clone goes down the tree, cloning the child or every collection
' item, so a copy can be edited without touching the original. The name of a campoString follows a
' validity flag, and reading it while the flag is down throws.
Namespace SiiDte
    ''' <summary>
    ''' Represents BOLETADefType→Personalizados: the custom fields the DTE service prints with the document.
    ''' </summary>
    <XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Personalizados", "http://www.sii.cl/SiiDte", True, False, Conversions.ConversionType.None, Nothing, False)>
    Public Class Personalizados
        Inherits DocumentoBoleta.XmlCommonBase

        ''' <summary>
        ''' Init fills this, so a fresh Personalizados already has a child to serialize.
        ''' </summary>
        Protected m_DocPersonalizado As DocPersonalizado

        Public Sub New()
            _elementName = "Personalizados"
            Init()
        End Sub

        Public Sub New(ByVal elementName As String)
            _elementName = elementName
            Init()
        End Sub

        Protected Overrides Sub Init()
            m_DocPersonalizado = New DocPersonalizado("DocPersonalizado")
        End Sub

        Public Overrides Function Clone() As Object
            Dim newObject As New Personalizados(_elementName)
            ' The child is cloned too, so editing the copy's custom fields leaves the original's
            ' untouched.
            newObject.m_DocPersonalizado = CType(m_DocPersonalizado.Clone(), DocPersonalizado)
            Return newObject
        End Function

        Protected Overrides ReadOnly Property TargetNamespace As String
            Get
                Return "http://www.sii.cl/SiiDte"
            End Get
        End Property

        <ElementInfoSeqClsMnd("DocPersonalizado", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, GetType(DocPersonalizado), False)>
        Public Property DocPersonalizado As DocPersonalizado
            Get
                Return m_DocPersonalizado
            End Get
            Set(ByVal value As DocPersonalizado)
                ' The value goes to Throw_IfPropertyIsNull and then SetElementName before it is
                ' stored, so an object built under another element name is given DocPersonalizado,
                ' the name in this property's attribute.
                Throw_IfPropertyIsNull(value, "DocPersonalizado")
                SetElementName(value, "DocPersonalizado")
                m_DocPersonalizado = value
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

    ''' <summary>
    ''' Represents Personalizados→DocPersonalizado: the custom text fields.
    ''' </summary>
    <XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "DocPersonalizado", "http://www.sii.cl/SiiDte", False, False, Conversions.ConversionType.None, Nothing, False)>
    Public Class DocPersonalizado
        Inherits DocumentoBoleta.XmlCommonBase

        Protected m_CampoString As DocumentoBoleta.XmlObjectCollection(Of CampoString)

        Public Sub New()
            _elementName = "DocPersonalizado"
            Init()
        End Sub

        Public Sub New(ByVal elementName As String)
            _elementName = elementName
            Init()
        End Sub

        Protected Overrides Sub Init()
            ' Starts empty; note the lowercase campoString, which is the element name the items
            ' are written under and matches the property attribute below, and the counts 0 and -1
            ' passed to the collection.
            m_CampoString = New DocumentoBoleta.XmlObjectCollection(Of CampoString)("campoString", "http://www.sii.cl/SiiDte", 0, -1, False)
        End Sub

        Public Overrides Function Clone() As Object
            Dim newObject As New DocPersonalizado(_elementName)
            ' Each item is cloned and added to the new object's own collection, which its
            ' constructor already created empty through Init.
            For Each item As CampoString In m_CampoString
                newObject.m_CampoString.Add(CType(item.Clone(), CampoString))
            Next
            Return newObject
        End Function

        Protected Overrides ReadOnly Property TargetNamespace As String
            Get
                Return "http://www.sii.cl/SiiDte"
            End Get
        End Property

        <ElementInfoSeqClsCol("campoString", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)>
        Public ReadOnly Property CampoString As DocumentoBoleta.XmlObjectCollection(Of CampoString)
            Get
                Return m_CampoString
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

    ''' <summary>
    ''' Represents DocPersonalizado→campoString: a named text field (the name in an attribute, the text as content).
    ''' </summary>
    <XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "campoString", "http://www.sii.cl/SiiDte", True, False, Conversions.ConversionType.String, Nothing, False)>
    Public Class CampoString
        Inherits DocumentoBoleta.XmlCommonBase

        Protected m_Name As String
        ''' <summary>
        ''' Tells whether the name attribute holds a value; while False, reading Name throws.
        ''' </summary>
        Protected m_IsValidName As Boolean
        Protected m_PrimitiveValue As String

        Public Sub New()
            _elementName = "campoString"
            Init()
        End Sub

        Public Sub New(ByVal elementName As String)
            _elementName = elementName
            Init()
        End Sub

        ''' <summary>
        ''' A new field has empty text and no valid name.
        ''' </summary>
        Protected Overrides Sub Init()
            m_Name = ""
            m_IsValidName = False
            m_PrimitiveValue = ""
        End Sub

        Public Overrides Function Clone() As Object
            Dim newObject As New CampoString(_elementName)
            newObject.m_Name = m_Name
            newObject.m_IsValidName = m_IsValidName
            newObject.m_PrimitiveValue = m_PrimitiveValue
            Return newObject
        End Function

        Protected Overrides ReadOnly Property TargetNamespace As String
            Get
                Return "http://www.sii.cl/SiiDte"
            End Get
        End Property

        ''' <summary>
        ''' The optional name attribute is tied to IsValidName through the attribute's third
        ''' argument; setting any value raises the flag, so an empty string set here still counts as
        ''' a name.
        ''' </summary>
        <AttributeInfoPrimitive("name", "", "IsValidName", Conversions.ConversionType.String, Nothing, WhitespaceUtils.WhitespaceRule.Preserve, Nothing, "", "-1", "-1", "", "", "", "", "-1")>
        Public Property Name As String
            Get
                If Not m_IsValidName Then Throw New LtInvalidStateException("The Property name is not valid. Set IsValidName = true")
                Return m_Name
            End Get
            Set(ByVal value As String)
                CheckAttributeRestriction(0, value)
                m_Name = WhitespaceUtils.Preserve(value)
                m_IsValidName = True
            End Set
        End Property

        Public Property IsValidName As Boolean
            Get
                Return m_IsValidName
            End Get
            Set(ByVal value As Boolean)
                ' Only a real change clears the name: setting False and then True leaves Name
                ' readable as an empty string, while setting True again on an already valid name
                ' keeps it.
                If value <> m_IsValidName Then
                    m_Name = ""
                    m_IsValidName = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' The element's text content; unlike Name it has no validity flag and no restriction
        ''' check, and it starts empty.
        ''' </summary>
        Public Property PrimitiveValue As String
            Get
                Return m_PrimitiveValue
            End Get
            Set(ByVal value As String)
                m_PrimitiveValue = WhitespaceUtils.Preserve(value)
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
