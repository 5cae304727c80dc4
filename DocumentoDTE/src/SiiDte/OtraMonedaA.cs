/*
 * Holds a shorter form of the foreign-currency totals, written under the same OtraMoneda element
 * name: a currency code, an optional exchange rate, one optional amount and a mandatory total. It
 * follows the same pattern as OtraMoneda. Each optional value has a validity flag that its setter
 * raises and its getter requires, throwing LtInvalidStateException while the flag is false.
 * Because the other children are absent, setters pass CheckElementRestriction the indexes 1 to 3.
 * Clone copies every field into a new instance built with the source's element name.
 */
using System;
using System.Xml.Schema;
using LiquidTechnologies.Runtime.Net20;
using LiquidTechnologies.Runtime.Net20.Conversions;
using LiquidTechnologies.Runtime.Net20.CryptoUtils;

namespace DocumentoDTE.SiiDte
{
	/// <summary>
	/// Uses the element name OtraMoneda, so the name alone does not tell this class apart from the
	/// OtraMoneda class.
	/// </summary>
	[XmlObjectInfo(
		XmlObjectBase.XmlElementGroupType.NotGrouped, 		// Element Group Type
		XmlObjectBase.XmlElementType.NoneElements, 			// Element Type
		"OtraMoneda", 	// Element Name
		"http://www.sii.cl/SiiDte", 	// Namespace
		true, 					// Contains Minimum Elements (used by Sequence)
		false, 					// Is Mixed Content
		ConversionType.Computed, 			// Built in conversion type
		null, 					// Basic Object XSD Type
		false 					// Is List
	)]
	public class OtraMonedaA: EnvioDTE_v10Lib.XmlCommonBase
	{
	    /// <summary>
	    /// Defaults to BOLIVAR in Init; it has no flag because the element is mandatory.
	    /// </summary>
	    protected Enumerations.TipMonType m_TpoMoneda;
		protected bool		m_IsValidTpoCambio;
		protected decimal	m_TpoCambio;
		protected bool		m_IsValidMntExeOtrMnda;
		protected decimal	m_MntExeOtrMnda;
		/// <summary>
		/// Mandatory total with no validity flag; it starts at 0.
		/// </summary>
		protected decimal	m_MntTotOtrMnda;
	
		// Constructors
		public OtraMonedaA() : base()
		{
			_elementName = "OtraMoneda";
			Init();
		}
		public OtraMonedaA(string elementName) : base()
		{
			_elementName = elementName;
			Init();
		}
		/// <summary>
		/// Both constructors call this: the currency becomes BOLIVAR, and both optional values
		/// become 0 with their flags false.
		/// </summary>
		protected override void Init()
		{		
			EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;

		    m_TpoMoneda = Enumerations.TipMonType.BOLIVAR;
			m_TpoCambio = 0;
			m_IsValidTpoCambio = false;
			m_MntExeOtrMnda = 0;
			m_IsValidMntExeOtrMnda = false;
			m_MntTotOtrMnda = 0;
		}

		
		// Standard function to deep copy an XmlObject
		public override object Clone()
		{
			// The new instance keeps this instance's element name; every field is a value type or
			// an enum, so plain assignment gives an independent copy.
			OtraMonedaA newOtraMonedaA = new OtraMonedaA(_elementName);

		    newOtraMonedaA.m_TpoMoneda = m_TpoMoneda;
			newOtraMonedaA.m_TpoCambio = m_TpoCambio;
			newOtraMonedaA.m_IsValidTpoCambio = m_IsValidTpoCambio;
			newOtraMonedaA.m_MntExeOtrMnda = m_MntExeOtrMnda;
			newOtraMonedaA.m_IsValidMntExeOtrMnda = m_IsValidMntExeOtrMnda;
			newOtraMonedaA.m_MntTotOtrMnda = m_MntTotOtrMnda;
			return newOtraMonedaA;
		}

		protected override string TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		[ElementInfoSeqEnumMnd("TpoMoneda", 	// Element Name
		                  "http://www.sii.cl/SiiDte", 	// Namespace
		                  null, 	// Built in conversion type
		                  typeof(Enumerations), 
		                  "TipMonTypeFromString", 
		                  "TipMonTypeToString"	// Conversion method to be called if any for enumeration
		                  )]
		public Enumerations.TipMonType TpoMoneda
		{
		    get { return m_TpoMoneda; }
		    set { m_TpoMoneda = value; }
		}
		
		/// <summary>
		/// Optional rate limited to 0.0001 through 999999.9999 inclusive, the same as in
		/// OtraMoneda.
		/// </summary>
		[ElementInfoSeqPrimOpt("TpoCambio", 	// Element Name
		                  "http://www.sii.cl/SiiDte", 	// Namespace
		                  "IsValidTpoCambio", // Valid flag
		                  null, 	// Built in conversion type
		                  ConversionType.Decimal, 	// XSD Built in type
		                  null, 	// Basic .NET Type
		                  WhitespaceUtils.WhitespaceRule.CollapseWS, 	// Whitespace Rule
		                  "",	// Fixed Value
		                  "-1", 	// Min size
			              "-1", 	// Max size
		                  "0.0001", 	// Min inclusive 
		                  "999999.9999", 	// Max inclusive 
		                  "", 	// Min exclusive
		                  "", 	// Max exclusive
		                  "-1"	// Fraction Digits
		                  )]
		public decimal TpoCambio
		{
			get
			{
				if (!m_IsValidTpoCambio)
					throw new LtInvalidStateException(
						"The Property TpoCambio is not valid. Set TpoCambioValid = true");

				return (m_TpoCambio);
			}
			set
			{
				// Index 1, as in OtraMoneda, since TpoCambio is the second element in both
				// sequences.
				CheckElementRestriction(1, value);
				m_IsValidTpoCambio = true;
				m_TpoCambio = value;
			}
		}
		public bool IsValidTpoCambio
		{
			set
			{
				// Blank string if going from validate to nonvalid
				if (! (value == m_IsValidTpoCambio))
				{
					// A change of the flag in either direction stores 0 straight in the field, with
					// no check; the next line then sets the flag to the requested value.
					m_TpoCambio = 0;
					m_IsValidTpoCambio = value;
				}
			}
			get
			{
				return (m_IsValidTpoCambio);
			}
			
		}
		
		/// <summary>
		/// Optional amount limited to 0.0001 through 99999999999999.9999 inclusive.
		/// </summary>
		[ElementInfoSeqPrimOpt("MntExeOtrMnda", 	// Element Name
		                  "http://www.sii.cl/SiiDte", 	// Namespace
		                  "IsValidMntExeOtrMnda", // Valid flag
		                  null, 	// Built in conversion type
		                  ConversionType.Decimal, 	// XSD Built in type
		                  null, 	// Basic .NET Type
		                  WhitespaceUtils.WhitespaceRule.CollapseWS, 	// Whitespace Rule
		                  "",	// Fixed Value
		                  "-1", 	// Min size
			              "-1", 	// Max size
		                  "0.0001", 	// Min inclusive 
		                  "99999999999999.9999", 	// Max inclusive 
		                  "", 	// Min exclusive
		                  "", 	// Max exclusive
		                  "-1"	// Fraction Digits
		                  )]
		public decimal MntExeOtrMnda
		{
			get
			{
				if (!m_IsValidMntExeOtrMnda)
					throw new LtInvalidStateException(
						"The Property MntExeOtrMnda is not valid. Set MntExeOtrMndaValid = true");

				return (m_MntExeOtrMnda);
			}
			set
			{
				// Index 2 here, while OtraMoneda passes 3 for this element because MntNetoOtrMnda
				// comes before it there.
				CheckElementRestriction(2, value);
				m_IsValidMntExeOtrMnda = true;
				m_MntExeOtrMnda = value;
			}
		}
		public bool IsValidMntExeOtrMnda
		{
			set
			{
				// Blank string if going from validate to nonvalid
				if (! (value == m_IsValidMntExeOtrMnda))
				{
					// Writes 0 straight to the field, then sets the flag to the requested value.
					m_MntExeOtrMnda = 0;
					m_IsValidMntExeOtrMnda = value;
				}
			}
			get
			{
				return (m_IsValidMntExeOtrMnda);
			}
			
		}
		
		/// <summary>
		/// Mandatory total with the same bounds as the amount above; it has no flag and can always
		/// be read.
		/// </summary>
		[ElementInfoSeqPrimMnd("MntTotOtrMnda", 	// Element Name
		                  "http://www.sii.cl/SiiDte", 	// Namespace
		                  null, 	// Built in conversion type
		                  ConversionType.Decimal, 	// XSD Built in type
		                  null, 	// Basic .NET Type
		                  WhitespaceUtils.WhitespaceRule.CollapseWS, 	// Whitespace Rule
		                  "",	// Fixed Value
		                  "-1", 	// Min size
			              "-1", 	// Max size
		                  "0.0001", 	// Min inclusive 
		                  "99999999999999.9999", 	// Max inclusive 
		                  "", 	// Min exclusive
		                  "", 	// Max exclusive
		                  "-1"	// Fraction Digits
		                  )]
		public decimal MntTotOtrMnda
		{
			get
			{
				return (m_MntTotOtrMnda);
			}
			set
			{
				// Index 3, the last position here; OtraMoneda passes 9 for the same element.
				CheckElementRestriction(3, value);
				m_MntTotOtrMnda = value;
			}
		}

		/// <summary>
		/// Returns the same namespace string as TargetNamespace.
		/// </summary>
		public override string Namespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}

		/// <summary>
		/// Returns the object itself.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}
	}
}
