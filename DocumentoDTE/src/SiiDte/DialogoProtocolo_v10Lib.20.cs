/*
 * Maps elements of the SiiDte namespace and the W3C XML-signature namespace to classes built on
 * XmlCommonBase from the Liquid runtime. In every class, both constructors set the element name
 * and then call Init, which puts each field back to its default or builds fresh child objects.
 * Setters check values through CheckElementRestriction, whose index is the element's position in
 * the class's sequence, and Clone copies every field. SetDTE_Choice holds two collections and
 * clears one when the other gains items, keeping the selected branch in a shared string. Signature
 * owns a SignedInfo, which owns CanonicalizationMethod, SignatureMethod and Reference, so cloning
 * a Signature copies that whole tree.
 */
using System;
using LiquidTechnologies.Runtime.Net20;

using DocumentoDTE.EnvioDTE_v10Lib;

namespace DocumentoDTE.SiiDte { 
	/// <summary>
	/// Models a choice between DTE items and DTEDefType items, and only one branch is kept at a
	/// time: a change to one collection can empty the other through the change handlers.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Choice, XmlObjectBase.XmlElementType.PseudoElement, "SetDTE_Choice", "http://www.sii.cl/SiiDte", false, false, Conversions.ConversionType.None, null, false)]
	public class SetDTE_Choice: EnvioDTE_v10Lib.XmlCommonBase { 
		
		protected XmlObjectCollection<DTE> m_DTE;
		protected XmlObjectCollection<DTEDefType> m_DTEDefType;
		
		/// <summary>
		/// Name of the branch in use: "DTE", "DTEDefType", or "" when nothing has been chosen yet
		/// or the last change left the chosen collection empty. ChoiceSelectedElement exposes it
		/// and Clone copies it.
		/// </summary>
		protected string _validElement;
	
		/// <summary>
		/// Both constructors store the element name before Init, so Init always runs with the final
		/// name already in place.
		/// </summary>
		public SetDTE_Choice() { 

			this._elementName = "SetDTE_Choice";
			this.Init(); 
		}

		// version of the constructor used by the structure that owns this choice
		public SetDTE_Choice(string elementName) {
			this._elementName = elementName;
			this.Init();
		}
	
		/// <summary>
		/// Registers the change handlers on freshly created collections, so every instance, clones
		/// included, watches only its own lists. The selection starts as "".
		/// </summary>
		protected override void Init() 
		{
			Registration.iRegistrationIndicator = 0;
			m_DTE = new XmlObjectCollection<DTE>("DTE", "http://www.sii.cl/SiiDte", 1, -1, false);
			m_DTE.OnCollectionChange += new XmlCollectionBase.OnCollectionChangeEvent(this.DTE_OnChange);
			m_DTEDefType = new XmlObjectCollection<DTEDefType>("DTEDefType", "http://www.sii.cl/SiiDte", 1, -1, false);
			m_DTEDefType.OnCollectionChange += new XmlCollectionBase.OnCollectionChangeEvent(this.DTEDefType_OnChange);
			_validElement = "";
		}

		/// <summary>
		/// Empties each collection whose name differs from selectedElement and then records
		/// selectedElement as the current branch. For example, "DTE" empties only m_DTEDefType,
		/// while "" empties both. The null checks skip a collection that Init has not yet created.
		/// </summary>
		protected void ClearChoice(string selectedElement) 
		{
			if (null != m_DTE) {
				if ("DTE" != selectedElement) 
					m_DTE.Clear();
			}
			if (null != m_DTEDefType) {
				if ("DTEDefType" != selectedElement) 
					m_DTEDefType.Clear();
			}

			this._validElement = selectedElement;
		}

		/// <summary>
		/// Clones each item rather than sharing it, so edits to the copy do not reach the source.
		/// _validElement is copied last so the clone reports the same branch as the source,
		/// whatever the Add calls did to it.
		/// </summary>
		public override object Clone() {
			SetDTE_Choice _clone = new SetDTE_Choice(this._elementName);
			foreach(DTE item in this.m_DTE) { 
				_clone.m_DTE.Add((DTE) item.Clone());
			}
			foreach(DTEDefType item in this.m_DTEDefType) { 
				_clone.m_DTEDefType.Add((DTEDefType) item.Clone());
			}
			_clone._validElement = this._validElement;
			return _clone;
		}

		protected override string TargetNamespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		[ElementInfoChoiceClsCol("DTE", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public XmlObjectCollection<DTE> DTE { 
			get { return m_DTE; }
		}

		/// <summary>
		/// Returns at once when DTE is already the chosen branch. Otherwise a non-empty DTE list
		/// becomes the selection and all DTEDefType items are dropped, while an empty one resets
		/// the selection to "" and clears both lists. For example, with two DTEDefType items
		/// chosen, adding one DTE gives Count 1, so ClearChoice("DTE") empties DTEDefType. Once DTE
		/// is chosen, removing all its items returns early, so the selection stays "DTE".
		/// </summary>
		private void DTE_OnChange(object o, EventArgs args) {
			if (_validElement == "DTE") return; // no need to clear if it is already a valid selection
			
			ClearChoice(m_DTE.Count == 0? "" : "DTE");
		}
		[ElementInfoChoiceClsCol("DTEDefType", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public XmlObjectCollection<DTEDefType> DTEDefType { 
			get { return m_DTEDefType; }
		}

		/// <summary>
		/// Mirror of DTE_OnChange for the DTEDefType branch: a non-empty DTEDefType list wins and
		/// the DTE list is cleared, and when DTEDefType is already chosen no clearing happens.
		/// </summary>
		private void DTEDefType_OnChange(object o, EventArgs args) {
			if (_validElement == "DTEDefType") return; // no need to clear if it is already a valid selection
			
			ClearChoice(m_DTEDefType.Count == 0? "" : "DTEDefType");
		}
	    

		//----------------
		// Choice methods
		//----------------
		public string ChoiceSelectedElement {
			get { return this._validElement; }
		}


	    // XML Visitor methods
		public override string Namespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		public override XmlObjectBase GetBase() { 
			return this; 
		}
	    
	}
} namespace DocumentoDTE.ds { 

	/// <summary>
	/// The signature element as a sequence of SignedInfo, then SignatureValue, then KeyInfo. That
	/// order sets the restriction index used by the SignatureValue setter.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Signature", "http://www.w3.org/2000/09/xmldsig#", true, false, Conversions.ConversionType.None, null, false)]
	public class Signature: EnvioDTE_v10Lib.XmlCommonBase { 
		
		protected SignedInfo m_SignedInfo;
		protected BinaryData m_SignatureValue;
		protected KeyInfo m_KeyInfo;
	
		public Signature() { 

			this._elementName = "Signature";
			this.Init(); 
		}

		public Signature(string elementName) {
			this._elementName = elementName;
			this.Init();
		}
	
		/// <summary>
		/// Builds SignedInfo and KeyInfo up front and names each after its element, so a new
		/// Signature never starts with null children. SignatureValue starts as BinaryData.Empty.
		/// </summary>
		protected override void Init() 
		{
			Registration.iRegistrationIndicator = 0;
			m_SignedInfo = new SignedInfo("SignedInfo");
			m_SignatureValue = BinaryData.Empty;
			m_KeyInfo = new KeyInfo("KeyInfo");
		}

		/// <summary>
		/// The constructor has already built default children, so each field is first set to null
		/// and replaced only when the source has a child. A source with a null KeyInfo therefore
		/// yields a clone with a null KeyInfo rather than a default one. SignatureValue is assigned
		/// directly, with no Clone call.
		/// </summary>
		public override object Clone() {
			Signature _clone = new Signature(this._elementName);
			_clone.m_SignedInfo = null;
			if (null != this.m_SignedInfo) _clone.m_SignedInfo = (SignedInfo)this.m_SignedInfo.Clone();
			_clone.m_SignatureValue = this.m_SignatureValue;
			_clone.m_KeyInfo = null;
			if (null != this.m_KeyInfo) _clone.m_KeyInfo = (KeyInfo)this.m_KeyInfo.Clone();
			return _clone;
		}

		protected override string TargetNamespace {
			get {
				return "http://www.w3.org/2000/09/xmldsig#";
			}
		}
		[ElementInfoSeqClsMnd("SignedInfo", "http://www.w3.org/2000/09/xmldsig#", XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.ds.SignedInfo), true)]
		public SignedInfo SignedInfo { 
			get { return m_SignedInfo; }
			// Passes the value to Throw_IfPropertyIsNull before anything else. The guarded
			// SetElementName then renames the incoming object to "SignedInfo", so an object built
			// under another element name takes this element's name once assigned.
			set {
				Throw_IfPropertyIsNull(value, "SignedInfo");
				if (null != value) SetElementName(value, "SignedInfo");
				m_SignedInfo = value; 
			}
		}
		[ElementInfoSeqPrimMnd("SignatureValue", "http://www.w3.org/2000/09/xmldsig#", null, Conversions.ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public BinaryData SignatureValue { 
			get { return m_SignatureValue; }
			// Index 1 refers to SignatureValue, the second entry in this class's sequence, so the
			// check uses the facets from this property's attribute.
			set { 
				CheckElementRestriction(1, value);
				m_SignatureValue = value;
			 }
		}
		[ElementInfoSeqClsMnd("KeyInfo", "http://www.w3.org/2000/09/xmldsig#", XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.ds.KeyInfo), true)]
		public KeyInfo KeyInfo { 
			get { return m_KeyInfo; }
			// Same pattern as the SignedInfo setter: null is handed to Throw_IfPropertyIsNull, and
			// a non-null value is renamed to "KeyInfo" before it is stored.
			set {
				Throw_IfPropertyIsNull(value, "KeyInfo");
				if (null != value) SetElementName(value, "KeyInfo");
				m_KeyInfo = value; 
			}
		}

	    // XML Visitor methods
		public override string Namespace {
			get {
				return "http://www.w3.org/2000/09/xmldsig#";
			}
		}
		
		public override XmlObjectBase GetBase() { 
			return this; 
		}
	    
	}

} namespace DocumentoDTE.ds { 

	/// <summary>
	/// Holds only the Algorithm attribute, an enumeration value that the attribute's FromString and
	/// ToString methods convert to and from text.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "SignatureMethod", "http://www.w3.org/2000/09/xmldsig#", true, false, Conversions.ConversionType.None, null, false)]
	public class SignatureMethod: EnvioDTE_v10Lib.XmlCommonBase { 
		
		protected EnvioDTE_v10Lib.Enumerations.SignatureMethod_Algorithm m_Algorithm;
	
		public SignatureMethod() { 

			this._elementName = "SignatureMethod";
			this.Init(); 
		}

		public SignatureMethod(string elementName) {
			this._elementName = elementName;
			this.Init();
		}
	
		protected override void Init() 
		{
			// Init makes the algorithm default to the RSA-SHA1 member of
			// SignatureMethod_Algorithm, so a new SignatureMethod always carries a valid enum
			// value.
			Registration.iRegistrationIndicator = 0;
			m_Algorithm = EnvioDTE_v10Lib.Enumerations.SignatureMethod_Algorithm.HttpColonSlashSlashwwwFullStopw3FullStoporgSlash2000Slash09SlashxmldsigHashrsaMinussha1;
		}

		public override object Clone() {
			SignatureMethod _clone = new SignatureMethod(this._elementName);
			_clone.m_Algorithm = this.m_Algorithm;
			return _clone;
		}

		protected override string TargetNamespace {
			get {
				return "http://www.w3.org/2000/09/xmldsig#";
			}
		}
		/// <summary>
		/// Stored without any restriction check, because the enum type itself limits which values
		/// can be set.
		/// </summary>
		[AttributeInfoEnum("Algorithm", "", typeof(EnvioDTE_v10Lib.Enumerations), "SignatureMethod_AlgorithmFromString", "SignatureMethod_AlgorithmToString", null)]
		public DocumentoDTE.EnvioDTE_v10Lib.Enumerations.SignatureMethod_Algorithm Algorithm { 
			get { return m_Algorithm; }
			set {
				m_Algorithm = value;
			}
		}

	    // XML Visitor methods
		public override string Namespace {
			get {
				return "http://www.w3.org/2000/09/xmldsig#";
			}
		}
		
		public override XmlObjectBase GetBase() { 
			return this; 
		}
	    
	}

} namespace DocumentoDTE.ds { 

	/// <summary>
	/// Sequence of CanonicalizationMethod, SignatureMethod and Reference. Init creates all three
	/// and Clone copies each one separately.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "SignedInfo", "http://www.w3.org/2000/09/xmldsig#", true, false, Conversions.ConversionType.None, null, false)]
	public class SignedInfo: EnvioDTE_v10Lib.XmlCommonBase { 
		
		protected CanonicalizationMethod m_CanonicalizationMethod;
		protected SignatureMethod m_SignatureMethod;
		protected Reference m_Reference;
	
		public SignedInfo() { 

			this._elementName = "SignedInfo";
			this.Init(); 
		}

		public SignedInfo(string elementName) {
			this._elementName = elementName;
			this.Init();
		}
	
		protected override void Init() 
		{
			Registration.iRegistrationIndicator = 0;
			m_CanonicalizationMethod = new CanonicalizationMethod("CanonicalizationMethod");
			m_SignatureMethod = new SignatureMethod("SignatureMethod");
			m_Reference = new Reference("Reference");
		}

		/// <summary>
		/// Resets each child to null first so a null child in the source stays null in the copy,
		/// and otherwise stores a deep clone. This keeps the clone's children apart from the
		/// source's.
		/// </summary>
		public override object Clone() {
			SignedInfo _clone = new SignedInfo(this._elementName);
			_clone.m_CanonicalizationMethod = null;
			if (null != this.m_CanonicalizationMethod) _clone.m_CanonicalizationMethod = (CanonicalizationMethod)this.m_CanonicalizationMethod.Clone();
			_clone.m_SignatureMethod = null;
			if (null != this.m_SignatureMethod) _clone.m_SignatureMethod = (SignatureMethod)this.m_SignatureMethod.Clone();
			_clone.m_Reference = null;
			if (null != this.m_Reference) _clone.m_Reference = (Reference)this.m_Reference.Clone();
			return _clone;
		}

		protected override string TargetNamespace {
			get {
				return "http://www.w3.org/2000/09/xmldsig#";
			}
		}
		[ElementInfoSeqClsMnd("CanonicalizationMethod", "http://www.w3.org/2000/09/xmldsig#", XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.ds.CanonicalizationMethod), false)]
		public CanonicalizationMethod CanonicalizationMethod { 
			get { return m_CanonicalizationMethod; }
			set {
				// Each setter here checks the value for null, renames a non-null child to its
				// element name, and then stores it, as Signature's setters do.
				Throw_IfPropertyIsNull(value, "CanonicalizationMethod");
				if (null != value) SetElementName(value, "CanonicalizationMethod");
				m_CanonicalizationMethod = value; 
			}
		}
		[ElementInfoSeqClsMnd("SignatureMethod", "http://www.w3.org/2000/09/xmldsig#", XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.ds.SignatureMethod), false)]
		public SignatureMethod SignatureMethod { 
			get { return m_SignatureMethod; }
			set {
				Throw_IfPropertyIsNull(value, "SignatureMethod");
				if (null != value) SetElementName(value, "SignatureMethod");
				m_SignatureMethod = value; 
			}
		}
		[ElementInfoSeqClsMnd("Reference", "http://www.w3.org/2000/09/xmldsig#", XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.ds.Reference), true)]
		public Reference Reference { 
			get { return m_Reference; }
			set {
				Throw_IfPropertyIsNull(value, "Reference");
				if (null != value) SetElementName(value, "Reference");
				m_Reference = value; 
			}
		}

	    // XML Visitor methods
		public override string Namespace {
			get {
				return "http://www.w3.org/2000/09/xmldsig#";
			}
		}
		
		public override XmlObjectBase GetBase() { 
			return this; 
		}
	    
	}

} namespace DocumentoDTE.SiiDte { 

	/// <summary>
	/// A sub-quantity given as a decimal SubQty, which is element 0, and a string SubCod, which is
	/// element 1. Init sets SubQty to 0 and SubCod to "".
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Subcantidad", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class Subcantidad: EnvioDTE_v10Lib.XmlCommonBase { 
		
		protected decimal m_SubQty;
		protected string m_SubCod;
	
		public Subcantidad() { 

			this._elementName = "Subcantidad";
			this.Init(); 
		}

		public Subcantidad(string elementName) {
			this._elementName = elementName;
			this.Init();
		}
	
		protected override void Init() 
		{
			Registration.iRegistrationIndicator = 0;
			m_SubQty = 0M;
			m_SubCod = "";
		}

		public override object Clone() {
			Subcantidad _clone = new Subcantidad(this._elementName);
			_clone.m_SubQty = this.m_SubQty;
			_clone.m_SubCod = this.m_SubCod;
			return _clone;
		}

		protected override string TargetNamespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		[ElementInfoSeqPrimMnd("SubQty", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public decimal SubQty { 
			get { return m_SubQty; }
			// CheckElementRestriction(0, …) tests the value against the decimal facets declared on
			// this property before it is stored.
			set { 
				CheckElementRestriction(0, value);
				m_SubQty = value;
			 }
		}
		[ElementInfoSeqPrimMnd("SubCod", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "35", "", "", "", "", "-1")]
		public string SubCod { 
			get { return m_SubCod; }
			set { 
				// Whitespace handling runs before the check, so the string that is checked is
				// exactly the string that is stored.
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(1, value);
				m_SubCod = value;
			 }
		}

	    // XML Visitor methods
		public override string Namespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		public override XmlObjectBase GetBase() { 
			return this; 
		}
	    
	}

} namespace DocumentoDTE.SiiDte { 

	/// <summary>
	/// Same element name "Subcantidad" and the same SubQty and SubCod layout, facets and defaults
	/// as Subcantidad, but a separate type. It is not a subclass, so code that expects one of the
	/// two cannot take the other.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Subcantidad", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class SubcantidadA: EnvioDTE_v10Lib.XmlCommonBase { 
		
		protected decimal m_SubQty;
		protected string m_SubCod;
	
		public SubcantidadA() { 

			this._elementName = "Subcantidad";
			this.Init(); 
		}

		public SubcantidadA(string elementName) {
			this._elementName = elementName;
			this.Init();
		}
	
		protected override void Init() 
		{
			Registration.iRegistrationIndicator = 0;
			m_SubQty = 0M;
			m_SubCod = "";
		}

		public override object Clone() {
			SubcantidadA _clone = new SubcantidadA(this._elementName);
			_clone.m_SubQty = this.m_SubQty;
			_clone.m_SubCod = this.m_SubCod;
			return _clone;
		}

		protected override string TargetNamespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		[ElementInfoSeqPrimMnd("SubQty", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public decimal SubQty { 
			get { return m_SubQty; }
			set { 
				CheckElementRestriction(0, value);
				m_SubQty = value;
			 }
		}
		[ElementInfoSeqPrimMnd("SubCod", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "35", "", "", "", "", "-1")]
		public string SubCod { 
			get { return m_SubCod; }
			set { 
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(1, value);
				m_SubCod = value;
			 }
		}

	    // XML Visitor methods
		public override string Namespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		public override XmlObjectBase GetBase() { 
			return this; 
		}
	    
	}

} namespace DocumentoDTE.SiiDte { 

	/// <summary>
	/// Adds to the Subcantidad layout an optional TipCodSubQty, element 2, whose presence is
	/// tracked by a separate flag instead of by null.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Subcantidad", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class SubcantidadB: EnvioDTE_v10Lib.XmlCommonBase { 
		
		protected decimal m_SubQty;
		protected string m_SubCod;
		/// <summary>
		/// False after Init. While it is false, the TipCodSubQty getter throws, and this flag is
		/// how the optional element is marked as absent.
		/// </summary>
		protected bool m_IsValidTipCodSubQty;
		protected string m_TipCodSubQty;
	
		public SubcantidadB() { 

			this._elementName = "Subcantidad";
			this.Init(); 
		}

		public SubcantidadB(string elementName) {
			this._elementName = elementName;
			this.Init();
		}
	
		protected override void Init() 
		{
			Registration.iRegistrationIndicator = 0;
			m_SubQty = 0M;
			m_SubCod = "";
			m_TipCodSubQty = "";
			m_IsValidTipCodSubQty = false;
		}

		/// <summary>
		/// Copies the presence flag along with the text, so the clone's getter throws or returns in
		/// the same cases as the source's.
		/// </summary>
		public override object Clone() {
			SubcantidadB _clone = new SubcantidadB(this._elementName);
			_clone.m_SubQty = this.m_SubQty;
			_clone.m_SubCod = this.m_SubCod;
			_clone.m_TipCodSubQty = this.m_TipCodSubQty;
			_clone.m_IsValidTipCodSubQty = this.m_IsValidTipCodSubQty;
			return _clone;
		}

		protected override string TargetNamespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		[ElementInfoSeqPrimMnd("SubQty", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public decimal SubQty { 
			get { return m_SubQty; }
			set { 
				CheckElementRestriction(0, value);
				m_SubQty = value;
			 }
		}
		[ElementInfoSeqPrimMnd("SubCod", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "35", "", "", "", "", "-1")]
		public string SubCod { 
			get { return m_SubCod; }
			set { 
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(1, value);
				m_SubCod = value;
			 }
		}

		[ElementInfoSeqPrimOpt("TipCodSubQty", "http://www.sii.cl/SiiDte", "IsValidTipCodSubQty", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "10", "", "", "", "", "-1")]
		public string TipCodSubQty { 
			get {
				// Reading before any value or flag has been set throws LtInvalidStateException
				// instead of returning the default "".
				if (false == m_IsValidTipCodSubQty) throw new LtInvalidStateException("The Property TipCodSubQty is not valid. Set TipCodSubQtyValid = true");
				return m_TipCodSubQty; 
			}
			// Here the restriction check runs on the raw value and Preserve is applied after it.
			// Setting any value also marks the element as present. For example, on a new object,
			// TipCodSubQty = "ABC" sets the flag to true and stores "ABC".
			set { 
				CheckElementRestriction(2, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidTipCodSubQty = true;
				m_TipCodSubQty = value;
			 }
		}
	    
		/// <summary>
		/// An actual change to the flag always wipes the text. For example, with "ABC" stored,
		/// setting false and then true leaves a present but empty "". Setting the flag to its
		/// current value changes nothing and keeps the text.
		/// </summary>
		public bool IsValidTipCodSubQty {
			get { return m_IsValidTipCodSubQty; }
			set {
				if (value != m_IsValidTipCodSubQty) {
					m_TipCodSubQty = "";
					m_IsValidTipCodSubQty = value;
				}
			}
		}
		

	    // XML Visitor methods
		public override string Namespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		public override XmlObjectBase GetBase() { 
			return this; 
		}
	    
	}

} namespace DocumentoDTE.SiiDte { 

	/// <summary>
	/// A sub-discount made of a type from DineroPorcentajeType and a decimal ValorDscto. Init sets
	/// the type to Percent and the amount to 0.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "SubDscto", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class SubDscto: EnvioDTE_v10Lib.XmlCommonBase { 
		
		protected Enumerations.DineroPorcentajeType m_TipoDscto;
		protected decimal m_ValorDscto;
	
		public SubDscto() { 

			this._elementName = "SubDscto";
			this.Init(); 
		}

		public SubDscto(string elementName) {
			this._elementName = elementName;
			this.Init();
		}
	
		protected override void Init() 
		{
			Registration.iRegistrationIndicator = 0;
			m_TipoDscto = Enumerations.DineroPorcentajeType.Percent;
			m_ValorDscto = 0M;
		}

		public override object Clone() {
			SubDscto _clone = new SubDscto(this._elementName);
			_clone.m_TipoDscto = this.m_TipoDscto;
			_clone.m_ValorDscto = this.m_ValorDscto;
			return _clone;
		}

		protected override string TargetNamespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		/// <summary>
		/// Enum values skip CheckElementRestriction, and the text form comes from the
		/// DineroPorcentajeType conversion methods named in the attribute.
		/// </summary>
		[ElementInfoSeqEnumMnd("TipoDscto", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "DineroPorcentajeTypeFromString", "DineroPorcentajeTypeToString")]
		public Enumerations.DineroPorcentajeType TipoDscto { 
			get { return m_TipoDscto; }
			set {
				m_TipoDscto = value;
			}
		}
		[ElementInfoSeqPrimMnd("ValorDscto", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public decimal ValorDscto { 
			get { return m_ValorDscto; }
			// Index 1 is ValorDscto, the second entry after TipoDscto, so the decimal facets on
			// this property's attribute apply.
			set { 
				CheckElementRestriction(1, value);
				m_ValorDscto = value;
			 }
		}

	    // XML Visitor methods
		public override string Namespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		public override XmlObjectBase GetBase() { 
			return this; 
		}
	    
	}

} namespace DocumentoDTE.SiiDte { 

	/// <summary>
	/// Written under the same "SubDscto" element name as SubDscto, but its type field uses
	/// SubDsctoA_TipoDscto, which defaults to Dollar instead of Percent. Which class is used
	/// decides which set of type values is allowed.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "SubDscto", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class SubDsctoA: EnvioDTE_v10Lib.XmlCommonBase { 
		
		protected Enumerations.SubDsctoA_TipoDscto m_TipoDscto;
		protected decimal m_ValorDscto;
	
		public SubDsctoA() { 

			this._elementName = "SubDscto";
			this.Init(); 
		}

		public SubDsctoA(string elementName) {
			this._elementName = elementName;
			this.Init();
		}
	
		protected override void Init() 
		{
			Registration.iRegistrationIndicator = 0;
			m_TipoDscto = Enumerations.SubDsctoA_TipoDscto.Dollar;
			m_ValorDscto = 0M;
		}

		/// <summary>
		/// Both fields are value types, so plain assignment gives the clone its own copies.
		/// </summary>
		public override object Clone() {
			SubDsctoA _clone = new SubDsctoA(this._elementName);
			_clone.m_TipoDscto = this.m_TipoDscto;
			_clone.m_ValorDscto = this.m_ValorDscto;
			return _clone;
		}

		protected override string TargetNamespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		[ElementInfoSeqEnumMnd("TipoDscto", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "SubDsctoA_TipoDsctoFromString", "SubDsctoA_TipoDsctoToString")]
		public Enumerations.SubDsctoA_TipoDscto TipoDscto { 
			get { return m_TipoDscto; }
			set {
				m_TipoDscto = value;
			}
		}
		[ElementInfoSeqPrimMnd("ValorDscto", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public decimal ValorDscto { 
			get { return m_ValorDscto; }
			set { 
				// Same check as SubDscto.ValorDscto: index 1 is the second entry in the sequence,
				// and the decimal facets come from this property's attribute.
				CheckElementRestriction(1, value);
				m_ValorDscto = value;
			 }
		}

	    // XML Visitor methods
		public override string Namespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		public override XmlObjectBase GetBase() { 
			return this; 
		}
	    
	}

} 
