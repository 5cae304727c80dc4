/*
 * Models one document-wide discount or surcharge line as an element named DscRcgGlobal by default.
 * It holds a line number, a movement type, optional text, a value type, an amount, an optional
 * amount in another currency and an optional exemption indicator. Each optional value is paired
 * with an IsValid flag: Init clears it, the value's setter turns it on, and the getter throws
 * LtInvalidStateException while it is off. Numeric and text setters call CheckElementRestriction
 * with the element's position in declared order (NroLinDR 0 through IndExeDR 6) before storing,
 * while the enumeration setters store directly. Clone copies every value and flag to a new object
 * under the same element name.
 */
namespace DocumentoDTE.SiiDte
{
	#region Using directives

using System ;
using DocumentoDTE.EnvioDTE_v10Lib;
using LiquidTechnologies.Runtime.Net20;

#endregion



	/// <summary>
	/// C# class that represents the XML element DscRcgGlobal
	/// </summary>
	 [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute(
		LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.None,
		XmlObjectBase.XmlElementType.Element,
		"DscRcgGlobal", 
		"http://www.sii.cl/SiiDte", 
		true,
		false,
		LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String,
		null,
		false)]
	public class DscRcgGlobal: EnvioDTE_v10Lib.XmlCommonBase {

		/// <summary>
		/// Constructor
		/// </summary>
		public DscRcgGlobal() {
			_elementName = "DscRcgGlobal" ;
			Init() ;
		}

		/// <summary>
		/// Constructor
		/// </summary>
		public DscRcgGlobal(string elementName) {
			_elementName = elementName ;
			Init() ;
		}

		/// <summary>
		/// Initializes all the elements and attributes of the class.
		/// </summary>
		protected override void Init(){
			// This shared value is written again each time any object is initialized.
			EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0 ;
			m_NroLinDR = 0 ;
			m_TpoMov = Enumerations.DscRcgGlobal_TpoMov.D;
			m_GlosaDR = "";
			// The optional values start unset, so their getters throw until a setter runs or the
			// IsValid flag is turned on.
			m_IsValidGlosaDR = false ;
			m_TpoValor = Enumerations.DineroPorcentajeType.Percent;
			// Init writes these amounts directly, so these zeros never pass the checks that the
			// ValorDR and ValorDROtrMnda setters apply.
			m_ValorDR = new decimal(0);
			m_ValorDROtrMnda = new decimal(0);
			m_IsValidValorDROtrMnda = false ;
			m_IndExeDR = Enumerations.DscRcgGlobal_IndExeDR.n1;
			m_IsValidIndExeDR = false ;
		}

		/// <summary>
		/// Makes a deep copy of this class.
		/// </summary>
		public override Object Clone() {
			// The element-name constructor runs Init, and every default is then overwritten.
			// Copying the IsValid flags keeps each optional value's set or unset state. The direct
			// field writes skip the setters' checks.
			DscRcgGlobal ret = new DscRcgGlobal(_elementName) ;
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
		LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer,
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
				// The check comes first, so a rejected line number leaves the old one in place.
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
			"DscRcgGlobal_TpoMovFromString",
			"DscRcgGlobal_TpoMovToString")]
		public Enumerations.DscRcgGlobal_TpoMov TpoMov{
			get{ return(m_TpoMov) ;}
			// No restriction check is made here, so any DscRcgGlobal_TpoMov value is stored as
			// given.
			set{ m_TpoMov = value ;  }
		}
		protected Enumerations.DscRcgGlobal_TpoMov m_TpoMov;


	[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute(
		"GlosaDR", 
		"http://www.sii.cl/SiiDte", 
		"IsValidGlosaDR",
		null,
		LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String,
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
				// Reading an unset value throws instead of returning the stored default, so
				// callers should test IsValidGlosaDR first.
				if(!m_IsValidGlosaDR){ throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property GlosaDR is not valid. Set GlosaDRValid = true") ;}
				return(m_GlosaDR) ;
			}
			 set {
				// The check sees the raw text, before the whitespace handling below. If it throws,
				// neither the text nor the flag changes.
				CheckElementRestriction(2,(object)value) ;
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value) ;
				// Any successful set marks the element as present, even when the text is an empty
				// string.
				m_IsValidGlosaDR = true ;
				m_GlosaDR = value ;  
			}
		}

		public bool IsValidGlosaDR{
			get{ 
				return(m_IsValidGlosaDR) ;
			}
			set{
				// Only a change of state does anything. For example, with text "abc" and the flag
				// true, setting false runs GlosaDR = "" (which briefly sets the flag true) and
				// then stores false, leaving "" and an unset flag. Setting the flag true again
				// gives "" and a set flag, and setting it to its current value keeps the text.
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
			"DineroPorcentajeTypeFromString",
			"DineroPorcentajeTypeToString")]
		public Enumerations.DineroPorcentajeType TpoValor{
			get{ return(m_TpoValor) ;}
			set{ m_TpoValor = value ;  }
		}
		protected Enumerations.DineroPorcentajeType m_TpoValor;



	[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute(
		"ValorDR", 
		"http://www.sii.cl/SiiDte", 
		null,
		LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal,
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
				// Index 4 is ValorDR's position after NroLinDR, TpoMov, GlosaDR and TpoValor. A
				// rejected amount leaves m_ValorDR unchanged.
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
		LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal,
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
				// Because the getter throws while the flag is off, the 0 left by Init or by
				// clearing the flag is never returned.
				if(!m_IsValidValorDROtrMnda){ throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property ValorDROtrMnda is not valid. Set ValorDROtrMndaValid = true") ;}
				return(m_ValorDROtrMnda) ;
			}
			 set {
				CheckElementRestriction(5,(object)value) ;
				// The flag is set only after the check at index 5 returns, so a failed set leaves
				// both the amount and the flag as they were.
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
					// The amount is reset by writing 0 to the field, so the ValorDROtrMnda check
					// does not run and the flag is untouched. The next line then sets the flag to
					// the requested state.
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
			"DscRcgGlobal_IndExeDRFromString",
			"DscRcgGlobal_IndExeDRToString")]
		public Enumerations.DscRcgGlobal_IndExeDR IndExeDR{
			get{ 
				if(!m_IsValidIndExeDR){ throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IndExeDR is not valid. Set IndExeDRValid = true") ;}
				return(m_IndExeDR) ;
			}
			set{
				// This enumeration has no restriction check, and storing any value marks the
				// indicator as present.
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
					// This resets the indicator to n1 through the setter, which turns the flag on;
					// the next line then gives the flag the requested state.
					IndExeDR = Enumerations.DscRcgGlobal_IndExeDR.n1;
					m_IsValidIndExeDR = value ;
				}
			}
		}
		protected Enumerations.DscRcgGlobal_IndExeDR m_IndExeDR;
		protected bool m_IsValidIndExeDR ;




		/// <summary>
		/// The namespace for this XmlObjectBase derived class is "http://www.sii.cl/SiiDte"
		/// </summary>
		public override string Namespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}

		public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase() {
		 return this;
		}
	}


}
