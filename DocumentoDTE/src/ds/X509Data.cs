/*
 * Carries the signer's certificate for the XML signature KeyInfo element as one mandatory base64
 * binary element, X509Certificate. It starts as BinaryData.Empty and is replaced through its
 * setter after the base restriction check for its sequence index.
 */
using DocumentoDTE.EnvioDTE_v10Lib;
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;

namespace DocumentoDTE.ds
{
	[XmlObjectInfoAttribute(XmlElementGroupType.Sequence, XmlElementType.Element, "X509Data", "http://www.w3.org/2000/09/xmldsig#", true, false, ConversionType.None, null, false)]
	public class X509Data : XmlCommonBase
	{
		protected LiquidTechnologies.Runtime.Net20.BinaryData m_X509Certificate;

		public X509Data()
		{
			_elementName = "X509Data";
			Init();
		}

		public X509Data(string elementName)
		{
			_elementName = elementName;
			Init();
		}

		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
			m_X509Certificate = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
		}

		public override object Clone()
		{
			X509Data tmp = new X509Data(_elementName);
			tmp.m_X509Certificate = m_X509Certificate;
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
		/// Mandatory element
		/// </summary>
		[ElementInfoSeqPrimMnd("X509Certificate", "http://www.w3.org/2000/09/xmldsig#", null, ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BinaryData X509Certificate
		{
			get
			{
				return m_X509Certificate;
			}
			set
			{
				base.CheckElementRestriction(0, value);
				m_X509Certificate = value;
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
