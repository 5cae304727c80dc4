/*
 * Groups the key material for an XML signature: a KeyValue choice holding an RSA or DSA key, and
 * X509Data. Init creates both children under their element names, so neither getter returns null
 * until a setter replaces a child. Clone deep-copies both.
 */
using DocumentoDTE.EnvioDTE_v10Lib;
using LiquidTechnologies.Runtime.Net20;




namespace DocumentoDTE.ds
{
	public class KeyInfo : XmlCommonBase
	{
		
		
		protected KeyValue m_KeyValue;
		
		protected X509Data m_X509Data;
		
		
		
		public KeyInfo()
		{
			_elementName = "KeyInfo";
			Init();
		}
		
		
		public KeyInfo(string elementName)
		{
			_elementName = elementName;
			Init();
		}
		
		
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
			// The new KeyValue has neither RSA nor DSA selected, so its ChoiceSelectedElement
			// stays empty until one is set.
			m_KeyValue = new KeyValue("KeyValue");
			m_X509Data = new X509Data("X509Data");
		}
		
		
		/// <summary>
		/// Each child is copied with its own Clone, so the copy shares no child objects with this
		/// one.
		/// </summary>
		public override object Clone()
		{
			KeyInfo tmp = new KeyInfo(_elementName);
			tmp.m_KeyValue = null;
			if ((null != m_KeyValue))
				tmp.m_KeyValue = (KeyValue)(m_KeyValue.Clone());
			tmp.m_X509Data = null;
			if ((null != m_X509Data))
				tmp.m_X509Data = (X509Data)(m_X509Data.Clone());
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
		[ElementInfoSeqClsMnd("KeyValue", "http://www.w3.org/2000/09/xmldsig#", XmlElementType.Element, typeof(KeyValue), false)]
		public KeyValue KeyValue
		{
			get
			{
				return m_KeyValue;
			}
			set
			{
				// The base null check runs first, and only a non-null value is stamped with the
				// KeyValue element name before it is stored.
				base.Throw_IfPropertyIsNull(value, "KeyValue");
				if ((null != value))
					SetElementName(value, "KeyValue");
				m_KeyValue = value;
				return;
			}
		}
		
		
		/// <summary>
		/// Mandatory element
		/// </summary>
		[ElementInfoSeqClsMnd("X509Data", "http://www.w3.org/2000/09/xmldsig#", XmlElementType.Element, typeof(X509Data), true)]
		public X509Data X509Data
		{
			get
			{
				return m_X509Data;
			}
			set
			{
				base.Throw_IfPropertyIsNull(value, "X509Data");
				if ((null != value))
					SetElementName(value, "X509Data");
				m_X509Data = value;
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
