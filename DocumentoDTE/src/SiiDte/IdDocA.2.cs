using System;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;
namespace DocumentoDTE.SiiDte
{
[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, @"IdDoc", @"http://www.sii.cl/SiiDte"
, true, false, default(Conversions.ConversionType), null, false)]
public class IdDocA : XmlCommonBase
{
	protected new Enumerations.LIQType m_TipoDTE;
	protected new BigInteger m_Folio;
	protected new XmlDateTime m_FchEmis;
	protected new Enumerations.IdDocA_IndServicio m_IndServicio;
	protected new bool m_IsValidIndServicio;
	protected new Enumerations.IdDocA_MntBruto m_MntBruto;
	protected new bool m_IsValidMntBruto;
	protected new Enumerations.IdDocA_FmaPago m_FmaPago;
	protected new bool m_IsValidFmaPago;
	// FchCancel is an optional field. You can test for its presence by calling the IsValidFchCancel property
	protected new bool m_IsValidFchCancel;
	protected new XmlDateTime m_FchCancel;
	// MntCancel is an optional field. You can test for its presence by calling the IsValidMntCancel property
	protected new bool m_IsValidMntCancel;
	protected new BigInteger m_MntCancel;
	// SaldoInsol is an optional field. You can test for its presence by calling the IsValidSaldoInsol property
	protected new bool m_IsValidSaldoInsol;
	protected new BigInteger m_SaldoInsol;
	protected new XmlObjectCollection<MntPagosA> m_MntPagos;
	// PeriodoDesde is an optional field. You can test for its presence by calling the IsValidPeriodoDesde property
	protected new bool m_IsValidPeriodoDesde;
	protected new XmlDateTime m_PeriodoDesde;
	// PeriodoHasta is an optional field. You can test for its presence by calling the IsValidPeriodoHasta property
	protected new bool m_IsValidPeriodoHasta;
	protected new XmlDateTime m_PeriodoHasta;
	protected new Enumerations.MedioPagoType m_MedioPago;
	protected new bool m_IsValidMedioPago;
	protected new Enumerations.IdDocA_TpoCtaPago m_TpoCtaPago;
	protected new bool m_IsValidTpoCtaPago;
	protected new bool m_IsValidNumCtaPago;
	protected new string m_NumCtaPago;
	protected new bool m_IsValidBcoPago;
	protected new string m_BcoPago;
	protected new bool m_IsValidTermPagoCdg;
	protected new string m_TermPagoCdg;
	protected new bool m_IsValidTermPagoGlosa;
	protected new string m_TermPagoGlosa;
	protected new bool m_IsValidTermPagoDias;
	protected new BigInteger m_TermPagoDias;
	// FchVenc is an optional field. You can test for its presence by calling the IsValidFchVenc property
	protected new bool m_IsValidFchVenc;
	protected new XmlDateTime m_FchVenc;
	public IdDocA() 
	{
		_elementName = @"IdDoc";
		Init();
	}
	public IdDocA(string elementName) 
	{
		_elementName = elementName;
		Init();
	}
	protected override void Init()
	{
		Registration.iRegistrationIndicator = 0;
		// TipoDTE is a mandatory field of the struct IdDocA
		m_TipoDTE = Enumerations.LIQType.n43;
		// Folio is a mandatory field of the struct IdDocA
		m_Folio = (BigInteger)0 ;
		// FchEmis is a mandatory field of the struct IdDocA
		m_FchEmis = new XmlDateTime(XmlDateTime.DateType.Date);
		// IndServicio is an optional field of the struct IdDocA
		m_IndServicio = Enumerations.IdDocA_IndServicio.n1;
		m_IsValidIndServicio = false;
		// MntBruto is an optional field of the struct IdDocA
		m_MntBruto = Enumerations.IdDocA_MntBruto.n1;
		m_IsValidMntBruto = false;
		// FmaPago is an optional field of the struct IdDocA
		m_FmaPago = Enumerations.IdDocA_FmaPago.n1;
		m_IsValidFmaPago = false;
		m_IsValidFchCancel = false;
		m_FchCancel = new XmlDateTime(XmlDateTime.DateType.Date);
		m_IsValidMntCancel = false;
		m_MntCancel = (BigInteger)0 ;
		m_IsValidSaldoInsol = false;
		m_SaldoInsol = (BigInteger)0 ;
		// MntPagos is a collection of the struct IdDocA
		m_MntPagos = new XmlObjectCollection<MntPagosA>("MntPagos", "http://www.sii.cl/SiiDte", 0,30, false);
		m_IsValidPeriodoDesde = false;
		m_PeriodoDesde = new XmlDateTime(XmlDateTime.DateType.Date);
		m_IsValidPeriodoHasta = false;
		m_PeriodoHasta = new XmlDateTime(XmlDateTime.DateType.Date);
		// MedioPago is an optional field of the struct IdDocA
		m_MedioPago = Enumerations.MedioPagoType.CH;
		m_IsValidMedioPago = false;
		// TpoCtaPago is an optional field of the struct IdDocA
		m_TpoCtaPago = Enumerations.IdDocA_TpoCtaPago.AHORRO;
		m_IsValidTpoCtaPago = false;
		m_IsValidNumCtaPago = false;
		m_NumCtaPago = @"";
		m_IsValidBcoPago = false;
		m_BcoPago = @"";
		m_IsValidTermPagoCdg = false;
		m_TermPagoCdg = @"";
		m_IsValidTermPagoGlosa = false;
		m_TermPagoGlosa = @"";
		m_IsValidTermPagoDias = false;
		m_TermPagoDias = (BigInteger)0 ;
		m_IsValidFchVenc = false;
		m_FchVenc = new XmlDateTime(XmlDateTime.DateType.Date);
	}
	public override Object Clone()
	{
		IdDocA xmlCopy = new IdDocA(_elementName);
		xmlCopy.m_TipoDTE = m_TipoDTE;
		xmlCopy.m_Folio = m_Folio;
		xmlCopy.m_FchEmis = (XmlDateTime)m_FchEmis.Clone();
		xmlCopy.m_IndServicio = m_IndServicio;
		xmlCopy.m_IsValidIndServicio = m_IsValidIndServicio;
		xmlCopy.m_MntBruto = m_MntBruto;
		xmlCopy.m_IsValidMntBruto = m_IsValidMntBruto;
		xmlCopy.m_FmaPago = m_FmaPago;
		xmlCopy.m_IsValidFmaPago = m_IsValidFmaPago;
		xmlCopy.m_FchCancel = (XmlDateTime)m_FchCancel.Clone();
		xmlCopy.m_IsValidFchCancel = m_IsValidFchCancel;
		xmlCopy.m_MntCancel = m_MntCancel;
		xmlCopy.m_IsValidMntCancel = m_IsValidMntCancel;
		xmlCopy.m_SaldoInsol = m_SaldoInsol;
		xmlCopy.m_IsValidSaldoInsol = m_IsValidSaldoInsol;
		foreach(MntPagosA item in m_MntPagos)
		{
			xmlCopy.m_MntPagos.Add((MntPagosA)item.Clone());
		}
		xmlCopy.m_PeriodoDesde = (XmlDateTime)m_PeriodoDesde.Clone();
		xmlCopy.m_IsValidPeriodoDesde = m_IsValidPeriodoDesde;
		xmlCopy.m_PeriodoHasta = (XmlDateTime)m_PeriodoHasta.Clone();
		xmlCopy.m_IsValidPeriodoHasta = m_IsValidPeriodoHasta;
		xmlCopy.m_MedioPago = m_MedioPago;
		xmlCopy.m_IsValidMedioPago = m_IsValidMedioPago;
		xmlCopy.m_TpoCtaPago = m_TpoCtaPago;
		xmlCopy.m_IsValidTpoCtaPago = m_IsValidTpoCtaPago;
		xmlCopy.m_NumCtaPago = m_NumCtaPago;
		xmlCopy.m_IsValidNumCtaPago = m_IsValidNumCtaPago;
		xmlCopy.m_BcoPago = m_BcoPago;
		xmlCopy.m_IsValidBcoPago = m_IsValidBcoPago;
		xmlCopy.m_TermPagoCdg = m_TermPagoCdg;
		xmlCopy.m_IsValidTermPagoCdg = m_IsValidTermPagoCdg;
		xmlCopy.m_TermPagoGlosa = m_TermPagoGlosa;
		xmlCopy.m_IsValidTermPagoGlosa = m_IsValidTermPagoGlosa;
		xmlCopy.m_TermPagoDias = m_TermPagoDias;
		xmlCopy.m_IsValidTermPagoDias = m_IsValidTermPagoDias;
		xmlCopy.m_FchVenc = (XmlDateTime)m_FchVenc.Clone();
		xmlCopy.m_IsValidFchVenc = m_IsValidFchVenc;
		return xmlCopy;
	}
	protected override string TargetNamespace
	{
		get { return @"http://www.sii.cl/SiiDte"; }
	}
	[ElementInfoSeqEnumMnd(@"TipoDTE", @"http://www.sii.cl/SiiDte", null, typeof(DocumentoDTE.SiiDte.Enumerations), "LIQTypeFromString", "LIQTypeToString")]
	public Enumerations.LIQType TipoDTE
	{
		get {return m_TipoDTE;} 
		set { m_TipoDTE = value;}
	}
	
	[ElementInfoSeqPrimMnd(@"Folio", @"http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, @"", @"-1", @"-1", @"1", @"", @"", @"", @"-1")]
	public BigInteger Folio
	{
		get {return m_Folio;}
		set {CheckElementRestriction(1, value); m_Folio = value;}
	}
	
	[ElementInfoSeqPrimMnd(@"FchEmis", @"http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse, @"", @"-1", @"-1", @"2000-01-01", @"2050-12-31", @"", @"", @"-1")]
	public XmlDateTime FchEmis
	{
		// See the ISO 8601 rules for expressing the xsd:dateTime
		get {return m_FchEmis;} 
		set {CheckElementRestriction(2, value); m_FchEmis.SetDateTime(value, m_FchEmis.Type);}
	}
	
	// IndServicio is an optional field of the struct IdDocA
	// A call the the IndServicio() property will throw an exception if this element is invalid.
	// You can first determine if the data returned is valid by querying the IsValidIndServicio flag
	[ElementInfoSeqEnumOpt(@"IndServicio", @"http://www.sii.cl/SiiDte", @"IsValidIndServicio", null, typeof(DocumentoDTE.SiiDte.Enumerations), "IdDocA_IndServicioFromString", "IdDocA_IndServicioToString")]
	public Enumerations.IdDocA_IndServicio IndServicio
	{
		get {if(m_IsValidIndServicio == false) {throw new LtInvalidStateException("The Property IndServicio is not valid. Set IndServicioValid = true"); }  return m_IndServicio;} 
		set {m_IndServicio = value; m_IsValidIndServicio = true;}
	}
	public bool IsValidIndServicio
	{
		get { return m_IsValidIndServicio;} 
		set { if (value != m_IsValidIndServicio) {IndServicio = Enumerations.IdDocA_IndServicio.n1; m_IsValidIndServicio = value; } }
	}
	
	// MntBruto is an optional field of the struct IdDocA
	// A call the the MntBruto() property will throw an exception if this element is invalid.
	// You can first determine if the data returned is valid by querying the IsValidMntBruto flag
	[ElementInfoSeqEnumOpt(@"MntBruto", @"http://www.sii.cl/SiiDte", @"IsValidMntBruto", null, typeof(DocumentoDTE.SiiDte.Enumerations), "IdDocA_MntBrutoFromString", "IdDocA_MntBrutoToString")]
	public Enumerations.IdDocA_MntBruto MntBruto
	{
		get {if(m_IsValidMntBruto == false) {throw new LtInvalidStateException("The Property MntBruto is not valid. Set MntBrutoValid = true"); }  return m_MntBruto;} 
		set {m_MntBruto = value; m_IsValidMntBruto = true;}
	}
	public bool IsValidMntBruto
	{
		get { return m_IsValidMntBruto;} 
		set { if (value != m_IsValidMntBruto) {MntBruto = Enumerations.IdDocA_MntBruto.n1; m_IsValidMntBruto = value; } }
	}
	
	// FmaPago is an optional field of the struct IdDocA
	// A call the the FmaPago() property will throw an exception if this element is invalid.
	// You can first determine if the data returned is valid by querying the IsValidFmaPago flag
	[ElementInfoSeqEnumOpt(@"FmaPago", @"http://www.sii.cl/SiiDte", @"IsValidFmaPago", null, typeof(DocumentoDTE.SiiDte.Enumerations), "IdDocA_FmaPagoFromString", "IdDocA_FmaPagoToString")]
	public Enumerations.IdDocA_FmaPago FmaPago
	{
		get {if(m_IsValidFmaPago == false) {throw new LtInvalidStateException("The Property FmaPago is not valid. Set FmaPagoValid = true"); }  return m_FmaPago;} 
		set {m_FmaPago = value; m_IsValidFmaPago = true;}
	}
	public bool IsValidFmaPago
	{
		get { return m_IsValidFmaPago;} 
		set { if (value != m_IsValidFmaPago) {FmaPago = Enumerations.IdDocA_FmaPago.n1; m_IsValidFmaPago = value; } }
	}
	
	// FchCancel is an optional field of the struct IdDocA
	// A call the the FchCancel property will throw an exception if this element is not present.
	// Before getting the value you can test using IsValidFchCancel property
	[ElementInfoSeqPrimOpt(@"FchCancel", @"http://www.sii.cl/SiiDte", @"IsValidFchCancel", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse, @"", @"-1", @"-1", @"2000-01-01", @"2050-12-31", @"", @"", @"-1")]
	public XmlDateTime FchCancel
	{
		// See the ISO 8601 rules for expressing the xsd:dateTime
		get {if(m_IsValidFchCancel==false) {throw new LtInvalidStateException("The Property FchCancel is not valid. Set FchCancelValid = true");} return m_FchCancel;} 
		set {CheckElementRestriction(6, value); m_IsValidFchCancel = true; m_FchCancel.SetDateTime(value, m_FchCancel.Type);}
	}
	public bool IsValidFchCancel
	{
		get { return m_IsValidFchCancel;} 
		set { if (value != m_IsValidFchCancel) {m_FchCancel = new XmlDateTime(XmlDateTime.DateType.Date);; m_IsValidFchCancel = value; } }
	}
	
	// MntCancel is an optional field of the struct IdDocA
	// A call the the MntCancel property will throw an exception if this element is not present.
	// Before getting the value you can test using IsValidMntCancel property
	[ElementInfoSeqPrimOpt(@"MntCancel", @"http://www.sii.cl/SiiDte", @"IsValidMntCancel", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, @"", @"-1", @"-1", @"0", @"", @"", @"", @"-1")]
	public BigInteger MntCancel
	{
		get {if(m_IsValidMntCancel==false) {throw new LtInvalidStateException("The Property MntCancel is not valid. Set MntCancelValid = true");} return m_MntCancel;} 
		set {CheckElementRestriction(7, value); m_IsValidMntCancel = true; m_MntCancel = value;}
	}
	public bool IsValidMntCancel
	{
		get { return m_IsValidMntCancel;} 
		set { if (value != m_IsValidMntCancel) {MntCancel = (BigInteger)0; m_IsValidMntCancel = value; } }
	}
	
	// SaldoInsol is an optional field of the struct IdDocA
	// A call the the SaldoInsol property will throw an exception if this element is not present.
	// Before getting the value you can test using IsValidSaldoInsol property
	[ElementInfoSeqPrimOpt(@"SaldoInsol", @"http://www.sii.cl/SiiDte", @"IsValidSaldoInsol", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, @"", @"-1", @"-1", @"0", @"", @"", @"", @"-1")]
	public BigInteger SaldoInsol
	{
		get {if(m_IsValidSaldoInsol==false) {throw new LtInvalidStateException("The Property SaldoInsol is not valid. Set SaldoInsolValid = true");} return m_SaldoInsol;} 
		set {CheckElementRestriction(8, value); m_IsValidSaldoInsol = true; m_SaldoInsol = value;}
	}
	public bool IsValidSaldoInsol
	{
		get { return m_IsValidSaldoInsol;} 
		set { if (value != m_IsValidSaldoInsol) {SaldoInsol = (BigInteger)0; m_IsValidSaldoInsol = value; } }
	}
	
	[ElementInfoSeqClsCol(@"MntPagos", @"http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
	public XmlObjectCollection<MntPagosA> MntPagos
	{
		get {return m_MntPagos;}
	}
	// PeriodoDesde is an optional field of the struct IdDocA
	// A call the the PeriodoDesde property will throw an exception if this element is not present.
	// Before getting the value you can test using IsValidPeriodoDesde property
	[ElementInfoSeqPrimOpt(@"PeriodoDesde", @"http://www.sii.cl/SiiDte", @"IsValidPeriodoDesde", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse, @"", @"-1", @"-1", @"2000-01-01", @"2050-12-31", @"", @"", @"-1")]
	public XmlDateTime PeriodoDesde
	{
		// See the ISO 8601 rules for expressing the xsd:dateTime
		get {if(m_IsValidPeriodoDesde==false) {throw new LtInvalidStateException("The Property PeriodoDesde is not valid. Set PeriodoDesdeValid = true");} return m_PeriodoDesde;} 
		set {CheckElementRestriction(10, value); m_IsValidPeriodoDesde = true; m_PeriodoDesde.SetDateTime(value, m_PeriodoDesde.Type);}
	}
	public bool IsValidPeriodoDesde
	{
		get { return m_IsValidPeriodoDesde;} 
		set { if (value != m_IsValidPeriodoDesde) {m_PeriodoDesde = new XmlDateTime(XmlDateTime.DateType.Date);; m_IsValidPeriodoDesde = value; } }
	}
	
	// PeriodoHasta is an optional field of the struct IdDocA
	// A call the the PeriodoHasta property will throw an exception if this element is not present.
	// Before getting the value you can test using IsValidPeriodoHasta property
	[ElementInfoSeqPrimOpt(@"PeriodoHasta", @"http://www.sii.cl/SiiDte", @"IsValidPeriodoHasta", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse, @"", @"-1", @"-1", @"2000-01-01", @"2050-12-31", @"", @"", @"-1")]
	public XmlDateTime PeriodoHasta
	{
		// See the ISO 8601 rules for expressing the xsd:dateTime
		get {if(m_IsValidPeriodoHasta==false) {throw new LtInvalidStateException("The Property PeriodoHasta is not valid. Set PeriodoHastaValid = true");} return m_PeriodoHasta;} 
		set {CheckElementRestriction(11, value); m_IsValidPeriodoHasta = true; m_PeriodoHasta.SetDateTime(value, m_PeriodoHasta.Type);}
	}
	public bool IsValidPeriodoHasta
	{
		get { return m_IsValidPeriodoHasta;} 
		set { if (value != m_IsValidPeriodoHasta) {m_PeriodoHasta = new XmlDateTime(XmlDateTime.DateType.Date);; m_IsValidPeriodoHasta = value; } }
	}
	
	// MedioPago is an optional field of the struct IdDocA
	// A call the the MedioPago() property will throw an exception if this element is invalid.
	// You can first determine if the data returned is valid by querying the IsValidMedioPago flag
	[ElementInfoSeqEnumOpt(@"MedioPago", @"http://www.sii.cl/SiiDte", @"IsValidMedioPago", null, typeof(DocumentoDTE.SiiDte.Enumerations), "MedioPagoTypeFromString", "MedioPagoTypeToString")]
	public Enumerations.MedioPagoType MedioPago
	{
		get {if(m_IsValidMedioPago == false) {throw new LtInvalidStateException("The Property MedioPago is not valid. Set MedioPagoValid = true"); }  return m_MedioPago;} 
		set {m_MedioPago = value; m_IsValidMedioPago = true;}
	}
	public bool IsValidMedioPago
	{
		get { return m_IsValidMedioPago;} 
		set { if (value != m_IsValidMedioPago) {MedioPago = Enumerations.MedioPagoType.CH; m_IsValidMedioPago = value; } }
	}
	
	// TpoCtaPago is an optional field of the struct IdDocA
	// A call the the TpoCtaPago() property will throw an exception if this element is invalid.
	// You can first determine if the data returned is valid by querying the IsValidTpoCtaPago flag
	[ElementInfoSeqEnumOpt(@"TpoCtaPago", @"http://www.sii.cl/SiiDte", @"IsValidTpoCtaPago", null, typeof(DocumentoDTE.SiiDte.Enumerations), "IdDocA_TpoCtaPagoFromString", "IdDocA_TpoCtaPagoToString")]
	public Enumerations.IdDocA_TpoCtaPago TpoCtaPago
	{
		get {if(m_IsValidTpoCtaPago == false) {throw new LtInvalidStateException("The Property TpoCtaPago is not valid. Set TpoCtaPagoValid = true"); }  return m_TpoCtaPago;} 
		set {m_TpoCtaPago = value; m_IsValidTpoCtaPago = true;}
	}
	public bool IsValidTpoCtaPago
	{
		get { return m_IsValidTpoCtaPago;} 
		set { if (value != m_IsValidTpoCtaPago) {TpoCtaPago = Enumerations.IdDocA_TpoCtaPago.AHORRO; m_IsValidTpoCtaPago = value; } }
	}
	
	// NumCtaPago is an optional field of the struct IdDocA
	// A call the the NumCtaPago property will throw an exception if this element is not present.
	// Before getting the value you can test using IsValidNumCtaPago property
	[ElementInfoSeqPrimOpt(@"NumCtaPago", @"http://www.sii.cl/SiiDte", @"IsValidNumCtaPago", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, @"", @"-1", @"20", @"", @"", @"", @"", @"-1")]
	public string NumCtaPago
	{
		get {if(m_IsValidNumCtaPago==false) {throw new LtInvalidStateException("The Property NumCtaPago is not valid. Set NumCtaPagoValid = true");} return m_NumCtaPago;} 
		set {CheckElementRestriction(14, value); value=WhitespaceUtils.Preserve(value); m_IsValidNumCtaPago = true; m_NumCtaPago = value;}
	}
	public bool IsValidNumCtaPago
	{
		get { return m_IsValidNumCtaPago;} 
		set { if (value != m_IsValidNumCtaPago) {NumCtaPago = @""; m_IsValidNumCtaPago = value; } }
	}
	
	// BcoPago is an optional field of the struct IdDocA
	// A call the the BcoPago property will throw an exception if this element is not present.
	// Before getting the value you can test using IsValidBcoPago property
	[ElementInfoSeqPrimOpt(@"BcoPago", @"http://www.sii.cl/SiiDte", @"IsValidBcoPago", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, @"", @"-1", @"40", @"", @"", @"", @"", @"-1")]
	public string BcoPago
	{
		get {if(m_IsValidBcoPago==false) {throw new LtInvalidStateException("The Property BcoPago is not valid. Set BcoPagoValid = true");} return m_BcoPago;} 
		set {CheckElementRestriction(15, value); value=WhitespaceUtils.Preserve(value); m_IsValidBcoPago = true; m_BcoPago = value;}
	}
	public bool IsValidBcoPago
	{
		get { return m_IsValidBcoPago;} 
		set { if (value != m_IsValidBcoPago) {BcoPago = @""; m_IsValidBcoPago = value; } }
	}
	
	// TermPagoCdg is an optional field of the struct IdDocA
	// A call the the TermPagoCdg property will throw an exception if this element is not present.
	// Before getting the value you can test using IsValidTermPagoCdg property
	[ElementInfoSeqPrimOpt(@"TermPagoCdg", @"http://www.sii.cl/SiiDte", @"IsValidTermPagoCdg", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, @"", @"-1", @"4", @"", @"", @"", @"", @"-1")]
	public string TermPagoCdg
	{
		get {if(m_IsValidTermPagoCdg==false) {throw new LtInvalidStateException("The Property TermPagoCdg is not valid. Set TermPagoCdgValid = true");} return m_TermPagoCdg;} 
		set {CheckElementRestriction(16, value); value=WhitespaceUtils.Preserve(value); m_IsValidTermPagoCdg = true; m_TermPagoCdg = value;}
	}
	public bool IsValidTermPagoCdg
	{
		get { return m_IsValidTermPagoCdg;} 
		set { if (value != m_IsValidTermPagoCdg) {TermPagoCdg = @""; m_IsValidTermPagoCdg = value; } }
	}
	
	// TermPagoGlosa is an optional field of the struct IdDocA
	// A call the the TermPagoGlosa property will throw an exception if this element is not present.
	// Before getting the value you can test using IsValidTermPagoGlosa property
	[ElementInfoSeqPrimOpt(@"TermPagoGlosa", @"http://www.sii.cl/SiiDte", @"IsValidTermPagoGlosa", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, @"", @"-1", @"100", @"", @"", @"", @"", @"-1")]
	public string TermPagoGlosa
	{
		get {if(m_IsValidTermPagoGlosa==false) {throw new LtInvalidStateException("The Property TermPagoGlosa is not valid. Set TermPagoGlosaValid = true");} return m_TermPagoGlosa;} 
		set {CheckElementRestriction(17, value); value=WhitespaceUtils.Preserve(value); m_IsValidTermPagoGlosa = true; m_TermPagoGlosa = value;}
	}
	public bool IsValidTermPagoGlosa
	{
		get { return m_IsValidTermPagoGlosa;} 
		set { if (value != m_IsValidTermPagoGlosa) {TermPagoGlosa = @""; m_IsValidTermPagoGlosa = value; } }
	}
	
	// TermPagoDias is an optional field of the struct IdDocA
	// A call the the TermPagoDias property will throw an exception if this element is not present.
	// Before getting the value you can test using IsValidTermPagoDias property
	[ElementInfoSeqPrimOpt(@"TermPagoDias", @"http://www.sii.cl/SiiDte", @"IsValidTermPagoDias", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, @"", @"-1", @"-1", @"1", @"", @"", @"", @"-1")]
	public BigInteger TermPagoDias
	{
		get {if(m_IsValidTermPagoDias==false) {throw new LtInvalidStateException("The Property TermPagoDias is not valid. Set TermPagoDiasValid = true");} return m_TermPagoDias;} 
		set {CheckElementRestriction(18, value); m_IsValidTermPagoDias = true; m_TermPagoDias = value;}
	}
	public bool IsValidTermPagoDias
	{
		get { return m_IsValidTermPagoDias;} 
		set { if (value != m_IsValidTermPagoDias) {m_TermPagoDias = (BigInteger)0; m_IsValidTermPagoDias = value; } }
	}
	
	// FchVenc is an optional field of the struct IdDocA
	// A call the the FchVenc property will throw an exception if this element is not present.
	// Before getting the value you can test using IsValidFchVenc property
	[ElementInfoSeqPrimOpt(@"FchVenc", @"http://www.sii.cl/SiiDte", @"IsValidFchVenc", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse, @"", @"-1", @"-1", @"2000-01-01", @"2050-12-31", @"", @"", @"-1")]
	public XmlDateTime FchVenc
	{
		// See the ISO 8601 rules for expressing the xsd:dateTime
		get {if(m_IsValidFchVenc==false) {throw new LtInvalidStateException("The Property FchVenc is not valid. Set FchVencValid = true");} return m_FchVenc;} 
		set {CheckElementRestriction(19, value); m_IsValidFchVenc = true; m_FchVenc.SetDateTime(value, m_FchVenc.Type);}
	}
	public bool IsValidFchVenc
	{
		get { return m_IsValidFchVenc;} 
		set { if (value != m_IsValidFchVenc) {m_FchVenc = new XmlDateTime(XmlDateTime.DateType.Date);; m_IsValidFchVenc = value; } }
	}
	
	public override string Namespace
	{
		get {return "http://www.sii.cl/SiiDte";}
	}
	public override XmlObjectBase GetBase()
	{
		return this;
	}
	
//EndClass
}
} // end of namespace
