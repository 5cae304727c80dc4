' Holds one detail line with these parts: a line number, a collection of CdgItem codes, an
' optional exemption indicator, the item name, an optional description, an optional quantity and
' price, and the line amount. Each optional member keeps its value beside an IsValid flag. Reading
' the value while the flag is False throws LtInvalidStateException, assigning a value raises the
' flag, and changing the flag resets the value to its default. Clone copies every field and clones
' each CdgItem, so the copy shares no objects with the source.
Namespace SiiDte
    ''' <summary>
    ''' Represents Documento→Detalle: one line of the boleta.
    ''' </summary>
    <XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Detalle", "http://www.sii.cl/SiiDte", True, False, Conversions.ConversionType.None, Nothing, False)>
    Public Class Detalle
        Inherits DocumentoBoleta.XmlCommonBase

        Protected m_NroLinDet As BigInteger
        Protected m_CdgItem As DocumentoBoleta.XmlObjectCollection(Of CdgItem)
        Protected m_IndExe As Enumerations.Detalle_IndExe
        Protected m_IsValidIndExe As Boolean
        Protected m_NmbItem As String
        Protected m_DscItem As String
        Protected m_IsValidDscItem As Boolean
        Protected m_QtyItem As Decimal
        Protected m_IsValidQtyItem As Boolean
        Protected m_PrcItem As Decimal
        Protected m_IsValidPrcItem As Boolean
        Protected m_MontoItem As BigInteger

        Public Sub New()
            _elementName = "Detalle"
            Init()
        End Sub

        Public Sub New(ByVal elementName As String)
            _elementName = elementName
            Init()
        End Sub

        Protected Overrides Sub Init()
            m_NroLinDet = 0
            ' The collection is created once here and exposed only through a read-only property.
            ' Callers therefore add codes to it rather than replace it. It is built with 0 and 5
            ' in the positions where Documento's line collection uses 1 and 1000.
            m_CdgItem = New DocumentoBoleta.XmlObjectCollection(Of CdgItem)("CdgItem", "http://www.sii.cl/SiiDte", 0, 5, False)
            ' _1 is only a placeholder while m_IsValidIndExe is False, and IsValidIndExe restores
            ' this same value whenever the flag changes.
            m_IndExe = Enumerations.Detalle_IndExe._1
            m_IsValidIndExe = False
            m_NmbItem = ""
            m_DscItem = ""
            m_IsValidDscItem = False
            m_QtyItem = 0
            m_IsValidQtyItem = False
            m_PrcItem = 0
            m_IsValidPrcItem = False
            m_MontoItem = 0
        End Sub

        Public Overrides Function Clone() As Object
            Dim newObject As New Detalle(_elementName)
            newObject.m_NroLinDet = m_NroLinDet
            ' Each code is cloned into the new collection, so editing a code on the copy leaves
            ' the source line untouched.
            For Each item As CdgItem In m_CdgItem
                newObject.m_CdgItem.Add(CType(item.Clone(), CdgItem))
            Next
            newObject.m_IndExe = m_IndExe
            newObject.m_IsValidIndExe = m_IsValidIndExe
            newObject.m_NmbItem = m_NmbItem
            newObject.m_DscItem = m_DscItem
            newObject.m_IsValidDscItem = m_IsValidDscItem
            newObject.m_QtyItem = m_QtyItem
            newObject.m_IsValidQtyItem = m_IsValidQtyItem
            newObject.m_PrcItem = m_PrcItem
            newObject.m_IsValidPrcItem = m_IsValidPrcItem
            newObject.m_MontoItem = m_MontoItem
            Return newObject
        End Function

        Protected Overrides ReadOnly Property TargetNamespace As String
            Get
                Return "http://www.sii.cl/SiiDte"
            End Get
        End Property

        <ElementInfoSeqPrimMnd("NroLinDet", "http://www.sii.cl/SiiDte", Nothing, Conversions.ConversionType.type_integer, Nothing, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "1000", "", "", "-1")>
        Public Property NroLinDet As BigInteger
            Get
                Return m_NroLinDet
            End Get
            Set(ByVal value As BigInteger)
                ' NroLinDet passes index 0. The later setters pass 3 to 7 because CdgItem and
                ' IndExe take places 1 and 2 in the sequence without making this call.
                CheckElementRestriction(0, value)
                m_NroLinDet = value
            End Set
        End Property

        <ElementInfoSeqClsCol("CdgItem", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)>
        Public ReadOnly Property CdgItem As DocumentoBoleta.XmlObjectCollection(Of CdgItem)
            Get
                Return m_CdgItem
            End Get
        End Property

        <ElementInfoSeqEnumOpt("IndExe", "http://www.sii.cl/SiiDte", "IsValidIndExe", Nothing, GetType(Enumerations), "Detalle_IndExeFromString", "Detalle_IndExeToString")>
        Public Property IndExe As Enumerations.Detalle_IndExe
            Get
                ' Reading before any assignment throws instead of returning the default _1, so
                ' callers that are unsure should test IsValidIndExe first.
                If Not m_IsValidIndExe Then Throw New LtInvalidStateException("The Property IndExe is not valid. Set IsValidIndExe = true")
                Return m_IndExe
            End Get
            Set(ByVal value As Enumerations.Detalle_IndExe)
                m_IndExe = value
                ' Any assignment marks the element present, even an assignment of the default _1.
                m_IsValidIndExe = True
            End Set
        End Property

        Public Property IsValidIndExe As Boolean
            Get
                Return m_IsValidIndExe
            End Get
            Set(ByVal value As Boolean)
                ' The reset happens on both transitions. Setting True on an absent element yields
                ' IndExe = _1 marked valid, and setting False discards the stored value. Setting
                ' the flag to its current value changes nothing.
                If value <> m_IsValidIndExe Then
                    m_IndExe = Enumerations.Detalle_IndExe._1
                    m_IsValidIndExe = value
                End If
            End Set
        End Property

        <ElementInfoSeqPrimMnd("NmbItem", "http://www.sii.cl/SiiDte", Nothing, Conversions.ConversionType.String, Nothing, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "80", "", "", "", "", "-1")>
        Public Property NmbItem As String
            Get
                Return m_NmbItem
            End Get
            Set(ByVal value As String)
                value = WhitespaceUtils.Preserve(value)
                CheckElementRestriction(3, value)
                m_NmbItem = value
            End Set
        End Property

        <ElementInfoSeqPrimOpt("DscItem", "http://www.sii.cl/SiiDte", "IsValidDscItem", Nothing, Conversions.ConversionType.String, Nothing, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "1000", "", "", "", "", "-1")>
        Public Property DscItem As String
            Get
                If Not m_IsValidDscItem Then Throw New LtInvalidStateException("The Property DscItem is not valid. Set IsValidDscItem = true")
                Return m_DscItem
            End Get
            Set(ByVal value As String)
                value = WhitespaceUtils.Preserve(value)
                CheckElementRestriction(4, value)
                m_DscItem = value
                m_IsValidDscItem = True
            End Set
        End Property

        Public Property IsValidDscItem As Boolean
            Get
                Return m_IsValidDscItem
            End Get
            Set(ByVal value As Boolean)
                ' This follows the same rule as IsValidIndExe, with "" as the default, so
                ' IsValidDscItem = True makes an empty description present.
                If value <> m_IsValidDscItem Then
                    m_DscItem = ""
                    m_IsValidDscItem = value
                End If
            End Set
        End Property

        <ElementInfoSeqPrimOpt("QtyItem", "http://www.sii.cl/SiiDte", "IsValidQtyItem", Nothing, Conversions.ConversionType.Decimal, Nothing, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")>
        Public Property QtyItem As Decimal
            Get
                If Not m_IsValidQtyItem Then Throw New LtInvalidStateException("The Property QtyItem is not valid. Set IsValidQtyItem = true")
                Return m_QtyItem
            End Get
            Set(ByVal value As Decimal)
                ' Unlike the string setters, there is no whitespace step here: the decimal goes
                ' straight to the check with index 5.
                CheckElementRestriction(5, value)
                m_QtyItem = value
                m_IsValidQtyItem = True
            End Set
        End Property

        Public Property IsValidQtyItem As Boolean
            Get
                Return m_IsValidQtyItem
            End Get
            Set(ByVal value As Boolean)
                ' Example: after QtyItem = 2.5, setting IsValidQtyItem to False and then back to
                ' True leaves QtyItem at 0, not 2.5.
                If value <> m_IsValidQtyItem Then
                    m_QtyItem = 0
                    m_IsValidQtyItem = value
                End If
            End Set
        End Property

        <ElementInfoSeqPrimOpt("PrcItem", "http://www.sii.cl/SiiDte", "IsValidPrcItem", Nothing, Conversions.ConversionType.Decimal, Nothing, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")>
        Public Property PrcItem As Decimal
            Get
                If Not m_IsValidPrcItem Then Throw New LtInvalidStateException("The Property PrcItem is not valid. Set IsValidPrcItem = true")
                Return m_PrcItem
            End Get
            Set(ByVal value As Decimal)
                ' The check runs before the flag is raised, so a value that makes it throw leaves
                ' IsValidPrcItem as it was.
                CheckElementRestriction(6, value)
                m_PrcItem = value
                m_IsValidPrcItem = True
            End Set
        End Property

        Public Property IsValidPrcItem As Boolean
            Get
                Return m_IsValidPrcItem
            End Get
            Set(ByVal value As Boolean)
                If value <> m_IsValidPrcItem Then
                    m_PrcItem = 0
                    m_IsValidPrcItem = value
                End If
            End Set
        End Property

        <ElementInfoSeqPrimMnd("MontoItem", "http://www.sii.cl/SiiDte", Nothing, Conversions.ConversionType.type_integer, Nothing, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "999999999999999999", "", "", "-1")>
        Public Property MontoItem As BigInteger
            Get
                Return m_MontoItem
            End Get
            Set(ByVal value As BigInteger)
                ' MontoItem is mandatory and has no flag, so it is always present and reads 0
                ' until it is assigned.
                CheckElementRestriction(7, value)
                m_MontoItem = value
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
