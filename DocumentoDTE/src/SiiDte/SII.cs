/*
 * Classes that map an XML element in the SiiDte namespace and its nested key choice to objects
 * that the Liquid XML runtime reads and writes. DA keeps one field per child element, and the
 * element-info attribute on each property gives the runtime that element's name, namespace,
 * conversion and restrictions. String and numeric setters check each value before storing it. DA's
 * DA_Choice property holds a DA_Choice, which holds at most one of RSAPK or DSAPK and records
 * which one is set. Clone copies the whole tree, so edits to a copy leave the source untouched.
 */
using System;
using System.Xml.Serialization;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;
using DocumentoDTE;
namespace DocumentoDTE.SiiDte
{
	/// <summary>
	/// The XmlObjectInfo attribute marks DA as a sequence element, so its children are written in
	/// the order the properties are declared.
	/// </summary>
	[XmlObjectInfo( XmlElementGroupType.SeqChoice, XmlElementType.Seq, "DA", "http://www.sii.cl/SiiDte", false, false, ConversionType.Binary, null, false)]
	public class DA : XmlCommonBase
	{
		protected string m_RE;
		protected string m_RS;
		protected Enumerations.DTEType m_TD;
		protected RNG m_RNG;
		protected XmlDateTime m_FA;
		protected DA_Choice m_DA_Choice;
		protected long m_IDK;
		
		///<summary>
		/// Default constructor
		/// </summary>
		public DA() : base()
		{
			_elementName="DA";
			// Both constructors set _elementName before Init, so the element name is in place
			// before the child objects are built.
			Init();
		}

		///<summary>
		/// Overloaded constructor to use a custom element name
		/// </summary>
		public DA(string elementName) : base()
		{
			_elementName=elementName;
			Init();
		}

		///<summary	>
		/// Initialises all element and attributes
		/// </summary>
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0; 	// prevents derived classes from registering with root element (for hybrid classes only). Reset to zero in SoapEnvelope.
			m_RE = "";
			m_RS = "";
			// Unlike the setters, Init stores these defaults without any restriction check, so RE
			// and RS start empty even though the RE pattern and the RS minimum length would reject
			// an empty string.
			m_TD = Enumerations.DTEType.n33;
			m_RNG = new RNG ("RNG");
			m_FA = new LiquidTechnologies.Runtime.Net20.XmlDateTime(XmlDateTime.DateType.Date);
			m_DA_Choice = new DA_Choice ("DA_Choice");
			m_IDK = 0;
		}

		///<summary>
		/// Clone this instance
		/// </summary>
		public override object Clone()
		{
			// The new instance runs Init, and each of its fields is then overwritten; RNG and
			// DA_Choice are cloned deeply so the copy shares no child objects.
			DA m = new DA(_elementName);
			m.m_RE = m_RE;
			m.m_RS = m_RS;
			m.m_TD = m_TD;
			m.m_RNG = m_RNG == null ? null : (RNG)m_RNG.Clone();
			// No null check is needed because Init creates m_FA and the FA setter writes into that
			// object instead of replacing it.
			m.m_FA = (XmlDateTime)this.m_FA.Clone();
			m.m_DA_Choice = m_DA_Choice == null ? null : (DA_Choice)m_DA_Choice.Clone();
			m.m_IDK = m_IDK;
			return m;
		}
		protected override string TargetNamespace { get { return "http://www.sii.cl/SiiDte"; } }

		/// <summary>
		/// The pattern requires digits, a hyphen and one digit or K, in 3 to 10 characters; for
		/// example, "76-5" passes with length 4.
		/// </summary>
		[ElementInfoSeqPrimMnd("RE", "http://www.sii.cl/SiiDte" , null, ConversionType.Kcdv, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
		public string RE
		{
			get	{ return m_RE;	}
			set	{
				value = WhitespaceUtils.Preserve(value);
				// The restriction index appears to follow element order: RE is 0, RS is 1, FA is 4
				// and IDK is 6.
				CheckElementRestriction(0, value);
                m_RE = value;
			}
		}

		/// <summary>
		/// RS accepts any text from 1 to 40 characters, with whitespace kept as given.
		/// </summary>
		[ElementInfoSeqPrimMnd("RS", "http://www.sii.cl/SiiDte" , null, ConversionType.Kcdv, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "40", "", "", "", "", "-1")]
		public string RS
		{
			get	{ return m_RS;	}
			set	{
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(1, value);
                m_RS = value;
			}
		}

		/// <summary>
		/// TD is converted to and from text through Enumerations.DTETypeFromString and
		/// DTETypeToString, and its setter does no extra checking.
		/// </summary>
		[ElementInfoSeqEnumMnd("TD", "http://www.sii.cl/SiiDte" , null, typeof(DocumentoDTE.EnvioDTE_v10Lib.Enumerations), "DTETypeFromString", "DTETypeToString")]
		public Enumerations.DTEType TD
		{
			get	{ return m_TD;	}
			set	{ m_TD = value;	}
		}

		[ElementInfoSeqClsMnd("RNG", "http://www.sii.cl/SiiDte" , XmlObjectBase.XmlElementType.Seq, typeof(RNG), true)]
		public RNG RNG
		{
			get	{ return m_RNG; }
			set	{
				// A null RNG goes through Throw_IfPropertyIsNull before any assignment.
				Throw_IfPropertyIsNull(value, "RNG");
				if (value !=null) SetElementName(value, "RNG");
                m_RNG = value;
			}
		}

		/// <summary>
		/// FA is limited to dates from 2000-01-01 through 2050-12-31.
		/// </summary>
		[ElementInfoSeqPrimMnd("FA", "http://www.sii.cl/SiiDte" , null, ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public XmlDateTime FA
		{
			get	{ return m_FA;	}
			set	{
				CheckElementRestriction(4, value);
				// The value is copied into the existing m_FA, keeping its Date type, so the
				// caller's object is never stored.
				m_FA.SetDateTime(value, m_FA.Type);
			}
		}

		/// <summary>
		/// The empty namespace and ChoiceItem type make the runtime treat DA_Choice as an inline
		/// choice, not a separate wrapped element.
		/// </summary>
		[ElementInfoSeqClsMnd("DA_Choice", "", XmlObjectBase.XmlElementType.ChoiceItem, typeof(DA_Choice), false)]
		public DA_Choice DA_Choice
		{
			get	{ return m_DA_Choice; }
			set	{
				Throw_IfPropertyIsNull(value, "DA_Choice");
                m_DA_Choice = value;
			}
		}

		[ElementInfoSeqPrimMnd("IDK", "http://www.sii.cl/SiiDte" , null, ConversionType.Int64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public long IDK
		{
			get	{ return (m_IDK);	}
			set	{
				CheckElementRestriction(6, value);
                m_IDK = value;
			}
		}
        public override string Namespace
        {
            get { return "http://www.sii.cl/SiiDte"; }
        }

        public override XmlObjectBase GetBase()
        {
            return this;
        }        
	}

	/// <summary>
	/// Only one of RSAPK or DSAPK should be set at a time, and _validElement names the one that is.
	/// </summary>
	[XmlObjectInfo( XmlElementGroupType.Choice, XmlElementType.ChoiceItem, "DA_Choice", "http://www.sii.cl/SiiDte" , false, false, ConversionType.Binary, null, false)]
	public class DA_Choice : XmlCommonBase
	{
		protected RSAPK m_RSAPK;
		protected DSAPK m_DSAPK;
		
		protected string _validElement;
		
		///<summary>
		/// Default constructor
		/// </summary>
		public DA_Choice() : base()
		{
			_elementName="DA_Choice";
			Init();
		}

		///<summary>
		/// Overloaded constructor to use a custom element name
		/// </summary>
		public DA_Choice(string elementName) : base()
		{
			_elementName=elementName;
			Init();
		}

		///<summary	>
		/// Initialises all element and attributes
		/// </summary>
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0; 	// prevents derived classes from registering with root element (for hybrid classes only). Reset to zero in SoapEnvelope.
			m_RSAPK = null;
			m_DSAPK = null;
			_validElement="";
		}

		/// <summary>
		/// Every setter calls this first, so assigning one option clears the other.
		/// </summary>
		protected void ClearChoice(string selectedElement)
		{
			m_RSAPK = null;
			m_DSAPK = null;
			_validElement = selectedElement;
		}

		///<summary>
		/// Clone this instance
		/// </summary>
		public override object Clone()
		{
			DA_Choice m = new DA_Choice(_elementName);
			m.m_RSAPK = null;
			// _validElement is copied as well, so the clone reports the same selected element.
			if (m_RSAPK != null) m.m_RSAPK = (RSAPK)m_RSAPK.Clone();
			m.m_DSAPK = null;
			if (m_DSAPK != null) m.m_DSAPK = (DSAPK)m_DSAPK.Clone();
			m._validElement = _validElement;
			return m;
		}
		protected override string TargetNamespace { get { return "http://www.sii.cl/SiiDte"; } }

		[ElementInfoChoiceClsOpt("RSAPK", "http://www.sii.cl/SiiDte" , XmlObjectBase.XmlElementType.Seq, typeof(RSAPK))]
		public RSAPK RSAPK
		{
			get	{ return (m_RSAPK);	}
			set	{
				// Setting RSAPK and then DSAPK leaves RSAPK null and the selection "DSAPK";
				// setting either to null leaves both null and the selection "".
				ClearChoice(value == null ? "" : "RSAPK" );
				if (value != null) SetElementName(value, "RSAPK");
                m_RSAPK = value;
			}
		}

		[ElementInfoChoiceClsOpt("DSAPK", "http://www.sii.cl/SiiDte" , XmlObjectBase.XmlElementType.Seq, typeof(DSAPK))]
		public DSAPK DSAPK
		{
			get	{ return (m_DSAPK);	}
			set	{
				ClearChoice(value == null ? "" : "DSAPK" );
				if (value != null) SetElementName(value, "DSAPK");
                m_DSAPK = value;
			}
		}

		/// <summary>
		/// This returns "" when neither key is set.
		/// </summary>
		public string ChoiceSelectedElement
		{
			get	{ return (_validElement);	}
		}
        public override string Namespace
        {
            get { return "http://www.sii.cl/SiiDte"; }
        }

        public override XmlObjectBase GetBase()
        {
            return this;
        }

	}

}
