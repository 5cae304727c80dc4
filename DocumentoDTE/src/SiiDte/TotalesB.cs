/*
 * Holds a totals element whose currency type, exempt amount and total amount are all mandatory, so
 * none of them has a set flag and each reads as its default until assigned. Both constructors
 * store the element name and then call Init, which resets every field. Clone builds a fresh object
 * under the same element name and copies the three values across. The attributes on the properties
 * drive reading and writing the XML.
 */
using DocumentoDTE.EnvioDTE_v10Lib ;
using LiquidTechnologies.Runtime.Net20 ;

namespace DocumentoDTE.SiiDte
{
    public class TotalesB : XmlCommonBase
    {
        #region Member Variables
        /// <summary>
        /// Starts as BOLIVAR after Init; its setter stores any value without calling
        /// CheckElementRestriction.
        /// </summary>
        protected Enumerations.TipMonType m_TpoMoneda ;
        protected decimal m_MntExe ;
        protected decimal m_MntTotal ;
        #endregion

        public TotalesB()
        {
            _elementName = "Totales" ;
            Init() ;
        }

        public TotalesB ( string elementName )
        {
            _elementName = elementName ;
            Init() ;
        }

        /// <summary>
        /// Called by both constructors after _elementName is set, so every new object starts with
        /// the same defaults.
        /// </summary>
        protected override void Init()
        {
            Registration.iRegistrationIndicator = 0;
            m_TpoMoneda = Enumerations.TipMonType.BOLIVAR ;
            m_MntExe = (decimal)0 ;
            m_MntTotal = (decimal)0 ;

        }

        public override object Clone()
        {
            // The constructor has already run Init on the copy, and all three fields are value
            // types, so plain assignment gives the copy fully independent state.
            TotalesB o = new TotalesB ( _elementName ) ;

            o.m_TpoMoneda				= m_TpoMoneda;
            o.m_MntExe					= m_MntExe;
            o.m_MntTotal				= m_MntTotal;
            return o ;

        }

        protected override string TargetNamespace
        {
            get { return "http://www.sii.cl/SiiDte" ;}
        }

        #region Properties
        [ElementInfoSeqEnumMnd ( "TpoMoneda", "http://www.sii.cl/SiiDte", null, typeof ( Enumerations ), "TipMonTypeFromString", "TipMonTypeToString")]
        public Enumerations.TipMonType TpoMoneda
        {
            get { return m_TpoMoneda ;}
            set 
            { 
                m_TpoMoneda = value;
            }
        }

        [ElementInfoSeqPrimMnd ( "MntExe", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0000", "99999999999999.9999", "", "", "-1" )]
        public decimal MntExe
        {
            get { return m_MntExe ;}
            set 
            { 
                // The check runs before the field is written, so if it throws, the old value
                // stays. The attribute gives this amount the bounds 0.0000 and
                // 99999999999999.9999.
                CheckElementRestriction ( 1, value ) ;
                m_MntExe = value;
            }
        }

        [ElementInfoSeqPrimMnd ( "MntTotal", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0000", "99999999999999.9999", "", "", "-1" )]
        public decimal MntTotal
        {
            get { return m_MntTotal ;}
            set 
            { 
                // Same check and the same bounds as MntExe, under the next index.
                CheckElementRestriction ( 2, value ) ;
                m_MntTotal = value;
            }
        }
        #endregion

        public override string Namespace
        {
            get { return "http://www.sii.cl/SiiDte" ;}
        }

        public override XmlObjectBase GetBase()
        {
            return this ;
        }
    }
}
