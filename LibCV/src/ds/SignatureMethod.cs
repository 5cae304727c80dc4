using System;
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;
using LibCV.LibroCV_v10Lib;


namespace LibCV.ds
{
    /// <summary>
    /// Element "SignatureMethod" of type "http://www.w3.org/2000/09/xmldsig#:SignatureMethodType"
    /// </summary>
    [XmlObjectInfo(XmlElementGroupType.None, XmlElementType.Element, "SignatureMethod", "http://www.w3.org/2000/09/xmldsig#", true, false, ConversionType.None, null, false)]
    public class SignatureMethod : XmlCommonBase
    {
        #region Fields - Internal use only
        protected LibroCV_v10Lib.Enumerations.SignatureMethod_Algorithm m_Algorithm;
        #endregion
        #region Construction
        /// <summary>
        /// Initialises a new 'SignatureMethod' with the name elementName
        /// </summary>
        public SignatureMethod()
        {
            _elementName = "SignatureMethod";
            Init();
        }
        /// <summary>
        /// Initialises a new 'SignatureMethod' with the local name and namespace
        /// </summary>
        public SignatureMethod(string elementName)
        {
            _elementName = elementName;
            Init();
        }
        #endregion
        #region Initialization and Cloning - Internal use only
        protected override void Init()
        {
            Registration.iRegistrationIndicator = 0;  //Used to register all classes to this library.

            m_Algorithm = LibroCV_v10Lib.Enumerations.SignatureMethod_Algorithm.HttpColonSlashSlashwwwFullStopw3FullStoporgSlash2000Slash09SlashxmldsigHashrsaMinussha1;
        }

        /// <summary>
        /// Clones 'this' and returns the result
        /// </summary>
        public override Object Clone()
        {
            SignatureMethod result = new SignatureMethod(_elementName);
            result.m_Algorithm = m_Algorithm;
            return result;
        }

        protected override string TargetNamespace
        {
            get { return @"http://www.w3.org/2000/09/xmldsig#"; }
        }
        #endregion
        #region Public properties.
        /// <summary>
        /// The property Algorithm
        /// 
        /// Is an attribute of type: Enumerations.SignatureMethod_Algorithm
        /// </summary>
        [AttributeInfoEnum("Algorithm", "", typeof(LibCV.LibroCV_v10Lib.Enumerations), "SignatureMethod_AlgorithmFromString", "SignatureMethod_AlgorithmToString", null)]
        public LibroCV_v10Lib.Enumerations.SignatureMethod_Algorithm Algorithm
        {
            get { return m_Algorithm; }
            set
            {
                m_Algorithm = value;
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
