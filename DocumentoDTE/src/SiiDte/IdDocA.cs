/*
 * Holds one typed "IdDoc" element of the SiiDte namespace: a sequence of twenty child values that
 * the Liquid XML runtime reads and writes through the attributes on each property. Init puts every
 * field in a known state: mandatory values get fixed defaults, and each optional value gets a
 * default plus a false m_IsValid flag. Mandatory properties are always readable. Each optional
 * property pairs a value with an IsValid switch: the value's getter throws until the flag is set,
 * and any assignment sets it. Value setters pass restricted values to CheckElementRestriction
 * before storing them. Clone copies every value and flag into a fresh instance.
 */
using System;
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte
{
    /// <summary>
    /// The arguments declare an element named "IdDoc" in the SiiDte namespace whose children form a
    /// sequence, so the runtime uses the property attributes below, in declaration order, to map
    /// XML to fields.
    /// </summary>
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.XwSequence, XmlObjectBase.XmlElementType.XeElement, "IdDoc", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.ctSimple, null, false)]
    public class IdDocA : EnvioDTE_v10Lib.XmlCommonBase
    {
    
        /// <summary>
        /// TipoDTE, Folio and FchEmis have no validity flag because they are mandatory; every field
        /// from m_IndServicio on is paired with an m_IsValid flag that records whether the optional
        /// element is present.
        /// </summary>
        protected Enumerations.LIQType m_TipoDTE;
        protected BigInteger m_Folio;
        protected XmlDateTime m_FchEmis;
        protected Enumerations.IdDocA_IndServicio m_IndServicio;
        /// <summary>
        /// A false flag means the paired value is only a default and must not be read or emitted;
        /// the optional getters enforce this by throwing.
        /// </summary>
        protected bool m_IsValidIndServicio;
        protected Enumerations.IdDocA_MntBruto m_MntBruto;
        protected bool m_IsValidMntBruto;
        protected Enumerations.IdDocA_FmaPago m_FmaPago;
        protected bool m_IsValidFmaPago;
        protected bool m_IsValidFchCancel;
        protected XmlDateTime m_FchCancel;
        protected bool m_IsValidMntCancel;
        protected BigInteger m_MntCancel;
        protected bool m_IsValidSaldoInsol;
        protected BigInteger m_SaldoInsol;
        /// <summary>
        /// Repeated child elements are kept in a collection rather than a value/flag pair; an empty
        /// collection simply means no MntPagos elements.
        /// </summary>
        protected EnvioDTE_v10Lib.XmlObjectCollection<MntPagosA> m_MntPagos; 
        protected bool m_IsValidPeriodoDesde;
        protected XmlDateTime m_PeriodoDesde;
        protected bool m_IsValidPeriodoHasta;
        protected XmlDateTime m_PeriodoHasta;
        protected Enumerations.MedioPagoType m_MedioPago;
        protected bool m_IsValidMedioPago;
        protected Enumerations.IdDocA_TpoCtaPago m_TpoCtaPago;
        protected bool m_IsValidTpoCtaPago;
        protected bool m_IsValidNumCtaPago;
        protected string m_NumCtaPago;
        protected bool m_IsValidBcoPago;
        protected string m_BcoPago;
        protected bool m_IsValidTermPagoCdg;
        protected string m_TermPagoCdg;
        protected bool m_IsValidTermPagoGlosa;
        protected string m_TermPagoGlosa;
        protected bool m_IsValidTermPagoDias;
        protected BigInteger m_TermPagoDias;
        protected bool m_IsValidFchVenc;
        protected XmlDateTime m_FchVenc;
    
    
        /// <summary>
        /// Uses "IdDoc" as the element name, which matches the class attribute.
        /// </summary>
        public IdDocA()
        {

            _elementName = "IdDoc";
            Init();
        }
    
    
        /// <summary>
        /// Lets the same type be written under another element name; Clone uses this overload so a
        /// copy keeps the source's name.
        /// </summary>
        public IdDocA(string elementName)
        {

            _elementName = elementName;
            Init();
        }
    
    
        /// <summary>
        /// Both constructors call this, so a new instance always has the mandatory defaults and
        /// every optional flag cleared.
        /// </summary>
        protected override void Init()
        {

            EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            // Mandatory values start at fixed defaults (n43, 0 and an empty Date), so they are
            // readable even before the caller sets them.
            m_TipoDTE = Enumerations.LIQType.n43;
            m_Folio = 0;
            m_FchEmis = new XmlDateTime(XmlDateTime.DateType.Date);
            m_IndServicio = Enumerations.IdDocA_IndServicio.n1;
            // Each optional value gets the same default that its IsValid setter later assigns, so
            // resetting a flag and a fresh object agree.
            m_IsValidIndServicio = false;
            m_MntBruto = Enumerations.IdDocA_MntBruto.n1;
            m_IsValidMntBruto = false;
            m_FmaPago = Enumerations.IdDocA_FmaPago.n1;
            m_IsValidFmaPago = false;
            m_FchCancel = new XmlDateTime(XmlDateTime.DateType.Date);
            m_IsValidFchCancel = false;
            m_MntCancel = 0;
            m_IsValidMntCancel = false;
            m_SaldoInsol = 0;
            m_IsValidSaldoInsol = false;
            // Created with the element name, namespace and the bounds 0 and 30; Clone relies on
            // this fresh, empty collection before it adds copies.
            m_MntPagos = new EnvioDTE_v10Lib.XmlObjectCollection<MntPagosA>("MntPagos", @"http://www.sii.cl/SiiDte", 0, 30, false);
            m_PeriodoDesde = new XmlDateTime(XmlDateTime.DateType.Date);
            m_IsValidPeriodoDesde = false;
            m_PeriodoHasta = new XmlDateTime(XmlDateTime.DateType.Date);
            m_IsValidPeriodoHasta = false;
            m_MedioPago = Enumerations.MedioPagoType.CH;
            m_IsValidMedioPago = false;
            m_TpoCtaPago = Enumerations.IdDocA_TpoCtaPago.AHORRO;
            m_IsValidTpoCtaPago = false;
            m_NumCtaPago = "";
            m_IsValidNumCtaPago = false;
            m_BcoPago = "";
            m_IsValidBcoPago = false;
            m_TermPagoCdg = "";
            m_IsValidTermPagoCdg = false;
            m_TermPagoGlosa = "";
            m_IsValidTermPagoGlosa = false;
            m_TermPagoDias = 0;
            m_IsValidTermPagoDias = false;
            m_FchVenc = new XmlDateTime(XmlDateTime.DateType.Date);
            m_IsValidFchVenc = false;
        }
    
    
        /// <summary>
        /// Builds the copy through the element-name constructor, so Init has already run and the
        /// collection is empty before the copy loop.
        /// </summary>
        public override object Clone()
        {

            IdDocA obj = new IdDocA(_elementName);
            obj.m_TipoDTE = m_TipoDTE;
            obj.m_Folio = m_Folio;
            // XmlDateTime and MntPagosA are reference types, so they are cloned; otherwise a later
            // SetDateTime on one object would change the other. Enums, BigInteger values and
            // immutable strings are assigned directly.
            obj.m_FchEmis = (XmlDateTime)m_FchEmis.Clone();
            obj.m_IndServicio = m_IndServicio;
            obj.m_IsValidIndServicio = m_IsValidIndServicio;
            obj.m_MntBruto = m_MntBruto;
            obj.m_IsValidMntBruto = m_IsValidMntBruto;
            obj.m_FmaPago = m_FmaPago;
            obj.m_IsValidFmaPago = m_IsValidFmaPago;
            obj.m_FchCancel = (XmlDateTime)m_FchCancel.Clone();
            obj.m_IsValidFchCancel = m_IsValidFchCancel;
            obj.m_MntCancel = m_MntCancel;
            obj.m_IsValidMntCancel = m_IsValidMntCancel;
            obj.m_SaldoInsol = m_SaldoInsol;
            obj.m_IsValidSaldoInsol = m_IsValidSaldoInsol;
            // Copies each item through its own Clone, so the two collections share no elements;
            // item order is kept.
            foreach (MntPagosA o in m_MntPagos)
                obj.m_MntPagos.Add((MntPagosA)o.Clone());
            obj.m_PeriodoDesde = (XmlDateTime)m_PeriodoDesde.Clone();
            obj.m_IsValidPeriodoDesde = m_IsValidPeriodoDesde;
            obj.m_PeriodoHasta = (XmlDateTime)m_PeriodoHasta.Clone();
            obj.m_IsValidPeriodoHasta = m_IsValidPeriodoHasta;
            obj.m_MedioPago = m_MedioPago;
            obj.m_IsValidMedioPago = m_IsValidMedioPago;
            obj.m_TpoCtaPago = m_TpoCtaPago;
            obj.m_IsValidTpoCtaPago = m_IsValidTpoCtaPago;
            obj.m_NumCtaPago = m_NumCtaPago;
            obj.m_IsValidNumCtaPago = m_IsValidNumCtaPago;
            obj.m_BcoPago = m_BcoPago;
            obj.m_IsValidBcoPago = m_IsValidBcoPago;
            obj.m_TermPagoCdg = m_TermPagoCdg;
            obj.m_IsValidTermPagoCdg = m_IsValidTermPagoCdg;
            obj.m_TermPagoGlosa = m_TermPagoGlosa;
            obj.m_IsValidTermPagoGlosa = m_IsValidTermPagoGlosa;
            obj.m_TermPagoDias = m_TermPagoDias;
            obj.m_IsValidTermPagoDias = m_IsValidTermPagoDias;
            obj.m_FchVenc = (XmlDateTime)m_FchVenc.Clone();
            obj.m_IsValidFchVenc = m_IsValidFchVenc;
            return obj;
        }
    
    
        /// <summary>
        /// Returns the same namespace URI as Namespace and the class attribute; if one changes, the
        /// others must change with it.
        /// </summary>
        protected override string TargetNamespace
        {

            get 
            {
                return "http://www.sii.cl/SiiDte";
            }
        }
        /// <summary>
        /// The runtime converts the enum to and from text by calling LIQTypeFromString and
        /// LIQTypeToString on Enumerations, named here as strings, so renaming those methods breaks
        /// this element.
        /// </summary>
        [ElementInfoSeqEnumMnd(@"TipoDTE", @"http://www.sii.cl/SiiDte", null, typeof(Enumerations), "LIQTypeFromString", "LIQTypeToString")]
        public Enumerations.LIQType TipoDTE
        {

            get 
            {
                return m_TipoDTE;
            }
            set 
            {
                m_TipoDTE = value;
            }
        }
        /// <summary>
        /// The attribute gives this integer a lower bound of "1", so the check in the setter is
        /// expected to refuse 0 and negatives.
        /// </summary>
        [ElementInfoSeqPrimMnd(@"Folio", @"http://www.sii.cl/SiiDte", null, Conversions.ConversionType.ctInteger, null, WhitespaceUtils.WhitespaceRule.wsCollapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger Folio
        {

            get 
            {
                return m_Folio;
            }
            set 
            {
                // The index passed to CheckElementRestriction is the element's zero-based position
                // in the sequence (TipoDTE 0, Folio 1, FchEmis 2, and so on to FchVenc 19).
                // Reordering properties must keep these indices in step.
                CheckElementRestriction(1, value);
                m_Folio = value;
            }
        }
        /// <summary>
        /// The attribute sets the date range "2000-01-01" to "2050-12-31" for this value.
        /// </summary>
        [ElementInfoSeqPrimMnd(@"FchEmis", @"http://www.sii.cl/SiiDte", null, Conversions.ConversionType.ctDatetime, null, WhitespaceUtils.WhitespaceRule.wsCollapse, "", "-1", "-1", @"2000-01-01", @"2050-12-31", "", "", "-1")]
        public XmlDateTime FchEmis
        {

            get 
            {
                return m_FchEmis;
            }
            set 
            {
                CheckElementRestriction(2, value);
                // Copies the caller's date into the existing instance and keeps its Date type
                // instead of storing the caller's object. The getter returns that internal
                // instance, so changing the returned object changes this one.
                m_FchEmis.SetDateTime(value, m_FchEmis.Type);
            }
        }
        /// <summary>
        /// Optional enum: the third attribute argument names IsValidIndServicio, which the runtime
        /// uses to decide whether the element is present.
        /// </summary>
        [ElementInfoSeqEnumOpt(@"IndServicio", @"http://www.sii.cl/SiiDte","IsValidIndServicio", null, typeof(Enumerations), "IdDocA_IndServicioFromString", "IdDocA_IndServicioToString")]
        public Enumerations.IdDocA_IndServicio IndServicio
        {

            get 
            {
                // Reading an absent optional value is an error rather than returning the default,
                // so callers must test IsValidIndServicio first.
                if (!m_IsValidIndServicio)
                    throw new LtInvalidStateException("The Property IndServicio is not valid. Set IndServicioValid = true");
                return m_IndServicio;
            }
            set 
            {

                m_IndServicio = value;
                // Any assignment marks the element present, even when the value equals the
                // default.
                m_IsValidIndServicio = true;
            }
        }
        /// <summary>
        /// A setter that only acts on a change: assigning the value the flag already has does
        /// nothing, so the stored value is kept.
        /// </summary>
        public bool IsValidIndServicio 
        {

            get 
            {

                return m_IsValidIndServicio;
            }
            set 
            {

                if (value != m_IsValidIndServicio)
                {

                    // Goes through the property setter, which briefly sets the flag true, then the
                    // next line sets the flag to the requested value. Example: false to true
                    // leaves IndServicio = n1 and present; true to false resets it to n1 and marks
                    // it absent.
                    this.IndServicio = Enumerations.IdDocA_IndServicio.n1;
                    m_IsValidIndServicio = value;
                }
            }
        }
        /// <summary>
        /// Follows the IndServicio pattern: the runtime uses IsValidMntBruto for presence and the
        /// Enumerations methods named here for text conversion.
        /// </summary>
        [ElementInfoSeqEnumOpt(@"MntBruto", @"http://www.sii.cl/SiiDte","IsValidMntBruto", null, typeof(Enumerations), "IdDocA_MntBrutoFromString", "IdDocA_MntBrutoToString")]
        public Enumerations.IdDocA_MntBruto MntBruto
        {

            get 
            {
                if (!m_IsValidMntBruto)
                    throw new LtInvalidStateException("The Property MntBruto is not valid. Set MntBrutoValid = true");
                return m_MntBruto;
            }
            set 
            {

                m_MntBruto = value;
                m_IsValidMntBruto = true;
            }
        }
        public bool IsValidMntBruto 
        {

            get 
            {

                return m_IsValidMntBruto;
            }
            set 
            {

                if (value != m_IsValidMntBruto)
                {

                    // Resets to n1 before applying the new flag, so toggling the flag off and back
                    // on never brings back a stale value.
                    this.MntBruto = Enumerations.IdDocA_MntBruto.n1;
                    m_IsValidMntBruto = value;
                }
            }
        }
        /// <summary>
        /// The optional payment-form enum has no restriction check in its setter; enum values need
        /// no range check here.
        /// </summary>
        [ElementInfoSeqEnumOpt(@"FmaPago", @"http://www.sii.cl/SiiDte","IsValidFmaPago", null, typeof(Enumerations), "IdDocA_FmaPagoFromString", "IdDocA_FmaPagoToString")]
        public Enumerations.IdDocA_FmaPago FmaPago
        {

            get 
            {
                if (!m_IsValidFmaPago)
                    throw new LtInvalidStateException("The Property FmaPago is not valid. Set FmaPagoValid = true");
                return m_FmaPago;
            }
            set 
            {

                m_FmaPago = value;
                m_IsValidFmaPago = true;
            }
        }
        public bool IsValidFmaPago 
        {

            get 
            {

                return m_IsValidFmaPago;
            }
            set 
            {

                if (value != m_IsValidFmaPago)
                {

                    // Same reset-then-flag order as the other enum switches, with n1 as the
                    // default.
                    this.FmaPago = Enumerations.IdDocA_FmaPago.n1;
                    m_IsValidFmaPago = value;
                }
            }
        }
        /// <summary>
        /// Optional date with the same 2000-01-01 to 2050-12-31 range as FchEmis.
        /// </summary>
        [ElementInfoSeqPrimOpt(@"FchCancel", @"http://www.sii.cl/SiiDte","IsValidFchCancel", null, Conversions.ConversionType.ctDatetime, null, WhitespaceUtils.WhitespaceRule.wsCollapse, "", "-1", "-1", @"2000-01-01", @"2050-12-31", "", "", "-1")]
        public XmlDateTime FchCancel
        {

            get 
            {
                if (!m_IsValidFchCancel)
                    throw new LtInvalidStateException("The Property FchCancel is not valid. Set FchCancelValid = true");
                return m_FchCancel;
            }
            set 
            {
                // The check runs before the flag and value change, so if it throws, the object
                // stays exactly as it was.
                CheckElementRestriction(6, value);
                m_IsValidFchCancel = true;
                m_FchCancel.SetDateTime(value, m_FchCancel.Type);
            }
        }
        public bool IsValidFchCancel 
        {

            get 
            {

                return m_IsValidFchCancel;
            }
            set 
            {

                if (value != m_IsValidFchCancel)
                {

                    // Turning the flag on or off assigns a new empty Date straight to the field,
                    // so that value skips the setter and CheckElementRestriction before the flag is
                    // applied.
                    this.m_FchCancel = new XmlDateTime(XmlDateTime.DateType.Date);
                    m_IsValidFchCancel = value;
                }
            }
        }
        /// <summary>
        /// Optional integer whose attribute sets a lower bound of "0", so zero is allowed but
        /// negatives are not.
        /// </summary>
        [ElementInfoSeqPrimOpt(@"MntCancel", @"http://www.sii.cl/SiiDte","IsValidMntCancel", null, Conversions.ConversionType.ctInteger, null, WhitespaceUtils.WhitespaceRule.wsCollapse, "", "-1", "-1", "0", "", "", "", "-1")]
        public BigInteger MntCancel
        {

            get 
            {
                if (!m_IsValidMntCancel)
                    throw new LtInvalidStateException("The Property MntCancel is not valid. Set MntCancelValid = true");
                return m_MntCancel;
            }
            set 
            {
                // Position 7 in the sequence, after FchCancel at 6.
                CheckElementRestriction(7, value);
                m_IsValidMntCancel = true;
                m_MntCancel = value;
            }
        }
        public bool IsValidMntCancel 
        {

            get 
            {

                return m_IsValidMntCancel;
            }
            set 
            {

                if (value != m_IsValidMntCancel)
                {

                    // Resetting assigns 0, which meets this element's lower bound of "0". Example:
                    // IsValidMntCancel = true on a fresh object gives MntCancel 0 and present.
                    this.MntCancel = 0;
                    m_IsValidMntCancel = value;
                }
            }
        }
        /// <summary>
        /// Same rules as MntCancel: optional, integer and a lower bound of "0", with position 8
        /// used for its check.
        /// </summary>
        [ElementInfoSeqPrimOpt(@"SaldoInsol", @"http://www.sii.cl/SiiDte","IsValidSaldoInsol", null, Conversions.ConversionType.ctInteger, null, WhitespaceUtils.WhitespaceRule.wsCollapse, "", "-1", "-1", "0", "", "", "", "-1")]
        public BigInteger SaldoInsol
        {

            get 
            {
                if (!m_IsValidSaldoInsol)
                    throw new LtInvalidStateException("The Property SaldoInsol is not valid. Set SaldoInsolValid = true");
                return m_SaldoInsol;
            }
            set 
            {
                CheckElementRestriction(8, value);
                m_IsValidSaldoInsol = true;
                m_SaldoInsol = value;
            }
        }
        public bool IsValidSaldoInsol 
        {

            get 
            {

                return m_IsValidSaldoInsol;
            }
            set 
            {

                if (value != m_IsValidSaldoInsol)
                {

                    this.SaldoInsol = 0;
                    m_IsValidSaldoInsol = value;
                }
            }
        }
        /// <summary>
        /// Read-only: callers add and remove items on the returned collection. Position 9 in the
        /// sequence has no setter and so no CheckElementRestriction call.
        /// </summary>
        [ElementInfoSeqClsCol(@"MntPagos", @"http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.XeElement)]
        public EnvioDTE_v10Lib.XmlObjectCollection<MntPagosA> MntPagos   
        {

            get 
            {
                return m_MntPagos;
            }
        }
        /// <summary>
        /// Optional start date, position 10. It keeps its own flag, so a start date can be present
        /// without an end date.
        /// </summary>
        [ElementInfoSeqPrimOpt(@"PeriodoDesde", @"http://www.sii.cl/SiiDte", "IsValidPeriodoDesde", null, Conversions.ConversionType.ctDatetime, null, WhitespaceUtils.WhitespaceRule.wsCollapse, "", "-1", "-1", @"2000-01-01", @"2050-12-31", "", "", "-1")]
        public XmlDateTime PeriodoDesde
        {

            get 
            {
                if (!m_IsValidPeriodoDesde)
                    throw new LtInvalidStateException("The Property PeriodoDesde is not valid. Set PeriodoDesdeValid = true");
                return m_PeriodoDesde;
            }
            set 
            {
                // The check precedes the flag change, as in the other date setters, so a rejected
                // date leaves presence unchanged.
                CheckElementRestriction(10, value);
                m_IsValidPeriodoDesde = true;
                m_PeriodoDesde.SetDateTime(value, m_PeriodoDesde.Type);
            }
        }
        public bool IsValidPeriodoDesde 
        {

            get 
            {

                return m_IsValidPeriodoDesde;
            }
            set 
            {

                if (value != m_IsValidPeriodoDesde)
                {

                    this.m_PeriodoDesde = new XmlDateTime(XmlDateTime.DateType.Date);
                    m_IsValidPeriodoDesde = value;
                }
            }
        }
        /// <summary>
        /// Optional end date, position 11, with the same range and Date-type copy as PeriodoDesde;
        /// no rule in this class relates the two dates.
        /// </summary>
        [ElementInfoSeqPrimOpt(@"PeriodoHasta", @"http://www.sii.cl/SiiDte","IsValidPeriodoHasta", null, Conversions.ConversionType.ctDatetime, null, WhitespaceUtils.WhitespaceRule.wsCollapse, "", "-1", "-1", @"2000-01-01", @"2050-12-31", "", "", "-1")]
        public XmlDateTime PeriodoHasta
        {

            get 
            {
                if (!m_IsValidPeriodoHasta)
                    throw new LtInvalidStateException("The Property PeriodoHasta is not valid. Set PeriodoHastaValid = true");
                return m_PeriodoHasta;
            }
            set 
            {
                CheckElementRestriction(11, value);
                m_IsValidPeriodoHasta = true;
                m_PeriodoHasta.SetDateTime(value, m_PeriodoHasta.Type);
            }
        }
        public bool IsValidPeriodoHasta 
        {

            get 
            {

                return m_IsValidPeriodoHasta;
            }
            set 
            {

                if (value != m_IsValidPeriodoHasta)
                {

                    this.m_PeriodoHasta = new XmlDateTime(XmlDateTime.DateType.Date);
                    m_IsValidPeriodoHasta = value;
                }
            }
        }
        /// <summary>
        /// Optional enum, position 12, converted by MedioPagoTypeFromString and
        /// MedioPagoTypeToString; its default is CH.
        /// </summary>
        [ElementInfoSeqEnumOpt(@"MedioPago", @"http://www.sii.cl/SiiDte","IsValidMedioPago", null, typeof(Enumerations), "MedioPagoTypeFromString", "MedioPagoTypeToString")]
        public Enumerations.MedioPagoType MedioPago
        {

            get 
            {
                if (!m_IsValidMedioPago)
                    throw new LtInvalidStateException("The Property MedioPago is not valid. Set MedioPagoValid = true");
                return m_MedioPago;
            }
            set 
            {

                m_MedioPago = value;
                m_IsValidMedioPago = true;
            }
        }
        public bool IsValidMedioPago 
        {

            get 
            {

                return m_IsValidMedioPago;
            }
            set 
            {

                if (value != m_IsValidMedioPago)
                {

                    // CH is also the Init default, so a reset gives the same value as a fresh
                    // object.
                    this.MedioPago = Enumerations.MedioPagoType.CH;
                    m_IsValidMedioPago = value;
                }
            }
        }
        /// <summary>
        /// Optional enum, position 13; its default is AHORRO, both in Init and when the flag is
        /// toggled.
        /// </summary>
        [ElementInfoSeqEnumOpt(@"TpoCtaPago", @"http://www.sii.cl/SiiDte","IsValidTpoCtaPago", null, typeof(Enumerations), "IdDocA_TpoCtaPagoFromString", "IdDocA_TpoCtaPagoToString")]
        public Enumerations.IdDocA_TpoCtaPago TpoCtaPago
        {

            get 
            {
                if (!m_IsValidTpoCtaPago)
                    throw new LtInvalidStateException("The Property TpoCtaPago is not valid. Set TpoCtaPagoValid = true");
                return m_TpoCtaPago;
            }
            set 
            {

                m_TpoCtaPago = value;
                m_IsValidTpoCtaPago = true;
            }
        }
        public bool IsValidTpoCtaPago 
        {

            get 
            {

                return m_IsValidTpoCtaPago;
            }
            set 
            {

                if (value != m_IsValidTpoCtaPago)
                {

                    this.TpoCtaPago = Enumerations.IdDocA_TpoCtaPago.AHORRO;
                    m_IsValidTpoCtaPago = value;
                }
            }
        }
        /// <summary>
        /// Optional string, position 14, with whitespace preserved; the attribute gives it the
        /// restriction value 20.
        /// </summary>
        [ElementInfoSeqPrimOpt(@"NumCtaPago", @"http://www.sii.cl/SiiDte","IsValidNumCtaPago", null, Conversions.ConversionType.ctStringType, null, WhitespaceUtils.WhitespaceRule.wsPreserve, "", "-1", "20", "", "", "", "", "-1")]
        public string NumCtaPago
        {

            get 
            {
                if (!m_IsValidNumCtaPago)
                    throw new LtInvalidStateException("The Property NumCtaPago is not valid. Set NumCtaPagoValid = true");
                return m_NumCtaPago;
            }
            set 
            {

                // The restriction is checked against the raw input, before Preserve runs on the
                // next line.
                CheckElementRestriction(14, value);
                // Preserve is applied after the check, so the stored string is the preserved form
                // of the value that was checked.
                value = WhitespaceUtils.Preserve(value);
                m_IsValidNumCtaPago = true;
                m_NumCtaPago = value;
            }
        }
        public bool IsValidNumCtaPago 
        {

            get 
            {

                return m_IsValidNumCtaPago;
            }
            set 
            {

                if (value != m_IsValidNumCtaPago)
                {

                    this.NumCtaPago = "";
                    m_IsValidNumCtaPago = value;
                }
            }
        }
        /// <summary>
        /// Optional string, position 15, with the restriction value 40; its setter checks and then
        /// preserves the value as NumCtaPago does.
        /// </summary>
        [ElementInfoSeqPrimOpt(@"BcoPago", @"http://www.sii.cl/SiiDte","IsValidBcoPago", null, Conversions.ConversionType.ctStringType, null, WhitespaceUtils.WhitespaceRule.wsPreserve, "", "-1", "40", "", "", "", "", "-1")]
        public string BcoPago
        {

            get 
            {
                if (!m_IsValidBcoPago)
                    throw new LtInvalidStateException("The Property BcoPago is not valid. Set BcoPagoValid = true");
                return m_BcoPago;
            }
            set 
            {

                CheckElementRestriction(15, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidBcoPago = true;
                m_BcoPago = value;
            }
        }
        public bool IsValidBcoPago 
        {

            get 
            {

                return m_IsValidBcoPago;
            }
            set 
            {

                if (value != m_IsValidBcoPago)
                {

                    this.BcoPago = "";
                    m_IsValidBcoPago = value;
                }
            }
        }
        /// <summary>
        /// Optional string, position 16, with the restriction value 4; the setter order is the
        /// same: check, preserve, mark present, store.
        /// </summary>
        [ElementInfoSeqPrimOpt(@"TermPagoCdg", @"http://www.sii.cl/SiiDte","IsValidTermPagoCdg", null, Conversions.ConversionType.ctStringType, null, WhitespaceUtils.WhitespaceRule.wsPreserve, "", "-1", "4", "", "", "", "", "-1")]
        public string TermPagoCdg
        {

            get 
            {
                if (!m_IsValidTermPagoCdg)
                    throw new LtInvalidStateException("The Property TermPagoCdg is not valid. Set TermPagoCdgValid = true");
                return m_TermPagoCdg;
            }
            set 
            {

                CheckElementRestriction(16, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidTermPagoCdg = true;
                m_TermPagoCdg = value;
            }
        }
        public bool IsValidTermPagoCdg 
        {

            get 
            {

                return m_IsValidTermPagoCdg;
            }
            set 
            {

                if (value != m_IsValidTermPagoCdg)
                {

                    this.TermPagoCdg = "";
                    m_IsValidTermPagoCdg = value;
                }
            }
        }
        /// <summary>
        /// Optional string, position 17, with the restriction value 100; resetting it through
        /// IsValidTermPagoGlosa assigns "" through the same checked setter.
        /// </summary>
        [ElementInfoSeqPrimOpt(@"TermPagoGlosa", @"http://www.sii.cl/SiiDte","IsValidTermPagoGlosa", null, Conversions.ConversionType.ctStringType, null, WhitespaceUtils.WhitespaceRule.wsPreserve, "", "-1", "100", "", "", "", "", "-1")]
        public string TermPagoGlosa
        {

            get 
            {
                if (!m_IsValidTermPagoGlosa)
                    throw new LtInvalidStateException("The Property TermPagoGlosa is not valid. Set TermPagoGlosaValid = true");
                return m_TermPagoGlosa;
            }
            set 
            {

                CheckElementRestriction(17, value);
                value = WhitespaceUtils.Preserve(value);
                m_IsValidTermPagoGlosa = true;
                m_TermPagoGlosa = value;
            }
        }
        public bool IsValidTermPagoGlosa 
        {

            get 
            {

                return m_IsValidTermPagoGlosa;
            }
            set 
            {

                if (value != m_IsValidTermPagoGlosa)
                {

                    this.TermPagoGlosa = "";
                    m_IsValidTermPagoGlosa = value;
                }
            }
        }
        /// <summary>
        /// Optional integer, position 18, whose attribute sets a lower bound of "1".
        /// </summary>
        [ElementInfoSeqPrimOpt(@"TermPagoDias", @"http://www.sii.cl/SiiDte","IsValidTermPagoDias", null, Conversions.ConversionType.ctInteger, null, WhitespaceUtils.WhitespaceRule.wsCollapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger TermPagoDias
        {

            get 
            {
                if (!m_IsValidTermPagoDias)
                    throw new LtInvalidStateException("The Property TermPagoDias is not valid. Set TermPagoDiasValid = true");
                return m_TermPagoDias;
            }
            set 
            {
                // Runs before the flag changes, as in the other integer setters.
                CheckElementRestriction(18, value);
                m_IsValidTermPagoDias = true;
                m_TermPagoDias = value;
            }
        }
        public bool IsValidTermPagoDias 
        {

            get 
            {

                return m_IsValidTermPagoDias;
            }
            set 
            {

                if (value != m_IsValidTermPagoDias)
                {

                    // The reset value 0 is written to the field directly, skipping the setter
                    // above and its CheckElementRestriction call, before the flag is applied.
                    this.m_TermPagoDias = 0;
                    m_IsValidTermPagoDias = value;
                }
            }
        }
        /// <summary>
        /// Last element of the sequence, position 19: an optional date with the same range and
        /// Date-type copy as FchEmis.
        /// </summary>
        [ElementInfoSeqPrimOpt(@"FchVenc", @"http://www.sii.cl/SiiDte","IsValidFchVenc", null, Conversions.ConversionType.ctDatetime, null, WhitespaceUtils.WhitespaceRule.wsCollapse, "", "-1", "-1", @"2000-01-01", @"2050-12-31", "", "", "-1")]
        public XmlDateTime FchVenc
        {

            get 
            {
                if (!m_IsValidFchVenc)
                    throw new LtInvalidStateException("The Property FchVenc is not valid. Set FchVencValid = true");
                return m_FchVenc;
            }
            set 
            {
                CheckElementRestriction(19, value);
                m_IsValidFchVenc = true;
                // Keeps the stored instance's Date type, so the time part of the caller's value is
                // not taken over as a new type.
                m_FchVenc.SetDateTime(value, m_FchVenc.Type);
            }
        }
        public bool IsValidFchVenc 
        {

            get 
            {

                return m_IsValidFchVenc;
            }
            set 
            {

                if (value != m_IsValidFchVenc)
                {

                    // The same toggle as the other dates: a new empty Date goes straight into the
                    // field, unchecked, then the requested flag is stored.
                    this.m_FchVenc = new XmlDateTime(XmlDateTime.DateType.Date);
                    m_IsValidFchVenc = value;
                }
            }
        }
    
    
        /// <summary>
        /// Public namespace, identical to TargetNamespace.
        /// </summary>
        public override string Namespace
        {

            get 
            {
                return "http://www.sii.cl/SiiDte";
            }
        }
    
    
        /// <summary>
        /// Returns the object itself, so the runtime's base-level handling works on this instance
        /// directly.
        /// </summary>
        public override XmlObjectBase GetBase()
        {

            return this;
        }
    }
}
