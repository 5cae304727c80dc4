/*
 * Has the same shape as ImptoReten and is written under the same ImptoReten element name. It
 * differs only in the values its attributes list: the rate's upper value is 999.99, and the amount
 * has no listed value. The type code is mandatory. The rate is optional, behind a validity flag
 * that its setter raises and its getter requires. Every setter checks its value by element
 * position before storing it. Clone copies each field into a fresh instance that keeps the element
 * name.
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
	public class ImptoRetenA : XmlCommonBase
	{

		protected Enumerations.ImpAdicDTEType m_TipoImp;
		protected Boolean m_IsValidTasaImp;
		protected Decimal m_TasaImp;
		protected BigInteger m_MontoImp;

		public ImptoRetenA() : base()
		{
			// The default element name is ImptoReten rather than the class name, so this class and
			// ImptoReten write the same tag.
			this._elementName = "ImptoReten";
			Init();
		}

		public ImptoRetenA(String elementName) : base()
		{
			this._elementName = elementName;
			Init();
		}

		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
            // initalize the member variables     
			m_TipoImp = Enumerations.ImpAdicDTEType.n14;
			// The rate and its flag are cleared together, so a fresh object reports no rate at all
			// instead of a rate of zero.
			m_TasaImp = 0;
			m_IsValidTasaImp = false;
			m_MontoImp = 0;
		}

		public override Object Clone()
		{
			// Init runs inside this constructor, and the copied fields then replace its defaults.
			ImptoRetenA NewThis = new ImptoRetenA(this._elementName);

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
			"", "-1", "-1", "0.01", "999.99", "", "", "-1")]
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
                // Position 1 in the sequence. The check runs before the flag is raised, so a
                // refused value leaves both the flag and the old rate as they were.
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
					// The reset writes the field directly and leaves the flag alone; the next line
					// then stores the requested state.
					this.m_TasaImp = 0;
					this.m_IsValidTasaImp = value; 
				}
			}
		}

        /// MontoImp
        [ElementInfoSeqPrimMnd("MontoImp", "http://www.sii.cl/SiiDte", null,
			Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse,
			"", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger MontoImp
		{
			get { return m_MontoImp; }
			set 
			{ 
                // Position 2 in the sequence. CheckElementRestriction runs before the field is
                // written, so a refused value leaves the previous amount in place.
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
