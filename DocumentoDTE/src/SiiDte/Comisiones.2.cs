/*
 * Three classes describe an XML element named Comisiones in the SII namespace, each with a
 * different set of children. ComisionesA holds a line number, a movement type, a description, an
 * optional rate, two required amounts and an optional VAT amount; ComisionesB and ComisionesC hold
 * three optional amounts, with a minimum of 0 on B's and no bounds on C's. Each constructor
 * records the element name and then calls Init. Setters check each value against its attribute's
 * restriction, by sequence index, before storing it. Each optional value is paired with an IsValid
 * flag: the getter throws while the flag is false, the setter raises it, and changing the flag
 * zeroes the value.
 */
using System.Xml.Serialization;
using LiquidTechnologies.Runtime.Net20;
using Enumerations = DocumentoDTE.SiiDte.Enumerations;

namespace DocumentoDTE.SiiDte
{
    /// <summary>
    /// The attribute maps ComisionesA to a sequence element named Comisiones; ComisionesB and
    /// ComisionesC carry the same attribute, so the three differ only in the children they hold.
    /// </summary>
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Comisiones", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
    public class ComisionesA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {
        /// <summary>
        /// Init stores 0 here directly, without the 1-to-20 check that the NroLinCom setter
        /// applies.
        /// </summary>
        protected BigInteger m_NroLinCom;
        protected DocumentoDTE.SiiDte.Enumerations.ComisionesA_TipoMovim m_TipoMovim;
        protected string m_Glosa;
        /// <summary>
        /// Tracks whether the optional TasaComision is present: Init sets it false, the
        /// TasaComision setter sets it true, and the getter reads it before returning the value.
        /// </summary>
        protected bool m_IsValidTasaComision;
        protected decimal m_TasaComision;
        protected BigInteger m_ValComNeto;
        protected BigInteger m_ValComExe;
        /// <summary>
        /// Tracks the optional ValComIVA in the same way that m_IsValidTasaComision tracks the
        /// rate.
        /// </summary>
        protected bool m_IsValidValComIVA;
        protected BigInteger m_ValComIVA;

        public ComisionesA() 
        {
            _elementName = "Comisiones";
            Init();
        }
        public ComisionesA(string elementName) 
        {
            this._elementName = elementName;
            Init();
        }
        /// <summary>
        /// Resets every field and clears both validity flags, so a new instance starts with its two
        /// optional values absent.
        /// </summary>
        protected override void Init() 
        {
            EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            this.m_NroLinCom = 0L;
            // C is the movement type a fresh instance reports until TipoMovim is assigned.
            this.m_TipoMovim = DocumentoDTE.SiiDte.Enumerations.ComisionesA_TipoMovim.C;
            this.m_Glosa = "";
            this.m_TasaComision = 0.0M;
            this.m_IsValidTasaComision = false;
            this.m_ValComNeto = 0L;
            this.m_ValComExe = 0L;
            this.m_ValComIVA = 0L;
            this.m_IsValidValComIVA = false;
        }
        /// <summary>
        /// The constructor runs Init first, then every field and both validity flags are
        /// overwritten, so an optional value that is absent in the source stays absent and its
        /// getter still throws in the copy.
        /// </summary>
        public override object Clone() 
        {
            DocumentoDTE.SiiDte.ComisionesA m = new ComisionesA(this._elementName);
            m.m_NroLinCom = this.m_NroLinCom;
            m.m_TipoMovim = this.m_TipoMovim;
            m.m_Glosa = this.m_Glosa;
            m.m_TasaComision = this.m_TasaComision;
            m.m_IsValidTasaComision = this.m_IsValidTasaComision;
            m.m_ValComNeto = this.m_ValComNeto;
            m.m_ValComExe = this.m_ValComExe;
            m.m_ValComIVA = this.m_ValComIVA;
            m.m_IsValidValComIVA = this.m_IsValidValComIVA;
            return m;
        }
        protected override string TargetNamespace 
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }
        /// <summary>
        /// The attribute bounds NroLinCom to 1 through 20; index 0 tells CheckElementRestriction
        /// that this is the first element of the sequence.
        /// </summary>
        [ElementInfoSeqPrimMnd("NroLinCom", "http://www.sii.cl/SiiDte", null,  Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "20", "", "", "-1")]
        public BigInteger NroLinCom
        {
            get
            {
                return this.m_NroLinCom;
            }
            set
            {
                this.CheckElementRestriction(0, value);
                this.m_NroLinCom = value;
            }
        }
        /// <summary>
        /// TipoMovim is sequence index 1; its setter stores the enum with no restriction check, and
        /// the attribute names the Enumerations methods that convert it to and from text.
        /// </summary>
        [ElementInfoSeqEnumMnd("TipoMovim", "http://www.sii.cl/SiiDte", null , typeof(Enumerations), "ComisionesA_TipoMovimFromString", "ComisionesA_TipoMovimToString")]
        public DocumentoDTE.SiiDte.Enumerations.ComisionesA_TipoMovim TipoMovim
        {
            get
            {
                return this.m_TipoMovim;
            }
            set
            {
                this.m_TipoMovim = value;
            }
        }
        /// <summary>
        /// Glosa is index 2, and the attribute allows 1 to 60 characters; the Preserve rule keeps
        /// whitespace as given.
        /// </summary>
        [ElementInfoSeqPrimMnd("Glosa", "http://www.sii.cl/SiiDte", null ,Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "60", "", "", "", "", "-1")]
        public string Glosa
        {
            get
            {
                return this.m_Glosa;
            }
            set
            {
				value = WhitespaceUtils.Preserve(value);
                this.CheckElementRestriction(2, value);
                this.m_Glosa = value;
            }
        }
		/// <summary>
		/// The third argument links TasaComision to IsValidTasaComision; the attribute allows 0.01
		/// through 999.99, so a rate of 12.5 lies inside that range and 0 lies outside it.
		/// </summary>
		[ElementInfoSeqPrimOpt("TasaComision", "http://www.sii.cl/SiiDte", "IsValidTasaComision", null,  Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "999.99", "", "", "-1")]
        public decimal TasaComision
        {
            get
            {
                // Reading the rate before a value is set, or after the flag is turned off, throws
                // instead of returning the stored 0.
                if (!this.m_IsValidTasaComision) 
                {
                    throw new LtInvalidStateException("The Property TasaComision is not valid. Set TasaComisionValid = true");
                }
                return this.m_TasaComision;
            }
            set
            {
                // If this check throws, the two assignments below never run, so the previous value
                // and flag remain.
                this.CheckElementRestriction(3, value);
                this.m_IsValidTasaComision = true;
                this.m_TasaComision = value;
            }
        }
        public bool IsValidTasaComision 
        {
            get
            {
                return this.m_IsValidTasaComision;
            }
            set
            {
                // Assigning the current flag value does nothing; a change in either direction
                // resets the rate to 0, so turning the flag back on yields 0 and not the earlier
                // rate.
                if (value != this.m_IsValidTasaComision) 
                {
                    // Writes the field directly, so this reset to 0, which is below the
                    // attribute's 0.01 minimum, does not pass through CheckElementRestriction.
                    this.m_TasaComision = 0.0M;
                    this.m_IsValidTasaComision = value;
                }
            }
        }
        /// <summary>
        /// ValComNeto and ValComExe are required, at indexes 4 and 5, and their attributes set no
        /// minimum or maximum.
        /// </summary>
        [ElementInfoSeqPrimMnd("ValComNeto", "http://www.sii.cl/SiiDte", null ,  Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger ValComNeto
        {
            get
            {
                return this.m_ValComNeto;
            }
            set
            {
                this.CheckElementRestriction(4, value);
                this.m_ValComNeto = value;
            }
        }
        [ElementInfoSeqPrimMnd("ValComExe", "http://www.sii.cl/SiiDte", null ,  Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger ValComExe
        {
            get
            {
                return this.m_ValComExe;
            }
            set
            {
                this.CheckElementRestriction(5, value);
                this.m_ValComExe = value;
            }
        }
		/// <summary>
		/// Optional and linked to IsValidValComIVA; index 6 makes it the last child of the
		/// sequence.
		/// </summary>
		[ElementInfoSeqPrimOpt("ValComIVA", "http://www.sii.cl/SiiDte", "IsValidValComIVA", null,  Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger ValComIVA
        {
            get
            {
                if (!this.m_IsValidValComIVA) 
                {
                    throw new LtInvalidStateException("The Property ValComIVA is not valid. Set ValComIVAValid = true");
                }
                return this.m_ValComIVA;
            }
            set
            {
                this.CheckElementRestriction(6, value);
                this.m_IsValidValComIVA = true;
                this.m_ValComIVA = value;
            }
        }
        public bool IsValidValComIVA 
        {
            get
            {
                return this.m_IsValidValComIVA;
            }
            set
            {
                // A change of flag in either direction resets the amount to 0, as
                // IsValidTasaComision does.
                if (value != this.m_IsValidValComIVA) 
                {
                    // Assigning through the ValComIVA setter checks 0 and raises the flag to true;
                    // the next line then replaces the flag with the requested value, so these two
                    // lines must stay in this order, or turning the flag off would leave it true.
                    this.ValComIVA = 0L;
                    this.m_IsValidValComIVA = value;
                }
            }
        }
        /// <summary>
        /// Namespace and TargetNamespace both return the namespace that the class attribute and
        /// every element attribute also name.
        /// </summary>
        public override string Namespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }
        /// <summary>
        /// Returns this instance itself as its XmlObjectBase, as the other two classes also do.
        /// </summary>
        public override XmlObjectBase GetBase()
        {
            return (XmlObjectBase)this;
        }
    }
    /// <summary>
    /// Holds ValComNeto, ValComExe and ValComIVA from ComisionesA, but all three are optional here,
    /// each with a minimum of 0 and no maximum in its attribute.
    /// </summary>
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Comisiones", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
    public class ComisionesB : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {
        /// <summary>
        /// Each amount has its own flag; all three flags start false in Init, so every getter
        /// throws until a value is set.
        /// </summary>
        protected bool m_IsValidValComNeto;
        protected BigInteger m_ValComNeto;
        protected bool m_IsValidValComExe;
        protected BigInteger m_ValComExe;
        protected bool m_IsValidValComIVA;
        protected BigInteger m_ValComIVA;

        public ComisionesB() 
        {
            _elementName = "Comisiones";
            Init();
        }
        public ComisionesB(string elementName) 
        {
            this._elementName = elementName;
            Init();
        }
        /// <summary>
        /// Zeroes the three amounts and clears their flags, leaving all three absent.
        /// </summary>
        protected override void Init() 
        {
            EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            this.m_ValComNeto = 0L;
            this.m_IsValidValComNeto = false;
            this.m_ValComExe = 0L;
            this.m_IsValidValComExe = false;
            this.m_ValComIVA = 0L;
            this.m_IsValidValComIVA = false;
        }
        /// <summary>
        /// Copies each amount together with its flag, so the copy has exactly the same set of
        /// present values as the source.
        /// </summary>
        public override object Clone() 
        {
            DocumentoDTE.SiiDte.ComisionesB m = new ComisionesB(this._elementName);
            m.m_ValComNeto = this.m_ValComNeto;
            m.m_IsValidValComNeto = this.m_IsValidValComNeto;
            m.m_ValComExe = this.m_ValComExe;
            m.m_IsValidValComExe = this.m_IsValidValComExe;
            m.m_ValComIVA = this.m_ValComIVA;
            m.m_IsValidValComIVA = this.m_IsValidValComIVA;
            return m;
        }
        protected override string TargetNamespace 
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }
		/// <summary>
		/// Indexes start at 0 here because ValComNeto is the first child of ComisionesB.
		/// </summary>
		[ElementInfoSeqPrimOpt("ValComNeto", "http://www.sii.cl/SiiDte", "IsValidValComNeto", null,  Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
        public BigInteger ValComNeto
        {
            get
            {
                if (!this.m_IsValidValComNeto) 
                {
                    throw new LtInvalidStateException("The Property ValComNeto is not valid. Set ValComNetoValid = true");
                }
                return this.m_ValComNeto;
            }
            set
            {
                // The minimum of 0 means negative amounts fall outside the attribute's range.
                this.CheckElementRestriction(0, value);
                this.m_IsValidValComNeto = true;
                this.m_ValComNeto = value;
            }
        }
        public bool IsValidValComNeto 
        {
            get
            {
                return this.m_IsValidValComNeto;
            }
            set
            {
                // Assigning the current flag value does nothing; any change resets the amount to
                // 0.
                if (value != this.m_IsValidValComNeto) 
                {
                    // Goes through the setter, where 0 meets the minimum and the flag is raised;
                    // the next line replaces that flag. Example: with the flag true and the value
                    // 500, assigning false stores 0 and leaves the flag false.
                    this.ValComNeto = 0L;
                    this.m_IsValidValComNeto = value;
                }
            }
        }
        [ElementInfoSeqPrimOpt("ValComExe", "http://www.sii.cl/SiiDte", "IsValidValComExe", null,  Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
        public BigInteger ValComExe
        {
            get
            {
                if (!this.m_IsValidValComExe) 
                {
                    throw new LtInvalidStateException("The Property ValComExe is not valid. Set ValComExeValid = true");
                }
                return this.m_ValComExe;
            }
            set
            {
                this.CheckElementRestriction(1, value);
                this.m_IsValidValComExe = true;
                this.m_ValComExe = value;
            }
        }
        public bool IsValidValComExe 
        {
            get
            {
                return this.m_IsValidValComExe;
            }
            set
            {
                // Same reset as IsValidValComNeto; assigning true when the flag is false leaves
                // ValComExe present with the value 0.
                if (value != this.m_IsValidValComExe) 
                {
                    this.ValComExe = 0L;
                    this.m_IsValidValComExe = value;
                }
            }
        }
		[ElementInfoSeqPrimOpt("ValComIVA", "http://www.sii.cl/SiiDte", "IsValidValComIVA", null,  Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
        public BigInteger ValComIVA
        {
            get
            {
                if (!this.m_IsValidValComIVA) 
                {
                    throw new LtInvalidStateException("The Property ValComIVA is not valid. Set ValComIVAValid = true");
                }
                return this.m_ValComIVA;
            }
            set
            {
                // Index 2 makes ValComIVA the last of the three children.
                this.CheckElementRestriction(2, value);
                this.m_IsValidValComIVA = true;
                this.m_ValComIVA = value;
            }
        }
        public bool IsValidValComIVA 
        {
            get
            {
                return this.m_IsValidValComIVA;
            }
            set
            {
                // The setter call below raises the flag before the following line replaces it with
                // value, so the order of the two lines decides the final flag.
                if (value != this.m_IsValidValComIVA) 
                {
                    this.ValComIVA = 0L;
                    this.m_IsValidValComIVA = value;
                }
            }
        }
        public override string Namespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }
        public override XmlObjectBase GetBase()
        {
            return (XmlObjectBase)this;
        }
    }
    /// <summary>
    /// Has the same three optional amounts and flags as ComisionesB, but its attributes set no
    /// minimum or maximum.
    /// </summary>
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Comisiones", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
    public class ComisionesC : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {
        protected bool m_IsValidValComNeto;
        protected BigInteger m_ValComNeto;
        protected bool m_IsValidValComExe;
        protected BigInteger m_ValComExe;
        protected bool m_IsValidValComIVA;
        protected BigInteger m_ValComIVA;

        public ComisionesC() 
        {
            _elementName = "Comisiones";
            Init();
        }
        public ComisionesC(string elementName) 
        {
            this._elementName = elementName;
            Init();
        }
        /// <summary>
        /// Zeroes the three amounts and clears their flags, the same reset that ComisionesB
        /// performs.
        /// </summary>
        protected override void Init() 
        {
            EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            this.m_ValComNeto = 0L;
            this.m_IsValidValComNeto = false;
            this.m_ValComExe = 0L;
            this.m_IsValidValComExe = false;
            this.m_ValComIVA = 0L;
            this.m_IsValidValComIVA = false;
        }
        /// <summary>
        /// Copies each amount with its flag after the constructor has reset them, just as
        /// ComisionesB.Clone does.
        /// </summary>
        public override object Clone() 
        {
            DocumentoDTE.SiiDte.ComisionesC m = new ComisionesC(this._elementName);
            m.m_ValComNeto = this.m_ValComNeto;
            m.m_IsValidValComNeto = this.m_IsValidValComNeto;
            m.m_ValComExe = this.m_ValComExe;
            m.m_IsValidValComExe = this.m_IsValidValComExe;
            m.m_ValComIVA = this.m_ValComIVA;
            m.m_IsValidValComIVA = this.m_IsValidValComIVA;
            return m;
        }
        protected override string TargetNamespace 
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }
		/// <summary>
		/// With no bounds in the attribute, this check covers only the integer conversion and the
		/// whitespace collapse named here.
		/// </summary>
		[ElementInfoSeqPrimOpt("ValComNeto", "http://www.sii.cl/SiiDte", "IsValidValComNeto", null,  Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger ValComNeto
        {
            get
            {
                if (!this.m_IsValidValComNeto) 
                {
                    throw new LtInvalidStateException("The Property ValComNeto is not valid. Set ValComNetoValid = true");
                }
                return this.m_ValComNeto;
            }
            set
            {
                this.CheckElementRestriction(0, value);
                this.m_IsValidValComNeto = true;
                this.m_ValComNeto = value;
            }
        }
        public bool IsValidValComNeto 
        {
            get
            {
                return this.m_IsValidValComNeto;
            }
            set
            {
                // Any change of flag resets the amount to 0 through the setter, and the next line
                // then stores the requested flag.
                if (value != this.m_IsValidValComNeto) 
                {
                    this.ValComNeto = 0L;
                    this.m_IsValidValComNeto = value;
                }
            }
        }
		[ElementInfoSeqPrimOpt("ValComExe", "http://www.sii.cl/SiiDte", "IsValidValComExe", null,  Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger ValComExe
        {
            get
            {
                if (!this.m_IsValidValComExe) 
                {
                    throw new LtInvalidStateException("The Property ValComExe is not valid. Set ValComExeValid = true");
                }
                return this.m_ValComExe;
            }
            set
            {
                this.CheckElementRestriction(1, value);
                this.m_IsValidValComExe = true;
                this.m_ValComExe = value;
            }
        }
        public bool IsValidValComExe 
        {
            get
            {
                return this.m_IsValidValComExe;
            }
            set
            {
                if (value != this.m_IsValidValComExe) 
                {
                    // The setter raises the flag here; the line after it sets the flag to value.
                    this.ValComExe = 0L;
                    this.m_IsValidValComExe = value;
                }
            }
        }
		[ElementInfoSeqPrimOpt("ValComIVA", "http://www.sii.cl/SiiDte", "IsValidValComIVA", null,  Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger ValComIVA
        {
            get
            {
                if (!this.m_IsValidValComIVA) 
                {
                    throw new LtInvalidStateException("The Property ValComIVA is not valid. Set ValComIVAValid = true");
                }
                return this.m_ValComIVA;
            }
            set
            {
                this.CheckElementRestriction(2, value);
                this.m_IsValidValComIVA = true;
                this.m_ValComIVA = value;
            }
        }
        public bool IsValidValComIVA 
        {
            get
            {
                return this.m_IsValidValComIVA;
            }
            set
            {
                if (value != this.m_IsValidValComIVA) 
                {
                    // Same order as the other resets: the setter sets the amount to 0 and the flag
                    // to true, then the requested flag replaces it.
                    this.ValComIVA = 0L;
                    this.m_IsValidValComIVA = value;
                }
            }
        }
        public override string Namespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }
        public override XmlObjectBase GetBase()
        {
            return (XmlObjectBase)this;
        }
    }
}
