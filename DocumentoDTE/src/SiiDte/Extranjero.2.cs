/*
 * Models one "Extranjero" XML element that holds two optional string children, NumId and then
 * Nacionalidad. Each value is paired with a validity flag that records whether the child is
 * present. The getters refuse to read a child that is not present. The setters check the value
 * against its restriction before storing it, and Clone copies the values and flags into a new
 * object with the same element name.
 */
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte {
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Extranjero", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class Extranjero : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {

		/* Constructs */
		public Extranjero() : base() {
			_elementName = "Extranjero";
			// Both constructors end here, so a new object starts with neither child present and
			// both values empty.
			Init();
		}

		public Extranjero(string elementName) : base() {
			_elementName = elementName;
			Init();
		}

		protected override void Init() {
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			m_NumId = "";
			m_IsValidNumId = false;
			m_Nacionalidad = "";
			m_IsValidNacionalidad = false;
		}

		/* Clone */
		public override object Clone() {
			// Fields are copied directly rather than through the setters, so no restriction check
			// runs again on the copy.
			Extranjero duplicate = new Extranjero(_elementName);
			duplicate.m_NumId = m_NumId;
			duplicate.m_IsValidNumId = m_IsValidNumId;
			duplicate.m_Nacionalidad = m_Nacionalidad;
			duplicate.m_IsValidNacionalidad = m_IsValidNacionalidad;
			return duplicate;
		}

		/* Target Namespace */
		protected override string TargetNamespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}

		/* NumId */
		[ElementInfoSeqPrimOpt("NumId", "http://www.sii.cl/SiiDte", "IsValidNumId", null, Conversions.ConversionType.XmlString, null, WhitespaceUtils.WhitespaceRule.WhitespacePreserve, "", "1", "20", "", "", "", "", "-1")]
		public string NumId {
			get {
				// A child that is not present throws instead of returning "", so callers should
				// test IsValidNumId first.
				if (!m_IsValidNumId) {
					throw new LtInvalidStateException("The Property NumId is not valid. Set NumIdValid = true");
				}
				return m_NumId;
			}
			set {
				// Restriction index 0 belongs to NumId, and the check runs before any field is
				// written.
				CheckElementRestriction(0, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidNumId = true;
				m_NumId = value;
			}
		}

		public bool IsValidNumId {
			get {
				return m_IsValidNumId ;
			}
			set {
				//If the field becomes valid (user set it explicitly) make sure its valid 
				//If the field becomes invalid, set both the value and the bool value
				if (value != m_IsValidNumId) {
					m_NumId = "";
					m_IsValidNumId = value;
				}
			}
		}

		/* Nacionalidad */
		[ElementInfoSeqPrimOpt("Nacionalidad", "http://www.sii.cl/SiiDte", "IsValidNacionalidad", null, Conversions.ConversionType.XmlString, null, WhitespaceUtils.WhitespaceRule.WhitespacePreserve, "", "1", "3", "", "", "", "", "-1")]
		public string Nacionalidad {
			get {
				if (!m_IsValidNacionalidad) {
					throw new LtInvalidStateException("The Property Nacionalidad is not valid. Set NacionalidadValid = true");
				}
				return m_Nacionalidad;
			}
			set {
				// Index 1 is Nacionalidad's slot, since it comes after NumId in the sequence.
				CheckElementRestriction(1, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidNacionalidad = true;
				m_Nacionalidad = value;
			}
		}

		public bool IsValidNacionalidad {
			get {
				return m_IsValidNacionalidad ;
			}
			set {
				//If the field becomes valid (user set it explicitly) make sure its valid 
				//If the field becomes invalid, set both the value and the bool value
				if (value != m_IsValidNacionalidad) {
					m_Nacionalidad = "";
					m_IsValidNacionalidad = value;
				}
			}
		}

		/* Namespace */
		public override string Namespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}

		public override XmlObjectBase GetBase() {
			return this;
		}

		/* Private data */
		protected bool m_IsValidNumId;
		protected string m_NumId;
		protected bool m_IsValidNacionalidad;
		protected string m_Nacionalidad;
	}
}
