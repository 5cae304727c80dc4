/*
 * Holds a document's totals as an XML-mapped object in which each optional amount pairs a stored
 * value with a presence flag. Each optional getter throws LtInvalidStateException while its flag
 * is false. Each setter runs CheckElementRestriction with the property's index before it stores
 * the value and raises the flag. The IsValid properties toggle presence by resetting the amount to
 * zero, so switching a flag never brings back an old amount. MntTotal has no flag and always reads
 * back, ImptoReten is a collection the object owns, and Comisiones is an optional child held by
 * reference. Init gives both constructors the same empty starting state, and Clone starts from
 * that state before copying.
 */
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;
#region Disable warnings
// Disable "this variable is never used" and "this variable is always assigned"
#pragma warning disable 219, 414
#endregion

namespace DocumentoDTE.SiiDte
{
    /// <summary>
    /// <para>Class TotalesA.</para>
    /// </summary>
    public class TotalesA : XmlCommonBase
    {
        /// <summary>
        /// Each m_IsValid flag marks whether the matching amount field is present; while the flag
        /// is false the getters refuse to return the field, so its stored value has no meaning.
        /// </summary>
        protected  bool m_IsValidMntNeto;
        protected  BigInteger  m_MntNeto;
        protected  bool m_IsValidMntExe;
        protected  BigInteger  m_MntExe;
        protected  bool m_IsValidTasaIVA;
        protected  decimal m_TasaIVA;
        protected  bool m_IsValidIVA;
        protected  BigInteger  m_IVA;
        protected  bool m_IsValidIVAProp;
        protected  BigInteger  m_IVAProp;
        protected  bool m_IsValidIVATerc;
        protected  BigInteger  m_IVATerc;
        /// <summary>
        /// This field is non-null after Init, and the object exposes it only through the read-only
        /// ImptoReten property.
        /// </summary>
        protected  XmlObjectCollection<ImptoRetenA> m_ImptoReten;
        /// <summary>
        /// Null means the optional Comisiones element is absent; a non-null value is the caller's
        /// own instance, not a copy.
        /// </summary>
        protected  ComisionesC m_Comisiones;
        /// <summary>
        /// MntTotal is the only amount here with no presence flag, so it always holds a value, zero
        /// by default.
        /// </summary>
        protected  BigInteger  m_MntTotal;
        protected  bool m_IsValidMontoPeriodo;
        protected  BigInteger  m_MontoPeriodo;
        protected  bool m_IsValidSaldoAnterior;
        protected  BigInteger  m_SaldoAnterior;
        protected  bool m_IsValidVlrPagar;
        protected  BigInteger  m_VlrPagar;

        /// <summary>
        /// <para>Init the  class.</para>
        /// </summary>
        public TotalesA() 
        {
 		    // Both constructors set the element name before Init, so the rest of the state starts
 		    // the same whichever name is used.
 		    _elementName = "Totales";
            Init();
        }
        /// <summary>
        /// Clone uses this overload so the copy keeps the source's element name.
        /// </summary>
        public TotalesA(string elementName) 
        {
 		    _elementName = elementName;
            Init(); 
        }

        /// <summary>
        /// Puts every field into its absent or zero state: all flags false, all amounts zero, an
        /// empty ImptoReten collection and no Comisiones. Both constructors depend on this, and
        /// Clone relies on the empty collection before it appends.
        /// </summary>
        protected override void Init()
        {
            EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            
            m_MntNeto = (BigInteger)0;
            m_IsValidMntNeto = false;
            m_MntExe = (BigInteger)0;
            m_IsValidMntExe = false;
            m_TasaIVA = 0;
            m_IsValidTasaIVA = false;
            m_IVA = (BigInteger)0;
            m_IsValidIVA = false;
            m_IVAProp = (BigInteger)0;
            m_IsValidIVAProp = false;
            m_IVATerc = (BigInteger)0;
            m_IsValidIVATerc = false;

            // A new collection is built on each Init, so no two objects ever share one.
            m_ImptoReten = new XmlObjectCollection<ImptoRetenA>("ImptoReten", "http://www.sii.cl/SiiDte", 0, 20, false);
            m_Comisiones = null;
            m_MntTotal = (BigInteger)0;
            m_MontoPeriodo = (BigInteger)0;
            m_IsValidMontoPeriodo = false;
            m_SaldoAnterior = (BigInteger)0;
            m_IsValidSaldoAnterior = false;
            m_VlrPagar = (BigInteger)0;
            m_IsValidVlrPagar = false;            
        }

        /// <summary> 
        /// Clone this object, returns a deep copy of all contained data.
        /// </summary>
        public override object Clone() 
        {
            // The new instance has already run Init, so its ImptoReten is empty and its Comisiones
            // is null before the copying below.
            TotalesA cl = new TotalesA(_elementName);
            cl.m_MntNeto = m_MntNeto;
            cl.m_IsValidMntNeto = m_IsValidMntNeto;
            cl.m_MntExe = m_MntExe;
            cl.m_IsValidMntExe = m_IsValidMntExe;
            cl.m_TasaIVA = m_TasaIVA;
            cl.m_IsValidTasaIVA = m_IsValidTasaIVA;
            cl.m_IVA = m_IVA;
            cl.m_IsValidIVA = m_IsValidIVA;
            cl.m_IVAProp = m_IVAProp;
            cl.m_IsValidIVAProp = m_IsValidIVAProp;
            cl.m_IVATerc = m_IVATerc;
            cl.m_IsValidIVATerc = m_IsValidIVATerc;
            // Each retention item is cloned, so editing an item on the copy never touches the
            // source's items.
            foreach (ImptoRetenA impto in m_ImptoReten)
            {
                cl.m_ImptoReten.Add((ImptoRetenA)impto.Clone());
            }
            // Assigning null keeps the copy without Comisiones when the source has none; otherwise
            // the child is cloned rather than shared.
            cl.m_Comisiones = null;
            if (m_Comisiones != null)
            {
                cl.m_Comisiones = (ComisionesC)m_Comisiones.Clone();
            }
            cl.m_MntTotal = m_MntTotal;
            cl.m_MontoPeriodo = m_MontoPeriodo;
            cl.m_IsValidMontoPeriodo = m_IsValidMontoPeriodo;
            cl.m_SaldoAnterior = m_SaldoAnterior;
            cl.m_IsValidSaldoAnterior = m_IsValidSaldoAnterior;
            cl.m_VlrPagar = m_VlrPagar;
            cl.m_IsValidVlrPagar = m_IsValidVlrPagar;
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
        /// <para>Propertie MntNeto.</para>
        /// </summary>
        [ElementInfoSeqPrimOptAttribute( "MntNeto",  "http://www.sii.cl/SiiDte", "IsValidMntNeto",  null,  Conversions.ConversionType.type_integer,  null,  WhitespaceUtils.WhitespaceRule.Collapse,  "",  "-1",  "-1", "", "", "", "", "-1")]
        public BigInteger  MntNeto
        {
            get
            {
                // Reading an absent amount throws instead of returning the stored zero, so callers
                // must check IsValidMntNeto first; every flagged property below repeats this
                // pattern.
                if (!m_IsValidMntNeto)
                {
                    throw new  LtInvalidStateException("The Property MntNeto is not valid. Set MntNetoValid = true");
                }
                return (m_MntNeto);
            }
            set
            {
                // The check runs before the flag and field change, so if it throws the object
                // keeps its previous value and presence; the index follows the declared order of
                // the elements.
                CheckElementRestriction(0, value);
                // Any assignment, even of zero, makes the element present.
                m_IsValidMntNeto = true;
                m_MntNeto = value;
            }
        }
        public bool IsValidMntNeto
        {
            get { return (m_IsValidMntNeto);}
            set
            { 
                // Setting the flag to the value it already has does nothing, so setting true on a
                // present amount keeps that amount. A real change writes zero through the MntNeto
                // setter and then stores the requested flag. Example: with the flag true and the
                // amount 500, setting false leaves 0 and absent, so a later true reads 0, not 500.
                if (value != m_IsValidMntNeto)
                {
                    // Writing through the property rather than the field runs the restriction
                    // check and raises the flag, which the next line then overrides.
                    MntNeto = (BigInteger)0;
                    m_IsValidMntNeto = value;
                }
            }
        }

        /// <summary>
        /// <para>Propertie MntExe.</para>
        /// </summary>
        [ElementInfoSeqPrimOptAttribute( "MntExe",  "http://www.sii.cl/SiiDte", "IsValidMntExe",  null,  Conversions.ConversionType.type_integer,  null,  WhitespaceUtils.WhitespaceRule.Collapse,  "",  "-1",  "-1", "", "", "", "", "-1")]
        public BigInteger  MntExe
        {
            get
            {
                if (!m_IsValidMntExe)
                {
                    throw new  LtInvalidStateException("The Property MntExe is not valid. Set MntExeValid = true");
                }
                return (m_MntExe);
            }
            set
            {
                // Same check, flag, store order as MntNeto, under index 1.
                CheckElementRestriction(1, value);
                m_IsValidMntExe = true;
                m_MntExe = value;
            }
        }
        public bool IsValidMntExe
        {
            get { return (m_IsValidMntExe);}
            set
            { 
                if (value != m_IsValidMntExe)
                {
                    MntExe = (BigInteger)0;
                    m_IsValidMntExe = value;
                }
            }
        }

        /// <summary>
        /// <para>Propertie TasaIVA.</para>
        /// </summary>
        [ElementInfoSeqPrimOptAttribute( "TasaIVA",  "http://www.sii.cl/SiiDte", "IsValidTasaIVA",  null,  Conversions.ConversionType.type_decimal,  null,  WhitespaceUtils.WhitespaceRule.Collapse,  "",  "-1",  "-1", "0.01", "999.99", "", "", "-1")]
        public decimal TasaIVA
        {
            get
            {
                if (!m_IsValidTasaIVA)
                {
                    throw new  LtInvalidStateException("The Property TasaIVA is not valid. Set TasaIVAValid = true");
                }
                return (m_TasaIVA);
            }
            set
            {
                // TasaIVA is the only decimal among these amounts; its check uses index 2.
                CheckElementRestriction(2, value);
                m_IsValidTasaIVA = true;
                m_TasaIVA = value;
            }
        }
        public bool IsValidTasaIVA
        {
            get { return (m_IsValidTasaIVA);}
            set
            { 
                if (value != m_IsValidTasaIVA)
                {
                    m_TasaIVA = 0;
                    m_IsValidTasaIVA = value;
                }
            }
        }

        /// <summary>
        /// <para>Propertie IVA.</para>
        /// </summary>
        [ElementInfoSeqPrimOptAttribute( "IVA",  "http://www.sii.cl/SiiDte", "IsValidIVA",  null,  Conversions.ConversionType.type_integer,  null,  WhitespaceUtils.WhitespaceRule.Collapse,  "",  "-1",  "-1", "", "", "", "", "-1")]
        public BigInteger  IVA
        {
            get
            {
                if (!m_IsValidIVA)
                {
                    throw new  LtInvalidStateException("The Property IVA is not valid. Set IVAValid = true");
                }
                return (m_IVA);
            }
            set
            {
                // IVA, IVAProp and IVATerc follow the same check, flag, store order, under indices
                // 3, 4 and 5.
                CheckElementRestriction(3, value);
                m_IsValidIVA = true;
                m_IVA = value;
            }
        }
        public bool IsValidIVA
        {
            get { return (m_IsValidIVA);}
            set
            { 
                if (value != m_IsValidIVA)
                {
                    IVA = (BigInteger)0;
                    m_IsValidIVA = value;
                }
            }
        }

        /// <summary>
        /// <para>Propertie IVAProp.</para>
        /// </summary>
        [ElementInfoSeqPrimOptAttribute( "IVAProp",  "http://www.sii.cl/SiiDte", "IsValidIVAProp",  null,  Conversions.ConversionType.type_integer,  null,  WhitespaceUtils.WhitespaceRule.Collapse,  "",  "-1",  "-1", "", "", "", "", "-1")]
        public BigInteger  IVAProp
        {
            get
            {
                if (!m_IsValidIVAProp)
                {
                    throw new  LtInvalidStateException("The Property IVAProp is not valid. Set IVAPropValid = true");
                }
                return (m_IVAProp);
            }
            set
            {
                CheckElementRestriction(4, value);
                m_IsValidIVAProp = true;
                m_IVAProp = value;
            }
        }
        public bool IsValidIVAProp
        {
            get { return (m_IsValidIVAProp);}
            set
            { 
                if (value != m_IsValidIVAProp)
                {
                    IVAProp = (BigInteger)0;
                    m_IsValidIVAProp = value;
                }
            }
        }

        /// <summary>
        /// <para>Propertie IVATerc.</para>
        /// </summary>
        [ElementInfoSeqPrimOptAttribute( "IVATerc",  "http://www.sii.cl/SiiDte", "IsValidIVATerc",  null,  Conversions.ConversionType.type_integer,  null,  WhitespaceUtils.WhitespaceRule.Collapse,  "",  "-1",  "-1", "", "", "", "", "-1")]
        public BigInteger  IVATerc
        {
            get
            {
                if (!m_IsValidIVATerc)
                {
                    throw new  LtInvalidStateException("The Property IVATerc is not valid. Set IVATercValid = true");
                }
                return (m_IVATerc);
            }
            set
            {
                CheckElementRestriction(5, value);
                m_IsValidIVATerc = true;
                m_IVATerc = value;
            }
        }
        public bool IsValidIVATerc
        {
            get { return (m_IsValidIVATerc);}
            set
            { 
                if (value != m_IsValidIVATerc)
                {
                    IVATerc = (BigInteger)0;
                    m_IsValidIVATerc = value;
                }
            }
        }

        /// <summary>
        /// <para>Propertie ImptoReten.</para>
        /// </summary>
        [ElementInfoSeqClsColAttribute("ImptoReten","http://www.sii.cl/SiiDte", XmlElementType.Element)]
        public XmlObjectCollection<ImptoRetenA> ImptoReten
        {
            // Returns the live collection rather than a copy, so items added or removed through it
            // change this object directly; it is never null.
            get
            {
                return m_ImptoReten;
            }
        }

        /// <summary>
        /// <para>Propertie Comisiones.</para>
        /// </summary>
        [ElementInfoSeqClsOptAttribute("Comisiones","http://www.sii.cl/SiiDte", XmlElementType.Element, typeof(ComisionesC))]
        public ComisionesC Comisiones
        {
            get { return (m_Comisiones); }
            set 
            {
                // Assigning null just drops the child and makes the element absent, without
                // renaming anything.
                if (value == null) 
                { 
                    m_Comisiones = null;
                    return;
                }
                // The child's element name is forced to Comisiones before it is stored, so an
                // object built under another name is renamed; the object is kept by reference, so
                // later changes to it show here.
                SetElementName((XmlObjectBase)value, "Comisiones");
 	            m_Comisiones = value; 
            }
        }

        /// <summary>
        /// <para>Propertie MntTotal.</para>
        /// </summary>
        [ElementInfoSeqPrimMndAttribute( "MntTotal",  "http://www.sii.cl/SiiDte",  null,  Conversions.ConversionType.type_integer,  null,  WhitespaceUtils.WhitespaceRule.Collapse,  "",  "-1",  "-1", "", "", "", "", "-1")]
        public BigInteger  MntTotal
        {
            // There is no presence check, so this getter never throws and returns zero until it is
            // set.
            get
            {
                return (m_MntTotal);
            }
            set
            {
                // Index 8 follows 5 because positions 6 and 7 belong to ImptoReten and Comisiones,
                // whose accessors take no value check.
                CheckElementRestriction(8, value);
                m_MntTotal = value;
            }
        }

        /// <summary>
        /// <para>Propertie MontoPeriodo.</para>
        /// </summary>
        [ElementInfoSeqPrimOptAttribute( "MontoPeriodo",  "http://www.sii.cl/SiiDte", "IsValidMontoPeriodo",  null,  Conversions.ConversionType.type_integer,  null,  WhitespaceUtils.WhitespaceRule.Collapse,  "",  "-1",  "-1", "", "", "", "", "-1")]
        public BigInteger  MontoPeriodo
        {
            get
            {
                if (!m_IsValidMontoPeriodo)
                {
                    throw new  LtInvalidStateException("The Property MontoPeriodo is not valid. Set MontoPeriodoValid = true");
                }
                return (m_MontoPeriodo);
            }
            set
            {
                // MontoPeriodo, SaldoAnterior and VlrPagar repeat the flagged pattern under
                // indices 9, 10 and 11.
                CheckElementRestriction(9, value);
                m_IsValidMontoPeriodo = true;
                m_MontoPeriodo = value;
            }
        }
        public bool IsValidMontoPeriodo
        {
            get { return (m_IsValidMontoPeriodo);}
            set
            { 
                if (value != m_IsValidMontoPeriodo)
                {
                    MontoPeriodo = (BigInteger)0;
                    m_IsValidMontoPeriodo = value;
                }
            }
        }

        /// <summary>
        /// <para>Propertie SaldoAnterior.</para>
        /// </summary>
        [ElementInfoSeqPrimOptAttribute( "SaldoAnterior",  "http://www.sii.cl/SiiDte", "IsValidSaldoAnterior",  null,  Conversions.ConversionType.type_integer,  null,  WhitespaceUtils.WhitespaceRule.Collapse,  "",  "-1",  "-1", "", "", "", "", "-1")]
        public BigInteger  SaldoAnterior
        {
            get
            {
                if (!m_IsValidSaldoAnterior)
                {
                    throw new  LtInvalidStateException("The Property SaldoAnterior is not valid. Set SaldoAnteriorValid = true");
                }
                return (m_SaldoAnterior);
            }
            set
            {
                CheckElementRestriction(10, value);
                m_IsValidSaldoAnterior = true;
                m_SaldoAnterior = value;
            }
        }
        public bool IsValidSaldoAnterior
        {
            get { return (m_IsValidSaldoAnterior);}
            set
            { 
                if (value != m_IsValidSaldoAnterior)
                {
                    SaldoAnterior = (BigInteger)0;
                    m_IsValidSaldoAnterior = value;
                }
            }
        }

        /// <summary>
        /// <para>Propertie VlrPagar.</para>
        /// </summary>
        [ElementInfoSeqPrimOptAttribute( "VlrPagar",  "http://www.sii.cl/SiiDte", "IsValidVlrPagar",  null,  Conversions.ConversionType.type_integer,  null,  WhitespaceUtils.WhitespaceRule.Collapse,  "",  "-1",  "-1", "", "", "", "", "-1")]
        public BigInteger  VlrPagar
        {
            get
            {
                if (!m_IsValidVlrPagar)
                {
                    throw new  LtInvalidStateException("The Property VlrPagar is not valid. Set VlrPagarValid = true");
                }
                return (m_VlrPagar);
            }
            set
            {
                CheckElementRestriction(11, value);
                m_IsValidVlrPagar = true;
                m_VlrPagar = value;
            }
        }
        public bool IsValidVlrPagar
        {
            get { return (m_IsValidVlrPagar);}
            set
            { 
                if (value != m_IsValidVlrPagar)
                {
                    VlrPagar = (BigInteger)0;
                    m_IsValidVlrPagar = value;
                }
            }
        }

        /// <summary>
        /// Reports the same namespace as TargetNamespace, so the object and its declared elements
        /// share one namespace.
        /// </summary>
        public override string Namespace
        {
            get { return (TargetNamespace); }
        }

        /// <summary> 
        /// Cast TotalesA to Base Class XmlObjectBase.
        /// </summary>
        public override XmlObjectBase GetBase()
        {
            // Returns this same object typed as its base, not a copy.
            return (XmlObjectBase)this;
        }
    }
}
