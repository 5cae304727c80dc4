/*
 * Holds a currency type together with exempt and total decimal amounts. All three are mandatory,
 * so unlike TotalesA there are no presence flags and the getters never throw. The two decimal
 * setters run CheckElementRestriction before storing, while the currency setter stores any enum
 * value directly. Clone copies the three fields into a new instance built with the same element
 * name.
 */
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;
using DocumentoDTE;
#region Disable warnings
// Disable "this variable is never used" and "this variable is always assigned"
#pragma warning disable 219, 414
#endregion

namespace DocumentoDTE.SiiDte
{
    /// <summary>
    /// <para>Class TotalesB.</para>
    /// </summary>
    public class TotalesB : XmlCommonBase
    {
        protected  Enumerations.TipMonType m_TpoMoneda;
        protected  decimal m_MntExe;
        protected  decimal m_MntTotal;

        /// <summary>
        /// <para>Init the  class.</para>
        /// </summary>
        public TotalesB() 
        {
 		    _elementName = "Totales";
            Init();
        }
        public TotalesB(string elementName) 
        {
 		    _elementName = elementName;
            Init(); 
        }

        protected override void Init()
        {
            EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            
            // Init starts the currency at BOLIVAR and both amounts at zero, so a new object reads
            // back these values until they are set.
            m_TpoMoneda = Enumerations.TipMonType.BOLIVAR;
            m_MntExe = 0;
            m_MntTotal = 0;
        }

        /// <summary> 
        /// Clone this object, returns a deep copy of all contained data.
        /// </summary>
        public override object Clone() 
        {
            // Building the copy through the named constructor keeps the element name; the three
            // fields then overwrite the defaults from Init.
            TotalesB cl = new TotalesB(_elementName);
            cl.m_TpoMoneda = m_TpoMoneda;
            cl.m_MntExe = m_MntExe;
            cl.m_MntTotal = m_MntTotal;
            return cl;
        }

        /// <summary> 
        /// Get the TargetNamespace.
        /// </summary>
        protected override string TargetNamespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// <para>Propertie TpoMoneda.</para>
        /// </summary>
        [ElementInfoSeqEnumMndAttribute( "TpoMoneda",  "http://www.sii.cl/SiiDte",  null, typeof(Enumerations), "TipMonTypeFromString", "TipMonTypeToString")]
        public Enumerations.TipMonType TpoMoneda
        {
            get
            {
                return m_TpoMoneda;
            }
            set
            {
                // There is no restriction check here, unlike the two amounts, so any TipMonType
                // value is accepted as is.
                m_TpoMoneda = value;
            }
        }

        /// <summary>
        /// <para>Propertie MntExe.</para>
        /// </summary>
        [ElementInfoSeqPrimMndAttribute( "MntExe",  "http://www.sii.cl/SiiDte",  null,  Conversions.ConversionType.type_decimal,  null,  WhitespaceUtils.WhitespaceRule.Collapse,  "",  "-1",  "-1", "0.0000", "99999999999999.9999", "", "", "-1")]
        public decimal MntExe
        {
            get
            {
                return (m_MntExe);
            }
            set
            {
                // The check runs before storing, so a rejected value leaves MntExe unchanged;
                // index 1 follows TpoMoneda's position at 0.
                CheckElementRestriction(1, value);
                m_MntExe = value;
            }
        }

        /// <summary>
        /// <para>Propertie MntTotal.</para>
        /// </summary>
        [ElementInfoSeqPrimMndAttribute( "MntTotal",  "http://www.sii.cl/SiiDte",  null,  Conversions.ConversionType.type_decimal,  null,  WhitespaceUtils.WhitespaceRule.Collapse,  "",  "-1",  "-1", "0.0000", "99999999999999.9999", "", "", "-1")]
        public decimal MntTotal
        {
            get
            {
                return (m_MntTotal);
            }
            set
            {
                // MntTotal follows the same check-then-store order, under index 2.
                CheckElementRestriction(2, value);
                m_MntTotal = value;
            }
        }

        /// <summary>
        /// Returns TargetNamespace, so the object and its elements report one namespace.
        /// </summary>
        public override string Namespace
        {
            get { return (TargetNamespace); }
        }

        /// <summary> 
        /// Cast TotalesB to Base Class XmlObjectBase.
        /// </summary>
        public override XmlObjectBase GetBase()
        {
            return (XmlObjectBase)this;
        }
    }
}
