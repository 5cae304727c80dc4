/*
 * Holds the recipient part of a tax document as an object the Liquid XML runtime binds to and from
 * XML. It has twelve string fields, each kept in a protected backing field and tagged with an
 * attribute that gives its element name, namespace and restriction arguments. The five mandatory
 * fields can always be read. The seven optional ones each pair with a boolean flag, and their
 * getters throw until a value is set or the flag is turned on. Every setter calls
 * CheckElementRestriction with the field's position in the sequence, 0 to 11, before it stores the
 * value; Init resets all state after a constructor sets the element name.
 */
using System.Xml;
using System.Xml.Serialization;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;
using Conversions = LiquidTechnologies.Runtime.Net20.Conversions;


// Name: Receptor
// Namespace: http://www.sii.cl/SiiDte
namespace DocumentoDTE.SiiDte
{
    /// <summary>
    /// Declares the XML element Receptor in the SiiDte namespace with a sequence content model,
    /// matching the Namespace and TargetNamespace overrides below.
    /// </summary>
    [XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Receptor", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
    public class ReceptorA : XmlCommonBase
    {        
        /// <summary>
        /// Constructs a new instance of the ReceptorA class that wraps an Xml element named Receptor in the http://www.sii.cl/SiiDte namespace
        /// </summary>
        public ReceptorA() : base()
        {
            // Uses the schema's own element name by default; Init then puts every field into its
            // starting state.
            _elementName = "Receptor";
            this.Init();
        }

        /// <summary>
        /// Constructs a new instance of the ReceptorA class that wraps the Xml element fragment passed
        /// </summary>
        /// <param name="elementName">The XML root element name for serialized instances of the type</param>
        public ReceptorA(string elementName) : base()
        {
            // Lets the same content be written under a different element name; Clone uses this
            // constructor so a copy keeps the name of its source.
            _elementName = elementName;
            this.Init();
        }

        //Initialise all the backing fields
        protected override void Init()
        {
            Registration.iRegistrationIndicator = 0;
            // Mandatory fields start as empty strings rather than null, so their getters return ""
            // on a new instance; each optional field also starts as "" but with its flag false, so
            // its getter throws until a value is set.
            m_RUTRecep = "";
            m_CdgIntRecep = "";
            m_IsValidCdgIntRecep = false;
            m_RznSocRecep = "";
            m_GiroRecep = "";
            m_Contacto = "";
            m_IsValidContacto = false;
            m_CorreoRecep = "";
            m_IsValidCorreoRecep = false;
            m_DirRecep = "";
            m_CmnaRecep = "";
            m_CiudadRecep = "";
            m_IsValidCiudadRecep = false;
            m_DirPostal = "";
            m_IsValidDirPostal = false;
            m_CmnaPostal = "";
            m_IsValidCmnaPostal = false;
            m_CiudadPostal = "";
            m_IsValidCiudadPostal = false;

        }

        public override object Clone()
        {
            // Copies each backing field straight across, bypassing the setters, so no restriction
            // check runs and no validity flag changes as a side effect. Strings are immutable, so
            // sharing them between the two objects means a later set on one never changes the
            // other.
            ReceptorA cl = new ReceptorA(this._elementName);
            cl.m_RUTRecep = m_RUTRecep;
            cl.m_CdgIntRecep = m_CdgIntRecep;
            cl.m_IsValidCdgIntRecep = m_IsValidCdgIntRecep;
            cl.m_RznSocRecep = m_RznSocRecep;
            cl.m_GiroRecep = m_GiroRecep;
            cl.m_Contacto = m_Contacto;
            cl.m_IsValidContacto = m_IsValidContacto;
            cl.m_CorreoRecep = m_CorreoRecep;
            cl.m_IsValidCorreoRecep = m_IsValidCorreoRecep;
            cl.m_DirRecep = m_DirRecep;
            cl.m_CmnaRecep = m_CmnaRecep;
            cl.m_CiudadRecep = m_CiudadRecep;
            cl.m_IsValidCiudadRecep = m_IsValidCiudadRecep;
            cl.m_DirPostal = m_DirPostal;
            cl.m_IsValidDirPostal = m_IsValidDirPostal;
            cl.m_CmnaPostal = m_CmnaPostal;
            cl.m_IsValidCmnaPostal = m_IsValidCmnaPostal;
            cl.m_CiudadPostal = m_CiudadPostal;
            cl.m_IsValidCiudadPostal = m_IsValidCiudadPostal;

            return cl;
        }

        /// <summary>
        /// Returns the same URI as Namespace and as every element attribute in this class; changing
        /// one without the others would make them disagree.
        /// </summary>
        protected override string TargetNamespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";

            }
        }

        /// <summary>
        /// This is the only field with a pattern: digits, a hyphen, then a single digit or K, with
        /// 3 and 10 in the length positions. For example, 12345678-K is ten characters long and
        /// matches the pattern.
        /// </summary>
        [ElementInfoSeqPrimMndAttribute("RUTRecep", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, 
            "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
        public string RUTRecep
        {
            get { return m_RUTRecep; }
            set
            {
                // Whitespace handling runs first, so the check at index 0 sees the value exactly
                // as it will be stored.
                value = WhitespaceUtils.Preserve(value);
                this.CheckElementRestriction(0, value); m_RUTRecep = value; }
        }

        /// <summary>
        /// Written only by Init, Clone and the setter above; no presence flag, because the element
        /// is mandatory.
        /// </summary>
        protected string m_RUTRecep;

   
        /// <summary>
        /// Optional field: the third argument names IsValidCdgIntRecep as the flag that marks the
        /// element present, and -1 and 20 sit where RUTRecep has 3 and 10.
        /// </summary>
        [ElementInfoSeqPrimOptAttribute("CdgIntRecep", "http://www.sii.cl/SiiDte", "IsValidCdgIntRecep", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, 
            "", "-1", "20", "", "", "", "", "-1")]
        public string CdgIntRecep
        {
            get 
            {
                // Reading an unset optional field throws LtInvalidStateException instead of
                // returning the empty backing value, so callers need to test IsValidCdgIntRecep
                // before reading.
                if (!m_IsValidCdgIntRecep)
                    throw new LtInvalidStateException("The Property CdgIntRecep is not valid. Set CdgIntRecepValid = true");
                return m_CdgIntRecep;               
            }
            set 
            { 
                // In the optional setters the check at index 1 runs on the value as passed, before
                // whitespace handling; any set that gets past it also marks the field present.
                this.CheckElementRestriction(1, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidCdgIntRecep = true;
                m_CdgIntRecep = value; 
            }
        }

        /// <summary>
        /// Does something only when the state changes. Setting true on an absent field calls the
        /// setter with "", which marks it present, so it then reads back as "". Setting false first
        /// writes "" through the setter, which briefly sets the flag true, and then stores false,
        /// so the old value is gone and the getter throws again.
        /// </summary>
        public bool IsValidCdgIntRecep
        {
            get { return m_IsValidCdgIntRecep; }
            set
            {
                if (value != m_IsValidCdgIntRecep)
                {
                    // Going through the property setter sends "" through CheckElementRestriction,
                    // so this toggle depends on an empty string passing this element's
                    // restriction.
                    this.CdgIntRecep = "";
                    m_IsValidCdgIntRecep = value;
                }
            }
        }
        /// <summary>
        /// The flag and value always change together here: Init, Clone and the setter each write
        /// both fields.
        /// </summary>
        protected bool m_IsValidCdgIntRecep;
        protected string m_CdgIntRecep;
        
        /// <summary>
        /// Mandatory field at index 2, with 100 in the position that holds RUTRecep's 10.
        /// </summary>
        [ElementInfoSeqPrimMndAttribute("RznSocRecep", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, 
            "", "-1", "100", "", "", "", "", "-1")]
        public string RznSocRecep
        {
            get { return m_RznSocRecep; }
            set
            {
                value = WhitespaceUtils.Preserve(value);
                this.CheckElementRestriction(2, value); m_RznSocRecep = value; }
        }

        protected string m_RznSocRecep;

        
        /// <summary>
        /// Mandatory field at index 3, with 40 in that same position; its setter works like
        /// RUTRecep's.
        /// </summary>
        [ElementInfoSeqPrimMndAttribute("GiroRecep", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, 
            "", "-1", "40", "", "", "", "", "-1")]
        public string GiroRecep
        {
            get { return m_GiroRecep; }
            set
            {
                value = WhitespaceUtils.Preserve(value);
                this.CheckElementRestriction(3, value); m_GiroRecep = value; }
        }

        protected string m_GiroRecep;

   
        /// <summary>
        /// Optional field at index 4 with flag IsValidContacto; its getter, setter and flag work
        /// like CdgIntRecep's.
        /// </summary>
        [ElementInfoSeqPrimOptAttribute("Contacto", "http://www.sii.cl/SiiDte", "IsValidContacto", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, 
            "", "-1", "80", "", "", "", "", "-1")]
        public string Contacto
        {
            get 
            {
                if (!m_IsValidContacto)
                    throw new LtInvalidStateException("The Property Contacto is not valid. Set ContactoValid = true");
                return m_Contacto;               
            }
            set 
            { 
                // The value is checked before whitespace handling; a successful set makes Contacto
                // readable.
                this.CheckElementRestriction(4, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidContacto = true;
                m_Contacto = value; 
            }
        }

        public bool IsValidContacto
        {
            get { return m_IsValidContacto; }
            set
            {
                if (value != m_IsValidContacto)
                {
                    // Clears the value through the setter before storing the new flag, so turning
                    // the flag off drops any earlier contact text.
                    this.Contacto = "";
                    m_IsValidContacto = value;
                }
            }
        }
        protected bool m_IsValidContacto;
        protected string m_Contacto;

   
        /// <summary>
        /// Optional field at index 5 with flag IsValidCorreoRecep and the same 80 in the length
        /// position as Contacto.
        /// </summary>
        [ElementInfoSeqPrimOptAttribute("CorreoRecep", "http://www.sii.cl/SiiDte", "IsValidCorreoRecep", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, 
            "", "-1", "80", "", "", "", "", "-1")]
        public string CorreoRecep
        {
            get 
            {
                if (!m_IsValidCorreoRecep)
                    throw new LtInvalidStateException("The Property CorreoRecep is not valid. Set CorreoRecepValid = true");
                return m_CorreoRecep;               
            }
            set 
            { 
                // The check runs on the raw value; a successful set turns the presence flag on.
                this.CheckElementRestriction(5, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidCorreoRecep = true;
                m_CorreoRecep = value; 
            }
        }

        public bool IsValidCorreoRecep
        {
            get { return m_IsValidCorreoRecep; }
            set
            {
                if (value != m_IsValidCorreoRecep)
                {
                    // Same toggle as the other optional fields: the value is reset to "" whichever
                    // way the flag moves.
                    this.CorreoRecep = "";
                    m_IsValidCorreoRecep = value;
                }
            }
        }
        protected bool m_IsValidCorreoRecep;
        protected string m_CorreoRecep;
        
        /// <summary>
        /// Mandatory field at index 6, with 70 in the length position, the same as the optional
        /// DirPostal.
        /// </summary>
        [ElementInfoSeqPrimMndAttribute("DirRecep", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, 
            "", "-1", "70", "", "", "", "", "-1")]
        public string DirRecep
        {
            get { return m_DirRecep; }
            set
            {
                value = WhitespaceUtils.Preserve(value);
                this.CheckElementRestriction(6, value); m_DirRecep = value; }
        }

        protected string m_DirRecep;

        
        /// <summary>
        /// Mandatory field at index 7, with 20 in the length position; it sits between DirRecep and
        /// the optional CiudadRecep in the sequence.
        /// </summary>
        [ElementInfoSeqPrimMndAttribute("CmnaRecep", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, 
            "", "-1", "20", "", "", "", "", "-1")]
        public string CmnaRecep
        {
            get { return m_CmnaRecep; }
            set
            {
                value = WhitespaceUtils.Preserve(value);
                this.CheckElementRestriction(7, value); m_CmnaRecep = value; }
        }

        protected string m_CmnaRecep;

   
        /// <summary>
        /// Optional field at index 8 with flag IsValidCiudadRecep; it is the last field of the main
        /// address before the postal group.
        /// </summary>
        [ElementInfoSeqPrimOptAttribute("CiudadRecep", "http://www.sii.cl/SiiDte", "IsValidCiudadRecep", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, 
            "", "-1", "20", "", "", "", "", "-1")]
        public string CiudadRecep
        {
            get 
            {
                if (!m_IsValidCiudadRecep)
                    throw new LtInvalidStateException("The Property CiudadRecep is not valid. Set CiudadRecepValid = true");
                return m_CiudadRecep;               
            }
            set 
            { 
                // A value stored here makes the field present even if the flag was false before.
                this.CheckElementRestriction(8, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidCiudadRecep = true;
                m_CiudadRecep = value; 
            }
        }

        public bool IsValidCiudadRecep
        {
            get { return m_IsValidCiudadRecep; }
            set
            {
                if (value != m_IsValidCiudadRecep)
                {
                    // Writing "" through the setter means turning the flag off also runs one
                    // restriction check on the empty string.
                    this.CiudadRecep = "";
                    m_IsValidCiudadRecep = value;
                }
            }
        }
        protected bool m_IsValidCiudadRecep;
        protected string m_CiudadRecep;
        
   
        /// <summary>
        /// Optional field at index 9 that starts the postal address group; each postal field has
        /// its own flag, so any subset of them can be present.
        /// </summary>
        [ElementInfoSeqPrimOptAttribute("DirPostal", "http://www.sii.cl/SiiDte", "IsValidDirPostal", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, 
            "", "-1", "70", "", "", "", "", "-1")]
        public string DirPostal
        {
            get 
            {
                if (!m_IsValidDirPostal)
                    throw new LtInvalidStateException("The Property DirPostal is not valid. Set DirPostalValid = true");
                return m_DirPostal;               
            }
            set 
            { 
                // The check comes before whitespace handling, as in every optional setter in this
                // class.
                this.CheckElementRestriction(9, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidDirPostal = true;
                m_DirPostal = value; 
            }
        }

        public bool IsValidDirPostal
        {
            get { return m_IsValidDirPostal; }
            set
            {
                if (value != m_IsValidDirPostal)
                {
                    // The old postal address is replaced by "" whether the flag is turned on or
                    // off.
                    this.DirPostal = "";
                    m_IsValidDirPostal = value;
                }
            }
        }
        protected bool m_IsValidDirPostal;
        protected string m_DirPostal;

   
        /// <summary>
        /// Optional field at index 10 with flag IsValidCmnaPostal and 20 in the length position.
        /// </summary>
        [ElementInfoSeqPrimOptAttribute("CmnaPostal", "http://www.sii.cl/SiiDte", "IsValidCmnaPostal", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, 
            "", "-1", "20", "", "", "", "", "-1")]
        public string CmnaPostal
        {
            get 
            {
                if (!m_IsValidCmnaPostal)
                    throw new LtInvalidStateException("The Property CmnaPostal is not valid. Set CmnaPostalValid = true");
                return m_CmnaPostal;               
            }
            set 
            { 
                // A successful set marks the postal district present regardless of the other
                // postal flags.
                this.CheckElementRestriction(10, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidCmnaPostal = true;
                m_CmnaPostal = value; 
            }
        }

        public bool IsValidCmnaPostal
        {
            get { return m_IsValidCmnaPostal; }
            set
            {
                if (value != m_IsValidCmnaPostal)
                {
                    // The toggle resets only this field; the other postal fields keep their values
                    // and flags.
                    this.CmnaPostal = "";
                    m_IsValidCmnaPostal = value;
                }
            }
        }
        protected bool m_IsValidCmnaPostal;
        protected string m_CmnaPostal;

   
        /// <summary>
        /// Optional field at index 11, the last in the sequence, with flag IsValidCiudadPostal.
        /// </summary>
        [ElementInfoSeqPrimOptAttribute("CiudadPostal", "http://www.sii.cl/SiiDte", "IsValidCiudadPostal", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, 
            "", "-1", "20", "", "", "", "", "-1")]
        public string CiudadPostal
        {
            get 
            {
                if (!m_IsValidCiudadPostal)
                    throw new LtInvalidStateException("The Property CiudadPostal is not valid. Set CiudadPostalValid = true");
                return m_CiudadPostal;               
            }
            set 
            { 
                // Index 11 is the highest restriction index passed by this class.
                this.CheckElementRestriction(11, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidCiudadPostal = true;
                m_CiudadPostal = value; 
            }
        }

        public bool IsValidCiudadPostal
        {
            get { return m_IsValidCiudadPostal; }
            set
            {
                if (value != m_IsValidCiudadPostal)
                {
                    // As with the other flags, setting it to the value it already has changes
                    // nothing, so the stored city is kept.
                    this.CiudadPostal = "";
                    m_IsValidCiudadPostal = value;
                }
            }
        }
        protected bool m_IsValidCiudadPostal;
        protected string m_CiudadPostal;


        // Name: Receptor
        // Target XML Namespace and Local Name: http://www.sii.cl/SiiDte:Receptor
        public override string Namespace {get{ return "http://www.sii.cl/SiiDte"; }}

        /// <summary>
        /// Returns the instance itself, since it serves as its own base object.
        /// </summary>
        public override XmlObjectBase GetBase()
        {
            return this;
        }

    } // end of class Definition
}
