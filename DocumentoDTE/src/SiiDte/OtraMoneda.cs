/*
 * Holds a document's totals in a foreign currency: a currency code, an optional exchange rate,
 * several optional amounts, a bounded list of ImpRetOtrMnda entries and a mandatory grand total.
 * Each optional decimal is paired with a validity flag. The setter raises the flag, and the getter
 * throws LtInvalidStateException while the flag is false. Setters pass CheckElementRestriction the
 * value and an index that follows declaration order: 1 for TpoCambio through 9 for MntTotOtrMnda,
 * with 7 left to the collection. Clone copies every field and clones each collection item into the
 * new instance.
 */
using System;
using System.Xml.Schema;
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;

namespace DocumentoDTE.SiiDte
{
	/// <summary>
	/// Maps the class to the OtraMoneda element in the SiiDte namespace; OtraMonedaA uses the same
	/// element name with fewer children.
	/// </summary>
	[XmlObjectInfo(
		XmlObjectBase.XmlElementGroupType.None, 		// Element Group Type
		XmlObjectBase.XmlElementType.Element, 			// Element Type
		"OtraMoneda", 	// Element Name
		"http://www.sii.cl/SiiDte", 	// Namespace
		true, 					// Contains Minimum Elements (used by Sequence)
		false, 					// Is Mixed Content
		ConversionType.None, 			// Built in conversion type
		null, 					// Basic Object XSD Type
		false 					// Is List
	)]
	public class OtraMoneda: EnvioDTE_v10Lib.XmlCommonBase
	{
	    /// <summary>
	    /// Mandatory currency code; Init sets it to BOLIVAR, so an instance whose currency is never
	    /// assigned carries that code.
	    /// </summary>
	    protected Enumerations.TipMonType m_TpoMoneda;
		/// <summary>
		/// Each m_IsValid flag below records whether its paired optional value has been set; all of
		/// them start false.
		/// </summary>
		protected bool		m_IsValidTpoCambio;
		protected decimal	m_TpoCambio;
		protected bool		m_IsValidMntNetoOtrMnda;
		protected decimal	m_MntNetoOtrMnda;
		protected bool		m_IsValidMntExeOtrMnda;
		protected decimal	m_MntExeOtrMnda;
		protected bool		m_IsValidMntFaeCarneOtrMnda;
		protected decimal	m_MntFaeCarneOtrMnda;
		protected bool		m_IsValidMntMargComOtrMnda;
		protected decimal	m_MntMargComOtrMnda;
		protected bool		m_IsValidIVAOtrMnda;
		protected decimal	m_IVAOtrMnda;
	    /// <summary>
	    /// Created in Init and exposed only through a getter, so callers add and remove items on
	    /// this one instance.
	    /// </summary>
	    protected EnvioDTE_v10Lib.XmlObjectCollection<ImpRetOtrMnda> m_ImpRetOtrMnda;
		protected bool		m_IsValidIVANoRetOtrMnda;
		protected decimal	m_IVANoRetOtrMnda;
		/// <summary>
		/// Mandatory grand total with no validity flag; it reads as 0 until it is set.
		/// </summary>
		protected decimal	m_MntTotOtrMnda;
	
		// Constructors
		public OtraMoneda() : base()
		{
			_elementName = "OtraMoneda";
			Init();
		}
		public OtraMoneda(string elementName) : base()
		{
			_elementName = elementName;
			Init();
		}
		/// <summary>
		/// Resets every field: the currency to BOLIVAR, every decimal to 0 with its flag false, and
		/// a new empty collection. Both constructors call this, so a clone starts from these
		/// defaults before values are copied in.
		/// </summary>
		protected override void Init()
		{		
			EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;

		    m_TpoMoneda = Enumerations.TipMonType.BOLIVAR;
			m_TpoCambio = 0;
			m_IsValidTpoCambio = false;
			m_MntNetoOtrMnda = 0;
			m_IsValidMntNetoOtrMnda = false;
			m_MntExeOtrMnda = 0;
			m_IsValidMntExeOtrMnda = false;
			m_MntFaeCarneOtrMnda = 0;
			m_IsValidMntFaeCarneOtrMnda = false;
			m_MntMargComOtrMnda = 0;
			m_IsValidMntMargComOtrMnda = false;
			m_IVAOtrMnda = 0;
			m_IsValidIVAOtrMnda = false;
		    // The collection is given its element name, its namespace and the bounds 0 and 20.
		    m_ImpRetOtrMnda = new EnvioDTE_v10Lib.XmlObjectCollection<ImpRetOtrMnda>("ImpRetOtrMnda", "http://www.sii.cl/SiiDte", 0, 20, false);
			m_IVANoRetOtrMnda = 0; m_IsValidIVANoRetOtrMnda = false;
			m_MntTotOtrMnda = 0;
		}

		
		// Standard function to deep copy an XmlObject
		public override object Clone()
		{
			OtraMoneda newOtraMoneda = new OtraMoneda(_elementName);

		    newOtraMoneda.m_TpoMoneda = m_TpoMoneda;
			newOtraMoneda.m_TpoCambio = m_TpoCambio;
			newOtraMoneda.m_IsValidTpoCambio = m_IsValidTpoCambio;
			newOtraMoneda.m_MntNetoOtrMnda = m_MntNetoOtrMnda;
			newOtraMoneda.m_IsValidMntNetoOtrMnda = m_IsValidMntNetoOtrMnda;
			newOtraMoneda.m_MntExeOtrMnda = m_MntExeOtrMnda;
			newOtraMoneda.m_IsValidMntExeOtrMnda = m_IsValidMntExeOtrMnda;
			newOtraMoneda.m_MntFaeCarneOtrMnda = m_MntFaeCarneOtrMnda;
			newOtraMoneda.m_IsValidMntFaeCarneOtrMnda = m_IsValidMntFaeCarneOtrMnda;
			newOtraMoneda.m_MntMargComOtrMnda = m_MntMargComOtrMnda;
			newOtraMoneda.m_IsValidMntMargComOtrMnda = m_IsValidMntMargComOtrMnda;
			newOtraMoneda.m_IVAOtrMnda = m_IVAOtrMnda;
			newOtraMoneda.m_IsValidIVAOtrMnda = m_IsValidIVAOtrMnda;
		    // Each ImpRetOtrMnda item is cloned and added to the collection the new object's own
		    // Init created, so the copy shares no items with the source.
		    foreach (ImpRetOtrMnda iter in m_ImpRetOtrMnda)
		        newOtraMoneda.m_ImpRetOtrMnda.Add((ImpRetOtrMnda)iter.Clone());
			newOtraMoneda.m_IVANoRetOtrMnda = m_IVANoRetOtrMnda;
			newOtraMoneda.m_IsValidIVANoRetOtrMnda = m_IsValidIVANoRetOtrMnda;
			newOtraMoneda.m_MntTotOtrMnda = m_MntTotOtrMnda;
			return newOtraMoneda;
		}

		protected override string TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		/// <summary>
		/// Enum element whose text conversion uses Enumerations.TipMonTypeFromString and
		/// TipMonTypeToString, as named in the attribute.
		/// </summary>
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
		    // Unlike the other setters, this one makes no restriction check; any enum member is
		    // stored as given.
		    set { m_TpoMoneda = value; }
		}
		
		/// <summary>
		/// Optional rate limited to 0.0001 through 999999.9999 inclusive, a smaller maximum than
		/// the amounts below.
		/// </summary>
		[ElementInfoSeqPrimOpt("TpoCambio", 	// Element Name
		                  "http://www.sii.cl/SiiDte", 	// Namespace
		                  "IsValidTpoCambio", // Valid flag
		                  null, 	// Built in conversion type
		                  ConversionType.Decimal, 	// XSD Built in type
		                  null, 	// Basic .NET Type
		                  WhitespaceUtils.WhitespaceRule.Collapse, 	// Whitespace Rule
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
				// Index 1 follows TpoMoneda at 0. For example, setting 850.5 passes the check,
				// raises the flag and stores 850.5.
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
					// A change of the flag in either direction writes 0 straight to the
					// m_TpoCambio field, not through the TpoCambio setter, so the check does not
					// run and the flag is not raised. The next line then sets the flag to the
					// requested value.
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
		/// Optional amount limited to 0.0001 through 99999999999999.9999 inclusive; every remaining
		/// amount in this class uses the same bounds.
		/// </summary>
		[ElementInfoSeqPrimOpt("MntNetoOtrMnda", 	// Element Name
		                  "http://www.sii.cl/SiiDte", 	// Namespace
		                  "IsValidMntNetoOtrMnda", // Valid flag
		                  null, 	// Built in conversion type
		                  ConversionType.Decimal, 	// XSD Built in type
		                  null, 	// Basic .NET Type
		                  WhitespaceUtils.WhitespaceRule.Collapse, 	// Whitespace Rule
		                  "",	// Fixed Value
		                  "-1", 	// Min size
			              "-1", 	// Max size
		                  "0.0001", 	// Min inclusive 
		                  "99999999999999.9999", 	// Max inclusive 
		                  "", 	// Min exclusive
		                  "", 	// Max exclusive
		                  "-1"	// Fraction Digits
		                  )]
		public decimal MntNetoOtrMnda
		{
			get
			{
				if (!m_IsValidMntNetoOtrMnda)
					throw new LtInvalidStateException(
						"The Property MntNetoOtrMnda is not valid. Set MntNetoOtrMndaValid = true");

				return (m_MntNetoOtrMnda);
			}
			set
			{
				// Index 2; the flag is raised only after the check call returns.
				CheckElementRestriction(2, value);
				m_IsValidMntNetoOtrMnda = true;
				m_MntNetoOtrMnda = value;
			}
		}
		public bool IsValidMntNetoOtrMnda
		{
			set
			{
				// Blank string if going from validate to nonvalid
				if (! (value == m_IsValidMntNetoOtrMnda))
				{
					// Same reset as IsValidTpoCambio: the value becomes 0, and the flag ends at
					// the value passed in.
					m_MntNetoOtrMnda = 0;
					m_IsValidMntNetoOtrMnda = value;
				}
			}
			get
			{
				return (m_IsValidMntNetoOtrMnda);
			}
			
		}
		
		[ElementInfoSeqPrimOpt("MntExeOtrMnda", 	// Element Name
		                  "http://www.sii.cl/SiiDte", 	// Namespace
		                  "IsValidMntExeOtrMnda", // Valid flag
		                  null, 	// Built in conversion type
		                  ConversionType.Decimal, 	// XSD Built in type
		                  null, 	// Basic .NET Type
		                  WhitespaceUtils.WhitespaceRule.Collapse, 	// Whitespace Rule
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
				// Index 3 in the sequence.
				CheckElementRestriction(3, value);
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
					// Writes 0 straight to the field, then leaves the flag at the requested value.
					m_MntExeOtrMnda = 0;
					m_IsValidMntExeOtrMnda = value;
				}
			}
			get
			{
				return (m_IsValidMntExeOtrMnda);
			}
			
		}
		
		[ElementInfoSeqPrimOpt("MntFaeCarneOtrMnda", 	// Element Name
		                  "http://www.sii.cl/SiiDte", 	// Namespace
		                  "IsValidMntFaeCarneOtrMnda", // Valid flag
		                  null, 	// Built in conversion type
		                  ConversionType.Decimal, 	// XSD Built in type
		                  null, 	// Basic .NET Type
		                  WhitespaceUtils.WhitespaceRule.Collapse, 	// Whitespace Rule
		                  "",	// Fixed Value
		                  "-1", 	// Min size
			              "-1", 	// Max size
		                  "0.0001", 	// Min inclusive 
		                  "99999999999999.9999", 	// Max inclusive 
		                  "", 	// Min exclusive
		                  "", 	// Max exclusive
		                  "-1"	// Fraction Digits
		                  )]
		public decimal MntFaeCarneOtrMnda
		{
			get
			{
				if (!m_IsValidMntFaeCarneOtrMnda)
					throw new LtInvalidStateException(
						"The Property MntFaeCarneOtrMnda is not valid. Set MntFaeCarneOtrMndaValid = true");

				return (m_MntFaeCarneOtrMnda);
			}
			set
			{
				// Index 4 in the sequence.
				CheckElementRestriction(4, value);
				m_IsValidMntFaeCarneOtrMnda = true;
				m_MntFaeCarneOtrMnda = value;
			}
		}
		public bool IsValidMntFaeCarneOtrMnda
		{
			set
			{
				// Blank string if going from validate to nonvalid
				if (! (value == m_IsValidMntFaeCarneOtrMnda))
				{
					// Writes 0 straight to the field, then leaves the flag at the requested value.
					m_MntFaeCarneOtrMnda = 0;
					m_IsValidMntFaeCarneOtrMnda = value;
				}
			}
			get
			{
				return (m_IsValidMntFaeCarneOtrMnda);
			}
			
		}
		
		[ElementInfoSeqPrimOpt("MntMargComOtrMnda", 	// Element Name
		                  "http://www.sii.cl/SiiDte", 	// Namespace
		                  "IsValidMntMargComOtrMnda", // Valid flag
		                  null, 	// Built in conversion type
		                  ConversionType.Decimal, 	// XSD Built in type
		                  null, 	// Basic .NET Type
		                  WhitespaceUtils.WhitespaceRule.Collapse, 	// Whitespace Rule
		                  "",	// Fixed Value
		                  "-1", 	// Min size
			              "-1", 	// Max size
		                  "0.0001", 	// Min inclusive 
		                  "99999999999999.9999", 	// Max inclusive 
		                  "", 	// Min exclusive
		                  "", 	// Max exclusive
		                  "-1"	// Fraction Digits
		                  )]
		public decimal MntMargComOtrMnda
		{
			get
			{
				if (!m_IsValidMntMargComOtrMnda)
					throw new LtInvalidStateException(
						"The Property MntMargComOtrMnda is not valid. Set MntMargComOtrMndaValid = true");

				return (m_MntMargComOtrMnda);
			}
			set
			{
				// Index 5 in the sequence.
				CheckElementRestriction(5, value);
				m_IsValidMntMargComOtrMnda = true;
				m_MntMargComOtrMnda = value;
			}
		}
		public bool IsValidMntMargComOtrMnda
		{
			set
			{
				// Blank string if going from validate to nonvalid
				if (! (value == m_IsValidMntMargComOtrMnda))
				{
					// Writes 0 straight to the field, then leaves the flag at the requested value.
					m_MntMargComOtrMnda = 0;
					m_IsValidMntMargComOtrMnda = value;
				}
			}
			get
			{
				return (m_IsValidMntMargComOtrMnda);
			}
			
		}
		
		[ElementInfoSeqPrimOpt("IVAOtrMnda", 	// Element Name
		                  "http://www.sii.cl/SiiDte", 	// Namespace
		                  "IsValidIVAOtrMnda", // Valid flag
		                  null, 	// Built in conversion type
		                  ConversionType.Decimal, 	// XSD Built in type
		                  null, 	// Basic .NET Type
		                  WhitespaceUtils.WhitespaceRule.Collapse, 	// Whitespace Rule
		                  "",	// Fixed Value
		                  "-1", 	// Min size
			              "-1", 	// Max size
		                  "0.0001", 	// Min inclusive 
		                  "99999999999999.9999", 	// Max inclusive 
		                  "", 	// Min exclusive
		                  "", 	// Max exclusive
		                  "-1"	// Fraction Digits
		                  )]
		public decimal IVAOtrMnda
		{
			get
			{
				if (!m_IsValidIVAOtrMnda)
					throw new LtInvalidStateException(
						"The Property IVAOtrMnda is not valid. Set IVAOtrMndaValid = true");

				return (m_IVAOtrMnda);
			}
			set
			{
				// Index 6 in the sequence.
				CheckElementRestriction(6, value);
				m_IsValidIVAOtrMnda = true;
				m_IVAOtrMnda = value;
			}
		}
		public bool IsValidIVAOtrMnda
		{
			set
			{
				// Blank string if going from validate to nonvalid
				if (! (value == m_IsValidIVAOtrMnda))
				{
					// Writes 0 straight to the field, then leaves the flag at the requested value.
					m_IVAOtrMnda = 0;
					m_IsValidIVAOtrMnda = value;
				}
			}
			get
			{
				return (m_IsValidIVAOtrMnda);
			}
			
		}
		
		/// <summary>
		/// Repeating child element placed between IVAOtrMnda and IVANoRetOtrMnda; it takes index 7,
		/// which is why the next setter passes 8.
		/// </summary>
		[ElementInfoSeqClsCol("ImpRetOtrMnda", 	// Element Name
		                  "http://www.sii.cl/SiiDte", 	// Namespace
		                  XmlObjectBase.XmlElementType.Element	// Collection Element Type
		)]
		public EnvioDTE_v10Lib.XmlObjectCollection<ImpRetOtrMnda> ImpRetOtrMnda
		{
		    // Read-only reference with no setter, so the list can be emptied but never replaced.
		    get { return m_ImpRetOtrMnda; }
		}
		
		[ElementInfoSeqPrimOpt("IVANoRetOtrMnda", 	// Element Name
		                  "http://www.sii.cl/SiiDte", 	// Namespace
		                  "IsValidIVANoRetOtrMnda", // Valid flag
		                  null, 	// Built in conversion type
		                  ConversionType.Decimal, 	// XSD Built in type
		                  null, 	// Basic .NET Type
		                  WhitespaceUtils.WhitespaceRule.Collapse, 	// Whitespace Rule
		                  "",	// Fixed Value
		                  "-1", 	// Min size
			              "-1", 	// Max size
		                  "0.0001", 	// Min inclusive 
		                  "99999999999999.9999", 	// Max inclusive 
		                  "", 	// Min exclusive
		                  "", 	// Max exclusive
		                  "-1"	// Fraction Digits
		                  )]
		public decimal IVANoRetOtrMnda
		{
			get
			{
				if (!m_IsValidIVANoRetOtrMnda)
					throw new LtInvalidStateException(
						"The Property IVANoRetOtrMnda is not valid. Set IVANoRetOtrMndaValid = true");

				return (m_IVANoRetOtrMnda);
			}
			set
			{
				// Index 8; 7 belongs to the ImpRetOtrMnda collection.
				CheckElementRestriction(8, value);
				m_IsValidIVANoRetOtrMnda = true;
				m_IVANoRetOtrMnda = value;
			}
		}
		public bool IsValidIVANoRetOtrMnda
		{
			set
			{
				// Blank string if going from validate to nonvalid
				if (! (value == m_IsValidIVANoRetOtrMnda))
				{
					// Writes 0 straight to the field, then leaves the flag at the requested value.
					m_IVANoRetOtrMnda = 0;
					m_IsValidIVANoRetOtrMnda = value;
				}
			}
			get
			{
				return (m_IsValidIVANoRetOtrMnda);
			}
			
		}
		
		/// <summary>
		/// Mandatory total with the same amount bounds; having no flag, it can always be read, even
		/// before it is set.
		/// </summary>
		[ElementInfoSeqPrimMnd("MntTotOtrMnda", 	// Element Name
		                  "http://www.sii.cl/SiiDte", 	// Namespace
		                  null, 	// Built in conversion type
		                  ConversionType.Decimal, 	// XSD Built in type
		                  null, 	// Basic .NET Type
		                  WhitespaceUtils.WhitespaceRule.Collapse, 	// Whitespace Rule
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
				// Index 9, the last position in this sequence.
				CheckElementRestriction(9, value);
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
