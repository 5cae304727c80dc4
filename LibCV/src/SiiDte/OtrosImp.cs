using System;
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;
using LibCV.LibroCV_v10Lib;


namespace LibCV.SiiDte
{
    /// <summary>
    /// Element "OtrosImp" of type "http://www.sii.cl/SiiDte:OtrosImp"
    /// </summary>
    [XmlObjectInfo(XmlElementGroupType.None, XmlElementType.Element, "OtrosImp", "http://www.sii.cl/SiiDte", true, false, ConversionType.None, null, false)]
    public class OtrosImp : XmlCommonBase
    {
        #region Fields - Internal use only
        protected Enumerations.ImptoType m_CodImp;
        protected bool m_IsValidTasaImp;
        protected decimal m_TasaImp;
        protected BigInteger m_MntImp;
        #endregion
        #region Construction
        /// <summary>
        /// Initialises a new 'OtrosImp' with the name elementName
        /// </summary>
        public OtrosImp()
        {
            _elementName = "OtrosImp";
            Init();
        }
        /// <summary>
        /// Initialises a new 'OtrosImp' with the local name and namespace
        /// </summary>
        public OtrosImp(string elementName)
        {
            _elementName = elementName;
            Init();
        }
        #endregion
        #region Initialization and Cloning - Internal use only
        protected override void Init()
        {
            Registration.iRegistrationIndicator = 0;  //Used to register all classes to this library.

            m_CodImp = Enumerations.ImptoType.n14;
            m_TasaImp = 0m;
            m_IsValidTasaImp = false;
            m_MntImp = 0;
        }

        /// <summary>
        /// Clones 'this' and returns the result
        /// </summary>
        public override Object Clone()
        {
            OtrosImp result = new OtrosImp(_elementName);
            result.m_CodImp = m_CodImp;
            result.m_TasaImp = m_TasaImp;
            result.m_IsValidTasaImp = m_IsValidTasaImp;
            result.m_MntImp = m_MntImp;
            return result;
        }

        protected override string TargetNamespace
        {
            get { return @"http://www.sii.cl/SiiDte"; }
        }
        #endregion
        #region Public properties.
        /// <summary>
        /// The property CodImp
        /// 
        /// Is an element of type: Enumerations.ImptoType
        /// 
        /// Definition:
        /// <para>
        /// An element of the type: http://LibCV2.org/XMLSchema:t_TipoImpAdicional
        /// </para>
        /// <example>
        /// Some examples of the use of the element are:
        /// <code><CodImp>17</CodImp></code>
        /// <code><CodImp xsi:nil="true"/></code>
        /// </example>
        /// </summary>
        [ElementInfoSeqEnumMnd("CodImp", @"http://www.sii.cl/SiiDte", null, typeof(LibCV.LibroCV_v10Lib.Enumerations), "ImptoTypeFromString", "ImptoTypeToString")]
        public Enumerations.ImptoType CodImp
        {
            get { return m_CodImp; }
            set
            {
                m_CodImp = value;
            }
        }

        /// <summary>
        /// The property TasaImp
        /// 
        /// Is an element of type: decimal
        /// 
        /// Definition:
        /// <para>
        /// An element of the type: t_TasaCantidad
        /// </para>
        /// <example>
        /// Some examples of the use of the element are:
        /// <code><TasaImp>17.3</TasaImp></code>
        /// </example>
        /// </summary>
        [ElementInfoSeqPrimOpt("TasaImp", @"http://www.sii.cl/SiiDte", "IsValidTasaImp", null, ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "100", "", "", "-1")]
        public decimal TasaImp
        {
            get
            {
                if (!m_IsValidTasaImp)
                    { throw new LtInvalidStateException(@"The Property TasaImp is not valid. Set TasaImpValid = true"); }
                return m_TasaImp;
            }
            set
            {
                CheckElementRestriction(1, value);
                m_IsValidTasaImp = true;
                m_TasaImp = value;
            }
        }

        /// <summary>
        /// Set this value to 'true' if the element TasaImp is to be included in the serialised form
        /// </summary>
        public bool IsValidTasaImp
        {
            get
            {
                return m_IsValidTasaImp;
            }
            set
            {
                if (value != m_IsValidTasaImp)
                {
                    TasaImp = 0m;
                    m_IsValidTasaImp = value;
                }
            }
        }

        /// <summary>
        /// The property MntImp
        /// 
        /// Is an element of type: BigInteger
        /// 
        /// Definition:
        /// <para>
        /// A natural number represented by a set of digits of the type: http://LibCV2.org/XMLSchema:t_Numerico
        /// </para>
        /// <example>
        /// Some examples of the use of the element are:
        /// <code><MntImp>230</MntImp></code>
        /// </example>
        /// </summary>
        [ElementInfoSeqPrimMnd("MntImp", @"http://www.sii.cl/SiiDte", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger MntImp
        {
            get { return m_MntImp; }
            set
            {
                CheckElementRestriction(2, value);
                m_MntImp = value;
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
