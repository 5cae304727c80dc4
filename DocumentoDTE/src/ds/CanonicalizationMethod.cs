/*
 * Represents the XML signature CanonicalizationMethod element, whose Algorithm attribute is fixed
 * to the Canonical XML 1.0 URI. Init sets the value, Clone carries it over, and the setter accepts
 * only that same string.
 */
using System;
using DocumentoDTE.EnvioDTE_v10Lib;
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;




namespace DocumentoDTE.ds
{
	
	
	[XmlObjectInfoAttribute(XmlElementGroupType.None, XmlElementType.Element, "CanonicalizationMethod", "http://www.w3.org/2000/09/xmldsig#", true, false, ConversionType.None, null, false)]
	public class CanonicalizationMethod : XmlCommonBase
	{
		
		
		protected string m_Algorithm;
		
		
		
		public CanonicalizationMethod()
		{
			_elementName = "CanonicalizationMethod";
			Init();
		}
		
		
		public CanonicalizationMethod(string elementName)
		{
			_elementName = elementName;
			Init();
		}
		
		
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
			// The literal is passed through the collapse conversion, so the stored value follows
			// the same whitespace rule the attribute declares.
			m_Algorithm = Conversions.stringFromString("http://www.w3.org/TR/2001/REC-xml-c14n-20010315", WhitespaceUtils.WhitespaceRule.Collapse);
		}
		
		
		/// <summary>
		/// The copy's own Init already sets the fixed URI, and copying m_Algorithm keeps the two
		/// identical.
		/// </summary>
		public override object Clone()
		{
			CanonicalizationMethod tmp = new CanonicalizationMethod(_elementName);
			tmp.m_Algorithm = m_Algorithm;
			return tmp;
		}
		
		
		protected override string TargetNamespace
		{
			get
			{
				return "http://www.w3.org/2000/09/xmldsig#";
			}
		}
		
		
		
		/// <summary>
		/// Fixed Value - Do not attempt to set
		/// </summary>
		[AttributeInfoPrimitiveAttribute("Algorithm", "", ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
		public string Algorithm
		{
			get
			{
				return m_Algorithm;
			}
			set
			{
				// Assigning the current value does nothing and does not even store it. Any other
				// string, including null, throws LtInvalidStateException quoting the fixed value,
				// so callers cannot change the algorithm.
				if ((m_Algorithm != value))
					throw new LtInvalidStateException(("The Property Algorithm is marked as read only and may only have the value \'" + (m_Algorithm.ToString() + "\'")));
			}
		}
		
		
		public override string Namespace
		{
			get
			{
				return "http://www.w3.org/2000/09/xmldsig#";
			}
		}
		
		
		public override XmlObjectBase GetBase()
		{
			return this;
		}
	}
}
