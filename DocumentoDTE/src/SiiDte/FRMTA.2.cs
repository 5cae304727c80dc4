/*
 * Maps an XML element that, like FRMT, is written under the name FRMT in the SiiDte namespace. Its
 * text content is converted as Base64 binary into PrimitiveValue, and its algoritmo attribute is
 * held as an FRMTA_Algoritmo value. The constructors name the element and then call Init, which
 * sets SHA1withRSA and empty content.
 */
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;

namespace DocumentoDTE.SiiDte
{
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.None, "FRMT", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.Base64Binary, null, false)]
    public class FRMTA : XmlCommonBase
    {
        protected DocumentoDTE.EnvioDTE_v10Lib.Enumerations.FRMTA_Algoritmo m_Algoritmo;
        protected BinaryData _primitiveValue;

        public FRMTA()
        {
           
            _elementName = "FRMT";
            Init();
        }

        /// <summary>
        /// Gives the element a custom name; the defaults from Init follow.
        /// </summary>
        public FRMTA(string elementName)
        {
            _elementName = elementName;
            Init();
        }

        protected override void Init()
        {
            Registration.iRegistrationIndicator = 0;
            
            m_Algoritmo = Enumerations.FRMTA_Algoritmo.SHA1withRSA;
            _primitiveValue = BinaryData.Empty;
        }

        public override object Clone() 
        {
            // The copy keeps this element name and algorithm. It receives the same PrimitiveValue
            // object, not a clone of it.
            FRMTA tmp = new FRMTA(_elementName);
            tmp.m_Algoritmo = m_Algoritmo;  
            tmp._primitiveValue = _primitiveValue;
            return tmp;
        }
    
    
        
  
        protected override string TargetNamespace
        {
           get {return "http://www.sii.cl/SiiDte";}
        }
  
        /// <summary>
        /// The attribute text is turned into an enumeration value and back by the FRMTA-specific
        /// methods of Enumerations that are named here. The setter accepts any member.
        /// </summary>
        [AttributeInfoEnum("algoritmo", "", typeof(DocumentoDTE.EnvioDTE_v10Lib.Enumerations), "FRMTA_AlgoritmoFromString", "FRMTA_AlgoritmoToString", null)]
        public DocumentoDTE.EnvioDTE_v10Lib.Enumerations.FRMTA_Algoritmo Algoritmo
        {
            get {return m_Algoritmo; }
            set { m_Algoritmo = value; }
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
