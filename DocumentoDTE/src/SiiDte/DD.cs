/*
 * Holds the DD record: RE, TD, F, FE, RR, RSR, MNT, IT1, a nested CAF object and a TSTED
 * timestamp, in that sequence order. Init fills every field with a non-null default, so a new DD
 * can be read or cloned before it is populated. Most setters pass their value through
 * CheckElementRestriction with the element's sequence position, from RE at 0 to TSTED at 9. TD is
 * stored without a check, and CAF is only null-checked and renamed. Clone makes a new DD under the
 * same element name and deep-copies CAF and both dates.
 */
using System;
using DocumentoDTE.SiiDte;
using System.Xml.Serialization;
using LiquidTechnologies.Runtime.Net20;
using Utiles = DocumentoDTE.EnvioDTE_v10Lib.Utiles;

namespace DocumentoDTE.SiiDte
{
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "DD", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class DD : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
	{
		#region Constructor

		public DD()
		{
			_elementName = "DD";
			Init();
		}

		public DD(string elementName)
		{
			_elementName = elementName;
			Init();
		}

		/// <summary>
		/// FE is created as a date-only value and TSTED as a full date-time. The setters keep these
		/// types, so each field stays in its format. The shared static registration indicator is
		/// reset here on every construction.
		/// </summary>
		protected override void Init()
		{
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;			
			m_RE = "";
			m_TD = Enumerations.DTEType.n33;
			m_F = 0;
			m_FE = new XmlDateTime(XmlDateTime.DateType.Date);
			m_RR = "";
			m_RSR = "";
			m_MNT = 0;
			m_IT1 = "";
			m_CAF = new CAF("CAF");
			m_TSTED = new XmlDateTime(XmlDateTime.DateType.DateTime);

		}

		#endregion

		#region Public properties

        /// <summary>
        /// RE and RR carry the same attribute pattern of digits, a hyphen and a final digit or K.
        /// Indexes 0 and 4 pick their restrictions.
        /// </summary>
        [ElementInfoSeqPrimMnd("RE", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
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


        [ElementInfoSeqEnumMnd("TD", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "DTETypeFromString", "DTETypeToString")]
		public Enumerations.DTEType TD
		{
			set{ m_TD = value; }
			get{ return m_TD; }
		}


        /// <summary>
        /// The attribute gives 1 as the minimum for F, in the slot where FE lists its earliest
        /// date. Index 2 selects this restriction.
        /// </summary>
        [ElementInfoSeqPrimMnd("F", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.BigInteger, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "1", "", "", "", "-1")]
		public BigInteger F
		{
			set
			{
				CheckElementRestriction(2,  value);
				m_F = value;
			}
			get{ return m_F; }
		}


        [ElementInfoSeqPrimMnd("FE", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public XmlDateTime FE
		{
			set
			{
				// The value is copied into m_FE with its Date type instead of being stored by
				// reference, so m_FE is never replaced or shared.
				CheckElementRestriction(3,  value);
				m_FE.SetDateTime(value, m_FE.Type);
			}
			get{ return m_FE; }
		}


        [ElementInfoSeqPrimMnd("RR", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
		public string RR
		{
			set
			{
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(4,  value);
				m_RR = value;
			}
			get{ return m_RR; }
		}


        [ElementInfoSeqPrimMnd("RSR", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "1", "40", "", "", "", "", "-1")]
		public string RSR
		{
			set
			{
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(5,  value);
				m_RSR = value;
			}
			get{ return m_RSR; }
		}


        /// <summary>
        /// MNT is a ulong, so it cannot hold a negative value. Its attribute lists no bounds.
        /// </summary>
        [ElementInfoSeqPrimMnd("MNT", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Ulong, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "","", "", "", "-1")]
		public ulong MNT
		{
			set
			{
				CheckElementRestriction(6,  value);
				m_MNT = value;
			}
			get{ return m_MNT; }
		}


        [ElementInfoSeqPrimMnd("IT1", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "1", "40", "", "", "", "", "-1")]
		public string IT1
		{
			set
			{
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(7,  value);
				m_IT1 = value;
			}
			get{ return m_IT1; }
		}


        [ElementInfoSeqClsMnd("CAF", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(CAF), true)]
		public CAF CAF
		{
			set
			{
				// After the null check, the value is renamed to CAF so it is written under that
				// element whatever name it was built with.
				Throw_IfPropertyIsNull(value, "CAF");
				if (value != null)
				SetElementName(value, "CAF");
				m_CAF = value;
			}
			get{ return m_CAF; }
		}


        [ElementInfoSeqPrimMnd("TSTED", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.DateTime, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "2000-01-01T00:00:00", "2050-12-31T23:59:59", "", "", "-1")]
		public XmlDateTime TSTED
		{
			set
			{
				// Index 9 skips 8 because CAF holds position 8 and has no restriction check. The
				// attribute bounds run from 2000-01-01T00:00:00 to 2050-12-31T23:59:59.
				CheckElementRestriction(9,  value);
				// Copying keeps m_TSTED as a DateTime-typed value, time of day included.
				m_TSTED.SetDateTime(value, m_TSTED.Type);
			}
			get{ return m_TSTED; }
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
			DD c = new DD(_elementName);
			c.m_RE = m_RE;
			c.m_TD = m_TD;
			// F is assigned rather than cloned, while the XmlDateTime fields and CAF get their own
			// copies.
			c.m_F = m_F;
			c.m_FE = (XmlDateTime) m_FE.Clone();
			c.m_RR = m_RR;
			c.m_RSR = m_RSR;
			c.m_MNT = m_MNT;
			c.m_IT1 = m_IT1;
			c.m_CAF = null;
			if (m_CAF != null)
				c.m_CAF = (CAF) m_CAF.Clone();
			// TSTED and FE need no null check because Init creates them and their setters only
			// copy into them.
			c.m_TSTED = (XmlDateTime) m_TSTED.Clone();
			return c;
		}

		#endregion

		#region Non public members

		public override XmlObjectBase GetBase()
		{
			return this;
		}

		protected string m_RE;

		protected Enumerations.DTEType m_TD;

		protected BigInteger m_F;

		protected XmlDateTime m_FE;

		protected string m_RR;

		protected string m_RSR;

		protected ulong m_MNT;

		protected string m_IT1;

		protected CAF m_CAF;

		protected XmlDateTime m_TSTED;

		#endregion
	}
}
