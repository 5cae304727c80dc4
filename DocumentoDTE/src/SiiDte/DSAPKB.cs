/*
 * Holds a DSA public key's P, Q, G and Y as four mandatory binary child elements of an element
 * named DSAPK by default, in the SII namespace. Init sets all four to BinaryData.Empty on
 * construction, and the XML element name is the only constructor argument. Every setter calls
 * CheckElementRestriction with the element's declared position (P 0, Q 1, G 2, Y 3) and stores the
 * value only after that call returns. Clone builds a new object under the same element name and
 * copies the four values across.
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
	public class DSAPKB: EnvioDTE_v10Lib.XmlCommonBase {

		/// <summary>
		/// Constructor
		/// </summary>
		public DSAPKB() {
			_elementName = "DSAPK" ;
			Init() ;
		}

		/// <summary>
		/// Constructor
		/// </summary>
		public DSAPKB(string elementName) {
			// A custom element name changes only the tag this object maps to; the four values
			// still start empty through Init.
			_elementName = elementName ;
			Init() ;
		}

		/// <summary>
		/// Initializes all the elements and attributes of the class.
		/// </summary>
		protected override void Init(){
			// This writes a field shared by all instances, so creating any object resets it.
			EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0 ;
			m_P = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
			m_Q = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
			m_G = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
			// After Init, none of the four values is unset: each holds BinaryData.Empty until a
			// setter replaces it.
			m_Y = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
		}

		/// <summary>
		/// Makes a copy of this class.
		/// </summary>
		public override Object Clone() {
			// Creating the copy runs Init first. Its empty defaults are then overwritten field by
			// field, which bypasses the setters and their checks.
			DSAPKB ret = new DSAPKB(_elementName) ;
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
				// Position 0 is P's slot in the element order. Because the check comes first, a
				// value that fails it is never stored.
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
				// Like P, but with position 1 for Q. A failing value leaves m_Q as it was.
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
				// Position 3 selects Y, the last of the four elements.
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
		/// Returns the object itself as its XmlObjectBase.
		/// </summary>
		public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase() {
		 return this;
		}
	}


}
