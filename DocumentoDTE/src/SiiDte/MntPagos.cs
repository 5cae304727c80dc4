/*
 * Holds one payment: a mandatory date, a mandatory whole-number amount and an optional
 * description, tied to the MntPagos element. Init creates a date-only XmlDateTime, sets the amount
 * to zero and marks the description absent. A validity flag guards the description: its setter
 * raises the flag and its getter requires it. Every setter checks the value against the attribute
 * by element position before storing it. The date setter writes into the existing XmlDateTime, and
 * Clone clones that object while copying the other fields, so an original and its copy never share
 * a date.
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
	public class MntPagos : XmlCommonBase
	{

		protected XmlDateTime m_FchPago;
		protected BigInteger m_MntPago;
		/// <summary>
		/// False until GlosaPagos is assigned. While it is false, reading GlosaPagos throws
		/// LtInvalidStateException.
		/// </summary>
		protected Boolean m_IsValidGlosaPagos;
		protected String m_GlosaPagos; /* maxLength = 40 */

		public MntPagos() : base()
		{
			this._elementName = "MntPagos";
			Init();
		}

		public MntPagos(String elementName) : base()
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
			MntPagos NewThis = new MntPagos(this._elementName);

            // Cloned rather than copied by reference, because the FchPago setter changes this
            // object in place.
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
                // Index 0, the first element. The attribute lists 2000-01-01 and 2050-12-31 for
                // it.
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
                // The attribute lists 0 for the amount, where MontoImp in ImptoReten lists 1.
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
                // The check sees the raw value. Preserve leaves whitespace as given, so spaces
                // count toward the 40 characters the attribute lists.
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
					// The property setter raises the flag, so the requested flag value is written
					// after it. Nothing happens when the flag already matches.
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
