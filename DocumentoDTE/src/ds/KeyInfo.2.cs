/*
 * Holds the key information for an XML Signature element: a KeyValue and an X509Data child in the
 * xmldsig namespace, written in that order. Init creates both children, so a new instance has both
 * present. The setters refuse null and rename the assigned object to match its tag. Clone copies
 * each child so that the copy shares no objects with the source.
 */
namespace DocumentoDTE.ds
{
    public class KeyInfo : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {
        #region Protected Members
        protected DocumentoDTE.ds.KeyValue m_KeyValue;
        protected DocumentoDTE.ds.X509Data m_X509Data;
        #endregion

        #region Public Constructors
        public KeyInfo() 
        {
            _elementName = "KeyInfo";
            Init();
        }

        public KeyInfo(string elementName)
        {
            _elementName = elementName;
            Init();
        }
        #endregion

        #region Protected Methods
        /// <summary>
        /// Runs after the constructor sets _elementName, which Init does not change.
        /// </summary>
        protected override void Init()
        {
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            this.m_KeyValue = new DocumentoDTE.ds.KeyValue("KeyValue");
            this.m_X509Data = new DocumentoDTE.ds.X509Data("X509Data");
        }
        #endregion

        #region ICloneable Members
        public override object Clone()
        {
            DocumentoDTE.ds.KeyInfo m = new DocumentoDTE.ds.KeyInfo(this._elementName);
            // Cleared before cloning so that a missing child in the source stays missing in the
            // copy instead of keeping the default object from Init.
            m.m_KeyValue = null;
            if(m_KeyValue != null)
            {
                m.m_KeyValue = (DocumentoDTE.ds.KeyValue)m_KeyValue.Clone();
            }

            m.m_X509Data = null;
            if(m_X509Data != null)
            {
                m.m_X509Data = (DocumentoDTE.ds.X509Data)m_X509Data.Clone();
            }
            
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

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMndAttribute("KeyValue", "http://www.w3.org/2000/09/xmldsig#", DocumentoDTE.ds.KeyValue.XmlElementType.ELEMENT, typeof(DocumentoDTE.ds.KeyValue), false)]
        public DocumentoDTE.ds.KeyValue KeyValue
        {
            get
            {
                return m_KeyValue;
            }
            set
            {
                // Null is rejected here, so this property cannot be emptied; the later null test
                // only keeps SetElementName from running on null.
                Throw_IfPropertyIsNull(value, "KeyValue");
                
                if(value != null)
                {
                    // Renaming makes an object built under another name serialise as KeyValue
                    // inside this element.
                    this.SetElementName(value, "KeyValue");
                }
                
                m_KeyValue = value;
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMndAttribute("X509Data", "http://www.w3.org/2000/09/xmldsig#", DocumentoDTE.ds.X509Data.XmlElementType.ELEMENT, typeof(DocumentoDTE.ds.X509Data), true)]
        public DocumentoDTE.ds.X509Data X509Data
        {
            get
            {
                return m_X509Data;
            }
            set
            {
                Throw_IfPropertyIsNull(value, "X509Data");
                
                if(value != null)
                {
                    this.SetElementName(value, "X509Data");
                }
                
                m_X509Data = value;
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
