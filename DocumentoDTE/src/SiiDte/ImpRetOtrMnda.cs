/*
 * Holds one tax entry in another currency: a tax type code, an optional rate and a mandatory
 * amount, tied by attributes to the ImpRetOtrMnda element in the SiiDte namespace. Both
 * constructors run Init, so a new object starts with the type at n14, the rate marked absent and
 * the amount at zero. A validity flag guards the rate. Reading the rate while the flag is false
 * throws, and assigning a rate raises the flag. Each setter passes its value and the element's
 * place in the sequence to CheckElementRestriction before anything is stored. Clone builds a new
 * instance with the same element name and copies every field, including the flag.
 */
using System;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;
using DocumentoDTE.SiiDte;

namespace DocumentoDTE.SiiDte
{
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,
		XmlObjectBase.XmlElementType.Element,
		"ImpRetOtrMnda", "http://www.sii.cl/SiiDte", true, false,
		Conversions.ConversionType.None, null, false)]
	public class ImpRetOtrMnda : XmlCommonBase
	{

		protected Enumerations.ImpAdicDTEType m_TipoImpOtrMnda;
		/// <summary>
		/// Tells whether the optional rate is present. It is false after Init and set to true by
		/// any assignment to TasaImpOtrMnda.
		/// </summary>
		protected Boolean m_IsValidTasaImpOtrMnda;
		protected Decimal m_TasaImpOtrMnda;
		protected Decimal m_VlrImpOtrMnda;

		public ImpRetOtrMnda() : base()
		{
			this._elementName = "ImpRetOtrMnda";
			Init();
		}

		public ImpRetOtrMnda(String elementName) : base()
		{
			// Lets this type be written under another element name. Clone uses this constructor so
			// the copy keeps the source's name.
			this._elementName = elementName;
			Init();
		}

		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
            // initalize the member variables     
			m_TipoImpOtrMnda = Enumerations.ImpAdicDTEType.n14;
			m_TasaImpOtrMnda = 0;
			m_IsValidTasaImpOtrMnda = false;
			m_VlrImpOtrMnda = 0;
		}

		public override Object Clone()
		{
			// The constructor has already run Init, so each assignment below overwrites a default.
			ImpRetOtrMnda NewThis = new ImpRetOtrMnda(this._elementName);

			NewThis.m_TipoImpOtrMnda = m_TipoImpOtrMnda;
			NewThis.m_TasaImpOtrMnda = m_TasaImpOtrMnda;
			NewThis.m_IsValidTasaImpOtrMnda = m_IsValidTasaImpOtrMnda;
			NewThis.m_VlrImpOtrMnda = m_VlrImpOtrMnda;
			return NewThis;
		}

		protected override String TargetNamespace
		{
			get
			{
                return "http://www.sii.cl/SiiDte";
			}
		}

		/// TipoImpOtrMnda
		[ElementInfoSeqEnumMnd("TipoImpOtrMnda", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "ImpAdicDTETypeFromString", "ImpAdicDTETypeToString")]
		public Enumerations.ImpAdicDTEType TipoImpOtrMnda
		{
			get { return m_TipoImpOtrMnda; }
			set { this.m_TipoImpOtrMnda= value; }
		}

		/// TasaImpOtrMnda
		[ElementInfoSeqPrimOpt("TasaImpOtrMnda", "http://www.sii.cl/SiiDte", "IsValidTasaImpOtrMnda", null,
			Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse,
			"", "-1", "-1", "0.01", "999.99", "", "", "-1")]
		public Decimal TasaImpOtrMnda
		{
			get 
			{
				if(!m_IsValidTasaImpOtrMnda) 
					throw new LtInvalidStateException("The Property TasaImpOtrMnda is not valid. Set TasaImpOtrMndaValid = true"); 
				return m_TasaImpOtrMnda; 
			}
			set 
			{ 
                // Index 1 is this element's place in the sequence (TipoImpOtrMnda is 0 and
                // VlrImpOtrMnda is 2). The attribute lists 0.01 and 999.99 for it. The check runs
                // before the flag or the field changes.
                CheckElementRestriction(1, value);
				m_IsValidTasaImpOtrMnda = true;
				this.m_TasaImpOtrMnda= value; 
			}
        }

		public Boolean IsValidTasaImpOtrMnda
		{
			get 
			{	return m_IsValidTasaImpOtrMnda;	}
			set 
			{	
				if(value != m_IsValidTasaImpOtrMnda)
				{
					// Writing the field directly runs no check and leaves the flag alone, so the
					// requested flag value written next is the value that stays. Nothing happens
					// when the flag already matches.
					this.m_TasaImpOtrMnda = 0;
					this.m_IsValidTasaImpOtrMnda = value; 
				}
			}
		}

        /// VlrImpOtrMnda
        [ElementInfoSeqPrimMnd("VlrImpOtrMnda", "http://www.sii.cl/SiiDte", null,
			Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse,
			"", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
        public Decimal VlrImpOtrMnda
		{
			get { return m_VlrImpOtrMnda; }
			set 
			{ 
                // Unlike the rate, the amount has no validity flag. It always takes part and
                // starts at zero.
                CheckElementRestriction(2, value);
				this.m_VlrImpOtrMnda= value; }
		}

		public override String Namespace
		{
			get {return "http://www.sii.cl/SiiDte" ;}
		}

		public override XmlObjectBase GetBase()
		{
			return (XmlObjectBase)this; 
		}
	}
}
