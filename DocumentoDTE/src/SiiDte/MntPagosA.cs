/*
 * Matches MntPagos member for member: it has the same fields, the same listed limits and the same
 * MntPagos element name, and differs only in its class type. The payment date and amount are
 * mandatory. The description is optional and guarded by a flag that reading requires and assigning
 * raises. Each setter checks its value by element position before storing it. The date lives in
 * one XmlDateTime that the setter copies into, and Clone gives the copy its own clone of that
 * object together with the remaining fields.
 */
using System;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;
using DocumentoDTE.SiiDte;

namespace DocumentoDTE.SiiDte
{
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,
		XmlObjectBase.XmlElementType.Element,
		"MntPagos", "http://www.sii.cl/SiiDte", true, false,
		Conversions.ConversionType.None, null, false)]
	public class MntPagosA : XmlCommonBase
	{

		protected XmlDateTime m_FchPago;
		protected BigInteger m_MntPago;
		/// <summary>
		/// Starts false. Assigning GlosaPagos raises it, and clearing it through IsValidGlosaPagos
		/// lowers it.
		/// </summary>
		protected Boolean m_IsValidGlosaPagos;
		protected String m_GlosaPagos; /* maxLength = 40 */

		public MntPagosA() : base()
		{
			// Defaults to the MntPagos element name, the same tag that MntPagos writes.
			this._elementName = "MntPagos";
			Init();
		}

		public MntPagosA(String elementName) : base()
		{
			this._elementName = elementName;
			Init();
		}

		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
            // initalize the member variables     
            m_FchPago = new XmlDateTime(XmlDateTime.DateType.Date);
			m_MntPago = 0;
			m_GlosaPagos = "";
			m_IsValidGlosaPagos = false;
		}

		public override Object Clone()
		{
			MntPagosA NewThis = new MntPagosA(this._elementName);

            // Cloning gives the copy a separate date object, so a later FchPago assignment on one
            // instance leaves the other unchanged.
            NewThis.m_FchPago = (XmlDateTime)m_FchPago.Clone();
			NewThis.m_MntPago = m_MntPago;
			NewThis.m_GlosaPagos = m_GlosaPagos;
			NewThis.m_IsValidGlosaPagos = m_IsValidGlosaPagos;
			return NewThis;
		}

		protected override String TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}

		/// FchPago
        [ElementInfoSeqPrimMnd("FchPago", "http://www.sii.cl/SiiDte", null,
			Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse,
			"", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
        public XmlDateTime FchPago
		{
			get { return m_FchPago; }
			set 
			{ 
                // Position 0. The attribute lists 2000-01-01 and 2050-12-31, and the check runs
                // before anything is copied into the stored date.
                CheckElementRestriction(0, value);
			    m_FchPago.SetDateTime((XmlDateTime) value, m_FchPago.Type);
            }
		}

		/// MntPago
        [ElementInfoSeqPrimMnd("MntPago", "http://www.sii.cl/SiiDte", null,
			Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse,
			"", "-1", "-1", "0", "", "", "", "-1")]
        public BigInteger MntPago
		{
			get { return m_MntPago; }
			set 
			{ 
                // Position 1. The attribute lists 0 for the amount.
                CheckElementRestriction(1, value);
				this.m_MntPago= value; }
		}

		/// GlosaPagos
		[ElementInfoSeqPrimOpt("GlosaPagos", "http://www.sii.cl/SiiDte", "IsValidGlosaPagos", null,
			Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve,
			"", "-1", "40", "", "", "", "", "-1")]
		public String GlosaPagos
		{
			get 
			{
				if(!m_IsValidGlosaPagos) 
					throw new LtInvalidStateException("The Property GlosaPagos is not valid. Set GlosaPagosValid = true"); 
				return m_GlosaPagos; 
			}
			set 
			{ 
                // Position 2. The value is checked as given, then stored unchanged by Preserve,
                // and only then is the flag raised.
                CheckElementRestriction(2, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidGlosaPagos = true;
				this.m_GlosaPagos= value; 
			}
        }

		public Boolean IsValidGlosaPagos
		{
			get 
			{	return m_IsValidGlosaPagos;	}
			set 
			{	
				if(value != m_IsValidGlosaPagos)
				{
					// The setter call raises the flag, so the next line overwrites it with the
					// requested value.
					this.GlosaPagos = "";
					this.m_IsValidGlosaPagos = value; 
				}
			}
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
