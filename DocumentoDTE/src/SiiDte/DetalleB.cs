/*
 * Models one detail line of the document as an XML element whose children are properties checked
 * against limits listed in their attributes. Init gives every field a default and builds the four
 * child collections. Optional simple values pair a value field with an m_IsValid flag. Setting the
 * value turns the flag on, reading it while the flag is off throws, and turning the flag on or off
 * resets the value. Clone rebuilds a fresh instance and copies or deep-clones each field. The
 * namespace overrides report the same namespace that Init passes to every collection.
 */
namespace DocumentoDTE.SiiDte
{
	/// <summary>
	/// Each element appears once as a property with a descriptor attribute. CheckElementRestriction
	/// receives an index that counts from 0 at NroLinDet and follows the property order,
	/// collections and OtrMnda included, so MontoItem is 21. Adding or reordering elements shifts
	/// these indexes.
	/// </summary>
	public class DetalleB : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
	{
		/// <summary>
		/// Mandatory value with no validity flag, so its getter never throws and returns the Init
		/// default of 0 until it is set.
		/// </summary>
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_NroLinDet;
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CdgItemB> m_CdgItem;
		protected Enumerations.DetalleB_IndExe m_IndExe;
		/// <summary>
		/// Each m_IsValid flag marks whether the optional value beside it is present. The getters
		/// read this flag and throw while it is false.
		/// </summary>
		protected bool m_IsValidIndExe;
		protected string m_NmbItem;
		protected bool m_IsValidDscItem;
		protected string m_DscItem;
		protected bool m_IsValidQtyRef;
		protected decimal m_QtyRef;
		protected bool m_IsValidUnmdRef;
		protected string m_UnmdRef;
		protected bool m_IsValidPrcRef;
		protected decimal m_PrcRef;
		protected bool m_IsValidQtyItem;
		protected decimal m_QtyItem;
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubcantidadB> m_Subcantidad;
		protected bool m_IsValidFchElabor;
		protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_FchElabor;
		protected bool m_IsValidFchVencim;
		protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_FchVencim;
		protected bool m_IsValidUnmdItem;
		protected string m_UnmdItem;
		protected bool m_IsValidPrcItem;
		protected decimal m_PrcItem;
		/// <summary>
		/// Null means the optional OtrMnda element is absent. Clone and the property setter both
		/// keep null as null.
		/// </summary>
		protected OtrMndaA m_OtrMnda;
		protected bool m_IsValidDescuentoPct;
		protected decimal m_DescuentoPct;
		protected bool m_IsValidDescuentoMonto;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_DescuentoMonto;
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubDsctoA> m_SubDscto;
		protected bool m_IsValidRecargoPct;
		protected decimal m_RecargoPct;
		protected bool m_IsValidRecargoMonto;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_RecargoMonto;
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubRecargoA> m_SubRecargo;
		/// <summary>
		/// Mandatory amount with no flag, defaulting to 0 in Init.
		/// </summary>
		protected decimal m_MontoItem;

		/// <summary>
		/// Uses "Detalle" as the element name. Init runs after the name is assigned.
		/// </summary>
		public DetalleB()
		{
		    _elementName = "Detalle";
			Init();
		}

		/// <summary>
		/// Lets a parent place this line under a different element name. Clone uses this
		/// constructor so that the copy keeps the same name.
		/// </summary>
		public DetalleB(string elementName)
		{
		    _elementName = elementName;
			Init();
		}

		/// <summary>
		/// Puts every field back to its default: numbers to 0, strings to empty, dates to empty
		/// Date-typed values, OtrMnda to null and all flags to false. It also replaces each
		/// collection with a new empty one, so any items held before are dropped from this object.
		/// </summary>
		protected override void Init()
		{
			// Sets a registration value in a shared static before any field is touched, so it runs
			// again whenever an instance is built.
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			m_NroLinDet = 0;
			// Each collection is given the child element name and the namespace. Only CdgItem,
			// Subcantidad, SubDscto and SubRecargo are repeating children.
			m_CdgItem = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CdgItemB>("CdgItem", "http://www.sii.cl/SiiDte", 0, 5, false);

			// IndExe starts as n1 with its flag off, so IndExe reads as absent until it is
			// assigned.
			m_IndExe = Enumerations.DetalleB_IndExe.n1;
			m_IsValidIndExe = false;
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
			m_Subcantidad = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubcantidadB>("Subcantidad", "http://www.sii.cl/SiiDte", 0, 5, false);

			// The dates are created as Date type. The setters keep this type when they copy a
			// value in, so every later value is stored as a date.
			m_FchElabor = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
			m_IsValidFchElabor = false;
			m_FchVencim = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
			m_IsValidFchVencim = false;
			m_UnmdItem = "";
			m_IsValidUnmdItem = false;
			m_PrcItem = 0;
			m_IsValidPrcItem = false;
			m_OtrMnda = null;

			m_DescuentoPct = 0;
			m_IsValidDescuentoPct = false;
			m_DescuentoMonto = 0;
			m_IsValidDescuentoMonto = false;
			m_SubDscto = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubDsctoA>("SubDscto", "http://www.sii.cl/SiiDte", 0, 5, false);

			m_RecargoPct = 0;
			m_IsValidRecargoPct = false;
			m_RecargoMonto = 0;
			m_IsValidRecargoMonto = false;
			m_SubRecargo = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubRecargoA>("SubRecargo", "http://www.sii.cl/SiiDte", 0, 5, false);

			m_MontoItem = 0;
		}

		/// <summary>
		/// Builds a deep copy. The constructor runs Init, which gives the copy its own empty
		/// collections. Each item in the four collections is then cloned into them, the two date
		/// objects and OtrMnda are cloned, and the other fields are assigned directly. After this,
		/// changes to items in either object's collections do not appear in the other.
		/// </summary>
		public override object Clone()
		{
			DetalleB newColl;
			// The name is passed through so the copy's element name matches this one.
			newColl = new DetalleB(_elementName);

			newColl.m_NroLinDet = m_NroLinDet;

			// The collection is cast to the runtime's templated base type to reach its enumerator
			// and Add. Each item is cloned rather than shared.
			foreach (CdgItemB item in (LiquidTechnologies.Runtime.Net20.XmlTemplatedCollectionBase<CdgItemB>) m_CdgItem)
			    ((LiquidTechnologies.Runtime.Net20.XmlTemplatedCollectionBase<CdgItemB>) newColl.m_CdgItem).Add((CdgItemB)item.Clone());

			newColl.m_IndExe = m_IndExe;
			newColl.m_IsValidIndExe = m_IsValidIndExe;
			newColl.m_NmbItem = m_NmbItem;
			newColl.m_DscItem = m_DscItem;
			newColl.m_IsValidDscItem = m_IsValidDscItem;
			newColl.m_QtyRef = m_QtyRef;
			newColl.m_IsValidQtyRef = m_IsValidQtyRef;
			newColl.m_UnmdRef = m_UnmdRef;
			newColl.m_IsValidUnmdRef = m_IsValidUnmdRef;
			newColl.m_PrcRef = m_PrcRef;
			newColl.m_IsValidPrcRef = m_IsValidPrcRef;
			newColl.m_QtyItem = m_QtyItem;
			newColl.m_IsValidQtyItem = m_IsValidQtyItem;

			foreach (SubcantidadB item in (LiquidTechnologies.Runtime.Net20.XmlTemplatedCollectionBase<SubcantidadB>) m_Subcantidad)
			    ((LiquidTechnologies.Runtime.Net20.XmlTemplatedCollectionBase<SubcantidadB>) newColl.m_Subcantidad).Add((SubcantidadB)item.Clone());

			// The date objects are cloned because the setters change the held instance in place.
			// If the instance were shared, a later set on one line would change the other.
			newColl.m_FchElabor = (LiquidTechnologies.Runtime.Net20.XmlDateTime)m_FchElabor.Clone();
			newColl.m_IsValidFchElabor = m_IsValidFchElabor;
			newColl.m_FchVencim = (LiquidTechnologies.Runtime.Net20.XmlDateTime)m_FchVencim.Clone();
			newColl.m_IsValidFchVencim = m_IsValidFchVencim;
			newColl.m_UnmdItem = m_UnmdItem;
			newColl.m_IsValidUnmdItem = m_IsValidUnmdItem;
			newColl.m_PrcItem = m_PrcItem;
			newColl.m_IsValidPrcItem = m_IsValidPrcItem;
			// The copy starts with OtrMnda as null and receives a clone only when this line has
			// one, so an absent element stays absent.
			newColl.m_OtrMnda = null;
			if (m_OtrMnda != null) newColl.m_OtrMnda = (OtrMndaA)m_OtrMnda.Clone();
			newColl.m_DescuentoPct = m_DescuentoPct;
			newColl.m_IsValidDescuentoPct = m_IsValidDescuentoPct;
			newColl.m_DescuentoMonto = m_DescuentoMonto;
			newColl.m_IsValidDescuentoMonto = m_IsValidDescuentoMonto;

			foreach (SubDsctoA item in (LiquidTechnologies.Runtime.Net20.XmlTemplatedCollectionBase<SubDsctoA>) m_SubDscto)
			    ((LiquidTechnologies.Runtime.Net20.XmlTemplatedCollectionBase<SubDsctoA>) newColl.m_SubDscto).Add((SubDsctoA)item.Clone());

			newColl.m_RecargoPct = m_RecargoPct;
			newColl.m_IsValidRecargoPct = m_IsValidRecargoPct;
			newColl.m_RecargoMonto = m_RecargoMonto;
			newColl.m_IsValidRecargoMonto = m_IsValidRecargoMonto;

			foreach (SubRecargoA item in (LiquidTechnologies.Runtime.Net20.XmlTemplatedCollectionBase<SubRecargoA>) m_SubRecargo)
			    ((LiquidTechnologies.Runtime.Net20.XmlTemplatedCollectionBase<SubRecargoA>) newColl.m_SubRecargo).Add((SubRecargoA)item.Clone());

			newColl.m_MontoItem = m_MontoItem;

			return newColl;
		}

		/// <summary>
		/// Used as the target namespace for this element. It has the same value as Namespace below.
		/// </summary>
		protected override string TargetNamespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}

		/// <summary>
		/// Mandatory integer element. Its attribute lists 1 and 99 among its limits, and the setter
		/// checks every value against them.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("NroLinDet", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.XmlBigInteger, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "99", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger NroLinDet
		{
			get { return m_NroLinDet;}
			set {
				// Validation runs before the assignment, so a value that fails leaves the previous
				// number in place.
				CheckElementRestriction(0, value);
				m_NroLinDet = value;
			}
		}

		/// <summary>
		/// Read-only collection of repeating CdgItem children. Callers add or remove items on the
		/// returned object rather than replacing it.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsColAttribute("CdgItem", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Unknown)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CdgItemB> CdgItem
		{
			get {return m_CdgItem;}
		}

		/// <summary>
		/// The attribute names the flag property and the Enumerations conversion methods as
		/// strings. Those strings must match the member names exactly if any member is renamed.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOptAttribute("IndExe", "http://www.sii.cl/SiiDte", "IsValidIndExe", null, typeof(Enumerations), "DetalleB_IndExeFromString", "DetalleB_IndExeToString")]
		public Enumerations.DetalleB_IndExe IndExe
		{
			get
			{
				// Reading before any assignment throws rather than returning the n1 default.
				if (!m_IsValidIndExe) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IndExe is not valid. Set IndExeValid = true");
				return m_IndExe;
			}
			set
			{
				m_IndExe = value;
				m_IsValidIndExe = true;
			}
		}
		/// <summary>
		/// Changing the flag resets the value to n1 through the public setter, which turns the flag
		/// on, and then stores the requested flag. For example, setting false after IndExe was
		/// assigned leaves n1 with the flag off. Setting the same value the flag already has does
		/// nothing and keeps the current value.
		/// </summary>
		public bool IsValidIndExe
		{
			get { return m_IsValidIndExe; }
			set {
				if(value != m_IsValidIndExe) {
					IndExe = Enumerations.DetalleB_IndExe.n1;
					m_IsValidIndExe = value;
				}
			}
		}

		/// <summary>
		/// Mandatory string with no flag. Its attribute lists 80 among its limits.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("NmbItem", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.XmlString, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "80", "", "", "", "", "-1")]
		public string NmbItem
		{
			get {return m_NmbItem;}
			set {
				// Whitespace is handled before the check here, so the check sees the processed
				// string.
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				CheckElementRestriction(3, value);
				m_NmbItem = value;

			}
		}

		/// <summary>
		/// Optional string tied to IsValidDscItem by name in its attribute. Its attribute lists
		/// 1000 among its limits.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("DscItem", "http://www.sii.cl/SiiDte", "IsValidDscItem", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.XmlString, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "1000", "", "", "", "", "-1")]
		public string DscItem
		{
			get
			{
				if (!m_IsValidDscItem) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property DscItem is not valid. Set DscItemValid = true");
				return m_DscItem;
			}
			set
			{
				// Here the raw value is checked first and whitespace handling follows, the reverse
				// of the order used by NmbItem.
				CheckElementRestriction(4, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidDscItem = true;
				m_DscItem = value;
			}
		}
		/// <summary>
		/// Toggling the flag stores "" through the setter, which runs the check and sets the flag,
		/// and then the final assignment applies the requested flag. Turning it on therefore yields
		/// an empty, present description.
		/// </summary>
		public bool IsValidDscItem
		{
			get { return m_IsValidDscItem; }
			set {
				if(value != m_IsValidDscItem) {
					DscItem = "";
					m_IsValidDscItem = value;
				}
			}
		}

		/// <summary>
		/// Optional decimal with 0.000001 and 999999999999.999999 listed as its limits.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("QtyRef", "http://www.sii.cl/SiiDte", "IsValidQtyRef", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.XmlDecimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public decimal QtyRef
		{
			get
			{
				if (!m_IsValidQtyRef) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property QtyRef is not valid. Set QtyRefValid = true");
				return m_QtyRef;
			}
			set {
				// The check runs before the flag is raised, so a value that fails leaves both the
				// flag and the old value unchanged.
				CheckElementRestriction(5, value);
				m_IsValidQtyRef = true;
				m_QtyRef = value;
			}
		}
		/// <summary>
		/// Worked case: with the flag false, setting it true stores 0 straight in m_QtyRef, with
		/// no check, and then sets the flag true. Setting it false later stores 0 the same way
		/// and then lowers the flag. If the flag already holds the requested value, a stored 3.5
		/// is left untouched.
		/// </summary>
		public bool IsValidQtyRef
		{
			get { return m_IsValidQtyRef; }
			set {
				if(value != m_IsValidQtyRef) {
					m_QtyRef = 0;
					m_IsValidQtyRef = value;
				}
			}
		}

		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("UnmdRef", "http://www.sii.cl/SiiDte", "IsValidUnmdRef", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.XmlString, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "4", "", "", "", "", "-1")]
		public string UnmdRef
		{
			get
			{
				if (!m_IsValidUnmdRef) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property UnmdRef is not valid. Set UnmdRefValid = true");
				return m_UnmdRef;
			}
			set
			{
				CheckElementRestriction(6, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidUnmdRef = true;
				m_UnmdRef = value;
			}
		}
		public bool IsValidUnmdRef
		{
			get { return m_IsValidUnmdRef; }
			set {
				if(value != m_IsValidUnmdRef) {
					UnmdRef = "";
					m_IsValidUnmdRef = value;
				}
			}
		}

		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("PrcRef", "http://www.sii.cl/SiiDte", "IsValidPrcRef", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.XmlDecimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public decimal PrcRef
		{
			get
			{
				if (!m_IsValidPrcRef) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property PrcRef is not valid. Set PrcRefValid = true");
				return m_PrcRef;
			}
			set {
				CheckElementRestriction(7, value);
				m_IsValidPrcRef = true;
				m_PrcRef = value;
			}
		}
		public bool IsValidPrcRef
		{
			get { return m_IsValidPrcRef; }
			set {
				if(value != m_IsValidPrcRef) {
					m_PrcRef = 0;
					m_IsValidPrcRef = value;
				}
			}
		}

		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("QtyItem", "http://www.sii.cl/SiiDte", "IsValidQtyItem", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.XmlDecimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public decimal QtyItem
		{
			get
			{
				if (!m_IsValidQtyItem) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property QtyItem is not valid. Set QtyItemValid = true");
				return m_QtyItem;
			}
			set {
				CheckElementRestriction(8, value);
				m_IsValidQtyItem = true;
				m_QtyItem = value;
			}
		}
		public bool IsValidQtyItem
		{
			get { return m_IsValidQtyItem; }
			set {
				if(value != m_IsValidQtyItem) {
					m_QtyItem = 0;
					m_IsValidQtyItem = value;
				}
			}
		}

		/// <summary>
		/// Read-only collection of repeating Subcantidad children, replaced only by Init.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsColAttribute("Subcantidad", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Unknown)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubcantidadB> Subcantidad
		{
			get {return m_Subcantidad;}
		}

		/// <summary>
		/// Optional date element. The getter returns the held XmlDateTime instance itself, so
		/// changes a caller makes to it alter this line directly.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("FchElabor", "http://www.sii.cl/SiiDte", "IsValidFchElabor", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.XmlDateTime, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.XmlDateTime FchElabor
		{
			get
			{
				if (!m_IsValidFchElabor) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property FchElabor is not valid. Set FchElaborValid = true");
				return m_FchElabor;
			}
			// The passed object is never stored. Its value is copied into the existing field by
			// SetDateTime, which keeps the field's Date type, and later changes to the caller's
			// object do not reach this line.
			set
			{
				CheckElementRestriction(10, value);
				m_IsValidFchElabor = true;
				m_FchElabor.SetDateTime(value, m_FchElabor.Type);
			}
		}
		/// <summary>
		/// Toggling stores a new empty Date value straight in the field and then applies the
		/// requested flag. Both turning the flag on and turning it off leave an empty date.
		/// </summary>
		public bool IsValidFchElabor
		{
			get { return m_IsValidFchElabor; }
			set {
				if(value != m_IsValidFchElabor) {
					// Because this writes the field directly, the empty date never passes through
					// CheckElementRestriction before the flag is set.
					m_FchElabor = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
					m_IsValidFchElabor = value;
				}
			}
		}

		/// <summary>
		/// Second optional date, handled the same way as FchElabor with its own flag and index 11.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("FchVencim", "http://www.sii.cl/SiiDte", "IsValidFchVencim", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.XmlDateTime, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.XmlDateTime FchVencim
		{
			get
			{
				if (!m_IsValidFchVencim) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property FchVencim is not valid. Set FchVencimValid = true");
				return m_FchVencim;
			}
			set
			{
				CheckElementRestriction(11, value);
				m_IsValidFchVencim = true;
				m_FchVencim.SetDateTime(value, m_FchVencim.Type);
			}
		}
		public bool IsValidFchVencim
		{
			get { return m_IsValidFchVencim; }
			set {
				if(value != m_IsValidFchVencim) {
					m_FchVencim = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
					m_IsValidFchVencim = value;
				}
			}
		}

		/// <summary>
		/// Optional string with 4 listed among its limits, checked before whitespace handling like
		/// DscItem.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("UnmdItem", "http://www.sii.cl/SiiDte", "IsValidUnmdItem", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.XmlString, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "4", "", "", "", "", "-1")]
		public string UnmdItem
		{
			get
			{
				if (!m_IsValidUnmdItem) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property UnmdItem is not valid. Set UnmdItemValid = true");
				return m_UnmdItem;
			}
			set
			{
				CheckElementRestriction(12, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidUnmdItem = true;
				m_UnmdItem = value;
			}
		}
		public bool IsValidUnmdItem
		{
			get { return m_IsValidUnmdItem; }
			set {
				if(value != m_IsValidUnmdItem) {
					UnmdItem = "";
					m_IsValidUnmdItem = value;
				}
			}
		}

		/// <summary>
		/// Optional decimal with the same listed limits as QtyRef and PrcRef.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("PrcItem", "http://www.sii.cl/SiiDte", "IsValidPrcItem", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.XmlDecimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public decimal PrcItem
		{
			get
			{
				if (!m_IsValidPrcItem) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property PrcItem is not valid. Set PrcItemValid = true");
				return m_PrcItem;
			}
			set {
				CheckElementRestriction(13, value);
				m_IsValidPrcItem = true;
				m_PrcItem = value;
			}
		}
		public bool IsValidPrcItem
		{
			get { return m_IsValidPrcItem; }
			set {
				if(value != m_IsValidPrcItem) {
					m_PrcItem = 0;
					m_IsValidPrcItem = value;
				}
			}
		}

		/// <summary>
		/// Optional child object with no validity flag. Null marks it as absent, and the getter
		/// returns null instead of throwing.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsOptAttribute("OtrMnda", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Unknown, typeof(OtrMndaA))]
		public OtrMndaA OtrMnda
		{
			get {return m_OtrMnda;}
			set {
				if (value == null)
					m_OtrMnda = null;
				else {
					// The incoming object's element name is set to "OtrMnda" before it is stored.
					// An object built under any other name therefore still sits in this slot under
					// OtrMnda, and the caller's object is changed by this call.
					SetElementName(value, "OtrMnda");
					m_OtrMnda = value;
				}
			}
		}

		/// <summary>
		/// Optional decimal with 0.01 and 999.99 listed as its limits. It is checked and flagged
		/// like the other optional decimals.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("DescuentoPct", "http://www.sii.cl/SiiDte", "IsValidDescuentoPct", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.XmlDecimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "999.99", "", "", "-1")]
		public decimal DescuentoPct
		{
			get
			{
				if (!m_IsValidDescuentoPct) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property DescuentoPct is not valid. Set DescuentoPctValid = true");
				return m_DescuentoPct;
			}
			set {
				CheckElementRestriction(15, value);
				m_IsValidDescuentoPct = true;
				m_DescuentoPct = value;
			}
		}
		public bool IsValidDescuentoPct
		{
			get { return m_IsValidDescuentoPct; }
			set {
				if(value != m_IsValidDescuentoPct) {
					m_DescuentoPct = 0;
					m_IsValidDescuentoPct = value;
				}
			}
		}

		/// <summary>
		/// Optional big integer with only 1 listed as a limit, so no upper value appears in its
		/// attribute.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("DescuentoMonto", "http://www.sii.cl/SiiDte", "IsValidDescuentoMonto", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.XmlBigInteger, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger DescuentoMonto
		{
			get
			{
				if (!m_IsValidDescuentoMonto) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property DescuentoMonto is not valid. Set DescuentoMontoValid = true");
				return m_DescuentoMonto;
			}
			set {
				CheckElementRestriction(16, value);
				m_IsValidDescuentoMonto = true;
				m_DescuentoMonto = value;
			}
		}
		public bool IsValidDescuentoMonto
		{
			get { return m_IsValidDescuentoMonto; }
			set {
				if(value != m_IsValidDescuentoMonto) {
					m_DescuentoMonto = 0;
					m_IsValidDescuentoMonto = value;
				}
			}
		}

		/// <summary>
		/// Read-only collection of repeating SubDscto children, cloned item by item in Clone.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsColAttribute("SubDscto", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Unknown)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubDsctoA> SubDscto
		{
			get {return m_SubDscto;}
		}

		/// <summary>
		/// Optional decimal with the same listed limits as DescuentoPct, using index 18.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("RecargoPct", "http://www.sii.cl/SiiDte", "IsValidRecargoPct", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.XmlDecimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "999.99", "", "", "-1")]
		public decimal RecargoPct
		{
			get
			{
				if (!m_IsValidRecargoPct) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property RecargoPct is not valid. Set RecargoPctValid = true");
				return m_RecargoPct;
			}
			set {
				CheckElementRestriction(18, value);
				m_IsValidRecargoPct = true;
				m_RecargoPct = value;
			}
		}
		public bool IsValidRecargoPct
		{
			get { return m_IsValidRecargoPct; }
			set {
				if(value != m_IsValidRecargoPct) {
					m_RecargoPct = 0;
					m_IsValidRecargoPct = value;
				}
			}
		}

		/// <summary>
		/// Optional big integer with the same listed limit as DescuentoMonto, using index 19.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("RecargoMonto", "http://www.sii.cl/SiiDte", "IsValidRecargoMonto", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.XmlBigInteger, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger RecargoMonto
		{
			get
			{
				if (!m_IsValidRecargoMonto) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property RecargoMonto is not valid. Set RecargoMontoValid = true");
				return m_RecargoMonto;
			}
			set {
				CheckElementRestriction(19, value);
				m_IsValidRecargoMonto = true;
				m_RecargoMonto = value;
			}
		}
		public bool IsValidRecargoMonto
		{
			get { return m_IsValidRecargoMonto; }
			set {
				if(value != m_IsValidRecargoMonto) {
					m_RecargoMonto = 0;
					m_IsValidRecargoMonto = value;
				}
			}
		}

		/// <summary>
		/// Last repeating collection, SubRecargo, with index 20 in the property order.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsColAttribute("SubRecargo", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Unknown)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubRecargoA> SubRecargo
		{
			get {return m_SubRecargo;}
		}

		/// <summary>
		/// Mandatory decimal with 0.0000 and 99999999999999.9999 listed as its limits. It has no
		/// flag, so it reads 0 until it is set.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("MontoItem", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.XmlDecimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0000", "99999999999999.9999", "", "", "-1")]
		public decimal MontoItem
		{
			get {return m_MontoItem;}
			set {
				CheckElementRestriction(21, value);
				m_MontoItem = value;
			}
		}

		/// <summary>
		/// Returns the same namespace as TargetNamespace and the collections built in Init.
		/// </summary>
		public override string Namespace
		{ get {return "http://www.sii.cl/SiiDte";}
		}

		/// <summary>
		/// Returns this instance as the runtime base object, with no wrapper in between.
		/// </summary>
		public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
		{
		    return this;
		}
	}
}
