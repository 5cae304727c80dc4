/*
 * Holds one signing key as a choice between RSAKeyValue and DSAKeyValue. Every setter first calls
 * ClearChoice, which drops both branches and records the selected element name, and then stores
 * the new branch. At most one branch is therefore non-null, and ChoiceSelectedElement names it.
 * Clone copies the branch and the recorded name.
 */
using DocumentoDTE.EnvioDTE_v10Lib;
using LiquidTechnologies.Runtime.Net20;




namespace DocumentoDTE.ds
{
	[XmlObjectInfoAttribute(XmlElementGroupType.ChoiceElementGroup, XmlElementType.ElementLocalNoNamespace, "KeyValue", "http://www.w3.org/2000/09/xmldsig#", true, false, ConversionType.None, null, false)]
	public class KeyValue : XmlCommonBase
	{
		
		
		protected RSAKeyValue m_RSAKeyValue;
		
		protected DSAKeyValue m_DSAKeyValue;
		
		/// <summary>
		/// Name of the chosen branch: RSAKeyValue, DSAKeyValue, or empty when neither is set.
		/// </summary>
		protected string _validElement;
		
		
		
		public KeyValue()
		{
			_elementName = "KeyValue";
			Init();
		}
		
		
		public KeyValue(string elementName)
		{
			_elementName = elementName;
			Init();
		}
		
		
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
			m_RSAKeyValue = null;
			m_DSAKeyValue = null;
			_validElement = "";
		}
		
		
		/// <summary>
		/// Dropping both fields keeps the choice exclusive; the caller passes the name to record,
		/// which is empty for a null assignment.
		/// </summary>
		protected void ClearChoice(string selectedElement)
		{
			m_RSAKeyValue = null;
			m_DSAKeyValue = null;
			_validElement = selectedElement;
		}
		
		
		public override object Clone()
		{
			KeyValue tmp = new KeyValue(_elementName);
			tmp.m_RSAKeyValue = null;
			if ((null != m_RSAKeyValue))
				tmp.m_RSAKeyValue = (RSAKeyValue)(m_RSAKeyValue.Clone());
			tmp.m_DSAKeyValue = null;
			if ((null != m_DSAKeyValue))
				tmp.m_DSAKeyValue = (DSAKeyValue)(m_DSAKeyValue.Clone());
			tmp._validElement = _validElement;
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
		/// Optional element of choice element group
		/// </summary>
		[ElementInfoChoiceClsOpt("RSAKeyValue", "http://www.w3.org/2000/09/xmldsig#", XmlElementType.ElementLocalNoNamespace, typeof(RSAKeyValue))]
		public RSAKeyValue RSAKeyValue
		{
			get
			{
				return m_RSAKeyValue;
			}
			set
			{
				// Both branches are cleared even when value is null. For example, after
				// RSAKeyValue = r, assigning DSAKeyValue = null leaves both null and the name
				// empty, which also discards r.
				ClearChoice(((value == null) ? "" : "RSAKeyValue"));
				if ((null == value))
					m_RSAKeyValue = null;
				else
				{
					// Stamps the object with the RSAKeyValue element name, whatever name it was
					// built with.
					SetElementName(value, "RSAKeyValue");
					m_RSAKeyValue = value;
				}
			}
		}
		
		
		/// <summary>
		/// Optional element of choice element group
		/// </summary>
		[ElementInfoChoiceClsOpt("DSAKeyValue", "http://www.w3.org/2000/09/xmldsig#", XmlElementType.ElementLocalNoNamespace, typeof(DSAKeyValue))]
		public DSAKeyValue DSAKeyValue
		{
			get
			{
				return m_DSAKeyValue;
			}
			set
			{
				// Setting a DSA key discards any RSA key already held; RSAKeyValue = r followed by
				// DSAKeyValue = d leaves only d and the name DSAKeyValue.
				ClearChoice(((value == null) ? "" : "DSAKeyValue"));
				if ((null == value))
					m_DSAKeyValue = null;
				else
				{
					SetElementName(value, "DSAKeyValue");
					m_DSAKeyValue = value;
				}
			}
		}
		
		
		public string ChoiceSelectedElement
		{
			get
			{
				return _validElement;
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
