/*
 * Models the signed-information element of an XML signature as an object with three mandatory
 * children: a canonicalization method, a signature method and a reference. Init fills each with a
 * new default instance so none starts null. Clone copies them through each child's own Clone, and
 * the setters keep every child named after the element slot it fills.
 */
using System;
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;
using LibCV.LibroCV_v10Lib;


namespace LibCV.ds
{
    /// <summary>
    /// Element "SignedInfo" of type "http://www.w3.org/2000/09/xmldsig#:SignedInfoType"
    /// </summary>
    [XmlObjectInfo(XmlElementGroupType.None, XmlElementType.Element, "SignedInfo", "http://www.w3.org/2000/09/xmldsig#", true, false, ConversionType.None, null, false)]
    public class SignedInfo : XmlCommonBase
    {
        #region Fields - Internal use only
        protected CanonicalizationMethod m_CanonicalizationMethod;
        protected SignatureMethod m_SignatureMethod;
        protected Reference m_Reference;
        #endregion
        #region Construction
        public SignedInfo()
        {
            _elementName = "SignedInfo";
            Init();
        }
        public SignedInfo(string elementName)
        {
            _elementName = elementName;
            Init();
        }
        #endregion
        #region Initialization and Cloning - Internal use only
        protected override void Init()
        {
            Registration.iRegistrationIndicator = 0;  //Used to register all classes to this library.

            // Each default child is built with the element name it will be serialised under,
            // matching the names the setters assign.
            m_CanonicalizationMethod = new CanonicalizationMethod("CanonicalizationMethod");  //Default init
            m_SignatureMethod = new SignatureMethod("SignatureMethod");  //Default init
            m_Reference = new Reference("Reference");  //Default init
        }

        public override Object Clone()
        {
            SignedInfo result = new SignedInfo(_elementName);
            // Each field is first set to null and is cloned only when the source holds a child, so
            // a null child stays null in the copy instead of being dereferenced.
            result.m_CanonicalizationMethod = null;
            if (m_CanonicalizationMethod != null)
                result.m_CanonicalizationMethod = (CanonicalizationMethod)m_CanonicalizationMethod.Clone();
            result.m_SignatureMethod = null;
            if (m_SignatureMethod != null)
                result.m_SignatureMethod = (SignatureMethod)m_SignatureMethod.Clone();
            result.m_Reference = null;
            if (m_Reference != null)
                result.m_Reference = (Reference)m_Reference.Clone();
            return result;
        }

        protected override string TargetNamespace
        {
            get { return @"http://www.w3.org/2000/09/xmldsig#"; }
        }
        #endregion
        #region Public properties.
        [ElementInfoSeqClsMnd("CanonicalizationMethod", @"http://www.w3.org/2000/09/xmldsig#", XmlElementType.Element, typeof(CanonicalizationMethod), false)]
        public CanonicalizationMethod CanonicalizationMethod
        {
            get { return m_CanonicalizationMethod; }
            set
            {
                // Throw_IfPropertyIsNull is given a null argument for this mandatory element
                // first. A non-null value is then renamed to CanonicalizationMethod, so a child
                // constructed under another name is written under this slot's name.
                Throw_IfPropertyIsNull(value, "CanonicalizationMethod");
                if (value != null)
                {
                    SetElementName(value, "CanonicalizationMethod");
                }
                m_CanonicalizationMethod = value;
            }
        }

        [ElementInfoSeqClsMnd("SignatureMethod", @"http://www.w3.org/2000/09/xmldsig#", XmlElementType.Element, typeof(SignatureMethod), false)]
        public SignatureMethod SignatureMethod
        {
            get { return m_SignatureMethod; }
            set
            {
                // The same order as above applies: null handling, then renaming to SignatureMethod
                // before storing.
                Throw_IfPropertyIsNull(value, "SignatureMethod");
                if (value != null)
                {
                    SetElementName(value, "SignatureMethod");
                }
                m_SignatureMethod = value;
            }
        }

        [ElementInfoSeqClsMnd("Reference", @"http://www.w3.org/2000/09/xmldsig#", XmlElementType.Element, typeof(Reference), true)]
        public Reference Reference
        {
            get { return m_Reference; }
            set
            {
                // The same order applies here, with the value renamed to Reference before it is
                // stored.
                Throw_IfPropertyIsNull(value, "Reference");
                if (value != null)
                {
                    SetElementName(value, "Reference");
                }
                m_Reference = value;
            }
        }

        /// <summary>
        /// Namespace returns TargetNamespace, so both report the same value.
        /// </summary>
        public override string Namespace
            { get { return this.TargetNamespace; } }

        /// <summary>
        /// This returns the instance itself as its own base object.
        /// </summary>
        public override XmlObjectBase GetBase()
        {
            return this;
        }
        #endregion
    }
}
