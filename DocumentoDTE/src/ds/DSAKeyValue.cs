/*
 * Carries a DSA public key for the XML signature KeyValue element as four mandatory base64 binary
 * elements: the domain parameters P, Q and G and the public value Y. Each starts as
 * BinaryData.Empty and is replaced through its setter after the base restriction check for its
 * sequence index. KeyValue holds this object as one branch of its RSA-or-DSA choice.
 */
using DocumentoDTE.EnvioDTE_v10Lib;
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;




namespace DocumentoDTE.ds
{
	[XmlObjectInfoAttribute(XmlElementGroupType.None, XmlElementType.Element, "DSAKeyValue", "http://www.w3.org/2000/09/xmldsig#", true, false, ConversionType.None, null, false)]
	public class DSAKeyValue : XmlCommonBase
	{
		
		
		/// <summary>
		/// Prime modulus P; the element is mandatory but stays empty until it is assigned.
		/// </summary>
		protected LiquidTechnologies.Runtime.Net20.BinaryData m_P;
		
		/// <summary>
		/// Prime divisor Q of P minus one.
		/// </summary>
		protected LiquidTechnologies.Runtime.Net20.BinaryData m_Q;
		
		/// <summary>
		/// Generator G of the subgroup of order Q.
		/// </summary>
		protected LiquidTechnologies.Runtime.Net20.BinaryData m_G;
		
		/// <summary>
		/// Public value Y, equal to G raised to the private key modulo P.
		/// </summary>
		protected LiquidTechnologies.Runtime.Net20.BinaryData m_Y;
		
		
		
		public DSAKeyValue()
		{
			_elementName = "DSAKeyValue";
			Init();
		}
		
		
		public DSAKeyValue(string elementName)
		{
			_elementName = elementName;
			Init();
		}
		
		
		/// <summary>
		/// Sets all four parameters to BinaryData.Empty, so a new key reads as empty values rather
		/// than null.
		/// </summary>
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
			m_P = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
			m_Q = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
			m_G = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
			m_Y = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
		}
		
		
		/// <summary>
		/// Assigns the four values directly to the copy instead of calling Clone on them, as the
		/// other classes do for nested element objects.
		/// </summary>
		public override object Clone()
		{
			DSAKeyValue tmp = new DSAKeyValue(_elementName);
			tmp.m_P = m_P;
			tmp.m_Q = m_Q;
			tmp.m_G = m_G;
			tmp.m_Y = m_Y;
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
		[ElementInfoSeqPrimMnd("P", "http://www.w3.org/2000/09/xmldsig#", null, ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BinaryData P
		{
			get
			{
				return m_P;
			}
			set
			{
				// Indexes 0 through 3 follow the order P, Q, G, Y; these setters store the value
				// as given, with no whitespace step.
				base.CheckElementRestriction(0, value);
				m_P = value;
				return;
			}
		}
		
		
		/// <summary>
		/// Mandatory element
		/// </summary>
		[ElementInfoSeqPrimMnd("Q", "http://www.w3.org/2000/09/xmldsig#", null, ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BinaryData Q
		{
			get
			{
				return m_Q;
			}
			set
			{
				base.CheckElementRestriction(1, value);
				m_Q = value;
				return;
			}
		}
		
		
		/// <summary>
		/// Mandatory element
		/// </summary>
		[ElementInfoSeqPrimMnd("G", "http://www.w3.org/2000/09/xmldsig#", null, ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BinaryData G
		{
			get
			{
				return m_G;
			}
			set
			{
				base.CheckElementRestriction(2, value);
				m_G = value;
				return;
			}
		}
		
		
		/// <summary>
		/// Mandatory element
		/// </summary>
		[ElementInfoSeqPrimMnd("Y", "http://www.w3.org/2000/09/xmldsig#", null, ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BinaryData Y
		{
			get
			{
				return m_Y;
			}
			set
			{
				base.CheckElementRestriction(3, value);
				m_Y = value;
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
