' Base class and collection of the boleta's generated classes (their lib namespace).

Public MustInherit Class XmlCommonBase
    Inherits XmlGeneratedClass

    Protected Sub New()
    End Sub
End Class

''' <summary>A repeated child element of a generated class.</summary>
Public Class XmlObjectCollection(Of T As XmlObjectBase)
    Inherits XmlTemplatedCollectionBase(Of T)

    Friend Sub New(ByVal elementName As String, ByVal targetNamespace As String, ByVal minOccurs As Integer, ByVal maxOccurs As Integer, ByVal isNillable As Boolean)
        MyBase.New(elementName, targetNamespace, minOccurs, maxOccurs)
    End Sub
End Class
