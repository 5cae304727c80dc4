/*
 * Models a DA record with the same sequence as DAA, but with TD drawn from EXPType and with the
 * RNGB and DA1_Choice types. Init fills every field with a non-null default. Setters check values
 * through CheckElementRestriction, using the element's sequence position: RE 0, RS 1, FA 4, IDK 6.
 * Clone creates a new DAB under the same element name, copying strings and numbers directly and
 * deep-copying RNG, FA and the choice.
 */
using System;
using DocumentoDTE.SiiDte;
using System.Xml.Serialization;
using LiquidTechnologies.Runtime.Net20;
using Utiles = DocumentoDTE.EnvioDTE_v10Lib.Utiles;

namespace DocumentoDTE.SiiDte
{
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "DA", "http://www.sii.cl/SiiDte", false, false, Conversions.ConversionType.None, null, false)]
	public class DAB : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
	{
		#region Constructor

		public DAB()
		{
			_elementName = "DA";
			Init();
		}

		public DAB(string elementName)
		{
			_elementName = elementName;
			Init();
		}

		/// <summary>
		/// Running this from both constructors guarantees non-null RNG, FA and choice objects. It
		/// also resets the shared static registration indicator every time.
		/// </summary>
		protected override void Init()
		{
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;			
			m_RE = "";
			m_RS = "";
			m_TD = Enumerations.EXPType.n110;
			m_RNG = new RNGB("RNG");
			m_FA = new XmlDateTime(XmlDateTime.DateType.Date);
			m_DA1_Choice = new DA1_Choice("DA1_Choice");
			m_IDK = 0;

		}

		#endregion

		#region Public properties

		/// <summary>
		/// The attribute gives a pattern of digits, a hyphen and a final digit or K. Index 0 below
		/// refers to this first element.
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
		/// Any EXPType value is accepted without a restriction check. The attribute names the
		/// methods that convert it to and from text.
		/// </summary>
		[ElementInfoSeqEnumMnd("TD", "http://www.sii.cl/SiiDte",  null, typeof(Enumerations), "EXPTypeFromString", "EXPTypeToString")]
		public Enumerations.EXPType TD
		{
			set{ m_TD = value; }
			get{ return m_TD; }
		}


		[ElementInfoSeqClsMnd("RNG", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element,  typeof(RNGB), true)]
		public RNGB RNG
		{
			set
			{
				// Renaming happens only for a non-null value, so any RNGB instance is written as
				// RNG.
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
			set
			{
				// The date is copied into m_FA while keeping its Date type, so the record never
				// shares the caller's XmlDateTime. The attribute lists 2000-01-01 and 2050-12-31
				// as its bounds.
				CheckElementRestriction(4,  value);
				m_FA.SetDateTime(value, m_FA.Type);
			}
			get{ return m_FA; }
		}


		[ElementInfoSeqClsMnd("DA1_Choice", "", XmlObjectBase.XmlElementType.PseudoElement,  typeof(DA1_Choice), false)]
		public DA1_Choice DA1_Choice
		{
			set
			{
				// The choice keeps its own name because the attribute marks it as a pseudo
				// element.
				Throw_IfPropertyIsNull(value, "DA1_Choice");
				m_DA1_Choice = value;
			}
			get{ return m_DA1_Choice; }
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
			DAB c = new DAB(_elementName);
			c.m_RE = m_RE;
			c.m_RS = m_RS;
			c.m_TD = m_TD;
			c.m_RNG = null;
			if (m_RNG != null)
				c.m_RNG = (RNGB) m_RNG.Clone();
			// m_FA can be cloned unconditionally because Init always creates it and the setter
			// only copies into it.
			c.m_FA = (XmlDateTime) m_FA.Clone();
			c.m_DA1_Choice = null;
			if (m_DA1_Choice != null)
				c.m_DA1_Choice = (DA1_Choice) m_DA1_Choice.Clone();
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

		protected Enumerations.EXPType m_TD;

		protected RNGB m_RNG;

		protected XmlDateTime m_FA;

		protected DA1_Choice m_DA1_Choice;

		protected long m_IDK;

		#endregion
	}
}
