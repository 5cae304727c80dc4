using System;
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;
using LibCV.LibroCV_v10Lib;


namespace LibCV.ds
{
    /// <summary>
    /// Element "Reference" of type "http://www.w3.org/2000/09/xmldsig#:ReferenceType"
    /// </summary>
    [XmlObjectInfo(XmlElementGroupType.None, XmlElementType.Element, "Reference", "http://www.w3.org/2000/09/xmldsig#", true, false, ConversionType.None, null, false)]
    public class Reference : XmlCommonBase
    {
        #region Fields - Internal use only
        protected string m_URI;
        protected Transforms m_Transforms;
        protected DigestMethod m_DigestMethod;
        protected BinaryData m_DigestValue;
        #endregion
        #region Construction
        /// <summary>
        /// Initialises a new 'Reference' with the name elementName
        /// </summary>
        public Reference()
        {
            _elementName = "Reference";
            Init();
        }
        /// <summary>
        /// Initialises a new 'Reference' with the local name and namespace
        /// </summary>
        public Reference(string elementName)
        {
            _elementName = elementName;
            Init();
        }
        #endregion
        #region Initialization and Cloning - Internal use only
        protected override void Init()
        {
            Registration.iRegistrationIndicator = 0;  //Used to register all classes to this library.

            m_URI = "";
            m_Transforms = null;
            m_DigestMethod = new DigestMethod("DigestMethod");  //Default init
            m_DigestValue = BinaryData.Empty;
        }

        /// <summary>
        /// Clones 'this' and returns the result
        /// </summary>
        public override Object Clone()
        {
            Reference result = new Reference(_elementName);
            result.m_URI = m_URI;
            result.m_Transforms = null;
            if (m_Transforms != null)
                result.m_Transforms = (Transforms)m_Transforms.Clone();
            result.m_DigestMethod = null;
            if (m_DigestMethod != null)
                result.m_DigestMethod = (DigestMethod)m_DigestMethod.Clone();
            result.m_DigestValue = m_DigestValue;
            return result;
        }

        protected override string TargetNamespace
        {
            get { return @"http://www.w3.org/2000/09/xmldsig#"; }
        }
        #endregion
        #region Public properties.
        /// <summary>
        /// The property URI
        /// 
        /// Is an attribute of type: string
        /// </summary>
        [AttributeInfoPrimitive("URI", "", ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
        public string URI
        {
            get { return m_URI; }
            set
            {
                value = WhitespaceUtils.Collapse(value);    //Normalise
                CheckAttributeRestriction(0, value);
                m_URI = value;
            }
        }

        /// <summary>
        /// The property Transforms
        /// 
        /// Is an element of type Transforms
        /// 
        /// Definition:
        /// <para>
        /// An element of the type: http://www.w3.org/2000/09/xmldsig#:TransformsType
        /// </para>
        /// </summary>
        [ElementInfoSeqClsOpt("Transforms", @"http://www.w3.org/2000/09/xmldsig#", XmlElementType.Element, typeof(Transforms))]
        public Transforms Transforms
        {
            get { return m_Transforms; }
            set
            {
                if (value == null)
                {
                    m_Transforms = null;
                    return;
                }
                SetElementName(value, "Transforms");
                m_Transforms = value;
            }
        }

        /// <summary>
        /// The property DigestMethod
        /// 
        /// Is an element of type DigestMethod
        /// 
        /// Definition:
        /// <para>
        /// An element of the type anonymous
        /// </para>
        /// </summary>
        [ElementInfoSeqClsMnd("DigestMethod", @"http://www.w3.org/2000/09/xmldsig#", XmlElementType.Element, typeof(DigestMethod), false)]
        public DigestMethod DigestMethod
        {
            get { return m_DigestMethod; }
            set
            {
                Throw_IfPropertyIsNull(value, "DigestMethod");
                if (value != null)
                {
                    SetElementName(value, "DigestMethod");
                }
                m_DigestMethod = value;
            }
        }

        /// <summary>
        /// The property DigestValue
        /// 
        /// Is an element of type: BinaryData
        /// 
        /// Definition:
        /// <para>
        /// An element of the type: http://www.w3.org/2000/09/xmldsig#:DigestValueType
        /// </para>
        /// <example>
        /// Some examples of the use of the element are:
        /// <code><DigestValue>cEJ/WIa8Vxm8t+gu8ouvx6V3zV4=</DigestValue></code>
        /// </example>
        /// </summary>
        [ElementInfoSeqPrimMnd("DigestValue", @"http://www.w3.org/2000/09/xmldsig#", null, ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BinaryData DigestValue
        {
            get { return m_DigestValue; }
            set
            {
                CheckElementRestriction(2, value);
                m_DigestValue = value;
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
