/*
 * Maps an XML element named FRMA in the SiiDte namespace. Its text content is converted as Base64
 * binary and held in PrimitiveValue, and it carries an algoritmo attribute that is fixed to one
 * value. Both constructors set the element name and then call Init, which resets the attribute to
 * SHA1withRSA and the content to BinaryData.Empty. Clone and the attribute metadata work from that
 * same state.
 */
using System;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;

namespace DocumentoDTE.SiiDte
{
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.None, "FRMA", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.Base64Binary, null, false)]
    public class FRMA : XmlCommonBase
    {
        protected string m_Algoritmo;
        protected BinaryData _primitiveValue;

        public FRMA()
        {
           
            _elementName = "FRMA";
            Init();
        }

        /// <summary>
        /// Lets the same mapping be read or written under a different element name; Init still
        /// applies the same defaults.
        /// </summary>
        public FRMA(string elementName)
        {
            _elementName = elementName;
            Init();
        }

        protected override void Init()
        {
            Registration.iRegistrationIndicator = 0;
            
            m_Algoritmo = Conversions.stringFromString("SHA1withRSA", WhitespaceUtils.WhitespaceRule.WsCollapse);
            _primitiveValue = BinaryData.Empty;
        }

        public override object Clone() 
        {
            // The copy is built through the elementName constructor, so it keeps this object's
            // element name. The PrimitiveValue object is assigned across as is, not cloned.
            FRMA tmp = new FRMA(_elementName);
            tmp.m_Algoritmo = m_Algoritmo;  
            tmp._primitiveValue = _primitiveValue;
            return tmp;
        }
    
    
        
  
        protected override string TargetNamespace
        {
           get {return "http://www.sii.cl/SiiDte";}
        }
  
        [AttributeInfoPrimitive("algoritmo", "", Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.WsPreserve, null, "", "-1", "-1", "", "", "", "", "-1")]
        public string Algoritmo
        {
            get {return  m_Algoritmo; }
            set 
            {
                // The setter never stores anything. Assigning "SHA1withRSA" is accepted silently,
                // while any other value, such as "RSA", throws, so the attribute keeps the value
                // Init gave it.
                if(m_Algoritmo != value) { throw new LtInvalidStateException("The Property algoritmo is marked as read only and may only have the value '" + m_Algoritmo.ToString() + "'");}
            }
        }
  
  
        public BinaryData PrimitiveValue
        {
            get { return _primitiveValue;}
            set { _primitiveValue = value; }
        }

  
        public override string Namespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }

        public override XmlObjectBase GetBase() { return this; }



    }
} 
