using System;
using DocumentoDTE;
using DocumentoDTE.EnvioDTE_v10Lib;

namespace DocumentoDTE.SiiDte {
	/// <summary>
	/// Declares the class as a sequence-group element named Receptor in the SiiDte namespace. This
	/// name matches the default that the parameterless constructor assigns to _elementName.
	/// </summary>
	[LiquidTechnologies.Runtime.Net20.XmlObjectInfo(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.Sequence, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, "Receptor", "http://www.sii.cl/SiiDte", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_none, null, false)]
	public class ReceptorA : XmlCommonBase {
	
		/// <summary>
		/// Schema: <?xml version="1.0"?>
		///     <xs:schema elementFormDefault="qualified" version="1.0" xmlns:xs="http://www.w3.org/2001/XMLSchema">
		///      <xs:element name="Receptor">
		///       <xs:complexType>
		///        <xs:sequence>
		///         <xs:element name="RUTRecep">
		///          <xs:simpleType>
		///           <xs:restriction base="xs:string">
		///            <xs:pattern value="[0-9]+-([0-9]|K)"/>
		///           </xs:restriction>
		///          </xs:simpleType>
		///         </xs:element>
		///         <xs:element minOccurs="0" name="CdgIntRecep">
		///          <xs:simpleType>
		///           <xs:restriction base="xs:string">
		///            <xs:maxLength value="20"/>
		///           </xs:restriction>
		///          </xs:simpleType>
		///         </xs:element>
		///         <xs:element name="RznSocRecep">
		///          <xs:simpleType>
		///           <xs:restriction base="xs:string">
		///            <xs:maxLength value="100"/>
		///           </xs:restriction>
		///          </xs:simpleType>
		///         </xs:element>
		///         <xs:element name="GiroRecep">
		///          <xs:simpleType>
		///           <xs:restriction base="xs:string">
		///            <xs:maxLength value="40"/>
		///           </xs:restriction>
		///          </xs:simpleType>
		///         </xs:element>
		///         <xs:element minOccurs="0" name="Contacto">
		///          <xs:simpleType>
		///           <xs:restriction base="xs:string">
		///            <xs:maxLength value="80"/>
		///           </xs:restriction>
		///          </xs:simpleType>
		///         </xs:element>
		///         <xs:element minOccurs="0" name="CorreoRecep">
		///          <xs:simpleType>
		///           <xs:restriction base="xs:string">
		///            <xs:maxLength value="80"/>
		///           </xs:restriction>
		///          </xs:simpleType>
		///         </xs:element>
		///         <xs:element name="DirRecep">
		///          <xs:simpleType>
		///           <xs:restriction base="xs:string">
		///            <xs:maxLength value="70"/>
		///           </xs:restriction>
		///          </xs:simpleType>
		///         </xs:element>
		///         <xs:element name="CmnaRecep">
		///          <xs:simpleType>
		///           <xs:restriction base="xs:string">
		///            <xs:maxLength value="20"/>
		///           </xs:restriction>
		///          </xs:simpleType>
		///         </xs:element>
		///         <xs:element minOccurs="0" name="CiudadRecep">
		///          <xs:simpleType>
		///           <xs:restriction base="xs:string">
		///            <xs:maxLength value="20"/>
		///           </xs:restriction>
		///          </xs:simpleType>
		///         </xs:element>
		///         <xs:element minOccurs="0" name="DirPostal">
		///          <xs:simpleType>
		///           <xs:restriction base="xs:string">
		///            <xs:maxLength value="70"/>
		///           </xs:restriction>
		///          </xs:simpleType>
		///         </xs:element>
		///         <xs:element minOccurs="0" name="CmnaPostal">
		///          <xs:simpleType>
		///           <xs:restriction base="xs:string">
		///            <xs:maxLength value="20"/>
		///           </xs:restriction>
		///          </xs:simpleType>
		///         </xs:element>
		///         <xs:element minOccurs="0" name="CiudadPostal">
		///          <xs:simpleType>
		///           <xs:restriction base="xs:string">
		///            <xs:maxLength value="20"/>
		///           </xs:restriction>
		///          </xs:simpleType>
		///         </xs:element>
		///        </xs:sequence>
		///       </xs:complexType>
		///      </xs:element>
		///     </xs:schema>;
		/// </summary>
		
		///// For the purposes of schema validation this object requires the namespace: 
		///// 		- http://www.sii.cl/SiiDte
		///// Target Namespace: 
		///// 		- http://www.sii.cl/SiiDte
		public ReceptorA() {
			// Binds the object to the Receptor element name. Init runs after the name is set, so a
			// new object starts with every string empty and every optional flag false.
			_elementName = "Receptor";
			Init();
		}
		
		/// <summary>
		/// Lets the same content be written under a different element name; Clone uses this
		/// constructor to keep the copy's name. Init then gives the same empty starting state as
		/// the default constructor.
		/// </summary>
		public ReceptorA(string elementName) {
			_elementName = elementName;
			Init();
		}
		
		/// <summary>
		/// Each mandatory value is stored as a plain string. Each optional value also has an
		/// m_IsValid flag that records whether the element is present, whatever its string holds.
		/// </summary>
		protected string m_RUTRecep;
		protected bool m_IsValidCdgIntRecep;
		protected string m_CdgIntRecep;
		protected string m_RznSocRecep;
		protected string m_GiroRecep;
		protected bool m_IsValidContacto;
		protected string m_Contacto;
		protected bool m_IsValidCorreoRecep;
		protected string m_CorreoRecep;
		protected string m_DirRecep;
		protected string m_CmnaRecep;
		protected bool m_IsValidCiudadRecep;
		protected string m_CiudadRecep;
		protected bool m_IsValidDirPostal;
		protected string m_DirPostal;
		protected bool m_IsValidCmnaPostal;
		protected string m_CmnaPostal;
		protected bool m_IsValidCiudadPostal;
		protected string m_CiudadPostal;
		
		/// <summary>
		/// Writes the fields directly instead of going through the setters, so no restriction check
		/// or whitespace rule runs on these empty values. Mandatory strings start as "", which the
		/// pattern and length limits in the attributes may later reject once a real value is
		/// assigned.
		/// </summary>
		protected override void Init() {
			Registration.iRegistrationIndicator = 0;
			m_RUTRecep = "";
			m_CdgIntRecep = "";
			m_IsValidCdgIntRecep = false;
			m_RznSocRecep = "";
			m_GiroRecep = "";
			m_Contacto = "";
			m_IsValidContacto = false;
			m_CorreoRecep = "";
			m_IsValidCorreoRecep = false;
			m_DirRecep = "";
			m_CmnaRecep = "";
			m_CiudadRecep = "";
			m_IsValidCiudadRecep = false;
			m_DirPostal = "";
			m_IsValidDirPostal = false;
			m_CmnaPostal = "";
			m_IsValidCmnaPostal = false;
			m_CiudadPostal = "";
			m_IsValidCiudadPostal = false;
		}
		
		/// <summary>
		/// Builds the copy through the element-name constructor, which runs Init, and then
		/// overwrites every field and flag. The strings are shared by reference, which is harmless
		/// because .NET strings are immutable. A backing field added to the class must also be
		/// copied here, or the clone keeps Init's empty value for it.
		/// </summary>
		public override System.Object Clone() {
			ReceptorA m = new ReceptorA(_elementName);
			m.m_RUTRecep = m_RUTRecep;
			m.m_CdgIntRecep = m_CdgIntRecep;
			m.m_IsValidCdgIntRecep = m_IsValidCdgIntRecep;
			m.m_RznSocRecep = m_RznSocRecep;
			m.m_GiroRecep = m_GiroRecep;
			m.m_Contacto = m_Contacto;
			m.m_IsValidContacto = m_IsValidContacto;
			m.m_CorreoRecep = m_CorreoRecep;
			m.m_IsValidCorreoRecep = m_IsValidCorreoRecep;
			m.m_DirRecep = m_DirRecep;
			m.m_CmnaRecep = m_CmnaRecep;
			m.m_CiudadRecep = m_CiudadRecep;
			m.m_IsValidCiudadRecep = m_IsValidCiudadRecep;
			m.m_DirPostal = m_DirPostal;
			m.m_IsValidDirPostal = m_IsValidDirPostal;
			m.m_CmnaPostal = m_CmnaPostal;
			m.m_IsValidCmnaPostal = m_IsValidCmnaPostal;
			m.m_CiudadPostal = m_CiudadPostal;
			m.m_IsValidCiudadPostal = m_IsValidCiudadPostal;
			return m;
		}
		
		/// <summary>
		/// Returns the same URI as the class attribute and the Namespace property further down, so
		/// all three must change together.
		/// </summary>
		protected override string TargetNamespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}		
		}
		
		#region Public Properties
		// ****** RUTRecep Field ******
	
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("RUTRecep", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
		public string RUTRecep {
			get {
				return m_RUTRecep;
			}
			set {
				// Mandatory setters apply the Preserve rule before the restriction check, so the
				// check sees the value exactly as it will be stored. Index 0 is this element's
				// position in the sequence. The attribute's pattern asks for digits, a hyphen,
				// then one digit or an upper-case K. For example, "12345678-9" and "7654321-K" fit
				// the pattern, while "12345678-k" does not.
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				CheckElementRestriction(0, value);
				m_RUTRecep = value;
			}
		}
	
		// ****** CdgIntRecep Field ******
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CdgIntRecep", "http://www.sii.cl/SiiDte", "IsValidCdgIntRecep", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
		public string CdgIntRecep {

			get {
				// Throws whenever the flag is false, even though the backing string still holds ""
				// and could be returned. Callers should test IsValidCdgIntRecep first.
				if (m_IsValidCdgIntRecep == false) {
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CdgIntRecep is not valid. Set CdgIntRecepValid = true");
				}
				return m_CdgIntRecep;
			}
			set {
				// Optional setters check the raw value before applying Preserve, which is the
				// reverse of the mandatory setters. Any assignment, including "", marks the
				// element as present by setting the flag true.
				CheckElementRestriction(1, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidCdgIntRecep = true;
				m_CdgIntRecep = value;
			}
		}
		
		public bool IsValidCdgIntRecep {
			get {
				return m_IsValidCdgIntRecep;
			}
			set {
				// Acts only when the flag actually changes, so repeating the current value leaves
				// the stored string alone. On a change, it first assigns "" through the property
				// setter, which runs the restriction check and forces the flag true, and then
				// writes the requested flag. The flag must be written last, or turning it off
				// would be undone. Example: with CdgIntRecep = "A1", setting IsValidCdgIntRecep =
				// false leaves "" stored and the flag false; setting it back to true gives a
				// present but empty element.
				if (value != m_IsValidCdgIntRecep) {
					CdgIntRecep = "";
					m_IsValidCdgIntRecep = value;
				}
			}
		}	
		
		// ****** RznSocRecep Field ******
	
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("RznSocRecep", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "100", "", "", "", "", "-1")]
		public string RznSocRecep {
			get {
				return m_RznSocRecep;
			}
			set {
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				// Index 2, with the same Preserve-then-check order as RUTRecep. The attribute's
				// length limit for this element is 100.
				CheckElementRestriction(2, value);
				m_RznSocRecep = value;
			}
		}
	
		// ****** GiroRecep Field ******
	
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("GiroRecep", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "40", "", "", "", "", "-1")]
		public string GiroRecep {
			get {
				return m_GiroRecep;
			}
			set {
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				// Index 3 is the last mandatory element before the optional contact fields begin
				// at index 4.
				CheckElementRestriction(3, value);
				m_GiroRecep = value;
			}
		}
	
		// ****** Contacto Field ******
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Contacto", "http://www.sii.cl/SiiDte", "IsValidContacto", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "80", "", "", "", "", "-1")]
		public string Contacto {

			get {
				// Like every optional getter here, it refuses to return the stored string until
				// the flag is true, whether the flag was set by the setter or by IsValidContacto.
				if (m_IsValidContacto == false) {
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Contacto is not valid. Set ContactoValid = true");
				}
				return m_Contacto;
			}
			set {
				// Index 4, with the same check, Preserve, flag-then-store steps as CdgIntRecep.
				CheckElementRestriction(4, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidContacto = true;
				m_Contacto = value;
			}
		}
		
		public bool IsValidContacto {
			get {
				return m_IsValidContacto;
			}
			set {
				// Clearing through the setter before the flag write means Contacto ends as ""
				// whether the flag was turned on or off.
				if (value != m_IsValidContacto) {
					Contacto = "";
					m_IsValidContacto = value;
				}
			}
		}	
		
		// ****** CorreoRecep Field ******
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CorreoRecep", "http://www.sii.cl/SiiDte", "IsValidCorreoRecep", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "80", "", "", "", "", "-1")]
		public string CorreoRecep {

			get {
				if (m_IsValidCorreoRecep == false) {
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CorreoRecep is not valid. Set CorreoRecepValid = true");
				}
				return m_CorreoRecep;
			}
			set {
				// Index 5. Assigning any string, even "", makes the element present and readable
				// through the getter.
				CheckElementRestriction(5, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidCorreoRecep = true;
				m_CorreoRecep = value;
			}
		}
		
		public bool IsValidCorreoRecep {
			get {
				return m_IsValidCorreoRecep;
			}
			set {
				if (value != m_IsValidCorreoRecep) {
					// Same reset as the other flags: the string is set to "" through the setter
					// and the flag is written afterwards.
					CorreoRecep = "";
					m_IsValidCorreoRecep = value;
				}
			}
		}	
		
		// ****** DirRecep Field ******
	
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("DirRecep", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "70", "", "", "", "", "-1")]
		public string DirRecep {
			get {
				return m_DirRecep;
			}
			set {
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				// Index 6 resumes the mandatory elements. As with every mandatory field, no flag
				// is involved, so the getter always returns the current string, even the "" left
				// by Init.
				CheckElementRestriction(6, value);
				m_DirRecep = value;
			}
		}
	
		// ****** CmnaRecep Field ******
	
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("CmnaRecep", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
		public string CmnaRecep {
			get {
				return m_CmnaRecep;
			}
			set {
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				// Index 7; this setter and index 6 keep the schema's order, where the address
				// comes before the commune.
				CheckElementRestriction(7, value);
				m_CmnaRecep = value;
			}
		}
	
		// ****** CiudadRecep Field ******
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CiudadRecep", "http://www.sii.cl/SiiDte", "IsValidCiudadRecep", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
		public string CiudadRecep {

			get {
				if (m_IsValidCiudadRecep == false) {
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CiudadRecep is not valid. Set CiudadRecepValid = true");
				}
				return m_CiudadRecep;
			}
			set {
				// Index 8 is the first of the optional city and postal elements, which fill
				// indexes 8 to 11.
				CheckElementRestriction(8, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidCiudadRecep = true;
				m_CiudadRecep = value;
			}
		}
		
		public bool IsValidCiudadRecep {
			get {
				return m_IsValidCiudadRecep;
			}
			set {
				if (value != m_IsValidCiudadRecep) {
					// Turning the flag on this way yields a present but empty CiudadRecep, because
					// the cleared "" is kept after the flag is set.
					CiudadRecep = "";
					m_IsValidCiudadRecep = value;
				}
			}
		}	
		
		// ****** DirPostal Field ******
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("DirPostal", "http://www.sii.cl/SiiDte", "IsValidDirPostal", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "70", "", "", "", "", "-1")]
		public string DirPostal {

			get {
				if (m_IsValidDirPostal == false) {
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property DirPostal is not valid. Set DirPostalValid = true");
				}
				return m_DirPostal;
			}
			set {
				// Index 9. The value is checked before Preserve and is stored even if the previous
				// flag was false.
				CheckElementRestriction(9, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidDirPostal = true;
				m_DirPostal = value;
			}
		}
		
		public bool IsValidDirPostal {
			get {
				return m_IsValidDirPostal;
			}
			set {
				if (value != m_IsValidDirPostal) {
					// Turning the flag off discards any address previously stored in DirPostal.
					DirPostal = "";
					m_IsValidDirPostal = value;
				}
			}
		}	
		
		// ****** CmnaPostal Field ******
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CmnaPostal", "http://www.sii.cl/SiiDte", "IsValidCmnaPostal", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
		public string CmnaPostal {

			get {
				if (m_IsValidCmnaPostal == false) {
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CmnaPostal is not valid. Set CmnaPostalValid = true");
				}
				return m_CmnaPostal;
			}
			set {
				// Index 10. Setting the value switches the flag on, so a later read no longer
				// throws.
				CheckElementRestriction(10, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidCmnaPostal = true;
				m_CmnaPostal = value;
			}
		}
		
		public bool IsValidCmnaPostal {
			get {
				return m_IsValidCmnaPostal;
			}
			set {
				if (value != m_IsValidCmnaPostal) {
					// Only a real change of the flag clears the stored CmnaPostal; repeating the
					// current flag value keeps it.
					CmnaPostal = "";
					m_IsValidCmnaPostal = value;
				}
			}
		}	
		
		// ****** CiudadPostal Field ******
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CiudadPostal", "http://www.sii.cl/SiiDte", "IsValidCiudadPostal", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
		public string CiudadPostal {

			get {
				if (m_IsValidCiudadPostal == false) {
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CiudadPostal is not valid. Set CiudadPostalValid = true");
				}
				return m_CiudadPostal;
			}
			set {
				// Index 11 is the last sequence position and matches the final optional element.
				CheckElementRestriction(11, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidCiudadPostal = true;
				m_CiudadPostal = value;
			}
		}
		
		public bool IsValidCiudadPostal {
			get {
				return m_IsValidCiudadPostal;
			}
			set {
				if (value != m_IsValidCiudadPostal) {
					// Same pattern as the other optional flags: clear through the setter first,
					// then write the flag so that false survives.
					CiudadPostal = "";
					m_IsValidCiudadPostal = value;
				}
			}
		}

		/// <summary>
		/// Returns the same URI as TargetNamespace above, so the element and its children share one
		/// namespace.
		/// </summary>
		public override string Namespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		#endregion

		/// <summary>
		/// Returns the instance itself as its XmlObjectBase, since the class inherits that base
		/// through XmlCommonBase.
		/// </summary>
		public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase() {
			return this;
		}
	}
}
