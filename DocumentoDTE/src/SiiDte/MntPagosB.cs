/*
 * Holds one payment entry: a mandatory date, a mandatory whole-number amount and an optional note
 * of up to 40 characters guarded by a validity flag. Each setter passes the value and the
 * element's position in the sequence to CheckElementRestriction before storing it. The attributes
 * on each property give the runtime the element name, namespace, XSD type, whitespace rule and
 * limits. Reading the note while its flag is false throws, so callers must assign the note or
 * raise the flag first. Clone builds a fresh instance through the constructor and then copies
 * every field into it.
 */
using System;
using System.Xml.Schema;
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;

namespace DocumentoDTE.SiiDte
{
	/// <summary>
	/// Maps the class to the MntPagos element in the SiiDte namespace, as an ungrouped element
	/// whose children form a sequence.
	/// </summary>
	[XmlObjectInfo(
		XmlObjectBase.XmlElementGroupType.None, 		// Element Group Type
		XmlObjectBase.XmlElementType.Element, 			// Element Type
		"MntPagos", 	// Element Name
		"http://www.sii.cl/SiiDte", 	// Namespace
		true, 					// Contains Minimum Elements (used by Sequence)
		false, 					// Is Mixed Content
		ConversionType.None, 			// Built in conversion type
		null, 					// Basic Object XSD Type
		false 					// Is List
	)]
	public class MntPagosB: EnvioDTE_v10Lib.XmlCommonBase
	{
	    /// <summary>
	    /// Created once in Init as a date-only value; the setter updates this object in place
	    /// rather than replacing it.
	    /// </summary>
	    protected XmlDateTime m_FchPago;
		protected BigInteger m_MntPago;
		/// <summary>
		/// Named in the GlosaPagos attribute as that element's valid flag; it starts false, and the
		/// getter throws while it stays false.
		/// </summary>
		protected bool		m_IsValidGlosaPagos;
		protected string		m_GlosaPagos;
	
		// Constructors
		public MntPagosB() : base()
		{
			_elementName = "MntPagos";
			Init();
		}
		/// <summary>
		/// Lets the same type be written under another element name; Clone uses it to keep the
		/// source's name.
		/// </summary>
		public MntPagosB(string elementName) : base()
		{
			_elementName = elementName;
			Init();
		}
		/// <summary>
		/// Both constructors call this, so every instance, a clone included, starts with an empty
		/// date of date type, an amount of 0 and an empty note marked not valid.
		/// </summary>
		protected override void Init()
		{		
			EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;

		    m_FchPago = new XmlDateTime(XmlDateTime.DateType.Date);
			m_MntPago = 0;
			m_GlosaPagos = "";
			m_IsValidGlosaPagos = false;
		}

		
		// Standard function to deep copy an XmlObject
		public override object Clone()
		{
			MntPagosB newMntPagosB = new MntPagosB(_elementName);

		    // The date object is cloned so the copy and the source do not share one mutable
		    // XmlDateTime; the other fields are assigned directly.
		    newMntPagosB.m_FchPago = (XmlDateTime)m_FchPago.Clone();
			newMntPagosB.m_MntPago = m_MntPago;
			newMntPagosB.m_GlosaPagos = m_GlosaPagos;
			newMntPagosB.m_IsValidGlosaPagos = m_IsValidGlosaPagos;
			return newMntPagosB;
		}

		protected override string TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		/// <summary>
		/// Mandatory date, limited to 2000-01-01 through 2050-12-31 inclusive, with whitespace
		/// collapsed.
		/// </summary>
		[ElementInfoSeqPrimMnd("FchPago", 	// Element Name
		                  "http://www.sii.cl/SiiDte", 	// Namespace
		                  null, 	// Built in conversion type
		                  ConversionType.Date, 	// XSD Built in type
		                  null, 	// Basic .NET Type
		                  WhitespaceUtils.WhitespaceRule.Collapse, 	// Whitespace Rule
		                  "",	// Fixed Value
		                  "-1", 	// Min size
			              "-1", 	// Max size
		                  "2000-01-01", 	// Min inclusive 
		                  "2050-12-31", 	// Max inclusive 
		                  "", 	// Min exclusive
		                  "", 	// Max exclusive
		                  "-1"	// Fraction Digits
		                  )]
		public XmlDateTime FchPago
		{
		    // Returns the stored instance itself, not a copy.
		    get { return m_FchPago; }
		    set
			{ 
				// Index 0 is this element's position in the sequence. SetDateTime is given the
				// Date_Type set in Init, so the stored value stays a plain date.
				CheckElementRestriction(0, value);
			    m_FchPago.SetDateTime(value, m_FchPago.Type);
			}
		}
		
		/// <summary>
		/// Mandatory integer amount with a lower bound of 0 and no upper bound.
		/// </summary>
		[ElementInfoSeqPrimMnd("MntPago", 	// Element Name
		                  "http://www.sii.cl/SiiDte", 	// Namespace
		                  null, 	// Built in conversion type
		                  ConversionType.type_integer, 	// XSD Built in type
		                  null, 	// Basic .NET Type
		                  WhitespaceUtils.WhitespaceRule.Collapse, 	// Whitespace Rule
		                  "",	// Fixed Value
		                  "-1", 	// Min size
			              "-1", 	// Max size
		                  "0", 	// Min inclusive 
		                  "", 	// Max inclusive 
		                  "", 	// Min exclusive
		                  "", 	// Max exclusive
		                  "-1"	// Fraction Digits
		                  )]
		public BigInteger MntPago
		{
			get
			{
				return (m_MntPago);
			}
			set
			{
				CheckElementRestriction(1, value);
				m_MntPago = value;
			}
		}
		
		/// <summary>
		/// Optional note of at most 40 characters, with whitespace kept as given.
		/// </summary>
		[ElementInfoSeqPrimOpt("GlosaPagos", 	// Element Name
		                  "http://www.sii.cl/SiiDte", 	// Namespace
		                  "IsValidGlosaPagos", // Valid flag
		                  null, 	// Built in conversion type
		                  ConversionType.String, 	// XSD Built in type
		                  null, 	// Basic .NET Type
		                  WhitespaceUtils.WhitespaceRule.Preserve, 	// Whitespace Rule
		                  "",	// Fixed Value
		                  "-1", 	// Min size
			              "40", 	// Max size
		                  "", 	// Min inclusive 
		                  "", 	// Max inclusive 
		                  "", 	// Min exclusive
		                  "", 	// Max exclusive
		                  "-1"	// Fraction Digits
		                  )]
		public string GlosaPagos
		{
			get
			{
				if (!m_IsValidGlosaPagos)
					throw new LtInvalidStateException(
						"The Property GlosaPagos is not valid. Set GlosaPagosValid = true");

				return (m_GlosaPagos);
			}
			set
			{
				// The check sees the raw value before WhitespaceUtils.Preserve runs; assigning any
				// value, the empty string included, marks the note valid.
				CheckElementRestriction(2, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidGlosaPagos = true;
				m_GlosaPagos = value;
			}
		}
		public bool IsValidGlosaPagos
		{
			set
			{
				// Blank string if going from validate to nonvalid
				if (! (value == m_IsValidGlosaPagos))
				{
					// A change of the flag in either direction writes the empty string straight to
					// the note's field, so the setter's check does not run and the flag is not raised.
					// The flag is then assigned the requested value. Setting the flag to its current
					// value changes nothing.
					m_GlosaPagos = "";
					m_IsValidGlosaPagos = value;
				}
			}
			get
			{
				return (m_IsValidGlosaPagos);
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
}
