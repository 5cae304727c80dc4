/*
 * Models a DA record as a sequence: RE and RS text, a TD code from LIQType, an RNGA object, an FA
 * date, a DA0_Choice key choice and an IDK number. Init gives every field a non-null default, so a
 * new record can be read before it is filled. Setters check input through CheckElementRestriction,
 * passing the element's position in the sequence, from RE at 0 to IDK at 6. Clone builds a fresh
 * DAA under the same element name and deep-copies the nested objects.
 */
using System;
using DocumentoDTE.SiiDte;
using System.Xml.Serialization;
using LiquidTechnologies.Runtime.Net20;
using Utiles = DocumentoDTE.EnvioDTE_v10Lib.Utiles;

namespace DocumentoDTE.SiiDte
{
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "DA", "http://www.sii.cl/SiiDte", false, false, Conversions.ConversionType.None, null, false)]
	public class DAA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
	{
		#region Constructor

		public DAA()
		{
			_elementName = "DA";
			Init();
		}

		public DAA(string elementName)
		{
			_elementName = elementName;
			Init();
		}

		/// <summary>
		/// Creates the child objects here so that RNG, FA and the choice are never null on a fresh
		/// record. It also resets the shared static registration indicator on every construction.
		/// </summary>
		protected override void Init()
		{
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;			
			m_RE = "";
			m_RS = "";
			m_TD = Enumerations.LIQType.n43;
			m_RNG = new RNGA("RNG");
			m_FA = new XmlDateTime(XmlDateTime.DateType.Date);
			m_DA0_Choice = new DA0_Choice("DA0_Choice");
			m_IDK = 0;

		}

		#endregion

		#region Public properties

		/// <summary>
		/// The attribute lists a pattern of digits, then a hyphen, then a final digit or K. Index 0
		/// passed below selects this element's restriction.
		/// </summary>
		[ElementInfoSeqPrimMnd("RE", "http://www.sii.cl/SiiDte",  null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, "[0-9]+-([0-9]|K)", "3", "10", "", "","", "", "-1")]
		public string RE
		{
			set
			{
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(0,  value);
				m_RE = value;
			}
			get{ return m_RE; }
		}


		[ElementInfoSeqPrimMnd("RS", "http://www.sii.cl/SiiDte",  null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "1", "40", "", "","", "", "-1")]
		public string RS
		{
			set
			{
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(1,  value);
				m_RS = value;
			}
			get{ return m_RS; }
		}


		/// <summary>
		/// TD has no restriction check, so any LIQType value is stored. The attribute names the
		/// methods used to convert it to and from text.
		/// </summary>
		[ElementInfoSeqEnumMnd("TD", "http://www.sii.cl/SiiDte",  null, typeof(Enumerations), "LIQTypeFromString", "LIQTypeToString")]
		public Enumerations.LIQType TD
		{
			set{ m_TD = value; }
			get{ return m_TD; }
		}


		[ElementInfoSeqClsMnd("RNG", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element,  typeof(RNGA), true)]
		public RNGA RNG
		{
			set
			{
				// The value is renamed to RNG after the null check, so an object built under
				// another name is written as RNG.
				Throw_IfPropertyIsNull(value, "RNG");
				if (value != null)
				SetElementName(value, "RNG");
				m_RNG = value;
			}
			get{ return m_RNG; }
		}


		[ElementInfoSeqPrimMnd("FA", "http://www.sii.cl/SiiDte",  null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "2000-01-01", "2050-12-31","", "", "-1")]
		public XmlDateTime FA
		{
			// The value is copied into the existing m_FA with its Date type. Later changes to the
			// caller's object do not reach this record, and m_FA is never replaced.
			set
			{
				CheckElementRestriction(4,  value);
				m_FA.SetDateTime(value, m_FA.Type);
			}
			get{ return m_FA; }
		}


		[ElementInfoSeqClsMnd("DA0_Choice", "", XmlObjectBase.XmlElementType.PseudoElement,  typeof(DA0_Choice), false)]
		public DA0_Choice DA0_Choice
		{
			set
			{
				// Unlike RNG, the choice is not renamed. The attribute marks it as a pseudo
				// element with an empty namespace.
				Throw_IfPropertyIsNull(value, "DA0_Choice");
				m_DA0_Choice = value;
			}
			get{ return m_DA0_Choice; }
		}


		[ElementInfoSeqPrimMnd("IDK", "http://www.sii.cl/SiiDte",  null, Conversions.ConversionType.Long, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "","","", "", "-1")]
		public long IDK
		{
			set
			{
				CheckElementRestriction(6,  value);
				m_IDK = value;
			}
			get{ return m_IDK; }
		}

		#endregion

		#region Virtual properties

		public override string Namespace
		{
			get{ return "http://www.sii.cl/SiiDte";}
		}

		protected override string TargetNamespace
		{
			get { return "http://www.sii.cl/SiiDte";}
		}

		#endregion

		#region Clone

		public override object Clone()
		{
			DAA c = new DAA(_elementName);
			c.m_RE = m_RE;
			c.m_RS = m_RS;
			c.m_TD = m_TD;
			c.m_RNG = null;
			if (m_RNG != null)
				c.m_RNG = (RNGA) m_RNG.Clone();
			// FA is cloned without a null check because Init creates it and its setter only copies
			// into it.
			c.m_FA = (XmlDateTime) m_FA.Clone();
			c.m_DA0_Choice = null;
			if (m_DA0_Choice != null)
				c.m_DA0_Choice = (DA0_Choice) m_DA0_Choice.Clone();
			c.m_IDK = m_IDK;
			return c;
		}

		#endregion

		#region Non public members

		public override XmlObjectBase GetBase()
		{
			return this;
		}

		protected string m_RE;

		protected string m_RS;

		protected Enumerations.LIQType m_TD;

		protected RNGA m_RNG;

		protected XmlDateTime m_FA;

		protected DA0_Choice m_DA0_Choice;

		protected long m_IDK;

		#endregion
	}
}
