/*
 * Holds the four binary values of a DSA public key, P, Q, G and Y, as mandatory child elements of
 * an element named DSAPK by default in the SII namespace. Both constructors run Init, which sets
 * every value to BinaryData.Empty, so a new object has all four values empty until the setters
 * fill them. Each setter passes its element's position in declared order (P 0, Q 1, G 2, Y 3) to
 * CheckElementRestriction before storing the value. Clone carries all four values over to a new
 * object with the same element name.
 */
namespace DocumentoDTE.SiiDte
{
	#region Using directives

using System ;
using DocumentoDTE.EnvioDTE_v10Lib;
using LiquidTechnologies.Runtime.Net20;

#endregion



	/// <summary>
	/// C# class that represents the XML element DSAPK
	/// </summary>
	 [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute(
		LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.None,
		XmlObjectBase.XmlElementType.Element,
		"DSAPK", 
		"http://www.sii.cl/SiiDte", 
		true,
		false,
		LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String,
		null,
		false)]
	public class DSAPKA: EnvioDTE_v10Lib.XmlCommonBase {

		/// <summary>
		/// Constructor
		/// </summary>
		public DSAPKA() {
			_elementName = "DSAPK" ;
			Init() ;
		}

		/// <summary>
		/// Constructor
		/// </summary>
		public DSAPKA(string elementName) {
			// Lets the same structure be read or written under another element name; Init still
			// runs, so all four values start empty.
			_elementName = elementName ;
			Init() ;
		}

		/// <summary>
		/// Initializes all the elements and attributes of the class.
		/// </summary>
		protected override void Init(){
			// This value is shared by every instance and is written again each time any object is
			// initialized, before the key values are reset.
			EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0 ;
			// BinaryData.Empty is used instead of leaving the field unassigned, so a getter called
			// before its setter returns an empty value.
			m_P = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
			m_Q = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
			m_G = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
			m_Y = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
		}

		/// <summary>
		/// Makes a copy of this class.
		/// </summary>
		public override Object Clone() {
			// This constructor runs Init, and the four assignments below then replace the empty
			// values it set. They write the fields directly, so no restriction check runs on the
			// copy.
			DSAPKA ret = new DSAPKA(_elementName) ;
			ret.m_P = this.m_P;
			ret.m_Q = this.m_Q;
			ret.m_G = this.m_G;
			ret.m_Y = this.m_Y;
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
		"P", 
		"http://www.sii.cl/SiiDte", 
		null,
		LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Base64,
		null,
		LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,
		"", 
		"-1", 
		"-1", 
		"", 
		"", 
		"", 
		"", 
		"-1")]
		public LiquidTechnologies.Runtime.Net20.BinaryData P{
			get{ return(m_P) ;}
			set{ 
				// The check runs before the store, so if it throws, the previous P is kept.
				CheckElementRestriction(0,(object)value) ;
				m_P = value ;  
			}
		}
		protected LiquidTechnologies.Runtime.Net20.BinaryData m_P;



	[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute(
		"Q", 
		"http://www.sii.cl/SiiDte", 
		null,
		LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Base64,
		null,
		LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,
		"", 
		"-1", 
		"-1", 
		"", 
		"", 
		"", 
		"", 
		"-1")]
		public LiquidTechnologies.Runtime.Net20.BinaryData Q{
			get{ return(m_Q) ;}
			set{ 
				CheckElementRestriction(1,(object)value) ;
				m_Q = value ;  
			}
		}
		protected LiquidTechnologies.Runtime.Net20.BinaryData m_Q;



	[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute(
		"G", 
		"http://www.sii.cl/SiiDte", 
		null,
		LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Base64,
		null,
		LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,
		"", 
		"-1", 
		"-1", 
		"", 
		"", 
		"", 
		"", 
		"-1")]
		public LiquidTechnologies.Runtime.Net20.BinaryData G{
			get{ return(m_G) ;}
			set{ 
				CheckElementRestriction(2,(object)value) ;
				m_G = value ;  
			}
		}
		protected LiquidTechnologies.Runtime.Net20.BinaryData m_G;



	[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute(
		"Y", 
		"http://www.sii.cl/SiiDte", 
		null,
		LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Base64,
		null,
		LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,
		"", 
		"-1", 
		"-1", 
		"", 
		"", 
		"", 
		"", 
		"-1")]
		public LiquidTechnologies.Runtime.Net20.BinaryData Y{
			get{ return(m_Y) ;}
			set{ 
				// Index 3 is Y's place after P, Q and G; a rejected value leaves m_Y unchanged.
				CheckElementRestriction(3,(object)value) ;
				m_Y = value ;  
			}
		}
		protected LiquidTechnologies.Runtime.Net20.BinaryData m_Y;




		/// <summary>
		/// The namespace for this XmlObjectBase derived class is "http://www.sii.cl/SiiDte"
		/// </summary>
		public override string Namespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}

		/// <summary>
		/// The object is its own base, so nothing wraps it.
		/// </summary>
		public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase() {
		 return this;
		}
	}


}
