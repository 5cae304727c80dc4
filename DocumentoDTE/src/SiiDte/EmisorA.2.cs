namespace DocumentoDTE.SiiDte {
    using DocumentoDTE.EnvioDTE_v10Lib;
    
    
    /// <summary>
    /// An XML root element or an element within one of this application's XML schemas.
    /// </summary>
    [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.Sequence, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, "Emisor", "http://www.sii.cl/SiiDte", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_none, null, false)]
    public class EmisorA : XmlCommonBase {
        
        protected string m_RUTEmisor;
        
        protected string m_RznSoc;
        
        protected string m_GiroEmis;
        
        protected XmlSimpleTypeCollection<string> m_Telefono;
        
        protected bool m_IsValidCorreoEmisor;
        
        protected string m_CorreoEmisor;
        
        protected XmlSimpleTypeCollection<LiquidTechnologies.Runtime.Net20.BigInteger> m_Acteco;
        
        protected bool m_IsValidSucursal;
        
        protected string m_Sucursal;
        
        protected bool m_IsValidCdgSIISucur;
        
        protected LiquidTechnologies.Runtime.Net20.BigInteger m_CdgSIISucur;
        
        protected string m_DirOrigen;
        
        protected bool m_IsValidCmnaOrigen;
        
        protected string m_CmnaOrigen;
        
        protected bool m_IsValidCiudadOrigen;
        
        protected string m_CiudadOrigen;
        
        protected bool m_IsValidCdgVendedor;
        
        protected string m_CdgVendedor;
        
        /// <summary>
        /// This constructor should not be normally used. It is required by the LibXmlFramework and some serialisation technologies.
        /// </summary>
        public EmisorA() {
            _elementName = "Emisor";
            Init();
        }
        
        /// <summary>
        /// Create an XML root element or an element within the schema, with the specified element name.
        /// </summary>
        /// <param name="elementName">
        /// Local name of the XmlElement.
        /// </param>
        public EmisorA(string elementName) {
            _elementName = elementName;
            Init();
        }
        
        protected override void Init() {
            Registration.iRegistrationIndicator = 0;
            m_RUTEmisor = "";
            m_RznSoc = "";
            m_GiroEmis = "";
            m_Telefono = new XmlSimpleTypeCollection<string>("Telefono", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, 0, 2, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, new LiquidTechnologies.Runtime.Net20.PrimitiveRestrictions("", "-1", "20", "", "", "", "", "-1"));
            m_CorreoEmisor = "";
            m_IsValidCorreoEmisor = false;
            m_Acteco = new XmlSimpleTypeCollection<LiquidTechnologies.Runtime.Net20.BigInteger>("Acteco", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, 1, 4, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, new LiquidTechnologies.Runtime.Net20.PrimitiveRestrictions("", "-1", "-1", "1", "", "", "", "-1"));
            m_Sucursal = "";
            m_IsValidSucursal = false;
            m_CdgSIISucur = LiquidTechnologies.Runtime.Net20.BigInteger.Parse("0");
            m_IsValidCdgSIISucur = false;
            m_DirOrigen = "";
            m_CmnaOrigen = "";
            m_IsValidCmnaOrigen = false;
            m_CiudadOrigen = "";
            m_IsValidCiudadOrigen = false;
            m_CdgVendedor = "";
            m_IsValidCdgVendedor = false;
        }
        
        /// <summary>
        /// Creates a deep copy of this element and all child elements.
        /// </summary>
        /// <returns>
        /// The copy of the XmlElement.
        /// </returns>
        public override object Clone() {
            EmisorA tmp = new EmisorA(_elementName);
            tmp.m_RUTEmisor = m_RUTEmisor;
            tmp.m_RznSoc = m_RznSoc;
            tmp.m_GiroEmis = m_GiroEmis;
            foreach (string tmp0 in m_Telefono) {
                tmp.m_Telefono.Add(tmp0);
            }
            tmp.m_CorreoEmisor = m_CorreoEmisor;
            tmp.m_IsValidCorreoEmisor = m_IsValidCorreoEmisor;
            foreach (LiquidTechnologies.Runtime.Net20.BigInteger tmp1 in m_Acteco) {
                tmp.m_Acteco.Add(tmp1);
            }
            tmp.m_Sucursal = m_Sucursal;
            tmp.m_IsValidSucursal = m_IsValidSucursal;
            tmp.m_CdgSIISucur = m_CdgSIISucur;
            tmp.m_IsValidCdgSIISucur = m_IsValidCdgSIISucur;
            tmp.m_DirOrigen = m_DirOrigen;
            tmp.m_CmnaOrigen = m_CmnaOrigen;
            tmp.m_IsValidCmnaOrigen = m_IsValidCmnaOrigen;
            tmp.m_CiudadOrigen = m_CiudadOrigen;
            tmp.m_IsValidCiudadOrigen = m_IsValidCiudadOrigen;
            tmp.m_CdgVendedor = m_CdgVendedor;
            tmp.m_IsValidCdgVendedor = m_IsValidCdgVendedor;
            return tmp;
        }
        
        protected override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }
        
        /// <summary>
        /// Get or set the XmlElement "RUTEmisor" inside this parent element
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("RUTEmisor", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
        public string RUTEmisor {
            get {
                return m_RUTEmisor;
            }
            set {
                value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
                this.CheckElementRestriction(0, value);
                m_RUTEmisor = value;
            }
        }
        
        /// <summary>
        /// Get or set the XmlElement "RznSoc" inside this parent element
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("RznSoc", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "100", "", "", "", "", "-1")]
        public string RznSoc {
            get {
                return m_RznSoc;
            }
            set {
                value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
                this.CheckElementRestriction(1, value);
                m_RznSoc = value;
            }
        }
        
        /// <summary>
        /// Get or set the XmlElement "GiroEmis" inside this parent element
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("GiroEmis", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "80", "", "", "", "", "-1")]
        public string GiroEmis {
            get {
                return m_GiroEmis;
            }
            set {
                value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
                this.CheckElementRestriction(2, value);
                m_GiroEmis = value;
            }
        }
        
        /// <summary>
        /// Get the list of zero or more Telefono elements that appear in the XmlDocument inside this parent element
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimColAttribute("Telefono", "http://www.sii.cl/SiiDte")]
        public XmlSimpleTypeCollection<string> Telefono {
            get {
                return m_Telefono;
            }
        }
        
        /// <summary>
        /// Get or set the XmlElement "CorreoEmisor" inside this parent element. Must set IsValidCorreoEmisor = true before getting.
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CorreoEmisor", "http://www.sii.cl/SiiDte", "IsValidCorreoEmisor", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "80", "", "", "", "", "-1")]
        public string CorreoEmisor {
            get {
                if (!m_IsValidCorreoEmisor) {
                    throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CorreoEmisor is not valid. Set CorreoEmisorValid = true");
                }
                return m_CorreoEmisor;
            }
            set {
                this.CheckElementRestriction(4, value);
                value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
                m_IsValidCorreoEmisor = true;
                m_CorreoEmisor = value;
            }
        }
        
        /// <summary>
        /// "Set to true for the XmlElement CorreoEmisor to be present. The default is 'false' for this optional XmlElement."
        /// </summary>
        public bool IsValidCorreoEmisor {
            get {
                return m_IsValidCorreoEmisor;
            }
            set {
                if ((value != m_IsValidCorreoEmisor)) {
                    CorreoEmisor = "";
                    m_IsValidCorreoEmisor = value;
                }
            }
        }
        
        /// <summary>
        /// Get the list of zero or more Acteco elements that appear in the XmlDocument inside this parent element
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimColAttribute("Acteco", "http://www.sii.cl/SiiDte")]
        public XmlSimpleTypeCollection<LiquidTechnologies.Runtime.Net20.BigInteger> Acteco {
            get {
                return m_Acteco;
            }
        }
        
        /// <summary>
        /// Get or set the XmlElement "Sucursal" inside this parent element. Must set IsValidSucursal = true before getting.
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Sucursal", "http://www.sii.cl/SiiDte", "IsValidSucursal", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
        public string Sucursal {
            get {
                if (!m_IsValidSucursal) {
                    throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Sucursal is not valid. Set SucursalValid = true");
                }
                return m_Sucursal;
            }
            set {
                this.CheckElementRestriction(6, value);
                value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
                m_IsValidSucursal = true;
                m_Sucursal = value;
            }
        }
        
        /// <summary>
        /// "Set to true for the XmlElement Sucursal to be present. The default is 'false' for this optional XmlElement."
        /// </summary>
        public bool IsValidSucursal {
            get {
                return m_IsValidSucursal;
            }
            set {
                if ((value != m_IsValidSucursal)) {
                    Sucursal = "";
                    m_IsValidSucursal = value;
                }
            }
        }
        
        /// <summary>
        /// Get or set the XmlElement "CdgSIISucur" inside this parent element. Must set IsValidCdgSIISucur = true before getting.
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CdgSIISucur", "http://www.sii.cl/SiiDte", "IsValidCdgSIISucur", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public LiquidTechnologies.Runtime.Net20.BigInteger CdgSIISucur {
            get {
                if (!m_IsValidCdgSIISucur) {
                    throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CdgSIISucur is not valid. Set CdgSIISucurValid = true");
                }
                return m_CdgSIISucur;
            }
            set {
                this.CheckElementRestriction(7, value);
                m_IsValidCdgSIISucur = true;
                m_CdgSIISucur = value;
            }
        }
        
        /// <summary>
        /// "Set to true for the XmlElement CdgSIISucur to be present. The default is 'false' for this optional XmlElement."
        /// </summary>
        public bool IsValidCdgSIISucur {
            get {
                return m_IsValidCdgSIISucur;
            }
            set {
                if ((value != m_IsValidCdgSIISucur)) {
                    m_CdgSIISucur = LiquidTechnologies.Runtime.Net20.BigInteger.Parse("0");
                    m_IsValidCdgSIISucur = value;
                }
            }
        }
        
        /// <summary>
        /// Get or set the XmlElement "DirOrigen" inside this parent element
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("DirOrigen", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "70", "", "", "", "", "-1")]
        public string DirOrigen {
            get {
                return m_DirOrigen;
            }
            set {
                value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
                this.CheckElementRestriction(8, value);
                m_DirOrigen = value;
            }
        }
        
        /// <summary>
        /// Get or set the XmlElement "CmnaOrigen" inside this parent element. Must set IsValidCmnaOrigen = true before getting.
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CmnaOrigen", "http://www.sii.cl/SiiDte", "IsValidCmnaOrigen", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
        public string CmnaOrigen {
            get {
                if (!m_IsValidCmnaOrigen) {
                    throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CmnaOrigen is not valid. Set CmnaOrigenValid = true");
                }
                return m_CmnaOrigen;
            }
            set {
                this.CheckElementRestriction(9, value);
                value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
                m_IsValidCmnaOrigen = true;
                m_CmnaOrigen = value;
            }
        }
        
        /// <summary>
        /// "Set to true for the XmlElement CmnaOrigen to be present. The default is 'false' for this optional XmlElement."
        /// </summary>
        public bool IsValidCmnaOrigen {
            get {
                return m_IsValidCmnaOrigen;
            }
            set {
                if ((value != m_IsValidCmnaOrigen)) {
                    CmnaOrigen = "";
                    m_IsValidCmnaOrigen = value;
                }
            }
        }
        
        /// <summary>
        /// Get or set the XmlElement "CiudadOrigen" inside this parent element. Must set IsValidCiudadOrigen = true before getting.
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CiudadOrigen", "http://www.sii.cl/SiiDte", "IsValidCiudadOrigen", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
        public string CiudadOrigen {
            get {
                if (!m_IsValidCiudadOrigen) {
                    throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CiudadOrigen is not valid. Set CiudadOrigenValid = true");
                }
                return m_CiudadOrigen;
            }
            set {
                this.CheckElementRestriction(10, value);
                value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
                m_IsValidCiudadOrigen = true;
                m_CiudadOrigen = value;
            }
        }
        
        /// <summary>
        /// "Set to true for the XmlElement CiudadOrigen to be present. The default is 'false' for this optional XmlElement."
        /// </summary>
        public bool IsValidCiudadOrigen {
            get {
                return m_IsValidCiudadOrigen;
            }
            set {
                if ((value != m_IsValidCiudadOrigen)) {
                    CiudadOrigen = "";
                    m_IsValidCiudadOrigen = value;
                }
            }
        }
        
        /// <summary>
        /// Get or set the XmlElement "CdgVendedor" inside this parent element. Must set IsValidCdgVendedor = true before getting.
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CdgVendedor", "http://www.sii.cl/SiiDte", "IsValidCdgVendedor", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_string, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "60", "", "", "", "", "-1")]
        public string CdgVendedor {
            get {
                if (!m_IsValidCdgVendedor) {
                    throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CdgVendedor is not valid. Set CdgVendedorValid = true");
                }
                return m_CdgVendedor;
            }
            set {
                this.CheckElementRestriction(11, value);
                value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
                m_IsValidCdgVendedor = true;
                m_CdgVendedor = value;
            }
        }
        
        /// <summary>
        /// "Set to true for the XmlElement CdgVendedor to be present. The default is 'false' for this optional XmlElement."
        /// </summary>
        public bool IsValidCdgVendedor {
            get {
                return m_IsValidCdgVendedor;
            }
            set {
                if ((value != m_IsValidCdgVendedor)) {
                    CdgVendedor = "";
                    m_IsValidCdgVendedor = value;
                }
            }
        }
        
        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }
        
        public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase() {
            return this;
        }
    }
}
