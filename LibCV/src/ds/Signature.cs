using System;
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;
using LibCV.LibroCV_v10Lib;


namespace LibCV.ds
{
    /// <summary>
    /// Element "Signature" of type "http://www.w3.org/2000/09/xmldsig#:SignatureType"
    /// </summary>
    [XmlObjectInfo(XmlElementGroupType.None, XmlElementType.Element, "Signature", "http://www.w3.org/2000/09/xmldsig#", true, false, ConversionType.None, null, false)]
    public class Signature : XmlCommonBase
    {
        #region Fields - Internal use only
        protected SignedInfo m_SignedInfo;
        protected BinaryData m_SignatureValue;
        protected KeyInfo m_KeyInfo;
        #endregion
        #region Construction
        /// <summary>
        /// Initialises a new 'Signature' with the name elementName
        /// </summary>
        public Signature()
        {
            _elementName = "Signature";
            Init();
        }
        /// <summary>
        /// Initialises a new 'Signature' with the local name and namespace
        /// </summary>
        public Signature(string elementName)
        {
            _elementName = elementName;
            Init();
        }
        #endregion
        #region Initialization and Cloning - Internal use only
        protected override void Init()
        {
            Registration.iRegistrationIndicator = 0;  //Used to register all classes to this library.

            m_SignedInfo = new SignedInfo("SignedInfo");  //Default init
            m_SignatureValue = BinaryData.Empty;
            m_KeyInfo = new KeyInfo("KeyInfo");  //Default init
        }

        /// <summary>
        /// Clones 'this' and returns the result
        /// </summary>
        public override Object Clone()
        {
            Signature result = new Signature(_elementName);
            result.m_SignedInfo = null;
            if (m_SignedInfo != null)
                result.m_SignedInfo = (SignedInfo)m_SignedInfo.Clone();
            result.m_SignatureValue = m_SignatureValue;
            result.m_KeyInfo = null;
            if (m_KeyInfo != null)
                result.m_KeyInfo = (KeyInfo)m_KeyInfo.Clone();
            return result;
        }

        protected override string TargetNamespace
        {
            get { return @"http://www.w3.org/2000/09/xmldsig#"; }
        }
        #endregion
        #region Public properties.
        /// <summary>
        /// The property SignedInfo
        /// 
        /// Is an element of type SignedInfo
        /// 
        /// Definition:
        /// <para>
        /// An element of the type: http://www.w3.org/2000/09/xmldsig#:SignedInfoType
        /// </para>
        /// </summary>
        [ElementInfoSeqClsMnd("SignedInfo", @"http://www.w3.org/2000/09/xmldsig#", XmlElementType.Element, typeof(SignedInfo), true)]
        public SignedInfo SignedInfo
        {
            get { return m_SignedInfo; }
            set
            {
                Throw_IfPropertyIsNull(value, "SignedInfo");
                if (value != null)
                {
                    SetElementName(value, "SignedInfo");
                }
                m_SignedInfo = value;
            }
        }

        /// <summary>
        /// The property SignatureValue
        /// 
        /// Is an element of type: BinaryData
        /// 
        /// Definition:
        /// <para>
        /// An element of the type: http://www.w3.org/2000/09/xmldsig#:SignatureValueType
        /// </para>
        /// <example>
        /// Some examples of the use of the element are:
        /// <code><SignatureValue>B7ulRIHcEBg2icWShHVRs9N+sFGwpBye1CRFPu/jGSrpr9XWdSrbD&#xD;
        /// #xD;
        /// 7i0RReQuf4SyEF/+WAzoeM2iknhzSvCiZvoUshm5CFOQ0K99qBqWocZ9AkRLwVe0k7OV2/ffoO/a7&#xD;
        /// #xD;
        /// X5q1hus8Os+KM1SgocF3gQ==
        /// </SignatureValue></code>
        /// </example>
        /// </summary>
        [ElementInfoSeqPrimMnd("SignatureValue", @"http://www.w3.org/2000/09/xmldsig#", null, ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BinaryData SignatureValue
        {
            get { return m_SignatureValue; }
            set
            {
                CheckElementRestriction(1, value);
                m_SignatureValue = value;
            }
        }

        /// <summary>
        /// The property KeyInfo
        /// 
        /// Is an element of type KeyInfo
        /// 
        /// Definition:
        /// <para>
        /// An element of the type: http://www.w3.org/2000/09/xmldsig#:KeyInfoType
        /// </para>
        /// </summary>
        [ElementInfoSeqClsMnd("KeyInfo", @"http://www.w3.org/2000/09/xmldsig#", XmlElementType.Element, typeof(KeyInfo), true)]
        public KeyInfo KeyInfo
        {
            get { return m_KeyInfo; }
            set
            {
                Throw_IfPropertyIsNull(value, "KeyInfo");
                if (value != null)
                {
                    SetElementName(value, "KeyInfo");
                }
                m_KeyInfo = value;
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
