/*
 * Models an X509Data element of an XML signature that holds a single mandatory certificate element
 * whose content is base64 binary data. Init starts it as BinaryData.Empty, Clone builds a copy
 * with the same element name, and the property setter checks restrictions before storing.
 */
using System;
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;
using LibCV.LibroCV_v10Lib;


namespace LibCV.ds
{
    /// <summary>
    /// Element "X509Data" of type "http://www.w3.org/2000/09/xmldsig#:X509DataType"
    /// </summary>
    [XmlObjectInfo(XmlElementGroupType.None, XmlElementType.Element, "X509Data", "http://www.w3.org/2000/09/xmldsig#", true, false, ConversionType.None, null, false)]
    public class X509Data : XmlCommonBase
    {
        #region Fields - Internal use only
        protected BinaryData m_X509Certificate;
        #endregion
        #region Construction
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
        #endregion
        #region Initialization and Cloning - Internal use only
        protected override void Init()
        {
            Registration.iRegistrationIndicator = 0;  //Used to register all classes to this library.

            // The certificate starts as BinaryData.Empty rather than null, so the property returns
            // that value before any certificate is assigned.
            m_X509Certificate = BinaryData.Empty;
        }

        public override Object Clone()
        {
            X509Data result = new X509Data(_elementName);
            // The BinaryData value is assigned to the copy directly, without calling Clone on it.
            result.m_X509Certificate = m_X509Certificate;
            return result;
        }

        protected override string TargetNamespace
        {
            get { return @"http://www.w3.org/2000/09/xmldsig#"; }
        }
        #endregion
        #region Public properties.
        [ElementInfoSeqPrimMnd("X509Certificate", @"http://www.w3.org/2000/09/xmldsig#", null, ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BinaryData X509Certificate
        {
            get { return m_X509Certificate; }
            set
            {
                // Index 0 refers to this class's first and only element, X509Certificate.
                CheckElementRestriction(0, value);
                m_X509Certificate = value;
            }
        }

        /// <summary>
        /// Namespace simply returns TargetNamespace.
        /// </summary>
        public override string Namespace
            { get { return this.TargetNamespace; } }

        public override XmlObjectBase GetBase()
        {
            return this;
        }
        #endregion
    }
}
