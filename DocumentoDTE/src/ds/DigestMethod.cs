/*
 * Represents the XML signature DigestMethod element, with its Algorithm attribute fixed to the
 * SHA-1 digest URI of XML-DSig. Reference.Init creates one of these, so every new Reference starts
 * with this digest algorithm, and the setter rejects any other value.
 */
using System;
using DocumentoDTE.EnvioDTE_v10Lib;
using LiquidTechnologies.Runtime.Net20;




namespace DocumentoDTE.ds
{
	
	
	[XmlObjectInfoAttribute(XmlElementGroupType.NoElementGroup, XmlElementType.ElementLocalNoNamespace, "DigestMethod", "http://www.w3.org/2000/09/xmldsig#", true, false, ConversionType.None, null, false)]
	public class DigestMethod : XmlCommonBase
	{
		
		
		protected string m_Algorithm;
		
		
		
		public DigestMethod()
		{
			_elementName = "DigestMethod";
			Init();
		}
		
		
		public DigestMethod(string elementName)
		{
			_elementName = elementName;
			Init();
		}
		
		
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
			// Like the canonicalization URI, the literal goes through the collapse conversion
			// before it is stored.
			m_Algorithm = Conversions.stringFromString("http://www.w3.org/2000/09/xmldsig#sha1", WhitespaceUtils.WhitespaceRule.Collapse);
		}
		
		
		public override object Clone()
		{
			// The name-taking constructor keeps the element name, and Init in the copy has already
			// set the same fixed URI.
			DigestMethod tmp = new DigestMethod(_elementName);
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
