/*
 * Models one IdDoc XML element in the SiiDte namespace as a mutable object. Attributes describe
 * each child element, in sequence, for the LiquidTechnologies runtime. TipoDTE, Folio and FchEmis
 * are plain values whose getters never throw. Every other scalar pairs a field with an m_IsValid
 * flag, and its getter throws LtInvalidStateException until the value setter or the IsValid
 * property marks it present. Every numeric, date and string setter first passes the value to
 * CheckElementRestriction with the element's zero-based position, then stores it. Both
 * constructors run Init for defaults, and Clone builds a fresh instance through the constructor
 * before copying fields and cloning dates and MntPagos items.
 */
using System;
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte
{
    /// <summary>
    /// Maps the class to the IdDoc element as a sequence group. The parameterless constructor
    /// passes the same element name, so renaming the element means changing both places.
    /// </summary>
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "IdDoc", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.type_none, null, false)]
    public class IdDocB : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {

        /// <summary>
        /// TipoDTE, Folio and FchEmis have no validity flag. They are always readable and keep the
        /// Init defaults (n110, 0 and an empty Date-typed value) until assigned.
        /// </summary>
        protected Enumerations.EXPType m_TipoDTE;
        protected BigInteger m_Folio;
        protected XmlDateTime m_FchEmis;
        protected Enumerations.IdDocB_TipoDespacho m_TipoDespacho;
        /// <summary>
        /// Each m_IsValid flag records whether its element is present. The matching getter throws
        /// while the flag is false, and the element's attribute names the IsValid property that
        /// switches it.
        /// </summary>
        protected bool m_IsValidTipoDespacho;
        protected Enumerations.IdDocB_IndServicio m_IndServicio;
        protected bool m_IsValidIndServicio;
        protected Enumerations.IdDocB_FmaPago m_FmaPago;
        protected bool m_IsValidFmaPago;
        protected bool m_IsValidFmaPagExp;
        protected BigInteger m_FmaPagExp;
        protected bool m_IsValidFchCancel;
        protected XmlDateTime m_FchCancel;
        protected bool m_IsValidMntCancel;
        protected BigInteger m_MntCancel;
        protected bool m_IsValidSaldoInsol;
        protected BigInteger m_SaldoInsol;
        /// <summary>
        /// Created once in Init and exposed only through a getter, so callers change this
        /// collection in place; the reference is never replaced after construction.
        /// </summary>
        protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<MntPagosB> m_MntPagos;
        protected bool m_IsValidPeriodoDesde;
        protected XmlDateTime m_PeriodoDesde;
        protected bool m_IsValidPeriodoHasta;
        protected XmlDateTime m_PeriodoHasta;
        protected Enumerations.MedioPagoType m_MedioPago;
        protected bool m_IsValidMedioPago;
        protected Enumerations.IdDocB_TpoCtaPago m_TpoCtaPago;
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
        /// Chains to the named constructor with "IdDoc", the same element name the class attribute
        /// declares.
        /// </summary>
        public IdDocB() : this("IdDoc")
        {
        }

        /// <summary>
        /// The element name is stored before Init runs so Clone can rebuild an instance under the
        /// same name. Init then gives every field its default.
        /// </summary>
        public IdDocB(string elementName)
        {
            _elementName = elementName;
            Init();
        }

        /// <summary>
        /// Puts every field in its starting state. Optional values get the same defaults their
        /// IsValid setters reset to (n1, n3, n1, CH, AHORRO, 0, empty strings and fresh Date
        /// values), and every flag starts false. A new object therefore answers only TipoDTE,
        /// Folio, FchEmis, MntPagos and the IsValid properties without throwing.
        /// </summary>
        protected override void Init()
        {
            // Writes the shared static registration indicator on every construction. That includes
            // each Clone, because Clone goes through the constructor.
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            m_TipoDTE = Enumerations.EXPType.n110;
            m_Folio = (BigInteger)0;
            m_FchEmis = new XmlDateTime(XmlDateTime.DateType.Date);
            m_TipoDespacho = Enumerations.IdDocB_TipoDespacho.n1;
            m_IsValidTipoDespacho = false;
            m_IndServicio = Enumerations.IdDocB_IndServicio.n3;
            m_IsValidIndServicio = false;
            m_FmaPago = Enumerations.IdDocB_FmaPago.n1;
            m_IsValidFmaPago = false;
            m_FmaPagExp = (BigInteger)0;
            m_IsValidFmaPagExp = false;
            m_FchCancel = new XmlDateTime(XmlDateTime.DateType.Date);
            m_IsValidFchCancel = false;
            m_MntCancel = (BigInteger)0;
            m_IsValidMntCancel = false;
            m_SaldoInsol = (BigInteger)0;
            m_IsValidSaldoInsol = false;
            // Starts empty. Clone relies on this, adding cloned items to the fresh collection made
            // here rather than replacing it.
            m_MntPagos = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<MntPagosB>("MntPagos", "http://www.sii.cl/SiiDte", 0, 30, false);
            m_PeriodoDesde = new XmlDateTime(XmlDateTime.DateType.Date);
            m_IsValidPeriodoDesde = false;
            m_PeriodoHasta = new XmlDateTime(XmlDateTime.DateType.Date);
            m_IsValidPeriodoHasta = false;
            m_MedioPago = Enumerations.MedioPagoType.CH;
            m_IsValidMedioPago = false;
            m_TpoCtaPago = DocumentoDTE.SiiDte.Enumerations.IdDocB_TpoCtaPago.AHORRO;
            m_IsValidTpoCtaPago = false;
            m_NumCtaPago = "";
            m_IsValidNumCtaPago = false;
            m_BcoPago = "";
            m_IsValidBcoPago = false;
            m_TermPagoCdg = "";
            m_IsValidTermPagoCdg = false;
            m_TermPagoGlosa = "";
            m_IsValidTermPagoGlosa = false;
            m_TermPagoDias = (BigInteger)0;
            m_IsValidTermPagoDias = false;
            m_FchVenc = new XmlDateTime(XmlDateTime.DateType.Date);
            m_IsValidFchVenc = false;
        }

        /// <summary>
        /// Returns a deep copy. The new instance comes from the element-name constructor, so Init
        /// has already given it defaults and an empty MntPagos; each field is then overwritten.
        /// XmlDateTime fields and MntPagos items are cloned rather than shared, while enums,
        /// BigIntegers and strings are assigned directly. Flags are copied straight into fields,
        /// bypassing the IsValid setters and their resets.
        /// </summary>
        public override System.Object Clone()
        {
            DocumentoDTE.SiiDte.IdDocB resultObject;
            resultObject = new DocumentoDTE.SiiDte.IdDocB(this._elementName);
            resultObject.m_TipoDTE = this.m_TipoDTE;
            resultObject.m_Folio = this.m_Folio;
            resultObject.m_FchEmis = (XmlDateTime)this.m_FchEmis.Clone();
            resultObject.m_TipoDespacho = this.m_TipoDespacho;
            resultObject.m_IsValidTipoDespacho = this.m_IsValidTipoDespacho;
            resultObject.m_IndServicio = this.m_IndServicio;
            resultObject.m_IsValidIndServicio = this.m_IsValidIndServicio;
            resultObject.m_FmaPago = this.m_FmaPago;
            resultObject.m_IsValidFmaPago = this.m_IsValidFmaPago;
            resultObject.m_FmaPagExp = this.m_FmaPagExp;
            resultObject.m_IsValidFmaPagExp = this.m_IsValidFmaPagExp;
            resultObject.m_FchCancel = (XmlDateTime)this.m_FchCancel.Clone();
            resultObject.m_IsValidFchCancel = this.m_IsValidFchCancel;
            resultObject.m_MntCancel = this.m_MntCancel;
            resultObject.m_IsValidMntCancel = this.m_IsValidMntCancel;
            resultObject.m_SaldoInsol = this.m_SaldoInsol;
            resultObject.m_IsValidSaldoInsol = this.m_IsValidSaldoInsol;
            // Items are cloned and added one at a time. Assigning m_MntPagos itself would make the
            // copy and the source share one collection, so an edit to either would show in both.
            foreach(DocumentoDTE.SiiDte.MntPagosB item in this.m_MntPagos) {
                resultObject.m_MntPagos.Add((DocumentoDTE.SiiDte.MntPagosB)item.Clone());
            }
            resultObject.m_PeriodoDesde = (XmlDateTime)this.m_PeriodoDesde.Clone();
            resultObject.m_IsValidPeriodoDesde = this.m_IsValidPeriodoDesde;
            resultObject.m_PeriodoHasta = (XmlDateTime)this.m_PeriodoHasta.Clone();
            resultObject.m_IsValidPeriodoHasta = this.m_IsValidPeriodoHasta;
            resultObject.m_MedioPago = this.m_MedioPago;
            resultObject.m_IsValidMedioPago = this.m_IsValidMedioPago;
            resultObject.m_TpoCtaPago = this.m_TpoCtaPago;
            resultObject.m_IsValidTpoCtaPago = this.m_IsValidTpoCtaPago;
            resultObject.m_NumCtaPago = this.m_NumCtaPago;
            resultObject.m_IsValidNumCtaPago = this.m_IsValidNumCtaPago;
            resultObject.m_BcoPago = this.m_BcoPago;
            resultObject.m_IsValidBcoPago = this.m_IsValidBcoPago;
            resultObject.m_TermPagoCdg = this.m_TermPagoCdg;
            resultObject.m_IsValidTermPagoCdg = this.m_IsValidTermPagoCdg;
            resultObject.m_TermPagoGlosa = this.m_TermPagoGlosa;
            resultObject.m_IsValidTermPagoGlosa = this.m_IsValidTermPagoGlosa;
            resultObject.m_TermPagoDias = this.m_TermPagoDias;
            resultObject.m_IsValidTermPagoDias = this.m_IsValidTermPagoDias;
            resultObject.m_FchVenc = (XmlDateTime)this.m_FchVenc.Clone();
            resultObject.m_IsValidFchVenc = this.m_IsValidFchVenc;
            return resultObject;
        }

        /// <summary>
        /// The same namespace string as the class attribute, every element attribute and the
        /// Namespace property below. All copies are kept identical.
        /// </summary>
        protected override string TargetNamespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// Converted through the EXPTypeFromString and EXPTypeToString members of Enumerations, as
        /// named in the attribute. The setter does no check, so any EXPType value is stored.
        /// </summary>
        [ElementInfoSeqEnumMnd("TipoDTE", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "EXPTypeFromString", "EXPTypeToString")]
        public Enumerations.EXPType TipoDTE
        {
            get
            {
                return this.m_TipoDTE;
            }

            set
            {
                this.m_TipoDTE = value;
            }

        }

        /// <summary>
        /// Integer element. Its setter hands the value to CheckElementRestriction with index 1,
        /// which is Folio's zero-based position in the declared element order, starting from
        /// TipoDTE at 0.
        /// </summary>
        [ElementInfoSeqPrimMnd("Folio", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger Folio
        {
            get
            {
                return this.m_Folio;
            }

            set
            {
                // The check runs before the assignment. If CheckElementRestriction throws, m_Folio
                // keeps its previous value.
                this.CheckElementRestriction(1, value);
                this.m_Folio = value;
            }

        }

        /// <summary>
        /// Mandatory date element, checked with index 2, its position after TipoDTE and Folio.
        /// </summary>
        [ElementInfoSeqPrimMnd("FchEmis", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_date, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
        public XmlDateTime FchEmis
        {
            get
            {
                return this.m_FchEmis;
            }

            set
            {
                this.CheckElementRestriction(2, value);
                // Writes the incoming date into the existing m_FchEmis through SetDateTime instead
                // of replacing the reference. It passes the field's own Type (Date, set in Init)
                // rather than the incoming value's.
                this.m_FchEmis.SetDateTime(value, this.m_FchEmis.Type);
            }

        }

        /// <summary>
        /// Optional enum element whose presence is switched by IsValidTipoDespacho, the property
        /// named in the attribute.
        /// </summary>
        [ElementInfoSeqEnumOpt("TipoDespacho", "http://www.sii.cl/SiiDte", "IsValidTipoDespacho", null, typeof(Enumerations), "IdDocB_TipoDespachoFromString", "IdDocB_TipoDespachoToString")]
        public Enumerations.IdDocB_TipoDespacho TipoDespacho
        {
            get
            {
                // Reading before any assignment, or after IsValidTipoDespacho was turned off,
                // throws instead of returning the n1 default.
                if(! this.m_IsValidTipoDespacho )
                {
                    throw new LtInvalidStateException("The Property TipoDespacho is not valid. Set TipoDespachoValid = " + "true" + "");
                }

                return this.m_TipoDespacho;
            }

            set
            {
                // Assigning any value marks the element present; there is no separate step.
                this.m_TipoDespacho = value;
                this.m_IsValidTipoDespacho = true;
            }

        }
        
        /// <summary>
        /// Setting the flag to the value it already has does nothing. A change resets the stored
        /// value to n1 and then records the new flag.
        /// </summary>
        public bool IsValidTipoDespacho
        {
            get
            {
                return this.m_IsValidTipoDespacho;
            }

            set
            {
                if(value != m_IsValidTipoDespacho)
                {
                    // Goes through the TipoDespacho setter, which forces the flag true, so the
                    // flag assignment must follow. Example: flag true, caller sets false, this
                    // line leaves it true, and the next line makes it false.
                    TipoDespacho = Enumerations.IdDocB_TipoDespacho.n1;
                    this.m_IsValidTipoDespacho = value;
                }
            }

        }
        
        /// <summary>
        /// Same presence pattern as TipoDespacho, with n3 as both the Init default and the reset
        /// value.
        /// </summary>
        [ElementInfoSeqEnumOpt("IndServicio", "http://www.sii.cl/SiiDte", "IsValidIndServicio", null, typeof(Enumerations), "IdDocB_IndServicioFromString", "IdDocB_IndServicioToString")]
        public Enumerations.IdDocB_IndServicio IndServicio
        {
            get
            {
                if(! this.m_IsValidIndServicio )
                {
                    throw new LtInvalidStateException("The Property IndServicio is not valid. Set IndServicioValid = " + "true" + "");
                }

                return this.m_IndServicio;
            }

            set
            {
                this.m_IndServicio = value;
                this.m_IsValidIndServicio = true;
            }

        }
        
        public bool IsValidIndServicio
        {
            get
            {
                return this.m_IsValidIndServicio;
            }

            set
            {
                if(value != m_IsValidIndServicio)
                {
                    // The setter call marks the flag true, so the assignment after it decides the
                    // final state.
                    IndServicio = Enumerations.IdDocB_IndServicio.n3;
                    this.m_IsValidIndServicio = value;
                }
            }

        }
        
        /// <summary>
        /// Same presence pattern, with n1 as the default and the reset value.
        /// </summary>
        [ElementInfoSeqEnumOpt("FmaPago", "http://www.sii.cl/SiiDte", "IsValidFmaPago", null, typeof(Enumerations), "IdDocB_FmaPagoFromString", "IdDocB_FmaPagoToString")]
        public Enumerations.IdDocB_FmaPago FmaPago
        {
            get
            {
                if(! this.m_IsValidFmaPago )
                {
                    throw new LtInvalidStateException("The Property FmaPago is not valid. Set FmaPagoValid = " + "true" + "");
                }

                return this.m_FmaPago;
            }

            set
            {
                this.m_FmaPago = value;
                this.m_IsValidFmaPago = true;
            }

        }
        
        public bool IsValidFmaPago
        {
            get
            {
                return this.m_IsValidFmaPago;
            }

            set
            {
                if(value != m_IsValidFmaPago)
                {
                    // The setter call sets the flag true; the next line overwrites it with the
                    // requested state.
                    FmaPago = Enumerations.IdDocB_FmaPago.n1;
                    this.m_IsValidFmaPago = value;
                }
            }

        }
        
        /// <summary>
        /// Optional integer, checked with index 6 in the element order.
        /// </summary>
        [ElementInfoSeqPrimOpt("FmaPagExp", "http://www.sii.cl/SiiDte", "IsValidFmaPagExp", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger FmaPagExp
        {
            get
            {
                if(! this.m_IsValidFmaPagExp )
                {
                    throw new LtInvalidStateException("The Property FmaPagExp is not valid. Set FmaPagExpValid = " + "true" + "");
                }

                return this.m_FmaPagExp;
            }

            set
            {
                // The check comes before both assignments. A rejected value leaves the flag and
                // the old number unchanged, so a failed set never marks the element present.
                this.CheckElementRestriction(6, value);
                this.m_IsValidFmaPagExp = true;
                this.m_FmaPagExp = value;
            }

        }
        
        public bool IsValidFmaPagExp
        {
            get
            {
                return this.m_IsValidFmaPagExp;
            }

            set
            {
                if(value != m_IsValidFmaPagExp)
                {
                    // Resets the field directly rather than through FmaPagExp, so
                    // CheckElementRestriction does not see the 0. MntCancel and SaldoInsol instead
                    // reset through their setters.
                    m_FmaPagExp = (BigInteger)0;
                    this.m_IsValidFmaPagExp = value;
                }
            }

        }
        
        /// <summary>
        /// Optional date, checked with index 7. Once marked present, it is written into the
        /// existing field with the field's Date type.
        /// </summary>
        [ElementInfoSeqPrimOpt("FchCancel", "http://www.sii.cl/SiiDte", "IsValidFchCancel", null, Conversions.ConversionType.type_date, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
        public XmlDateTime FchCancel
        {
            get
            {
                if(! this.m_IsValidFchCancel )
                {
                    throw new LtInvalidStateException("The Property FchCancel is not valid. Set FchCancelValid = " + "true" + "");
                }

                return this.m_FchCancel;
            }

            set
            {
                this.CheckElementRestriction(7, value);
                this.m_IsValidFchCancel = true;
                this.m_FchCancel.SetDateTime(value, this.m_FchCancel.Type);
            }

        }
        
        public bool IsValidFchCancel
        {
            get
            {
                return this.m_IsValidFchCancel;
            }

            set
            {
                if(value != m_IsValidFchCancel)
                {
                    // Drops the old date by creating a fresh Date-typed value. This skips the
                    // setter and its check rather than changing the existing object.
                    m_FchCancel = new XmlDateTime(XmlDateTime.DateType.Date);
                    this.m_IsValidFchCancel = value;
                }
            }

        }
        
        /// <summary>
        /// Optional integer, checked with index 8.
        /// </summary>
        [ElementInfoSeqPrimOpt("MntCancel", "http://www.sii.cl/SiiDte", "IsValidMntCancel", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
        public BigInteger MntCancel
        {
            get
            {
                if(! this.m_IsValidMntCancel )
                {
                    throw new LtInvalidStateException("The Property MntCancel is not valid. Set MntCancelValid = " + "true" + "");
                }

                return this.m_MntCancel;
            }

            set
            {
                this.CheckElementRestriction(8, value);
                this.m_IsValidMntCancel = true;
                this.m_MntCancel = value;
            }

        }
        
        public bool IsValidMntCancel
        {
            get
            {
                return this.m_IsValidMntCancel;
            }

            set
            {
                if(value != m_IsValidMntCancel)
                {
                    // Unlike FmaPagExp, this reset goes through the setter. The 0 is handed to
                    // CheckElementRestriction and the flag is set true before the next line writes
                    // the requested state.
                    MntCancel = (BigInteger)0;
                    this.m_IsValidMntCancel = value;
                }
            }

        }
        
        /// <summary>
        /// Optional integer, checked with index 9.
        /// </summary>
        [ElementInfoSeqPrimOpt("SaldoInsol", "http://www.sii.cl/SiiDte", "IsValidSaldoInsol", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
        public BigInteger SaldoInsol
        {
            get
            {
                if(! this.m_IsValidSaldoInsol )
                {
                    throw new LtInvalidStateException("The Property SaldoInsol is not valid. Set SaldoInsolValid = " + "true" + "");
                }

                return this.m_SaldoInsol;
            }

            set
            {
                this.CheckElementRestriction(9, value);
                this.m_IsValidSaldoInsol = true;
                this.m_SaldoInsol = value;
            }

        }
        
        public bool IsValidSaldoInsol
        {
            get
            {
                return this.m_IsValidSaldoInsol;
            }

            set
            {
                if(value != m_IsValidSaldoInsol)
                {
                    // Resets through the setter, as MntCancel does. The 0 reaches
                    // CheckElementRestriction, and the following line settles the flag.
                    SaldoInsol = (BigInteger)0;
                    this.m_IsValidSaldoInsol = value;
                }
            }

        }
        
        /// <summary>
        /// Read-only collection property with no IsValid flag. Callers add or remove MntPagosB
        /// items on the returned object. It takes position 10 in the element order, which is why
        /// PeriodoDesde checks with 11.
        /// </summary>
        [ElementInfoSeqClsCol("MntPagos", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
        public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<MntPagosB> MntPagos
        {
            get
            {
                return this.m_MntPagos;
            }

        }
        
        /// <summary>
        /// Optional date, checked with index 11. Nothing here compares it with PeriodoHasta; each
        /// can be set without the other.
        /// </summary>
        [ElementInfoSeqPrimOpt("PeriodoDesde", "http://www.sii.cl/SiiDte", "IsValidPeriodoDesde", null, Conversions.ConversionType.type_date, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
        public XmlDateTime PeriodoDesde
        {
            get
            {
                if(! this.m_IsValidPeriodoDesde )
                {
                    throw new LtInvalidStateException("The Property PeriodoDesde is not valid. Set PeriodoDesdeValid = " + "true" + "");
                }

                return this.m_PeriodoDesde;
            }

            set
            {
                this.CheckElementRestriction(11, value);
                this.m_IsValidPeriodoDesde = true;
                // As with FchEmis, the date is written into the existing field with the field's
                // own Type.
                this.m_PeriodoDesde.SetDateTime(value, this.m_PeriodoDesde.Type);
            }

        }
        
        public bool IsValidPeriodoDesde
        {
            get
            {
                return this.m_IsValidPeriodoDesde;
            }

            set
            {
                if(value != m_IsValidPeriodoDesde)
                {
                    // Replaces the date with a fresh Date-typed value instead of calling the
                    // setter, so no check runs on the reset.
                    m_PeriodoDesde = new XmlDateTime(XmlDateTime.DateType.Date);
                    this.m_IsValidPeriodoDesde = value;
                }
            }

        }
        
        /// <summary>
        /// Optional date, checked with index 12, independent of PeriodoDesde.
        /// </summary>
        [ElementInfoSeqPrimOpt("PeriodoHasta", "http://www.sii.cl/SiiDte", "IsValidPeriodoHasta", null, Conversions.ConversionType.type_date, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
        public XmlDateTime PeriodoHasta
        {
            get
            {
                if(! this.m_IsValidPeriodoHasta )
                {
                    throw new LtInvalidStateException("The Property PeriodoHasta is not valid. Set PeriodoHastaValid = " + "true" + "");
                }

                return this.m_PeriodoHasta;
            }

            set
            {
                this.CheckElementRestriction(12, value);
                this.m_IsValidPeriodoHasta = true;
                this.m_PeriodoHasta.SetDateTime(value, this.m_PeriodoHasta.Type);
            }

        }
        
        public bool IsValidPeriodoHasta
        {
            get
            {
                return this.m_IsValidPeriodoHasta;
            }

            set
            {
                if(value != m_IsValidPeriodoHasta)
                {
                    // Same direct reset as PeriodoDesde, skipping CheckElementRestriction.
                    m_PeriodoHasta = new XmlDateTime(XmlDateTime.DateType.Date);
                    this.m_IsValidPeriodoHasta = value;
                }
            }

        }
        
        /// <summary>
        /// Optional MedioPagoType element with the same presence pattern, using CH as both default
        /// and reset value.
        /// </summary>
        [ElementInfoSeqEnumOpt("MedioPago", "http://www.sii.cl/SiiDte", "IsValidMedioPago", null, typeof(Enumerations), "MedioPagoTypeFromString", "MedioPagoTypeToString")]
        public Enumerations.MedioPagoType MedioPago
        {
            get
            {
                if (!this.m_IsValidMedioPago)
                {
                    throw new LtInvalidStateException("The Property MedioPago is not valid. Set MedioPagoValid = " + "true" + "");
                }

                return this.m_MedioPago;
            }

            set
            {
                this.m_MedioPago = value;
                this.m_IsValidMedioPago = true;
            }

        }
        
        public bool IsValidMedioPago
        {
            get
            {
                return this.m_IsValidMedioPago;
            }

            set
            {
                if(value != m_IsValidMedioPago)
                {
                    // The setter call marks the flag true; the next line stores the requested
                    // state.
                    MedioPago = Enumerations.MedioPagoType.CH;
                    this.m_IsValidMedioPago = value;
                }
            }

        }
        
        /// <summary>
        /// Optional enum, with AHORRO as both the Init default and the reset value.
        /// </summary>
        [ElementInfoSeqEnumOpt("TpoCtaPago", "http://www.sii.cl/SiiDte", "IsValidTpoCtaPago", null, typeof(Enumerations), "IdDocB_TpoCtaPagoFromString", "IdDocB_TpoCtaPagoToString")]
        public Enumerations.IdDocB_TpoCtaPago TpoCtaPago
        {
            get
            {
                if(! this.m_IsValidTpoCtaPago )
                {
                    throw new LtInvalidStateException("The Property TpoCtaPago is not valid. Set TpoCtaPagoValid = " + "true" + "");
                }

                return this.m_TpoCtaPago;
            }

            set
            {
                this.m_TpoCtaPago = value;
                this.m_IsValidTpoCtaPago = true;
            }

        }
        
        public bool IsValidTpoCtaPago
        {
            get
            {
                return this.m_IsValidTpoCtaPago;
            }

            set
            {
                if(value != m_IsValidTpoCtaPago)
                {
                    // Passes through the TpoCtaPago setter, so the flag is briefly true until the
                    // next line.
                    TpoCtaPago = Enumerations.IdDocB_TpoCtaPago.AHORRO;
                    this.m_IsValidTpoCtaPago = value;
                }
            }

        }
        
        /// <summary>
        /// Optional string, checked with index 15. Its attribute gives the Preserve whitespace
        /// rule, matching the WhitespaceUtils.Preserve call in the setter.
        /// </summary>
        [ElementInfoSeqPrimOpt("NumCtaPago", "http://www.sii.cl/SiiDte", "IsValidNumCtaPago", null, Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
        public string NumCtaPago
        {
            get
            {
                if(! this.m_IsValidNumCtaPago )
                {
                    throw new LtInvalidStateException("The Property NumCtaPago is not valid. Set NumCtaPagoValid = " + "true" + "");
                }

                return this.m_NumCtaPago;
            }

            set
            {
                this.CheckElementRestriction(15, value);
                // CheckElementRestriction sees the raw value. WhitespaceUtils.Preserve is applied
                // afterwards, and its result is what gets stored.
                value = WhitespaceUtils.Preserve(value);
                this.m_IsValidNumCtaPago = true;
                this.m_NumCtaPago = value;
            }

        }
        
        public bool IsValidNumCtaPago
        {
            get
            {
                return this.m_IsValidNumCtaPago;
            }

            set
            {
                if(value != m_IsValidNumCtaPago)
                {
                    // The empty-string reset goes through the setter, so it is checked and passed
                    // through Preserve. The flag turns true there and is then set to the requested
                    // state.
                    NumCtaPago = "";
                    this.m_IsValidNumCtaPago = value;
                }
            }

        }
        
        /// <summary>
        /// Optional string, checked with index 16 and stored after WhitespaceUtils.Preserve.
        /// </summary>
        [ElementInfoSeqPrimOpt("BcoPago", "http://www.sii.cl/SiiDte", "IsValidBcoPago", null, Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "40", "", "", "", "", "-1")]
        public string BcoPago
        {
            get
            {
                if(! this.m_IsValidBcoPago )
                {
                    throw new LtInvalidStateException("The Property BcoPago is not valid. Set BcoPagoValid = " + "true" + "");
                }

                return this.m_BcoPago;
            }

            set
            {
                this.CheckElementRestriction(16, value);
                // Preserve runs after the check, so the stored text is the processed value.
                value = WhitespaceUtils.Preserve(value);
                this.m_IsValidBcoPago = true;
                this.m_BcoPago = value;
            }

        }
        
        public bool IsValidBcoPago
        {
            get
            {
                return this.m_IsValidBcoPago;
            }

            set
            {
                if(value != m_IsValidBcoPago)
                {
                    // Resets through the setter like NumCtaPago; the next line decides the final
                    // flag.
                    BcoPago = "";
                    this.m_IsValidBcoPago = value;
                }
            }

        }
        
        /// <summary>
        /// Optional string, checked with index 17 and stored after WhitespaceUtils.Preserve.
        /// </summary>
        [ElementInfoSeqPrimOpt("TermPagoCdg", "http://www.sii.cl/SiiDte", "IsValidTermPagoCdg", null, Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "4", "", "", "", "", "-1")]
        public string TermPagoCdg
        {
            get
            {
                if(! this.m_IsValidTermPagoCdg )
                {
                    throw new LtInvalidStateException("The Property TermPagoCdg is not valid. Set TermPagoCdgValid = " + "true" + "");
                }

                return this.m_TermPagoCdg;
            }

            set
            {
                this.CheckElementRestriction(17, value);
                value = WhitespaceUtils.Preserve(value);
                this.m_IsValidTermPagoCdg = true;
                this.m_TermPagoCdg = value;
            }

        }
        
        public bool IsValidTermPagoCdg
        {
            get
            {
                return this.m_IsValidTermPagoCdg;
            }

            set
            {
                if(value != m_IsValidTermPagoCdg)
                {
                    // Resets through the setter, which marks it present until the next line.
                    TermPagoCdg = "";
                    this.m_IsValidTermPagoCdg = value;
                }
            }

        }
        
        /// <summary>
        /// Optional string, checked with index 18 and stored after WhitespaceUtils.Preserve.
        /// </summary>
        [ElementInfoSeqPrimOpt("TermPagoGlosa", "http://www.sii.cl/SiiDte", "IsValidTermPagoGlosa", null, Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "100", "", "", "", "", "-1")]
        public string TermPagoGlosa
        {
            get
            {
                if(! this.m_IsValidTermPagoGlosa )
                {
                    throw new LtInvalidStateException("The Property TermPagoGlosa is not valid. Set TermPagoGlosaValid = " + "true" + "");
                }

                return this.m_TermPagoGlosa;
            }

            set
            {
                this.CheckElementRestriction(18, value);
                value = WhitespaceUtils.Preserve(value);
                this.m_IsValidTermPagoGlosa = true;
                this.m_TermPagoGlosa = value;
            }

        }
        
        public bool IsValidTermPagoGlosa
        {
            get
            {
                return this.m_IsValidTermPagoGlosa;
            }

            set
            {
                if(value != m_IsValidTermPagoGlosa)
                {
                    // Reset goes through the setter, so the check and Preserve run on the reset
                    // value before the flag is settled.
                    TermPagoGlosa = "";
                    this.m_IsValidTermPagoGlosa = value;
                }
            }

        }
        
        /// <summary>
        /// Optional integer, checked with index 19.
        /// </summary>
        [ElementInfoSeqPrimOpt("TermPagoDias", "http://www.sii.cl/SiiDte", "IsValidTermPagoDias", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger TermPagoDias
        {
            get
            {
                if(! this.m_IsValidTermPagoDias )
                {
                    throw new LtInvalidStateException("The Property TermPagoDias is not valid. Set TermPagoDiasValid = " + "true" + "");
                }

                return this.m_TermPagoDias;
            }

            set
            {
                this.CheckElementRestriction(19, value);
                this.m_IsValidTermPagoDias = true;
                this.m_TermPagoDias = value;
            }

        }
        
        public bool IsValidTermPagoDias
        {
            get
            {
                return this.m_IsValidTermPagoDias;
            }

            set
            {
                if(value != m_IsValidTermPagoDias)
                {
                    // Resets the field directly, as FmaPagExp does, so CheckElementRestriction is
                    // not run on the 0.
                    m_TermPagoDias = (BigInteger)0;
                    this.m_IsValidTermPagoDias = value;
                }
            }

        }
        
        /// <summary>
        /// Optional date, checked with index 20, the last position in the element order.
        /// </summary>
        [ElementInfoSeqPrimOpt("FchVenc", "http://www.sii.cl/SiiDte", "IsValidFchVenc", null, Conversions.ConversionType.type_date, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
        public XmlDateTime FchVenc
        {
            get
            {
                if(! this.m_IsValidFchVenc )
                {
                    throw new LtInvalidStateException("The Property FchVenc is not valid. Set FchVencValid = " + "true" + "");
                }

                return this.m_FchVenc;
            }

            set
            {
                this.CheckElementRestriction(20, value);
                this.m_IsValidFchVenc = true;
                // Written into the existing field through SetDateTime with the field's own Date
                // type.
                this.m_FchVenc.SetDateTime(value, this.m_FchVenc.Type);
            }

        }
        
        public bool IsValidFchVenc
        {
            get
            {
                return this.m_IsValidFchVenc;
            }

            set
            {
                if(value != m_IsValidFchVenc)
                {
                    // Replaces the date with a fresh Date-typed value, bypassing the setter's
                    // check.
                    m_FchVenc = new XmlDateTime(XmlDateTime.DateType.Date);
                    this.m_IsValidFchVenc = value;
                }
            }

        }
        
        
        #region User Code
       
   /// <summary>
   /// Returns the same namespace string as TargetNamespace; the two are kept in step with the
   /// attributes.
   /// </summary>
   public override string Namespace => "http://www.sii.cl/SiiDte";

    /// <summary>
    /// Returns this object itself as its XmlObjectBase.
    /// </summary>
    public override XmlObjectBase GetBase()
        {
            return this;
        }

    #endregion

    }
}
