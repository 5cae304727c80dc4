using System;
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;
using LibCV.LibroCV_v10Lib;


namespace LibCV.SiiDte
{
    /// <summary>
    /// Element "Liquidaciones" of type "http://www.sii.cl/SiiDte:Liquidaciones"
    /// </summary>
    [XmlObjectInfo(XmlElementGroupType.None, XmlElementType.Element, "Liquidaciones", "http://www.sii.cl/SiiDte", true, false, ConversionType.None, null, false)]
    public class Liquidaciones : XmlCommonBase
    {
        #region Fields - Internal use only
        protected string m_RutEmisor;
        protected bool m_IsValidValComNeto;
        protected BigInteger m_ValComNeto;
        protected bool m_IsValidValComExe;
        protected BigInteger m_ValComExe;
        protected bool m_IsValidValComIVA;
        protected BigInteger m_ValComIVA;
        #endregion
        #region Construction
        /// <summary>
        /// Initialises a new 'Liquidaciones' with the name elementName
        /// </summary>
        public Liquidaciones()
        {
            _elementName = "Liquidaciones";
            Init();
        }
        /// <summary>
        /// Initialises a new 'Liquidaciones' with the local name and namespace
        /// </summary>
        public Liquidaciones(string elementName)
        {
            _elementName = elementName;
            Init();
        }
        #endregion
        #region Initialization and Cloning - Internal use only
        protected override void Init()
        {
            Registration.iRegistrationIndicator = 0;  //Used to register all classes to this library.

            m_RutEmisor = "";
            m_ValComNeto = 0;
            m_IsValidValComNeto = false;
            m_ValComExe = 0;
            m_IsValidValComExe = false;
            m_ValComIVA = 0;
            m_IsValidValComIVA = false;
        }

        /// <summary>
        /// Clones 'this' and returns the result
        /// </summary>
        public override Object Clone()
        {
            Liquidaciones result = new Liquidaciones(_elementName);
            result.m_RutEmisor = m_RutEmisor;
            result.m_ValComNeto = m_ValComNeto;
            result.m_IsValidValComNeto = m_IsValidValComNeto;
            result.m_ValComExe = m_ValComExe;
            result.m_IsValidValComExe = m_IsValidValComExe;
            result.m_ValComIVA = m_ValComIVA;
            result.m_IsValidValComIVA = m_IsValidValComIVA;
            return result;
        }

        protected override string TargetNamespace
        {
            get { return @"http://www.sii.cl/SiiDte"; }
        }
        #endregion
        #region Public properties.
        /// <summary>
        /// The property RutEmisor
        /// 
        /// Is an element of type: string
        /// 
        /// Definition:
        /// <para>
        /// An element of the type: http://LibCV2.org/XMLSchema:t_RUT
        /// </para>
        /// <example>
        /// Some examples of the use of the element are:
        /// <code><RutEmisor>...</RutEmisor></code>
        /// <code><RutEmisor xsi:nil="true"/></code>
        /// </example>
        /// </summary>
        [ElementInfoSeqPrimMnd("RutEmisor", @"http://www.sii.cl/SiiDte", null, ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, @"[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
        public string RutEmisor
        {
            get { return m_RutEmisor; }
            set
            {
                value = WhitespaceUtils.Preserve(value);    //Normalise
                CheckElementRestriction(0, value);
                m_RutEmisor = value;
            }
        }

        /// <summary>
        /// The property ValComNeto
        /// 
        /// Is an element of type: BigInteger
        /// 
        /// Definition:
        /// <para>
        /// A natural number represented by a set of digits of the type: http://LibCV2.org/XMLSchema:t_Numerico
        /// </para>
        /// <example>
        /// Some examples of the use of the element are:
        /// <code><ValComNeto>230</ValComNeto></code>
        /// </example>
        /// </summary>
        [ElementInfoSeqPrimOpt("ValComNeto", @"http://www.sii.cl/SiiDte", "IsValidValComNeto", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger ValComNeto
        {
            get
            {
                if (!m_IsValidValComNeto)
                    { throw new LtInvalidStateException(@"The Property ValComNeto is not valid. Set ValComNetoValid = true"); }
                return m_ValComNeto;
            }
            set
            {
                CheckElementRestriction(1, value);
                m_IsValidValComNeto = true;
                m_ValComNeto = value;
            }
        }

        /// <summary>
        /// Set this value to 'true' if the element ValComNeto is to be included in the serialised form
        /// </summary>
        public bool IsValidValComNeto
        {
            get
            {
                return m_IsValidValComNeto;
            }
            set
            {
                if (value != m_IsValidValComNeto)
                {
                    ValComNeto = 0;
                    m_IsValidValComNeto = value;
                }
            }
        }

        /// <summary>
        /// The property ValComExe
        /// 
        /// Is an element of type: BigInteger
        /// 
        /// Definition:
        /// <para>
        /// A natural number represented by a set of digits of the type: http://LibCV2.org/XMLSchema:t_Numerico
        /// </para>
        /// <example>
        /// Some examples of the use of the element are:
        /// <code><ValComExe>230</ValComExe></code>
        /// </example>
        /// </summary>
        [ElementInfoSeqPrimOpt("ValComExe", @"http://www.sii.cl/SiiDte", "IsValidValComExe", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger ValComExe
        {
            get
            {
                if (!m_IsValidValComExe)
                    { throw new LtInvalidStateException(@"The Property ValComExe is not valid. Set ValComExeValid = true"); }
                return m_ValComExe;
            }
            set
            {
                CheckElementRestriction(2, value);
                m_IsValidValComExe = true;
                m_ValComExe = value;
            }
        }

        /// <summary>
        /// Set this value to 'true' if the element ValComExe is to be included in the serialised form
        /// </summary>
        public bool IsValidValComExe
        {
            get
            {
                return m_IsValidValComExe;
            }
            set
            {
                if (value != m_IsValidValComExe)
                {
                    ValComExe = 0;
                    m_IsValidValComExe = value;
                }
            }
        }

        /// <summary>
        /// The property ValComIVA
        /// 
        /// Is an element of type: BigInteger
        /// 
        /// Definition:
        /// <para>
        /// A natural number represented by a set of digits of the type: http://LibCV2.org/XMLSchema:t_Numerico
        /// </para>
        /// <example>
        /// Some examples of the use of the element are:
        /// <code><ValComIVA>230</ValComIVA></code>
        /// </example>
        /// </summary>
        [ElementInfoSeqPrimOpt("ValComIVA", @"http://www.sii.cl/SiiDte", "IsValidValComIVA", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger ValComIVA
        {
            get
            {
                if (!m_IsValidValComIVA)
                    { throw new LtInvalidStateException(@"The Property ValComIVA is not valid. Set ValComIVAValid = true"); }
                return m_ValComIVA;
            }
            set
            {
                CheckElementRestriction(3, value);
                m_IsValidValComIVA = true;
                m_ValComIVA = value;
            }
        }

        /// <summary>
        /// Set this value to 'true' if the element ValComIVA is to be included in the serialised form
        /// </summary>
        public bool IsValidValComIVA
        {
            get
            {
                return m_IsValidValComIVA;
            }
            set
            {
                if (value != m_IsValidValComIVA)
                {
                    ValComIVA = 0;
                    m_IsValidValComIVA = value;
                }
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
