/*
 * Models a document-wide discount or surcharge line as an element named DscRcgGlobal by default,
 * with the same elements and the same order as DscRcgGlobal. The difference is that movement type,
 * value type and exemption indicator use the DscRcgGlobalA enumerations, so TpoValor is a separate
 * type from DineroPorcentajeType. The optional text, the other-currency amount and the exemption
 * indicator each carry an IsValid flag, and their getters throw LtInvalidStateException while that
 * flag is off. Setters for the line number, text and amounts call CheckElementRestriction with the
 * element's declared position before storing, and Clone duplicates every value and flag.
 */
namespace DocumentoDTE.SiiDte
{
	#region Using directives

using System ;
using DocumentoDTE.EnvioDTE_v10Lib;

#endregion



	/// <summary>
	/// C# class that represents the XML element DscRcgGlobal
	/// </summary>
	 [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute(
		LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.none,
		XmlObjectBase.XmlElementType.Element,
		"DscRcgGlobal", 
		"http://www.sii.cl/SiiDte", 
		true,
		false,
		LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String,
		null,
		false)]
	public class DscRcgGlobalA: EnvioDTE_v10Lib.XmlCommonBase {

		/// <summary>
		/// Constructor
		/// </summary>
		public DscRcgGlobalA() {
			_elementName = "DscRcgGlobal" ;
			Init() ;
		}

		/// <summary>
		/// Constructor
		/// </summary>
		public DscRcgGlobalA(string elementName) {
			_elementName = elementName ;
			Init() ;
		}

		/// <summary>
		/// Initializes all the elements and attributes of the class.
		/// </summary>
		protected override void Init(){
			// Every initialization writes this value, which is shared by all instances.
			EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0 ;
			m_NroLinDR = 0 ;
			m_TpoMov = Enumerations.DscRcgGlobalA_TpoMov.D;
			m_GlosaDR = "";
			// GlosaDR, ValorDROtrMnda and IndExeDR start with their flags off, so reading them
			// throws until something sets them.
			m_IsValidGlosaDR = false ;
			m_TpoValor = Enumerations.DscRcgGlobalA_TpoValor.Percent;
			// These zeros are written directly and bypass the checks that the amount setters run.
			m_ValorDR = new decimal(0);
			m_ValorDROtrMnda = new decimal(0);
			m_IsValidValorDROtrMnda = false ;
			m_IndExeDR = Enumerations.DscRcgGlobalA_IndExeDR.n1;
			m_IsValidIndExeDR = false ;
		}

		/// <summary>
		/// Makes a deep copy of this class.
		/// </summary>
		public override Object Clone() {
			// Init runs inside this constructor, and its defaults are then overwritten. The
			// IsValid flags are copied with their values, so an unset optional value stays unset
			// in the copy. Field writes skip all setter checks.
			DscRcgGlobalA ret = new DscRcgGlobalA(_elementName) ;
			ret.m_NroLinDR = this.m_NroLinDR;
			ret.m_TpoMov = this.m_TpoMov;
			ret.m_GlosaDR = this.m_GlosaDR;
			ret.m_IsValidGlosaDR = this.m_IsValidGlosaDR;
			ret.m_TpoValor = this.m_TpoValor;
			ret.m_ValorDR = this.m_ValorDR;
			ret.m_ValorDROtrMnda = this.m_ValorDROtrMnda;
			ret.m_IsValidValorDROtrMnda = this.m_IsValidValorDROtrMnda;
			ret.m_IndExeDR = this.m_IndExeDR;
			ret.m_IsValidIndExeDR = this.m_IsValidIndExeDR;
			return(ret) ;
		}



		/// <summary>
		/// The Target namespace of the XML Schema that defines this element.
		/// </summary>
		protected override string TargetNamespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}


	[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute(
		"NroLinDR", 
		"http://www.sii.cl/SiiDte", 
		null,
		LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.BigIntegerString,
		null,
		LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,
		"", 
		"-1", 
		"-1", 
		"1", 
		"", 
		"", 
		"", 
		"-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger NroLinDR{
			get{ return(m_NroLinDR) ;}
			set{ 
				// If the check at position 0 throws, the line number is not replaced.
				CheckElementRestriction(0,(object)value) ;
				m_NroLinDR = value ;  
			}
		}
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_NroLinDR;



		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumMndAttribute(
			"TpoMov", 
			"http://www.sii.cl/SiiDte", 
			null,
			typeof( Enumerations),
			"DscRcgGlobalA_TpoMovFromString",
			"DscRcgGlobalA_TpoMovToString")]
		public Enumerations.DscRcgGlobalA_TpoMov TpoMov{
			get{ return(m_TpoMov) ;}
			// The enumeration is stored without any check.
			set{ m_TpoMov = value ;  }
		}
		protected Enumerations.DscRcgGlobalA_TpoMov m_TpoMov;


	[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute(
		"GlosaDR", 
		"http://www.sii.cl/SiiDte", 
		"IsValidGlosaDR",
		null,
		LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.AsciiString,
		null,
		LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve,
		"", 
		"-1", 
		"45", 
		"", 
		"", 
		"", 
		"", 
		"-1")]
		public string GlosaDR{
			get{
				// This throws rather than return the "" left by Init, so callers should test
				// IsValidGlosaDR before reading.
				if(!m_IsValidGlosaDR){ throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property GlosaDR is not valid. Set GlosaDRValid = true") ;}
				return(m_GlosaDR) ;
			}
			 set {
				// Position 2 is checked on the text as given, before whitespace handling; a
				// failure leaves both the text and the flag untouched.
				CheckElementRestriction(2,(object)value) ;
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value) ;
				// The element counts as present after any accepted set, including an empty string.
				m_IsValidGlosaDR = true ;
				m_GlosaDR = value ;  
			}
		}

		public bool IsValidGlosaDR{
			get{ 
				return(m_IsValidGlosaDR) ;
			}
			set{
				// For example, with the flag true and text "abc", setting false assigns "" through
				// the GlosaDR setter, which sets the flag true for a moment, and then stores
				// false. Turning the flag back on yields "" with the flag true, and setting the
				// flag to its current value changes nothing.
				if(value != m_IsValidGlosaDR){
					GlosaDR = "";
					m_IsValidGlosaDR = value ;
				}
			}
		}
		protected string m_GlosaDR ;
		protected bool m_IsValidGlosaDR ;


		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumMndAttribute(
			"TpoValor", 
			"http://www.sii.cl/SiiDte", 
			null,
			typeof( Enumerations),
			"DscRcgGlobalA_TpoValorFromString",
			"DscRcgGlobalA_TpoValorToString")]
		public Enumerations.DscRcgGlobalA_TpoValor TpoValor{
			get{ return(m_TpoValor) ;}
			// Only DscRcgGlobalA_TpoValor values fit here, with no check made on store.
			set{ m_TpoValor = value ;  }
		}
		protected Enumerations.DscRcgGlobalA_TpoValor m_TpoValor;



	[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute(
		"ValorDR", 
		"http://www.sii.cl/SiiDte", 
		null,
		LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.DecimalString,
		null,
		LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,
		"", 
		"-1", 
		"-1", 
		"0.01", 
		"9999999999999999.99", 
		"", 
		"", 
		"-1")]
		public decimal ValorDR{
			get{ return(m_ValorDR) ;}
			set{ 
				// Position 4 follows NroLinDR, TpoMov, GlosaDR and TpoValor. A value that fails
				// the check is not stored.
				CheckElementRestriction(4,(object)value) ;
				m_ValorDR = value ;  
			}
		}
		protected decimal m_ValorDR;


	[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute(
		"ValorDROtrMnda", 
		"http://www.sii.cl/SiiDte", 
		"IsValidValorDROtrMnda",
		null,
		LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.DecimalString,
		null,
		LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,
		"", 
		"-1", 
		"-1", 
		"0.0001", 
		"99999999999999.9999", 
		"", 
		"", 
		"-1")]
		public decimal ValorDROtrMnda{
			get{
				// Because the getter refuses to read while the flag is off, the default 0 is never
				// returned as if it had been set.
				if(!m_IsValidValorDROtrMnda){ throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property ValorDROtrMnda is not valid. Set ValorDROtrMndaValid = true") ;}
				return(m_ValorDROtrMnda) ;
			}
			 set {
				CheckElementRestriction(5,(object)value) ;
				// The flag is set only after the position 5 check returns.
				m_IsValidValorDROtrMnda = true ;
				m_ValorDROtrMnda = value ;  
			}
		}

		public bool IsValidValorDROtrMnda{
			get{ 
				return(m_IsValidValorDROtrMnda) ;
			}
			set{
				if(value != m_IsValidValorDROtrMnda){
					// Zero is written straight to the field, so it is not checked and the flag
					// then takes the requested value.
					m_ValorDROtrMnda = 0 ;
					m_IsValidValorDROtrMnda = value ;
				}
			}
		}
		protected decimal m_ValorDROtrMnda ;
		protected bool m_IsValidValorDROtrMnda ;


		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOptAttribute(
			"IndExeDR", 
			"http://www.sii.cl/SiiDte", 
			"IsValidIndExeDR",
			null,
			typeof( Enumerations),
			"DscRcgGlobalA_IndExeDRFromString",
			"DscRcgGlobalA_IndExeDRToString")]
		public Enumerations.DscRcgGlobalA_IndExeDR IndExeDR{
			get{ 
				if(!m_IsValidIndExeDR){ throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IndExeDR is not valid. Set IndExeDRValid = true") ;}
				return(m_IndExeDR) ;
			}
			set{
				// No restriction check is made, and any stored indicator is marked present.
				m_IndExeDR = value ;  
				m_IsValidIndExeDR = true ;
			}
		}
		public bool IsValidIndExeDR{
			get{ 
				return(m_IsValidIndExeDR) ;
			}
			set{
				if(value != m_IsValidIndExeDR){
					// This returns the indicator to n1 through the setter, then applies the
					// requested flag state.
					IndExeDR = Enumerations.DscRcgGlobalA_IndExeDR.n1;
					m_IsValidIndExeDR = value ;
				}
			}
		}
		protected Enumerations.DscRcgGlobalA_IndExeDR m_IndExeDR;
		protected bool m_IsValidIndExeDR ;




		/// <summary>
		/// The namespace for this XmlObjectBase derived class is "http://www.sii.cl/SiiDte"
		/// </summary>
		public override string Namespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}

		/// <summary>
		/// The object itself serves as its XmlObjectBase.
		/// </summary>
		public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase() {
		 return this;
		}
	}


}
