/*
 * Holds the xmldsig KeyValue choice, which carries at most one child: an RSAKeyValue or a
 * DSAKeyValue. Each setter first calls ClearChoice, which drops both children and records the
 * chosen element's name. It then stores the new child by reference under its fixed element name.
 * Init starts with neither child and an empty selection, and ChoiceSelectedElement reports the
 * chosen name. Clone deep-copies whichever child is present and keeps the selection.
 */
namespace DocumentoDTE.ds
{
    [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.Choice, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, "KeyValue", "http://www.w3.org/2000/09/xmldsig#", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null, false)]
    public class KeyValue : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {
        #region Protected Members
        protected DocumentoDTE.ds.RSAKeyValue m_RSAKeyValue;
        protected DocumentoDTE.ds.DSAKeyValue m_DSAKeyValue;
        /// <summary>
        /// Name of the chosen child, or empty when none is chosen. It stays in step with the two
        /// fields only through the setters, ClearChoice and Clone.
        /// </summary>
        protected string _validElement;
        #endregion

        #region Public Constructors
        public KeyValue() 
        {
            _elementName = "KeyValue";
            Init();
        }

        public KeyValue(string elementName)
        {
            _elementName = elementName;
            Init();
        }
        #endregion

        #region Protected Methods
        protected override void Init()
        {
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            this.m_RSAKeyValue = null;
            this.m_DSAKeyValue = null;
            this._validElement = "";
        }

        /// <summary>
        /// Resets both children before a setter stores one, so the choice never holds both. The
        /// selection becomes selectedElement exactly as passed.
        /// </summary>
        protected void ClearChoice(string selectedElement)
        {
            this.m_RSAKeyValue = null;
            this.m_DSAKeyValue = null;
            this._validElement = selectedElement;
        }
        #endregion

        #region ICloneable Members
        public override object Clone()
        {
            DocumentoDTE.ds.KeyValue m = new DocumentoDTE.ds.KeyValue(this._elementName);
            m.m_RSAKeyValue = null;
            if(m_RSAKeyValue != null)
            {
                m.m_RSAKeyValue = (DocumentoDTE.ds.RSAKeyValue)m_RSAKeyValue.Clone();
            }

            m.m_DSAKeyValue = null;
            if(m_DSAKeyValue != null)
            {
                m.m_DSAKeyValue = (DocumentoDTE.ds.DSAKeyValue)m_DSAKeyValue.Clone();
            }

            // Copied as it is, so the clone's selection names the same child that was deep-copied
            // above.
            m._validElement = _validElement;
            return m;
        }
        #endregion

        #region Properties
        protected override string TargetNamespace
        {
            get
            {
                return "http://www.w3.org/2000/09/xmldsig#";
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoChoiceClsOptAttribute("RSAKeyValue", "http://www.w3.org/2000/09/xmldsig#", DocumentoDTE.ds.RSAKeyValue.XmlElementType.Element, typeof(DocumentoDTE.ds.RSAKeyValue))]
        public DocumentoDTE.ds.RSAKeyValue RSAKeyValue
        {
            get
            {
                return m_RSAKeyValue;
            }
            set
            {
                // Runs before storing, so assigning an RSAKeyValue discards any DSAKeyValue, and
                // assigning null empties both children and the selection. For example, after
                // DSAKeyValue = d, setting RSAKeyValue = r leaves DSAKeyValue null and
                // ChoiceSelectedElement returning "RSAKeyValue".
                this.ClearChoice( (value == null) ? "" : "RSAKeyValue");
                
                if(value == null)
                {
                    m_RSAKeyValue = null;
                }
                else
                {
                    // Stamps the object with the element name RSAKeyValue, whatever name it was
                    // built with.
                    this.SetElementName(value, "RSAKeyValue");
                    m_RSAKeyValue = value;
                }
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoChoiceClsOptAttribute("DSAKeyValue", "http://www.w3.org/2000/09/xmldsig#", DocumentoDTE.ds.DSAKeyValue.XmlElementType.Element, typeof(DocumentoDTE.ds.DSAKeyValue))]
        public DocumentoDTE.ds.DSAKeyValue DSAKeyValue
        {
            get
            {
                return m_DSAKeyValue;
            }
            set
            {
                // Mirrors the RSAKeyValue setter, so assigning here discards any RSAKeyValue, and
                // null clears both children.
                this.ClearChoice( (value == null) ? "" : "DSAKeyValue");
                
                if(value == null)
                {
                    m_DSAKeyValue = null;
                }
                else
                {
                    this.SetElementName(value, "DSAKeyValue");
                    m_DSAKeyValue = value;
                }
            }
        }

        public string ChoiceSelectedElement
        {
            get
            {
                // Returns "" after Init, or after either setter received null.
                return this._validElement;
            }
        }

        public override string Namespace
        {
            get
            {
                return "http://www.w3.org/2000/09/xmldsig#" ;
            }
        }

        public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
        {
            return this;
        }
        
        #endregion
    }
}
