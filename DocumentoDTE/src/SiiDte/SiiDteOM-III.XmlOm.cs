/*
 * Holds the buyer section as an XML data-binding object. Mandatory strings are checked and stored
 * directly. Each optional string is paired with a presence flag that its getter enforces: setting
 * the value raises the flag, and changing the flag through its IsValid property resets the value
 * to an empty string first. The nested Extranjero object counts as absent when null. Init resets
 * every field, and Clone builds a fresh instance under the same element name and copies every
 * field across.
 */
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;

namespace DocumentoDTE.SiiDte
{
	/// <summary>
	/// Maps the class to a sequence-ordered element, so property order below is element order; the
	/// indexes passed to CheckElementRestriction follow that same order.
	/// </summary>
	[XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Receptor", "http://www.sii.cl/SiiDte", true, false,
	ConversionType.None, null, false)]
	public class Receptor : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
	{
		/// <summary>
		/// Mandatory tax ID. It has no presence flag, so it can always be read, and it starts as an
		/// empty string.
		/// </summary>
		protected string m_RUTRecep ;

		/// <summary>
		/// Presence flag for the optional internal code; the CdgIntRecep getter throws while it is
		/// false. Every optional string below uses the same flag-plus-value pair.
		/// </summary>
		protected bool m_IsValidCdgIntRecep ;
		protected string m_CdgIntRecep ;

		protected string m_RznSocRecep ;

		/// <summary>
		/// Optional foreign-buyer block; null means absent, with no separate flag.
		/// </summary>
		protected Extranjero m_Extranjero ;


		protected bool m_IsValidGiroRecep ;
		protected string m_GiroRecep ;


		protected bool m_IsValidContacto ;
		protected string m_Contacto ;


		protected bool m_IsValidCorreoRecep ;
		protected string m_CorreoRecep ;


		protected bool m_IsValidDirRecep ;
		protected string m_DirRecep ;


		protected bool m_IsValidCmnaRecep ;
		protected string m_CmnaRecep ;


		protected bool m_IsValidCiudadRecep ;
		protected string m_CiudadRecep ;


		protected bool m_IsValidDirPostal ;
		protected string m_DirPostal ;


		protected bool m_IsValidCmnaPostal ;
		protected string m_CmnaPostal ;


		protected bool m_IsValidCiudadPostal ;
		protected string m_CiudadPostal ;


		/// <summary>
		/// Uses the schema's own element name, Receptor.
		/// </summary>
		public Receptor(): base()
		{
			_elementName = "Receptor";
			Init();
		}

		/// <summary>
		/// Lets the same type be written under another element name; Clone uses this to keep the
		/// source's name.
		/// </summary>
		public Receptor(string elementName): base()
		{
			_elementName = elementName;
			Init();
		}

		/// <summary>
		/// Called by both constructors. It leaves every optional field unset and Extranjero null,
		/// so a new object holds only empty mandatory strings.
		/// </summary>
		protected override void Init() { 
			// Assigns zero to a member of the Registration type on every construction, including
			// the instance that each Clone creates.
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0 ;
			m_RUTRecep = "";

			m_CdgIntRecep= "";
			m_IsValidCdgIntRecep = false;
			m_RznSocRecep = "";

			m_Extranjero = null;


			m_GiroRecep= "";
			m_IsValidGiroRecep = false;


			m_Contacto= "";
			m_IsValidContacto = false;


			m_CorreoRecep= "";
			m_IsValidCorreoRecep = false;


			m_DirRecep= "";
			m_IsValidDirRecep = false;


			m_CmnaRecep= "";
			m_IsValidCmnaRecep = false;


			m_CiudadRecep= "";
			m_IsValidCiudadRecep = false;


			m_DirPostal= "";
			m_IsValidDirPostal = false;


			m_CmnaPostal= "";
			m_IsValidCmnaPostal = false;


			m_CiudadPostal= "";
			m_IsValidCiudadPostal = false;


		}

		/// <summary>
		/// Init has already run on the fresh instance, so every field is then overwritten. Each
		/// flag is copied together with its value, so an unset optional field stays unset in the
		/// copy.
		/// </summary>
		public override object Clone()
		{
			Receptor newObject = new Receptor(_elementName);
			newObject.m_RUTRecep = m_RUTRecep ;

			newObject.m_CdgIntRecep = m_CdgIntRecep ;
			newObject.m_IsValidCdgIntRecep = m_IsValidCdgIntRecep ;
			newObject.m_RznSocRecep = m_RznSocRecep ;

			 // The foreign-buyer block is filled from Extranjero.Clone instead of copying the
			 // reference, and stays null when the source has none.
			 newObject.m_Extranjero = null ;
			if (m_Extranjero != null)  newObject.m_Extranjero = (Extranjero) m_Extranjero.Clone() ;


			newObject.m_GiroRecep = m_GiroRecep ;
			newObject.m_IsValidGiroRecep = m_IsValidGiroRecep ;

			newObject.m_Contacto = m_Contacto ;
			newObject.m_IsValidContacto = m_IsValidContacto ;

			newObject.m_CorreoRecep = m_CorreoRecep ;
			newObject.m_IsValidCorreoRecep = m_IsValidCorreoRecep ;

			newObject.m_DirRecep = m_DirRecep ;
			newObject.m_IsValidDirRecep = m_IsValidDirRecep ;

			newObject.m_CmnaRecep = m_CmnaRecep ;
			newObject.m_IsValidCmnaRecep = m_IsValidCmnaRecep ;

			newObject.m_CiudadRecep = m_CiudadRecep ;
			newObject.m_IsValidCiudadRecep = m_IsValidCiudadRecep ;

			newObject.m_DirPostal = m_DirPostal ;
			newObject.m_IsValidDirPostal = m_IsValidDirPostal ;

			newObject.m_CmnaPostal = m_CmnaPostal ;
			newObject.m_IsValidCmnaPostal = m_IsValidCmnaPostal ;

			newObject.m_CiudadPostal = m_CiudadPostal ;
			newObject.m_IsValidCiudadPostal = m_IsValidCiudadPostal ;

			return newObject;
		}

		/// <summary>
		/// Same namespace string as the class attribute and Namespace below.
		/// </summary>
		protected override string TargetNamespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		/// <summary>
		/// Mandatory. The attribute's pattern wants digits, a hyphen, then a digit or K (for
		/// example 1234567-8), and the attribute lists 3 and 10 as the length bounds.
		/// </summary>
		[ElementInfoSeqPrimMndAttribute("RUTRecep", "http://www.sii.cl/SiiDte", null, ConversionType.String,
		null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
		public string RUTRecep { 
			get{
				return m_RUTRecep;
				}
			set {
				// Whitespace is handled before the check, so the restriction sees exactly the
				// value that gets stored.
				value = WhitespaceUtils.Preserve(value);

				// If the check throws, the field keeps its old value, because the assignment comes
				// after it.
				base.CheckElementRestriction(0,  value ); 
				m_RUTRecep  = value; 
				}
			}
		
		[ElementInfoSeqPrimOptAttribute("CdgIntRecep", "http://www.sii.cl/SiiDte", "IsValidCdgIntRecep", null, ConversionType.String,
		null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
		public string CdgIntRecep { 
			get{ 
				// Reading an unset optional field throws instead of returning the empty string it
				// holds, so test IsValidCdgIntRecep first.
				if (m_IsValidCdgIntRecep == false) throw new LtInvalidStateException("The Property CdgIntRecep is not valid. Set CdgIntRecepValid = true"); 
				return m_CdgIntRecep;
				}
			set 
				{
				// Unlike the mandatory setters, the check runs on the value as passed, before
				// Preserve.
				base.CheckElementRestriction(1,  value ); 
				value = WhitespaceUtils.Preserve(value);

				// Any assignment, even an empty string, marks the field present.
				m_IsValidCdgIntRecep = true;
				m_CdgIntRecep = value;
				} 
			}

		public bool IsValidCdgIntRecep { 
			get {
				return m_IsValidCdgIntRecep;
				}
			set { 
				// Only a change acts. Assigning through CdgIntRecep empties the value and briefly
				// sets the flag true, then the flag takes the requested value. From true to false
				// this leaves "" and unset; from false to true it leaves "" and present. Setting
				// the current value keeps the stored text.
				if (value != m_IsValidCdgIntRecep) {
					CdgIntRecep = "";
					m_IsValidCdgIntRecep = value;
					}
				}
			}


		/// <summary>
		/// Mandatory legal name; the attribute gives 100 as its length bound and no pattern.
		/// </summary>
		[ElementInfoSeqPrimMndAttribute("RznSocRecep", "http://www.sii.cl/SiiDte", null, ConversionType.String,
		null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "100", "", "", "", "", "-1")]
		public string RznSocRecep { 
			get{
				return m_RznSocRecep;
				}
			set {
				value = WhitespaceUtils.Preserve(value);

				// Index 2 follows CdgIntRecep at 1.
				base.CheckElementRestriction(2,  value ); 
				m_RznSocRecep  = value; 
				}
			}
		
		/// <summary>
		/// Optional child element held as an object. Reading it never throws, unlike the optional
		/// strings.
		/// </summary>
		[ElementInfoSeqClsOptAttribute("Extranjero", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(Extranjero))]
		public   Extranjero Extranjero {
			get {return m_Extranjero; }
			set { 
				if (value == null)  m_Extranjero = null; 
				else {
					// Renames the assigned object to the Extranjero element, so its name matches
					// this slot whatever name it was built with.
					base.SetElementName((XmlObjectBase) value, "Extranjero");
					m_Extranjero = value;
					}
				}
			}


		/// <summary>
		/// Length bound 40, no pattern.
		/// </summary>
		[ElementInfoSeqPrimOptAttribute("GiroRecep", "http://www.sii.cl/SiiDte", "IsValidGiroRecep", null, ConversionType.String,
		null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "40", "", "", "", "", "-1")]
		public string GiroRecep { 
			get{ 
				if (m_IsValidGiroRecep == false) throw new LtInvalidStateException("The Property GiroRecep is not valid. Set GiroRecepValid = true"); 
				return m_GiroRecep;
				}
			set 
				{
				// Index 4, not 3: the numbering counts the Extranjero slot, which has no string
				// restriction.
				base.CheckElementRestriction(4,  value ); 
				value = WhitespaceUtils.Preserve(value);

				m_IsValidGiroRecep = true;
				m_GiroRecep = value;
				} 
			}

		public bool IsValidGiroRecep { 
			get {
				return m_IsValidGiroRecep;
				}
			set { 
				// Same toggle as IsValidCdgIntRecep: a change empties GiroRecep before the flag is
				// stored.
				if (value != m_IsValidGiroRecep) {
					GiroRecep = "";
					m_IsValidGiroRecep = value;
					}
				}
			}


		/// <summary>
		/// The contact field and the e-mail field below share a length bound of 80; neither has a
		/// pattern.
		/// </summary>
		[ElementInfoSeqPrimOptAttribute("Contacto", "http://www.sii.cl/SiiDte", "IsValidContacto", null, ConversionType.String,
		null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "80", "", "", "", "", "-1")]
		public string Contacto { 
			get{ 
				if (m_IsValidContacto == false) throw new LtInvalidStateException("The Property Contacto is not valid. Set ContactoValid = true"); 
				return m_Contacto;
				}
			set 
				{
				base.CheckElementRestriction(5,  value ); 
				value = WhitespaceUtils.Preserve(value);

				m_IsValidContacto = true;
				m_Contacto = value;
				} 
			}

		public bool IsValidContacto { 
			get {
				return m_IsValidContacto;
				}
			set { 
				if (value != m_IsValidContacto) {
					Contacto = "";
					m_IsValidContacto = value;
					}
				}
			}


		[ElementInfoSeqPrimOptAttribute("CorreoRecep", "http://www.sii.cl/SiiDte", "IsValidCorreoRecep", null, ConversionType.String,
		null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "80", "", "", "", "", "-1")]
		public string CorreoRecep { 
			get{ 
				if (m_IsValidCorreoRecep == false) throw new LtInvalidStateException("The Property CorreoRecep is not valid. Set CorreoRecepValid = true"); 
				return m_CorreoRecep;
				}
			set 
				{
				base.CheckElementRestriction(6,  value ); 
				value = WhitespaceUtils.Preserve(value);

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
					CorreoRecep = "";
					m_IsValidCorreoRecep = value;
					}
				}
			}


		/// <summary>
		/// The street and postal address lines are bounded at 70, and the commune and city fields
		/// at 20.
		/// </summary>
		[ElementInfoSeqPrimOptAttribute("DirRecep", "http://www.sii.cl/SiiDte", "IsValidDirRecep", null, ConversionType.String,
		null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "70", "", "", "", "", "-1")]
		public string DirRecep { 
			get{ 
				if (m_IsValidDirRecep == false) throw new LtInvalidStateException("The Property DirRecep is not valid. Set DirRecepValid = true"); 
				return m_DirRecep;
				}
			set 
				{
				base.CheckElementRestriction(7,  value ); 
				value = WhitespaceUtils.Preserve(value);

				m_IsValidDirRecep = true;
				m_DirRecep = value;
				} 
			}

		public bool IsValidDirRecep { 
			get {
				return m_IsValidDirRecep;
				}
			set { 
				if (value != m_IsValidDirRecep) {
					DirRecep = "";
					m_IsValidDirRecep = value;
					}
				}
			}


		[ElementInfoSeqPrimOptAttribute("CmnaRecep", "http://www.sii.cl/SiiDte", "IsValidCmnaRecep", null, ConversionType.String,
		null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
		public string CmnaRecep { 
			get{ 
				if (m_IsValidCmnaRecep == false) throw new LtInvalidStateException("The Property CmnaRecep is not valid. Set CmnaRecepValid = true"); 
				return m_CmnaRecep;
				}
			set 
				{
				base.CheckElementRestriction(8,  value ); 
				value = WhitespaceUtils.Preserve(value);

				m_IsValidCmnaRecep = true;
				m_CmnaRecep = value;
				} 
			}

		public bool IsValidCmnaRecep { 
			get {
				return m_IsValidCmnaRecep;
				}
			set { 
				if (value != m_IsValidCmnaRecep) {
					CmnaRecep = "";
					m_IsValidCmnaRecep = value;
					}
				}
			}


		[ElementInfoSeqPrimOptAttribute("CiudadRecep", "http://www.sii.cl/SiiDte", "IsValidCiudadRecep", null, ConversionType.String,
		null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
		public string CiudadRecep { 
			get{ 
				if (m_IsValidCiudadRecep == false) throw new LtInvalidStateException("The Property CiudadRecep is not valid. Set CiudadRecepValid = true"); 
				return m_CiudadRecep;
				}
			set 
				{
				base.CheckElementRestriction(9,  value ); 
				value = WhitespaceUtils.Preserve(value);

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
					CiudadRecep = "";
					m_IsValidCiudadRecep = value;
					}
				}
			}


		/// <summary>
		/// The postal trio repeats the street-address trio with indexes 10 to 12.
		/// </summary>
		[ElementInfoSeqPrimOptAttribute("DirPostal", "http://www.sii.cl/SiiDte", "IsValidDirPostal", null, ConversionType.String,
		null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "70", "", "", "", "", "-1")]
		public string DirPostal { 
			get{ 
				if (m_IsValidDirPostal == false) throw new LtInvalidStateException("The Property DirPostal is not valid. Set DirPostalValid = true"); 
				return m_DirPostal;
				}
			set 
				{
				base.CheckElementRestriction(10,  value ); 
				value = WhitespaceUtils.Preserve(value);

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
					DirPostal = "";
					m_IsValidDirPostal = value;
					}
				}
			}


		[ElementInfoSeqPrimOptAttribute("CmnaPostal", "http://www.sii.cl/SiiDte", "IsValidCmnaPostal", null, ConversionType.String,
		null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
		public string CmnaPostal { 
			get{ 
				if (m_IsValidCmnaPostal == false) throw new LtInvalidStateException("The Property CmnaPostal is not valid. Set CmnaPostalValid = true"); 
				return m_CmnaPostal;
				}
			set 
				{
				base.CheckElementRestriction(11,  value ); 
				value = WhitespaceUtils.Preserve(value);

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
					CmnaPostal = "";
					m_IsValidCmnaPostal = value;
					}
				}
			}


		[ElementInfoSeqPrimOptAttribute("CiudadPostal", "http://www.sii.cl/SiiDte", "IsValidCiudadPostal", null, ConversionType.String,
		null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
		public string CiudadPostal { 
			get{ 
				if (m_IsValidCiudadPostal == false) throw new LtInvalidStateException("The Property CiudadPostal is not valid. Set CiudadPostalValid = true"); 
				return m_CiudadPostal;
				}
			set 
				{
				// Index 12 is the last element in the sequence.
				base.CheckElementRestriction(12,  value ); 
				value = WhitespaceUtils.Preserve(value);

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
					CiudadPostal = "";
					m_IsValidCiudadPostal = value;
					}
				}
			}




		/// <summary>
		/// Reports the same namespace as TargetNamespace.
		/// </summary>
		public override string Namespace
		{
			get {
				return "http://www.sii.cl/SiiDte";
				} 
		}


		/// <summary>
		/// Returns this object itself; no wrapper is created.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}
	} // End class 
} // End Namespace 
