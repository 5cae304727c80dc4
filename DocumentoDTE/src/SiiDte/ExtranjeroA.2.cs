using System;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;

namespace DocumentoDTE.SiiDte
{
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.None, "Extranjero", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
    public class ExtranjeroA : XmlCommonBase
    {
        protected bool m_IsValidNumId;
        protected string m_NumId;
        protected bool m_IsValidNacionalidad;
        protected string m_Nacionalidad;
        protected bool m_IsValidIdAdicRecep;
        protected string m_IdAdicRecep;

        /// <summary>
        /// The parameterless form uses "Extranjero" as the element name. Both constructors end in
        /// Init, which sets all six fields.
        /// </summary>
        public ExtranjeroA()
        {
           
            _elementName = "Extranjero";
            Init();
        }

        public ExtranjeroA(string elementName)
        {
            _elementName = elementName;
            Init();
        }

        protected override void Init()
        {
            // Init assigns this static on Registration every time an instance is built, whichever
            // constructor runs, including the one inside Clone.
            Registration.iRegistrationIndicator = 0;
            
            // All three elements start absent. On a new instance, reading NumId, Nacionalidad or
            // IdAdicRecep throws until a value is set or the flag is raised.
            m_NumId = "";
            m_IsValidNumId = false;
            
            m_Nacionalidad = "";
            m_IsValidNacionalidad = false;
            
            m_IdAdicRecep = "";
            m_IsValidIdAdicRecep = false;
        }

        public override object Clone() 
        {
            // The copy comes from the name constructor, so Init has run and the assignments below
            // overwrite its defaults. Fields are written without the setters, so no restriction
            // check sees the copied strings.
            ExtranjeroA tmp = new ExtranjeroA(_elementName);
            /// Primitive types members

            tmp.m_NumId = m_NumId;
            tmp.m_IsValidNumId = m_IsValidNumId;
            
            tmp.m_Nacionalidad = m_Nacionalidad;
            tmp.m_IsValidNacionalidad = m_IsValidNacionalidad;
            
            tmp.m_IdAdicRecep = m_IdAdicRecep;
            tmp.m_IsValidIdAdicRecep = m_IsValidIdAdicRecep;
      
      
            return tmp;
        }
    
    
        protected override string TargetNamespace 
        {
            get {return "http://www.sii.cl/SiiDte";}
        }
  
        [ElementInfoSeqPrimOpt("NumId", "http://www.sii.cl/SiiDte", "IsValidNumId", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.WsPreserve, "", "1", "20" , "", "", "","", "-1")]
        public string NumId
        {
            get 
            {
                if (!m_IsValidNumId)
                {
                    throw new LtInvalidStateException("The Property NumId is not valid. Set NumIdValid = true");
                }
                return  m_NumId; 
            }
            set 
            { 
                // Index 0 matches NumId's place as the first element. The check sees the raw
                // value, and the flag is raised only after the check and Preserve have run, so a
                // throw from the check leaves both flag and string unchanged.
                CheckElementRestriction(0, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidNumId = true; m_NumId = value; 
            }
        }

    
        public bool IsValidNumId
        {
            get { return m_IsValidNumId; }
            set 
            {
                // Only a change acts. The string is emptied in the field, bypassing the NumId
                // setter and its check, and then the flag takes the new value. Example:
                // IsValidNumId = true on a new instance makes NumId return "". Setting true again
                // keeps whatever string is stored.
                if (value != m_IsValidNumId) 
                {
                    m_NumId = "";
                    m_IsValidNumId = value;
                }
          
            }
        }
    
        [ElementInfoSeqPrimOpt("Nacionalidad", "http://www.sii.cl/SiiDte", "IsValidNacionalidad", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.WsPreserve, "", "1", "3" , "", "", "","", "-1")]
        public string Nacionalidad
        {
            get 
            {
                if (!m_IsValidNacionalidad)
                {
                    throw new LtInvalidStateException("The Property Nacionalidad is not valid. Set NacionalidadValid = true");
                }
                return  m_Nacionalidad; 
            }
            set 
            { 
                // Index 1, the second element. The attribute's figures here are 1 and 3, against 1
                // and 20 for the other two strings.
                CheckElementRestriction(1, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidNacionalidad = true; m_Nacionalidad = value; 
            }
        }

    
        public bool IsValidNacionalidad
        {
            get { return m_IsValidNacionalidad; }
            set 
            {
                if (value != m_IsValidNacionalidad) 
                {
                    m_Nacionalidad = "";
                    m_IsValidNacionalidad = value;
                }
          
            }
        }
    
        [ElementInfoSeqPrimOpt("IdAdicRecep", "http://www.sii.cl/SiiDte", "IsValidIdAdicRecep", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.WsPreserve, "", "1", "20" , "", "", "","", "-1")]
        public string IdAdicRecep
        {
            get 
            {
                if (!m_IsValidIdAdicRecep)
                {
                    throw new LtInvalidStateException("The Property IdAdicRecep is not valid. Set IdAdicRecepValid = true");
                }
                return  m_IdAdicRecep; 
            }
            set 
            { 
                // Index 2, the third element. IdAdicRecep carries the same attribute figures as
                // NumId.
                CheckElementRestriction(2, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidIdAdicRecep = true; m_IdAdicRecep = value; 
            }
        }

    
        public bool IsValidIdAdicRecep
        {
            get { return m_IsValidIdAdicRecep; }
            set 
            {
                // Same reset as IsValidNumId, writing the IdAdicRecep field directly.
                if (value != m_IsValidIdAdicRecep) 
                {
                    m_IdAdicRecep = "";
                    m_IsValidIdAdicRecep = value;
                }
          
            }
        }
    
    



  
        /// <summary>
        /// Returns the same namespace string as TargetNamespace.
        /// </summary>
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
