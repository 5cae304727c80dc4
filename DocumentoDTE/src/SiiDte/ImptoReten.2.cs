/*
 * Holds one retained-tax entry for the ImptoReten element in the SiiDte namespace: a mandatory
 * type code, an optional decimal rate and a mandatory whole-number amount. Both constructors call
 * Init, so a new object has type n14, an amount of 0 and no rate. The rate is guarded by
 * m_IsValidTasaImp. Assigning TasaImp raises the flag, reading TasaImp while the flag is false
 * throws, and changing the flag through IsValidTasaImp zeroes the stored rate. The rate and amount
 * setters pass their sequence position and value to CheckElementRestriction before storing.
 */
namespace DocumentoDTE.SiiDte
{
    [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.SEQUENCE, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.ELEMENT, "ImptoReten", "http://www.sii.cl/SiiDte", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.NONE, null, false)]
    public class ImptoReten : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {
        #region Protected Members
        /// <summary>
        /// Starts as n14 from Init. The TipoImp attribute names the Enumerations methods
        /// ImpAdicDTETypeFromString and ImpAdicDTETypeToString for this value.
        /// </summary>
        protected Enumerations.ImpAdicDTEType m_TipoImp;
        /// <summary>
        /// Presence flag for the optional rate, named in the TasaImp attribute as that element's
        /// valid flag.
        /// </summary>
        protected bool m_IsValidTasaImp;
        protected decimal m_TasaImp;
        protected LiquidTechnologies.Runtime.Net20.BigInteger m_MontoImp;
        #endregion

        #region Public Constructors
        public ImptoReten() 
        {
            _elementName = "ImptoReten";
            // Init runs after _elementName is assigned and resets all four fields, including the
            // flag to false.
            Init();
        }

        public ImptoReten(string elementName)
        {
            _elementName = elementName;
            Init();
        }
        #endregion

        #region Protected Methods
        protected override void Init()
        {
            // Writes a static Registration field each time any instance is initialised.
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            this.m_TipoImp = DocumentoDTE.SiiDte.Enumerations.ImpAdicDTEType.n14;
            this.m_TasaImp = 0;
            this.m_IsValidTasaImp = false;
            this.m_MontoImp = 0;
        }
        #endregion

        #region ICloneable Members
        public override object Clone()
        {
            // The copy keeps this instance's element name. The assignments below replace the
            // defaults that Init set in that constructor. The flag is copied along with the rate,
            // so an absent rate stays absent.
            DocumentoDTE.SiiDte.ImptoReten m = new DocumentoDTE.SiiDte.ImptoReten(this._elementName);
            m.m_TipoImp = m_TipoImp;
            m.m_TasaImp = m_TasaImp;
            m.m_IsValidTasaImp = m_IsValidTasaImp;
            m.m_MontoImp = m_MontoImp;
            return m;
        }
        #endregion

        #region Properties
        protected override string TargetNamespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumMndAttribute("TipoImp", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "ImpAdicDTETypeFromString", "ImpAdicDTETypeToString")]
        public Enumerations.ImpAdicDTEType TipoImp
        {
            get
            {
                return m_TipoImp;
            }
            set
            {
                m_TipoImp = value;
            }
        }

        /// <summary>
        /// The attribute lists 0.01 and 100.00 as the value limits for the rate and points to
        /// IsValidTasaImp as its flag.
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("TasaImp", "http://www.sii.cl/SiiDte", "IsValidTasaImp", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.DECIMAL, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.COLLAPSE, "", "-1", "-1", "0.01", "100.00", "", "", "-1")]
        public decimal TasaImp
        {
            get
            {
                // Example: right after new ImptoReten(), reading TasaImp throws here. After
                // TasaImp = 5.5m is accepted, it returns 5.5.
                if (m_IsValidTasaImp == false)
                {
                    throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TasaImp is not valid. Set TasaImpValid = true");
                }
                
                return m_TasaImp;
            }
            set 
            {
                // Position 1 follows TipoImp at position 0. The check comes before both writes, so
                // if it throws, the flag and the old rate are left unchanged.
                this.CheckElementRestriction(1, value);
                m_IsValidTasaImp = true;
                m_TasaImp = value; 
            }
        }

        public bool IsValidTasaImp
        {
            get
            {
                return m_IsValidTasaImp;
            }
            set
            {
                // Only a real change of state acts. Setting true on an absent rate gives a valid
                // rate of 0 that never went through CheckElementRestriction, and setting false
                // clears the rate to 0.
                if(value != m_IsValidTasaImp)
                {
                    this.m_TasaImp = 0;
                    m_IsValidTasaImp = value;
                }
            }
        }

        /// <summary>
        /// Mandatory integer amount; the attribute lists 1 as its minimum inclusive value.
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("MontoImp", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.INTEGER, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.COLLAPSE, "", "-1", "-1", "1", "", "", "", "-1")]
        public LiquidTechnologies.Runtime.Net20.BigInteger MontoImp
        {
            get
            {
                return m_MontoImp;
            }
            set 
            {
                // Position 2 in the sequence; the check runs before the field is written.
                this.CheckElementRestriction(2, value);
                m_MontoImp = value; 
            }
        }

        public override string Namespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte" ;
            }
        }

        /// <summary>
        /// Gives the runtime this same object as its XmlObjectBase.
        /// </summary>
        public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
        {
            return this;
        }
        
        #endregion
    }
}
