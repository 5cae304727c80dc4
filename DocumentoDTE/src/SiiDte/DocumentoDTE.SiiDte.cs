/*
 * Four classes map XML elements to typed properties: two variants of the currency block of a line
 * item, and two variants of a wrapper around a single DocPersonalizado child. Each constructor
 * stores an element name and then calls Init, which puts every field back to its empty state.
 * Clone goes through the named constructor and then copies each field. An optional decimal element
 * is held as a value plus an m_IsValid flag. Setting the value turns the flag on, reading it while
 * the flag is off throws, and setting the flag in either direction resets the value to zero. The
 * wrappers create their child in Init and copy it in full when cloned.
 */
namespace DocumentoDTE.SiiDte {
	public class OtrMnda : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {
		protected         decimal    m_PrcOtrMon ;
		protected         string     m_Moneda ;
		/// <summary>
		/// Each m_IsValid flag records whether the optional value after it is present. The value
		/// field alone can't tell this, because zero is both its default and a value a caller can
		/// set.
		/// </summary>
		protected         bool m_IsValidFctConv ;
		protected         decimal    m_FctConv;
		protected         bool m_IsValidDctoOtrMnda ;
		protected         decimal    m_DctoOtrMnda;
		protected         bool m_IsValidRecargoOtrMnda ;
		protected         decimal    m_RecargoOtrMnda;
		protected         bool m_IsValidMontoItemOtrMnda ;
		protected         decimal    m_MontoItemOtrMnda;
				
		public OtrMnda() {
			_elementName = "OtrMnda";
			Init();
		}
		
		/// <summary>
		/// This constructor lets the type stand for an element with another name. Clone uses it so
		/// the copy keeps the same _elementName.
		/// </summary>
		public OtrMnda(string elementName) {
			_elementName = elementName;
			Init();
		}

		
		/// <summary>
		/// Both constructors call this. It sets the mandatory values to zero, sets Moneda to an
		/// empty string rather than null, and marks every optional element absent.
		/// </summary>
		protected override void Init() {
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			m_PrcOtrMon = default( decimal );
			m_Moneda = "";
			m_FctConv=default(decimal);
			m_IsValidFctConv = false;
			m_DctoOtrMnda=default(decimal);
			m_IsValidDctoOtrMnda = false;
			m_RecargoOtrMnda=default(decimal);
			m_IsValidRecargoOtrMnda = false;
			m_MontoItemOtrMnda=default(decimal);
			m_IsValidMontoItemOtrMnda = false;
		}

		/// <summary>
		/// The copy is built through the named constructor, which runs Init, and then every value
		/// and presence flag is overwritten. Decimals are value types and strings are immutable, so
		/// the copy shares nothing that can change with the original.
		/// </summary>
		public override object Clone() {
			OtrMnda oc = new OtrMnda( this._elementName);
			oc.m_PrcOtrMon = m_PrcOtrMon;
			oc.m_Moneda = m_Moneda;
			oc.m_FctConv = m_FctConv;
			oc.m_IsValidFctConv = m_IsValidFctConv;
			oc.m_DctoOtrMnda = m_DctoOtrMnda;
			oc.m_IsValidDctoOtrMnda = m_IsValidDctoOtrMnda;
			oc.m_RecargoOtrMnda = m_RecargoOtrMnda;
			oc.m_IsValidRecargoOtrMnda = m_IsValidRecargoOtrMnda;
			oc.m_MontoItemOtrMnda = m_MontoItemOtrMnda;
			oc.m_IsValidMontoItemOtrMnda = m_IsValidMontoItemOtrMnda;
			return oc;
		}

		protected override string TargetNamespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		/// <summary>
		/// This element is mandatory, so it has no presence flag. The getter returns the stored
		/// value, which is zero until something is set.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd("PrcOtrMon","http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public decimal PrcOtrMon {
			get {
				return m_PrcOtrMon;
			}
			set {
				// The restriction index follows the order the element properties are declared in,
				// PrcOtrMon 0 through MontoItemOtrMnda 5. If the check throws, the field keeps its
				// old value because the assignment comes after it.
				base.CheckElementRestriction(0, value);
				m_PrcOtrMon = value;
			}
		}
			
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd("Moneda","http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "3", "", "", "", "", "-1")]
		public string Moneda {
			get {
				return m_Moneda;
			}
			set {
				// The whitespace step runs before the check, so the restriction sees exactly the
				// text that will be stored. This matches the Preserve rule in the attribute, while
				// the decimal elements declare Collapse.
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				base.CheckElementRestriction(1, value);
				m_Moneda = value;
			}
		}
			
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("FctConv","http://www.sii.cl/SiiDte", "IsValidFctConv", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "999999.9999", "", "", "-1")]
		public decimal FctConv {
			get {
				// Reading an absent optional value throws LtInvalidStateException instead of
				// returning the zero held in the field. Check IsValidFctConv first when the
				// element may be missing.
				if (m_IsValidFctConv == false) throw(new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property FctConv is not valid. Set FctConvValid = true"));
				return m_FctConv;
			}
			set {
				// Assigning a value is what marks the element present. The flag is raised only
				// after the restriction check returns, so a call that throws leaves presence
				// unchanged.
				base.CheckElementRestriction(2, value);
				m_IsValidFctConv = true;
				m_FctConv = value;
			}
		}

		public bool IsValidFctConv {
			get {
				return m_IsValidFctConv;
			}
			set {
				// Nothing happens when the flag already has the requested value, so the current
				// value survives.
				if (value == m_IsValidFctConv ) return;
				// Convert.ToDecimal of null gives 0, and that zero is written straight to the
				// field, so no check runs and the flag is untouched. The next line then sets
				// the flag. Example: with the value 2.5 present, setting false leaves 0
				// and false; setting true afterwards leaves 0 and true.
				m_FctConv = System.Convert.ToDecimal(null);
				m_IsValidFctConv = value;
				return;
			}
		}
					
		
		/// <summary>
		/// This element follows the same presence pattern as FctConv, using restriction index 3.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("DctoOtrMnda","http://www.sii.cl/SiiDte", "IsValidDctoOtrMnda", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
		public decimal DctoOtrMnda {
			get {
				if (m_IsValidDctoOtrMnda == false) throw(new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property DctoOtrMnda is not valid. Set DctoOtrMndaValid = true"));
				return m_DctoOtrMnda;
			}
			set {
				base.CheckElementRestriction(3, value);
				m_IsValidDctoOtrMnda = true;
				m_DctoOtrMnda = value;
			}
		}

		public bool IsValidDctoOtrMnda {
			get {
				return m_IsValidDctoOtrMnda;
			}
			set {
				// Turning this flag on or off always leaves DctoOtrMnda at zero, as IsValidFctConv
				// does. To give the element content, assign DctoOtrMnda itself.
				if (value == m_IsValidDctoOtrMnda ) return;
				m_DctoOtrMnda = System.Convert.ToDecimal(null);
				m_IsValidDctoOtrMnda = value;
				return;
			}
		}
					
		
		/// <summary>
		/// This element follows the same presence pattern, using restriction index 4.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("RecargoOtrMnda","http://www.sii.cl/SiiDte", "IsValidRecargoOtrMnda", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
		public decimal RecargoOtrMnda {
			get {
				if (m_IsValidRecargoOtrMnda == false) throw(new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property RecargoOtrMnda is not valid. Set RecargoOtrMndaValid = true"));
				return m_RecargoOtrMnda;
			}
			set {
				base.CheckElementRestriction(4, value);
				m_IsValidRecargoOtrMnda = true;
				m_RecargoOtrMnda = value;
			}
		}

		public bool IsValidRecargoOtrMnda {
			get {
				return m_IsValidRecargoOtrMnda;
			}
			set {
				if (value == m_IsValidRecargoOtrMnda ) return;
				// RecargoOtrMnda is reset to zero in its field, bypassing its setter, before the
				// requested flag value is stored.
				m_RecargoOtrMnda = System.Convert.ToDecimal(null);
				m_IsValidRecargoOtrMnda = value;
				return;
			}
		}
					
		
		/// <summary>
		/// In this class MontoItemOtrMnda is optional. Its getter throws while
		/// IsValidMontoItemOtrMnda is false.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("MontoItemOtrMnda","http://www.sii.cl/SiiDte", "IsValidMontoItemOtrMnda", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
		public decimal MontoItemOtrMnda {
			get {
				if (m_IsValidMontoItemOtrMnda == false) throw(new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MontoItemOtrMnda is not valid. Set MontoItemOtrMndaValid = true"));
				return m_MontoItemOtrMnda;
			}
			set {
				base.CheckElementRestriction(5, value);
				m_IsValidMontoItemOtrMnda = true;
				m_MontoItemOtrMnda = value;
			}
		}

		public bool IsValidMontoItemOtrMnda {
			get {
				return m_IsValidMontoItemOtrMnda;
			}
			set {
				if (value == m_IsValidMontoItemOtrMnda ) return;
				// As with the other flags, the value is reset to zero before the flag is
				// overwritten.
				m_MontoItemOtrMnda = System.Convert.ToDecimal(null);
				m_IsValidMontoItemOtrMnda = value;
				return;
			}
		}
			
		
		/// <summary>
		/// This returns the same namespace URI as TargetNamespace. Keep the two in step when
		/// editing either one.
		/// </summary>
		public override string Namespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		/// <summary>
		/// The object is its own XmlObjectBase, so it returns itself.
		/// </summary>
		public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase() {
			return this;
		}
					
	}		
	
	/// <summary>
	/// The element layout matches OtrMnda except that MontoItemOtrMnda is mandatory here, with no
	/// presence flag. The default element name is also OtrMnda, so the two types share a tag and
	/// differ only in which fields must be present.
	/// </summary>
	public class OtrMndaA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {
		protected         decimal    m_PrcOtrMon ;
		protected         string     m_Moneda ;
		protected         bool m_IsValidFctConv ;
		protected         decimal    m_FctConv;
		protected         bool m_IsValidDctoOtrMnda ;
		protected         decimal    m_DctoOtrMnda;
		protected         bool m_IsValidRecargoOtrMnda ;
		protected         decimal    m_RecargoOtrMnda;
		/// <summary>
		/// This field has no paired flag in this class.
		/// </summary>
		protected         decimal    m_MontoItemOtrMnda;
				
		public OtrMndaA() {
			_elementName = "OtrMnda";
			Init();
		}
		
		public OtrMndaA(string elementName) {
			_elementName = elementName;
			Init();
		}

		
		protected override void Init() {
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			m_PrcOtrMon = default( decimal );
			m_Moneda = "";
			m_FctConv=default(decimal);
			m_IsValidFctConv = false;
			m_DctoOtrMnda=default(decimal);
			m_IsValidDctoOtrMnda = false;
			m_RecargoOtrMnda=default(decimal);
			m_IsValidRecargoOtrMnda = false;
			// With no flag to clear, MontoItemOtrMnda is simply reset to zero, like PrcOtrMon.
			m_MontoItemOtrMnda = default( decimal );
		}

		public override object Clone() {
			OtrMndaA oc = new OtrMndaA( this._elementName);
			oc.m_PrcOtrMon = m_PrcOtrMon;
			oc.m_Moneda = m_Moneda;
			oc.m_FctConv = m_FctConv;
			oc.m_IsValidFctConv = m_IsValidFctConv;
			oc.m_DctoOtrMnda = m_DctoOtrMnda;
			oc.m_IsValidDctoOtrMnda = m_IsValidDctoOtrMnda;
			oc.m_RecargoOtrMnda = m_RecargoOtrMnda;
			oc.m_IsValidRecargoOtrMnda = m_IsValidRecargoOtrMnda;
			// Only three presence flags exist here, so MontoItemOtrMnda is copied as a plain
			// value.
			oc.m_MontoItemOtrMnda = m_MontoItemOtrMnda;
			return oc;
		}

		protected override string TargetNamespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		/// <summary>
		/// The restriction strings in this attribute differ from those on OtrMnda's PrcOtrMon. The
		/// same element can therefore be checked differently depending on which class holds it.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd("PrcOtrMon","http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
		public decimal PrcOtrMon {
			get {
				return m_PrcOtrMon;
			}
			set {
				base.CheckElementRestriction(0, value);
				m_PrcOtrMon = value;
			}
		}
			
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd("Moneda","http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "3", "", "", "", "", "-1")]
		public string Moneda {
			get {
				return m_Moneda;
			}
			set {
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				base.CheckElementRestriction(1, value);
				m_Moneda = value;
			}
		}
			
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("FctConv","http://www.sii.cl/SiiDte", "IsValidFctConv", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "999999.9999", "", "", "-1")]
		public decimal FctConv {
			get {
				if (m_IsValidFctConv == false) throw(new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property FctConv is not valid. Set FctConvValid = true"));
				return m_FctConv;
			}
			set {
				base.CheckElementRestriction(2, value);
				m_IsValidFctConv = true;
				m_FctConv = value;
			}
		}

		public bool IsValidFctConv {
			get {
				return m_IsValidFctConv;
			}
			set {
				if (value == m_IsValidFctConv ) return;
				m_FctConv = System.Convert.ToDecimal(null);
				m_IsValidFctConv = value;
				return;
			}
		}
					
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("DctoOtrMnda","http://www.sii.cl/SiiDte", "IsValidDctoOtrMnda", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
		public decimal DctoOtrMnda {
			get {
				if (m_IsValidDctoOtrMnda == false) throw(new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property DctoOtrMnda is not valid. Set DctoOtrMndaValid = true"));
				return m_DctoOtrMnda;
			}
			set {
				base.CheckElementRestriction(3, value);
				m_IsValidDctoOtrMnda = true;
				m_DctoOtrMnda = value;
			}
		}

		public bool IsValidDctoOtrMnda {
			get {
				return m_IsValidDctoOtrMnda;
			}
			set {
				if (value == m_IsValidDctoOtrMnda ) return;
				m_DctoOtrMnda = System.Convert.ToDecimal(null);
				m_IsValidDctoOtrMnda = value;
				return;
			}
		}
					
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("RecargoOtrMnda","http://www.sii.cl/SiiDte", "IsValidRecargoOtrMnda", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
		public decimal RecargoOtrMnda {
			get {
				if (m_IsValidRecargoOtrMnda == false) throw(new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property RecargoOtrMnda is not valid. Set RecargoOtrMndaValid = true"));
				return m_RecargoOtrMnda;
			}
			set {
				base.CheckElementRestriction(4, value);
				m_IsValidRecargoOtrMnda = true;
				m_RecargoOtrMnda = value;
			}
		}

		public bool IsValidRecargoOtrMnda {
			get {
				return m_IsValidRecargoOtrMnda;
			}
			set {
				if (value == m_IsValidRecargoOtrMnda ) return;
				m_RecargoOtrMnda = System.Convert.ToDecimal(null);
				m_IsValidRecargoOtrMnda = value;
				return;
			}
		}
					
		
		/// <summary>
		/// This element is declared mandatory and names no presence property. Its getter never
		/// throws and returns zero until set, while its setter still passes index 5 to
		/// CheckElementRestriction.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd("MontoItemOtrMnda","http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
		public decimal MontoItemOtrMnda {
			get {
				return m_MontoItemOtrMnda;
			}
			set {
				base.CheckElementRestriction(5, value);
				m_MontoItemOtrMnda = value;
			}
		}
			
		
		public override string Namespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase() {
			return this;
		}
					
	}		
	
	/// <summary>
	/// This class wraps exactly one mandatory DocPersonalizado child. The XmlObjectInfo attribute
	/// declares the element as a sequence named Personalizados in the SiiDte namespace.
	/// </summary>
	[LiquidTechnologies.Runtime.Net20.XmlObjectInfo(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.Sequence, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Defined, "Personalizados", "http://www.sii.cl/SiiDte", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null , false)]
	public class Personalizados : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {
		protected DocumentoDTE.SiiDte.DocPersonalizado m_DocPersonalizado ;
				
		public Personalizados() {
			_elementName = "Personalizados";
			Init();
		}
		
		public Personalizados(string elementName) {
			_elementName = elementName;
			Init();
		}

		protected override void Init() {
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			// The child is created up front with the element name DocPersonalizado. A fresh
			// instance therefore returns a usable object from the getter, and callers can fill it
			// in place instead of assigning a new one.
			m_DocPersonalizado = new DocumentoDTE.SiiDte.DocPersonalizado("DocPersonalizado");
		}

		/// <summary>
		/// The child is cloned as well, so later edits to the copy's DocPersonalizado don't reach
		/// the original.
		/// </summary>
		public override object Clone() {
			Personalizados oc = new Personalizados( this._elementName);
			oc.m_DocPersonalizado = null;
			// The null guard keeps a null child null in the copy instead of calling Clone on it.
			if (m_DocPersonalizado != null) oc.m_DocPersonalizado = (DocumentoDTE.SiiDte.DocPersonalizado) m_DocPersonalizado.Clone();
			return oc;
		}

		protected override string TargetNamespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMnd("DocPersonalizado","http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Defined, typeof(DocumentoDTE.SiiDte.DocPersonalizado), false)]
		public DocumentoDTE.SiiDte.DocPersonalizado DocPersonalizado {
			get {
				return m_DocPersonalizado;
			}
			set {
				// The value goes to Throw_IfPropertyIsNull before anything is stored, so if that
				// call throws, the current child stays in place.
				base.Throw_IfPropertyIsNull(value, "DocPersonalizado");
				// A non-null value is passed the fixed name DocPersonalizado, whatever name it was
				// constructed with.
				if (value != null) base.SetElementName(value, "DocPersonalizado");
				m_DocPersonalizado = value;
			}
		}
			
		
		public override string Namespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		
		
		public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase() {
			return this;
		}
					
	}		
	
	[LiquidTechnologies.Runtime.Net20.XmlObjectInfo(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.Sequence, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Defined, "Personalizados", "http://www.sii.cl/SiiDte", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null , false)]
	public class PersonalizadosA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {
		protected DocumentoDTE.SiiDte.DocPersonalizadoA m_DocPersonalizado ;
				
		public PersonalizadosA() {
			_elementName = "Personalizados";
			Init();
		}
		
		public PersonalizadosA(string elementName) {
			_elementName = elementName;
			Init();
		}

		protected override void Init() {
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			// Here, too, the mandatory child exists from construction, so the getter doesn't
			// return null on a new object.
			m_DocPersonalizado = new DocumentoDTE.SiiDte.DocPersonalizadoA("DocPersonalizado");
		}

		public override object Clone() {
			PersonalizadosA oc = new PersonalizadosA( this._elementName);
			oc.m_DocPersonalizado = null;
			// This makes a full copy of the DocPersonalizadoA child, guarded against a null child
			// in the same way as Personalizados.
			if (m_DocPersonalizado != null) oc.m_DocPersonalizado = (DocumentoDTE.SiiDte.DocPersonalizadoA) m_DocPersonalizado.Clone();
			return oc;
		}

		protected override string TargetNamespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMnd("DocPersonalizado","http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Defined, typeof(DocumentoDTE.SiiDte.DocPersonalizadoA), false)]
		public DocumentoDTE.SiiDte.DocPersonalizadoA DocPersonalizado {
			get {
				return m_DocPersonalizado;
			}
			set {
				// The null check and the renaming to DocPersonalizado happen before the field is
				// replaced, as in Personalizados.
				base.Throw_IfPropertyIsNull(value, "DocPersonalizado");
				if (value != null) base.SetElementName(value, "DocPersonalizado");
				m_DocPersonalizado = value;
			}
		}
			
		
		public override string Namespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		
		
		public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase() {
			return this;
		}
					
	}		
}
