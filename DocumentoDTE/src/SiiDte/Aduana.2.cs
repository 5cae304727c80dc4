/*
 * Holds the Aduana element of the SiiDte namespace as an object for the LiquidTechnologies XML
 * runtime, with 26 optional simple children and a collection of TipoBultos child objects. Each
 * simple child is stored as a value field plus a validity flag. The typed setter checks the value
 * and marks the child present, the getter refuses to read an absent child, and the IsValid
 * property switches presence on or off while resetting the value. The constructors set the element
 * name before Init puts every field back to its empty state. Clone rebuilds the whole object, with
 * the TipoBultos children copied item by item.
 */
namespace DocumentoDTE.SiiDte {
    using LiquidTechnologies.Runtime.Net20;

    /// <summary>
    /// Tells the runtime that this class maps to the element "Aduana" in the SiiDte namespace and
    /// that its children form a sequence. The ElementInfo attributes on the properties below
    /// describe each child, and the indices passed to CheckElementRestriction rise in the order the
    /// properties are declared.
    /// </summary>
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Aduana", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
    public class Aduana : EnvioDTE_v10Lib.XmlCommonBase {
        
        /// <summary>
        /// Each optional child is stored as a flag and a value. The flag alone says whether the
        /// child is present, because the default of 0, 0m or "" cannot be told apart from a real
        /// zero or an empty string.
        /// </summary>
        protected bool m_IsValidCodModVenta;
        
        /// <summary>
        /// Meaningful only while m_IsValidCodModVenta is true. It is reset to 0 whenever that flag
        /// is switched through IsValidCodModVenta.
        /// </summary>
        protected BigInteger m_CodModVenta;
        
        protected bool m_IsValidCodClauVenta;
        
        protected BigInteger m_CodClauVenta;
        
        protected bool m_IsValidTotClauVenta;
        
        /// <summary>
        /// A decimal keeps amounts exactly in base ten, so a value such as 1234.56 is stored
        /// without binary rounding.
        /// </summary>
        protected decimal m_TotClauVenta;
        
        protected bool m_IsValidCodViaTransp;
        
        protected BigInteger m_CodViaTransp;
        
        protected bool m_IsValidNombreTransp;
        
        /// <summary>
        /// Holds the text after WhitespaceUtils.Preserve, so it is exactly what the setter
        /// received.
        /// </summary>
        protected string m_NombreTransp;
        
        protected bool m_IsValidRUTCiaTransp;
        
        /// <summary>
        /// Checked in its setter against the pattern and bounds listed on the RUTCiaTransp
        /// property.
        /// </summary>
        protected string m_RUTCiaTransp;
        
        protected bool m_IsValidNomCiaTransp;
        
        protected string m_NomCiaTransp;
        
        protected bool m_IsValidIdAdicTransp;
        
        protected string m_IdAdicTransp;
        
        protected bool m_IsValidBooking;
        
        protected string m_Booking;
        
        protected bool m_IsValidOperador;
        
        protected string m_Operador;
        
        protected bool m_IsValidCodPtoEmbarque;
        
        protected BigInteger m_CodPtoEmbarque;
        
        protected bool m_IsValidIdAdicPtoEmb;
        
        protected string m_IdAdicPtoEmb;
        
        protected bool m_IsValidCodPtoDesemb;
        
        protected BigInteger m_CodPtoDesemb;
        
        protected bool m_IsValidIdAdicPtoDesemb;
        
        protected string m_IdAdicPtoDesemb;
        
        protected bool m_IsValidTara;
        
        /// <summary>
        /// Tara and the other whole-number children use the BigInteger type imported with the
        /// LiquidTechnologies runtime, which is also the type the integer conversions work with.
        /// </summary>
        protected BigInteger m_Tara;
        
        protected bool m_IsValidCodUnidMedTara;
        
        protected BigInteger m_CodUnidMedTara;
        
        protected bool m_IsValidPesoBruto;
        
        /// <summary>
        /// PesoBruto and PesoNeto carry no numeric bounds in their attributes, unlike TotClauVenta,
        /// MntFlete and MntSeguro.
        /// </summary>
        protected decimal m_PesoBruto;
        
        protected bool m_IsValidCodUnidPesoBruto;
        
        protected BigInteger m_CodUnidPesoBruto;
        
        protected bool m_IsValidPesoNeto;
        
        protected decimal m_PesoNeto;
        
        protected bool m_IsValidCodUnidPesoNeto;
        
        protected BigInteger m_CodUnidPesoNeto;
        
        protected bool m_IsValidTotItems;
        
        protected BigInteger m_TotItems;
        
        protected bool m_IsValidTotBultos;
        
        protected BigInteger m_TotBultos;
        
        /// <summary>
        /// Unlike the simple children, this has no validity flag: the number of items it holds
        /// stands for presence. It is created in Init, and no member here assigns another
        /// collection.
        /// </summary>
        protected EnvioDTE_v10Lib.XmlObjectCollection<TipoBultos> m_TipoBultos;
        
        protected bool m_IsValidMntFlete;
        
        protected decimal m_MntFlete;
        
        protected bool m_IsValidMntSeguro;
        
        protected decimal m_MntSeguro;
        
        protected bool m_IsValidCodPaisRecep;
        
        protected BigInteger m_CodPaisRecep;
        
        protected bool m_IsValidCodPaisDestin;
        
        protected BigInteger m_CodPaisDestin;
        
        /// <summary>
        /// Uses "Aduana" as the element name. The name is set before Init so that Init and any
        /// later serialization see it.
        /// </summary>
        public Aduana() {
            this._elementName = "Aduana";
            this.Init();
        }
        
        /// <summary>
        /// Lets the same content be read or written under a different element name. Clone relies on
        /// this to give the copy the original's name.
        /// </summary>
        public Aduana(string elementName) {
            this._elementName = elementName;
            this.Init();
        }
        
        /// <summary>
        /// Puts every child back to its absent state. Each value gets its type's default (0, 0m or
        /// "") and each flag is set to false. It is called from both constructors, so a new object
        /// never reports a child as present.
        /// </summary>
        protected override void Init() {
            // Writing this static field makes the runtime run the Registration class's field
            // initializer first. That initializer calls RegisterLicense, which sets up the default
            // serialization context and its namespace aliases. The 0 written afterwards is not
            // read anywhere in this class.
            EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            this.m_CodModVenta = (BigInteger)0;
            this.m_IsValidCodModVenta = false;
            this.m_CodClauVenta = (BigInteger)0;
            this.m_IsValidCodClauVenta = false;
            this.m_TotClauVenta = 0m;
            this.m_IsValidTotClauVenta = false;
            this.m_CodViaTransp = (BigInteger)0;
            this.m_IsValidCodViaTransp = false;
            this.m_NombreTransp = "";
            this.m_IsValidNombreTransp = false;
            this.m_RUTCiaTransp = "";
            this.m_IsValidRUTCiaTransp = false;
            this.m_NomCiaTransp = "";
            this.m_IsValidNomCiaTransp = false;
            this.m_IdAdicTransp = "";
            this.m_IsValidIdAdicTransp = false;
            this.m_Booking = "";
            this.m_IsValidBooking = false;
            this.m_Operador = "";
            this.m_IsValidOperador = false;
            this.m_CodPtoEmbarque = (BigInteger)0;
            this.m_IsValidCodPtoEmbarque = false;
            this.m_IdAdicPtoEmb = "";
            this.m_IsValidIdAdicPtoEmb = false;
            this.m_CodPtoDesemb = (BigInteger)0;
            this.m_IsValidCodPtoDesemb = false;
            this.m_IdAdicPtoDesemb = "";
            this.m_IsValidIdAdicPtoDesemb = false;
            this.m_Tara = (BigInteger)0;
            this.m_IsValidTara = false;
            this.m_CodUnidMedTara = (BigInteger)0;
            this.m_IsValidCodUnidMedTara = false;
            this.m_PesoBruto = 0m;
            this.m_IsValidPesoBruto = false;
            this.m_CodUnidPesoBruto = (BigInteger)0;
            this.m_IsValidCodUnidPesoBruto = false;
            this.m_PesoNeto = 0m;
            this.m_IsValidPesoNeto = false;
            this.m_CodUnidPesoNeto = (BigInteger)0;
            this.m_IsValidCodUnidPesoNeto = false;
            this.m_TotItems = (BigInteger)0;
            this.m_IsValidTotItems = false;
            this.m_TotBultos = (BigInteger)0;
            this.m_IsValidTotBultos = false;
            // Arguments: element name "TipoBultos" in the SiiDte namespace, minOccurs 0, maxOccurs
            // 10, not nillable. The collection starts empty, so an object fresh from Init holds no
            // TipoBultos.
            this.m_TipoBultos = new EnvioDTE_v10Lib.XmlObjectCollection<TipoBultos>("TipoBultos", "http://www.sii.cl/SiiDte", 0, 10, false);
            this.m_MntFlete = 0m;
            this.m_IsValidMntFlete = false;
            this.m_MntSeguro = 0m;
            this.m_IsValidMntSeguro = false;
            this.m_CodPaisRecep = (BigInteger)0;
            this.m_IsValidCodPaisRecep = false;
            this.m_CodPaisDestin = (BigInteger)0;
            this.m_IsValidCodPaisDestin = false;
        }
        
        /// <summary>
        /// Builds an independent copy. Simple values and flags are copied field by field, and
        /// collection items are cloned one by one, so changing a child in the copy does not change
        /// the original.
        /// </summary>
        public override object Clone() {
            // The constructor runs Init, so the copy starts with every flag false and a new, empty
            // TipoBultos collection before the fields are filled in.
            Aduana copy = new Aduana(this._elementName);
            copy.m_CodModVenta = this.m_CodModVenta;
            copy.m_IsValidCodModVenta = this.m_IsValidCodModVenta;
            copy.m_CodClauVenta = this.m_CodClauVenta;
            copy.m_IsValidCodClauVenta = this.m_IsValidCodClauVenta;
            copy.m_TotClauVenta = this.m_TotClauVenta;
            copy.m_IsValidTotClauVenta = this.m_IsValidTotClauVenta;
            copy.m_CodViaTransp = this.m_CodViaTransp;
            copy.m_IsValidCodViaTransp = this.m_IsValidCodViaTransp;
            copy.m_NombreTransp = this.m_NombreTransp;
            copy.m_IsValidNombreTransp = this.m_IsValidNombreTransp;
            copy.m_RUTCiaTransp = this.m_RUTCiaTransp;
            copy.m_IsValidRUTCiaTransp = this.m_IsValidRUTCiaTransp;
            copy.m_NomCiaTransp = this.m_NomCiaTransp;
            copy.m_IsValidNomCiaTransp = this.m_IsValidNomCiaTransp;
            copy.m_IdAdicTransp = this.m_IdAdicTransp;
            copy.m_IsValidIdAdicTransp = this.m_IsValidIdAdicTransp;
            copy.m_Booking = this.m_Booking;
            copy.m_IsValidBooking = this.m_IsValidBooking;
            copy.m_Operador = this.m_Operador;
            copy.m_IsValidOperador = this.m_IsValidOperador;
            copy.m_CodPtoEmbarque = this.m_CodPtoEmbarque;
            copy.m_IsValidCodPtoEmbarque = this.m_IsValidCodPtoEmbarque;
            copy.m_IdAdicPtoEmb = this.m_IdAdicPtoEmb;
            copy.m_IsValidIdAdicPtoEmb = this.m_IsValidIdAdicPtoEmb;
            copy.m_CodPtoDesemb = this.m_CodPtoDesemb;
            copy.m_IsValidCodPtoDesemb = this.m_IsValidCodPtoDesemb;
            copy.m_IdAdicPtoDesemb = this.m_IdAdicPtoDesemb;
            copy.m_IsValidIdAdicPtoDesemb = this.m_IsValidIdAdicPtoDesemb;
            copy.m_Tara = this.m_Tara;
            copy.m_IsValidTara = this.m_IsValidTara;
            copy.m_CodUnidMedTara = this.m_CodUnidMedTara;
            copy.m_IsValidCodUnidMedTara = this.m_IsValidCodUnidMedTara;
            copy.m_PesoBruto = this.m_PesoBruto;
            copy.m_IsValidPesoBruto = this.m_IsValidPesoBruto;
            copy.m_CodUnidPesoBruto = this.m_CodUnidPesoBruto;
            copy.m_IsValidCodUnidPesoBruto = this.m_IsValidCodUnidPesoBruto;
            copy.m_PesoNeto = this.m_PesoNeto;
            copy.m_IsValidPesoNeto = this.m_IsValidPesoNeto;
            copy.m_CodUnidPesoNeto = this.m_CodUnidPesoNeto;
            copy.m_IsValidCodUnidPesoNeto = this.m_IsValidCodUnidPesoNeto;
            copy.m_TotItems = this.m_TotItems;
            copy.m_IsValidTotItems = this.m_IsValidTotItems;
            copy.m_TotBultos = this.m_TotBultos;
            copy.m_IsValidTotBultos = this.m_IsValidTotBultos;
            // Each item is cloned rather than added as is, so the two objects never share a
            // TipoBultos instance. With an empty source collection, the copy's collection stays
            // empty.
            foreach (TipoBultos item in this.m_TipoBultos) {
                copy.m_TipoBultos.Add((TipoBultos)item.Clone());
            }
            copy.m_MntFlete = this.m_MntFlete;
            copy.m_IsValidMntFlete = this.m_IsValidMntFlete;
            copy.m_MntSeguro = this.m_MntSeguro;
            copy.m_IsValidMntSeguro = this.m_IsValidMntSeguro;
            copy.m_CodPaisRecep = this.m_CodPaisRecep;
            copy.m_IsValidCodPaisRecep = this.m_IsValidCodPaisRecep;
            copy.m_CodPaisDestin = this.m_CodPaisDestin;
            copy.m_IsValidCodPaisDestin = this.m_IsValidCodPaisDestin;
            return copy;
        }
        
        /// <summary>
        /// Used by the runtime to place the children in the SiiDte namespace. It returns the same
        /// URI as Namespace below.
        /// </summary>
        protected override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }
        
        /// <summary>
        /// Describes CodModVenta as an optional integer element with the whitespace collapse rule
        /// applied when it is parsed. The presence flag is named IsValidCodModVenta. Most integer
        /// children in this class carry the same argument list, "1" included.
        /// </summary>
        [ElementInfoSeqPrimOpt("CodModVenta", "http://www.sii.cl/SiiDte", "IsValidCodModVenta", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger CodModVenta {
            get {
                // Reading an absent child throws instead of returning the stored 0. Callers must
                // test IsValidCodModVenta first, or set a value, before reading.
                if (!this.m_IsValidCodModVenta) {
                    throw new LtInvalidStateException("The Property CodModVenta is not valid. Set CodModVentaValid = true");
                }
                return this.m_CodModVenta;
            }
            set {
                // Index 0 picks this child's restrictions from the element's metadata. The check
                // runs before either field changes, so if it throws, the previous value and flag
                // stay as they were.
                base.CheckElementRestriction(0, value);
                // Setting a value is enough to make the child present. No separate IsValid = true
                // call is needed.
                this.m_IsValidCodModVenta = true;
                this.m_CodModVenta = value;
            }
        }
        
        /// <summary>
        /// Switching presence on or off through this property always resets the value.
        /// </summary>
        public bool IsValidCodModVenta {
            get {
                return this.m_IsValidCodModVenta;
            }
            set {
                // Only acts when the flag actually changes. Setting true on an already present
                // child keeps its value. Setting true on an absent child makes it present with
                // value 0, and setting false discards the value.
                if (value != this.m_IsValidCodModVenta) {
                    this.m_CodModVenta = (BigInteger)0;
                    this.m_IsValidCodModVenta = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOpt("CodClauVenta", "http://www.sii.cl/SiiDte", "IsValidCodClauVenta", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger CodClauVenta {
            get {
                if (!this.m_IsValidCodClauVenta) {
                    throw new LtInvalidStateException("The Property CodClauVenta is not valid. Set CodClauVentaValid = true");
                }
                return this.m_CodClauVenta;
            }
            set {
                // Index 1 follows the declaration order. Every setter below passes the next index,
                // so adding or moving a child means renumbering all the setters after it.
                base.CheckElementRestriction(1, value);
                this.m_IsValidCodClauVenta = true;
                this.m_CodClauVenta = value;
            }
        }
        
        public bool IsValidCodClauVenta {
            get {
                return this.m_IsValidCodClauVenta;
            }
            set {
                if (value != this.m_IsValidCodClauVenta) {
                    this.m_CodClauVenta = (BigInteger)0;
                    this.m_IsValidCodClauVenta = value;
                }
            }
        }
        
        /// <summary>
        /// The decimal bounds 0.01 and 9999999999999999.99 have 18 significant digits, well within
        /// what System.Decimal holds exactly, so values at either end are stored without rounding.
        /// </summary>
        [ElementInfoSeqPrimOpt("TotClauVenta", "http://www.sii.cl/SiiDte", "IsValidTotClauVenta", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
        public decimal TotClauVenta {
            get {
                if (!this.m_IsValidTotClauVenta) {
                    throw new LtInvalidStateException("The Property TotClauVenta is not valid. Set TotClauVentaValid = true");
                }
                return this.m_TotClauVenta;
            }
            set {
                // The check sees the decimal as given. For example, 0.01 sits at the lower bound
                // listed in the attribute, and 0.00 is below it.
                base.CheckElementRestriction(2, value);
                this.m_IsValidTotClauVenta = true;
                this.m_TotClauVenta = value;
            }
        }
        
        public bool IsValidTotClauVenta {
            get {
                return this.m_IsValidTotClauVenta;
            }
            set {
                if (value != this.m_IsValidTotClauVenta) {
                    // Clears to 0m on a change of presence, just like the integer children.
                    this.m_TotClauVenta = 0m;
                    this.m_IsValidTotClauVenta = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOpt("CodViaTransp", "http://www.sii.cl/SiiDte", "IsValidCodViaTransp", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger CodViaTransp {
            get {
                if (!this.m_IsValidCodViaTransp) {
                    throw new LtInvalidStateException("The Property CodViaTransp is not valid. Set CodViaTranspValid = true");
                }
                return this.m_CodViaTransp;
            }
            set {
                // Index 3. Like every integer setter here, the value is stored without any
                // whitespace step, because the collapse rule in the attribute only concerns text
                // being parsed.
                base.CheckElementRestriction(3, value);
                this.m_IsValidCodViaTransp = true;
                this.m_CodViaTransp = value;
            }
        }
        
        public bool IsValidCodViaTransp {
            get {
                return this.m_IsValidCodViaTransp;
            }
            set {
                if (value != this.m_IsValidCodViaTransp) {
                    this.m_CodViaTransp = (BigInteger)0;
                    this.m_IsValidCodViaTransp = value;
                }
            }
        }
        
        /// <summary>
        /// The string arguments list no pattern and the numbers -1 and 40, and the whitespace rule
        /// is Preserve, so text is kept as given.
        /// </summary>
        [ElementInfoSeqPrimOpt("NombreTransp", "http://www.sii.cl/SiiDte", "IsValidNombreTransp", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "40", "", "", "", "", "-1")]
        public string NombreTransp {
            get {
                if (!this.m_IsValidNombreTransp) {
                    throw new LtInvalidStateException("The Property NombreTransp is not valid. Set NombreTranspValid = true");
                }
                return this.m_NombreTransp;
            }
            set {
                // The restriction check runs on the raw value, before WhitespaceUtils.Preserve, so
                // both the check and the stored field see the caller's text.
                base.CheckElementRestriction(4, value);
                // Under the XSD preserve rule, tabs, line breaks and repeated spaces are kept as
                // they are.
                value = WhitespaceUtils.Preserve(value);
                this.m_IsValidNombreTransp = true;
                this.m_NombreTransp = value;
            }
        }
        
        public bool IsValidNombreTransp {
            get {
                return this.m_IsValidNombreTransp;
            }
            set {
                if (value != this.m_IsValidNombreTransp) {
                    // Unlike most IsValid setters, this one resets the value through the public
                    // NombreTransp setter. That runs the restriction check and Preserve on "", and
                    // briefly sets the flag to true, before the next line stores the requested
                    // flag.
                    this.NombreTransp = "";
                    this.m_IsValidNombreTransp = value;
                }
            }
        }
        
        /// <summary>
        /// The attribute lists the pattern [0-9]+-([0-9]|K) with the numbers 3 and 10 where other
        /// strings carry their length limits. For example, "7654321-K" fits the pattern, while
        /// "7654321-k" does not, because only an uppercase K is listed.
        /// </summary>
        [ElementInfoSeqPrimOpt("RUTCiaTransp", "http://www.sii.cl/SiiDte", "IsValidRUTCiaTransp", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
        public string RUTCiaTransp {
            get {
                if (!this.m_IsValidRUTCiaTransp) {
                    throw new LtInvalidStateException("The Property RUTCiaTransp is not valid. Set RUTCiaTranspValid = true");
                }
                return this.m_RUTCiaTransp;
            }
            set {
                // Index 5 checks the value against the RUT pattern and bounds above. The check
                // runs before Preserve, so surrounding spaces are not removed and count against
                // the pattern.
                base.CheckElementRestriction(5, value);
                value = WhitespaceUtils.Preserve(value);
                this.m_IsValidRUTCiaTransp = true;
                this.m_RUTCiaTransp = value;
            }
        }
        
        public bool IsValidRUTCiaTransp {
            get {
                return this.m_IsValidRUTCiaTransp;
            }
            set {
                if (value != this.m_IsValidRUTCiaTransp) {
                    // The reset writes "" straight to the field, bypassing the setter, so the
                    // pattern check is never applied to the empty default.
                    this.m_RUTCiaTransp = "";
                    this.m_IsValidRUTCiaTransp = value;
                }
            }
        }
        
        /// <summary>
        /// It has the same restrictions as NombreTransp: no pattern, the length figures -1 and 40,
        /// and preserved whitespace.
        /// </summary>
        [ElementInfoSeqPrimOpt("NomCiaTransp", "http://www.sii.cl/SiiDte", "IsValidNomCiaTransp", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "40", "", "", "", "", "-1")]
        public string NomCiaTransp {
            get {
                if (!this.m_IsValidNomCiaTransp) {
                    throw new LtInvalidStateException("The Property NomCiaTransp is not valid. Set NomCiaTranspValid = true");
                }
                return this.m_NomCiaTransp;
            }
            set {
                base.CheckElementRestriction(6, value);
                value = WhitespaceUtils.Preserve(value);
                this.m_IsValidNomCiaTransp = true;
                this.m_NomCiaTransp = value;
            }
        }
        
        public bool IsValidNomCiaTransp {
            get {
                return this.m_IsValidNomCiaTransp;
            }
            set {
                if (value != this.m_IsValidNomCiaTransp) {
                    // It resets through the public setter, like IsValidNombreTransp, so the empty
                    // default passes through CheckElementRestriction(6, "") before the flag is
                    // set.
                    this.NomCiaTransp = "";
                    this.m_IsValidNomCiaTransp = value;
                }
            }
        }
        
        /// <summary>
        /// IdAdicTransp, Booking, Operador, IdAdicPtoEmb and IdAdicPtoDesemb all carry the figures
        /// 1 and 20 where the 40-character strings carry -1 and 40.
        /// </summary>
        [ElementInfoSeqPrimOpt("IdAdicTransp", "http://www.sii.cl/SiiDte", "IsValidIdAdicTransp", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "20", "", "", "", "", "-1")]
        public string IdAdicTransp {
            get {
                if (!this.m_IsValidIdAdicTransp) {
                    throw new LtInvalidStateException("The Property IdAdicTransp is not valid. Set IdAdicTranspValid = true");
                }
                return this.m_IdAdicTransp;
            }
            set {
                base.CheckElementRestriction(7, value);
                value = WhitespaceUtils.Preserve(value);
                this.m_IsValidIdAdicTransp = true;
                this.m_IdAdicTransp = value;
            }
        }
        
        public bool IsValidIdAdicTransp {
            get {
                return this.m_IsValidIdAdicTransp;
            }
            set {
                if (value != this.m_IsValidIdAdicTransp) {
                    // The reset writes "" directly, so the figure 1 in the attribute is never
                    // checked against the empty default.
                    this.m_IdAdicTransp = "";
                    this.m_IsValidIdAdicTransp = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOpt("Booking", "http://www.sii.cl/SiiDte", "IsValidBooking", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "20", "", "", "", "", "-1")]
        public string Booking {
            get {
                if (!this.m_IsValidBooking) {
                    throw new LtInvalidStateException("The Property Booking is not valid. Set BookingValid = true");
                }
                return this.m_Booking;
            }
            set {
                // Index 8. The check still runs before Preserve, in the same order as the other
                // string setters.
                base.CheckElementRestriction(8, value);
                value = WhitespaceUtils.Preserve(value);
                this.m_IsValidBooking = true;
                this.m_Booking = value;
            }
        }
        
        public bool IsValidBooking {
            get {
                return this.m_IsValidBooking;
            }
            set {
                if (value != this.m_IsValidBooking) {
                    this.m_Booking = "";
                    this.m_IsValidBooking = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOpt("Operador", "http://www.sii.cl/SiiDte", "IsValidOperador", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "20", "", "", "", "", "-1")]
        public string Operador {
            get {
                if (!this.m_IsValidOperador) {
                    throw new LtInvalidStateException("The Property Operador is not valid. Set OperadorValid = true");
                }
                return this.m_Operador;
            }
            set {
                // Index 9, the last of the consecutive string children. Index 10 goes back to an
                // integer.
                base.CheckElementRestriction(9, value);
                value = WhitespaceUtils.Preserve(value);
                this.m_IsValidOperador = true;
                this.m_Operador = value;
            }
        }
        
        public bool IsValidOperador {
            get {
                return this.m_IsValidOperador;
            }
            set {
                if (value != this.m_IsValidOperador) {
                    this.m_Operador = "";
                    this.m_IsValidOperador = value;
                }
            }
        }
        
        /// <summary>
        /// The code for the port of embarkation is stored as an integer. Any extra text for it goes
        /// in IdAdicPtoEmb, which is a separate optional child with its own flag.
        /// </summary>
        [ElementInfoSeqPrimOpt("CodPtoEmbarque", "http://www.sii.cl/SiiDte", "IsValidCodPtoEmbarque", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger CodPtoEmbarque {
            get {
                if (!this.m_IsValidCodPtoEmbarque) {
                    throw new LtInvalidStateException("The Property CodPtoEmbarque is not valid. Set CodPtoEmbarqueValid = true");
                }
                return this.m_CodPtoEmbarque;
            }
            set {
                // Index 10. Each BigInteger setter stores exactly the value passed, without any
                // conversion.
                base.CheckElementRestriction(10, value);
                this.m_IsValidCodPtoEmbarque = true;
                this.m_CodPtoEmbarque = value;
            }
        }
        
        public bool IsValidCodPtoEmbarque {
            get {
                return this.m_IsValidCodPtoEmbarque;
            }
            set {
                if (value != this.m_IsValidCodPtoEmbarque) {
                    this.m_CodPtoEmbarque = (BigInteger)0;
                    this.m_IsValidCodPtoEmbarque = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOpt("IdAdicPtoEmb", "http://www.sii.cl/SiiDte", "IsValidIdAdicPtoEmb", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "20", "", "", "", "", "-1")]
        public string IdAdicPtoEmb {
            get {
                if (!this.m_IsValidIdAdicPtoEmb) {
                    throw new LtInvalidStateException("The Property IdAdicPtoEmb is not valid. Set IdAdicPtoEmbValid = true");
                }
                return this.m_IdAdicPtoEmb;
            }
            set {
                // Index 11. This string child has its own flag, independent of CodPtoEmbarque, so
                // either can be present without the other.
                base.CheckElementRestriction(11, value);
                value = WhitespaceUtils.Preserve(value);
                this.m_IsValidIdAdicPtoEmb = true;
                this.m_IdAdicPtoEmb = value;
            }
        }
        
        public bool IsValidIdAdicPtoEmb {
            get {
                return this.m_IsValidIdAdicPtoEmb;
            }
            set {
                if (value != this.m_IsValidIdAdicPtoEmb) {
                    this.m_IdAdicPtoEmb = "";
                    this.m_IsValidIdAdicPtoEmb = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOpt("CodPtoDesemb", "http://www.sii.cl/SiiDte", "IsValidCodPtoDesemb", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger CodPtoDesemb {
            get {
                if (!this.m_IsValidCodPtoDesemb) {
                    throw new LtInvalidStateException("The Property CodPtoDesemb is not valid. Set CodPtoDesembValid = true");
                }
                return this.m_CodPtoDesemb;
            }
            set {
                // Index 12.
                base.CheckElementRestriction(12, value);
                this.m_IsValidCodPtoDesemb = true;
                this.m_CodPtoDesemb = value;
            }
        }
        
        public bool IsValidCodPtoDesemb {
            get {
                return this.m_IsValidCodPtoDesemb;
            }
            set {
                if (value != this.m_IsValidCodPtoDesemb) {
                    this.m_CodPtoDesemb = (BigInteger)0;
                    this.m_IsValidCodPtoDesemb = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOpt("IdAdicPtoDesemb", "http://www.sii.cl/SiiDte", "IsValidIdAdicPtoDesemb", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "20", "", "", "", "", "-1")]
        public string IdAdicPtoDesemb {
            get {
                if (!this.m_IsValidIdAdicPtoDesemb) {
                    throw new LtInvalidStateException("The Property IdAdicPtoDesemb is not valid. Set IdAdicPtoDesembValid = true");
                }
                return this.m_IdAdicPtoDesemb;
            }
            set {
                // Index 13.
                base.CheckElementRestriction(13, value);
                value = WhitespaceUtils.Preserve(value);
                this.m_IsValidIdAdicPtoDesemb = true;
                this.m_IdAdicPtoDesemb = value;
            }
        }
        
        public bool IsValidIdAdicPtoDesemb {
            get {
                return this.m_IsValidIdAdicPtoDesemb;
            }
            set {
                if (value != this.m_IsValidIdAdicPtoDesemb) {
                    this.m_IdAdicPtoDesemb = "";
                    this.m_IsValidIdAdicPtoDesemb = value;
                }
            }
        }
        
        /// <summary>
        /// Tara and CodUnidMedTara are separate children with separate flags. Nothing in this class
        /// requires one to be present when the other is.
        /// </summary>
        [ElementInfoSeqPrimOpt("Tara", "http://www.sii.cl/SiiDte", "IsValidTara", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger Tara {
            get {
                if (!this.m_IsValidTara) {
                    throw new LtInvalidStateException("The Property Tara is not valid. Set TaraValid = true");
                }
                return this.m_Tara;
            }
            set {
                // Index 14.
                base.CheckElementRestriction(14, value);
                this.m_IsValidTara = true;
                this.m_Tara = value;
            }
        }
        
        public bool IsValidTara {
            get {
                return this.m_IsValidTara;
            }
            set {
                if (value != this.m_IsValidTara) {
                    this.m_Tara = (BigInteger)0;
                    this.m_IsValidTara = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOpt("CodUnidMedTara", "http://www.sii.cl/SiiDte", "IsValidCodUnidMedTara", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger CodUnidMedTara {
            get {
                if (!this.m_IsValidCodUnidMedTara) {
                    throw new LtInvalidStateException("The Property CodUnidMedTara is not valid. Set CodUnidMedTaraValid = true");
                }
                return this.m_CodUnidMedTara;
            }
            set {
                // Index 15.
                base.CheckElementRestriction(15, value);
                this.m_IsValidCodUnidMedTara = true;
                this.m_CodUnidMedTara = value;
            }
        }
        
        public bool IsValidCodUnidMedTara {
            get {
                return this.m_IsValidCodUnidMedTara;
            }
            set {
                if (value != this.m_IsValidCodUnidMedTara) {
                    this.m_CodUnidMedTara = (BigInteger)0;
                    this.m_IsValidCodUnidMedTara = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOpt("PesoBruto", "http://www.sii.cl/SiiDte", "IsValidPesoBruto", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public decimal PesoBruto {
            get {
                if (!this.m_IsValidPesoBruto) {
                    throw new LtInvalidStateException("The Property PesoBruto is not valid. Set PesoBrutoValid = true");
                }
                return this.m_PesoBruto;
            }
            set {
                // Index 16. The attribute gives no numeric bounds, so only what
                // CheckElementRestriction derives from the decimal type applies.
                base.CheckElementRestriction(16, value);
                this.m_IsValidPesoBruto = true;
                this.m_PesoBruto = value;
            }
        }
        
        public bool IsValidPesoBruto {
            get {
                return this.m_IsValidPesoBruto;
            }
            set {
                if (value != this.m_IsValidPesoBruto) {
                    // It resets through the public PesoBruto setter, so
                    // CheckElementRestriction(16, 0m) runs and the flag is briefly true before the
                    // requested flag is stored.
                    this.PesoBruto = 0m;
                    this.m_IsValidPesoBruto = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOpt("CodUnidPesoBruto", "http://www.sii.cl/SiiDte", "IsValidCodUnidPesoBruto", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger CodUnidPesoBruto {
            get {
                if (!this.m_IsValidCodUnidPesoBruto) {
                    throw new LtInvalidStateException("The Property CodUnidPesoBruto is not valid. Set CodUnidPesoBrutoValid = true");
                }
                return this.m_CodUnidPesoBruto;
            }
            set {
                // Index 17.
                base.CheckElementRestriction(17, value);
                this.m_IsValidCodUnidPesoBruto = true;
                this.m_CodUnidPesoBruto = value;
            }
        }
        
        public bool IsValidCodUnidPesoBruto {
            get {
                return this.m_IsValidCodUnidPesoBruto;
            }
            set {
                if (value != this.m_IsValidCodUnidPesoBruto) {
                    this.m_CodUnidPesoBruto = (BigInteger)0;
                    this.m_IsValidCodUnidPesoBruto = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOpt("PesoNeto", "http://www.sii.cl/SiiDte", "IsValidPesoNeto", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public decimal PesoNeto {
            get {
                if (!this.m_IsValidPesoNeto) {
                    throw new LtInvalidStateException("The Property PesoNeto is not valid. Set PesoNetoValid = true");
                }
                return this.m_PesoNeto;
            }
            set {
                // Index 18. Like PesoBruto, no numeric bounds are given in the attribute.
                base.CheckElementRestriction(18, value);
                this.m_IsValidPesoNeto = true;
                this.m_PesoNeto = value;
            }
        }
        
        public bool IsValidPesoNeto {
            get {
                return this.m_IsValidPesoNeto;
            }
            set {
                if (value != this.m_IsValidPesoNeto) {
                    // It resets through the public setter in the same way as IsValidPesoBruto.
                    this.PesoNeto = 0m;
                    this.m_IsValidPesoNeto = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOpt("CodUnidPesoNeto", "http://www.sii.cl/SiiDte", "IsValidCodUnidPesoNeto", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger CodUnidPesoNeto {
            get {
                if (!this.m_IsValidCodUnidPesoNeto) {
                    throw new LtInvalidStateException("The Property CodUnidPesoNeto is not valid. Set CodUnidPesoNetoValid = true");
                }
                return this.m_CodUnidPesoNeto;
            }
            set {
                // Index 19.
                base.CheckElementRestriction(19, value);
                this.m_IsValidCodUnidPesoNeto = true;
                this.m_CodUnidPesoNeto = value;
            }
        }
        
        public bool IsValidCodUnidPesoNeto {
            get {
                return this.m_IsValidCodUnidPesoNeto;
            }
            set {
                if (value != this.m_IsValidCodUnidPesoNeto) {
                    this.m_CodUnidPesoNeto = (BigInteger)0;
                    this.m_IsValidCodUnidPesoNeto = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOpt("TotItems", "http://www.sii.cl/SiiDte", "IsValidTotItems", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger TotItems {
            get {
                if (!this.m_IsValidTotItems) {
                    throw new LtInvalidStateException("The Property TotItems is not valid. Set TotItemsValid = true");
                }
                return this.m_TotItems;
            }
            set {
                // Index 20. The stored count is not compared with the number of items in any
                // collection of this class.
                base.CheckElementRestriction(20, value);
                this.m_IsValidTotItems = true;
                this.m_TotItems = value;
            }
        }
        
        public bool IsValidTotItems {
            get {
                return this.m_IsValidTotItems;
            }
            set {
                if (value != this.m_IsValidTotItems) {
                    this.m_TotItems = (BigInteger)0;
                    this.m_IsValidTotItems = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOpt("TotBultos", "http://www.sii.cl/SiiDte", "IsValidTotBultos", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger TotBultos {
            get {
                if (!this.m_IsValidTotBultos) {
                    throw new LtInvalidStateException("The Property TotBultos is not valid. Set TotBultosValid = true");
                }
                return this.m_TotBultos;
            }
            set {
                // Index 21. TotBultos is not tied to the number of entries in TipoBultos: the two
                // are set independently.
                base.CheckElementRestriction(21, value);
                this.m_IsValidTotBultos = true;
                this.m_TotBultos = value;
            }
        }
        
        public bool IsValidTotBultos {
            get {
                return this.m_IsValidTotBultos;
            }
            set {
                if (value != this.m_IsValidTotBultos) {
                    this.m_TotBultos = (BigInteger)0;
                    this.m_IsValidTotBultos = value;
                }
            }
        }
        
        /// <summary>
        /// Describes TipoBultos as a repeating element whose items are full objects rather than
        /// simple values.
        /// </summary>
        [ElementInfoSeqClsCol("TipoBultos", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
        public EnvioDTE_v10Lib.XmlObjectCollection<TipoBultos> TipoBultos {
            // Callers add or remove items through the returned collection. There is no setter, so
            // the collection itself cannot be replaced from outside.
            get {
                return this.m_TipoBultos;
            }
        }
        
        /// <summary>
        /// The bounds 0.0001 and 99999999999999.9999 allow four decimal places and also have 18
        /// significant digits, which System.Decimal holds exactly.
        /// </summary>
        [ElementInfoSeqPrimOpt("MntFlete", "http://www.sii.cl/SiiDte", "IsValidMntFlete", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
        public decimal MntFlete {
            get {
                if (!this.m_IsValidMntFlete) {
                    throw new LtInvalidStateException("The Property MntFlete is not valid. Set MntFleteValid = true");
                }
                return this.m_MntFlete;
            }
            set {
                // Index 23. No setter here uses index 22, which falls where TipoBultos sits in the
                // sequence, between TotBultos (21) and MntFlete (23).
                base.CheckElementRestriction(23, value);
                this.m_IsValidMntFlete = true;
                this.m_MntFlete = value;
            }
        }
        
        public bool IsValidMntFlete {
            get {
                return this.m_IsValidMntFlete;
            }
            set {
                if (value != this.m_IsValidMntFlete) {
                    this.m_MntFlete = 0m;
                    this.m_IsValidMntFlete = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOpt("MntSeguro", "http://www.sii.cl/SiiDte", "IsValidMntSeguro", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
        public decimal MntSeguro {
            get {
                if (!this.m_IsValidMntSeguro) {
                    throw new LtInvalidStateException("The Property MntSeguro is not valid. Set MntSeguroValid = true");
                }
                return this.m_MntSeguro;
            }
            set {
                // Index 24, with the same bounds as MntFlete.
                base.CheckElementRestriction(24, value);
                this.m_IsValidMntSeguro = true;
                this.m_MntSeguro = value;
            }
        }
        
        public bool IsValidMntSeguro {
            get {
                return this.m_IsValidMntSeguro;
            }
            set {
                if (value != this.m_IsValidMntSeguro) {
                    this.m_MntSeguro = 0m;
                    this.m_IsValidMntSeguro = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOpt("CodPaisRecep", "http://www.sii.cl/SiiDte", "IsValidCodPaisRecep", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger CodPaisRecep {
            get {
                if (!this.m_IsValidCodPaisRecep) {
                    throw new LtInvalidStateException("The Property CodPaisRecep is not valid. Set CodPaisRecepValid = true");
                }
                return this.m_CodPaisRecep;
            }
            set {
                // Index 25.
                base.CheckElementRestriction(25, value);
                this.m_IsValidCodPaisRecep = true;
                this.m_CodPaisRecep = value;
            }
        }
        
        public bool IsValidCodPaisRecep {
            get {
                return this.m_IsValidCodPaisRecep;
            }
            set {
                if (value != this.m_IsValidCodPaisRecep) {
                    this.m_CodPaisRecep = (BigInteger)0;
                    this.m_IsValidCodPaisRecep = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOpt("CodPaisDestin", "http://www.sii.cl/SiiDte", "IsValidCodPaisDestin", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger CodPaisDestin {
            get {
                if (!this.m_IsValidCodPaisDestin) {
                    throw new LtInvalidStateException("The Property CodPaisDestin is not valid. Set CodPaisDestinValid = true");
                }
                return this.m_CodPaisDestin;
            }
            set {
                // Index 26, the last child in the sequence.
                base.CheckElementRestriction(26, value);
                this.m_IsValidCodPaisDestin = true;
                this.m_CodPaisDestin = value;
            }
        }
        
        public bool IsValidCodPaisDestin {
            get {
                return this.m_IsValidCodPaisDestin;
            }
            set {
                if (value != this.m_IsValidCodPaisDestin) {
                    this.m_CodPaisDestin = (BigInteger)0;
                    this.m_IsValidCodPaisDestin = value;
                }
            }
        }
        
        /// <summary>
        /// Returns the same URI as TargetNamespace.
        /// </summary>
        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }
        
        /// <summary>
        /// Returns the object itself as its XmlObjectBase.
        /// </summary>
        public override XmlObjectBase GetBase() {
            return this;
        }
    }
}
