using System;
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;
using LibCV.LibroCV_v10Lib;


namespace LibCV.ds
{
    /// <summary>
    /// Element "RSAKeyValue" of type "http://www.w3.org/2000/09/xmldsig#:RSAKeyValueType"
    /// </summary>
    [XmlObjectInfo(XmlElementGroupType.None, XmlElementType.Element, "RSAKeyValue", "http://www.w3.org/2000/09/xmldsig#", true, false, ConversionType.None, null, false)]
    public class RSAKeyValue : XmlCommonBase
    {
        #region Fields - Internal use only
        protected BinaryData m_Modulus;
        protected BinaryData m_Exponent;
        #endregion
        #region Construction
        /// <summary>
        /// Initialises a new 'RSAKeyValue' with the name elementName
        /// </summary>
        public RSAKeyValue()
        {
            _elementName = "RSAKeyValue";
            Init();
        }
        /// <summary>
        /// Initialises a new 'RSAKeyValue' with the local name and namespace
        /// </summary>
        public RSAKeyValue(string elementName)
        {
            _elementName = elementName;
            Init();
        }
        #endregion
        #region Initialization and Cloning - Internal use only
        protected override void Init()
        {
            Registration.iRegistrationIndicator = 0;  //Used to register all classes to this library.

            m_Modulus = BinaryData.Empty;
            m_Exponent = BinaryData.Empty;
        }

        /// <summary>
        /// Clones 'this' and returns the result
        /// </summary>
        public override Object Clone()
        {
            RSAKeyValue result = new RSAKeyValue(_elementName);
            result.m_Modulus = m_Modulus;
            result.m_Exponent = m_Exponent;
            return result;
        }

        protected override string TargetNamespace
        {
            get { return @"http://www.w3.org/2000/09/xmldsig#"; }
        }
        #endregion
        #region Public properties.
        /// <summary>
        /// The property Modulus
        /// 
        /// Is an element of type: BinaryData
        /// 
        /// Definition:
        /// <para>
        /// An element of the type: http://www.w3.org/2000/09/xmldsig#:CryptoBinary
        /// </para>
        /// <example>
        /// Some examples of the use of the element are:
        /// <code><Modulus>AiGmVT+BEvCC2egN/SAXAN99/R3ahgeSKasB1Y/31UyFxhUULqk1e0D9twAAodt1ADSogtgZfReqWtE/078aWjuCINR9oqEk3AALAW+VNMwhm8vF4+dlLO8rsoOqErdlCPfWINLuK1k2Dy/V0pphnKhMSGgNCdwdLMPZS/809e9JJ0ZV56FMkbODAa/Yc7gvKJLY/BE+qm9IpDh2+Hp8GI6Z0ZivaBBS1HwhnAC0uPW1MIBGtqqzTFEgWQB54KY5uqEDZ/+T11VzjQ7Ij+oqzpF0AsHrSSJBYmQRh7RqroQ/wqbsvu+elnpCFE/RGfw7S+BvpXN0nSn0+kF8XgBTLw==</Modulus></code>
        /// </example>
        /// </summary>
        [ElementInfoSeqPrimMnd("Modulus", @"http://www.w3.org/2000/09/xmldsig#", null, ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BinaryData Modulus
        {
            get { return m_Modulus; }
            set
            {
                CheckElementRestriction(0, value);
                m_Modulus = value;
            }
        }

        /// <summary>
        /// The property Exponent
        /// 
        /// Is an element of type: BinaryData
        /// 
        /// Definition:
        /// <para>
        /// An element of the type: http://www.w3.org/2000/09/xmldsig#:CryptoBinary
        /// </para>
        /// <example>
        /// Some examples of the use of the element are:
        /// <code><Exponent>AQAB</Exponent></code>
        /// </example>
        /// </summary>
        [ElementInfoSeqPrimMnd("Exponent", @"http://www.w3.org/2000/09/xmldsig#", null, ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BinaryData Exponent
        {
            get { return m_Exponent; }
            set
            {
                CheckElementRestriction(1, value);
                m_Exponent = value;
            }
        }

        public override string Namespace
            { get { return this.TargetNamespace; } }

        public override XmlObjectBase GetBase()
        {
            return this;
        }
        #endregion
    }
}
