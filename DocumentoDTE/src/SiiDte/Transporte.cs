/*
 * Keeps the optional transport values of a tax document, each text value in a string field paired
 * with a bool flag that says whether it is present. A text setter runs the element restriction
 * check, keeps the whitespace as given, stores the value and marks it present. A getter throws
 * while its flag is false. Clearing a flag resets the text to empty. The driver and customs parts
 * are nested objects, where null means absent. Both constructors call Init to reset every value,
 * and Clone makes a copy that has its own nested objects.
 */
namespace DocumentoDTE.SiiDte {
    using System.Net.Sockets;
    using System.Xml.Schema;
    using System.Xml.Serialization;
    using LiquidTechnologies.Runtime.Net20;
    
    
    [XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.SEQUENCE, XmlObjectBase.XmlElementType.USER_DEFINED_TYPE, "Transporte", "http://www.sii.cl/SiiDte", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.NA, null, false)]
    public partial class Transporte : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {
        
        /// <summary>
        /// Each m_IsValid flag guards the string field that follows it, and the getter of that
        /// field throws while the flag is false.
        /// </summary>
        protected bool m_IsValidPatente;
        
        protected string m_Patente;
        
        protected bool m_IsValidRUTTrans;
        
        protected string m_RUTTrans;
        
        /// <summary>
        /// Nested objects have no flag: null marks the element as absent.
        /// </summary>
        protected Chofer m_Chofer;
        
        protected bool m_IsValidDirDest;
        
        protected string m_DirDest;
        
        protected bool m_IsValidCmnaDest;
        
        protected string m_CmnaDest;
        
        protected bool m_IsValidCiudadDest;
        
        protected string m_CiudadDest;
        
        protected Aduana m_Aduana;
        
        /// <summary>
        /// Uses "Transporte" as the element name.
        /// </summary>
        public Transporte() {
            _elementName = "Transporte";
            Init();
        }
        
        /// <summary>
        /// Lets the same type be written under another element name, which Clone also uses to keep
        /// the copy's name.
        /// </summary>
        public Transporte(string elementName) {
            _elementName = elementName;
            Init();
        }
        
        /// <summary>
        /// Both constructors call this, so a new object has every text value empty and absent and
        /// both nested parts null.
        /// </summary>
        protected override void Init() {
            // This writes a static field, so every construction touches state that all instances
            // share.
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            this.m_Patente = "";
            this.m_IsValidPatente = false;
            this.m_RUTTrans = "";
            this.m_IsValidRUTTrans = false;
            m_Chofer = null;
            this.m_DirDest = "";
            this.m_IsValidDirDest = false;
            this.m_CmnaDest = "";
            this.m_IsValidCmnaDest = false;
            this.m_CiudadDest = "";
            this.m_IsValidCiudadDest = false;
            m_Aduana = null;
        }
        
        /// <summary>
        /// Strings are copied by reference, which is harmless because strings cannot change. Chofer
        /// and Aduana are cloned so that editing the copy's nested parts does not alter this
        /// object.
        /// </summary>
        public override object Clone() {
            Transporte toReturn = new Transporte(_elementName);
            toReturn.m_Patente = this.m_Patente;
            toReturn.m_IsValidPatente = this.m_IsValidPatente;
            toReturn.m_RUTTrans = this.m_RUTTrans;
            toReturn.m_IsValidRUTTrans = this.m_IsValidRUTTrans;
            // Starts from null so that an absent driver stays absent in the copy.
            toReturn.m_Chofer = null;
            if ((m_Chofer != null)) {
                toReturn.m_Chofer = ((Chofer)(m_Chofer.Clone()));
            }
            toReturn.m_DirDest = this.m_DirDest;
            toReturn.m_IsValidDirDest = this.m_IsValidDirDest;
            toReturn.m_CmnaDest = this.m_CmnaDest;
            toReturn.m_IsValidCmnaDest = this.m_IsValidCmnaDest;
            toReturn.m_CiudadDest = this.m_CiudadDest;
            toReturn.m_IsValidCiudadDest = this.m_IsValidCiudadDest;
            toReturn.m_Aduana = null;
            if ((m_Aduana != null)) {
                toReturn.m_Aduana = ((Aduana)(m_Aduana.Clone()));
            }
            return toReturn;
        }
        
        protected override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }
        
        [ElementInfoSeqPrimOptAttribute("Patente", "http://www.sii.cl/SiiDte", "IsValidPatente", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "8", "", "", "", "", "-1")]
        public string Patente {
            get {
                // Reading an absent value is an error rather than returning the empty default.
                if ((m_IsValidPatente == false)) {
                    throw new LtInvalidStateException("The Property Patente is not valid. Set PatenteValid = true");
                }
                return this.m_Patente;
            }
            set {
                // The restriction check runs before the flag or the field is touched, so whatever
                // it does with a bad value happens while the old state is still intact.
                base.CheckElementRestriction(((int)(Transporte.ElementIndexes.iPatente)), value);
                // The PRESERVE rule leaves spaces and line breaks as given, so the stored text
                // matches the input.
                value = WhitespaceUtils.Preserve(value);
                m_IsValidPatente = true;
                this.m_Patente = value;
            }
        }
        
        public bool IsValidPatente {
            get {
                return m_IsValidPatente;
            }
            set {
                // Assigning the current flag value does nothing, so setting true on a present
                // value keeps its text.
                if ((value != m_IsValidPatente)) {
                    // Assigning through the property runs the check and sets the flag true, then
                    // the next line overwrites the flag. For example, with "AB1234" present,
                    // setting false leaves "" and false, and setting true later leaves "" marked
                    // as present.
                    Patente = ("");
                    m_IsValidPatente = value;
                }
            }
        }
        
        /// <summary>
        /// The pattern asks for digits, a hyphen and then one digit or K, so "12345678-K" and
        /// "7654321-5" fit, while "12345678K" does not.
        /// </summary>
        [ElementInfoSeqPrimOptAttribute("RUTTrans", "http://www.sii.cl/SiiDte", "IsValidRUTTrans", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
        public string RUTTrans {
            get {
                if ((m_IsValidRUTTrans == false)) {
                    throw new LtInvalidStateException("The Property RUTTrans is not valid. Set RUTTransValid = true");
                }
                return this.m_RUTTrans;
            }
            set {
                // Same order as Patente: the check runs first, then the whitespace rule, then the
                // flag and the field are set.
                base.CheckElementRestriction(((int)(Transporte.ElementIndexes.iRUTTrans)), value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidRUTTrans = true;
                this.m_RUTTrans = value;
            }
        }
        
        public bool IsValidRUTTrans {
            get {
                return m_IsValidRUTTrans;
            }
            set {
                // Clearing the flag blanks the value as IsValidPatente does, but skips the setter.
                if ((value != m_IsValidRUTTrans)) {
                    m_RUTTrans = ("");
                    m_IsValidRUTTrans = value;
                }
            }
        }
        
        [ElementInfoSeqClsOptAttribute("Chofer", "http://www.sii.cl/SiiDte", XmlElementType.USER_DEFINED_TYPE, typeof(Chofer))]
        public Chofer Chofer {
            get {
                return m_Chofer;
            }
            set {
                // Null removes the driver element, with no renaming or check.
                if ((value == null)) {
                    m_Chofer = null;
                }
                else {
                    // The given object is renamed so that it is written as "Chofer" and is stored
                    // by reference. Later changes made through the caller's object therefore show
                    // up here.
                    this.SetElementName(value, "Chofer");
                    m_Chofer = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOptAttribute("DirDest", "http://www.sii.cl/SiiDte", "IsValidDirDest", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "70", "", "", "", "", "-1")]
        public string DirDest {
            get {
                if ((m_IsValidDirDest == false)) {
                    throw new LtInvalidStateException("The Property DirDest is not valid. Set DirDestValid = true");
                }
                return this.m_DirDest;
            }
            set {
                // Same order as Patente: the check runs first, then the whitespace rule, then the
                // flag and the field are set.
                base.CheckElementRestriction(((int)(Transporte.ElementIndexes.iDirDest)), value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidDirDest = true;
                this.m_DirDest = value;
            }
        }
        
        public bool IsValidDirDest {
            get {
                return m_IsValidDirDest;
            }
            set {
                // Changing the flag resets the text to "" through the setter, as with
                // IsValidPatente.
                if ((value != m_IsValidDirDest)) {
                    DirDest = ("");
                    m_IsValidDirDest = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOptAttribute("CmnaDest", "http://www.sii.cl/SiiDte", "IsValidCmnaDest", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "20", "", "", "", "", "-1")]
        public string CmnaDest {
            get {
                if ((m_IsValidCmnaDest == false)) {
                    throw new LtInvalidStateException("The Property CmnaDest is not valid. Set CmnaDestValid = true");
                }
                return this.m_CmnaDest;
            }
            set {
                // Same order as Patente: the check runs first, then the whitespace rule, then the
                // flag and the field are set.
                base.CheckElementRestriction(((int)(Transporte.ElementIndexes.iCmnaDest)), value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidCmnaDest = true;
                this.m_CmnaDest = value;
            }
        }
        
        public bool IsValidCmnaDest {
            get {
                return m_IsValidCmnaDest;
            }
            set {
                // Changing the flag resets the text to "" through the setter, as with
                // IsValidPatente.
                if ((value != m_IsValidCmnaDest)) {
                    CmnaDest = ("");
                    m_IsValidCmnaDest = value;
                }
            }
        }
        
        [ElementInfoSeqPrimOptAttribute("CiudadDest", "http://www.sii.cl/SiiDte", "IsValidCiudadDest", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE, "", "-1", "20", "", "", "", "", "-1")]
        public string CiudadDest {
            get {
                if ((m_IsValidCiudadDest == false)) {
                    throw new LtInvalidStateException("The Property CiudadDest is not valid. Set CiudadDestValid = true");
                }
                return this.m_CiudadDest;
            }
            set {
                // Same order as Patente: the check runs first, then the whitespace rule, then the
                // flag and the field are set.
                base.CheckElementRestriction(((int)(Transporte.ElementIndexes.iCiudadDest)), value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidCiudadDest = true;
                this.m_CiudadDest = value;
            }
        }
        
        public bool IsValidCiudadDest {
            get {
                return m_IsValidCiudadDest;
            }
            set {
                // Changing the flag resets the text to "" through the setter, as with
                // IsValidPatente.
                if ((value != m_IsValidCiudadDest)) {
                    CiudadDest = ("");
                    m_IsValidCiudadDest = value;
                }
            }
        }
        
        [ElementInfoSeqClsOptAttribute("Aduana", "http://www.sii.cl/SiiDte", XmlElementType.USER_DEFINED_TYPE, typeof(Aduana))]
        public Aduana Aduana {
            get {
                return m_Aduana;
            }
            set {
                // Null removes the customs element.
                if ((value == null)) {
                    m_Aduana = null;
                }
                else {
                    // Renamed to "Aduana" and kept by reference, like Chofer.
                    this.SetElementName(value, "Aduana");
                    m_Aduana = value;
                }
            }
        }
        
        /// <summary>
        /// Returns the same namespace as TargetNamespace, so the element and its children share one
        /// namespace.
        /// </summary>
        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }
        
        /// <summary>
        /// The object serves as its own base, so callers work on this instance and not on a copy.
        /// </summary>
        public override XmlObjectBase GetBase() {
            return this;
        }
    }
}
