/*
 * Holds the identification block of a tax document as an XML-bound object for the Liquid XML
 * runtime: three mandatory values (document type, folio number, issue date), many optional values
 * that are each paired with a boolean presence flag, and a bounded collection of payment entries.
 * Both constructors go through Init, which sets every field to its default and clears every flag.
 * The property attributes give the runtime each element's name, conversion and, for optional
 * elements, the flag property that gates it. Setters check the value before storing it, and Clone
 * rebuilds the whole state field by field.
 */
using System;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;

namespace DocumentoDTE.SiiDte
{
/// <summary>
/// Maps the class to the element name "IdDoc" in the document namespace, the same name the
/// parameterless constructor assigns.
/// </summary>
[XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Element, "IdDoc", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
public class IdDocB : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
{
    
    /// <summary>
    /// Mandatory value with no flag, so its getter never throws; it holds the Init default until it
    /// is assigned.
    /// </summary>
    protected Enumerations.EXPType m_TipoDTE;

    /// <summary>
    /// Mandatory folio number; only the setter validates it, so the default from Init is never
    /// checked.
    /// </summary>
    protected BigInteger m_Folio;

    /// <summary>
    /// Created once in Init and kept for the object's lifetime; the FchEmis setter copies dates
    /// into this instance instead of replacing it.
    /// </summary>
    protected XmlDateTime m_FchEmis;

    /// <summary>
    /// Each optional value is paired with an m_IsValid flag. While the flag is false the public
    /// getter throws, and the stored value is only the default from Init or from the last reset.
    /// </summary>
    protected Enumerations.IdDocB_TipoDespacho m_TipoDespacho;
    protected bool m_IsValidTipoDespacho;

    protected Enumerations.IdDocB_IndServicio m_IndServicio;
    protected bool m_IsValidIndServicio;

    protected Enumerations.TipoTransVENTA m_TpoTranVenta;
    protected bool m_IsValidTpoTranVenta;

    protected Enumerations.IdDocB_FmaPago m_FmaPago;
    protected bool m_IsValidFmaPago;

    /// <summary>
    /// For the optional numeric and date pairs below, the flag is declared before the value; the
    /// pairing rule is the same as for the enum pairs.
    /// </summary>
    protected bool m_IsValidFmaPagExp;
    protected BigInteger m_FmaPagExp;

    protected bool m_IsValidFchCancel;
    protected XmlDateTime m_FchCancel;

    protected bool m_IsValidMntCancel;
    protected BigInteger m_MntCancel;

    protected bool m_IsValidSaldoInsol;
    protected BigInteger m_SaldoInsol;

    /// <summary>
    /// Repeating payment entries; the collection object is never replaced, and callers change it
    /// through the MntPagos getter.
    /// </summary>
    protected XmlObjectCollection<MntPagosB> m_MntPagos;

    protected bool m_IsValidPeriodoDesde;
    protected XmlDateTime m_PeriodoDesde;

    protected bool m_IsValidPeriodoHasta;
    protected XmlDateTime m_PeriodoHasta;

    protected Enumerations.MedioPagoType m_MedioPago;
    protected bool m_IsValidMedioPago;

    protected Enumerations.IdDocB_TpoCtaPago m_TpoCtaPago;
    protected bool m_IsValidTpoCtaPago;

    /// <summary>
    /// Optional text values default to the empty string while their flags are false.
    /// </summary>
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
    /// Uses the same element name as the class attribute, then runs Init so every field starts at
    /// its default.
    /// </summary>
    public IdDocB() : base()		
    {
        this._elementName="IdDoc";
        Init();
    } 

    /// <summary>
    /// Allows a different element name; Clone uses this constructor so a copy keeps the source's
    /// name.
    /// </summary>
    public IdDocB(string elementName) : base()		
    {
        this._elementName=elementName;
        Init();
    } 

    /// <summary>
    /// Resets the whole object. Mandatory fields get defaults and optional fields get a default
    /// value with a false flag, so a new instance reports no optional value as present.
    /// </summary>
    protected override void Init() 
    {
        Registration.iRegistrationIndicator = 0;

        m_TipoDTE = Enumerations.EXPType.n110;

        m_Folio = BigInteger.Parse("0");

        // Every date field is created with DateType.DateTime, and the date setters reuse that Type
        // when they copy a new value in.
        m_FchEmis = new XmlDateTime(XmlDateTime.DateType.DateTime);

        m_TipoDespacho = Enumerations.IdDocB_TipoDespacho.n1;
        m_IsValidTipoDespacho = false;

        m_IndServicio = Enumerations.IdDocB_IndServicio.n3;
        m_IsValidIndServicio = false;

        m_TpoTranVenta = Enumerations.TipoTransVENTA.n1;
        m_IsValidTpoTranVenta = false;

        m_FmaPago = Enumerations.IdDocB_FmaPago.n1;
        m_IsValidFmaPago = false;

        m_FmaPagExp = BigInteger.Parse("0");
        m_IsValidFmaPagExp = false;

        m_FchCancel = new XmlDateTime(XmlDateTime.DateType.DateTime);
        m_IsValidFchCancel = false;

        m_MntCancel = BigInteger.Parse("0");
        m_IsValidMntCancel = false;

        m_SaldoInsol = BigInteger.Parse("0");
        m_IsValidSaldoInsol = false;

        // The collection gets its element name, namespace, a minimum of 0 and a maximum of 30
        // entries. It is built here, so an object just created by Clone starts with an empty
        // collection.
        m_MntPagos = new XmlObjectCollection<MntPagosB>("MntPagos", "http://www.sii.cl/SiiDte", 0, 30, false);

        m_PeriodoDesde = new XmlDateTime(XmlDateTime.DateType.DateTime);
        m_IsValidPeriodoDesde = false;

        m_PeriodoHasta = new XmlDateTime(XmlDateTime.DateType.DateTime);
        m_IsValidPeriodoHasta = false;

        m_MedioPago = Enumerations.MedioPagoType.CH;
        m_IsValidMedioPago = false;

        m_TpoCtaPago = Enumerations.IdDocB_TpoCtaPago.AHORRO;
        m_IsValidTpoCtaPago = false;

        m_NumCtaPago = "";
        m_IsValidNumCtaPago = false;

        m_BcoPago = "";
        m_IsValidBcoPago = false;

        m_TermPagoCdg = "";
        m_IsValidTermPagoCdg = false;

        m_TermPagoGlosa = "";
        m_IsValidTermPagoGlosa = false;

        m_TermPagoDias = BigInteger.Parse("0");
        m_IsValidTermPagoDias = false;

        m_FchVenc = new XmlDateTime(XmlDateTime.DateType.DateTime);
        m_IsValidFchVenc = false;
    } 

    /// <summary>
    /// Builds an independent copy. Date objects and payment entries are cloned, so editing them on
    /// the copy leaves the source alone; enum, BigInteger and string fields are assigned directly.
    /// Each validity flag is copied next to its value.
    /// </summary>
    public override object Clone()
    {
        // The constructor runs Init, so r starts with defaults and an empty MntPagos before the
        // loop below appends copies.
        IdDocB r = new IdDocB(this._elementName);

        r.m_TipoDTE = this.m_TipoDTE;

        r.m_Folio = this.m_Folio;

        // Cloned rather than shared, because the date setters change the held XmlDateTime in place
        // and a shared instance would tie the two objects together.
        r.m_FchEmis = (XmlDateTime) this.m_FchEmis.Clone();

        r.m_TipoDespacho = this.m_TipoDespacho;
        r.m_IsValidTipoDespacho = this.m_IsValidTipoDespacho;

        r.m_IndServicio = this.m_IndServicio;
        r.m_IsValidIndServicio = this.m_IsValidIndServicio;

        r.m_TpoTranVenta = this.m_TpoTranVenta;
        r.m_IsValidTpoTranVenta = this.m_IsValidTpoTranVenta;

        r.m_FmaPago = this.m_FmaPago;
        r.m_IsValidFmaPago = this.m_IsValidFmaPago;

        r.m_FmaPagExp = this.m_FmaPagExp;
        r.m_IsValidFmaPagExp = this.m_IsValidFmaPagExp;

        r.m_FchCancel = (XmlDateTime) this.m_FchCancel.Clone();
        r.m_IsValidFchCancel = this.m_IsValidFchCancel;

        r.m_MntCancel = this.m_MntCancel;
        r.m_IsValidMntCancel = this.m_IsValidMntCancel;

        r.m_SaldoInsol = this.m_SaldoInsol;
        r.m_IsValidSaldoInsol = this.m_IsValidSaldoInsol;

        // Each entry is cloned before it is added, so the copy owns separate payment objects; an
        // empty source collection leaves the copy empty.
        foreach (MntPagosB i_MntPagos in this.m_MntPagos)
        {
            r.m_MntPagos.Add((MntPagosB)(i_MntPagos.Clone()));
        }

        r.m_PeriodoDesde = (XmlDateTime) this.m_PeriodoDesde.Clone();
        r.m_IsValidPeriodoDesde = this.m_IsValidPeriodoDesde;

        r.m_PeriodoHasta = (XmlDateTime) this.m_PeriodoHasta.Clone();
        r.m_IsValidPeriodoHasta = this.m_IsValidPeriodoHasta;

        r.m_MedioPago = this.m_MedioPago;
        r.m_IsValidMedioPago = this.m_IsValidMedioPago;

        r.m_TpoCtaPago = this.m_TpoCtaPago;
        r.m_IsValidTpoCtaPago = this.m_IsValidTpoCtaPago;

        r.m_NumCtaPago = this.m_NumCtaPago;
        r.m_IsValidNumCtaPago = this.m_IsValidNumCtaPago;

        r.m_BcoPago = this.m_BcoPago;
        r.m_IsValidBcoPago = this.m_IsValidBcoPago;

        r.m_TermPagoCdg = this.m_TermPagoCdg;
        r.m_IsValidTermPagoCdg = this.m_IsValidTermPagoCdg;

        r.m_TermPagoGlosa = this.m_TermPagoGlosa;
        r.m_IsValidTermPagoGlosa = this.m_IsValidTermPagoGlosa;

        r.m_TermPagoDias = this.m_TermPagoDias;
        r.m_IsValidTermPagoDias = this.m_IsValidTermPagoDias;

        r.m_FchVenc = (XmlDateTime) this.m_FchVenc.Clone();
        r.m_IsValidFchVenc = this.m_IsValidFchVenc;


        return r;
    } 

    /// <summary>
    /// Gives the runtime the document namespace; it returns the same value as the Namespace
    /// property at the end of the class.
    /// </summary>
    protected override string TargetNamespace
    {
        get
        {
            return "http://www.sii.cl/SiiDte";   
        }
    }
    
    
    /// <summary>
    /// Marks a mandatory enumerated element; the attribute names the Enumerations methods that
    /// convert it to and from its XML text.
    /// </summary>
    [ElementInfoSeqEnumMndAttribute("TipoDTE", "http://www.sii.cl/SiiDte", null, typeof(DocumentoDTE.SiiDte.Enumerations), "EXPTypeFromString", "EXPTypeToString")]
    public Enumerations.EXPType TipoDTE
    {
        get
        {
            return m_TipoDTE;
        }
        set
        {
            this.m_TipoDTE = value;
        }
    }



    [ElementInfoSeqPrimMndAttribute("Folio", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "1", "", "", "", "-1")]
    public BigInteger Folio
    {
        get
        {
            return m_Folio;
        }
        set
        {
            // The check runs before the assignment, so a value rejected by a throw leaves the
            // previous folio in place.
            base.CheckElementRestriction(1, value);
            this.m_Folio = value;
        }
    }


    /// <summary>
    /// Mandatory date element with the DateTimeEscaped conversion; it has no flag, so it is always
    /// readable.
    /// </summary>
    [ElementInfoSeqPrimMndAttribute("FchEmis", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
    public XmlDateTime FchEmis
    {
        get
        {
            // Returns the held instance itself, so a caller that changes the returned XmlDateTime
            // changes this object's issue date.
            return m_FchEmis;
        }
        set
        {
            base.CheckElementRestriction(2, value);
            // Copies the value into the existing field, keeping its own DateType instead of the
            // caller's, and never stores the caller's object.
            this.m_FchEmis.SetDateTime(value, this.m_FchEmis.Type);
        }
    }


    /// <summary>
    /// The third argument names the flag property the runtime reads to decide whether this optional
    /// element is present.
    /// </summary>
    [ElementInfoSeqEnumOptAttribute("TipoDespacho", "http://www.sii.cl/SiiDte", "IsValidTipoDespacho", null, typeof(DocumentoDTE.SiiDte.Enumerations), "IdDocB_TipoDespachoFromString", "IdDocB_TipoDespachoToString")]
    public Enumerations.IdDocB_TipoDespacho TipoDespacho
    {
        get
        {
            // Reading before a value is set or after the flag is cleared throws; test
            // IsValidTipoDespacho first.
            if (m_IsValidTipoDespacho == false) throw new LtInvalidStateException("The Property TipoDespacho is not valid. Set TipoDespachoValid = true");
            return m_TipoDespacho;
        }
        set
        {
            // Assigning a value is enough to mark it present; no separate flag call is needed.
            this.m_TipoDespacho = value;
            this.m_IsValidTipoDespacho = true;
        }
    }

    public bool IsValidTipoDespacho
    {
        get
        {
            return m_IsValidTipoDespacho;
        }
        set
        {
            if (value != this.m_IsValidTipoDespacho)
            {
                // The reset goes through the public setter, so the default is stored the same way
                // as a caller's value. The next line must run after it, because that setter always
                // leaves the flag true.
                TipoDespacho = Enumerations.IdDocB_TipoDespacho.n1;
                this.m_IsValidTipoDespacho = value;
            }
        }
    }

    [ElementInfoSeqEnumOptAttribute("IndServicio", "http://www.sii.cl/SiiDte", "IsValidIndServicio", null, typeof(DocumentoDTE.SiiDte.Enumerations), "IdDocB_IndServicioFromString", "IdDocB_IndServicioToString")]
    public Enumerations.IdDocB_IndServicio IndServicio
    {
        get
        {
            // Same gate as TipoDespacho: reading is only allowed while IsValidIndServicio is true.
            if (m_IsValidIndServicio == false) throw new LtInvalidStateException("The Property IndServicio is not valid. Set IndServicioValid = true");
            return m_IndServicio;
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
            return m_IsValidIndServicio;
        }
        set
        {
            // Clearing or setting the flag resets the value to n3, the same default Init uses, and
            // then applies the requested flag.
            if (value != this.m_IsValidIndServicio)
            {
                IndServicio = Enumerations.IdDocB_IndServicio.n3;
                this.m_IsValidIndServicio = value;
            }
        }
    }

    [ElementInfoSeqEnumOptAttribute("TpoTranVenta", "http://www.sii.cl/SiiDte", "IsValidTpoTranVenta", null, typeof(DocumentoDTE.SiiDte.Enumerations), "TipoTransVENTAFromString", "TipoTransVENTAToString")]
    public Enumerations.TipoTransVENTA TpoTranVenta
    {
        get
        {
            if (m_IsValidTpoTranVenta == false) throw new LtInvalidStateException("The Property TpoTranVenta is not valid. Set TpoTranVentaValid = true");
            return m_TpoTranVenta;
        }
        set
        {
            this.m_TpoTranVenta = value;
            this.m_IsValidTpoTranVenta = true;
        }
    }

    public bool IsValidTpoTranVenta
    {
        get
        {
            return m_IsValidTpoTranVenta;
        }
        set
        {
            // Any change of the flag puts n1 back, so turning the flag off and on again loses the
            // value set before.
            if (value != this.m_IsValidTpoTranVenta)
            {
                TpoTranVenta = Enumerations.TipoTransVENTA.n1;
                this.m_IsValidTpoTranVenta = value;
            }
        }
    }

    [ElementInfoSeqEnumOptAttribute("FmaPago", "http://www.sii.cl/SiiDte", "IsValidFmaPago", null, typeof(DocumentoDTE.SiiDte.Enumerations), "IdDocB_FmaPagoFromString", "IdDocB_FmaPagoToString")]
    public Enumerations.IdDocB_FmaPago FmaPago
    {
        get
        {
            if (m_IsValidFmaPago == false) throw new LtInvalidStateException("The Property FmaPago is not valid. Set FmaPagoValid = true");
            return m_FmaPago;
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
            return m_IsValidFmaPago;
        }
        set
        {
            // Same reset pattern; setting the flag true is a way to mark the element present with
            // the default FmaPago value.
            if (value != this.m_IsValidFmaPago)
            {
                FmaPago = Enumerations.IdDocB_FmaPago.n1;
                this.m_IsValidFmaPago = value;
            }
        }
    }

    [ElementInfoSeqPrimOptAttribute("FmaPagExp", "http://www.sii.cl/SiiDte", "IsValidFmaPagExp", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "1", "", "", "", "-1")]
    public BigInteger FmaPagExp
    {
        get
        {
            if (m_IsValidFmaPagExp == false) throw new LtInvalidStateException("The Property FmaPagExp is not valid. Set FmaPagExpValid = true");
            return m_FmaPagExp;
        }
        set
        {
            // The restriction check runs before the flag is set, so a value rejected by a throw
            // leaves both the flag and the stored number unchanged.
            base.CheckElementRestriction(7, value);
            this.m_IsValidFmaPagExp = true;
            this.m_FmaPagExp = value;
        }
    }

    public bool IsValidFmaPagExp
    {
        get
        {
            return m_IsValidFmaPagExp;
        }
        set
        {
            if (value != this.m_IsValidFmaPagExp)
            {
                // The reset writes the field directly, so the FmaPagExp restriction check does
                // not run on the zero default.
                m_FmaPagExp = BigInteger.Parse("0");
                this.m_IsValidFmaPagExp = value;
            }
        }
    }



    [ElementInfoSeqPrimOptAttribute("FchCancel", "http://www.sii.cl/SiiDte", "IsValidFchCancel", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
    public XmlDateTime FchCancel
    {
        get
        {
            // The date object exists even while the flag is false; the throw only hides it from
            // callers.
            if (m_IsValidFchCancel == false) throw new LtInvalidStateException("The Property FchCancel is not valid. Set FchCancelValid = true");
            return m_FchCancel;
        }
        set
        {
            base.CheckElementRestriction(8, value);
            this.m_IsValidFchCancel = true;
            // Copies into the held instance and keeps its DateType, so callers who kept a
            // reference from a get since the last flag change see the new date.
            this.m_FchCancel.SetDateTime(value, this.m_FchCancel.Type);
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
            if (value != this.m_IsValidFchCancel)
            {
                // A fresh XmlDateTime is stored directly, bypassing the setter, so the held
                // instance is replaced rather than overwritten in place.
                m_FchCancel = new XmlDateTime(XmlDateTime.DateType.DateTime);
                this.m_IsValidFchCancel = value;
            }
        }
    }

    [ElementInfoSeqPrimOptAttribute("MntCancel", "http://www.sii.cl/SiiDte", "IsValidMntCancel", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "0", "", "", "", "-1")]
    public BigInteger MntCancel
    {
        get
        {
            if (m_IsValidMntCancel == false) throw new LtInvalidStateException("The Property MntCancel is not valid. Set MntCancelValid = true");
            return m_MntCancel;
        }
        set
        {
            // Validated before the flag and value change, like the other numeric optional
            // elements.
            base.CheckElementRestriction(9, value);
            this.m_IsValidMntCancel = true;
            this.m_MntCancel = value;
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
            if (value != this.m_IsValidMntCancel)
            {
                MntCancel = BigInteger.Parse("0");
                this.m_IsValidMntCancel = value;
            }
        }
    }

    [ElementInfoSeqPrimOptAttribute("SaldoInsol", "http://www.sii.cl/SiiDte", "IsValidSaldoInsol", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "0", "", "", "", "-1")]
    public BigInteger SaldoInsol
    {
        get
        {
            if (m_IsValidSaldoInsol == false) throw new LtInvalidStateException("The Property SaldoInsol is not valid. Set SaldoInsolValid = true");
            return m_SaldoInsol;
        }
        set
        {
            // A value rejected by a throw in the check leaves SaldoInsol and its flag as they
            // were.
            base.CheckElementRestriction(10, value);
            this.m_IsValidSaldoInsol = true;
            this.m_SaldoInsol = value;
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
            if (value != this.m_IsValidSaldoInsol)
            {
                // Resetting to zero through the setter runs the restriction check on that zero as
                // well.
                SaldoInsol = BigInteger.Parse("0");
                this.m_IsValidSaldoInsol = value;
            }
        }
    }

    /// <summary>
    /// Read-only: callers add and remove entries on the returned collection, and Clone relies on
    /// this same instance existing after Init.
    /// </summary>
    [ElementInfoSeqClsColAttribute("MntPagos", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
    public XmlObjectCollection<MntPagosB> MntPagos
    {
        get
        {
            return m_MntPagos;
        }
    }
    
    [ElementInfoSeqPrimOptAttribute("PeriodoDesde", "http://www.sii.cl/SiiDte", "IsValidPeriodoDesde", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
    public XmlDateTime PeriodoDesde
    {
        get
        {
            if (m_IsValidPeriodoDesde == false) throw new LtInvalidStateException("The Property PeriodoDesde is not valid. Set PeriodoDesdeValid = true");
            return m_PeriodoDesde;
        }
        set
        {
            // Checked first, then flagged, then copied into the held instance while keeping its
            // DateType.
            base.CheckElementRestriction(12, value);
            this.m_IsValidPeriodoDesde = true;
            this.m_PeriodoDesde.SetDateTime(value, this.m_PeriodoDesde.Type);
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
            if (value != this.m_IsValidPeriodoDesde)
            {
                // Any change of the flag replaces the date with a fresh DateTime-type value,
                // without the setter, before the flag takes the requested state.
                m_PeriodoDesde = new XmlDateTime(XmlDateTime.DateType.DateTime);
                this.m_IsValidPeriodoDesde = value;
            }
        }
    }

    [ElementInfoSeqPrimOptAttribute("PeriodoHasta", "http://www.sii.cl/SiiDte", "IsValidPeriodoHasta", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
    public XmlDateTime PeriodoHasta
    {
        get
        {
            if (m_IsValidPeriodoHasta == false) throw new LtInvalidStateException("The Property PeriodoHasta is not valid. Set PeriodoHastaValid = true");
            return m_PeriodoHasta;
        }
        set
        {
            // Same order as PeriodoDesde: check, mark present, then copy into the existing object.
            base.CheckElementRestriction(13, value);
            this.m_IsValidPeriodoHasta = true;
            this.m_PeriodoHasta.SetDateTime(value, this.m_PeriodoHasta.Type);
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
            if (value != this.m_IsValidPeriodoHasta)
            {
                // Turning the flag off replaces the object with a fresh default one, so a later
                // get after turning it back on returns the default date.
                m_PeriodoHasta = new XmlDateTime(XmlDateTime.DateType.DateTime);
                this.m_IsValidPeriodoHasta = value;
            }
        }
    }

    /// <summary>
    /// Optional enumerated element whose conversion methods are named in the attribute.
    /// </summary>
    [ElementInfoSeqEnumOptAttribute("MedioPago", "http://www.sii.cl/SiiDte", "IsValidMedioPago", null, typeof(DocumentoDTE.SiiDte.Enumerations), "MedioPagoTypeFromString", "MedioPagoTypeToString")]
    public Enumerations.MedioPagoType MedioPago
    {
        get
        {
            if (m_IsValidMedioPago == false) throw new LtInvalidStateException("The Property MedioPago is not valid. Set MedioPagoValid = true");
            return m_MedioPago;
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
            return m_IsValidMedioPago;
        }
        set
        {
            if (value != this.m_IsValidMedioPago)
            {
                // Resets to CH, the default Init assigns, before the requested flag is stored.
                MedioPago = Enumerations.MedioPagoType.CH;
                this.m_IsValidMedioPago = value;
            }
        }
    }

    [ElementInfoSeqEnumOptAttribute("TpoCtaPago", "http://www.sii.cl/SiiDte", "IsValidTpoCtaPago", null, typeof(DocumentoDTE.SiiDte.Enumerations), "IdDocB_TpoCtaPagoFromString", "IdDocB_TpoCtaPagoToString")]
    public Enumerations.IdDocB_TpoCtaPago TpoCtaPago
    {
        get
        {
            if (m_IsValidTpoCtaPago == false) throw new LtInvalidStateException("The Property TpoCtaPago is not valid. Set TpoCtaPagoValid = true");
            return m_TpoCtaPago;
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
            return m_IsValidTpoCtaPago;
        }
        set
        {
            if (value != this.m_IsValidTpoCtaPago)
            {
                // Resets to AHORRO, matching Init, then applies the requested flag state.
                TpoCtaPago = Enumerations.IdDocB_TpoCtaPago.AHORRO;
                this.m_IsValidTpoCtaPago = value;
            }
        }
    }

    /// <summary>
    /// The attribute declares a collapse whitespace rule for this text element, together with the
    /// length figure "20".
    /// </summary>
    [ElementInfoSeqPrimOptAttribute("NumCtaPago", "http://www.sii.cl/SiiDte", "IsValidNumCtaPago", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "20", "", "", "", "", "-1")]
    public string NumCtaPago
    {
        get
        {
            if (m_IsValidNumCtaPago == false) throw new LtInvalidStateException("The Property NumCtaPago is not valid. Set NumCtaPagoValid = true");
            return m_NumCtaPago;
        }
        set
        {
            // The check sees the caller's raw string; WhitespaceUtils.Preserve is applied only
            // afterwards, and its result is what gets stored.
            base.CheckElementRestriction(16, value);
            value = WhitespaceUtils.Preserve(value);
            this.m_IsValidNumCtaPago = true;
            this.m_NumCtaPago = value;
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
            if (value != this.m_IsValidNumCtaPago)
            {
                // The empty-string reset goes through the setter, so it is checked and passed
                // through WhitespaceUtils.Preserve like any other value.
                NumCtaPago = "";
                this.m_IsValidNumCtaPago = value;
            }
        }
    }

    [ElementInfoSeqPrimOptAttribute("BcoPago", "http://www.sii.cl/SiiDte", "IsValidBcoPago", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "40", "", "", "", "", "-1")]
    public string BcoPago
    {
        get
        {
            if (m_IsValidBcoPago == false) throw new LtInvalidStateException("The Property BcoPago is not valid. Set BcoPagoValid = true");
            return m_BcoPago;
        }
        set
        {
            // Same order as NumCtaPago: check the raw value, then process its whitespace, then
            // mark present and store.
            base.CheckElementRestriction(17, value);
            value = WhitespaceUtils.Preserve(value);
            this.m_IsValidBcoPago = true;
            this.m_BcoPago = value;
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
            if (value != this.m_IsValidBcoPago)
            {
                // Any flag change stores an empty string before applying the requested flag.
                BcoPago = "";
                this.m_IsValidBcoPago = value;
            }
        }
    }

    [ElementInfoSeqPrimOptAttribute("TermPagoCdg", "http://www.sii.cl/SiiDte", "IsValidTermPagoCdg", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "4", "", "", "", "", "-1")]
    public string TermPagoCdg
    {
        get
        {
            if (m_IsValidTermPagoCdg == false) throw new LtInvalidStateException("The Property TermPagoCdg is not valid. Set TermPagoCdgValid = true");
            return m_TermPagoCdg;
        }
        set
        {
            // Check, whitespace processing, flag, store: the order shared by all optional text
            // elements here.
            base.CheckElementRestriction(18, value);
            value = WhitespaceUtils.Preserve(value);
            this.m_IsValidTermPagoCdg = true;
            this.m_TermPagoCdg = value;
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
            if (value != this.m_IsValidTermPagoCdg)
            {
                // Empty-string reset through the setter, then the requested flag.
                TermPagoCdg = "";
                this.m_IsValidTermPagoCdg = value;
            }
        }
    }

    [ElementInfoSeqPrimOptAttribute("TermPagoGlosa", "http://www.sii.cl/SiiDte", "IsValidTermPagoGlosa", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "100", "", "", "", "", "-1")]
    public string TermPagoGlosa
    {
        get
        {
            if (m_IsValidTermPagoGlosa == false) throw new LtInvalidStateException("The Property TermPagoGlosa is not valid. Set TermPagoGlosaValid = true");
            return m_TermPagoGlosa;
        }
        set
        {
            // The longest of the text elements by the attribute's length figure; it follows the
            // same check-then-store sequence.
            base.CheckElementRestriction(19, value);
            value = WhitespaceUtils.Preserve(value);
            this.m_IsValidTermPagoGlosa = true;
            this.m_TermPagoGlosa = value;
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
            if (value != this.m_IsValidTermPagoGlosa)
            {
                // Resets the text to empty through the setter before the flag takes the requested
                // value.
                TermPagoGlosa = "";
                this.m_IsValidTermPagoGlosa = value;
            }
        }
    }

    [ElementInfoSeqPrimOptAttribute("TermPagoDias", "http://www.sii.cl/SiiDte", "IsValidTermPagoDias", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "1", "", "", "", "-1")]
    public BigInteger TermPagoDias
    {
        get
        {
            if (m_IsValidTermPagoDias == false) throw new LtInvalidStateException("The Property TermPagoDias is not valid. Set TermPagoDiasValid = true");
            return m_TermPagoDias;
        }
        set
        {
            // Checked like FmaPagExp before the flag is set and the value stored.
            base.CheckElementRestriction(20, value);
            this.m_IsValidTermPagoDias = true;
            this.m_TermPagoDias = value;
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
            if (value != this.m_IsValidTermPagoDias)
            {
                // The zero reset is stored without the setter's restriction check before the
                // flag is written.
                m_TermPagoDias = BigInteger.Parse("0");
                this.m_IsValidTermPagoDias = value;
            }
        }
    }

    [ElementInfoSeqPrimOptAttribute("FchVenc", "http://www.sii.cl/SiiDte", "IsValidFchVenc", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
    public XmlDateTime FchVenc
    {
        get
        {
            // Read access is gated by the flag like every other optional element.
            if (m_IsValidFchVenc == false) throw new LtInvalidStateException("The Property FchVenc is not valid. Set FchVencValid = true");
            return m_FchVenc;
        }
        set
        {
            base.CheckElementRestriction(21, value);
            this.m_IsValidFchVenc = true;
            // Keeps the field's own DateType when copying the caller's date into the held
            // instance.
            this.m_FchVenc.SetDateTime(value, this.m_FchVenc.Type);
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
            if (value != this.m_IsValidFchVenc)
            {
                // Last optional element; it resets like the other dates, with a fresh
                // DateTime-type value replacing the held one.
                m_FchVenc = new XmlDateTime(XmlDateTime.DateType.DateTime);
                this.m_IsValidFchVenc = value;
            }
        }
    }
    /// <summary>
    /// Returns the same namespace as TargetNamespace.
    /// </summary>
    public override string Namespace
    {
        get
        {
            return "http://www.sii.cl/SiiDte";
        }
    }
    /// <summary>
    /// Returns this object itself as its XmlObjectBase.
    /// </summary>
    public override XmlObjectBase GetBase()
    {
        return this;
    }
}
}
