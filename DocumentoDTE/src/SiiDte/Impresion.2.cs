/*
 * Holds twenty-nine optional custom values for the Impresion element of the SiiDte namespace:
 * Personalizado_01 to _20 as strings, _21 to _23 as BigInteger, _24 to _26 as decimals and _27 to
 * _29 as date-only XmlDateTime values. Each value has a presence flag that Init clears. A value
 * setter passes the value and its zero-based sequence index to CheckElementRestriction, then
 * raises the flag, and a getter throws LtInvalidStateException while the flag is down. Changing a
 * flag through its IsValid property resets the value. Clone copies every value and flag into a new
 * instance with the same element name.
 */
namespace DocumentoDTE.SiiDte {
    using System;
    using LiquidTechnologies.Runtime.Net20;

    [XmlObjectInfo(XmlElementGroupType.Sequence, XmlElementType.Element, "Impresion", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.none, null, false)]
    public class Impresion : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {
        /// <summary>
        /// Fields come in pairs: a flag telling whether the value after it is present, then the
        /// value. Personalizado_01 to _20 are strings, and Init sets each of them to the empty
        /// string.
        /// </summary>
        protected System.Boolean m_IsValidPersonalizado_01;
        protected System.String m_Personalizado_01;
        protected System.Boolean m_IsValidPersonalizado_02;
        protected System.String m_Personalizado_02;
        protected System.Boolean m_IsValidPersonalizado_03;
        protected System.String m_Personalizado_03;
        protected System.Boolean m_IsValidPersonalizado_04;
        protected System.String m_Personalizado_04;
        protected System.Boolean m_IsValidPersonalizado_05;
        protected System.String m_Personalizado_05;
        protected System.Boolean m_IsValidPersonalizado_06;
        protected System.String m_Personalizado_06;
        protected System.Boolean m_IsValidPersonalizado_07;
        protected System.String m_Personalizado_07;
        protected System.Boolean m_IsValidPersonalizado_08;
        protected System.String m_Personalizado_08;
        protected System.Boolean m_IsValidPersonalizado_09;
        protected System.String m_Personalizado_09;
        protected System.Boolean m_IsValidPersonalizado_10;
        protected System.String m_Personalizado_10;
        protected System.Boolean m_IsValidPersonalizado_11;
        protected System.String m_Personalizado_11;
        protected System.Boolean m_IsValidPersonalizado_12;
        protected System.String m_Personalizado_12;
        protected System.Boolean m_IsValidPersonalizado_13;
        protected System.String m_Personalizado_13;
        protected System.Boolean m_IsValidPersonalizado_14;
        protected System.String m_Personalizado_14;
        protected System.Boolean m_IsValidPersonalizado_15;
        protected System.String m_Personalizado_15;
        protected System.Boolean m_IsValidPersonalizado_16;
        protected System.String m_Personalizado_16;
        protected System.Boolean m_IsValidPersonalizado_17;
        protected System.String m_Personalizado_17;
        protected System.Boolean m_IsValidPersonalizado_18;
        protected System.String m_Personalizado_18;
        protected System.Boolean m_IsValidPersonalizado_19;
        protected System.String m_Personalizado_19;
        protected System.Boolean m_IsValidPersonalizado_20;
        protected System.String m_Personalizado_20;
        /// <summary>
        /// Personalizado_21 to _23 hold whole numbers of the BigInteger type. Init gives each one
        /// zero through an explicit cast.
        /// </summary>
        protected System.Boolean m_IsValidPersonalizado_21;
        protected BigInteger m_Personalizado_21;
        protected System.Boolean m_IsValidPersonalizado_22;
        protected BigInteger m_Personalizado_22;
        protected System.Boolean m_IsValidPersonalizado_23;
        protected BigInteger m_Personalizado_23;
        /// <summary>
        /// Personalizado_24 to _26 are decimals that start at 0 with their flags down.
        /// </summary>
        protected System.Boolean m_IsValidPersonalizado_24;
        protected System.Decimal m_Personalizado_24;
        protected System.Boolean m_IsValidPersonalizado_25;
        protected System.Decimal m_Personalizado_25;
        protected System.Boolean m_IsValidPersonalizado_26;
        protected System.Decimal m_Personalizado_26;
        /// <summary>
        /// Each of the three date fields holds its own XmlDateTime object, created by Init with
        /// DateOnly type. The setters write into this object instead of replacing it, so its type
        /// stays DateOnly.
        /// </summary>
        protected System.Boolean m_IsValidPersonalizado_27;
        protected XmlDateTime m_Personalizado_27;
        protected System.Boolean m_IsValidPersonalizado_28;
        protected XmlDateTime m_Personalizado_28;
        protected System.Boolean m_IsValidPersonalizado_29;
        protected XmlDateTime m_Personalizado_29;

        /// <summary>
        /// The default element name is Impresion. Init then lowers every flag and resets every
        /// value.
        /// </summary>
        public Impresion() {
            _elementName = "Impresion";
            Init();
        }

        /// <summary>
        /// The name is stored before Init, which leaves _elementName alone. Clone relies on this
        /// constructor to give the copy the source's name.
        /// </summary>
        public Impresion(System.String elementName) {
            _elementName = elementName;
            Init();
        }

        /// <summary>
        /// Runs from both constructors. It writes fields directly, so no CheckElementRestriction
        /// call happens while an object is being built.
        /// </summary>
        protected override void Init() {

            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;

            // Every string starts empty with its flag false, so reading Personalizado_01 on a
            // fresh object throws instead of returning the empty string.
            m_Personalizado_01 = "";
            m_IsValidPersonalizado_01 = false;

            m_Personalizado_02 = "";
            m_IsValidPersonalizado_02 = false;

            m_Personalizado_03 = "";
            m_IsValidPersonalizado_03 = false;

            m_Personalizado_04 = "";
            m_IsValidPersonalizado_04 = false;

            m_Personalizado_05 = "";
            m_IsValidPersonalizado_05 = false;

            m_Personalizado_06 = "";
            m_IsValidPersonalizado_06 = false;

            m_Personalizado_07 = "";
            m_IsValidPersonalizado_07 = false;

            m_Personalizado_08 = "";
            m_IsValidPersonalizado_08 = false;

            m_Personalizado_09 = "";
            m_IsValidPersonalizado_09 = false;

            m_Personalizado_10 = "";
            m_IsValidPersonalizado_10 = false;

            m_Personalizado_11 = "";
            m_IsValidPersonalizado_11 = false;

            m_Personalizado_12 = "";
            m_IsValidPersonalizado_12 = false;

            m_Personalizado_13 = "";
            m_IsValidPersonalizado_13 = false;

            m_Personalizado_14 = "";
            m_IsValidPersonalizado_14 = false;

            m_Personalizado_15 = "";
            m_IsValidPersonalizado_15 = false;

            m_Personalizado_16 = "";
            m_IsValidPersonalizado_16 = false;

            m_Personalizado_17 = "";
            m_IsValidPersonalizado_17 = false;

            m_Personalizado_18 = "";
            m_IsValidPersonalizado_18 = false;

            m_Personalizado_19 = "";
            m_IsValidPersonalizado_19 = false;

            m_Personalizado_20 = "";
            m_IsValidPersonalizado_20 = false;

            // A fresh BigInteger entry reads as absent even though zero is stored.
            m_Personalizado_21 = (BigInteger)0;
            m_IsValidPersonalizado_21 = false;

            m_Personalizado_22 = (BigInteger)0;
            m_IsValidPersonalizado_22 = false;

            m_Personalizado_23 = (BigInteger)0;
            m_IsValidPersonalizado_23 = false;

            m_Personalizado_24 = 0;
            m_IsValidPersonalizado_24 = false;

            m_Personalizado_25 = 0;
            m_IsValidPersonalizado_25 = false;

            m_Personalizado_26 = 0;
            m_IsValidPersonalizado_26 = false;

            // Each date field gets a new DateOnly object, so no two fields or instances start out
            // sharing one.
            m_Personalizado_27 = new XmlDateTime(XmlDateTime.DateType.DateOnly);
            m_IsValidPersonalizado_27 = false;

            m_Personalizado_28 = new XmlDateTime(XmlDateTime.DateType.DateOnly);
            m_IsValidPersonalizado_28 = false;

            m_Personalizado_29 = new XmlDateTime(XmlDateTime.DateType.DateOnly);
            m_IsValidPersonalizado_29 = false;
        }

        /// <summary>
        /// The copy's constructor runs Init first, and each pair below then overwrites a default.
        /// Fields are written directly, so no restriction check runs and a value is copied even
        /// while its flag is down.
        /// </summary>
        public override System.Object Clone() {
            Impresion clone = new Impresion(_elementName);

            // Strings, BigInteger values and decimals are copied by plain assignment.
            clone.m_Personalizado_01 = m_Personalizado_01;
            clone.m_IsValidPersonalizado_01 = m_IsValidPersonalizado_01;

            clone.m_Personalizado_02 = m_Personalizado_02;
            clone.m_IsValidPersonalizado_02 = m_IsValidPersonalizado_02;

            clone.m_Personalizado_03 = m_Personalizado_03;
            clone.m_IsValidPersonalizado_03 = m_IsValidPersonalizado_03;

            clone.m_Personalizado_04 = m_Personalizado_04;
            clone.m_IsValidPersonalizado_04 = m_IsValidPersonalizado_04;

            clone.m_Personalizado_05 = m_Personalizado_05;
            clone.m_IsValidPersonalizado_05 = m_IsValidPersonalizado_05;

            clone.m_Personalizado_06 = m_Personalizado_06;
            clone.m_IsValidPersonalizado_06 = m_IsValidPersonalizado_06;

            clone.m_Personalizado_07 = m_Personalizado_07;
            clone.m_IsValidPersonalizado_07 = m_IsValidPersonalizado_07;

            clone.m_Personalizado_08 = m_Personalizado_08;
            clone.m_IsValidPersonalizado_08 = m_IsValidPersonalizado_08;

            clone.m_Personalizado_09 = m_Personalizado_09;
            clone.m_IsValidPersonalizado_09 = m_IsValidPersonalizado_09;

            clone.m_Personalizado_10 = m_Personalizado_10;
            clone.m_IsValidPersonalizado_10 = m_IsValidPersonalizado_10;

            clone.m_Personalizado_11 = m_Personalizado_11;
            clone.m_IsValidPersonalizado_11 = m_IsValidPersonalizado_11;

            clone.m_Personalizado_12 = m_Personalizado_12;
            clone.m_IsValidPersonalizado_12 = m_IsValidPersonalizado_12;

            clone.m_Personalizado_13 = m_Personalizado_13;
            clone.m_IsValidPersonalizado_13 = m_IsValidPersonalizado_13;

            clone.m_Personalizado_14 = m_Personalizado_14;
            clone.m_IsValidPersonalizado_14 = m_IsValidPersonalizado_14;

            clone.m_Personalizado_15 = m_Personalizado_15;
            clone.m_IsValidPersonalizado_15 = m_IsValidPersonalizado_15;

            clone.m_Personalizado_16 = m_Personalizado_16;
            clone.m_IsValidPersonalizado_16 = m_IsValidPersonalizado_16;

            clone.m_Personalizado_17 = m_Personalizado_17;
            clone.m_IsValidPersonalizado_17 = m_IsValidPersonalizado_17;

            clone.m_Personalizado_18 = m_Personalizado_18;
            clone.m_IsValidPersonalizado_18 = m_IsValidPersonalizado_18;

            clone.m_Personalizado_19 = m_Personalizado_19;
            clone.m_IsValidPersonalizado_19 = m_IsValidPersonalizado_19;

            clone.m_Personalizado_20 = m_Personalizado_20;
            clone.m_IsValidPersonalizado_20 = m_IsValidPersonalizado_20;

            clone.m_Personalizado_21 = m_Personalizado_21;
            clone.m_IsValidPersonalizado_21 = m_IsValidPersonalizado_21;

            clone.m_Personalizado_22 = m_Personalizado_22;
            clone.m_IsValidPersonalizado_22 = m_IsValidPersonalizado_22;

            clone.m_Personalizado_23 = m_Personalizado_23;
            clone.m_IsValidPersonalizado_23 = m_IsValidPersonalizado_23;

            clone.m_Personalizado_24 = m_Personalizado_24;
            clone.m_IsValidPersonalizado_24 = m_IsValidPersonalizado_24;

            clone.m_Personalizado_25 = m_Personalizado_25;
            clone.m_IsValidPersonalizado_25 = m_IsValidPersonalizado_25;

            clone.m_Personalizado_26 = m_Personalizado_26;
            clone.m_IsValidPersonalizado_26 = m_IsValidPersonalizado_26;

            // Date objects are copied through their own Clone. The source's setter changes its
            // object in place, so writes made through the source later do not reach the copy.
            clone.m_Personalizado_27 = (XmlDateTime)this.m_Personalizado_27.Clone();
            clone.m_IsValidPersonalizado_27 = m_IsValidPersonalizado_27;

            clone.m_Personalizado_28 = (XmlDateTime)this.m_Personalizado_28.Clone();
            clone.m_IsValidPersonalizado_28 = m_IsValidPersonalizado_28;

            clone.m_Personalizado_29 = (XmlDateTime)this.m_Personalizado_29.Clone();
            clone.m_IsValidPersonalizado_29 = m_IsValidPersonalizado_29;

            return clone;
        }

        /// <summary>
        /// Matches the namespace named in every element attribute of this class.
        /// </summary>
        protected override System.String TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// Optional string element. The third argument ties it to the IsValidPersonalizado_01
        /// property, which carries its presence.
        /// </summary>
        [ElementInfoSeqPrimOpt("Personalizado_01", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_01", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_01 {
            get {
                // Example: on a fresh object this throws. After Personalizado_01 = "ab" it returns
                // "ab".
                if ( m_IsValidPersonalizado_01 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_01 is not valid. Set Personalizado_01Valid = true");
                }
                return (m_Personalizado_01);
            }
            set {
                // Index 0 is this value's place in the sequence, and each Personalizado_NN passes
                // NN minus 1. The check sees the raw argument before WhitespaceUtils.Preserve
                // runs, and if it throws, neither the flag nor the value changes.
                CheckElementRestriction(0, value);
                // The stored text is the result of WhitespaceUtils.Preserve, which matches the
                // preserve rule in the attribute, not the argument as passed.
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_01 = true;
                m_Personalizado_01 = value;
            }
        }

        /// <summary>
        /// This flag alone decides whether the getter answers or throws. A present empty string
        /// reads fine, and an absent one throws.
        /// </summary>
        public System.Boolean IsValidPersonalizado_01 {
            get {
                return (m_IsValidPersonalizado_01);
            }
            set {
                if (value != m_IsValidPersonalizado_01) {
                    // The reset goes through the public setter, so the check runs on the empty
                    // string and the flag is raised, and the next line then stores the requested
                    // flag. Turning the flag on gives a present empty string, and turning it off
                    // empties the value and makes reads throw.
                    this.Personalizado_01 = "";
                    m_IsValidPersonalizado_01 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_02", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_02", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_02 {
            get {
                if ( m_IsValidPersonalizado_02 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_02 is not valid. Set Personalizado_02Valid = true");
                }
                return (m_Personalizado_02);
            }
            set {
                // Index 1. Example: Personalizado_02 = "x" passes (1, "x") to the check, then
                // stores "x" with IsValidPersonalizado_02 set to true.
                CheckElementRestriction(1, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_02 = true;
                m_Personalizado_02 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_02 {
            get {
                return (m_IsValidPersonalizado_02);
            }
            set {
                // No change means no reset, so setting the flag to true while it is already true
                // keeps the stored text.
                if (value != m_IsValidPersonalizado_02) {
                    // Example: with "x" stored, setting the flag to false first rewrites the value
                    // as the empty string through the setter, then lowers the flag.
                    this.Personalizado_02 = "";
                    m_IsValidPersonalizado_02 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_03", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_03", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_03 {
            get {
                if ( m_IsValidPersonalizado_03 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_03 is not valid. Set Personalizado_03Valid = true");
                }
                return (m_Personalizado_03);
            }
            set {
                // Index 2. The check comes before the flag line, so a rejected value cannot leave
                // the flag raised.
                CheckElementRestriction(2, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_03 = true;
                m_Personalizado_03 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_03 {
            get {
                return (m_IsValidPersonalizado_03);
            }
            set {
                // If CheckElementRestriction rejects the empty string during the reset below, the
                // exception leaves this setter before the flag assignment, and the old flag
                // stands.
                if (value != m_IsValidPersonalizado_03) {
                    this.Personalizado_03 = "";
                    m_IsValidPersonalizado_03 = value;
                }
            }
        }

        /// <summary>
        /// Same shape as the other string entries: string conversion, preserve whitespace, and the
        /// positions that hold bounds for other elements left empty.
        /// </summary>
        [ElementInfoSeqPrimOpt("Personalizado_04", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_04", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_04 {
            get {
                if ( m_IsValidPersonalizado_04 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_04 is not valid. Set Personalizado_04Valid = true");
                }
                return (m_Personalizado_04);
            }
            set {
                // Index 3, for the fourth value in the sequence.
                CheckElementRestriction(3, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_04 = true;
                m_Personalizado_04 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_04 {
            get {
                return (m_IsValidPersonalizado_04);
            }
            set {
                if (value != m_IsValidPersonalizado_04) {
                    // The reset writes through this.Personalizado_04, so it raises the flag itself
                    // before the line below sets the requested one.
                    this.Personalizado_04 = "";
                    m_IsValidPersonalizado_04 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_05", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_05", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_05 {
            get {
                if ( m_IsValidPersonalizado_05 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_05 is not valid. Set Personalizado_05Valid = true");
                }
                return (m_Personalizado_05);
            }
            set {
                // Index 4. As with every string setter here, a successful call makes the value
                // present even when the argument is the empty string.
                CheckElementRestriction(4, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_05 = true;
                m_Personalizado_05 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_05 {
            get {
                return (m_IsValidPersonalizado_05);
            }
            set {
                if (value != m_IsValidPersonalizado_05) {
                    // Example: with the flag false, setting it to true makes the setter store ""
                    // and raise the flag, and then true is stored again, so Personalizado_05 now
                    // reads "".
                    this.Personalizado_05 = "";
                    m_IsValidPersonalizado_05 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_06", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_06", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_06 {
            get {
                if ( m_IsValidPersonalizado_06 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_06 is not valid. Set Personalizado_06Valid = true");
                }
                return (m_Personalizado_06);
            }
            set {
                // Index 5, the sixth element of the sequence. The argument is checked before its
                // whitespace handling.
                CheckElementRestriction(5, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_06 = true;
                m_Personalizado_06 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_06 {
            get {
                return (m_IsValidPersonalizado_06);
            }
            set {
                if (value != m_IsValidPersonalizado_06) {
                    // Either direction of change passes through the setter first, so once the flag
                    // settles the value is the empty string.
                    this.Personalizado_06 = "";
                    m_IsValidPersonalizado_06 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_07", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_07", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_07 {
            get {
                if ( m_IsValidPersonalizado_07 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_07 is not valid. Set Personalizado_07Valid = true");
                }
                return (m_Personalizado_07);
            }
            set {
                // Index 6. Assigning the same text twice runs the check both times and leaves the
                // flag true.
                CheckElementRestriction(6, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_07 = true;
                m_Personalizado_07 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_07 {
            get {
                return (m_IsValidPersonalizado_07);
            }
            set {
                if (value != m_IsValidPersonalizado_07) {
                    // Comparing against the current flag stops redundant assignments from running
                    // the setter and its check. Setting false on a fresh object is one such case.
                    this.Personalizado_07 = "";
                    m_IsValidPersonalizado_07 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_08", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_08", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_08 {
            get {
                if ( m_IsValidPersonalizado_08 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_08 is not valid. Set Personalizado_08Valid = true");
                }
                return (m_Personalizado_08);
            }
            set {
                // Index 7, for Personalizado_08.
                CheckElementRestriction(7, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_08 = true;
                m_Personalizado_08 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_08 {
            get {
                return (m_IsValidPersonalizado_08);
            }
            set {
                if (value != m_IsValidPersonalizado_08) {
                    // Example on a fresh object: IsValidPersonalizado_08 = true calls the setter
                    // with "", so CheckElementRestriction(7, "") runs and the value becomes a
                    // present empty string.
                    this.Personalizado_08 = "";
                    m_IsValidPersonalizado_08 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_09", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_09", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_09 {
            get {
                if ( m_IsValidPersonalizado_09 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_09 is not valid. Set Personalizado_09Valid = true");
                }
                return (m_Personalizado_09);
            }
            set {
                // Index 8. The getter above returns the Preserve result stored here.
                CheckElementRestriction(8, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_09 = true;
                m_Personalizado_09 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_09 {
            get {
                return (m_IsValidPersonalizado_09);
            }
            set {
                if (value != m_IsValidPersonalizado_09) {
                    // After this block the value is "" whichever way the flag moved.
                    this.Personalizado_09 = "";
                    m_IsValidPersonalizado_09 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_10", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_10", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_10 {
            get {
                if ( m_IsValidPersonalizado_10 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_10 is not valid. Set Personalizado_10Valid = true");
                }
                return (m_Personalizado_10);
            }
            set {
                // Index 9, the tenth element of the sequence.
                CheckElementRestriction(9, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_10 = true;
                m_Personalizado_10 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_10 {
            get {
                return (m_IsValidPersonalizado_10);
            }
            set {
                if (value != m_IsValidPersonalizado_10) {
                    // The setter call raises the flag. When false was requested, the next line
                    // lowers it again, so only the requested flag remains once the block ends.
                    this.Personalizado_10 = "";
                    m_IsValidPersonalizado_10 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_11", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_11", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_11 {
            get {
                if ( m_IsValidPersonalizado_11 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_11 is not valid. Set Personalizado_11Valid = true");
                }
                return (m_Personalizado_11);
            }
            set {
                // Index 10 for Personalizado_11. Indexes stay one below the suffix through
                // Personalizado_29, which uses 28.
                CheckElementRestriction(10, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_11 = true;
                m_Personalizado_11 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_11 {
            get {
                return (m_IsValidPersonalizado_11);
            }
            set {
                if (value != m_IsValidPersonalizado_11) {
                    // The reset value is the empty string, the same value Init uses, so a lowered
                    // flag leaves this entry exactly as Init does.
                    this.Personalizado_11 = "";
                    m_IsValidPersonalizado_11 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_12", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_12", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_12 {
            get {
                if ( m_IsValidPersonalizado_12 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_12 is not valid. Set Personalizado_12Valid = true");
                }
                return (m_Personalizado_12);
            }
            set {
                // Index 11, for the twelfth value.
                CheckElementRestriction(11, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_12 = true;
                m_Personalizado_12 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_12 {
            get {
                return (m_IsValidPersonalizado_12);
            }
            set {
                if (value != m_IsValidPersonalizado_12) {
                    // Raising the flag here does not bring back any earlier text, and the value
                    // becomes "".
                    this.Personalizado_12 = "";
                    m_IsValidPersonalizado_12 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_13", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_13", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_13 {
            get {
                if ( m_IsValidPersonalizado_13 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_13 is not valid. Set Personalizado_13Valid = true");
                }
                return (m_Personalizado_13);
            }
            set {
                // Index 12, for Personalizado_13.
                CheckElementRestriction(12, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_13 = true;
                m_Personalizado_13 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_13 {
            get {
                return (m_IsValidPersonalizado_13);
            }
            set {
                if (value != m_IsValidPersonalizado_13) {
                    // Same reset as the other strings: first through the setter, then the flag.
                    this.Personalizado_13 = "";
                    m_IsValidPersonalizado_13 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_14", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_14", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_14 {
            get {
                if ( m_IsValidPersonalizado_14 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_14 is not valid. Set Personalizado_14Valid = true");
                }
                return (m_Personalizado_14);
            }
            set {
                // Index 13, for Personalizado_14.
                CheckElementRestriction(13, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_14 = true;
                m_Personalizado_14 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_14 {
            get {
                return (m_IsValidPersonalizado_14);
            }
            set {
                if (value != m_IsValidPersonalizado_14) {
                    // Example: with "abc" stored, setting the flag to false gives value "" and
                    // flag false, so the getter throws. Setting it to true again gives value "",
                    // and the getter returns "".
                    this.Personalizado_14 = "";
                    m_IsValidPersonalizado_14 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_15", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_15", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_15 {
            get {
                if ( m_IsValidPersonalizado_15 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_15 is not valid. Set Personalizado_15Valid = true");
                }
                return (m_Personalizado_15);
            }
            set {
                // Index 14. The setter throws before writing when the check fails, so both the
                // flag and the old text stay in place.
                CheckElementRestriction(14, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_15 = true;
                m_Personalizado_15 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_15 {
            get {
                return (m_IsValidPersonalizado_15);
            }
            set {
                if (value != m_IsValidPersonalizado_15) {
                    // The reset passes through the same restriction check that a caller's
                    // assignment of "" would run.
                    this.Personalizado_15 = "";
                    m_IsValidPersonalizado_15 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_16", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_16", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_16 {
            get {
                if ( m_IsValidPersonalizado_16 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_16 is not valid. Set Personalizado_16Valid = true");
                }
                return (m_Personalizado_16);
            }
            set {
                // Index 15, for Personalizado_16.
                CheckElementRestriction(15, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_16 = true;
                m_Personalizado_16 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_16 {
            get {
                return (m_IsValidPersonalizado_16);
            }
            set {
                if (value != m_IsValidPersonalizado_16) {
                    // Only a change of flag empties the text. Reassigning the current flag leaves
                    // it alone.
                    this.Personalizado_16 = "";
                    m_IsValidPersonalizado_16 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_17", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_17", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_17 {
            get {
                if ( m_IsValidPersonalizado_17 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_17 is not valid. Set Personalizado_17Valid = true");
                }
                return (m_Personalizado_17);
            }
            set {
                // Index 16, for Personalizado_17.
                CheckElementRestriction(16, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_17 = true;
                m_Personalizado_17 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_17 {
            get {
                return (m_IsValidPersonalizado_17);
            }
            set {
                if (value != m_IsValidPersonalizado_17) {
                    // The block ends with the requested flag and an empty string.
                    this.Personalizado_17 = "";
                    m_IsValidPersonalizado_17 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_18", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_18", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_18 {
            get {
                if ( m_IsValidPersonalizado_18 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_18 is not valid. Set Personalizado_18Valid = true");
                }
                return (m_Personalizado_18);
            }
            set {
                // Index 17, for Personalizado_18.
                CheckElementRestriction(17, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_18 = true;
                m_Personalizado_18 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_18 {
            get {
                return (m_IsValidPersonalizado_18);
            }
            set {
                if (value != m_IsValidPersonalizado_18) {
                    // Same reset path as the other string entries, through the public setter.
                    this.Personalizado_18 = "";
                    m_IsValidPersonalizado_18 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_19", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_19", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_19 {
            get {
                if ( m_IsValidPersonalizado_19 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_19 is not valid. Set Personalizado_19Valid = true");
                }
                return (m_Personalizado_19);
            }
            set {
                // Index 18, for Personalizado_19.
                CheckElementRestriction(18, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_19 = true;
                m_Personalizado_19 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_19 {
            get {
                return (m_IsValidPersonalizado_19);
            }
            set {
                if (value != m_IsValidPersonalizado_19) {
                    // After a change, Personalizado_19 reads "" when the flag is on and throws
                    // when it is off.
                    this.Personalizado_19 = "";
                    m_IsValidPersonalizado_19 = value;
                }
            }
        }

        /// <summary>
        /// The last of the string entries. The entries after it switch to integer conversion and
        /// the collapse whitespace rule.
        /// </summary>
        [ElementInfoSeqPrimOpt("Personalizado_20", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_20", null, Conversions.ConversionType.stringType, null, 
            WhitespaceUtils.WhitespaceRule.whitespacePreserve, "", "-1", "-1", "", "", "", "", "-1")]
        public System.String Personalizado_20 {
            get {
                if ( m_IsValidPersonalizado_20 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_20 is not valid. Set Personalizado_20Valid = true");
                }
                return (m_Personalizado_20);
            }
            set {
                // Index 19, the last string position in the sequence.
                CheckElementRestriction(19, value);
                value = WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_20 = true;
                m_Personalizado_20 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_20 {
            get {
                return (m_IsValidPersonalizado_20);
            }
            set {
                if (value != m_IsValidPersonalizado_20) {
                    // Afterwards Personalizado_20 holds "" with the requested flag.
                    this.Personalizado_20 = "";
                    m_IsValidPersonalizado_20 = value;
                }
            }
        }

        /// <summary>
        /// The first integer entry, with integer conversion and the collapse whitespace rule in the
        /// attribute. The setter below applies no whitespace step of its own.
        /// </summary>
        [ElementInfoSeqPrimOpt("Personalizado_21", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_21", null, Conversions.ConversionType.integerType, null, 
            WhitespaceUtils.WhitespaceRule.whitespaceCollapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger Personalizado_21 {
            get {
                if ( m_IsValidPersonalizado_21 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_21 is not valid. Set Personalizado_21Valid = true");
                }
                return (m_Personalizado_21);
            }
            set {
                // Index 20. Zero is an ordinary stored value here, so a present 0 and an absent
                // one differ only in the flag.
                CheckElementRestriction(20, value);

                m_IsValidPersonalizado_21 = true;
                m_Personalizado_21 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_21 {
            get {
                return (m_IsValidPersonalizado_21);
            }
            set {
                if (value != m_IsValidPersonalizado_21) {
                    // The reset writes zero through the setter, so the check runs on zero and the
                    // flag is raised before the line below stores the requested one. Example:
                    // after Personalizado_21 = 7, setting the flag to false leaves 0, and reads
                    // throw.
                    this.Personalizado_21 = (BigInteger)0;
                    m_IsValidPersonalizado_21 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_22", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_22", null, Conversions.ConversionType.integerType, null, 
            WhitespaceUtils.WhitespaceRule.whitespaceCollapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger Personalizado_22 {
            get {
                if ( m_IsValidPersonalizado_22 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_22 is not valid. Set Personalizado_22Valid = true");
                }
                return (m_Personalizado_22);
            }
            set {
                // Index 21, for Personalizado_22.
                CheckElementRestriction(21, value);

                m_IsValidPersonalizado_22 = true;
                m_Personalizado_22 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_22 {
            get {
                return (m_IsValidPersonalizado_22);
            }
            set {
                if (value != m_IsValidPersonalizado_22) {
                    // The explicit cast makes the reset value a BigInteger zero, which matches
                    // Init.
                    this.Personalizado_22 = (BigInteger)0;
                    m_IsValidPersonalizado_22 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_23", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_23", null, Conversions.ConversionType.integerType, null, 
            WhitespaceUtils.WhitespaceRule.whitespaceCollapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger Personalizado_23 {
            get {
                if ( m_IsValidPersonalizado_23 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_23 is not valid. Set Personalizado_23Valid = true");
                }
                return (m_Personalizado_23);
            }
            set {
                // Index 22, the last integer position.
                CheckElementRestriction(22, value);

                m_IsValidPersonalizado_23 = true;
                m_Personalizado_23 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_23 {
            get {
                return (m_IsValidPersonalizado_23);
            }
            set {
                if (value != m_IsValidPersonalizado_23) {
                    // Turning the flag on gives a present zero, not any earlier number.
                    this.Personalizado_23 = (BigInteger)0;
                    m_IsValidPersonalizado_23 = value;
                }
            }
        }

        /// <summary>
        /// The first decimal entry: decimal conversion with the collapse rule, and the bound
        /// positions left empty.
        /// </summary>
        [ElementInfoSeqPrimOpt("Personalizado_24", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_24", null, Conversions.ConversionType.decimalType, null, 
            WhitespaceUtils.WhitespaceRule.whitespaceCollapse, "", "-1", "-1", "", "", "", "", "-1")]
        public System.Decimal Personalizado_24 {
            get {
                if ( m_IsValidPersonalizado_24 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_24 is not valid. Set Personalizado_24Valid = true");
                }
                return (m_Personalizado_24);
            }
            set {
                // Index 23. Example: Personalizado_24 = 12.5m passes (23, 12.5) to the check and
                // then stores 12.5 with the flag raised.
                CheckElementRestriction(23, value);

                m_IsValidPersonalizado_24 = true;
                m_Personalizado_24 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_24 {
            get {
                return (m_IsValidPersonalizado_24);
            }
            set {
                if (value != m_IsValidPersonalizado_24) {
                    // The literal 0 becomes decimal zero, the same start value that Init gives.
                    this.Personalizado_24 = 0;
                    m_IsValidPersonalizado_24 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_25", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_25", null, Conversions.ConversionType.decimalType, null, 
            WhitespaceUtils.WhitespaceRule.whitespaceCollapse, "", "-1", "-1", "", "", "", "", "-1")]
        public System.Decimal Personalizado_25 {
            get {
                if ( m_IsValidPersonalizado_25 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_25 is not valid. Set Personalizado_25Valid = true");
                }
                return (m_Personalizado_25);
            }
            set {
                // Index 24, for Personalizado_25.
                CheckElementRestriction(24, value);

                m_IsValidPersonalizado_25 = true;
                m_Personalizado_25 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_25 {
            get {
                return (m_IsValidPersonalizado_25);
            }
            set {
                if (value != m_IsValidPersonalizado_25) {
                    // The reset goes through the setter, as it does for the other numeric entries,
                    // so the check runs on zero.
                    this.Personalizado_25 = 0;
                    m_IsValidPersonalizado_25 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_26", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_26", null, Conversions.ConversionType.decimalType, null, 
            WhitespaceUtils.WhitespaceRule.whitespaceCollapse, "", "-1", "-1", "", "", "", "", "-1")]
        public System.Decimal Personalizado_26 {
            get {
                if ( m_IsValidPersonalizado_26 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_26 is not valid. Set Personalizado_26Valid = true");
                }
                return (m_Personalizado_26);
            }
            set {
                // Index 25, the last numeric position.
                CheckElementRestriction(25, value);

                m_IsValidPersonalizado_26 = true;
                m_Personalizado_26 = value;
            }
        }

        public System.Boolean IsValidPersonalizado_26 {
            get {
                return (m_IsValidPersonalizado_26);
            }
            set {
                if (value != m_IsValidPersonalizado_26) {
                    // After a change the value is 0 and the flag is the requested one.
                    this.Personalizado_26 = 0;
                    m_IsValidPersonalizado_26 = value;
                }
            }
        }

        /// <summary>
        /// A date entry: date conversion with the collapse rule, and the attribute lists 2000-01-01
        /// and 2050-12-31 in its bound positions.
        /// </summary>
        [ElementInfoSeqPrimOpt("Personalizado_27", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_27", null, Conversions.ConversionType.dateType, null, 
            WhitespaceUtils.WhitespaceRule.whitespaceCollapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
        public XmlDateTime Personalizado_27 {
            get {
                if ( m_IsValidPersonalizado_27 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_27 is not valid. Set Personalizado_27Valid = true");
                }
                // Returns the stored object itself, not a copy.
                return (m_Personalizado_27);
            }
            set {
                // Index 26. The check sees the argument object as passed.
                CheckElementRestriction(26, value);

                // The flag is raised before SetDateTime writes the date.
                m_IsValidPersonalizado_27 = true;
                // The argument is not stored. Its date is written into the field's own object,
                // passing that object's Type, so the field stays DateOnly whatever type the
                // argument carries.
                m_Personalizado_27.SetDateTime(value, m_Personalizado_27.Type);
            }
        }

        public System.Boolean IsValidPersonalizado_27 {
            get {
                return (m_IsValidPersonalizado_27);
            }
            set {
                if (value != m_IsValidPersonalizado_27) {
                    // Unlike the string and numeric flags, this reset bypasses the setter. The
                    // field gets a new DateOnly object, with no restriction check and no brief
                    // raise of the flag.
                    this.m_Personalizado_27 = new XmlDateTime(XmlDateTime.DateType.DateOnly);
                    m_IsValidPersonalizado_27 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_28", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_28", null, Conversions.ConversionType.dateType, null, 
            WhitespaceUtils.WhitespaceRule.whitespaceCollapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
        public XmlDateTime Personalizado_28 {
            get {
                if ( m_IsValidPersonalizado_28 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_28 is not valid. Set Personalizado_28Valid = true");
                }
                return (m_Personalizado_28);
            }
            set {
                // Index 27, for Personalizado_28. The attribute lists the same two dates as for
                // Personalizado_27.
                CheckElementRestriction(27, value);

                m_IsValidPersonalizado_28 = true;
                // Writes into the existing object, so the caller's object never replaces the
                // field.
                m_Personalizado_28.SetDateTime(value, m_Personalizado_28.Type);
            }
        }

        public System.Boolean IsValidPersonalizado_28 {
            get {
                return (m_IsValidPersonalizado_28);
            }
            set {
                if (value != m_IsValidPersonalizado_28) {
                    // A new DateOnly object, like the one Init creates. The previous object is
                    // dropped, not cleared.
                    this.m_Personalizado_28 = new XmlDateTime(XmlDateTime.DateType.DateOnly);
                    m_IsValidPersonalizado_28 = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("Personalizado_29", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_29", null, Conversions.ConversionType.dateType, null, 
            WhitespaceUtils.WhitespaceRule.whitespaceCollapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
        public XmlDateTime Personalizado_29 {
            get {
                if ( m_IsValidPersonalizado_29 == false ) {
                    throw new LtInvalidStateException("The Property Personalizado_29 is not valid. Set Personalizado_29Valid = true");
                }
                return (m_Personalizado_29);
            }
            set {
                // Index 28, the last position in the sequence.
                CheckElementRestriction(28, value);

                m_IsValidPersonalizado_29 = true;
                // The same in-place write as the other dates, keeping the field's own Type.
                m_Personalizado_29.SetDateTime(value, m_Personalizado_29.Type);
            }
        }

        public System.Boolean IsValidPersonalizado_29 {
            get {
                return (m_IsValidPersonalizado_29);
            }
            set {
                if (value != m_IsValidPersonalizado_29) {
                    // Turning the flag on gives a fresh default date object, not the earlier date.
                    this.m_Personalizado_29 = new XmlDateTime(XmlDateTime.DateType.DateOnly);
                    m_IsValidPersonalizado_29 = value;
                }
            }
        }

        /// <summary>
        /// The same namespace string as TargetNamespace and every attribute in this class.
        /// </summary>
        public override System.String Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// Returns the instance itself, typed as its XmlObjectBase.
        /// </summary>
        public override XmlObjectBase GetBase() {
            return this;
        }

    }
}
