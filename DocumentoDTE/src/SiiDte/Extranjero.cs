/*
 * Holds optional identification of a foreign party: an ID number and a nationality code, each
 * paired with a flag that says whether the element is present. A value setter stores the string
 * and raises its flag. Each getter throws LtInvalidStateException while its flag is false, so
 * callers check IsValidNumId or IsValidNacionalidad first. Changing a flag resets its value to an
 * empty string, and Clone copies strings and flags directly.
 */
namespace DocumentoDTE.SiiDte
{
	using LiquidTechnologies.Runtime.Net20;

	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Element, "Extranjero", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class Extranjero : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
	{


		protected bool m_IsValidNumId;
		protected string m_NumId;
		protected bool m_IsValidNacionalidad;
		protected string m_Nacionalidad;

		public Extranjero()
		{
			_elementName = "Extranjero";
			Init();
		}

		public Extranjero(string elementName)
		{
			_elementName = elementName;
			Init();
		}

		protected override void Init()
		{
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;

			// Both elements start absent: empty strings with their flags false, so reading either
			// value on a new object throws.
			m_NumId = "";
			m_IsValidNumId = false;
			m_Nacionalidad = "";
			m_IsValidNacionalidad = false;
		}

		public override System.Object Clone()
		{
			Extranjero clone = new Extranjero(this._elementName);
			// Fields are copied directly, bypassing the setters, so no restriction check runs and
			// a false flag stays false even when a string is stored.
			clone.m_NumId = m_NumId;
			clone.m_IsValidNumId = m_IsValidNumId;

			clone.m_Nacionalidad = m_Nacionalidad;
			clone.m_IsValidNacionalidad = m_IsValidNacionalidad;

			return clone;
		}

		protected override string TargetNamespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}
	
		[ElementInfoSeqPrimOpt("NumId", "http://www.sii.cl/SiiDte", "IsValidNumId", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "20", "", "", "", "", "-1")]
		public string NumId
		{
			get
			{
				if (m_IsValidNumId == false)
				{
				     throw new LtInvalidStateException("The Property NumId is not valid. Set NumIdValid = true");
				}
				return this.m_NumId;
			}
			set
			{
				// The restriction check sees the raw value before whitespace handling, and only
				// afterwards is the flag raised, marking the element present. The attribute gives
				// a length of 1 to 20.
				CheckElementRestriction(0, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidNumId = true;
				m_NumId = value;
			}
		}
		public bool IsValidNumId
		{
			get
			{
				return m_IsValidNumId;
			}
			set
			{
				// Only a change acts. The value is first reset to "" in the field directly, not
				// through the NumId setter, then the flag takes the requested value. Setting true
				// therefore leaves an empty string, setting false hides the element, and setting
				// the current value keeps the stored string.
				if (value != m_IsValidNumId)
				{
					m_NumId = "";
					m_IsValidNumId = value;
				}
			}
		}

		[ElementInfoSeqPrimOpt("Nacionalidad", "http://www.sii.cl/SiiDte", "IsValidNacionalidad", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "3", "", "", "", "", "-1")]
		public string Nacionalidad
		{
			get
			{
				if (m_IsValidNacionalidad == false)
				{
				     throw new LtInvalidStateException("The Property Nacionalidad is not valid. Set NacionalidadValid = true");
				}
				return this.m_Nacionalidad;
			}
			set
			{
				// Checked against restriction 1 before Preserve; the attribute allows 1 to 3
				// characters.
				CheckElementRestriction(1, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidNacionalidad = true;
				m_Nacionalidad = value;
			}
		}
		public bool IsValidNacionalidad
		{
			get
			{
				return m_IsValidNacionalidad;
			}
			set
			{
				// Same sequence as IsValidNumId, with Nacionalidad reset to "" directly in its
				// field rather than through its setter.
				if (value != m_IsValidNacionalidad)
				{
					m_Nacionalidad = "";
					m_IsValidNacionalidad = value;
				}
			}
		}

		public override string Namespace
		{
			get { return @"http://www.sii.cl/SiiDte"; }
		}

		public override XmlObjectBase GetBase()
		{
			return this;
		}
	}
}
