/*
 * Holds one retained tax line: a type code, an optional rate guarded by a validity flag, and a
 * mandatory whole-number amount, tied to the ImptoReten element. Init sets defaults and leaves the
 * rate absent, so TasaImp throws until it or its flag is set. Each setter passes the value and
 * the element's place in the sequence to CheckElementRestriction before storing it. Clone copies
 * all fields, including the flag, into a new instance with the same element name.
 */
using System;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;
using DocumentoDTE.SiiDte;

namespace DocumentoDTE.SiiDte
{
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,
		XmlObjectBase.XmlElementType.Element,
		"ImptoReten", "http://www.sii.cl/SiiDte", true, false,
		Conversions.ConversionType.None, null, false)]
	public class ImptoReten : XmlCommonBase
	{

		protected Enumerations.ImpAdicDTEType m_TipoImp;
		/// <summary>
		/// False until TasaImp is assigned or the flag is set true. The getter throws while it is false.
		/// </summary>
		protected Boolean m_IsValidTasaImp;
		protected Decimal m_TasaImp;
		protected BigInteger m_MontoImp;

		public ImptoReten() : base()
		{
			this._elementName = "ImptoReten";
			Init();
		}

		public ImptoReten(String elementName) : base()
		{
			this._elementName = elementName;
			Init();
		}

		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
            // initalize the member variables     
			m_TipoImp = Enumerations.ImpAdicDTEType.n14;
			m_TasaImp = 0;
			m_IsValidTasaImp = false;
			m_MontoImp = 0;
		}

		public override Object Clone()
		{
			// Passes the current element name so that a copy of a renamed instance keeps that
			// name.
			ImptoReten NewThis = new ImptoReten(this._elementName);

			NewThis.m_TipoImp = m_TipoImp;
			NewThis.m_TasaImp = m_TasaImp;
			NewThis.m_IsValidTasaImp = m_IsValidTasaImp;
			NewThis.m_MontoImp = m_MontoImp;
			return NewThis;
		}

		protected override String TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}

		/// TipoImp
		[ElementInfoSeqEnumMnd("TipoImp", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "ImpAdicDTETypeFromString", "ImpAdicDTETypeToString")]
		public Enumerations.ImpAdicDTEType TipoImp
		{
			get { return m_TipoImp; }
			set { this.m_TipoImp= value; }
		}

		/// TasaImp
		[ElementInfoSeqPrimOpt("TasaImp", "http://www.sii.cl/SiiDte", "IsValidTasaImp", null,
			Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse,
			"", "-1", "-1", "0.01", "100.00", "", "", "-1")]
		public Decimal TasaImp
		{
			get 
			{
				if(!m_IsValidTasaImp) 
					throw new LtInvalidStateException("The Property TasaImp is not valid. Set TasaImpValid = true"); 
				return m_TasaImp; 
			}
			set 
			{ 
                // Position 1 in the element sequence. The attribute lists 0.01 and 100.00 here,
                // while ImptoRetenA lists 999.99 as the upper value.
                CheckElementRestriction(1, value);
				m_IsValidTasaImp = true;
				this.m_TasaImp= value; 
			}
        }

		public Boolean IsValidTasaImp
		{
			get 
			{	return m_IsValidTasaImp;	}
			set 
			{	
				if(value != m_IsValidTasaImp)
				{
					// The rate is reset in its field, bypassing the checked property setter, and
					// the requested flag value is written afterwards. A repeated request with the
					// same value changes nothing.
					this.m_TasaImp = 0;
					this.m_IsValidTasaImp = value; 
				}
			}
		}

        /// MontoImp
        [ElementInfoSeqPrimMnd("MontoImp", "http://www.sii.cl/SiiDte", null,
			Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse,
			"", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger MontoImp
		{
			get { return m_MontoImp; }
			set 
			{ 
                // Position 2. The attribute lists 1 in the slot where ImptoRetenA lists nothing.
                CheckElementRestriction(2, value);
				this.m_MontoImp= value; }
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
