/*
 * Holds the receiving party's data for an XML element named Receptor, and attributes map each
 * field to a child element for the LiquidTechnologies runtime. Two string fields, RUTRecep and
 * RznSocRecep, have no presence flag and start as empty strings. Ten optional strings each pair
 * with a flag that records whether their element is present, and the optional Extranjero child
 * counts as present when it is non-null. Setting an optional string turns its flag on, reading it
 * while the flag is off throws LtInvalidStateException, and changing a flag blanks the stored
 * text. Every string setter passes the new text to CheckElementRestriction with the element's
 * sequence index and to WhitespaceUtils.Preserve before storing it.
 */
namespace DocumentoDTE.SiiDte {
    using System;
    using LiquidTechnologies.Runtime.Net20;
    using DocumentoDTE.EnvioDTE_v10Lib;

    /// <summary>
    /// Binds the class to the Receptor element in the SiiDte namespace. The element name itself
    /// comes from the constructors, and Clone passes it on, so a copy keeps any other name the
    /// source was built with.
    /// </summary>
    [XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.None, "Receptor", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
    public   class Receptor : XmlCommonBase {

        /// <summary>
        /// Has no presence flag. Init leaves it as an empty string until a caller assigns it.
        /// </summary>
        protected   System.String m_RUTRecep;

        /// <summary>
        /// Presence flag for the optional CdgIntRecep element. Every optional string below pairs a
        /// flag with its text in the same way, and the flag, not the text, decides whether the
        /// element counts as set.
        /// </summary>
        protected   System.Boolean m_IsValidCdgIntRecep;
        protected   System.String m_CdgIntRecep;

        protected   System.String m_RznSocRecep;

        /// <summary>
        /// Optional child object. Null stands for an absent element, so it needs no separate flag.
        /// </summary>
        protected   Extranjero m_Extranjero;

        protected   System.Boolean m_IsValidGiroRecep;
        protected   System.String m_GiroRecep;

        protected   System.Boolean m_IsValidContacto;
        protected   System.String m_Contacto;

        protected   System.Boolean m_IsValidCorreoRecep;
        protected   System.String m_CorreoRecep;

        protected   System.Boolean m_IsValidDirRecep;
        protected   System.String m_DirRecep;

        protected   System.Boolean m_IsValidCmnaRecep;
        protected   System.String m_CmnaRecep;

        protected   System.Boolean m_IsValidCiudadRecep;
        protected   System.String m_CiudadRecep;

        protected   System.Boolean m_IsValidDirPostal;
        protected   System.String m_DirPostal;

        protected   System.Boolean m_IsValidCmnaPostal;
        protected   System.String m_CmnaPostal;

        protected   System.Boolean m_IsValidCiudadPostal;
        protected   System.String m_CiudadPostal;

        /// <summary>
        /// Uses the schema's own element name.
        /// </summary>
        public Receptor() {
            _elementName = "Receptor";
            Init();
        }

        /// <summary>
        /// Lets the same content go under another element name. Clone uses this constructor to keep
        /// the source's name.
        /// </summary>
        public Receptor(string elementName) {
            _elementName = elementName;
            Init();
        }

        /// <summary>
        /// Resets every field to its empty state: texts become empty strings, flags go off and
        /// Extranjero becomes null. Both constructors call it, so a new instance has every optional
        /// element absent and both flagless strings empty.
        /// </summary>
        protected override void Init() {
            Registration.iRegistrationIndicator = (uint)(0);
            m_RUTRecep = "";
            m_CdgIntRecep = "";
            m_IsValidCdgIntRecep = false;
            m_RznSocRecep = "";
            m_Extranjero = null;
            m_GiroRecep = "";
            m_IsValidGiroRecep = false;
            m_Contacto = "";
            m_IsValidContacto = false;
            m_CorreoRecep = "";
            m_IsValidCorreoRecep = false;
            m_DirRecep = "";
            m_IsValidDirRecep = false;
            m_CmnaRecep = "";
            m_IsValidCmnaRecep = false;
            m_CiudadRecep = "";
            m_IsValidCiudadRecep = false;
            m_DirPostal = "";
            m_IsValidDirPostal = false;
            m_CmnaPostal = "";
            m_IsValidCmnaPostal = false;
            m_CiudadPostal = "";
            m_IsValidCiudadPostal = false;
        }

        /// <summary>
        /// Builds a new instance with the same element name. That constructor runs Init, and then
        /// each field is overwritten. Strings and flags are assigned directly because strings are
        /// immutable. Extranjero is replaced by the result of its own Clone rather than shared by
        /// reference.
        /// </summary>
        public override System.Object Clone() {
            Receptor retVal = new Receptor(_elementName);
            retVal.m_RUTRecep = m_RUTRecep;
            retVal.m_CdgIntRecep = m_CdgIntRecep;
            retVal.m_IsValidCdgIntRecep = m_IsValidCdgIntRecep;
            retVal.m_RznSocRecep = m_RznSocRecep;
            // Cleared first, so an absent child in the source stays absent in the copy.
            retVal.m_Extranjero = null;
            if (m_Extranjero != null) {
                retVal.m_Extranjero = (Extranjero)m_Extranjero.Clone();
            }
            retVal.m_GiroRecep = m_GiroRecep;
            retVal.m_IsValidGiroRecep = m_IsValidGiroRecep;
            retVal.m_Contacto = m_Contacto;
            retVal.m_IsValidContacto = m_IsValidContacto;
            retVal.m_CorreoRecep = m_CorreoRecep;
            retVal.m_IsValidCorreoRecep = m_IsValidCorreoRecep;
            retVal.m_DirRecep = m_DirRecep;
            retVal.m_IsValidDirRecep = m_IsValidDirRecep;
            retVal.m_CmnaRecep = m_CmnaRecep;
            retVal.m_IsValidCmnaRecep = m_IsValidCmnaRecep;
            retVal.m_CiudadRecep = m_CiudadRecep;
            retVal.m_IsValidCiudadRecep = m_IsValidCiudadRecep;
            retVal.m_DirPostal = m_DirPostal;
            retVal.m_IsValidDirPostal = m_IsValidDirPostal;
            retVal.m_CmnaPostal = m_CmnaPostal;
            retVal.m_IsValidCmnaPostal = m_IsValidCmnaPostal;
            retVal.m_CiudadPostal = m_CiudadPostal;
            retVal.m_IsValidCiudadPostal = m_IsValidCiudadPostal;
            return retVal;
        }

        /// <summary>
        /// Returns the same SiiDte namespace URI as Namespace below.
        /// </summary>
        protected   override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// The attribute carries this element's pattern (digits, a hyphen, then a digit or K) and
        /// the values used by the restriction check. Index 0 in the setter is this element's place
        /// in the sequence.
        /// </summary>
        [ElementInfoSeqPrimMndAttribute("RUTRecep", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
        public System.String RUTRecep {
            get {
                return m_RUTRecep;
            }
            set {
                // Whitespace handling runs before the check here. The optional setters check first
                // and preserve after.
                value = WhitespaceUtils.Preserve(value);
                // Because this call comes before the assignment, an exception thrown here leaves
                // m_RUTRecep holding its previous value.
                CheckElementRestriction(0, value);
                m_RUTRecep = value;
            }
        }

        /// <summary>
        /// The third attribute argument names IsValidCdgIntRecep as the flag that marks this
        /// element's presence.
        /// </summary>
        [ElementInfoSeqPrimOptAttribute("CdgIntRecep", "http://www.sii.cl/SiiDte", "IsValidCdgIntRecep", null, Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
        public System.String CdgIntRecep {
            get {
                // Reading an absent element throws instead of returning the stored empty string,
                // so callers test IsValidCdgIntRecep first.
                if (!m_IsValidCdgIntRecep) {
                    throw new LtInvalidStateException("The Property CdgIntRecep is not valid. Set CdgIntRecepValid = true");
                }
                return m_CdgIntRecep;
            }
            set {
                // Index 1 is this element's position in the sequence. RznSocRecep is 2, and
                // Extranjero takes 3 without a string check, which is why GiroRecep below uses 4.
                CheckElementRestriction(1, value);
                value = WhitespaceUtils.Preserve(value);
                // Assigning any value, even an empty string, marks the element present.
                m_IsValidCdgIntRecep = true;
                m_CdgIntRecep = value;
            }
        }

        /// <summary>
        /// Turning the flag on or off goes through the CdgIntRecep setter with an empty string.
        /// </summary>
        public System.Boolean IsValidCdgIntRecep {
            get {
                return m_IsValidCdgIntRecep;
            }
            set {
                // Nothing happens when the flag already has the requested value, so setting true
                // on a present element keeps its text.
                if (value != m_IsValidCdgIntRecep) {
                    // This call switches the flag on as a side effect, and the next line then
                    // writes the requested value. With text "ABC" and the flag true, setting false
                    // stores "", briefly sets the flag true, then leaves it false. Setting true on
                    // an absent element leaves "" with the flag true.
                    CdgIntRecep = "";
                    m_IsValidCdgIntRecep = value;
                }
            }
        }


        /// <summary>
        /// Like RUTRecep, it has no flag, and its getter returns the stored text without any check.
        /// </summary>
        [ElementInfoSeqPrimMndAttribute("RznSocRecep", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "100", "", "", "", "", "-1")]
        public System.String RznSocRecep {
            get {
                return m_RznSocRecep;
            }
            set {
                value = WhitespaceUtils.Preserve(value);
                // Runs with index 2 after preserving whitespace, in the same order as RUTRecep.
                CheckElementRestriction(2, value);
                m_RznSocRecep = value;
            }
        }

        /// <summary>
        /// Optional child of class type. The attribute names DocumentoDTE.SiiDte.Extranjero as the
        /// element's type.
        /// </summary>
        [ElementInfoSeqClsOptAttribute("Extranjero", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.None, typeof(DocumentoDTE.SiiDte.Extranjero))]
        public Extranjero Extranjero {
            get {
                return m_Extranjero;
            }
            set {
                // Null removes the element, and SetElementName is skipped because there is nothing
                // to name.
                if (value == null) {
                    m_Extranjero = null;
                    return;
                }
                // The passed object goes to SetElementName with the name Extranjero and is then
                // stored by reference, so the caller's instance and this child are the same object
                // afterwards.
                SetElementName(value, "Extranjero");
                m_Extranjero = value;
            }
        }

        /// <summary>
        /// Optional text guarded by IsValidGiroRecep. It follows the CdgIntRecep pattern with
        /// restriction index 4.
        /// </summary>
        [ElementInfoSeqPrimOptAttribute("GiroRecep", "http://www.sii.cl/SiiDte", "IsValidGiroRecep", null, Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "40", "", "", "", "", "-1")]
        public System.String GiroRecep {
            get {
                if (!m_IsValidGiroRecep) {
                    throw new LtInvalidStateException("The Property GiroRecep is not valid. Set GiroRecepValid = true");
                }
                return m_GiroRecep;
            }
            set {
                CheckElementRestriction(4, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidGiroRecep = true;
                m_GiroRecep = value;
            }
        }

        /// <summary>
        /// Same toggle as IsValidCdgIntRecep: a change blanks GiroRecep through its setter and then
        /// stores the requested flag.
        /// </summary>
        public System.Boolean IsValidGiroRecep {
            get {
                return m_IsValidGiroRecep;
            }
            set {
                if (value != m_IsValidGiroRecep) {
                    GiroRecep = "";
                    m_IsValidGiroRecep = value;
                }
            }
        }


        /// <summary>
        /// Optional text at index 5, guarded by IsValidContacto.
        /// </summary>
        [ElementInfoSeqPrimOptAttribute("Contacto", "http://www.sii.cl/SiiDte", "IsValidContacto", null, Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "80", "", "", "", "", "-1")]
        public System.String Contacto {
            get {
                if (!m_IsValidContacto) {
                    throw new LtInvalidStateException("The Property Contacto is not valid. Set ContactoValid = true");
                }
                return m_Contacto;
            }
            set {
                CheckElementRestriction(5, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidContacto = true;
                m_Contacto = value;
            }
        }

        /// <summary>
        /// A change clears Contacto to an empty string whichever way the flag moves, so an old
        /// contact never reappears after turning the flag back on.
        /// </summary>
        public System.Boolean IsValidContacto {
            get {
                return m_IsValidContacto;
            }
            set {
                if (value != m_IsValidContacto) {
                    Contacto = "";
                    m_IsValidContacto = value;
                }
            }
        }


        /// <summary>
        /// Optional text at index 6. Reading it while IsValidCorreoRecep is false throws
        /// LtInvalidStateException.
        /// </summary>
        [ElementInfoSeqPrimOptAttribute("CorreoRecep", "http://www.sii.cl/SiiDte", "IsValidCorreoRecep", null, Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "80", "", "", "", "", "-1")]
        public System.String CorreoRecep {
            get {
                if (!m_IsValidCorreoRecep) {
                    throw new LtInvalidStateException("The Property CorreoRecep is not valid. Set CorreoRecepValid = true");
                }
                return m_CorreoRecep;
            }
            set {
                CheckElementRestriction(6, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidCorreoRecep = true;
                m_CorreoRecep = value;
            }
        }

        /// <summary>
        /// Switching off and then on again leaves CorreoRecep as an empty string that reads without
        /// error.
        /// </summary>
        public System.Boolean IsValidCorreoRecep {
            get {
                return m_IsValidCorreoRecep;
            }
            set {
                if (value != m_IsValidCorreoRecep) {
                    CorreoRecep = "";
                    m_IsValidCorreoRecep = value;
                }
            }
        }


        /// <summary>
        /// Optional text at index 7, guarded by IsValidDirRecep.
        /// </summary>
        [ElementInfoSeqPrimOptAttribute("DirRecep", "http://www.sii.cl/SiiDte", "IsValidDirRecep", null, Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "70", "", "", "", "", "-1")]
        public System.String DirRecep {
            get {
                if (!m_IsValidDirRecep) {
                    throw new LtInvalidStateException("The Property DirRecep is not valid. Set DirRecepValid = true");
                }
                return m_DirRecep;
            }
            set {
                CheckElementRestriction(7, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidDirRecep = true;
                m_DirRecep = value;
            }
        }

        /// <summary>
        /// A change routes through the DirRecep setter, so the empty string also passes
        /// CheckElementRestriction with index 7 before the flag is stored.
        /// </summary>
        public System.Boolean IsValidDirRecep {
            get {
                return m_IsValidDirRecep;
            }
            set {
                if (value != m_IsValidDirRecep) {
                    DirRecep = "";
                    m_IsValidDirRecep = value;
                }
            }
        }


        /// <summary>
        /// Optional text at index 8, guarded by IsValidCmnaRecep.
        /// </summary>
        [ElementInfoSeqPrimOptAttribute("CmnaRecep", "http://www.sii.cl/SiiDte", "IsValidCmnaRecep", null, Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
        public System.String CmnaRecep {
            get {
                if (!m_IsValidCmnaRecep) {
                    throw new LtInvalidStateException("The Property CmnaRecep is not valid. Set CmnaRecepValid = true");
                }
                return m_CmnaRecep;
            }
            set {
                CheckElementRestriction(8, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidCmnaRecep = true;
                m_CmnaRecep = value;
            }
        }

        /// <summary>
        /// Same toggle pattern: a change blanks CmnaRecep and then sets the flag to the requested
        /// value.
        /// </summary>
        public System.Boolean IsValidCmnaRecep {
            get {
                return m_IsValidCmnaRecep;
            }
            set {
                if (value != m_IsValidCmnaRecep) {
                    CmnaRecep = "";
                    m_IsValidCmnaRecep = value;
                }
            }
        }


        /// <summary>
        /// Optional text at index 9, guarded by IsValidCiudadRecep.
        /// </summary>
        [ElementInfoSeqPrimOptAttribute("CiudadRecep", "http://www.sii.cl/SiiDte", "IsValidCiudadRecep", null, Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
        public System.String CiudadRecep {
            get {
                if (!m_IsValidCiudadRecep) {
                    throw new LtInvalidStateException("The Property CiudadRecep is not valid. Set CiudadRecepValid = true");
                }
                return m_CiudadRecep;
            }
            set {
                CheckElementRestriction(9, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidCiudadRecep = true;
                m_CiudadRecep = value;
            }
        }

        /// <summary>
        /// A change clears CiudadRecep, and setting the current value again does nothing.
        /// </summary>
        public System.Boolean IsValidCiudadRecep {
            get {
                return m_IsValidCiudadRecep;
            }
            set {
                if (value != m_IsValidCiudadRecep) {
                    CiudadRecep = "";
                    m_IsValidCiudadRecep = value;
                }
            }
        }


        /// <summary>
        /// The postal fields continue the sequence after the receiver's own address, taking indices
        /// 10 to 12, and follow the same optional pattern.
        /// </summary>
        [ElementInfoSeqPrimOptAttribute("DirPostal", "http://www.sii.cl/SiiDte", "IsValidDirPostal", null, Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "70", "", "", "", "", "-1")]
        public System.String DirPostal {
            get {
                if (!m_IsValidDirPostal) {
                    throw new LtInvalidStateException("The Property DirPostal is not valid. Set DirPostalValid = true");
                }
                return m_DirPostal;
            }
            set {
                CheckElementRestriction(10, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidDirPostal = true;
                m_DirPostal = value;
            }
        }

        /// <summary>
        /// A change blanks DirPostal through its setter and then stores the requested flag.
        /// </summary>
        public System.Boolean IsValidDirPostal {
            get {
                return m_IsValidDirPostal;
            }
            set {
                if (value != m_IsValidDirPostal) {
                    DirPostal = "";
                    m_IsValidDirPostal = value;
                }
            }
        }


        /// <summary>
        /// Optional text at index 11, guarded by IsValidCmnaPostal.
        /// </summary>
        [ElementInfoSeqPrimOptAttribute("CmnaPostal", "http://www.sii.cl/SiiDte", "IsValidCmnaPostal", null, Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
        public System.String CmnaPostal {
            get {
                if (!m_IsValidCmnaPostal) {
                    throw new LtInvalidStateException("The Property CmnaPostal is not valid. Set CmnaPostalValid = true");
                }
                return m_CmnaPostal;
            }
            set {
                CheckElementRestriction(11, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidCmnaPostal = true;
                m_CmnaPostal = value;
            }
        }

        /// <summary>
        /// A change clears CmnaPostal whichever way the flag moves.
        /// </summary>
        public System.Boolean IsValidCmnaPostal {
            get {
                return m_IsValidCmnaPostal;
            }
            set {
                if (value != m_IsValidCmnaPostal) {
                    CmnaPostal = "";
                    m_IsValidCmnaPostal = value;
                }
            }
        }


        /// <summary>
        /// Optional text guarded by IsValidCiudadPostal. It is the last string element in the
        /// sequence.
        /// </summary>
        [ElementInfoSeqPrimOptAttribute("CiudadPostal", "http://www.sii.cl/SiiDte", "IsValidCiudadPostal", null, Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
        public System.String CiudadPostal {
            get {
                if (!m_IsValidCiudadPostal) {
                    throw new LtInvalidStateException("The Property CiudadPostal is not valid. Set CiudadPostalValid = true");
                }
                return m_CiudadPostal;
            }
            set {
                // Index 12 is the highest index used by any setter in this class.
                CheckElementRestriction(12, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidCiudadPostal = true;
                m_CiudadPostal = value;
            }
        }

        /// <summary>
        /// Turning this flag off leaves an empty string behind, so a later true yields "" rather
        /// than the earlier postal city.
        /// </summary>
        public System.Boolean IsValidCiudadPostal {
            get {
                return m_IsValidCiudadPostal;
            }
            set {
                if (value != m_IsValidCiudadPostal) {
                    CiudadPostal = "";
                    m_IsValidCiudadPostal = value;
                }
            }
        }

        /// <summary>
        /// Same URI as TargetNamespace, so both overrides stay in step.
        /// </summary>
        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// The instance itself serves as its base object.
        /// </summary>
        public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase() {
            return this;
        }
    }
}
