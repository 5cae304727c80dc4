/*
 * Models a tax entry in another currency as an element of the SiiDte namespace, made of a
 * mandatory ImpAdicDTEType code, an optional decimal rate and a mandatory decimal amount.
 * Attributes on each property give the serializer the element name, conversion, whitespace rule
 * and listed bounds: 0.01 to 999.99 for the rate and 0.0001 to 99999999999999.9999 for the amount.
 * A separate flag records whether the rate is present. The rate setter raises the flag, the flag
 * setter zeroes the rate whenever it changes the flag, and the rate getter refuses to answer while
 * the flag is down.
 */
namespace DocumentoDTE.SiiDte
{
    [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.SEQUENCE, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.ELEMENT, "ImpRetOtrMnda", "http://www.sii.cl/SiiDte", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.NONE, null, false)]
    public class ImpRetOtrMnda : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {
        #region Protected Members
        protected Enumerations.ImpAdicDTEType m_TipoImpOtrMnda;
        /// <summary>
        /// The presence flag for the rate. Clone copies it, so a copy reports the same presence as
        /// its source.
        /// </summary>
        protected bool m_IsValidTasaImpOtrMnda;
        protected decimal m_TasaImpOtrMnda;
        protected decimal m_VlrImpOtrMnda;
        #endregion

        #region Public Constructors
        public ImpRetOtrMnda() 
        {
            _elementName = "ImpRetOtrMnda";
            Init();
        }

        /// <summary>
        /// The name is stored before Init runs, and Init does not touch _elementName, so the given
        /// name survives initialization.
        /// </summary>
        public ImpRetOtrMnda(string elementName)
        {
            _elementName = elementName;
            Init();
        }
        #endregion

        #region Protected Methods
        protected override void Init()
        {
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            // A fresh object therefore already holds a type code, and there is no presence flag
            // for it.
            this.m_TipoImpOtrMnda = DocumentoDTE.SiiDte.Enumerations.ImpAdicDTEType.n14;
            this.m_TasaImpOtrMnda = 0;
            this.m_IsValidTasaImpOtrMnda = false;
            this.m_VlrImpOtrMnda = 0;
        }
        #endregion

        #region ICloneable Members
        public override object Clone()
        {
            DocumentoDTE.SiiDte.ImpRetOtrMnda m = new DocumentoDTE.SiiDte.ImpRetOtrMnda(this._elementName);
            // Clone writes fields directly, so no restriction check runs and the rate is copied
            // even while its flag is down.
            m.m_TipoImpOtrMnda = m_TipoImpOtrMnda;
            m.m_TasaImpOtrMnda = m_TasaImpOtrMnda;
            m.m_IsValidTasaImpOtrMnda = m_IsValidTasaImpOtrMnda;
            m.m_VlrImpOtrMnda = m_VlrImpOtrMnda;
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

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumMndAttribute("TipoImpOtrMnda", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "ImpAdicDTETypeFromString", "ImpAdicDTETypeToString")]
        public Enumerations.ImpAdicDTEType TipoImpOtrMnda
        {
            get
            {
                return m_TipoImpOtrMnda;
            }
            set
            {
                m_TipoImpOtrMnda = value;
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("TasaImpOtrMnda", "http://www.sii.cl/SiiDte", "IsValidTasaImpOtrMnda", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.DECIMAL, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.COLLAPSE, "", "-1", "-1", "0.01", "999.99", "", "", "-1")]
        public decimal TasaImpOtrMnda
        {
            get
            {
                if (m_IsValidTasaImpOtrMnda == false)
                {
                    throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TasaImpOtrMnda is not valid. Set TasaImpOtrMndaValid = true");
                }
                
                return m_TasaImpOtrMnda;
            }
            set 
            {
                // Sequence index 1 follows the type code. The check runs first, so a rejected
                // value leaves both the flag and the old rate as they were.
                this.CheckElementRestriction(1, value);
                m_IsValidTasaImpOtrMnda = true;
                m_TasaImpOtrMnda = value; 
            }
        }

        public bool IsValidTasaImpOtrMnda
        {
            get
            {
                return m_IsValidTasaImpOtrMnda;
            }
            set
            {
                // Example: after TasaImpOtrMnda = 19.5, setting this to false stores 0 and drops
                // the flag, so the getter throws. Setting it back to true then gives a readable
                // rate of 0, not 19.5.
                if(value != m_IsValidTasaImpOtrMnda)
                {
                    this.m_TasaImpOtrMnda = 0;
                    m_IsValidTasaImpOtrMnda = value;
                }
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("VlrImpOtrMnda", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.DECIMAL, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.COLLAPSE, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
        public decimal VlrImpOtrMnda
        {
            get
            {
                return m_VlrImpOtrMnda;
            }
            set 
            {
                // Index 2 is the amount's place in the sequence. With no flag, an object whose
                // amount was never assigned still holds the zero from Init.
                this.CheckElementRestriction(2, value);
                m_VlrImpOtrMnda = value; 
            }
        }

        public override string Namespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte" ;
            }
        }

        public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
        {
            return this;
        }
        
        #endregion
    }
}
