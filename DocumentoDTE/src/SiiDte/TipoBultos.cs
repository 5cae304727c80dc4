/*
 * Holds the six optional values of one packages element, two whole numbers and four strings, each
 * beside a flag that records whether it has been set. Every setter hands the new value to
 * CheckElementRestriction first, and only then stores it and raises its flag. Every getter refuses
 * to answer while its flag is down. Flipping a flag through its IsValid property resets the value
 * to zero or an empty string. Init lowers all flags, and Clone copies each value and flag pair
 * into a fresh instance with the same element name.
 */
namespace DocumentoDTE.SiiDte
{
    using DocumentoDTE.EnvioDTE_v10Lib;

    [LiquidTechnologies.Runtime.Net20.XmlObjectInfo(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.XmlElementGroupTypeNone, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.XmlElementTypeElement, "TipoBultos", "http://www.sii.cl/SiiDte", true, false, default(LiquidTechnologies.Runtime.Net20.Conversions.ConversionType), null, false)]
    public class TipoBultos : XmlCommonBase
    {
        /// <summary>
        /// Flag for m_CodTpoBultos: while false, the CodTpoBultos getter throws, so whatever number
        /// is stored is never returned. Each value field below is paired in the same way with the
        /// flag declared just before it.
        /// </summary>
        protected bool m_IsValidCodTpoBultos;

        protected LiquidTechnologies.Runtime.Net20.BigInteger m_CodTpoBultos;
        protected bool m_IsValidCantBultos;

        /// <summary>
        /// Second whole-number value, paired with m_IsValidCantBultos; like m_CodTpoBultos it
        /// starts at zero with its flag down.
        /// </summary>
        protected LiquidTechnologies.Runtime.Net20.BigInteger m_CantBultos;
        protected bool m_IsValidMarcas;

        /// <summary>
        /// Text values start as empty strings rather than null, both in Init and after an IsValid
        /// reset.
        /// </summary>
        protected string m_Marcas;
        protected bool m_IsValidIdContainer;

        protected string m_IdContainer;
        protected bool m_IsValidSello;

        protected string m_Sello;
        protected bool m_IsValidEmisorSello;

        protected string m_EmisorSello;

        /// <summary>
        /// Binds the object to the element name TipoBultos. Init must run after _elementName is
        /// assigned, so every new instance starts with all six flags down.
        /// </summary>
        public TipoBultos()
        {
            _elementName = "TipoBultos";
            Init();
        }

        /// <summary>
        /// Lets the same shape be used under another element name. Clone uses this overload so the
        /// copy keeps the source's name.
        /// </summary>
        public TipoBultos(string elementName)
        {
            _elementName = elementName;
            Init();
        }

        /// <summary>
        /// Called by both constructors. It sets each value to its default and lowers its flag, so a
        /// fresh object reports every property as unset and every getter throws until a setter
        /// runs. Fields are assigned directly, so CheckElementRestriction never sees these
        /// defaults.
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
        /// The constructor already runs Init; every value and flag pair is then overwritten so the
        /// copy answers its getters exactly as this object does. A field added to the class and
        /// left out here falls back to its Init default in the copy.
        /// </summary>
        public override object Clone()
        {
            TipoBultos p = new TipoBultos(_elementName);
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
        /// Returns the same namespace string as the public Namespace property and the class
        /// attribute.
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
                // Reading before any assignment throws LtInvalidStateException instead of
                // returning the zero left by Init, so callers test IsValidCodTpoBultos first.
                if (!m_IsValidCodTpoBultos)
                    throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CodTpoBultos is not valid. Set CodTpoBultosValid = true");
                return m_CodTpoBultos;
            }

            set
            {
                // The check runs before the field and flag change, so a value rejected by an
                // exception leaves the earlier number and flag as they were. Index 0 is this
                // property's place among the six element properties; the others use 1 to 5 in
                // declaration order.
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
                // Only a change of state acts; assigning the current flag value keeps the stored
                // number. On a change, zero is written straight to the field, without the
                // CodTpoBultos setter's check, and the next line sets the requested state.
                // Example: flag true with value 7, then set false: value 0, flag false.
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
                // Index 1 follows CodTpoBultos. The number setters apply no whitespace step,
                // unlike the four text setters below.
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
                    // Same reset path as IsValidCodTpoBultos: the zero skips the index 1 check
                    // and is stored before the flag takes its new state.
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
                // The raw argument is checked first and only afterwards passed through
                // WhitespaceUtils.Preserve, so the stored text is the result of Preserve rather
                // than the argument as given.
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
                    // Because the reset goes through the setter, the empty string is also checked
                    // at index 2 before the flag takes the requested value.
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
                // Index 3; the order of check, whitespace step, flag and store matches Marcas.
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
                // Index 4; a rejected seal leaves the previous m_Sello and its flag unchanged.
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
                // Index 5, the last of the six element properties.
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
                // Turning the flag off leaves an empty string stored. If the flag is later turned
                // on without calling the setter, the getter returns empty text, not the earlier
                // issuer. Example: "X" stored, set false, then set true: EmisorSello reads "".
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
        /// Returns the object itself as its XmlObjectBase, so callers work on this same instance.
        /// </summary>
        public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
        {
            return this;
        }
    }
}
