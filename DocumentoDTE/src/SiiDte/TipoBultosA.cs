/*
 * Mirrors the package element model: the same two whole numbers and four strings, each paired with
 * a set flag. Each value is passed to CheckElementRestriction before it is stored, and can be read
 * only while its flag is up. The class attribute and default constructor use the element name
 * TipoBultos, the same as the TipoBultos class, so both types describe one element shape. Init
 * leaves every flag down, the IsValid setters reset a value when its flag flips, and Clone
 * rebuilds an equal TipoBultosA. The two classes share no members, so a rule changed in one is not
 * changed in the other.
 */
namespace DocumentoDTE.SiiDte
{
    using DocumentoDTE.EnvioDTE_v10Lib;

    [LiquidTechnologies.Runtime.Net20.XmlObjectInfo(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.XmlElementGroupTypeNone, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.XmlElementTypeElement, "TipoBultos", "http://www.sii.cl/SiiDte", true, false, default(LiquidTechnologies.Runtime.Net20.Conversions.ConversionType), null, false)]
    public class TipoBultosA : XmlCommonBase
    {
        /// <summary>
        /// While this flag is false, CodTpoBultos throws on read, whatever m_CodTpoBultos holds.
        /// The same value and flag pairing repeats for the five fields that follow.
        /// </summary>
        protected bool m_IsValidCodTpoBultos;

        protected LiquidTechnologies.Runtime.Net20.BigInteger m_CodTpoBultos;
        protected bool m_IsValidCantBultos;

        /// <summary>
        /// Count value; Init sets it to zero with m_IsValidCantBultos false.
        /// </summary>
        protected LiquidTechnologies.Runtime.Net20.BigInteger m_CantBultos;
        protected bool m_IsValidMarcas;

        /// <summary>
        /// The string fields are set to empty strings, never null, by Init and by every flag reset.
        /// </summary>
        protected string m_Marcas;
        protected bool m_IsValidIdContainer;

        protected string m_IdContainer;
        protected bool m_IsValidSello;

        protected string m_Sello;
        protected bool m_IsValidEmisorSello;

        protected string m_EmisorSello;

        /// <summary>
        /// Uses the element name TipoBultos, not the class name. Init runs after the name is set,
        /// so every flag starts false.
        /// </summary>
        public TipoBultosA()
        {
            _elementName = "TipoBultos";
            Init();
        }

        /// <summary>
        /// The overload Clone calls, so a copy keeps whatever element name the source was built
        /// with.
        /// </summary>
        public TipoBultosA(string elementName)
        {
            _elementName = elementName;
            Init();
        }

        /// <summary>
        /// Both constructors call this. It writes defaults straight into the fields, bypassing
        /// CheckElementRestriction, and lowers all six flags so that every getter throws until its
        /// setter runs.
        /// </summary>
        protected override void Init()
        {
            Registration.iRegistrationIndicator = 0;
            m_CodTpoBultos = 0L;
            m_IsValidCodTpoBultos = false;
            m_CantBultos = 0L;
            m_IsValidCantBultos = false;
            m_Marcas = "";
            m_IsValidMarcas = false;
            m_IdContainer = "";
            m_IsValidIdContainer = false;
            m_Sello = "";
            m_IsValidSello = false;
            m_EmisorSello = "";
            m_IsValidEmisorSello = false;
        }

        /// <summary>
        /// The new object has passed through Init before each pair is copied over it. A field
        /// missing from this list would read as its default in the copy.
        /// </summary>
        public override object Clone()
        {
            TipoBultosA p = new TipoBultosA(_elementName);
            p.m_CodTpoBultos = m_CodTpoBultos;
            p.m_IsValidCodTpoBultos = m_IsValidCodTpoBultos;
            p.m_CantBultos = m_CantBultos;
            p.m_IsValidCantBultos = m_IsValidCantBultos;
            p.m_Marcas = m_Marcas;
            p.m_IsValidMarcas = m_IsValidMarcas;
            p.m_IdContainer = m_IdContainer;
            p.m_IsValidIdContainer = m_IsValidIdContainer;
            p.m_Sello = m_Sello;
            p.m_IsValidSello = m_IsValidSello;
            p.m_EmisorSello = m_EmisorSello;
            p.m_IsValidEmisorSello = m_IsValidEmisorSello;
            return p;
        }

        /// <summary>
        /// Kept equal to Namespace below and to the namespace in the class attribute.
        /// </summary>
        protected override string TargetNamespace
        {
            get {return "http://www.sii.cl/SiiDte";}
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CodTpoBultos", "http://www.sii.cl/SiiDte", "IsValidCodTpoBultos", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.MinExcl_1, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public LiquidTechnologies.Runtime.Net20.BigInteger CodTpoBultos
        {
            get
            {
                // Guards against reading the zero Init stored: without a prior set, the read
                // throws LtInvalidStateException.
                if (!m_IsValidCodTpoBultos)
                    throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CodTpoBultos is not valid. Set CodTpoBultosValid = true");
                return m_CodTpoBultos;
            }

            set
            {
                // The restriction call comes first, so if it throws, neither m_CodTpoBultos nor
                // its flag is touched. The index runs 0 to 5 across the six element properties in
                // declaration order; this one is 0.
                CheckElementRestriction(0, value);
                m_IsValidCodTpoBultos = true;
                m_CodTpoBultos = value;
            }
        }

        public bool IsValidCodTpoBultos
        {
            get
            {
                return m_IsValidCodTpoBultos;
            }

            set
            {
                // Nothing happens when the requested state equals the current one. Otherwise the
                // value is reset to zero directly in the field, with no check and no flag change,
                // and the next line sets the flag to the requested state. Example: true
                // with 12, set false: 0 stored, flag false.
                if (value != m_IsValidCodTpoBultos)
                {
                    m_CodTpoBultos = 0L;
                    m_IsValidCodTpoBultos = value;
                }
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CantBultos", "http://www.sii.cl/SiiDte", "IsValidCantBultos", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.MinExcl_1, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public LiquidTechnologies.Runtime.Net20.BigInteger CantBultos
        {
            get
            {
                if (!m_IsValidCantBultos)
                    throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CantBultos is not valid. Set CantBultosValid = true");
                return m_CantBultos;
            }

            set
            {
                // Index 1. Unlike the text properties, numbers are stored as given once the check
                // passes.
                CheckElementRestriction(1, value);
                m_IsValidCantBultos = true;
                m_CantBultos = value;
            }
        }

        public bool IsValidCantBultos
        {
            get
            {
                return m_IsValidCantBultos;
            }

            set
            {
                if (value != m_IsValidCantBultos)
                {
                    // Resets the field directly, so the zero skips the index 1 check before the
                    // flag changes.
                    m_CantBultos = 0L;
                    m_IsValidCantBultos = value;
                }
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Marcas", "http://www.sii.cl/SiiDte", "IsValidMarcas", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.TxtFixed, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "255", "", "", "", "", "-1")]
        public string Marcas
        {
            get
            {
                if (!m_IsValidMarcas)
                    throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Marcas is not valid. Set MarcasValid = true");
                return m_Marcas;
            }

            set
            {
                // The check sees the raw string; WhitespaceUtils.Preserve runs only after the
                // check, and its result is what gets stored.
                CheckElementRestriction(2, value);
                value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
                m_IsValidMarcas = true;
                m_Marcas = value;
            }
        }

        public bool IsValidMarcas
        {
            get
            {
                return m_IsValidMarcas;
            }

            set
            {
                if (value != m_IsValidMarcas)
                {
                    // The empty string goes through the Marcas setter, and so through the index 2
                    // check, before the flag is set.
                    Marcas = "";
                    m_IsValidMarcas = value;
                }
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("IdContainer", "http://www.sii.cl/SiiDte", "IsValidIdContainer", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.TxtFixed, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "25", "", "", "", "", "-1")]
        public string IdContainer
        {
            get
            {
                if (!m_IsValidIdContainer)
                    throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IdContainer is not valid. Set IdContainerValid = true");
                return m_IdContainer;
            }

            set
            {
                // Index 3, with the same check, whitespace, flag and store sequence as Marcas.
                CheckElementRestriction(3, value);
                value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
                m_IsValidIdContainer = true;
                m_IdContainer = value;
            }
        }

        public bool IsValidIdContainer
        {
            get
            {
                return m_IsValidIdContainer;
            }

            set
            {
                if (value != m_IsValidIdContainer)
                {
                    IdContainer = "";
                    m_IsValidIdContainer = value;
                }
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Sello", "http://www.sii.cl/SiiDte", "IsValidSello", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.TxtFixed, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
        public string Sello
        {
            get
            {
                if (!m_IsValidSello)
                    throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Sello is not valid. Set SelloValid = true");
                return m_Sello;
            }

            set
            {
                // Index 4; if the check throws, the previous seal text and its flag stay in place.
                CheckElementRestriction(4, value);
                value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
                m_IsValidSello = true;
                m_Sello = value;
            }
        }

        public bool IsValidSello
        {
            get
            {
                return m_IsValidSello;
            }

            set
            {
                if (value != m_IsValidSello)
                {
                    Sello = "";
                    m_IsValidSello = value;
                }
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("EmisorSello", "http://www.sii.cl/SiiDte", "IsValidEmisorSello", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.TxtFixed, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "70", "", "", "", "", "-1")]
        public string EmisorSello
        {
            get
            {
                if (!m_IsValidEmisorSello)
                    throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property EmisorSello is not valid. Set EmisorSelloValid = true");
                return m_EmisorSello;
            }

            set
            {
                // Index 5 closes the sequence of element properties.
                CheckElementRestriction(5, value);
                value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
                m_IsValidEmisorSello = true;
                m_EmisorSello = value;
            }
        }

        public bool IsValidEmisorSello
        {
            get
            {
                return m_IsValidEmisorSello;
            }

            set
            {
                // Switching off stores an empty string. If the flag is switched back on without a
                // setter call, the getter then returns "" rather than the issuer held before.
                if (value != m_IsValidEmisorSello)
                {
                    EmisorSello = "";
                    m_IsValidEmisorSello = value;
                }
            }
        }

        public override string Namespace
        {
            get {return "http://www.sii.cl/SiiDte";}
        }

        /// <summary>
        /// Hands back this very instance typed as XmlObjectBase, with no wrapper or copy.
        /// </summary>
        public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
        {
            return this;
        }
    }
}
