/*
 * Defines five XML-bound element classes. OtraMonedaA holds a currency code and decimal totals.
 * OtrMnda and OtrMndaA hold a price, a currency text and decimal adjustments. Personalizados and
 * PersonalizadosA each wrap one mandatory child object. All share one lifecycle: a constructor
 * fixes the element name and calls Init, Init writes every default, setters pass values through
 * CheckElementRestriction with the element's sequence index before storing, and Clone rebuilds an
 * instance under the same element name. Optional decimals each pair with an IsValid flag that the
 * setter raises, the getter requires and a flag change zeroes.
 */
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte {
    #region XmlObjectInfo for element OtraMoneda

    /// <summary>
    /// Registered as element OtraMoneda, the same name the parameterless constructor assigns, even
    /// though the class is named OtraMonedaA.
    /// </summary>
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "OtraMoneda", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]

    public class OtraMonedaA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {
        /// <summary>
        /// Mandatory enum element with no validity flag; its value is always readable.
        /// </summary>
        protected Enumerations.TipMonType m_TpoMoneda;
        /// <summary>
        /// Each optional decimal in this class has a flag like this one, which gates its getter and
        /// starts false.
        /// </summary>
        protected bool m_IsValidTpoCambio;
        protected decimal m_TpoCambio;
        protected bool m_IsValidMntExeOtrMnda;
        protected decimal m_MntExeOtrMnda;
        /// <summary>
        /// Mandatory total with no flag, so reading it never throws.
        /// </summary>
        protected decimal m_MntTotOtrMnda;



        public OtraMonedaA() : base() {
            _elementName = "OtraMoneda";

            //  Initialize all sequence elements to their default values
            this.Init();
        }


        public OtraMonedaA(string elementName) : base() {
            _elementName = elementName;

            //  Initialize all sequence elements to their default values
            this.Init();
        }


        protected override void Init() {
            // Registration is reached by type name, so each Init, in every class here, writes the
            // same static value.
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;


            // A new instance already holds BOLIVAR as its currency, and nothing distinguishes that
            // default from a value assigned on purpose.
            this.m_TpoMoneda = Enumerations.TipMonType.BOLIVAR;
            this.m_TpoCambio = 0M;
            this.m_IsValidTpoCambio = false;
            this.m_MntExeOtrMnda = 0M;
            this.m_IsValidMntExeOtrMnda = false;
            // Written directly rather than through the setter, so this 0 is not checked against
            // the element's lower limit of 0.0001.
            this.m_MntTotOtrMnda = 0M;
        }

        public override object Clone() {
            // The constructor's Init runs first. The six assignments then overwrite its defaults,
            // so the copy carries the source's flags as well as its values.
            OtraMonedaA objClone = new OtraMonedaA(this._elementName);

            objClone.m_TpoMoneda = this.m_TpoMoneda;
            objClone.m_TpoCambio = this.m_TpoCambio;
            objClone.m_IsValidTpoCambio = this.m_IsValidTpoCambio;
            objClone.m_MntExeOtrMnda = this.m_MntExeOtrMnda;
            objClone.m_IsValidMntExeOtrMnda = this.m_IsValidMntExeOtrMnda;
            objClone.m_MntTotOtrMnda = this.m_MntTotOtrMnda;
            return objClone;
        }


        protected override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }



        #region XmlElementInfo for element TpoMoneda

        /// <summary>
        /// The enum setter makes no restriction check, which is why the first checked element,
        /// TpoCambio, uses index 1. Text conversion goes through the two named Enumerations
        /// methods.
        /// </summary>
        [ElementInfoSeqEnumMnd("TpoMoneda", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "TipMonTypeFromString", "TipMonTypeToString")]
        public Enumerations.TipMonType TpoMoneda {
            get {
                return this.m_TpoMoneda;
            }
            set {
                this.m_TpoMoneda = value;
            }
        }

        #endregion

        #region XmlElementInfo for element TpoCambio

        /// <summary>
        /// Optional; the attribute names IsValidTpoCambio as the flag and declares limits of 0.0001
        /// and 999999.9999.
        /// </summary>
        [ElementInfoSeqPrimOpt("TpoCambio", "http://www.sii.cl/SiiDte", "IsValidTpoCambio", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "999999.9999", "", "", "-1")]

        public decimal TpoCambio {
            get {
                // Guards against returning the placeholder 0 that Init or a flag change leaves
                // behind.
                if (!this.m_IsValidTpoCambio) {
                    throw new LtInvalidStateException("The Property TpoCambio is not valid. Set TpoCambioValid = true");
                }

                return this.m_TpoCambio;
            }
            set {
                // Check, then flag, then value. If the check throws, both the old flag and the old
                // rate stay as they were.
                this.CheckElementRestriction(1, value);

                this.m_IsValidTpoCambio = true;
                this.m_TpoCambio = value;
            }
        }


        public bool IsValidTpoCambio {
            get {
                return this.m_IsValidTpoCambio;
            }
            set {
                // Only a change resets. If the flag is true with a rate of 850.5, setting it false
                // gives 0 and false. Setting it true then gives true and 0, and the getter returns
                // 0 without throwing.
                if (value != this.m_IsValidTpoCambio) {
                    this.m_TpoCambio = 0M;
                    this.m_IsValidTpoCambio = value;
                }
            }
        }

        #endregion

        #region XmlElementInfo for element MntExeOtrMnda

        /// <summary>
        /// Optional exempt amount at index 2, with limits of 0.0001 and 99999999999999.9999.
        /// </summary>
        [ElementInfoSeqPrimOpt("MntExeOtrMnda", "http://www.sii.cl/SiiDte", "IsValidMntExeOtrMnda", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]

        public decimal MntExeOtrMnda {
            get {
                if (!this.m_IsValidMntExeOtrMnda) {
                    throw new LtInvalidStateException("The Property MntExeOtrMnda is not valid. Set MntExeOtrMndaValid = true");
                }

                return this.m_MntExeOtrMnda;
            }
            set {
                this.CheckElementRestriction(2, value);

                // Assigning any valid value, even one equal to the current value, raises the flag.
                this.m_IsValidMntExeOtrMnda = true;
                this.m_MntExeOtrMnda = value;
            }
        }


        public bool IsValidMntExeOtrMnda {
            get {
                return this.m_IsValidMntExeOtrMnda;
            }
            set {
                // Unlike the setter, this writes the field directly, so the zero it stores is not
                // passed through the check.
                if (value != this.m_IsValidMntExeOtrMnda) {
                    this.m_MntExeOtrMnda = 0M;
                    this.m_IsValidMntExeOtrMnda = value;
                }
            }
        }

        #endregion

        #region XmlElementInfo for element MntTotOtrMnda

        /// <summary>
        /// Mandatory total at index 3 with no flag. A new object reads 0 here, even though 0 is
        /// below the declared lower limit.
        /// </summary>
        [ElementInfoSeqPrimMnd("MntTotOtrMnda", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]

        public decimal MntTotOtrMnda {
            get {
                return this.m_MntTotOtrMnda;
            }
            set {
                this.CheckElementRestriction(3, value);

                this.m_MntTotOtrMnda = value;
            }
        }

        #endregion


        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }


        /// <summary>
        /// Returns this object itself as its base; each class in this file does the same.
        /// </summary>
        public override XmlObjectBase GetBase() {
            return this;
        }
    }
    #endregion


    #region XmlObjectInfo for element OtrMnda

    /// <summary>
    /// Per-item amounts: PrcOtrMon and Moneda are mandatory, and FctConv, DctoOtrMnda,
    /// RecargoOtrMnda and MontoItemOtrMnda are optional, each with a flag. It differs from OtrMndaA
    /// only in that MontoItemOtrMnda is optional here and in PrcOtrMon's declared limits.
    /// </summary>
    public class OtrMnda : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {
        protected decimal m_PrcOtrMon;
        protected string m_Moneda;
        /// <summary>
        /// The four flag fields pair one-to-one with the four optional decimals that follow each of
        /// them.
        /// </summary>
        protected bool m_IsValidFctConv;
        protected decimal m_FctConv;
        protected bool m_IsValidDctoOtrMnda;
        protected decimal m_DctoOtrMnda;
        protected bool m_IsValidRecargoOtrMnda;
        protected decimal m_RecargoOtrMnda;
        protected bool m_IsValidMontoItemOtrMnda;
        protected decimal m_MontoItemOtrMnda;



        public OtrMnda() : base() {
            _elementName = "OtrMnda";

            //  Initialize all sequence elements to their default values
            this.Init();
        }


        public OtrMnda(string elementName) : base() {
            _elementName = elementName;

            //  Initialize all sequence elements to their default values
            this.Init();
        }


        protected override void Init() {
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;


            this.m_PrcOtrMon = 0M;
            // Moneda starts as an empty string rather than null, so the getter returns a string on
            // a fresh object.
            this.m_Moneda = "";
            this.m_FctConv = 0M;
            this.m_IsValidFctConv = false;
            this.m_DctoOtrMnda = 0M;
            this.m_IsValidDctoOtrMnda = false;
            this.m_RecargoOtrMnda = 0M;
            this.m_IsValidRecargoOtrMnda = false;
            this.m_MontoItemOtrMnda = 0M;
            // Init resets all four optional elements to value 0 with the flag down, so none of
            // their getters works until a value is set.
            this.m_IsValidMontoItemOtrMnda = false;
        }

        public override object Clone() {
            // Builds the copy under this instance's element name, then overwrites all ten fields,
            // including each flag.
            OtrMnda objClone = new OtrMnda(this._elementName);

            objClone.m_PrcOtrMon = this.m_PrcOtrMon;
            objClone.m_Moneda = this.m_Moneda;
            objClone.m_FctConv = this.m_FctConv;
            objClone.m_IsValidFctConv = this.m_IsValidFctConv;
            objClone.m_DctoOtrMnda = this.m_DctoOtrMnda;
            objClone.m_IsValidDctoOtrMnda = this.m_IsValidDctoOtrMnda;
            objClone.m_RecargoOtrMnda = this.m_RecargoOtrMnda;
            objClone.m_IsValidRecargoOtrMnda = this.m_IsValidRecargoOtrMnda;
            objClone.m_MontoItemOtrMnda = this.m_MontoItemOtrMnda;
            objClone.m_IsValidMontoItemOtrMnda = this.m_IsValidMontoItemOtrMnda;
            return objClone;
        }


        protected override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }



        #region XmlElementInfo for element PrcOtrMon

        /// <summary>
        /// Mandatory price with limits of 0.000001 and 999999999999.999999, allowing six fractional
        /// digits where OtrMndaA's PrcOtrMon allows four.
        /// </summary>
        [ElementInfoSeqPrimMnd("PrcOtrMon", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]

        public decimal PrcOtrMon {
            get {
                return this.m_PrcOtrMon;
            }
            set {
                this.CheckElementRestriction(0, value);

                this.m_PrcOtrMon = value;
            }
        }

        #endregion

        #region XmlElementInfo for element Moneda

        [ElementInfoSeqPrimMnd("Moneda", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "3", "", "", "", "", "-1")]

        public string Moneda {
            get {
                return this.m_Moneda;
            }
            set {
                // Whitespace handling runs before the check, so the restriction sees the text
                // exactly as it will be stored.
                value = WhitespaceUtils.Preserve(value);
                this.CheckElementRestriction(1, value);

                this.m_Moneda = value;
            }
        }

        #endregion

        #region XmlElementInfo for element FctConv

        /// <summary>
        /// FctConv has the same declared limits as TpoCambio, 0.0001 to 999999.9999, and its check
        /// uses index 2.
        /// </summary>
        [ElementInfoSeqPrimOpt("FctConv", "http://www.sii.cl/SiiDte", "IsValidFctConv", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "999999.9999", "", "", "-1")]

        public decimal FctConv {
            get {
                if (!this.m_IsValidFctConv) {
                    // Thrown whenever the flag is down, including right after construction or
                    // after IsValidFctConv is set false.
                    throw new LtInvalidStateException("The Property FctConv is not valid. Set FctConvValid = true");
                }

                return this.m_FctConv;
            }
            set {
                this.CheckElementRestriction(2, value);

                this.m_IsValidFctConv = true;
                this.m_FctConv = value;
            }
        }


        public bool IsValidFctConv {
            get {
                return this.m_IsValidFctConv;
            }
            set {
                // If the flag is true with 1.25, setting it false leaves 0 and false. Setting it
                // false again does nothing, because the value equals the current flag.
                if (value != this.m_IsValidFctConv) {
                    this.m_FctConv = 0M;
                    this.m_IsValidFctConv = value;
                }
            }
        }

        #endregion

        #region XmlElementInfo for element DctoOtrMnda

        [ElementInfoSeqPrimOpt("DctoOtrMnda", "http://www.sii.cl/SiiDte", "IsValidDctoOtrMnda", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]

        public decimal DctoOtrMnda {
            get {
                if (!this.m_IsValidDctoOtrMnda) {
                    throw new LtInvalidStateException("The Property DctoOtrMnda is not valid. Set DctoOtrMndaValid = true");
                }

                return this.m_DctoOtrMnda;
            }
            set {
                // Discount at index 3; a rejected value leaves both the old discount and its flag
                // untouched.
                this.CheckElementRestriction(3, value);

                this.m_IsValidDctoOtrMnda = true;
                this.m_DctoOtrMnda = value;
            }
        }


        public bool IsValidDctoOtrMnda {
            get {
                return this.m_IsValidDctoOtrMnda;
            }
            set {
                if (value != this.m_IsValidDctoOtrMnda) {
                    this.m_DctoOtrMnda = 0M;
                    this.m_IsValidDctoOtrMnda = value;
                }
            }
        }

        #endregion

        #region XmlElementInfo for element RecargoOtrMnda

        [ElementInfoSeqPrimOpt("RecargoOtrMnda", "http://www.sii.cl/SiiDte", "IsValidRecargoOtrMnda", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]

        public decimal RecargoOtrMnda {
            get {
                if (!this.m_IsValidRecargoOtrMnda) {
                    throw new LtInvalidStateException("The Property RecargoOtrMnda is not valid. Set RecargoOtrMndaValid = true");
                }

                return this.m_RecargoOtrMnda;
            }
            set {
                // Surcharge at index 4, following the same check-then-flag-then-store order as the
                // other optional setters.
                this.CheckElementRestriction(4, value);

                this.m_IsValidRecargoOtrMnda = true;
                this.m_RecargoOtrMnda = value;
            }
        }


        public bool IsValidRecargoOtrMnda {
            get {
                return this.m_IsValidRecargoOtrMnda;
            }
            set {
                // Clearing the flag also discards the surcharge, so raising it again yields 0, not
                // the earlier amount.
                if (value != this.m_IsValidRecargoOtrMnda) {
                    this.m_RecargoOtrMnda = 0M;
                    this.m_IsValidRecargoOtrMnda = value;
                }
            }
        }

        #endregion

        #region XmlElementInfo for element MontoItemOtrMnda

        /// <summary>
        /// Optional in this class, at index 5. OtrMndaA declares the same element as mandatory with
        /// no flag.
        /// </summary>
        [ElementInfoSeqPrimOpt("MontoItemOtrMnda", "http://www.sii.cl/SiiDte", "IsValidMontoItemOtrMnda", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]

        public decimal MontoItemOtrMnda {
            get {
                if (!this.m_IsValidMontoItemOtrMnda) {
                    throw new LtInvalidStateException("The Property MontoItemOtrMnda is not valid. Set MontoItemOtrMndaValid = true");
                }

                return this.m_MontoItemOtrMnda;
            }
            set {
                // Raising the flag here is what later lets the getter return the amount instead of
                // throwing.
                this.CheckElementRestriction(5, value);

                this.m_IsValidMontoItemOtrMnda = true;
                this.m_MontoItemOtrMnda = value;
            }
        }


        public bool IsValidMontoItemOtrMnda {
            get {
                return this.m_IsValidMontoItemOtrMnda;
            }
            set {
                if (value != this.m_IsValidMontoItemOtrMnda) {
                    this.m_MontoItemOtrMnda = 0M;
                    this.m_IsValidMontoItemOtrMnda = value;
                }
            }
        }

        #endregion


        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }


        public override XmlObjectBase GetBase() {
            return this;
        }
    }
    #endregion


    #region XmlObjectInfo for element OtrMnda

    /// <summary>
    /// Uses the same default element name, OtrMnda, as OtrMnda, and the same six elements.
    /// MontoItemOtrMnda is mandatory here, and PrcOtrMon's limits differ.
    /// </summary>
    public class OtrMndaA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {
        protected decimal m_PrcOtrMon;
        protected string m_Moneda;
        protected bool m_IsValidFctConv;
        protected decimal m_FctConv;
        protected bool m_IsValidDctoOtrMnda;
        protected decimal m_DctoOtrMnda;
        protected bool m_IsValidRecargoOtrMnda;
        protected decimal m_RecargoOtrMnda;
        /// <summary>
        /// Unlike OtrMnda, there is no flag field for MontoItemOtrMnda, so it is always readable.
        /// </summary>
        protected decimal m_MontoItemOtrMnda;



        public OtrMndaA() : base() {
            _elementName = "OtrMnda";

            //  Initialize all sequence elements to their default values
            this.Init();
        }


        public OtrMndaA(string elementName) : base() {
            _elementName = elementName;

            //  Initialize all sequence elements to their default values
            this.Init();
        }


        protected override void Init() {
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;


            this.m_PrcOtrMon = 0M;
            this.m_Moneda = "";
            this.m_FctConv = 0M;
            this.m_IsValidFctConv = false;
            this.m_DctoOtrMnda = 0M;
            this.m_IsValidDctoOtrMnda = false;
            this.m_RecargoOtrMnda = 0M;
            this.m_IsValidRecargoOtrMnda = false;
            // Zeroed with no flag to clear, so a new object reports an item amount of 0.
            this.m_MontoItemOtrMnda = 0M;
        }

        public override object Clone() {
            OtrMndaA objClone = new OtrMndaA(this._elementName);

            objClone.m_PrcOtrMon = this.m_PrcOtrMon;
            objClone.m_Moneda = this.m_Moneda;
            objClone.m_FctConv = this.m_FctConv;
            objClone.m_IsValidFctConv = this.m_IsValidFctConv;
            objClone.m_DctoOtrMnda = this.m_DctoOtrMnda;
            objClone.m_IsValidDctoOtrMnda = this.m_IsValidDctoOtrMnda;
            objClone.m_RecargoOtrMnda = this.m_RecargoOtrMnda;
            objClone.m_IsValidRecargoOtrMnda = this.m_IsValidRecargoOtrMnda;
            // Nine fields are copied here against ten in OtrMnda, because there is no
            // MontoItemOtrMnda flag.
            objClone.m_MontoItemOtrMnda = this.m_MontoItemOtrMnda;
            return objClone;
        }


        protected override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }



        #region XmlElementInfo for element PrcOtrMon

        /// <summary>
        /// Limits of 0.0001 and 99999999999999.9999: four fractional digits, compared with six for
        /// PrcOtrMon in OtrMnda.
        /// </summary>
        [ElementInfoSeqPrimMnd("PrcOtrMon", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]

        public decimal PrcOtrMon {
            get {
                return this.m_PrcOtrMon;
            }
            set {
                this.CheckElementRestriction(0, value);

                this.m_PrcOtrMon = value;
            }
        }

        #endregion

        #region XmlElementInfo for element Moneda

        [ElementInfoSeqPrimMnd("Moneda", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "3", "", "", "", "", "-1")]

        public string Moneda {
            get {
                return this.m_Moneda;
            }
            set {
                // The value is run through WhitespaceUtils.Preserve, then checked at index 1, and
                // only then stored.
                value = WhitespaceUtils.Preserve(value);
                this.CheckElementRestriction(1, value);

                this.m_Moneda = value;
            }
        }

        #endregion

        #region XmlElementInfo for element FctConv

        [ElementInfoSeqPrimOpt("FctConv", "http://www.sii.cl/SiiDte", "IsValidFctConv", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "999999.9999", "", "", "-1")]

        public decimal FctConv {
            get {
                if (!this.m_IsValidFctConv) {
                    throw new LtInvalidStateException("The Property FctConv is not valid. Set FctConvValid = true");
                }

                return this.m_FctConv;
            }
            set {
                this.CheckElementRestriction(2, value);

                // The flag is raised only after the check returns, so a rejected factor cannot
                // leave the flag up with the old value.
                this.m_IsValidFctConv = true;
                this.m_FctConv = value;
            }
        }


        public bool IsValidFctConv {
            get {
                return this.m_IsValidFctConv;
            }
            set {
                // Dropping the flag zeroes FctConv. For example, 3.5 with the flag true becomes 0
                // with the flag false.
                if (value != this.m_IsValidFctConv) {
                    this.m_FctConv = 0M;
                    this.m_IsValidFctConv = value;
                }
            }
        }

        #endregion

        #region XmlElementInfo for element DctoOtrMnda

        [ElementInfoSeqPrimOpt("DctoOtrMnda", "http://www.sii.cl/SiiDte", "IsValidDctoOtrMnda", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]

        public decimal DctoOtrMnda {
            get {
                if (!this.m_IsValidDctoOtrMnda) {
                    throw new LtInvalidStateException("The Property DctoOtrMnda is not valid. Set DctoOtrMndaValid = true");
                }

                return this.m_DctoOtrMnda;
            }
            set {
                // Same index, 3, and same limits as DctoOtrMnda in OtrMnda, so values valid there
                // pass here too.
                this.CheckElementRestriction(3, value);

                this.m_IsValidDctoOtrMnda = true;
                this.m_DctoOtrMnda = value;
            }
        }


        public bool IsValidDctoOtrMnda {
            get {
                return this.m_IsValidDctoOtrMnda;
            }
            set {
                if (value != this.m_IsValidDctoOtrMnda) {
                    this.m_DctoOtrMnda = 0M;
                    this.m_IsValidDctoOtrMnda = value;
                }
            }
        }

        #endregion

        #region XmlElementInfo for element RecargoOtrMnda

        [ElementInfoSeqPrimOpt("RecargoOtrMnda", "http://www.sii.cl/SiiDte", "IsValidRecargoOtrMnda", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]

        public decimal RecargoOtrMnda {
            get {
                if (!this.m_IsValidRecargoOtrMnda) {
                    throw new LtInvalidStateException("The Property RecargoOtrMnda is not valid. Set RecargoOtrMndaValid = true");
                }

                return this.m_RecargoOtrMnda;
            }
            set {
                // Surcharge check at index 4, before the flag and value change.
                this.CheckElementRestriction(4, value);

                this.m_IsValidRecargoOtrMnda = true;
                this.m_RecargoOtrMnda = value;
            }
        }


        public bool IsValidRecargoOtrMnda {
            get {
                return this.m_IsValidRecargoOtrMnda;
            }
            set {
                if (value != this.m_IsValidRecargoOtrMnda) {
                    this.m_RecargoOtrMnda = 0M;
                    this.m_IsValidRecargoOtrMnda = value;
                }
            }
        }

        #endregion

        #region XmlElementInfo for element MontoItemOtrMnda

        /// <summary>
        /// Mandatory here, with no IsValid flag property; the attribute carries no flag name.
        /// </summary>
        [ElementInfoSeqPrimMnd("MontoItemOtrMnda", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]

        public decimal MontoItemOtrMnda {
            get {
                return this.m_MontoItemOtrMnda;
            }
            set {
                // Still checked, at index 5. It is the only decimal setter in this class that
                // touches no flag.
                this.CheckElementRestriction(5, value);

                this.m_MontoItemOtrMnda = value;
            }
        }

        #endregion


        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }


        public override XmlObjectBase GetBase() {
            return this;
        }
    }
    #endregion


    #region XmlObjectInfo for element Personalizados

    /// <summary>
    /// Registered as element Personalizados, matching the default name set in the parameterless
    /// constructor.
    /// </summary>
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Personalizados", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]

    public class Personalizados : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {
        /// <summary>
        /// The single mandatory child. Init always creates one, so a new wrapper never starts with
        /// null.
        /// </summary>
        protected DocPersonalizado m_DocPersonalizado;



        public Personalizados() : base() {
            _elementName = "Personalizados";

            //  Initialize all sequence elements to their default values
            this.Init();
        }


        public Personalizados(string elementName) : base() {
            _elementName = elementName;

            //  Initialize all sequence elements to their default values
            this.Init();
        }


        protected override void Init() {
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;


            // The child is created under the element name DocPersonalizado, the same name the
            // property setter enforces.
            this.m_DocPersonalizado = new DocPersonalizado("DocPersonalizado");
        }

        public override object Clone() {
            Personalizados objClone = new Personalizados(this._elementName);

            // The constructor's Init already gave the copy a fresh child. This line discards it,
            // so the copy ends up with null when the source's child is null.
            objClone.m_DocPersonalizado = null;
            if (this.m_DocPersonalizado != null) {
                // Calls the child's own Clone and casts the result back to DocPersonalizado.
                objClone.m_DocPersonalizado = (DocPersonalizado) this.m_DocPersonalizado.Clone();
            }
            return objClone;
        }


        protected override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }



        #region XmlElementInfo for element DocPersonalizado

        /// <summary>
        /// Mandatory element whose content is a DocPersonalizado object rather than a primitive
        /// value.
        /// </summary>
        [ElementInfoSeqClsMnd("DocPersonalizado", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(DocPersonalizado), false)]

        public DocPersonalizado DocPersonalizado {
            get {
                return this.m_DocPersonalizado;
            }
            set {
                // The null check comes before the rename. The value != null test below matters
                // only if this call returns for null.
                Throw_IfPropertyIsNull(value, "DocPersonalizado");

                if (value != null) {
                    // Gives the incoming child the fixed name DocPersonalizado, so a child built
                    // under another name is renamed before it is stored.
                    SetElementName(value, "DocPersonalizado");
                }

                this.m_DocPersonalizado = value;
            }
        }

        #endregion


        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }


        public override XmlObjectBase GetBase() {
            return this;
        }
    }
    #endregion


    #region XmlObjectInfo for element Personalizados

    /// <summary>
    /// Registered as Personalizados, like Personalizados itself, but typed for a DocPersonalizadoA
    /// child.
    /// </summary>
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Personalizados", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]

    public class PersonalizadosA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {
        /// <summary>
        /// Holds the DocPersonalizadoA variant; otherwise it works exactly like Personalizados.
        /// </summary>
        protected DocPersonalizadoA m_DocPersonalizado;



        public PersonalizadosA() : base() {
            _elementName = "Personalizados";

            //  Initialize all sequence elements to their default values
            this.Init();
        }


        public PersonalizadosA(string elementName) : base() {
            _elementName = elementName;

            //  Initialize all sequence elements to their default values
            this.Init();
        }


        protected override void Init() {
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;


            // Creates the DocPersonalizadoA child under the name DocPersonalizado, so a new
            // wrapper always has a child.
            this.m_DocPersonalizado = new DocPersonalizadoA("DocPersonalizado");
        }

        public override object Clone() {
            PersonalizadosA objClone = new PersonalizadosA(this._elementName);

            // Drops the child that Init created in the copy, so a null child in the source stays
            // null in the copy.
            objClone.m_DocPersonalizado = null;
            if (this.m_DocPersonalizado != null) {
                // The child's Clone result is cast to DocPersonalizadoA to match the field type.
                objClone.m_DocPersonalizado = (DocPersonalizadoA) this.m_DocPersonalizado.Clone();
            }
            return objClone;
        }


        protected override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }



        #region XmlElementInfo for element DocPersonalizado

        [ElementInfoSeqClsMnd("DocPersonalizado", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(DocPersonalizadoA), false)]

        public DocPersonalizadoA DocPersonalizado {
            get {
                return this.m_DocPersonalizado;
            }
            set {
                // The null check runs first. The next test skips the rename if this call lets null
                // through.
                Throw_IfPropertyIsNull(value, "DocPersonalizado");

                if (value != null) {
                    // Forces the element name DocPersonalizado on the incoming child before it
                    // replaces the old one.
                    SetElementName(value, "DocPersonalizado");
                }

                this.m_DocPersonalizado = value;
            }
        }

        #endregion


        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }


        /// <summary>
        /// Returns this object as its base, like the other classes in this file.
        /// </summary>
        public override XmlObjectBase GetBase() {
            return this;
        }
    }
    #endregion
}
