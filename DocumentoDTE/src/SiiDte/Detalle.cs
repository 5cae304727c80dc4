/*
 * Holds one invoice line item for the SII XML schema as typed properties, which the Liquid XML
 * runtime reads and writes through the element attributes placed on each property. Mandatory
 * values (NroLinDet, NmbItem, MontoItem) are plain fields. Every optional value is paired with an
 * m_IsValid flag, and its getter throws until a value has been set. Repeating elements live in
 * collections created once in Init. Each value setter passes the new value to
 * CheckElementRestriction, with the property's position in the element sequence, before storing
 * it. Clone builds a fresh instance through the constructor, so Init runs first and the copy's
 * collections start empty before items are cloned into them.
 */
using System;
using System.Resources;
using LiquidTechnologies.Runtime.Net20;
namespace DocumentoDTE.SiiDte
{
	public class Detalle : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
	{
		/// <summary>
		/// The collection fields are created in Init and never replaced, so the public getters
		/// always hand out the same instances.
		/// </summary>
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CdgItem> m_CdgItem;
		/// <summary>
		/// Each m_IsValid flag records whether the field next to it holds a set value. While the
		/// flag is false the element counts as absent and its getter throws, whatever the field
		/// contains.
		/// </summary>
		protected bool m_IsValidDscItem;
		protected string m_DscItem;
		protected BigInteger m_DescuentoMonto;
		protected bool m_IsValidDescuentoMonto;
		protected decimal m_DescuentoPct;
		protected bool m_IsValidDescuentoPct;
		protected BigInteger m_MontoItem;
		protected string m_NmbItem;
		protected BigInteger m_NroLinDet;
		protected decimal m_PrcItem;
		protected bool m_IsValidPrcItem;
		protected decimal m_PrcRef;
		protected bool m_IsValidPrcRef;
		protected decimal m_QtyItem;
		protected bool m_IsValidQtyItem;
		protected decimal m_QtyRef;
		protected bool m_IsValidQtyRef;
		protected decimal m_RecargoPct;
		protected bool m_IsValidRecargoPct;
		protected XmlDateTime m_FchElabor;
		protected bool m_IsValidFchElabor;
		protected XmlDateTime m_FchVencim;
		protected bool m_IsValidFchVencim;
		protected string m_UnmdItem;
		protected bool m_IsValidUnmdItem;
		protected string m_UnmdRef;
		protected bool m_IsValidUnmdRef;
		/// <summary>
		/// m_IndExe holds n1 as its placeholder while m_IsValidIndExe is false.
		/// </summary>
		protected Enumerations.Detalle_IndExe m_IndExe;
		protected bool m_IsValidIndExe;
		/// <summary>
		/// Child objects such as this one and m_OtrMnda are null when absent, so they need no
		/// separate flag.
		/// </summary>
		protected Retenedor m_Retenedor;
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<Subcantidad> m_Subcantidad;
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubDscto> m_SubDscto;
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubRecargo> m_SubRecargo;
		protected OtrMnda m_OtrMnda;
		protected BigInteger m_RecargoMonto;
		protected bool m_IsValidRecargoMonto;
		/// <summary>
		/// Holds enum values rather than objects, so Clone copies them directly.
		/// </summary>
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlEnumTypeCollection<Enumerations.ImpAdicDTEType> m_CodImpAdic;
		/// <summary>
		/// Uses the default element name Detalle, then Init resets every field.
		/// </summary>
		public Detalle()
		{
			_elementName = "Detalle";
			Init();
		}
		/// <summary>
		/// Lets the same type be read or written under another element name; Clone uses it to keep
		/// the source object's name.
		/// </summary>
		public Detalle(string elementName)
		{
			_elementName = elementName;
			Init();
		}
		/// <summary>
		/// Restores the empty state: mandatory values become 0 or an empty string, optional values
		/// get defaults with their flags false, child objects become null and each collection is a
		/// new empty one.
		/// </summary>
		protected override void Init()
		{
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			m_NroLinDet = (BigInteger)0;
			// Each collection gets its element name, the namespace and the limits 0 and 5.
			// CodImpAdic below gets 0 and 2, plus the names of the Enumerations methods that
			// convert its values to and from text.
			m_CdgItem = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CdgItem>("CdgItem", "http://www.sii.cl/SiiDte", 0, 5, false);
			m_IndExe = Enumerations.Detalle_IndExe.n1;
			m_IsValidIndExe = false;
			m_Retenedor = null;
			m_NmbItem = "";
			m_DscItem = "";
			m_IsValidDscItem = false;
			m_QtyRef = 0;
			m_IsValidQtyRef = false;
			m_UnmdRef = "";
			m_IsValidUnmdRef = false;
			m_PrcRef = 0;
			m_IsValidPrcRef = false;
			m_QtyItem = 0;
			m_IsValidQtyItem = false;
			m_Subcantidad = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<Subcantidad>("Subcantidad", "http://www.sii.cl/SiiDte", 0, 5, false);
			// Date fields are created with the Date type, which the date setters keep when they
			// apply new values.
			m_FchElabor = new XmlDateTime(XmlDateTime.DateType.Date);
			m_IsValidFchElabor = false;
			m_FchVencim = new XmlDateTime(XmlDateTime.DateType.Date);
			m_IsValidFchVencim = false;
			m_UnmdItem = "";
			m_IsValidUnmdItem = false;
			m_PrcItem = 0;
			m_IsValidPrcItem = false;
			m_OtrMnda = null;
			m_DescuentoPct = 0;
			m_IsValidDescuentoPct = false;
			m_DescuentoMonto = (BigInteger)0;
			m_IsValidDescuentoMonto = false;
			m_SubDscto = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubDscto>("SubDscto", "http://www.sii.cl/SiiDte", 0, 5, false);
			m_RecargoPct = 0;
			m_IsValidRecargoPct = false;
			m_RecargoMonto = (BigInteger)0;
			m_IsValidRecargoMonto = false;
			m_SubRecargo = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubRecargo>("SubRecargo", "http://www.sii.cl/SiiDte", 0, 5, false);
			m_CodImpAdic = new DocumentoDTE.EnvioDTE_v10Lib.XmlEnumTypeCollection<Enumerations.ImpAdicDTEType>("CodImpAdic", "http://www.sii.cl/SiiDte", 0, 2, typeof(Enumerations), "ImpAdicDTETypeFromString", "ImpAdicDTETypeToString");
			m_MontoItem = (BigInteger)0;
		}	
		/// <summary>
		/// Produces a deep copy. Value fields and flags are copied, while child objects, dates and
		/// collection items are each cloned, so changing the clone leaves this line untouched.
		/// </summary>
		public override object Clone()
		{
			// The constructor runs Init, so the clone's collections are already empty and only
			// need filling.
			Detalle theClone = new Detalle(_elementName);
			theClone.m_NroLinDet = m_NroLinDet;
			foreach (CdgItem iter0 in m_CdgItem)
				theClone.m_CdgItem.Add((CdgItem)(((XmlObjectBase)iter0).Clone()));
			theClone.m_IndExe = m_IndExe;
			theClone.m_IsValidIndExe = m_IsValidIndExe;
			// Starts at null so that an absent Retenedor stays absent in the copy.
			theClone.m_Retenedor = null;
			if (m_Retenedor != null)
				theClone.m_Retenedor = (Retenedor)(((XmlObjectBase)m_Retenedor).Clone());
			theClone.m_NmbItem = m_NmbItem;
			theClone.m_DscItem = m_DscItem;
			theClone.m_IsValidDscItem = m_IsValidDscItem;
			theClone.m_QtyRef = m_QtyRef;
			theClone.m_IsValidQtyRef = m_IsValidQtyRef;
			theClone.m_UnmdRef = m_UnmdRef;
			theClone.m_IsValidUnmdRef = m_IsValidUnmdRef;
			theClone.m_PrcRef = m_PrcRef;
			theClone.m_IsValidPrcRef = m_IsValidPrcRef;
			theClone.m_QtyItem = m_QtyItem;
			theClone.m_IsValidQtyItem = m_IsValidQtyItem;
			foreach (Subcantidad iter1 in m_Subcantidad)
				theClone.m_Subcantidad.Add((Subcantidad)(((XmlObjectBase)iter1).Clone()));
			// Cloned rather than shared because the date setters change the stored XmlDateTime in
			// place through SetDateTime.
			theClone.m_FchElabor = (XmlDateTime)m_FchElabor.Clone();
			theClone.m_IsValidFchElabor = m_IsValidFchElabor;
			theClone.m_FchVencim = (XmlDateTime)m_FchVencim.Clone();
			theClone.m_IsValidFchVencim = m_IsValidFchVencim;
			theClone.m_UnmdItem = m_UnmdItem;
			theClone.m_IsValidUnmdItem = m_IsValidUnmdItem;
			theClone.m_PrcItem = m_PrcItem;
			theClone.m_IsValidPrcItem = m_IsValidPrcItem;
			theClone.m_OtrMnda = null;
			if (m_OtrMnda != null)
				theClone.m_OtrMnda = (OtrMnda)(((XmlObjectBase)m_OtrMnda).Clone());
			theClone.m_DescuentoPct = m_DescuentoPct;
			theClone.m_IsValidDescuentoPct = m_IsValidDescuentoPct;
			theClone.m_DescuentoMonto = m_DescuentoMonto;
			theClone.m_IsValidDescuentoMonto = m_IsValidDescuentoMonto;
			foreach (SubDscto iter2 in m_SubDscto)
				theClone.m_SubDscto.Add((SubDscto)(((XmlObjectBase)iter2).Clone()));
			theClone.m_RecargoPct = m_RecargoPct;
			theClone.m_IsValidRecargoPct = m_IsValidRecargoPct;
			theClone.m_RecargoMonto = m_RecargoMonto;
			theClone.m_IsValidRecargoMonto = m_IsValidRecargoMonto;
			foreach (SubRecargo iter3 in m_SubRecargo)
				theClone.m_SubRecargo.Add((SubRecargo)(((XmlObjectBase)iter3).Clone()));
			// Enum values are added as they are; there is nothing to clone.
			foreach (Enumerations.ImpAdicDTEType iter4 in m_CodImpAdic)
				theClone.m_CodImpAdic.Add(iter4);
			theClone.m_MontoItem = m_MontoItem;
			return theClone;
		}
		/// <summary>
		/// Same namespace as Namespace and as every collection created in Init.
		/// </summary>
		protected override string TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
		/// <summary>
		/// Mandatory and without a flag: reads never throw and return 0 until set. The attribute
		/// carries the limits 1 and 99 for the line number.
		/// </summary>
		[ElementInfoSeqPrimMnd("NroLinDet", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "99", "", "", "-1")]
		public BigInteger NroLinDet
		{
			get
			{
				return m_NroLinDet;
			}
			set
			{
				// The index matches this property's position among the attributed elements in
				// declaration order (CdgItem 1, IndExe 2, Retenedor 3, NmbItem 4, up to MontoItem
				// 23). Every setter below follows the same scheme, so keep these indices matching
				// that order when properties are added or moved.
				CheckElementRestriction(0, (object) value);
				m_NroLinDet = value;
			}
		}
		/// <summary>
		/// Read-only: callers add or remove codes on the collection from Init directly.
		/// </summary>
		[ElementInfoSeqClsCol("CdgItem", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CdgItem> CdgItem
		{
			get
			{
				return m_CdgItem;
			}
		}
		/// <summary>
		/// Optional enum. Reading it before a value is set, or after IsValidIndExe is cleared,
		/// throws LtInvalidStateException; assigning any value marks it set.
		/// </summary>
		[ElementInfoSeqEnumOpt("IndExe", "http://www.sii.cl/SiiDte", "IsValidIndExe", null, typeof(Enumerations), "Detalle_IndExeFromString", "Detalle_IndExeToString")]
		public Enumerations.Detalle_IndExe IndExe
		{
			get
			{
				if (m_IsValidIndExe == false)
					throw new LtInvalidStateException("The Property IndExe is not valid. Set IndExeValid = true");
				return m_IndExe;
			}
			set
			{
				m_IndExe = value;
				this.m_IsValidIndExe = true;
			}
		}
		public bool IsValidIndExe
		{
			get
			{
				return this.m_IsValidIndExe;
			}
			set
			{
				// Only a change of state does anything. The reset goes through the IndExe setter,
				// which sets the flag true, so the flag is written again afterwards. Clearing
				// leaves n1 with the flag false; setting leaves n1 with the flag true and a value
				// readable at once.
				if (value != this.m_IsValidIndExe)
				{
					this.IndExe = Enumerations.Detalle_IndExe.n1;
					this.m_IsValidIndExe = value;
				}
			}
		}
		/// <summary>
		/// Optional child object; null means the element is absent.
		/// </summary>
		[ElementInfoSeqClsOpt("Retenedor", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(Retenedor))]
		public Retenedor Retenedor
		{
			get
			{
				return m_Retenedor;
			}
			set
			{
				if (value == null)
				{
					this.m_Retenedor = null;
				}
				else
				{
					// Renames the child so it is written as Retenedor, whatever element name it
					// was built with.
					SetElementName(value, "Retenedor");
					this.m_Retenedor = value;
				}
			}
		}
		/// <summary>
		/// Mandatory text with the limit 80 on the attribute; reads return an empty string until
		/// set.
		/// </summary>
		[ElementInfoSeqPrimMnd("NmbItem", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "80", "", "", "", "", "-1")]
		public string NmbItem
		{
			get
			{
				return m_NmbItem;
			}
			set
			{
				// Whitespace handling runs before the check, so the check sees the value that will
				// be stored.
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(4, (object) value);
				m_NmbItem = value;
			}
		}
		/// <summary>
		/// Optional text with the limit 1000 on the attribute; the getter throws until a value is
		/// set.
		/// </summary>
		[ElementInfoSeqPrimOpt("DscItem", "http://www.sii.cl/SiiDte", "IsValidDscItem", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "1000", "", "", "", "", "-1")]
		public string DscItem
		{
			get
			{
				if (m_IsValidDscItem == false)
					throw new LtInvalidStateException("The Property DscItem is not valid. Set DscItemValid = true");
				return m_DscItem;
			}
			set
			{
				// Here the check sees the value as passed, before Preserve runs. If the check
				// throws, neither the flag nor the stored text changes.
				CheckElementRestriction(5, (object) value);
				value = WhitespaceUtils.Preserve(value);
				this.m_IsValidDscItem = true;
				m_DscItem = value;
			}
		}
		public bool IsValidDscItem
		{
			get
			{
				return this.m_IsValidDscItem;
			}
			set
			{
				if (value != this.m_IsValidDscItem)
				{
					// Resets through the DscItem setter to an empty string. That setter sets the
					// flag true, so the requested state is written after it.
					this.DscItem = "";
					this.m_IsValidDscItem = value;
				}
			}
		}
		/// <summary>
		/// Optional decimal with the limits 0.000001 and 999999999999.999999 on the attribute.
		/// </summary>
		[ElementInfoSeqPrimOpt("QtyRef", "http://www.sii.cl/SiiDte", "IsValidQtyRef", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public decimal QtyRef
		{
			get
			{
				if (m_IsValidQtyRef == false)
					throw new LtInvalidStateException("The Property QtyRef is not valid. Set QtyRefValid = true");
				return m_QtyRef;
			}
			set
			{
				// A failed check throws before the flag changes, so a rejected value leaves the
				// previous state readable.
				CheckElementRestriction(6, (object) value);
				this.m_IsValidQtyRef = true;
				m_QtyRef = value;
			}
		}
		public bool IsValidQtyRef
		{
			get
			{
				return this.m_IsValidQtyRef;
			}
			set
			{
				if (value != this.m_IsValidQtyRef)
				{
					// Unlike IsValidDscItem, 0 is written straight to the field, not through the
					// setter, then the flag takes the requested state.
					this.m_QtyRef = 0;
					this.m_IsValidQtyRef = value;
				}
			}
		}
		/// <summary>
		/// Unit text with the limit 4 on the attribute, checked before whitespace handling.
		/// </summary>
		[ElementInfoSeqPrimOpt("UnmdRef", "http://www.sii.cl/SiiDte", "IsValidUnmdRef", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "4", "", "", "", "", "-1")]
		public string UnmdRef
		{
			get
			{
				if (m_IsValidUnmdRef == false)
					throw new LtInvalidStateException("The Property UnmdRef is not valid. Set UnmdRefValid = true");
				return m_UnmdRef;
			}
			set
			{
				CheckElementRestriction(7, (object) value);
				value = WhitespaceUtils.Preserve(value);
				this.m_IsValidUnmdRef = true;
				m_UnmdRef = value;
			}
		}
		public bool IsValidUnmdRef
		{
			get
			{
				return this.m_IsValidUnmdRef;
			}
			set
			{
				if (value != this.m_IsValidUnmdRef)
				{
					this.UnmdRef = "";
					this.m_IsValidUnmdRef = value;
				}
			}
		}
		/// <summary>
		/// Same limits and flag behaviour as QtyRef.
		/// </summary>
		[ElementInfoSeqPrimOpt("PrcRef", "http://www.sii.cl/SiiDte", "IsValidPrcRef", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public decimal PrcRef
		{
			get
			{
				if (m_IsValidPrcRef == false)
					throw new LtInvalidStateException("The Property PrcRef is not valid. Set PrcRefValid = true");
				return m_PrcRef;
			}
			set
			{
				CheckElementRestriction(8, (object) value);
				this.m_IsValidPrcRef = true;
				m_PrcRef = value;
			}
		}
		public bool IsValidPrcRef
		{
			get
			{
				return this.m_IsValidPrcRef;
			}
			set
			{
				if (value != this.m_IsValidPrcRef)
				{
					this.m_PrcRef = 0;
					this.m_IsValidPrcRef = value;
				}
			}
		}
		/// <summary>
		/// Same limits and flag behaviour as QtyRef.
		/// </summary>
		[ElementInfoSeqPrimOpt("QtyItem", "http://www.sii.cl/SiiDte", "IsValidQtyItem", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public decimal QtyItem
		{
			get
			{
				if (m_IsValidQtyItem == false)
					throw new LtInvalidStateException("The Property QtyItem is not valid. Set QtyItemValid = true");
				return m_QtyItem;
			}
			set
			{
				CheckElementRestriction(9, (object) value);
				this.m_IsValidQtyItem = true;
				m_QtyItem = value;
			}
		}
		public bool IsValidQtyItem
		{
			get
			{
				return this.m_IsValidQtyItem;
			}
			set
			{
				if (value != this.m_IsValidQtyItem)
				{
					this.m_QtyItem = 0;
					this.m_IsValidQtyItem = value;
				}
			}
		}
		/// <summary>
		/// Read-only collection; Init gave it the limits 0 and 5.
		/// </summary>
		[ElementInfoSeqClsCol("Subcantidad", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<Subcantidad> Subcantidad
		{
			get
			{
				return m_Subcantidad;
			}
		}
		/// <summary>
		/// Optional date with the limits 2000-01-01 and 2050-12-31 on the attribute.
		/// </summary>
		[ElementInfoSeqPrimOpt("FchElabor", "http://www.sii.cl/SiiDte", "IsValidFchElabor", null, Conversions.ConversionType.type_dateTime, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public XmlDateTime FchElabor
		{
			get
			{
				if (m_IsValidFchElabor == false)
					throw new LtInvalidStateException("The Property FchElabor is not valid. Set FchElaborValid = true");
				return m_FchElabor;
			}
			set
			{
				CheckElementRestriction(11, (object) value);
				this.m_IsValidFchElabor = true;
				// Applies the value to the existing field through SetDateTime, keeping the field's
				// own instance and its Date type instead of storing the passed object.
				m_FchElabor.SetDateTime(value, m_FchElabor.Type);
			}
		}
		public bool IsValidFchElabor
		{
			get
			{
				return this.m_IsValidFchElabor;
			}
			set
			{
				if (value != this.m_IsValidFchElabor)
				{
					// Stores a new Date-typed value straight in the field, without the setter;
					// the flag is then written with the requested state.
					this.m_FchElabor = new XmlDateTime(XmlDateTime.DateType.Date);
					this.m_IsValidFchElabor = value;
				}
			}
		}
		/// <summary>
		/// Same date limits and in-place update as FchElabor.
		/// </summary>
		[ElementInfoSeqPrimOpt("FchVencim", "http://www.sii.cl/SiiDte", "IsValidFchVencim", null, Conversions.ConversionType.type_dateTime, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public XmlDateTime FchVencim
		{
			get
			{
				if (m_IsValidFchVencim == false)
					throw new LtInvalidStateException("The Property FchVencim is not valid. Set FchVencimValid = true");
				return m_FchVencim;
			}
			set
			{
				CheckElementRestriction(12, (object) value);
				this.m_IsValidFchVencim = true;
				m_FchVencim.SetDateTime(value, m_FchVencim.Type);
			}
		}
		public bool IsValidFchVencim
		{
			get
			{
				return this.m_IsValidFchVencim;
			}
			set
			{
				if (value != this.m_IsValidFchVencim)
				{
					this.m_FchVencim = new XmlDateTime(XmlDateTime.DateType.Date);
					this.m_IsValidFchVencim = value;
				}
			}
		}
		/// <summary>
		/// Same limit of 4 and the same check-then-preserve order as UnmdRef.
		/// </summary>
		[ElementInfoSeqPrimOpt("UnmdItem", "http://www.sii.cl/SiiDte", "IsValidUnmdItem", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "4", "", "", "", "", "-1")]
		public string UnmdItem
		{
			get
			{
				if (m_IsValidUnmdItem == false)
					throw new LtInvalidStateException("The Property UnmdItem is not valid. Set UnmdItemValid = true");
				return m_UnmdItem;
			}
			set
			{
				CheckElementRestriction(13, (object) value);
				value = WhitespaceUtils.Preserve(value);
				this.m_IsValidUnmdItem = true;
				m_UnmdItem = value;
			}
		}
		public bool IsValidUnmdItem
		{
			get
			{
				return this.m_IsValidUnmdItem;
			}
			set
			{
				if (value != this.m_IsValidUnmdItem)
				{
					this.UnmdItem = "";
					this.m_IsValidUnmdItem = value;
				}
			}
		}
		/// <summary>
		/// Same limits and flag behaviour as QtyRef.
		/// </summary>
		[ElementInfoSeqPrimOpt("PrcItem", "http://www.sii.cl/SiiDte", "IsValidPrcItem", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public decimal PrcItem
		{
			get
			{
				if (m_IsValidPrcItem == false)
					throw new LtInvalidStateException("The Property PrcItem is not valid. Set PrcItemValid = true");
				return m_PrcItem;
			}
			set
			{
				CheckElementRestriction(14, (object) value);
				this.m_IsValidPrcItem = true;
				m_PrcItem = value;
			}
		}
		public bool IsValidPrcItem
		{
			get
			{
				return this.m_IsValidPrcItem;
			}
			set
			{
				if (value != this.m_IsValidPrcItem)
				{
					this.m_PrcItem = 0;
					this.m_IsValidPrcItem = value;
				}
			}
		}
		/// <summary>
		/// Optional child object handled like Retenedor: null clears it, otherwise it is renamed
		/// OtrMnda before being stored.
		/// </summary>
		[ElementInfoSeqClsOpt("OtrMnda", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(OtrMnda))]
		public OtrMnda OtrMnda
		{
			get
			{
				return m_OtrMnda;
			}
			set
			{
				if (value == null)
				{
					this.m_OtrMnda = null;
				}
				else
				{
					SetElementName(value, "OtrMnda");
					this.m_OtrMnda = value;
				}
			}
		}
		/// <summary>
		/// Percentage with the limits 0.01 and 999.99 on the attribute; for example, 12.5 lies
		/// inside that range, while 1000 lies outside it.
		/// </summary>
		[ElementInfoSeqPrimOpt("DescuentoPct", "http://www.sii.cl/SiiDte", "IsValidDescuentoPct", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "999.99", "", "", "-1")]
		public decimal DescuentoPct
		{
			get
			{
				if (m_IsValidDescuentoPct == false)
					throw new LtInvalidStateException("The Property DescuentoPct is not valid. Set DescuentoPctValid = true");
				return m_DescuentoPct;
			}
			set
			{
				CheckElementRestriction(16, (object) value);
				this.m_IsValidDescuentoPct = true;
				m_DescuentoPct = value;
			}
		}
		public bool IsValidDescuentoPct
		{
			get
			{
				return this.m_IsValidDescuentoPct;
			}
			set
			{
				if (value != this.m_IsValidDescuentoPct)
				{
					this.m_DescuentoPct = 0;
					this.m_IsValidDescuentoPct = value;
				}
			}
		}
		/// <summary>
		/// Whole amount with only a lower limit of 1 on the attribute and no upper limit given.
		/// </summary>
		[ElementInfoSeqPrimOpt("DescuentoMonto", "http://www.sii.cl/SiiDte", "IsValidDescuentoMonto", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
		public BigInteger DescuentoMonto
		{
			get
			{
				if (m_IsValidDescuentoMonto == false)
					throw new LtInvalidStateException("The Property DescuentoMonto is not valid. Set DescuentoMontoValid = true");
				return m_DescuentoMonto;
			}
			set
			{
				CheckElementRestriction(17, (object) value);
				this.m_IsValidDescuentoMonto = true;
				m_DescuentoMonto = value;
			}
		}
		public bool IsValidDescuentoMonto
		{
			get
			{
				return this.m_IsValidDescuentoMonto;
			}
			set
			{
				if (value != this.m_IsValidDescuentoMonto)
				{
					this.m_DescuentoMonto = (BigInteger)0;
					this.m_IsValidDescuentoMonto = value;
				}
			}
		}
		/// <summary>
		/// Read-only collection; Init gave it the limits 0 and 5.
		/// </summary>
		[ElementInfoSeqClsCol("SubDscto", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubDscto> SubDscto
		{
			get
			{
				return m_SubDscto;
			}
		}
		/// <summary>
		/// Same limits and flag behaviour as DescuentoPct.
		/// </summary>
		[ElementInfoSeqPrimOpt("RecargoPct", "http://www.sii.cl/SiiDte", "IsValidRecargoPct", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "999.99", "", "", "-1")]
		public decimal RecargoPct
		{
			get
			{
				if (m_IsValidRecargoPct == false)
					throw new LtInvalidStateException("The Property RecargoPct is not valid. Set RecargoPctValid = true");
				return m_RecargoPct;
			}
			set
			{
				CheckElementRestriction(19, (object) value);
				this.m_IsValidRecargoPct = true;
				m_RecargoPct = value;
			}
		}
		public bool IsValidRecargoPct
		{
			get
			{
				return this.m_IsValidRecargoPct;
			}
			set
			{
				if (value != this.m_IsValidRecargoPct)
				{
					this.m_RecargoPct = 0;
					this.m_IsValidRecargoPct = value;
				}
			}
		}
		/// <summary>
		/// Same lower limit of 1 and flag behaviour as DescuentoMonto.
		/// </summary>
		[ElementInfoSeqPrimOpt("RecargoMonto", "http://www.sii.cl/SiiDte", "IsValidRecargoMonto", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
		public BigInteger RecargoMonto
		{
			get
			{
				if (m_IsValidRecargoMonto == false)
					throw new LtInvalidStateException("The Property RecargoMonto is not valid. Set RecargoMontoValid = true");
				return m_RecargoMonto;
			}
			set
			{
				CheckElementRestriction(20, (object) value);
				this.m_IsValidRecargoMonto = true;
				m_RecargoMonto = value;
			}
		}
		public bool IsValidRecargoMonto
		{
			get
			{
				return this.m_IsValidRecargoMonto;
			}
			set
			{
				if (value != this.m_IsValidRecargoMonto)
				{
					this.m_RecargoMonto = (BigInteger)0;
					this.m_IsValidRecargoMonto = value;
				}
			}
		}
		/// <summary>
		/// Read-only collection; Init gave it the limits 0 and 5.
		/// </summary>
		[ElementInfoSeqClsCol("SubRecargo", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubRecargo> SubRecargo
		{
			get
			{
				return m_SubRecargo;
			}
		}
		/// <summary>
		/// Collection of enum codes. Init gave it the limits 0 and 2 and the Enumerations methods
		/// used to read and write each code as text.
		/// </summary>
		[ElementInfoSeqEnumCol("CodImpAdic", "http://www.sii.cl/SiiDte")]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlEnumTypeCollection<Enumerations.ImpAdicDTEType> CodImpAdic
		{
			get
			{
				return m_CodImpAdic;
			}
		}
		/// <summary>
		/// Mandatory amount with a lower limit of 0 on the attribute, so zero lies within it,
		/// unlike the discount and surcharge amounts; reads return 0 until set.
		/// </summary>
		[ElementInfoSeqPrimMnd("MontoItem", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger MontoItem
		{
			get
			{
				return m_MontoItem;
			}
			set
			{
				// Index 23, the last position in the element sequence.
				CheckElementRestriction(23, (object) value);
				m_MontoItem = value;
			}
		}
		/// <summary>
		/// Returns the same string as TargetNamespace.
		/// </summary>
		public override string Namespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
		/// <summary>
		/// Returns the object itself.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}
	}
}
