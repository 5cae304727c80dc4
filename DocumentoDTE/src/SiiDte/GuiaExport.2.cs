/*
 * Holds three optional elements named "GuiaExport" by default: an enumerated code, a BigInteger
 * and a date, each beside a flag that marks it present. Getters throw LtInvalidStateException
 * while the flag is false. Setters store the value and raise the flag, and the integer and date
 * are first passed to CheckElementRestriction with indexes 1 and 2. The IsValid setters act only
 * when the flag changes, resetting the value to its Init default before taking the new flag. Clone
 * copies the enum and integer directly and clones the date.
 */
using System;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;

namespace DocumentoDTE.SiiDte
{
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.None, "GuiaExport", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
    public class GuiaExport : XmlCommonBase
    {
        protected Enumerations.GuiaExport_CdgTraslado m_CdgTraslado;
        protected bool m_IsValidCdgTraslado;
        protected bool m_IsValidFolioAut;
        protected BigInteger m_FolioAut;
        protected bool m_IsValidFchAut;
        protected XmlDateTime m_FchAut;

        public GuiaExport()
        {
           
            _elementName = "GuiaExport";
            Init();
        }

        public GuiaExport(string elementName)
        {
            _elementName = elementName;
            Init();
        }

        protected override void Init()
        {
            Registration.iRegistrationIndicator = 0;
            
            // These defaults are the same ones the IsValid setters restore: n1, zero and an empty
            // date, each flagged absent.
            m_CdgTraslado = Enumerations.GuiaExport_CdgTraslado.n1;
            m_IsValidCdgTraslado = false;
            
            m_FolioAut = (BigInteger)0;
            m_IsValidFolioAut = false;
            
            // This date is created with DateType.Xs_date. The setter keeps the held object's type,
            // and the reset creates another Xs_date object, so the type never changes for an
            // instance.
            m_FchAut = new XmlDateTime(XmlDateTime.DateType.Xs_date);
            m_IsValidFchAut = false;
        }

        public override object Clone() 
        {
            GuiaExport tmp = new GuiaExport(_elementName);
            /// Primitive types members
            tmp.m_CdgTraslado = m_CdgTraslado;
            tmp.m_IsValidCdgTraslado = m_IsValidCdgTraslado;

            tmp.m_FolioAut = m_FolioAut;
            tmp.m_IsValidFolioAut = m_IsValidFolioAut;
            
            // The date is cloned because setters write into the held XmlDateTime with SetDateTime
            // rather than replacing it. The copy therefore needs its own object, not the source's.
            tmp.m_FchAut = (XmlDateTime)m_FchAut.Clone();
            tmp.m_IsValidFchAut = m_IsValidFchAut;
      
      
            return tmp;
        }
    
    
        protected override string TargetNamespace 
        {
            get {return "http://www.sii.cl/SiiDte";}
        }
  
        [ElementInfoSeqEnumOpt("CdgTraslado", "http://www.sii.cl/SiiDte", "IsValidCdgTraslado" , null, typeof(Enumerations), "GuiaExport_CdgTrasladoFromString", "GuiaExport_CdgTrasladoToString")]
        public Enumerations.GuiaExport_CdgTraslado CdgTraslado
        {
            get 
            {
                if (!m_IsValidCdgTraslado)
                {
                    throw new LtInvalidStateException("The Property CdgTraslado is not valid. Set CdgTrasladoValid = true");
                }
                return  m_CdgTraslado; 
            }
            // The enum setter makes no restriction call, so index 0, which CdgTraslado would take
            // as the first element, is never passed to CheckElementRestriction in this class.
            set 
            { 
                /// Enumerations dont check for restricted elements
                m_CdgTraslado = value;
                m_IsValidCdgTraslado = true;
            }
        }

    
        public bool IsValidCdgTraslado
        {
            get { return m_IsValidCdgTraslado; }
            set 
            {
                if (value != m_IsValidCdgTraslado) 
                {
                    // The reset goes through the CdgTraslado setter, which raises the flag, and
                    // the next line then overwrites the flag with the requested value. Example:
                    // IsValidCdgTraslado = true on a new instance makes CdgTraslado read n1, and
                    // setting false stores n1 with the flag off.
                    CdgTraslado = Enumerations.GuiaExport_CdgTraslado.n1;
                    m_IsValidCdgTraslado = value;
                }
          
            }
        }
    
        [ElementInfoSeqPrimOpt("FolioAut", "http://www.sii.cl/SiiDte", "IsValidFolioAut", null, Conversions.ConversionType.Integer, null, WhitespaceUtils.WhitespaceRule.WsCollapse, "", "-1", "-1" , "0", "", "", "","-1")]
        public BigInteger FolioAut
        {
            get 
            {
                if (!m_IsValidFolioAut)
                {
                    throw new LtInvalidStateException("The Property FolioAut is not valid. Set FolioAutValid = true");
                }
                return  m_FolioAut; 
            }
            set 
            { 
                // Index 1 is FolioAut's place after CdgTraslado, and the attribute carries 0 as
                // its bound. The check runs before the flag is raised, so a throw leaves the
                // earlier state in place.
                CheckElementRestriction(1, value);
                m_IsValidFolioAut = true;  m_FolioAut = value; 
            }
        }

    
        public bool IsValidFolioAut
        {
            get { return m_IsValidFolioAut; }
            set 
            {
                if (value != m_IsValidFolioAut) 
                {
                    // This reset calls the FolioAut setter, so the zero passes through
                    // CheckElementRestriction at index 1 before the flag takes the requested
                    // value. Raising the flag this way makes FolioAut read 0.
                    FolioAut = (BigInteger)0;
                    m_IsValidFolioAut = value;
                }
          
            }
        }
    
        [ElementInfoSeqPrimOpt("FchAut", "http://www.sii.cl/SiiDte", "IsValidFchAut", null, Conversions.ConversionType.DateObject, null, WhitespaceUtils.WhitespaceRule.WsCollapse, "", "-1", "-1" , "2000-01-01", "2050-12-31","", "","-1")]
        public XmlDateTime FchAut
        {
            get 
            {
                if (!m_IsValidFchAut)
                {
                    throw new LtInvalidStateException("The Property FchAut is not valid. Set FchAutValid = true");
                }
                return  m_FchAut; 
            }
            set 
            { 
                // The attribute lists 2000-01-01 and 2050-12-31 as bounds. SetDateTime copies the
                // value into the held object and keeps its Xs_date type, so a date object a caller
                // read earlier from the getter shows the new value.
                CheckElementRestriction(2, value);
                m_IsValidFchAut = true;  m_FchAut.SetDateTime(value, m_FchAut.Type); 
            }
        }

    
        public bool IsValidFchAut
        {
            get { return m_IsValidFchAut; }
            set 
            {
                if (value != m_IsValidFchAut) 
                {
                    // The reset swaps in a new empty Xs_date object instead of calling the setter.
                    // No check runs, and a date a caller read earlier is no longer the one this
                    // instance holds.
                    m_FchAut = new XmlDateTime(XmlDateTime.DateType.Xs_date);
                    m_IsValidFchAut = value;
                }
          
            }
        }
    
    



  
        public override string Namespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// Returns this instance itself.
        /// </summary>
        public override XmlObjectBase GetBase() { return this; }



    }
} 
