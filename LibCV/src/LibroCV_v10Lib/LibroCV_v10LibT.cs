/*
 * Declares a generic collection for simple-typed XML element values and an empty abstract base
 * deriving from XmlGeneratedClass. Neither type adds behaviour of its own.
 */
using LiquidTechnologies.Runtime.Net20;

namespace LibCV.LibroCV_v10Lib {

	public class XmlSimpleTypeCollection<T> : XmlTypeCollection<T>
	{
		/// <summary>
		/// Being internal, it can only be constructed within this assembly, and it passes every
		/// argument unchanged to the base.
		/// </summary>
		internal XmlSimpleTypeCollection( string elementName, string targetNamespace
						 , Conversions.ConversionType dataType 
						 , int minOccurs, int maxOccurs
						 , string formatOverride, WhitespaceUtils.WhitespaceRule wsRule 
						 , PrimitiveRestrictions primValues)
		 : base(elementName, targetNamespace, dataType, minOccurs, maxOccurs
			   , formatOverride, wsRule, primValues)
		{ 
		} 
	}
	public abstract class XmlCommonBase : XmlGeneratedClass
	{
		protected XmlCommonBase()
		{
		}
	}
}
