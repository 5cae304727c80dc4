/*
 * Object model for four XML elements in one namespace: each class holds typed fields, and its
 * setters check a value against the rules declared in that property's attribute before storing it.
 * DAA and DAB share the same sequence of fields. They differ only in the enumeration used for TD,
 * the RNG type and the choice type they own. DD holds a longer sequence and owns a CAF. DA0_Choice
 * and DA1_Choice each hold at most one of two key children, and every setter clears the other
 * first; every class builds its defaults in Init from its constructor, and Clone copies child
 * objects through their own Clone.
 */
using System;
using DocumentoDTE.EnvioDTE_v10Lib;
using LiquidTechnologies.Runtime.Net20;
namespace DocumentoDTE.SiiDte


{
	/// <summary>
	/// Holds either an RSAPKA or a DSAPKA, never both, and records which one is set in
	/// _validElement; the attribute marks it as a choice pseudo-element rather than a real element.
	/// </summary>
	[XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.Choice, XmlObjectBase.XmlElementType.PseudoElement, "DA0_Choice", "http://www.sii.cl/SiiDte", false, false, Conversions.ConversionType.None, null, false)]
	public class DA0_Choice : XmlCommonBase
	{
		/// <summary>
		/// After any setter runs, at most one of m_RSAPK and m_DSAPK is non-null, because both
		/// setters go through ClearChoice first.
		/// </summary>
		protected RSAPKA m_RSAPK;
		protected DSAPKA m_DSAPK;
		/// <summary>
		/// Property name of the selected member: "RSAPK", "DSAPK", or empty when neither is set;
		/// Init and a null assignment both leave it empty.
		/// </summary>
		protected string _validElement;


		/// <summary>
		/// Creates a new instance of the DA0_Choice class with the default element
		/// name &lt;DA0_Choice&gt;
		/// </summary>
		public DA0_Choice() : base()
		{
			// Default tag name; the other constructor lets a parent pick the name, as DAA does
			// when it builds one named "DA0_Choice".
			_elementName = "DA0_Choice";

			Init();
		}

		/// <summary>
		/// Creates a new instance of the DA0_Choice class with a custom element
		/// name
		/// </summary>
		/// <param name="elementName">The element name to use</param>
		public DA0_Choice(string elementName) : base()
		{
			_elementName = elementName;

			Init();
		}


		/// <summary>
		/// Initialises all the member variables of the class to their default
		/// values
		/// </summary>
		protected override void Init()
		{
			// Every Init in this file writes zero to Registration.iRegistrationIndicator before
			// setting its own fields, so constructing any of these objects resets that value.
			Registration.iRegistrationIndicator = 0;
			m_RSAPK = null;
		m_DSAPK = null;
			_validElement = "";
		}



		/// <summary>
		/// Clears the 'selected' element if/when another element in the choice is
		/// set. This is necessary so that the correct element gets serialised to
		/// XML by the serialiser (since a 'selected element' isn?t really a concept
		/// that exists in XSD--we have to create it as the code generator cannot take
		/// advantage of language-specific features that simulate the C-style 'union'
		/// paradigm that is used in XSD).
		/// </summary>
		/// <param name="selectedElement">The property name of the element that has been
		/// chosen and will be returned by the ChoiceSelectedElement property</param>
		protected void ClearChoice(string selectedElement)
		{
			// Nulls both members before recording the selection, which is what enforces the
			// one-of-two rule; a setter must store its new member after this call, or the value
			// would be wiped.
			m_RSAPK = null;
		m_DSAPK = null;
			_validElement = selectedElement;
		}

		/// <summary>
		/// Implements the IXMLBase interface Clone method
		/// </summary>
		/// <returns>A deep copy of the object</returns>
		public override object Clone()
		{
			// The copy keeps the same element name, so a child renamed by its parent keeps that
			// name; each key object is cloned rather than shared, and the selection string is
			// carried over so ChoiceSelectedElement matches on the copy.
			DA0_Choice newClass = new DA0_Choice(_elementName);

			newClass.m_RSAPK = null;
			if (m_RSAPK != null)
			{
				newClass.m_RSAPK = (RSAPKA)m_RSAPK.Clone();
			}
			newClass.m_DSAPK = null;
			if (m_DSAPK != null)
			{
				newClass.m_DSAPK = (DSAPKA)m_DSAPK.Clone();
			}

			newClass._validElement = _validElement;

			return newClass;
		}

		protected override string TargetNamespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}




		[ElementInfoChoiceClsOpt("RSAPK", "http://www.sii.cl/SiiDte", XmlElementType.Element, typeof(RSAPKA))]
		public RSAPKA RSAPK
		{
			get { return m_RSAPK; }
			set
			{
				// Passing null selects nothing, and ClearChoice then empties both members, so
				// assigning null to RSAPK also drops a DSAPK that was set. Example: after DSAPK =
				// x and then RSAPK = null, both are null and ChoiceSelectedElement is empty.
				ClearChoice(value == null ? "" : "RSAPK");
				if (value == null)
				{
					m_RSAPK = null;
					return;
				}

				// Renames the child to "RSAPK" so it is written under that tag, whatever name it
				// was built with.
				SetElementName(value, "RSAPK");
				m_RSAPK = value;
			}
		}


		[ElementInfoChoiceClsOpt("DSAPK", "http://www.sii.cl/SiiDte", XmlElementType.Element, typeof(DSAPKA))]
		public DSAPKA DSAPK
		{
			get { return m_DSAPK; }
			set
			{
				// Mirror of the RSAPK setter: a non-null value clears RSAPK and selects "DSAPK",
				// while null clears both.
				ClearChoice(value == null ? "" : "DSAPK");
				if (value == null)
				{
					m_DSAPK = null;
					return;
				}

				SetElementName(value, "DSAPK");
				m_DSAPK = value;
			}
		}


		/// <summary>
		/// If the class instance is representing a choice group, then this property
		/// can be used to determine which element of this group has been selected.
		/// </summary>
		/// <returns>The property name of the element that has been selected in the
		/// choice. String.empty means no element has been chose and null means that
		/// the group is not a choice group.</returns>
		public string ChoiceSelectedElement
		{
			// Read-only; only Init, ClearChoice and Clone change the underlying field.
			get { return _validElement; }
		}		
		

		/// <summary>
		/// The namespace of the class
		/// </summary>
		public override string Namespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}


		public override XmlObjectBase GetBase()
		{
			return (XmlObjectBase)this;
		}
	}


	/// <summary>
	/// Same one-of-two structure as DA0_Choice, but over RSAPKB and DSAPKB; DAB owns it where DAA
	/// owns DA0_Choice.
	/// </summary>
	[XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.Choice, XmlObjectBase.XmlElementType.PseudoElement, "DA1_Choice", "http://www.sii.cl/SiiDte", false, false, Conversions.ConversionType.None, null, false)]
	public class DA1_Choice : XmlCommonBase
	{
		protected RSAPKB m_RSAPK;
		protected DSAPKB m_DSAPK;
		protected string _validElement;


		/// <summary>
		/// Creates a new instance of the DA1_Choice class with the default element
		/// name &lt;DA1_Choice&gt;
		/// </summary>
		public DA1_Choice() : base()
		{
			_elementName = "DA1_Choice";

			Init();
		}

		/// <summary>
		/// Creates a new instance of the DA1_Choice class with a custom element
		/// name
		/// </summary>
		/// <param name="elementName">The element name to use</param>
		public DA1_Choice(string elementName) : base()
		{
			_elementName = elementName;

			Init();
		}


		/// <summary>
		/// Initialises all the member variables of the class to their default
		/// values
		/// </summary>
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
			m_RSAPK = null;
		m_DSAPK = null;
			_validElement = "";
		}



		/// <summary>
		/// Clears the 'selected' element if/when another element in the choice is
		/// set. This is necessary so that the correct element gets serialised to
		/// XML by the serialiser (since a 'selected element' isn?t really a concept
		/// that exists in XSD--we have to create it as the code generator cannot take
		/// advantage of language-specific features that simulate the C-style 'union'
		/// paradigm that is used in XSD).
		/// </summary>
		/// <param name="selectedElement">The property name of the element that has been
		/// chosen and will be returned by the ChoiceSelectedElement property</param>
		protected void ClearChoice(string selectedElement)
		{
			// Same clearing order as in DA0_Choice: both members go to null before the calling
			// setter stores the chosen one.
			m_RSAPK = null;
		m_DSAPK = null;
			_validElement = selectedElement;
		}

		/// <summary>
		/// Implements the IXMLBase interface Clone method
		/// </summary>
		/// <returns>A deep copy of the object</returns>
		public override object Clone()
		{
			// Deep copy with the same element name and selection string; each key child is cloned
			// only when present.
			DA1_Choice newClass = new DA1_Choice(_elementName);

			newClass.m_RSAPK = null;
			if (m_RSAPK != null)
			{
				newClass.m_RSAPK = (RSAPKB)m_RSAPK.Clone();
			}
			newClass.m_DSAPK = null;
			if (m_DSAPK != null)
			{
				newClass.m_DSAPK = (DSAPKB)m_DSAPK.Clone();
			}

			newClass._validElement = _validElement;

			return newClass;
		}

		protected override string TargetNamespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}




		[ElementInfoChoiceClsOpt("RSAPK", "http://www.sii.cl/SiiDte", XmlElementType.Element, typeof(RSAPKB))]
		public RSAPKB RSAPK
		{
			get { return m_RSAPK; }
			set
			{
				// A null value empties both RSAPK and DSAPK and leaves the selection empty,
				// exactly as in DA0_Choice.
				ClearChoice(value == null ? "" : "RSAPK");
				if (value == null)
				{
					m_RSAPK = null;
					return;
				}

				SetElementName(value, "RSAPK");
				m_RSAPK = value;
			}
		}


		[ElementInfoChoiceClsOpt("DSAPK", "http://www.sii.cl/SiiDte", XmlElementType.Element, typeof(DSAPKB))]
		public DSAPKB DSAPK
		{
			get { return m_DSAPK; }
			set
			{
				ClearChoice(value == null ? "" : "DSAPK");
				if (value == null)
				{
					m_DSAPK = null;
					return;
				}

				SetElementName(value, "DSAPK");
				m_DSAPK = value;
			}
		}


		/// <summary>
		/// If the class instance is representing a choice group, then this property
		/// can be used to determine which element of this group has been selected.
		/// </summary>
		/// <returns>The property name of the element that has been selected in the
		/// choice. String.empty means no element has been chose and null means that
		/// the group is not a choice group.</returns>
		public string ChoiceSelectedElement
		{
			get { return _validElement; }
		}		
		

		/// <summary>
		/// The namespace of the class
		/// </summary>
		public override string Namespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}


		public override XmlObjectBase GetBase()
		{
			return (XmlObjectBase)this;
		}
	}


	/// <summary>
	/// Sequence element written as "DA". Each setter passes CheckElementRestriction the field's
	/// position in the declared order: RE is 0, RS 1, FA 4 and IDK 6, while TD, RNG and DA0_Choice
	/// fill positions 2, 3 and 5.
	/// </summary>
	[XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "DA", "http://www.sii.cl/SiiDte", false, false, Conversions.ConversionType.None, null, false)]
	public class DAA : XmlCommonBase
	{
		protected string m_RE;
		protected string m_RS;
		/// <summary>
		/// Init sets TD to LIQType.n43; the TD setter stores any enum value without a check.
		/// </summary>
		protected Enumerations.LIQType m_TD;
		protected RNGA m_RNG;
		/// <summary>
		/// Created once in Init and never replaced, because the FA setter copies into it; Clone can
		/// therefore clone it without a null check.
		/// </summary>
		protected XmlDateTime m_FA;
		protected DA0_Choice m_DA0_Choice;
		protected long m_IDK;


		/// <summary>
		/// Creates a new instance of the DAA class with the default element
		/// name &lt;DA&gt;
		/// </summary>
		public DAA() : base()
		{
			_elementName = "DA";

			Init();
		}

		/// <summary>
		/// Creates a new instance of the DAA class with a custom element
		/// name
		/// </summary>
		/// <param name="elementName">The element name to use</param>
		public DAA(string elementName) : base()
		{
			_elementName = elementName;

			Init();
		}


		/// <summary>
		/// Initialises all the member variables of the class to their default
		/// values
		/// </summary>
		protected override void Init()
		{
			// Gives RNG, FA and the choice non-null defaults, so a new object has every mandatory
			// child present before any setter runs.
			Registration.iRegistrationIndicator = 0;
			m_RE = "";
			m_RS = "";
			m_TD = Enumerations.LIQType.n43;
			m_RNG = new RNGA("RNG");
			m_FA = new XmlDateTime(XmlDateTime.DateType.Date);
			m_DA0_Choice = new DA0_Choice("DA0_Choice");
			m_IDK = 0;
		}


		/// <summary>
		/// Implements the IXMLBase interface Clone method
		/// </summary>
		/// <returns>A deep copy of the object</returns>
		public override object Clone()
		{
			// String, enum and numeric fields are copied by assignment. RNG and the choice are
			// cloned when present, so the copy and the source never share those children.
			DAA newClass = new DAA(_elementName);
			newClass.m_RE = m_RE;
			newClass.m_RS = m_RS;
			newClass.m_TD = m_TD;
			newClass.m_RNG = null;
			if (m_RNG != null)
			{
				newClass.m_RNG = (RNGA)m_RNG.Clone();
			}
			newClass.m_FA = (XmlDateTime)m_FA.Clone();
			newClass.m_DA0_Choice = null;
			if (m_DA0_Choice != null)
			{
				newClass.m_DA0_Choice = (DA0_Choice)m_DA0_Choice.Clone();
			}
			newClass.m_IDK = m_IDK;


			return newClass;
		}

		protected override string TargetNamespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}




		/// <summary>
		/// RE must match digits, a hyphen, then one digit or an upper-case K, with a length from 3
		/// to 10. For example, "1-K" is 3 characters and passes, while "123456789-K" matches the
		/// pattern but is 11 characters long and fails.
		/// </summary>
		[ElementInfoSeqPrimMnd("RE", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
		public string RE
		{
			get { return m_RE; }
			set
			{
				// The Preserve rule keeps whitespace as given, so a value with a trailing space is
				// checked with that space and does not match the pattern.
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(0, value);
				m_RE = value;
			}
		}


		/// <summary>
		/// RS accepts any characters but must be 1 to 40 characters long.
		/// </summary>
		[ElementInfoSeqPrimMnd("RS", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "40", "", "", "", "", "-1")]
		public string RS
		{
			get { return m_RS; }
			set
			{
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(1, value);
				m_RS = value;
			}
		}


		[ElementInfoSeqEnumMnd("TD", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "LIQTypeFromString", "LIQTypeToString")]
		public Enumerations.LIQType TD
		{
			get { return m_TD; }
			set { m_TD = value; }
		}


		[ElementInfoSeqClsMnd("RNG", "http://www.sii.cl/SiiDte", XmlElementType.Element, typeof(RNGA), true)]
		public RNGA RNG
		{
			get { return m_RNG; }
			set
			{
				// The base check rejects null before the rename, so RNG cannot be cleared through
				// this setter; SetElementName then forces the tag to "RNG".
				Throw_IfPropertyIsNull(value, "RNG");
				if (value != null)
				{
					SetElementName(value, "RNG");
				}
				m_RNG = value;
			}
		}


		[ElementInfoSeqPrimMnd("FA", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public XmlDateTime FA
		{
			get { return m_FA; }
			set
			{
				// Checks the value against the date bounds in the attribute, then copies it into
				// the existing m_FA with that field's own type. The stored value therefore keeps
				// the Date kind set in Init, and the caller's instance is not kept.
				CheckElementRestriction(4, value);
				m_FA.SetDateTime(value, m_FA.Type);
			}
		}


		[ElementInfoSeqClsMnd("DA0_Choice", "", XmlElementType.PseudoElement, typeof(DA0_Choice), false)]
		public DA0_Choice DA0_Choice
		{
			get { return m_DA0_Choice; }
			set
			{
				// The choice is a pseudo-element with no tag of its own, so unlike RNG it is not
				// renamed; null is rejected.
				Throw_IfPropertyIsNull(value, "DA0_Choice");
				m_DA0_Choice = value;
			}
		}


		[ElementInfoSeqPrimMnd("IDK", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Int64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public long IDK
		{
			get { return m_IDK; }
			set
			{
				// A 64-bit integer with no bounds in its attribute; its index is 6 because the
				// choice takes position 5.
				CheckElementRestriction(6, value);
				m_IDK = value;
			}
		}



		/// <summary>
		/// The namespace of the class
		/// </summary>
		public override string Namespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}


		public override XmlObjectBase GetBase()
		{
			return (XmlObjectBase)this;
		}
	}


	/// <summary>
	/// Same layout, checks and defaults as DAA, except that TD uses EXPType (default n110), RNG is
	/// an RNGB and the choice is DA1_Choice. Both classes write the element name "DA".
	/// </summary>
	[XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "DA", "http://www.sii.cl/SiiDte", false, false, Conversions.ConversionType.None, null, false)]
	public class DAB : XmlCommonBase
	{
		protected string m_RE;
		protected string m_RS;
		protected Enumerations.EXPType m_TD;
		protected RNGB m_RNG;
		protected XmlDateTime m_FA;
		protected DA1_Choice m_DA1_Choice;
		protected long m_IDK;


		/// <summary>
		/// Creates a new instance of the DAB class with the default element
		/// name &lt;DA&gt;
		/// </summary>
		public DAB() : base()
		{
			_elementName = "DA";

			Init();
		}

		/// <summary>
		/// Creates a new instance of the DAB class with a custom element
		/// name
		/// </summary>
		/// <param name="elementName">The element name to use</param>
		public DAB(string elementName) : base()
		{
			_elementName = elementName;

			Init();
		}


		/// <summary>
		/// Initialises all the member variables of the class to their default
		/// values
		/// </summary>
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
			m_RE = "";
			m_RS = "";
			m_TD = Enumerations.EXPType.n110;
			m_RNG = new RNGB("RNG");
			m_FA = new XmlDateTime(XmlDateTime.DateType.Date);
			// The choice gets the fixed name "DA1_Choice", matching the property name in the
			// attribute on DA1_Choice below.
			m_DA1_Choice = new DA1_Choice("DA1_Choice");
			m_IDK = 0;
		}


		/// <summary>
		/// Implements the IXMLBase interface Clone method
		/// </summary>
		/// <returns>A deep copy of the object</returns>
		public override object Clone()
		{
			DAB newClass = new DAB(_elementName);
			newClass.m_RE = m_RE;
			newClass.m_RS = m_RS;
			newClass.m_TD = m_TD;
			newClass.m_RNG = null;
			if (m_RNG != null)
			{
				newClass.m_RNG = (RNGB)m_RNG.Clone();
			}
			// FA is cloned unconditionally, because Init created it and the setter never replaces
			// it.
			newClass.m_FA = (XmlDateTime)m_FA.Clone();
			newClass.m_DA1_Choice = null;
			if (m_DA1_Choice != null)
			{
				newClass.m_DA1_Choice = (DA1_Choice)m_DA1_Choice.Clone();
			}
			newClass.m_IDK = m_IDK;


			return newClass;
		}

		protected override string TargetNamespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}




		/// <summary>
		/// Same format and length rule as DAA.RE: digits, a hyphen, a digit or K, 3 to 10
		/// characters.
		/// </summary>
		[ElementInfoSeqPrimMnd("RE", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
		public string RE
		{
			get { return m_RE; }
			set
			{
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(0, value);
				m_RE = value;
			}
		}


		[ElementInfoSeqPrimMnd("RS", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "40", "", "", "", "", "-1")]
		public string RS
		{
			get { return m_RS; }
			set
			{
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(1, value);
				m_RS = value;
			}
		}


		[ElementInfoSeqEnumMnd("TD", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "EXPTypeFromString", "EXPTypeToString")]
		public Enumerations.EXPType TD
		{
			get { return m_TD; }
			set { m_TD = value; }
		}


		[ElementInfoSeqClsMnd("RNG", "http://www.sii.cl/SiiDte", XmlElementType.Element, typeof(RNGB), true)]
		public RNGB RNG
		{
			get { return m_RNG; }
			set
			{
				Throw_IfPropertyIsNull(value, "RNG");
				if (value != null)
				{
					SetElementName(value, "RNG");
				}
				m_RNG = value;
			}
		}


		[ElementInfoSeqPrimMnd("FA", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public XmlDateTime FA
		{
			get { return m_FA; }
			set
			{
				// Same bound check and copy-into-place as DAA.FA, so m_FA stays the object made in
				// Init.
				CheckElementRestriction(4, value);
				m_FA.SetDateTime(value, m_FA.Type);
			}
		}


		[ElementInfoSeqClsMnd("DA1_Choice", "", XmlElementType.PseudoElement, typeof(DA1_Choice), false)]
		public DA1_Choice DA1_Choice
		{
			get { return m_DA1_Choice; }
			set
			{
				// Null is rejected; the choice object is stored as given, without a rename,
				// because it is a pseudo-element.
				Throw_IfPropertyIsNull(value, "DA1_Choice");
				m_DA1_Choice = value;
			}
		}


		[ElementInfoSeqPrimMnd("IDK", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Int64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public long IDK
		{
			get { return m_IDK; }
			set
			{
				CheckElementRestriction(6, value);
				m_IDK = value;
			}
		}



		/// <summary>
		/// The namespace of the class
		/// </summary>
		public override string Namespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}


		public override XmlObjectBase GetBase()
		{
			return (XmlObjectBase)this;
		}
	}


	/// <summary>
	/// Sequence element "DD" whose ten fields are checked by position 0 to 9 in declared order; it
	/// owns a CAF and two date values, one date-only and one with a time.
	/// </summary>
	[XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "DD", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class DD : XmlCommonBase
	{
		protected string m_RE;
		protected Enumerations.DTEType m_TD;
		/// <summary>
		/// F's attribute gives a lower bound of 1, which the setter applies through
		/// CheckElementRestriction with index 2.
		/// </summary>
		protected BigInteger m_F;
		protected XmlDateTime m_FE;
		protected string m_RR;
		protected string m_RSR;
		/// <summary>
		/// MNT is unsigned, so it cannot hold a negative amount; its attribute sets no bound beyond
		/// the range of ulong.
		/// </summary>
		protected ulong m_MNT;
		protected string m_IT1;
		protected CAF m_CAF;
		/// <summary>
		/// TSTED is a full date-time, unlike FE, which is date-only; Init fixes each kind, and the
		/// setters keep it by passing the field's own Type.
		/// </summary>
		protected XmlDateTime m_TSTED;


		/// <summary>
		/// Creates a new instance of the DD class with the default element
		/// name &lt;DD&gt;
		/// </summary>
		public DD() : base()
		{
			_elementName = "DD";

			Init();
		}

		/// <summary>
		/// Creates a new instance of the DD class with a custom element
		/// name
		/// </summary>
		/// <param name="elementName">The element name to use</param>
		public DD(string elementName) : base()
		{
			_elementName = elementName;

			Init();
		}


		/// <summary>
		/// Initialises all the member variables of the class to their default
		/// values
		/// </summary>
		protected override void Init()
		{
			// Builds a fresh CAF named "CAF" and both date objects, so FE and TSTED are never null
			// and Clone copies them without checks.
			Registration.iRegistrationIndicator = 0;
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


		/// <summary>
		/// Implements the IXMLBase interface Clone method
		/// </summary>
		/// <returns>A deep copy of the object</returns>
		public override object Clone()
		{
			// The new object's Init builds its own CAF first; it is set to null and then replaced
			// by a clone of this CAF, so the copy never shares the source's CAF.
			DD newClass = new DD(_elementName);
			newClass.m_RE = m_RE;
			newClass.m_TD = m_TD;
			newClass.m_F = m_F;
			newClass.m_FE = (XmlDateTime)m_FE.Clone();
			newClass.m_RR = m_RR;
			newClass.m_RSR = m_RSR;
			newClass.m_MNT = m_MNT;
			newClass.m_IT1 = m_IT1;
			newClass.m_CAF = null;
			if (m_CAF != null)
			{
				newClass.m_CAF = (CAF)m_CAF.Clone();
			}
			newClass.m_TSTED = (XmlDateTime)m_TSTED.Clone();


			return newClass;
		}

		protected override string TargetNamespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}




		[ElementInfoSeqPrimMnd("RE", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
		public string RE
		{
			get { return m_RE; }
			set
			{
				value = WhitespaceUtils.Preserve(value);
				// Same format rule as RE in DAA, checked at index 0.
				CheckElementRestriction(0, value);
				m_RE = value;
			}
		}


		[ElementInfoSeqEnumMnd("TD", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "DTETypeFromString", "DTETypeToString")]
		public Enumerations.DTEType TD
		{
			get { return m_TD; }
			set { m_TD = value; }
		}


		[ElementInfoSeqPrimMnd("F", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
		public BigInteger F
		{
			get { return m_F; }
			set
			{
				// Index 2 because TD takes position 1; a value below the attribute's lower bound
				// of 1 is rejected by this check.
				CheckElementRestriction(2, value);
				m_F = value;
			}
		}


		[ElementInfoSeqPrimMnd("FE", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public XmlDateTime FE
		{
			get { return m_FE; }
			set
			{
				// Checks the date bounds, then copies the value into m_FE with its Date type,
				// leaving the original object in place.
				CheckElementRestriction(3, value);
				m_FE.SetDateTime(value, m_FE.Type);
			}
		}


		[ElementInfoSeqPrimMnd("RR", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
		public string RR
		{
			get { return m_RR; }
			set
			{
				value = WhitespaceUtils.Preserve(value);
				// RR follows the same digits-hyphen-digit-or-K rule and 3 to 10 length as RE, but
				// is checked at index 4.
				CheckElementRestriction(4, value);
				m_RR = value;
			}
		}


		[ElementInfoSeqPrimMnd("RSR", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "40", "", "", "", "", "-1")]
		public string RSR
		{
			get { return m_RSR; }
			set
			{
				value = WhitespaceUtils.Preserve(value);
				// RSR must be 1 to 40 characters long, with whitespace kept as given.
				CheckElementRestriction(5, value);
				m_RSR = value;
			}
		}


		[ElementInfoSeqPrimMnd("MNT", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Ulong, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public ulong MNT
		{
			get { return m_MNT; }
			set
			{
				// Index 6; the check runs before the value is stored, so a rejected amount leaves
				// the previous MNT unchanged.
				CheckElementRestriction(6, value);
				m_MNT = value;
			}
		}


		[ElementInfoSeqPrimMnd("IT1", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "40", "", "", "", "", "-1")]
		public string IT1
		{
			get { return m_IT1; }
			set
			{
				value = WhitespaceUtils.Preserve(value);
				// IT1 must be 1 to 40 characters long, with whitespace kept as given, and is
				// checked at index 7.
				CheckElementRestriction(7, value);
				m_IT1 = value;
			}
		}


		[ElementInfoSeqClsMnd("CAF", "http://www.sii.cl/SiiDte", XmlElementType.Element, typeof(CAF), true)]
		public CAF CAF
		{
			get { return m_CAF; }
			set
			{
				// Null is rejected, and a non-null CAF is renamed to "CAF" before it is stored;
				// CAF takes index 8 in the sequence.
				Throw_IfPropertyIsNull(value, "CAF");
				if (value != null)
				{
					SetElementName(value, "CAF");
				}
				m_CAF = value;
			}
		}


		[ElementInfoSeqPrimMnd("TSTED", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_dateTime, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01T00:00:00", "2050-12-31T23:59:59", "", "", "-1")]
		public XmlDateTime TSTED
		{
			get { return m_TSTED; }
			set
			{
				// Checks the value against the date-time bounds in the attribute at index 9, then
				// copies it into m_TSTED, keeping its DateTime kind.
				CheckElementRestriction(9, value);
				m_TSTED.SetDateTime(value, m_TSTED.Type);
			}
		}



		/// <summary>
		/// The namespace of the class
		/// </summary>
		public override string Namespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}


		public override XmlObjectBase GetBase()
		{
			return (XmlObjectBase)this;
		}
	}
}
