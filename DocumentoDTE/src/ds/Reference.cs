/*
 * Describes one signed reference in an XML signature: the URI attribute of the referenced data,
 * optional Transforms, the DigestMethod and the base64 DigestValue. Init leaves the URI empty,
 * Transforms absent, a DigestMethod with its fixed SHA-1 algorithm, and an empty digest. Clone
 * deep-copies the element children and takes the URI and digest value as they are.
 */
using System;
using DocumentoDTE.EnvioDTE_v10Lib;
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;




namespace DocumentoDTE.ds
{
	
	
	[XmlObjectInfoAttribute(XmlElementGroupType.None, XmlElementType.Element, "Reference", "http://www.w3.org/2000/09/xmldsig#", true, false, ConversionType.None, null, false)]
	public class Reference : XmlCommonBase
	{
		
		
		protected string m_URI;
		
		protected Transforms m_Transforms;
		
		protected DigestMethod m_DigestMethod;
		
		protected LiquidTechnologies.Runtime.Net20.BinaryData m_DigestValue;
		
		
		
		public Reference()
		{
			_elementName = "Reference";
			Init();
		}
		
		
		public Reference(string elementName)
		{
			_elementName = elementName;
			Init();
		}
		
		
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
			// The setter is the only path that collapses and checks the URI; this starting value
			// does not pass through it.
			m_URI = "";
			m_Transforms = null;
			// Created up front because the element is mandatory, and since its Algorithm cannot be
			// changed, this default fixes the digest algorithm.
			m_DigestMethod = new DigestMethod("DigestMethod");
			m_DigestValue = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
		}
		
		
		public override object Clone()
		{
			Reference tmp = new Reference(_elementName);
			tmp.m_URI = m_URI;
			tmp.m_Transforms = null;
			if ((null != m_Transforms))
				tmp.m_Transforms = (Transforms)(m_Transforms.Clone());
			tmp.m_DigestMethod = null;
			if ((null != m_DigestMethod))
				tmp.m_DigestMethod = (DigestMethod)(m_DigestMethod.Clone());
			// The digest is assigned directly, while the two element children each get their own
			// Clone.
			tmp.m_DigestValue = m_DigestValue;
			return tmp;
		}
		
		
		protected override string TargetNamespace
		{
			get
			{
				return "http://www.w3.org/2000/09/xmldsig#";
			}
		}
		
		
		
		[AttributeInfoPrimitiveAttribute("URI", "", ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
		public string URI
		{
			get
			{
				return m_URI;
			}
			set
			{
				// Collapsing happens before the attribute check, so the check sees normalized
				// text; for example " #F1   x " becomes "#F1 x".
				value = WhitespaceUtils.Collapse(value);
				base.CheckAttributeRestriction(0, value);
				m_URI = value;
				return;
			}
		}
		
		
		/// <summary>
		/// Optional element
		/// </summary>
		[ElementInfoSeqClsOpt("Transforms", "http://www.w3.org/2000/09/xmldsig#", XmlElementType.Element, typeof(Transforms))]
		public Transforms Transforms
		{
			get
			{
				return m_Transforms;
			}
			set
			{
				// Null means there is no Transforms element; a non-null value is renamed
				// Transforms and kept by reference.
				if ((null == value))
					m_Transforms = null;
				else
				{
					SetElementName(value, "Transforms");
					m_Transforms = value;
				}
			}
		}
		
		
		/// <summary>
		/// Mandatory element
		/// </summary>
		[ElementInfoSeqClsMnd("DigestMethod", "http://www.w3.org/2000/09/xmldsig#", XmlElementType.Element, typeof(DigestMethod), false)]
		public DigestMethod DigestMethod
		{
			get
			{
				return m_DigestMethod;
			}
			set
			{
				// Only a non-null value is stamped with the DigestMethod element name before it is
				// stored.
				base.Throw_IfPropertyIsNull(value, "DigestMethod");
				if ((null != value))
					SetElementName(value, "DigestMethod");
				m_DigestMethod = value;
				return;
			}
		}
		
		
		/// <summary>
		/// Mandatory element
		/// </summary>
		[ElementInfoSeqPrimMnd("DigestValue", "http://www.w3.org/2000/09/xmldsig#", null, ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BinaryData DigestValue
		{
			get
			{
				return m_DigestValue;
			}
			set
			{
				// Index 2, because Transforms and DigestMethod hold positions 0 and 1; the value
				// is stored as given.
				base.CheckElementRestriction(2, value);
				m_DigestValue = value;
				return;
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
