/*
 * Holds the optional values of one Impresion element as twenty-nine pairs of a value field and a
 * boolean flag, where the flag alone decides whether the value counts as present. Both
 * constructors set the element name and then call Init, which empties every value and clears every
 * flag. Clone reuses that path and then copies each pair across. Each value property's getter
 * throws while its flag is false, and its setter runs CheckElementRestriction before storing the
 * value and raising the flag. Each IsValid property resets its value whenever the flag changes,
 * through that same setter except for the three dates.
 */
using System;
using DocumentoDTE;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;


namespace DocumentoDTE.SiiDte
{
	/// <summary>
	/// The element name and namespace given here match the default constructor's name and the
	/// TargetNamespace and Namespace overrides, so all four must change together. The second
	/// constructor can still give an instance a different element name at runtime.
	/// </summary>
	[XmlObjectInfo( XmlObjectBase.XmlElementGroupType.SEQUENCE, XmlObjectBase.XmlElementType.ELEMENT, "Impresion", "http://www.sii.cl/SiiDte",true, false, Conversions.ConversionType.NONE, null, false )]
	public class ImpresionA : XmlCommonBase
	{

		/// <summary>
		/// Every value field below has a flag just before it. A false flag means the element is
		/// absent, whatever the value field holds. The properties keep each pair in step: a setter
		/// raises the flag, and an IsValid setter resets the value when the flag changes.
		/// </summary>
		protected bool m_IsValidPersonalizado_01 = false;
		protected string m_Personalizado_01;
		protected bool m_IsValidPersonalizado_02 = false;
		protected string m_Personalizado_02;
		protected bool m_IsValidPersonalizado_03 = false;
		protected string m_Personalizado_03;
		protected bool m_IsValidPersonalizado_04 = false;
		protected string m_Personalizado_04;
		protected bool m_IsValidPersonalizado_05 = false;
		protected string m_Personalizado_05;
		protected bool m_IsValidPersonalizado_06 = false;
		protected string m_Personalizado_06;
		protected bool m_IsValidPersonalizado_07 = false;
		protected string m_Personalizado_07;
		protected bool m_IsValidPersonalizado_08 = false;
		protected string m_Personalizado_08;
		protected bool m_IsValidPersonalizado_09 = false;
		protected string m_Personalizado_09;
		protected bool m_IsValidPersonalizado_10 = false;
		protected string m_Personalizado_10;
		protected bool m_IsValidPersonalizado_11 = false;
		protected string m_Personalizado_11;
		protected bool m_IsValidPersonalizado_12 = false;
		protected string m_Personalizado_12;
		protected bool m_IsValidPersonalizado_13 = false;
		protected string m_Personalizado_13;
		protected bool m_IsValidPersonalizado_14 = false;
		protected string m_Personalizado_14;
		protected bool m_IsValidPersonalizado_15 = false;
		protected string m_Personalizado_15;
		protected bool m_IsValidPersonalizado_16 = false;
		protected string m_Personalizado_16;
		protected bool m_IsValidPersonalizado_17 = false;
		protected string m_Personalizado_17;
		protected bool m_IsValidPersonalizado_18 = false;
		protected string m_Personalizado_18;
		protected bool m_IsValidPersonalizado_19 = false;
		protected string m_Personalizado_19;
		protected bool m_IsValidPersonalizado_20 = false;
		protected string m_Personalizado_20;
		/// <summary>
		/// The three BigInteger fields are set from the int literal 0 in Init and in their IsValid
		/// setters, so they depend on BigInteger accepting an int by assignment.
		/// </summary>
		protected bool m_IsValidPersonalizado_21 = false;
		protected BigInteger m_Personalizado_21;
		protected bool m_IsValidPersonalizado_22 = false;
		protected BigInteger m_Personalizado_22;
		protected bool m_IsValidPersonalizado_23 = false;
		protected BigInteger m_Personalizado_23;
		/// <summary>
		/// These are the three decimal fields, and their attributes give them the Decimal
		/// conversion. As with the other value types, a stored zero does not mean the element is
		/// present; only the flag decides that.
		/// </summary>
		protected bool m_IsValidPersonalizado_24 = false;
		protected decimal m_Personalizado_24;
		protected bool m_IsValidPersonalizado_25 = false;
		protected decimal m_Personalizado_25;
		protected bool m_IsValidPersonalizado_26 = false;
		protected decimal m_Personalizado_26;
		/// <summary>
		/// The three XmlDateTime fields are created in Init, and anew when their flags change. The
		/// value setters write into the held objects through SetDateTime instead of replacing
		/// them, so each field keeps the XSDDATE type it was created with.
		/// </summary>
		protected bool m_IsValidPersonalizado_27 = false;
		protected XmlDateTime m_Personalizado_27;
		protected bool m_IsValidPersonalizado_28 = false;
		protected XmlDateTime m_Personalizado_28;
		protected bool m_IsValidPersonalizado_29 = false;
		protected XmlDateTime m_Personalizado_29;


		/// <summary>
		/// Uses the same element name as the class attribute, then calls Init. Init must run after
		/// _elementName is assigned, and it leaves every flag false.
		/// </summary>
		public  ImpresionA() 
		{
			_elementName = "Impresion";
			Init();
		}


		/// <summary>
		/// Lets one type stand for an element under another name. Clone passes the source's
		/// _elementName here, so a copy keeps the name its source was built with.
		/// </summary>
		public  ImpresionA(string elementName) 
		{
			_elementName = elementName;
			Init();
		}


		/// <summary>
		/// This is the single reset point for all fields: strings go to "", the numbers to 0, and
		/// the dates to fresh XSDDATE objects, with every flag cleared. Both constructors call it,
		/// so a new instance, and the start of every Clone, always has all twenty-nine elements
		/// absent.
		/// </summary>
		protected override void  Init() 
		{
			Registration.iRegistrationIndicator = 0;
			m_Personalizado_01 = "";
			m_IsValidPersonalizado_01 = false;
			m_Personalizado_02 = "";
			m_IsValidPersonalizado_02 = false;
			m_Personalizado_03 = "";
			m_IsValidPersonalizado_03 = false;
			m_Personalizado_04 = "";
			m_IsValidPersonalizado_04 = false;
			m_Personalizado_05 = "";
			m_IsValidPersonalizado_05 = false;
			m_Personalizado_06 = "";
			m_IsValidPersonalizado_06 = false;
			m_Personalizado_07 = "";
			m_IsValidPersonalizado_07 = false;
			m_Personalizado_08 = "";
			m_IsValidPersonalizado_08 = false;
			m_Personalizado_09 = "";
			m_IsValidPersonalizado_09 = false;
			m_Personalizado_10 = "";
			m_IsValidPersonalizado_10 = false;
			m_Personalizado_11 = "";
			m_IsValidPersonalizado_11 = false;
			m_Personalizado_12 = "";
			m_IsValidPersonalizado_12 = false;
			m_Personalizado_13 = "";
			m_IsValidPersonalizado_13 = false;
			m_Personalizado_14 = "";
			m_IsValidPersonalizado_14 = false;
			m_Personalizado_15 = "";
			m_IsValidPersonalizado_15 = false;
			m_Personalizado_16 = "";
			m_IsValidPersonalizado_16 = false;
			m_Personalizado_17 = "";
			m_IsValidPersonalizado_17 = false;
			m_Personalizado_18 = "";
			m_IsValidPersonalizado_18 = false;
			m_Personalizado_19 = "";
			m_IsValidPersonalizado_19 = false;
			m_Personalizado_20 = "";
			m_IsValidPersonalizado_20 = false;
			// The numeric fields start at 0 with a false flag. Reading Personalizado_21 at this
			// point throws, even though 0 is stored.
			m_Personalizado_21 = 0;
			m_IsValidPersonalizado_21 = false;
			m_Personalizado_22 = 0;
			m_IsValidPersonalizado_22 = false;
			m_Personalizado_23 = 0;
			m_IsValidPersonalizado_23 = false;
			m_Personalizado_24 = 0;
			m_IsValidPersonalizado_24 = false;
			m_Personalizado_25 = 0;
			m_IsValidPersonalizado_25 = false;
			m_Personalizado_26 = 0;
			m_IsValidPersonalizado_26 = false;
			// Each date gets its own object here, because the setters later mutate the held object
			// and pass m_Personalizado_27.Type back in. The XSDDATE chosen here therefore stays
			// the type for the life of the instance.
			m_Personalizado_27 = new XmlDateTime(XmlDateTime.DateType.XSDDATE);
			m_IsValidPersonalizado_27 = false;
			m_Personalizado_28 = new XmlDateTime(XmlDateTime.DateType.XSDDATE);
			m_IsValidPersonalizado_28 = false;
			m_Personalizado_29 = new XmlDateTime(XmlDateTime.DateType.XSDDATE);
			m_IsValidPersonalizado_29 = false;
		}


		/// <summary>
		/// Builds the copy through the element-name constructor, so Init runs first. Every value
		/// and flag is then overwritten from this instance. Despite its name, pOriginal is the new
		/// copy that is returned, not the source.
		/// </summary>
		public override object Clone() 
		{
			ImpresionA pOriginal = new ImpresionA(_elementName);
			// Strings are immutable in .NET, so sharing the reference between source and copy
			// cannot let later writes to one show up in the other. Each flag is copied next to its
			// value, so an absent field stays absent in the copy.
			pOriginal.m_Personalizado_01 = m_Personalizado_01;
			pOriginal.m_IsValidPersonalizado_01 = m_IsValidPersonalizado_01;
			pOriginal.m_Personalizado_02 = m_Personalizado_02;
			pOriginal.m_IsValidPersonalizado_02 = m_IsValidPersonalizado_02;
			pOriginal.m_Personalizado_03 = m_Personalizado_03;
			pOriginal.m_IsValidPersonalizado_03 = m_IsValidPersonalizado_03;
			pOriginal.m_Personalizado_04 = m_Personalizado_04;
			pOriginal.m_IsValidPersonalizado_04 = m_IsValidPersonalizado_04;
			pOriginal.m_Personalizado_05 = m_Personalizado_05;
			pOriginal.m_IsValidPersonalizado_05 = m_IsValidPersonalizado_05;
			pOriginal.m_Personalizado_06 = m_Personalizado_06;
			pOriginal.m_IsValidPersonalizado_06 = m_IsValidPersonalizado_06;
			pOriginal.m_Personalizado_07 = m_Personalizado_07;
			pOriginal.m_IsValidPersonalizado_07 = m_IsValidPersonalizado_07;
			pOriginal.m_Personalizado_08 = m_Personalizado_08;
			pOriginal.m_IsValidPersonalizado_08 = m_IsValidPersonalizado_08;
			pOriginal.m_Personalizado_09 = m_Personalizado_09;
			pOriginal.m_IsValidPersonalizado_09 = m_IsValidPersonalizado_09;
			pOriginal.m_Personalizado_10 = m_Personalizado_10;
			pOriginal.m_IsValidPersonalizado_10 = m_IsValidPersonalizado_10;
			pOriginal.m_Personalizado_11 = m_Personalizado_11;
			pOriginal.m_IsValidPersonalizado_11 = m_IsValidPersonalizado_11;
			pOriginal.m_Personalizado_12 = m_Personalizado_12;
			pOriginal.m_IsValidPersonalizado_12 = m_IsValidPersonalizado_12;
			pOriginal.m_Personalizado_13 = m_Personalizado_13;
			pOriginal.m_IsValidPersonalizado_13 = m_IsValidPersonalizado_13;
			pOriginal.m_Personalizado_14 = m_Personalizado_14;
			pOriginal.m_IsValidPersonalizado_14 = m_IsValidPersonalizado_14;
			pOriginal.m_Personalizado_15 = m_Personalizado_15;
			pOriginal.m_IsValidPersonalizado_15 = m_IsValidPersonalizado_15;
			pOriginal.m_Personalizado_16 = m_Personalizado_16;
			pOriginal.m_IsValidPersonalizado_16 = m_IsValidPersonalizado_16;
			pOriginal.m_Personalizado_17 = m_Personalizado_17;
			pOriginal.m_IsValidPersonalizado_17 = m_IsValidPersonalizado_17;
			pOriginal.m_Personalizado_18 = m_Personalizado_18;
			pOriginal.m_IsValidPersonalizado_18 = m_IsValidPersonalizado_18;
			pOriginal.m_Personalizado_19 = m_Personalizado_19;
			pOriginal.m_IsValidPersonalizado_19 = m_IsValidPersonalizado_19;
			pOriginal.m_Personalizado_20 = m_Personalizado_20;
			pOriginal.m_IsValidPersonalizado_20 = m_IsValidPersonalizado_20;
			// The numeric values are copied by assignment, the same way Init fills them. Each flag
			// is copied with its value, so a present 0 and an absent 0 remain distinct in the
			// copy.
			pOriginal.m_Personalizado_21 = m_Personalizado_21;
			pOriginal.m_IsValidPersonalizado_21 = m_IsValidPersonalizado_21;
			pOriginal.m_Personalizado_22 = m_Personalizado_22;
			pOriginal.m_IsValidPersonalizado_22 = m_IsValidPersonalizado_22;
			pOriginal.m_Personalizado_23 = m_Personalizado_23;
			pOriginal.m_IsValidPersonalizado_23 = m_IsValidPersonalizado_23;
			pOriginal.m_Personalizado_24 = m_Personalizado_24;
			pOriginal.m_IsValidPersonalizado_24 = m_IsValidPersonalizado_24;
			pOriginal.m_Personalizado_25 = m_Personalizado_25;
			pOriginal.m_IsValidPersonalizado_25 = m_IsValidPersonalizado_25;
			pOriginal.m_Personalizado_26 = m_Personalizado_26;
			pOriginal.m_IsValidPersonalizado_26 = m_IsValidPersonalizado_26;
			// The date is cloned rather than assigned. The copy's own XmlDateTime from Init is
			// replaced by a separate object holding the same date, so the two instances do not
			// hold the same date object.
			pOriginal.m_Personalizado_27 = (XmlDateTime) m_Personalizado_27.Clone();
			pOriginal.m_IsValidPersonalizado_27 = m_IsValidPersonalizado_27;
			pOriginal.m_Personalizado_28 = (XmlDateTime) m_Personalizado_28.Clone();
			pOriginal.m_IsValidPersonalizado_28 = m_IsValidPersonalizado_28;
			pOriginal.m_Personalizado_29 = (XmlDateTime) m_Personalizado_29.Clone();
			pOriginal.m_IsValidPersonalizado_29 = m_IsValidPersonalizado_29;
			return pOriginal;
		}


		/// <summary>
		/// This returns the same URI as the class attribute, each element attribute and the
		/// Namespace property, so a change to the schema namespace has to touch all of them.
		/// </summary>
		protected override string TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}


		/// <summary>
		/// The third argument names the IsValidPersonalizado_01 property as this element's presence
		/// flag. The STRING conversion with the PRESERVE whitespace rule fits the setter's
		/// WhitespaceUtils.Preserve call.
		/// </summary>
		[ElementInfoSeqPrimOpt("Personalizado_01", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_01", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_01
		{
			// Property Getter for element Personalizado_01 of type string 
			get
			{
				// An empty string is stored from Init, but it is never returned while the flag is
				// false. Callers should test IsValidPersonalizado_01 before reading, or catch
				// LtInvalidStateException.
				if (!m_IsValidPersonalizado_01)
					throw new LtInvalidStateException("The Property Personalizado_01 is not valid. Set Personalizado_01Valid = true");
				return m_Personalizado_01;
			}
			// Property Setter for element Personalizado_01 of type string 
			set
			{
				// The check runs before the flag and the field are touched. If
				// CheckElementRestriction throws, both keep their earlier state. The index passed
				// is the field number minus one, here 0, a pattern that every setter in the class
				// follows up to 28.
				CheckElementRestriction(0, value);
				// Leaves the text as given, matching the PRESERVE rule on the attribute. The
				// text-valued setters are the only ones with this step.
				value = WhitespaceUtils.Preserve(value);
				// Any assignment, including "", marks the element present. Assigning an empty
				// string therefore gives an empty element, not an absent one.
				m_IsValidPersonalizado_01 = true;
				m_Personalizado_01 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_01
		{
			get
			{
				return m_IsValidPersonalizado_01;
			}
			set
			{
				// Runs only when the flag actually changes. For example, if the field holds "abc"
				// with the flag true, setting true again keeps "abc". Setting false stores "" and
				// clears the flag. Setting true from false stores "" and leaves the flag true,
				// giving a present empty element.
				if (value != m_IsValidPersonalizado_01)
				{
					// The reset goes through the property setter, so the restriction check and
					// whitespace step also apply to "". That setter briefly raises the flag, and
					// the next line then sets the value the caller asked for.
					Personalizado_01 = "";
					m_IsValidPersonalizado_01 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_02", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_02", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_02
		{
			// Property Getter for element Personalizado_02 of type string 
			get
			{
				if (!m_IsValidPersonalizado_02)
					throw new LtInvalidStateException("The Property Personalizado_02 is not valid. Set Personalizado_02Valid = true");
				// As with the first element, the getter returns the stored text only after the
				// flag check passes.
				return m_Personalizado_02;
			}
			// Property Setter for element Personalizado_02 of type string 
			set
			{
				// Index 1, one below the field number, keeps this call paired with
				// Personalizado_02's entry in the restriction check.
				CheckElementRestriction(1, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_02 = true;
				m_Personalizado_02 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_02
		{
			get
			{
				return m_IsValidPersonalizado_02;
			}
			set
			{
				if (value != m_IsValidPersonalizado_02)
				{
					// Turning the flag on or off always discards the earlier text and leaves "".
					// Only an assignment to Personalizado_02 itself can store real text.
					Personalizado_02 = "";
					m_IsValidPersonalizado_02 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_03", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_03", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_03
		{
			// Property Getter for element Personalizado_03 of type string 
			get
			{
				if (!m_IsValidPersonalizado_03)
					throw new LtInvalidStateException("The Property Personalizado_03 is not valid. Set Personalizado_03Valid = true");
				return m_Personalizado_03;
			}
			// Property Setter for element Personalizado_03 of type string 
			set
			{
				// Index 2 for Personalizado_03. If the restriction check rejects the value, the
				// stored text and the flag stay as they were.
				CheckElementRestriction(2, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_03 = true;
				m_Personalizado_03 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_03
		{
			get
			{
				return m_IsValidPersonalizado_03;
			}
			set
			{
				if (value != m_IsValidPersonalizado_03)
				{
					Personalizado_03 = "";
					m_IsValidPersonalizado_03 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_04", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_04", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_04
		{
			// Property Getter for element Personalizado_04 of type string 
			get
			{
				if (!m_IsValidPersonalizado_04)
					throw new LtInvalidStateException("The Property Personalizado_04 is not valid. Set Personalizado_04Valid = true");
				return m_Personalizado_04;
			}
			// Property Setter for element Personalizado_04 of type string 
			set
			{
				// Index 3 for Personalizado_04. The order of check, whitespace step, flag and
				// store matches the other text setters.
				CheckElementRestriction(3, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_04 = true;
				m_Personalizado_04 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_04
		{
			get
			{
				return m_IsValidPersonalizado_04;
			}
			set
			{
				if (value != m_IsValidPersonalizado_04)
				{
					Personalizado_04 = "";
					m_IsValidPersonalizado_04 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_05", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_05", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_05
		{
			// Property Getter for element Personalizado_05 of type string 
			get
			{
				if (!m_IsValidPersonalizado_05)
					throw new LtInvalidStateException("The Property Personalizado_05 is not valid. Set Personalizado_05Valid = true");
				return m_Personalizado_05;
			}
			// Property Setter for element Personalizado_05 of type string 
			set
			{
				// Index 4 for Personalizado_05.
				CheckElementRestriction(4, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_05 = true;
				m_Personalizado_05 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_05
		{
			get
			{
				return m_IsValidPersonalizado_05;
			}
			set
			{
				// If the flag already equals the new value, nothing happens, so a set text is
				// kept.
				if (value != m_IsValidPersonalizado_05)
				{
					Personalizado_05 = "";
					m_IsValidPersonalizado_05 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_06", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_06", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_06
		{
			// Property Getter for element Personalizado_06 of type string 
			get
			{
				if (!m_IsValidPersonalizado_06)
					throw new LtInvalidStateException("The Property Personalizado_06 is not valid. Set Personalizado_06Valid = true");
				return m_Personalizado_06;
			}
			// Property Setter for element Personalizado_06 of type string 
			set
			{
				// Index 5 for Personalizado_06.
				CheckElementRestriction(5, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_06 = true;
				m_Personalizado_06 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_06
		{
			get
			{
				return m_IsValidPersonalizado_06;
			}
			set
			{
				if (value != m_IsValidPersonalizado_06)
				{
					Personalizado_06 = "";
					m_IsValidPersonalizado_06 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_07", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_07", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_07
		{
			// Property Getter for element Personalizado_07 of type string 
			get
			{
				if (!m_IsValidPersonalizado_07)
					throw new LtInvalidStateException("The Property Personalizado_07 is not valid. Set Personalizado_07Valid = true");
				return m_Personalizado_07;
			}
			// Property Setter for element Personalizado_07 of type string 
			set
			{
				// Index 6 for Personalizado_07.
				CheckElementRestriction(6, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_07 = true;
				m_Personalizado_07 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_07
		{
			get
			{
				return m_IsValidPersonalizado_07;
			}
			set
			{
				if (value != m_IsValidPersonalizado_07)
				{
					Personalizado_07 = "";
					m_IsValidPersonalizado_07 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_08", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_08", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_08
		{
			// Property Getter for element Personalizado_08 of type string 
			get
			{
				if (!m_IsValidPersonalizado_08)
					throw new LtInvalidStateException("The Property Personalizado_08 is not valid. Set Personalizado_08Valid = true");
				return m_Personalizado_08;
			}
			// Property Setter for element Personalizado_08 of type string 
			set
			{
				// Index 7 for Personalizado_08.
				CheckElementRestriction(7, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_08 = true;
				m_Personalizado_08 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_08
		{
			get
			{
				return m_IsValidPersonalizado_08;
			}
			set
			{
				if (value != m_IsValidPersonalizado_08)
				{
					Personalizado_08 = "";
					m_IsValidPersonalizado_08 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_09", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_09", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_09
		{
			// Property Getter for element Personalizado_09 of type string 
			get
			{
				if (!m_IsValidPersonalizado_09)
					throw new LtInvalidStateException("The Property Personalizado_09 is not valid. Set Personalizado_09Valid = true");
				return m_Personalizado_09;
			}
			// Property Setter for element Personalizado_09 of type string 
			set
			{
				// Index 8 for Personalizado_09.
				CheckElementRestriction(8, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_09 = true;
				m_Personalizado_09 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_09
		{
			get
			{
				return m_IsValidPersonalizado_09;
			}
			set
			{
				if (value != m_IsValidPersonalizado_09)
				{
					Personalizado_09 = "";
					m_IsValidPersonalizado_09 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_10", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_10", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_10
		{
			// Property Getter for element Personalizado_10 of type string 
			get
			{
				if (!m_IsValidPersonalizado_10)
					throw new LtInvalidStateException("The Property Personalizado_10 is not valid. Set Personalizado_10Valid = true");
				return m_Personalizado_10;
			}
			// Property Setter for element Personalizado_10 of type string 
			set
			{
				// Index 9 for Personalizado_10. The index passes nine, while the field number
				// moves into two digits.
				CheckElementRestriction(9, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_10 = true;
				m_Personalizado_10 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_10
		{
			get
			{
				return m_IsValidPersonalizado_10;
			}
			set
			{
				if (value != m_IsValidPersonalizado_10)
				{
					Personalizado_10 = "";
					m_IsValidPersonalizado_10 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_11", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_11", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_11
		{
			// Property Getter for element Personalizado_11 of type string 
			get
			{
				if (!m_IsValidPersonalizado_11)
					throw new LtInvalidStateException("The Property Personalizado_11 is not valid. Set Personalizado_11Valid = true");
				return m_Personalizado_11;
			}
			// Property Setter for element Personalizado_11 of type string 
			set
			{
				// Index 10 for Personalizado_11.
				CheckElementRestriction(10, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_11 = true;
				m_Personalizado_11 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_11
		{
			get
			{
				return m_IsValidPersonalizado_11;
			}
			set
			{
				if (value != m_IsValidPersonalizado_11)
				{
					Personalizado_11 = "";
					m_IsValidPersonalizado_11 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_12", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_12", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_12
		{
			// Property Getter for element Personalizado_12 of type string 
			get
			{
				if (!m_IsValidPersonalizado_12)
					throw new LtInvalidStateException("The Property Personalizado_12 is not valid. Set Personalizado_12Valid = true");
				return m_Personalizado_12;
			}
			// Property Setter for element Personalizado_12 of type string 
			set
			{
				// Index 11 for Personalizado_12.
				CheckElementRestriction(11, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_12 = true;
				m_Personalizado_12 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_12
		{
			get
			{
				return m_IsValidPersonalizado_12;
			}
			set
			{
				if (value != m_IsValidPersonalizado_12)
				{
					Personalizado_12 = "";
					m_IsValidPersonalizado_12 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_13", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_13", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_13
		{
			// Property Getter for element Personalizado_13 of type string 
			get
			{
				if (!m_IsValidPersonalizado_13)
					throw new LtInvalidStateException("The Property Personalizado_13 is not valid. Set Personalizado_13Valid = true");
				return m_Personalizado_13;
			}
			// Property Setter for element Personalizado_13 of type string 
			set
			{
				// Index 12 for Personalizado_13.
				CheckElementRestriction(12, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_13 = true;
				m_Personalizado_13 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_13
		{
			get
			{
				return m_IsValidPersonalizado_13;
			}
			set
			{
				if (value != m_IsValidPersonalizado_13)
				{
					Personalizado_13 = "";
					m_IsValidPersonalizado_13 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_14", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_14", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_14
		{
			// Property Getter for element Personalizado_14 of type string 
			get
			{
				if (!m_IsValidPersonalizado_14)
					throw new LtInvalidStateException("The Property Personalizado_14 is not valid. Set Personalizado_14Valid = true");
				return m_Personalizado_14;
			}
			// Property Setter for element Personalizado_14 of type string 
			set
			{
				// Index 13 for Personalizado_14.
				CheckElementRestriction(13, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_14 = true;
				m_Personalizado_14 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_14
		{
			get
			{
				return m_IsValidPersonalizado_14;
			}
			set
			{
				if (value != m_IsValidPersonalizado_14)
				{
					Personalizado_14 = "";
					m_IsValidPersonalizado_14 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_15", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_15", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_15
		{
			// Property Getter for element Personalizado_15 of type string 
			get
			{
				if (!m_IsValidPersonalizado_15)
					throw new LtInvalidStateException("The Property Personalizado_15 is not valid. Set Personalizado_15Valid = true");
				return m_Personalizado_15;
			}
			// Property Setter for element Personalizado_15 of type string 
			set
			{
				// Index 14 for Personalizado_15.
				CheckElementRestriction(14, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_15 = true;
				m_Personalizado_15 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_15
		{
			get
			{
				return m_IsValidPersonalizado_15;
			}
			set
			{
				if (value != m_IsValidPersonalizado_15)
				{
					Personalizado_15 = "";
					m_IsValidPersonalizado_15 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_16", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_16", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_16
		{
			// Property Getter for element Personalizado_16 of type string 
			get
			{
				if (!m_IsValidPersonalizado_16)
					throw new LtInvalidStateException("The Property Personalizado_16 is not valid. Set Personalizado_16Valid = true");
				return m_Personalizado_16;
			}
			// Property Setter for element Personalizado_16 of type string 
			set
			{
				// Index 15 for Personalizado_16.
				CheckElementRestriction(15, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_16 = true;
				m_Personalizado_16 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_16
		{
			get
			{
				return m_IsValidPersonalizado_16;
			}
			set
			{
				if (value != m_IsValidPersonalizado_16)
				{
					Personalizado_16 = "";
					m_IsValidPersonalizado_16 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_17", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_17", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_17
		{
			// Property Getter for element Personalizado_17 of type string 
			get
			{
				if (!m_IsValidPersonalizado_17)
					throw new LtInvalidStateException("The Property Personalizado_17 is not valid. Set Personalizado_17Valid = true");
				return m_Personalizado_17;
			}
			// Property Setter for element Personalizado_17 of type string 
			set
			{
				// Index 16 for Personalizado_17.
				CheckElementRestriction(16, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_17 = true;
				m_Personalizado_17 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_17
		{
			get
			{
				return m_IsValidPersonalizado_17;
			}
			set
			{
				if (value != m_IsValidPersonalizado_17)
				{
					Personalizado_17 = "";
					m_IsValidPersonalizado_17 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_18", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_18", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_18
		{
			// Property Getter for element Personalizado_18 of type string 
			get
			{
				if (!m_IsValidPersonalizado_18)
					throw new LtInvalidStateException("The Property Personalizado_18 is not valid. Set Personalizado_18Valid = true");
				return m_Personalizado_18;
			}
			// Property Setter for element Personalizado_18 of type string 
			set
			{
				// Index 17 for Personalizado_18.
				CheckElementRestriction(17, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_18 = true;
				m_Personalizado_18 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_18
		{
			get
			{
				return m_IsValidPersonalizado_18;
			}
			set
			{
				if (value != m_IsValidPersonalizado_18)
				{
					Personalizado_18 = "";
					m_IsValidPersonalizado_18 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_19", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_19", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_19
		{
			// Property Getter for element Personalizado_19 of type string 
			get
			{
				if (!m_IsValidPersonalizado_19)
					throw new LtInvalidStateException("The Property Personalizado_19 is not valid. Set Personalizado_19Valid = true");
				return m_Personalizado_19;
			}
			// Property Setter for element Personalizado_19 of type string 
			set
			{
				// Index 18 for Personalizado_19.
				CheckElementRestriction(18, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_19 = true;
				m_Personalizado_19 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_19
		{
			get
			{
				return m_IsValidPersonalizado_19;
			}
			set
			{
				if (value != m_IsValidPersonalizado_19)
				{
					Personalizado_19 = "";
					m_IsValidPersonalizado_19 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_20", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_20", null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_20
		{
			// Property Getter for element Personalizado_20 of type string 
			get
			{
				if (!m_IsValidPersonalizado_20)
					throw new LtInvalidStateException("The Property Personalizado_20 is not valid. Set Personalizado_20Valid = true");
				return m_Personalizado_20;
			}
			// Property Setter for element Personalizado_20 of type string 
			set
			{
				// Index 19 for Personalizado_20, the last of the text elements. The indexes that
				// follow continue the same count into the numeric and date fields.
				CheckElementRestriction(19, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_20 = true;
				m_Personalizado_20 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_20
		{
			get
			{
				return m_IsValidPersonalizado_20;
			}
			set
			{
				if (value != m_IsValidPersonalizado_20)
				{
					Personalizado_20 = "";
					m_IsValidPersonalizado_20 = value;
				}
			}
		}


		/// <summary>
		/// The INTEGER conversion with the COLLAPSE whitespace rule applies to this element's text
		/// form. The property itself takes a BigInteger, so its setter has no whitespace step.
		/// </summary>
		[ElementInfoSeqPrimOpt("Personalizado_21", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_21", null, Conversions.ConversionType.INTEGER, null, WhitespaceUtils.WhitespaceRule.COLLAPSE, "", "-1", "-1", "", "", "", "", "-1")]
		public BigInteger Personalizado_21
		{
			// Property Getter for element Personalizado_21 of type BigInteger 
			get
			{
				if (!m_IsValidPersonalizado_21)
					throw new LtInvalidStateException("The Property Personalizado_21 is not valid. Set Personalizado_21Valid = true");
				return m_Personalizado_21;
			}
			// Property Setter for element Personalizado_21 of type BigInteger 
			set
			{
				// Index 20, continuing the count after the twenty text setters. A rejected value
				// leaves the stored number and the flag unchanged.
				CheckElementRestriction(20, value);
				m_IsValidPersonalizado_21 = true;
				m_Personalizado_21 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_21
		{
			get
			{
				return m_IsValidPersonalizado_21;
			}
			set
			{
				if (value != m_IsValidPersonalizado_21)
				{
					// The reset goes through the property setter, so 0 is stored and checked
					// before the flag takes the requested value. Turning the flag on from off
					// gives a present element holding 0.
					Personalizado_21 = 0;
					m_IsValidPersonalizado_21 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_22", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_22", null, Conversions.ConversionType.INTEGER, null, WhitespaceUtils.WhitespaceRule.COLLAPSE, "", "-1", "-1", "", "", "", "", "-1")]
		public BigInteger Personalizado_22
		{
			// Property Getter for element Personalizado_22 of type BigInteger 
			get
			{
				if (!m_IsValidPersonalizado_22)
					throw new LtInvalidStateException("The Property Personalizado_22 is not valid. Set Personalizado_22Valid = true");
				return m_Personalizado_22;
			}
			// Property Setter for element Personalizado_22 of type BigInteger 
			set
			{
				// Index 21 for Personalizado_22.
				CheckElementRestriction(21, value);
				m_IsValidPersonalizado_22 = true;
				m_Personalizado_22 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_22
		{
			get
			{
				return m_IsValidPersonalizado_22;
			}
			set
			{
				if (value != m_IsValidPersonalizado_22)
				{
					Personalizado_22 = 0;
					m_IsValidPersonalizado_22 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_23", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_23", null, Conversions.ConversionType.INTEGER, null, WhitespaceUtils.WhitespaceRule.COLLAPSE, "", "-1", "-1", "", "", "", "", "-1")]
		public BigInteger Personalizado_23
		{
			// Property Getter for element Personalizado_23 of type BigInteger 
			get
			{
				if (!m_IsValidPersonalizado_23)
					throw new LtInvalidStateException("The Property Personalizado_23 is not valid. Set Personalizado_23Valid = true");
				return m_Personalizado_23;
			}
			// Property Setter for element Personalizado_23 of type BigInteger 
			set
			{
				// Index 22 for Personalizado_23.
				CheckElementRestriction(22, value);
				m_IsValidPersonalizado_23 = true;
				m_Personalizado_23 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_23
		{
			get
			{
				return m_IsValidPersonalizado_23;
			}
			set
			{
				if (value != m_IsValidPersonalizado_23)
				{
					Personalizado_23 = 0;
					m_IsValidPersonalizado_23 = value;
				}
			}
		}


		/// <summary>
		/// The Decimal conversion matches the decimal the property holds. The COLLAPSE
		/// rule matches the other non-text elements.
		/// </summary>
		[ElementInfoSeqPrimOpt("Personalizado_24", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_24", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.COLLAPSE, "", "-1", "-1", "", "", "", "", "-1")]
		public decimal Personalizado_24
		{
			// Property Getter for element Personalizado_24 of type decimal 
			get
			{
				if (!m_IsValidPersonalizado_24)
					throw new LtInvalidStateException("The Property Personalizado_24 is not valid. Set Personalizado_24Valid = true");
				return m_Personalizado_24;
			}
			// Property Setter for element Personalizado_24 of type decimal 
			set
			{
				// Index 23 for Personalizado_24.
				CheckElementRestriction(23, value);
				m_IsValidPersonalizado_24 = true;
				m_Personalizado_24 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_24
		{
			get
			{
				return m_IsValidPersonalizado_24;
			}
			set
			{
				if (value != m_IsValidPersonalizado_24)
				{
					// As with the integer elements, flipping the flag always leaves 0 stored,
					// whether the element ends up present or absent.
					Personalizado_24 = 0;
					m_IsValidPersonalizado_24 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_25", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_25", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.COLLAPSE, "", "-1", "-1", "", "", "", "", "-1")]
		public decimal Personalizado_25
		{
			// Property Getter for element Personalizado_25 of type decimal 
			get
			{
				if (!m_IsValidPersonalizado_25)
					throw new LtInvalidStateException("The Property Personalizado_25 is not valid. Set Personalizado_25Valid = true");
				return m_Personalizado_25;
			}
			// Property Setter for element Personalizado_25 of type decimal 
			set
			{
				// Index 24 for Personalizado_25.
				CheckElementRestriction(24, value);
				m_IsValidPersonalizado_25 = true;
				m_Personalizado_25 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_25
		{
			get
			{
				return m_IsValidPersonalizado_25;
			}
			set
			{
				if (value != m_IsValidPersonalizado_25)
				{
					Personalizado_25 = 0;
					m_IsValidPersonalizado_25 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_26", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_26", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.COLLAPSE, "", "-1", "-1", "", "", "", "", "-1")]
		public decimal Personalizado_26
		{
			// Property Getter for element Personalizado_26 of type decimal 
			get
			{
				if (!m_IsValidPersonalizado_26)
					throw new LtInvalidStateException("The Property Personalizado_26 is not valid. Set Personalizado_26Valid = true");
				return m_Personalizado_26;
			}
			// Property Setter for element Personalizado_26 of type decimal 
			set
			{
				// Index 25 for Personalizado_26.
				CheckElementRestriction(25, value);
				m_IsValidPersonalizado_26 = true;
				m_Personalizado_26 = value; // set the value
			}
		}


		public  bool IsValidPersonalizado_26
		{
			get
			{
				return m_IsValidPersonalizado_26;
			}
			set
			{
				if (value != m_IsValidPersonalizado_26)
				{
					Personalizado_26 = 0;
					m_IsValidPersonalizado_26 = value;
				}
			}
		}


		/// <summary>
		/// Only the date elements fill the two range arguments, with 2000-01-01 and 2050-12-31 as
		/// the bounds. The text and numeric elements leave those arguments empty.
		/// </summary>
		[ElementInfoSeqPrimOpt("Personalizado_27", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_27", null, Conversions.ConversionType.DATE, null, WhitespaceUtils.WhitespaceRule.COLLAPSE, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public XmlDateTime Personalizado_27
		{
			// Property Getter for element Personalizado_27 of type XmlDateTime 
			get
			{
				if (!m_IsValidPersonalizado_27)
					throw new LtInvalidStateException("The Property Personalizado_27 is not valid. Set Personalizado_27Valid = true");
				// This returns the held XmlDateTime object itself, the same one the setter writes
				// into.
				return m_Personalizado_27;
			}
			// Property Setter for element Personalizado_27 of type XmlDateTime 
			set
			{
				// Index 26 for Personalizado_27. The check sees the incoming value before anything
				// is written into the held date.
				CheckElementRestriction(26, value);
				m_IsValidPersonalizado_27 = true;
				// This copies the incoming date into the existing object, keeping that object's
				// own Type, so the field is never replaced by the caller's object.
				m_Personalizado_27.SetDateTime( value, m_Personalizado_27.Type ); // set the value
			}
		}


		public  bool IsValidPersonalizado_27
		{
			get
			{
				return m_IsValidPersonalizado_27;
			}
			set
			{
				if (value != m_IsValidPersonalizado_27)
				{
					// A blank XSDDATE object is stored directly, not through the setter, replacing
					// the held date. The flag then takes the requested value, so turning it
					// on gives a present element with a blank date.
					m_Personalizado_27 = new XmlDateTime(XmlDateTime.DateType.XSDDATE);
					m_IsValidPersonalizado_27 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_28", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_28", null, Conversions.ConversionType.DATE, null, WhitespaceUtils.WhitespaceRule.COLLAPSE, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public XmlDateTime Personalizado_28
		{
			// Property Getter for element Personalizado_28 of type XmlDateTime 
			get
			{
				if (!m_IsValidPersonalizado_28)
					throw new LtInvalidStateException("The Property Personalizado_28 is not valid. Set Personalizado_28Valid = true");
				return m_Personalizado_28;
			}
			// Property Setter for element Personalizado_28 of type XmlDateTime 
			set
			{
				// Index 27 for Personalizado_28. As with the other dates, SetDateTime on the next
				// lines writes into the held object.
				CheckElementRestriction(27, value);
				m_IsValidPersonalizado_28 = true;
				m_Personalizado_28.SetDateTime( value, m_Personalizado_28.Type ); // set the value
			}
		}


		public  bool IsValidPersonalizado_28
		{
			get
			{
				return m_IsValidPersonalizado_28;
			}
			set
			{
				if (value != m_IsValidPersonalizado_28)
				{
					// The same reset as the other dates: a blank date is stored without the setter
					// before the flag is stored.
					m_Personalizado_28 = new XmlDateTime(XmlDateTime.DateType.XSDDATE);
					m_IsValidPersonalizado_28 = value;
				}
			}
		}


		[ElementInfoSeqPrimOpt("Personalizado_29", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_29", null, Conversions.ConversionType.DATE, null, WhitespaceUtils.WhitespaceRule.COLLAPSE, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public XmlDateTime Personalizado_29
		{
			// Property Getter for element Personalizado_29 of type XmlDateTime 
			get
			{
				if (!m_IsValidPersonalizado_29)
					throw new LtInvalidStateException("The Property Personalizado_29 is not valid. Set Personalizado_29Valid = true");
				return m_Personalizado_29;
			}
			// Property Setter for element Personalizado_29 of type XmlDateTime 
			set
			{
				// Index 28 for Personalizado_29, the last index, one below the twenty-nine fields.
				CheckElementRestriction(28, value);
				m_IsValidPersonalizado_29 = true;
				m_Personalizado_29.SetDateTime( value, m_Personalizado_29.Type ); // set the value
			}
		}


		public  bool IsValidPersonalizado_29
		{
			get
			{
				return m_IsValidPersonalizado_29;
			}
			set
			{
				if (value != m_IsValidPersonalizado_29)
				{
					// This blanks the last date. After this step, each of the twenty-nine IsValid
					// setters has reset its own value to its default.
					m_Personalizado_29 = new XmlDateTime(XmlDateTime.DateType.XSDDATE);
					m_IsValidPersonalizado_29 = value;
				}
			}
		}



		/// <summary>
		/// This must agree with TargetNamespace and the attribute URIs above, or the element and
		/// its children would not share one namespace.
		/// </summary>
		public override string Namespace
		{
			get { return "http://www.sii.cl/SiiDte";}
		}


		/// <summary>
		/// Returns the instance itself, so callers asking for the base object get this same
		/// ImpresionA with all its flags and values.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}
	}
}
