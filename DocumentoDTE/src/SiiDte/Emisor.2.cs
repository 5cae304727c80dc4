#pragma warning disable 219, 162
using LiquidTechnologies.Runtime.Net20;
namespace DocumentoDTE.SiiDte {
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Class, "Emisor", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.TypeObject, null, false)]
    public class Emisor : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {
        #region  *** Constructors ***
        public Emisor() {
            _elementName = "Emisor";
            Init();
        }

        /// <summary>
        /// Lets a parent use this type under another element name; Clone also uses it so the copy
        /// keeps the source's element name.
        /// </summary>
        public Emisor(string elementName) {
            _elementName = elementName;
            Init();
        }

        /// <summary>
        /// New collections are built on every call, so an instance never shares its lists with
        /// another; Clone depends on this to append into the copy's own empty collections.
        /// </summary>
        protected override void Init() {
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            // Required strings start as empty strings, not null, so their getters return an empty
            // string before anything is set.
            m_RUTEmisor = "";
            m_RznSoc = "";
            m_GiroEmis = "";
            // Telefono items are strings with whitespace preserved, built with the numbers 0 and 2
            // and a restriction set holding 20; Acteco below holds BigInteger items with
            // whitespace collapsed and the numbers 1 and 4.
            m_Telefono = new DocumentoDTE.EnvioDTE_v10Lib.XmlSimpleTypeCollection<string>("Telefono", "http://www.sii.cl/SiiDte", Conversions.ConversionType.TypeString, 0, 2, null, WhitespaceUtils.WhitespaceRule.PreserveWhiteSpace, new PrimitiveRestrictions("", "-1", "20", "", "", "", "", "-1"));
            m_CorreoEmisor = "";
            m_IsValidCorreoEmisor = false;
            m_Acteco = new DocumentoDTE.EnvioDTE_v10Lib.XmlSimpleTypeCollection<BigInteger>("Acteco", "http://www.sii.cl/SiiDte", Conversions.ConversionType.TypeBigInteger, 1, 4, null, WhitespaceUtils.WhitespaceRule.Collapse, new PrimitiveRestrictions("", "-1", "-1", "1", "", "", "", "-1"));
            // Null stands for an absent GuiaExport; it has no separate flag.
            m_GuiaExport = null;
            m_Sucursal = "";
            m_IsValidSucursal = false;
            m_CdgSIISucur = (BigInteger)0;
            m_IsValidCdgSIISucur = false;
            m_DirOrigen = "";
            m_IsValidDirOrigen = false;
            m_CmnaOrigen = "";
            m_IsValidCmnaOrigen = false;
            m_CiudadOrigen = "";
            m_IsValidCiudadOrigen = false;
            m_CdgVendedor = "";
            m_IsValidCdgVendedor = false;
            m_IdAdicEmisor = "";
            m_IsValidIdAdicEmisor = false;
        }



        /// <summary>
        /// The copy comes from Init with empty collections, and items are appended rather than the
        /// collection objects being shared, so later edits to one object's lists do not reach the
        /// other.
        /// </summary>
        public override object Clone() {
            Emisor target = new Emisor(_elementName);
            target.m_RUTEmisor = m_RUTEmisor;
            target.m_RznSoc = m_RznSoc;
            target.m_GiroEmis = m_GiroEmis;
            foreach (string _item in (XmlTemplatedCollectionBase<string>)m_Telefono) {
                ((XmlTemplatedCollectionBase<string>)target.m_Telefono).Add(_item);
            }
            target.m_CorreoEmisor = m_CorreoEmisor;
            target.m_IsValidCorreoEmisor = m_IsValidCorreoEmisor;
            foreach (BigInteger _item in (XmlTemplatedCollectionBase<BigInteger>)m_Acteco) {
                ((XmlTemplatedCollectionBase<BigInteger>)target.m_Acteco).Add(_item);
            }
            // The nested object is cloned through its own Clone rather than shared, so the copy
            // owns a separate GuiaExport; when the source has none the copy stays null.
            target.m_GuiaExport = null;
            if (m_GuiaExport != null) {
                target.m_GuiaExport = (GuiaExport)m_GuiaExport.Clone();
            }
            target.m_Sucursal = m_Sucursal;
            target.m_IsValidSucursal = m_IsValidSucursal;
            target.m_CdgSIISucur = m_CdgSIISucur;
            target.m_IsValidCdgSIISucur = m_IsValidCdgSIISucur;
            target.m_DirOrigen = m_DirOrigen;
            target.m_IsValidDirOrigen = m_IsValidDirOrigen;
            target.m_CmnaOrigen = m_CmnaOrigen;
            target.m_IsValidCmnaOrigen = m_IsValidCmnaOrigen;
            target.m_CiudadOrigen = m_CiudadOrigen;
            target.m_IsValidCiudadOrigen = m_IsValidCiudadOrigen;
            target.m_CdgVendedor = m_CdgVendedor;
            target.m_IsValidCdgVendedor = m_IsValidCdgVendedor;
            target.m_IdAdicEmisor = m_IdAdicEmisor;
            target.m_IsValidIdAdicEmisor = m_IsValidIdAdicEmisor;
            return target;
        }
        #endregion

        #region  Element "RUTEmisor"
        /// <summary>
        /// The attribute carries the pattern [0-9]+-([0-9]|K), digits, a hyphen and one digit or K,
        /// with the numbers 3 and 10 beside it.
        /// </summary>
        [ElementInfoSeqPrimMnd("RUTEmisor", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.TypeString, null, WhitespaceUtils.WhitespaceRule.PreserveWhiteSpace, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
        public string RUTEmisor {
            get {
                return m_RUTEmisor;
            }
            set {
                // Preserve runs before the check here, so the restriction sees the normalized
                // value; the optional string setters below check first and normalize after.
                value = WhitespaceUtils.Preserve(value);
                // CheckElementRestriction takes the element's position in this class's sequence,
                // counting the collections and GuiaExport though they have no check: RUTEmisor 0,
                // Telefono 3, CorreoEmisor 4, Acteco 5, GuiaExport 6, Sucursal 7 and so on up to
                // IdAdicEmisor 13. Adding or reordering elements shifts these numbers.
                CheckElementRestriction(0, value);
                m_RUTEmisor = value;
            }
        }
        #endregion

        #region  Element "RznSoc"
        [ElementInfoSeqPrimMnd("RznSoc", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.TypeString, null, WhitespaceUtils.WhitespaceRule.PreserveWhiteSpace, "", "-1", "100", "", "", "", "", "-1")]
        public string RznSoc {
            get {
                return m_RznSoc;
            }
            set {
                value = WhitespaceUtils.Preserve(value);
                CheckElementRestriction(1, value);
                m_RznSoc = value;
            }
        }
        #endregion

        #region  Element "GiroEmis"
        [ElementInfoSeqPrimMnd("GiroEmis", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.TypeString, null, WhitespaceUtils.WhitespaceRule.PreserveWhiteSpace, "", "1", "80", "", "", "", "", "-1")]
        public string GiroEmis {
            get {
                return m_GiroEmis;
            }
            set {
                value = WhitespaceUtils.Preserve(value);
                CheckElementRestriction(2, value);
                m_GiroEmis = value;
            }
        }
        #endregion

        #region  Element "Telefono"
        /// <summary>
        /// Only a getter: callers add and remove items in the collection Init built, and the
        /// collection object itself cannot be replaced.
        /// </summary>
        [ElementInfoSeqPrimCol("Telefono", "http://www.sii.cl/SiiDte")]
        public DocumentoDTE.EnvioDTE_v10Lib.XmlSimpleTypeCollection<string> Telefono {
            get {
                return m_Telefono;
            }
        }
        #endregion

        #region  Element "CorreoEmisor"
        [ElementInfoSeqPrimOpt("CorreoEmisor", "http://www.sii.cl/SiiDte", "IsValidCorreoEmisor", null, Conversions.ConversionType.TypeString, null, WhitespaceUtils.WhitespaceRule.PreserveWhiteSpace, "", "-1", "80", "", "", "", "", "-1")]
        public string CorreoEmisor {
            get {
                // Reading an absent optional element throws instead of returning the empty
                // default, so callers test IsValidCorreoEmisor first.
                if (!m_IsValidCorreoEmisor) {
                    throw new LtInvalidStateException("The Property CorreoEmisor is not valid. Set CorreoEmisorValid = true");
                }
                return m_CorreoEmisor;
            }
            set {
                // The check runs before Preserve and before the flag is set, so if it throws, the
                // old value and flag stay unchanged.
                CheckElementRestriction(4, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidCorreoEmisor = true;
                m_CorreoEmisor = value;
            }
        }

        public bool IsValidCorreoEmisor {
            get {
                return m_IsValidCorreoEmisor;
            }
            set {
                // Acts only on a real change; assigning an empty string through the CorreoEmisor
                // setter turns the flag on as a side effect, so the flag is assigned afterwards.
                // Turning it off leaves an empty value and false; turning it on leaves an empty
                // value and true.
                if (value != m_IsValidCorreoEmisor) {
                    CorreoEmisor = "";
                    m_IsValidCorreoEmisor = value;
                }
            }
        }
        #endregion

        #region  Element "Acteco"
        [ElementInfoSeqPrimCol("Acteco", "http://www.sii.cl/SiiDte")]
        public DocumentoDTE.EnvioDTE_v10Lib.XmlSimpleTypeCollection<BigInteger> Acteco {
            get {
                return m_Acteco;
            }
        }
        #endregion

        #region  Element "GuiaExport"
        [ElementInfoSeqClsOpt("GuiaExport", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Class, typeof(GuiaExport))]
        public GuiaExport GuiaExport {
            get {
                return m_GuiaExport;
            }
            // Null clears the element; a non-null object is renamed to GuiaExport by
            // SetElementName, replacing whatever element name it had, and is stored by reference,
            // so later changes by the caller show up here.
            set {
                if (value == null) {
                    m_GuiaExport = null;
                    return;
                }
                SetElementName(value, "GuiaExport");
                m_GuiaExport = (GuiaExport)value;
            }
        }
        #endregion

        #region  Element "Sucursal"
        [ElementInfoSeqPrimOpt("Sucursal", "http://www.sii.cl/SiiDte", "IsValidSucursal", null, Conversions.ConversionType.TypeString, null, WhitespaceUtils.WhitespaceRule.PreserveWhiteSpace, "", "-1", "20", "", "", "", "", "-1")]
        public string Sucursal {
            get {
                if (!m_IsValidSucursal) {
                    throw new LtInvalidStateException("The Property Sucursal is not valid. Set SucursalValid = true");
                }
                return m_Sucursal;
            }
            set {
                CheckElementRestriction(7, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidSucursal = true;
                m_Sucursal = value;
            }
        }

        public bool IsValidSucursal {
            get {
                return m_IsValidSucursal;
            }
            set {
                if (value != m_IsValidSucursal) {
                    Sucursal = "";
                    m_IsValidSucursal = value;
                }
            }
        }
        #endregion

        #region  Element "CdgSIISucur"
        /// <summary>
        /// CdgSIISucur is the only optional integer: its setter runs no Preserve step.
        /// </summary>
        [ElementInfoSeqPrimOpt("CdgSIISucur", "http://www.sii.cl/SiiDte", "IsValidCdgSIISucur", null, Conversions.ConversionType.TypeBigInteger, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger CdgSIISucur {
            get {
                if (!m_IsValidCdgSIISucur) {
                    throw new LtInvalidStateException("The Property CdgSIISucur is not valid. Set CdgSIISucurValid = true");
                }
                return m_CdgSIISucur;
            }
            set {
                CheckElementRestriction(8, value);
                m_IsValidCdgSIISucur = true;
                m_CdgSIISucur = value;
            }
        }

        public bool IsValidCdgSIISucur {
            get {
                return m_IsValidCdgSIISucur;
            }
            set {
                // The reset writes the field directly to 0 instead of going through the setter, so
                // CheckElementRestriction never sees the zero.
                if (value != m_IsValidCdgSIISucur) {
                    m_CdgSIISucur = (BigInteger)0;
                    m_IsValidCdgSIISucur = value;
                }
            }
        }
        #endregion

        #region  Element "DirOrigen"
        [ElementInfoSeqPrimOpt("DirOrigen", "http://www.sii.cl/SiiDte", "IsValidDirOrigen", null, Conversions.ConversionType.TypeString, null, WhitespaceUtils.WhitespaceRule.PreserveWhiteSpace, "", "-1", "70", "", "", "", "", "-1")]
        public string DirOrigen {
            get {
                if (!m_IsValidDirOrigen) {
                    throw new LtInvalidStateException("The Property DirOrigen is not valid. Set DirOrigenValid = true");
                }
                return m_DirOrigen;
            }
            set {
                CheckElementRestriction(9, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidDirOrigen = true;
                m_DirOrigen = value;
            }
        }

        public bool IsValidDirOrigen {
            get {
                return m_IsValidDirOrigen;
            }
            set {
                if (value != m_IsValidDirOrigen) {
                    // Same order as the other string flags: the setter call turns the flag on, and
                    // the assignment after it sets the requested value.
                    DirOrigen = "";
                    m_IsValidDirOrigen = value;
                }
            }
        }
        #endregion

        #region  Element "CmnaOrigen"
        [ElementInfoSeqPrimOpt("CmnaOrigen", "http://www.sii.cl/SiiDte", "IsValidCmnaOrigen", null, Conversions.ConversionType.TypeString, null, WhitespaceUtils.WhitespaceRule.PreserveWhiteSpace, "", "-1", "20", "", "", "", "", "-1")]
        public string CmnaOrigen {
            get {
                if (!m_IsValidCmnaOrigen) {
                    throw new LtInvalidStateException("The Property CmnaOrigen is not valid. Set CmnaOrigenValid = true");
                }
                return m_CmnaOrigen;
            }
            set {
                CheckElementRestriction(10, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidCmnaOrigen = true;
                m_CmnaOrigen = value;
            }
        }

        public bool IsValidCmnaOrigen {
            get {
                return m_IsValidCmnaOrigen;
            }
            set {
                if (value != m_IsValidCmnaOrigen) {
                    CmnaOrigen = "";
                    m_IsValidCmnaOrigen = value;
                }
            }
        }
        #endregion

        #region  Element "CiudadOrigen"
        [ElementInfoSeqPrimOpt("CiudadOrigen", "http://www.sii.cl/SiiDte", "IsValidCiudadOrigen", null, Conversions.ConversionType.TypeString, null, WhitespaceUtils.WhitespaceRule.PreserveWhiteSpace, "", "-1", "20", "", "", "", "", "-1")]
        public string CiudadOrigen {
            get {
                if (!m_IsValidCiudadOrigen) {
                    throw new LtInvalidStateException("The Property CiudadOrigen is not valid. Set CiudadOrigenValid = true");
                }
                return m_CiudadOrigen;
            }
            set {
                CheckElementRestriction(11, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidCiudadOrigen = true;
                m_CiudadOrigen = value;
            }
        }

        public bool IsValidCiudadOrigen {
            get {
                return m_IsValidCiudadOrigen;
            }
            set {
                if (value != m_IsValidCiudadOrigen) {
                    CiudadOrigen = "";
                    m_IsValidCiudadOrigen = value;
                }
            }
        }
        #endregion

        #region  Element "CdgVendedor"
        [ElementInfoSeqPrimOpt("CdgVendedor", "http://www.sii.cl/SiiDte", "IsValidCdgVendedor", null, Conversions.ConversionType.TypeString, null, WhitespaceUtils.WhitespaceRule.PreserveWhiteSpace, "", "-1", "60", "", "", "", "", "-1")]
        public string CdgVendedor {
            get {
                if (!m_IsValidCdgVendedor) {
                    throw new LtInvalidStateException("The Property CdgVendedor is not valid. Set CdgVendedorValid = true");
                }
                return m_CdgVendedor;
            }
            set {
                CheckElementRestriction(12, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidCdgVendedor = true;
                m_CdgVendedor = value;
            }
        }

        public bool IsValidCdgVendedor {
            get {
                return m_IsValidCdgVendedor;
            }
            set {
                if (value != m_IsValidCdgVendedor) {
                    // As with the other string flags, the flag must be assigned after the setter
                    // call or a change to false would be lost.
                    CdgVendedor = "";
                    m_IsValidCdgVendedor = value;
                }
            }
        }
        #endregion

        #region  Element "IdAdicEmisor"
        [ElementInfoSeqPrimOpt("IdAdicEmisor", "http://www.sii.cl/SiiDte", "IsValidIdAdicEmisor", null, Conversions.ConversionType.TypeString, null, WhitespaceUtils.WhitespaceRule.PreserveWhiteSpace, "", "1", "20", "", "", "", "", "-1")]
        public string IdAdicEmisor {
            get {
                if (!m_IsValidIdAdicEmisor) {
                    throw new LtInvalidStateException("The Property IdAdicEmisor is not valid. Set IdAdicEmisorValid = true");
                }
                return m_IdAdicEmisor;
            }
            set {
                CheckElementRestriction(13, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidIdAdicEmisor = true;
                m_IdAdicEmisor = value;
            }
        }

        public bool IsValidIdAdicEmisor {
            get {
                return m_IsValidIdAdicEmisor;
            }
            set {
                if (value != m_IsValidIdAdicEmisor) {
                    // Unlike the other string flags, the reset writes the field directly instead
                    // of going through the setter, so CheckElementRestriction is not run on the
                    // empty string and no flag side effect needs undoing.
                    m_IdAdicEmisor = "";
                    m_IsValidIdAdicEmisor = value;
                }
            }
        }
        #endregion

        #region  Namespace
        /// <summary>
        /// Namespace and TargetNamespace both return the same namespace string as the class
        /// attribute, every element attribute and both collections; changing one without the others
        /// would leave them out of step.
        /// </summary>
        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        protected override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// Returns this instance itself, with no wrapper around it.
        /// </summary>
        public override XmlObjectBase GetBase() {
            return this;
        }
        #endregion

        #region  Member Declarations
        /// <summary>
        /// All fields are assigned in Init; each m_IsValid flag guards the optional value declared
        /// next to it, while the collections show presence by their item count and m_GuiaExport by
        /// being non-null.
        /// </summary>
        protected string m_RUTEmisor;
        protected string m_RznSoc;
        protected string m_GiroEmis;
        protected DocumentoDTE.EnvioDTE_v10Lib.XmlSimpleTypeCollection<string> m_Telefono;
        protected bool m_IsValidCorreoEmisor;
        protected string m_CorreoEmisor;
        protected DocumentoDTE.EnvioDTE_v10Lib.XmlSimpleTypeCollection<BigInteger> m_Acteco;
        protected GuiaExport m_GuiaExport;
        protected bool m_IsValidSucursal;
        protected string m_Sucursal;
        protected bool m_IsValidCdgSIISucur;
        protected BigInteger m_CdgSIISucur;
        protected bool m_IsValidDirOrigen;
        protected string m_DirOrigen;
        protected bool m_IsValidCmnaOrigen;
        protected string m_CmnaOrigen;
        protected bool m_IsValidCiudadOrigen;
        protected string m_CiudadOrigen;
        protected bool m_IsValidCdgVendedor;
        protected string m_CdgVendedor;
        protected bool m_IsValidIdAdicEmisor;
        protected string m_IdAdicEmisor;
        #endregion
    }
}
#pragma warning restore 219, 162
