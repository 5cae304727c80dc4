' Holds the root of a boleta as an object tree: a mandatory Documento, built empty by Init, and an
' optional Personalizados that stays Nothing until something is assigned. Both constructors store
' the element name before calling Init. Clone rebuilds the tree under the same name by cloning
' each child instead of sharing it. The attributes on the class and its properties carry the
' element names, the namespace and whether each element is mandatory or optional.
Namespace SiiDte
    ''' <summary>
    ''' Represents a boleta (BOLETADefType): the document and the service's custom fields.
    ''' </summary>
    <XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "BOLETADefType", "http://www.sii.cl/SiiDte", False, False, Conversions.ConversionType.None, Nothing, False)>
    Public Class BOLETADefType
        Inherits DocumentoBoleta.XmlCommonBase

        Protected m_Documento As Documento
        Protected m_Personalizados As Personalizados

        Public Sub New()
            _elementName = "BOLETADefType"
            Init()
        End Sub

        Public Sub New(ByVal elementName As String)
            _elementName = elementName
            Init()
        End Sub

        Protected Overrides Sub Init()
            m_Documento = New Documento("Documento")
            m_Personalizados = Nothing
        End Sub

        ''' <summary>
        ''' Deep copy: Documento is always cloned, and Personalizados only when present, so the copy
        ''' keeps Nothing wherever the source had it.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Dim newObject As New BOLETADefType(_elementName)
            newObject.m_Documento = CType(m_Documento.Clone(), Documento)
            If m_Personalizados IsNot Nothing Then newObject.m_Personalizados = CType(m_Personalizados.Clone(), Personalizados)
            Return newObject
        End Function

        Protected Overrides ReadOnly Property TargetNamespace As String
            Get
                Return "http://www.sii.cl/SiiDte"
            End Get
        End Property

        <ElementInfoSeqClsMnd("Documento", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, GetType(Documento), False)>
        Public Property Documento As Documento
            Get
                Return m_Documento
            End Get
            Set(ByVal value As Documento)
                ' Nothing is refused here because the attribute marks Documento as mandatory.
                ' SetElementName then renames the assigned object, so it is written as Documento
                ' whatever name it was built with.
                Throw_IfPropertyIsNull(value, "Documento")
                SetElementName(value, "Documento")
                m_Documento = value
            End Set
        End Property

        <ElementInfoSeqClsOpt("Personalizados", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, GetType(Personalizados))>
        Public Property Personalizados As Personalizados
            Get
                Return m_Personalizados
            End Get
            Set(ByVal value As Personalizados)
                ' Unlike Documento, Nothing is accepted here and simply removes the optional
                ' element.
                If value IsNot Nothing Then SetElementName(value, "Personalizados")
                m_Personalizados = value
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
