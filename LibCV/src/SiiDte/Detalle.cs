using System;
using LiquidTechnologies.Runtime.Net20;

namespace LibCV.SiiDte
{
	public  class Detalle : LibCV.LibroCV_v10Lib.XmlCommonBase
	{
		protected Enumerations.DoctoType m_TpoDoc;
		protected Enumerations.Detalle_Emisor m_Emisor;
		protected bool m_IsValidEmisor;
		protected Enumerations.Detalle_IndFactCompra m_IndFactCompra;
		protected bool m_IsValidIndFactCompra;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_NroDoc;
		protected Enumerations.Detalle_Anulado m_Anulado;
		protected bool m_IsValidAnulado;
		protected Enumerations.Detalle_Operacion m_Operacion;
		protected bool m_IsValidOperacion;
		protected Enumerations.Detalle_TpoImp m_TpoImp;
		protected bool m_IsValidTpoImp;
		protected bool m_IsValidTasaImp;
		protected decimal m_TasaImp;
		protected bool m_IsValidNumInt;
		protected string m_NumInt;
		protected Enumerations.Detalle_IndServicio m_IndServicio;
		protected bool m_IsValidIndServicio;
		protected Enumerations.Detalle_IndSinCosto m_IndSinCosto;
		protected bool m_IsValidIndSinCosto;
		protected bool m_IsValidFchDoc;
		protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_FchDoc;
		protected bool m_IsValidCdgSIISucur;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_CdgSIISucur;
		protected bool m_IsValidRUTDoc;
		protected string m_RUTDoc;
		protected bool m_IsValidRznSoc;
		protected string m_RznSoc;
		protected Extranjero m_Extranjero;
		protected Enumerations.DoctoType m_TpoDocRef;
		protected bool m_IsValidTpoDocRef;
		protected bool m_IsValidFolioDocRef;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_FolioDocRef;
		protected bool m_IsValidMntExe;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_MntExe;
		protected bool m_IsValidMntNeto;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_MntNeto;
		protected bool m_IsValidMntIVA;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_MntIVA;
		protected bool m_IsValidMntActivoFijo;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_MntActivoFijo;
		protected bool m_IsValidMntIVAActivoFijo;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_MntIVAActivoFijo;
		protected LibCV.LibroCV_v10Lib.XmlObjectCollection<IVANoRec> m_IVANoRec;
		protected bool m_IsValidIVAUsoComun;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_IVAUsoComun;
		protected bool m_IsValidIVAFueraPlazo;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_IVAFueraPlazo;
		protected bool m_IsValidIVAPropio;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_IVAPropio;
		protected bool m_IsValidIVATerceros;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_IVATerceros;
		protected bool m_IsValidLey18211;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_Ley18211;
		protected LibCV.LibroCV_v10Lib.XmlObjectCollection<OtrosImp> m_OtrosImp;
		protected bool m_IsValidMntSinCred;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_MntSinCred;
		protected bool m_IsValidIVARetTotal;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_IVARetTotal;
		protected bool m_IsValidIVARetParcial;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_IVARetParcial;
		protected bool m_IsValidCredEC;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_CredEC;
		protected bool m_IsValidDepEnvase;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_DepEnvase;
		protected Liquidaciones m_Liquidaciones;
		protected bool m_IsValidMntTotal;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_MntTotal;
		protected bool m_IsValidIVANoRetenido;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_IVANoRetenido;
		protected bool m_IsValidMntNoFact;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_MntNoFact;
		protected bool m_IsValidMntPeriodo;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_MntPeriodo;
		protected bool m_IsValidPsjNac;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_PsjNac;
		protected bool m_IsValidPsjInt;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_PsjInt;
		protected bool m_IsValidTabPuros;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_TabPuros;
		protected bool m_IsValidTabCigarrillos;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_TabCigarrillos;
		protected bool m_IsValidTabElaborado;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_TabElaborado;
		protected bool m_IsValidImpVehiculo;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_ImpVehiculo;
		
		// constructor
		public Detalle()
		{
			this._elementName = "Detalle";
			Init();
		}
		
		public Detalle(string elementName)
		{
			this._elementName = elementName;
			Init();
		}
		
		/// <summary>
		/// Initializes all the fields. This is called when constructing new instances
		/// or when emptying the object.
		/// </summary>
		protected override void Init()
		{
			LibCV.LibroCV_v10Lib.Registration.iRegistrationIndicator = 0;
			
			m_TpoDoc = Enumerations.DoctoType.n29;
			
			m_Emisor = Enumerations.Detalle_Emisor.n1;
			m_IsValidEmisor = false;
			
			m_IndFactCompra = Enumerations.Detalle_IndFactCompra.n1;
			m_IsValidIndFactCompra = false;
			
			m_NroDoc = 0;
			
			m_Anulado = Enumerations.Detalle_Anulado.A;
			m_IsValidAnulado = false;
			
			m_Operacion = Enumerations.Detalle_Operacion.n1;
			m_IsValidOperacion = false;
			
			m_TpoImp = Enumerations.Detalle_TpoImp.n1;
			m_IsValidTpoImp = false;
			
			m_TasaImp = (decimal)0;
			m_IsValidTasaImp = false;
			
			m_NumInt = "";
			m_IsValidNumInt = false;
			
			m_IndServicio = Enumerations.Detalle_IndServicio.n1;
			m_IsValidIndServicio = false;
			
			m_IndSinCosto = Enumerations.Detalle_IndSinCosto.n1;
			m_IsValidIndSinCosto = false;
			
			m_FchDoc = new XmlDateTime(XmlDateTime.DateType.Date);
			m_IsValidFchDoc = false;
			
			m_CdgSIISucur = 0;
			m_IsValidCdgSIISucur = false;
			
			m_RUTDoc = "";
			m_IsValidRUTDoc = false;
			
			m_RznSoc = "";
			m_IsValidRznSoc = false;
			
			m_Extranjero = null;
			
			m_TpoDocRef = Enumerations.DoctoType.n29;
			m_IsValidTpoDocRef = false;
			
			m_FolioDocRef = 0;
			m_IsValidFolioDocRef = false;
			
			m_MntExe = 0;
			m_IsValidMntExe = false;
			
			m_MntNeto = 0;
			m_IsValidMntNeto = false;
			
			m_MntIVA = 0;
			m_IsValidMntIVA = false;
			
			m_MntActivoFijo = 0;
			m_IsValidMntActivoFijo = false;
			
			m_MntIVAActivoFijo = 0;
			m_IsValidMntIVAActivoFijo = false;
			
			m_IVANoRec = new LibCV.LibroCV_v10Lib.XmlObjectCollection<IVANoRec>("IVANoRec",TargetNamespace, 0, 5, false);
			
			m_IVAUsoComun = 0;
			m_IsValidIVAUsoComun = false;
			
			m_IVAFueraPlazo = 0;
			m_IsValidIVAFueraPlazo = false;
			
			m_IVAPropio = 0;
			m_IsValidIVAPropio = false;
			
			m_IVATerceros = 0;
			m_IsValidIVATerceros = false;
			
			m_Ley18211 = 0;
			m_IsValidLey18211 = false;
			
			m_OtrosImp = new LibCV.LibroCV_v10Lib.XmlObjectCollection<OtrosImp>("OtrosImp",TargetNamespace, 0, 20, false);
			
			m_MntSinCred = 0;
			m_IsValidMntSinCred = false;
			
			m_IVARetTotal = 0;
			m_IsValidIVARetTotal = false;
			
			m_IVARetParcial = 0;
			m_IsValidIVARetParcial = false;
			
			m_CredEC = 0;
			m_IsValidCredEC = false;
			
			m_DepEnvase = 0;
			m_IsValidDepEnvase = false;
			
			m_Liquidaciones = null;
			
			m_MntTotal = 0;
			m_IsValidMntTotal = false;
			
			m_IVANoRetenido = 0;
			m_IsValidIVANoRetenido = false;
			
			m_MntNoFact = 0;
			m_IsValidMntNoFact = false;
			
			m_MntPeriodo = 0;
			m_IsValidMntPeriodo = false;
			
			m_PsjNac = 0;
			m_IsValidPsjNac = false;
			
			m_PsjInt = 0;
			m_IsValidPsjInt = false;
			
			m_TabPuros = 0;
			m_IsValidTabPuros = false;
			
			m_TabCigarrillos = 0;
			m_IsValidTabCigarrillos = false;
			
			m_TabElaborado = 0;
			m_IsValidTabElaborado = false;
			
			m_ImpVehiculo = 0;
			m_IsValidImpVehiculo = false;
		}
		
		public override object Clone()
		{
			Detalle newObj = new Detalle(this._elementName);
			newObj.m_TpoDoc = this.m_TpoDoc;
			newObj.m_Emisor = this.m_Emisor;
			newObj.m_IsValidEmisor = this.m_IsValidEmisor;
			newObj.m_IndFactCompra = this.m_IndFactCompra;
			newObj.m_IsValidIndFactCompra = this.m_IsValidIndFactCompra;
			newObj.m_NroDoc = this.m_NroDoc;
			newObj.m_Anulado = this.m_Anulado;
			newObj.m_IsValidAnulado = this.m_IsValidAnulado;
			newObj.m_Operacion = this.m_Operacion;
			newObj.m_IsValidOperacion = this.m_IsValidOperacion;
			newObj.m_TpoImp = this.m_TpoImp;
			newObj.m_IsValidTpoImp = this.m_IsValidTpoImp;
			newObj.m_TasaImp = this.m_TasaImp;
			newObj.m_IsValidTasaImp = this.m_IsValidTasaImp;
			newObj.m_NumInt = this.m_NumInt;
			newObj.m_IsValidNumInt = this.m_IsValidNumInt;
			newObj.m_IndServicio = this.m_IndServicio;
			newObj.m_IsValidIndServicio = this.m_IsValidIndServicio;
			newObj.m_IndSinCosto = this.m_IndSinCosto;
			newObj.m_IsValidIndSinCosto = this.m_IsValidIndSinCosto;
			newObj.m_FchDoc = (LiquidTechnologies.Runtime.Net20.XmlDateTime)this.m_FchDoc.Clone();
			newObj.m_IsValidFchDoc = this.m_IsValidFchDoc;
			newObj.m_CdgSIISucur = this.m_CdgSIISucur;
			newObj.m_IsValidCdgSIISucur = this.m_IsValidCdgSIISucur;
			newObj.m_RUTDoc = this.m_RUTDoc;
			newObj.m_IsValidRUTDoc = this.m_IsValidRUTDoc;
			newObj.m_RznSoc = this.m_RznSoc;
			newObj.m_IsValidRznSoc = this.m_IsValidRznSoc;
			if (this.m_Extranjero != null)
			{
				newObj.m_Extranjero = (Extranjero)this.m_Extranjero.Clone();
			}
			else
			{
				newObj.m_Extranjero = null;
			}
			
			newObj.m_TpoDocRef = this.m_TpoDocRef;
			newObj.m_IsValidTpoDocRef = this.m_IsValidTpoDocRef;
			newObj.m_FolioDocRef = this.m_FolioDocRef;
			newObj.m_IsValidFolioDocRef = this.m_IsValidFolioDocRef;
			newObj.m_MntExe = this.m_MntExe;
			newObj.m_IsValidMntExe = this.m_IsValidMntExe;
			newObj.m_MntNeto = this.m_MntNeto;
			newObj.m_IsValidMntNeto = this.m_IsValidMntNeto;
			newObj.m_MntIVA = this.m_MntIVA;
			newObj.m_IsValidMntIVA = this.m_IsValidMntIVA;
			newObj.m_MntActivoFijo = this.m_MntActivoFijo;
			newObj.m_IsValidMntActivoFijo = this.m_IsValidMntActivoFijo;
			newObj.m_MntIVAActivoFijo = this.m_MntIVAActivoFijo;
			newObj.m_IsValidMntIVAActivoFijo = this.m_IsValidMntIVAActivoFijo;
			foreach (IVANoRec _item in this.m_IVANoRec)
			{
				newObj.m_IVANoRec.Add((IVANoRec)_item.Clone());
			}
			
			newObj.m_IVAUsoComun = this.m_IVAUsoComun;
			newObj.m_IsValidIVAUsoComun = this.m_IsValidIVAUsoComun;
			newObj.m_IVAFueraPlazo = this.m_IVAFueraPlazo;
			newObj.m_IsValidIVAFueraPlazo = this.m_IsValidIVAFueraPlazo;
			newObj.m_IVAPropio = this.m_IVAPropio;
			newObj.m_IsValidIVAPropio = this.m_IsValidIVAPropio;
			newObj.m_IVATerceros = this.m_IVATerceros;
			newObj.m_IsValidIVATerceros = this.m_IsValidIVATerceros;
			newObj.m_Ley18211 = this.m_Ley18211;
			newObj.m_IsValidLey18211 = this.m_IsValidLey18211;
			foreach (OtrosImp _item in this.m_OtrosImp)
			{
				newObj.m_OtrosImp.Add((OtrosImp)_item.Clone());
			}
			
			newObj.m_MntSinCred = this.m_MntSinCred;
			newObj.m_IsValidMntSinCred = this.m_IsValidMntSinCred;
			newObj.m_IVARetTotal = this.m_IVARetTotal;
			newObj.m_IsValidIVARetTotal = this.m_IsValidIVARetTotal;
			newObj.m_IVARetParcial = this.m_IVARetParcial;
			newObj.m_IsValidIVARetParcial = this.m_IsValidIVARetParcial;
			newObj.m_CredEC = this.m_CredEC;
			newObj.m_IsValidCredEC = this.m_IsValidCredEC;
			newObj.m_DepEnvase = this.m_DepEnvase;
			newObj.m_IsValidDepEnvase = this.m_IsValidDepEnvase;
			if (this.m_Liquidaciones != null)
			{
				newObj.m_Liquidaciones = (Liquidaciones)this.m_Liquidaciones.Clone();
			}
			else
			{
				newObj.m_Liquidaciones = null;
			}
			
			newObj.m_MntTotal = this.m_MntTotal;
			newObj.m_IsValidMntTotal = this.m_IsValidMntTotal;
			newObj.m_IVANoRetenido = this.m_IVANoRetenido;
			newObj.m_IsValidIVANoRetenido = this.m_IsValidIVANoRetenido;
			newObj.m_MntNoFact = this.m_MntNoFact;
			newObj.m_IsValidMntNoFact = this.m_IsValidMntNoFact;
			newObj.m_MntPeriodo = this.m_MntPeriodo;
			newObj.m_IsValidMntPeriodo = this.m_IsValidMntPeriodo;
			newObj.m_PsjNac = this.m_PsjNac;
			newObj.m_IsValidPsjNac = this.m_IsValidPsjNac;
			newObj.m_PsjInt = this.m_PsjInt;
			newObj.m_IsValidPsjInt = this.m_IsValidPsjInt;
			newObj.m_TabPuros = this.m_TabPuros;
			newObj.m_IsValidTabPuros = this.m_IsValidTabPuros;
			newObj.m_TabCigarrillos = this.m_TabCigarrillos;
			newObj.m_IsValidTabCigarrillos = this.m_IsValidTabCigarrillos;
			newObj.m_TabElaborado = this.m_TabElaborado;
			newObj.m_IsValidTabElaborado = this.m_IsValidTabElaborado;
			newObj.m_ImpVehiculo = this.m_ImpVehiculo;
			newObj.m_IsValidImpVehiculo = this.m_IsValidImpVehiculo;
			return newObj;
		}
		
		protected override string TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the TpoDoc element.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumMndAttribute("TpoDoc", "http://www.sii.cl/SiiDte", null , typeof(Enumerations), "DoctoTypeFromString", "DoctoTypeToString")]
		public Enumerations.DoctoType TpoDoc
		{
			get { return this.m_TpoDoc; }
			set { this.m_TpoDoc = value; }
		}
		
		/// <summary>
		/// Gets or sets the value of the element Emisor
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOptAttribute("Emisor", "http://www.sii.cl/SiiDte", "IsValidEmisor", null , typeof(Enumerations), "Detalle_EmisorFromString", "Detalle_EmisorToString")]
		public Enumerations.Detalle_Emisor Emisor
		{
			get
			{
				if (!m_IsValidEmisor)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Emisor is not valid. Set EmisorValid = true");
				}
				return this.m_Emisor; 
			}
			set 
			{ 
				this.m_Emisor = value;
				m_IsValidEmisor = true;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if Emisor is valid.
		/// </summary>
		
		public bool IsValidEmisor
		{
			get { return m_IsValidEmisor; }
			set 
			{
				if (value != this.m_IsValidEmisor) 
				{
					this.Emisor = Enumerations.Detalle_Emisor.n1;
					this.m_IsValidEmisor = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element IndFactCompra
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOptAttribute("IndFactCompra", "http://www.sii.cl/SiiDte", "IsValidIndFactCompra", null , typeof(Enumerations), "Detalle_IndFactCompraFromString", "Detalle_IndFactCompraToString")]
		public Enumerations.Detalle_IndFactCompra IndFactCompra
		{
			get
			{
				if (!m_IsValidIndFactCompra)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IndFactCompra is not valid. Set IndFactCompraValid = true");
				}
				return this.m_IndFactCompra; 
			}
			set 
			{ 
				this.m_IndFactCompra = value;
				m_IsValidIndFactCompra = true;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if IndFactCompra is valid.
		/// </summary>
		
		public bool IsValidIndFactCompra
		{
			get { return m_IsValidIndFactCompra; }
			set 
			{
				if (value != this.m_IsValidIndFactCompra) 
				{
					this.IndFactCompra = Enumerations.Detalle_IndFactCompra.n1;
					this.m_IsValidIndFactCompra = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the NroDoc element.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("NroDoc", "http://www.sii.cl/SiiDte", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger NroDoc
		{
			get { return this.m_NroDoc; }
			set { CheckElementRestriction(3, value); this.m_NroDoc = value; }
		}
		
		/// <summary>
		/// Gets or sets the value of the element Anulado
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOptAttribute("Anulado", "http://www.sii.cl/SiiDte", "IsValidAnulado", null , typeof(Enumerations), "Detalle_AnuladoFromString", "Detalle_AnuladoToString")]
		public Enumerations.Detalle_Anulado Anulado
		{
			get
			{
				if (!m_IsValidAnulado)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Anulado is not valid. Set AnuladoValid = true");
				}
				return this.m_Anulado; 
			}
			set 
			{ 
				this.m_Anulado = value;
				m_IsValidAnulado = true;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if Anulado is valid.
		/// </summary>
		
		public bool IsValidAnulado
		{
			get { return m_IsValidAnulado; }
			set 
			{
				if (value != this.m_IsValidAnulado) 
				{
					this.Anulado = Enumerations.Detalle_Anulado.A;
					this.m_IsValidAnulado = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element Operacion
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOptAttribute("Operacion", "http://www.sii.cl/SiiDte", "IsValidOperacion", null , typeof(Enumerations), "Detalle_OperacionFromString", "Detalle_OperacionToString")]
		public Enumerations.Detalle_Operacion Operacion
		{
			get
			{
				if (!m_IsValidOperacion)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Operacion is not valid. Set OperacionValid = true");
				}
				return this.m_Operacion; 
			}
			set 
			{ 
				this.m_Operacion = value;
				m_IsValidOperacion = true;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if Operacion is valid.
		/// </summary>
		
		public bool IsValidOperacion
		{
			get { return m_IsValidOperacion; }
			set 
			{
				if (value != this.m_IsValidOperacion) 
				{
					this.Operacion = Enumerations.Detalle_Operacion.n1;
					this.m_IsValidOperacion = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element TpoImp
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOptAttribute("TpoImp", "http://www.sii.cl/SiiDte", "IsValidTpoImp", null , typeof(Enumerations), "Detalle_TpoImpFromString", "Detalle_TpoImpToString")]
		public Enumerations.Detalle_TpoImp TpoImp
		{
			get
			{
				if (!m_IsValidTpoImp)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TpoImp is not valid. Set TpoImpValid = true");
				}
				return this.m_TpoImp; 
			}
			set 
			{ 
				this.m_TpoImp = value;
				m_IsValidTpoImp = true;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if TpoImp is valid.
		/// </summary>
		
		public bool IsValidTpoImp
		{
			get { return m_IsValidTpoImp; }
			set 
			{
				if (value != this.m_IsValidTpoImp) 
				{
					this.TpoImp = Enumerations.Detalle_TpoImp.n1;
					this.m_IsValidTpoImp = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element TasaImp
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("TasaImp", "http://www.sii.cl/SiiDte", "IsValidTasaImp", null , Conversions.ConversionType.Decimal, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "100", "", "", "-1")]
		public decimal TasaImp
		{
			get
			{
				if (!m_IsValidTasaImp)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TasaImp is not valid. Set TasaImpValid = true");
				}
				return this.m_TasaImp; 
			}
			set 
			{ 
				CheckElementRestriction(7, value);
				m_IsValidTasaImp = true;
				this.m_TasaImp = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if TasaImp is valid.
		/// </summary>
		
		public bool IsValidTasaImp
		{
			get { return m_IsValidTasaImp; }
			set 
			{
				if (value != this.m_IsValidTasaImp) 
				{
					this.TasaImp = (decimal)0;
					this.m_IsValidTasaImp = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element NumInt
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("NumInt", "http://www.sii.cl/SiiDte", "IsValidNumInt", null , Conversions.ConversionType.String, null , WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "10", "", "", "", "", "-1")]
		public string NumInt
		{
			get
			{
				if (!m_IsValidNumInt)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property NumInt is not valid. Set NumIntValid = true");
				}
				return this.m_NumInt; 
			}
			set 
			{ 
				CheckElementRestriction(8, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidNumInt = true;
				this.m_NumInt = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if NumInt is valid.
		/// </summary>
		
		public bool IsValidNumInt
		{
			get { return m_IsValidNumInt; }
			set 
			{
				if (value != this.m_IsValidNumInt) 
				{
					this.NumInt = "";
					this.m_IsValidNumInt = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element IndServicio
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOptAttribute("IndServicio", "http://www.sii.cl/SiiDte", "IsValidIndServicio", null , typeof(Enumerations), "Detalle_IndServicioFromString", "Detalle_IndServicioToString")]
		public Enumerations.Detalle_IndServicio IndServicio
		{
			get
			{
				if (!m_IsValidIndServicio)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IndServicio is not valid. Set IndServicioValid = true");
				}
				return this.m_IndServicio; 
			}
			set 
			{ 
				this.m_IndServicio = value;
				m_IsValidIndServicio = true;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if IndServicio is valid.
		/// </summary>
		
		public bool IsValidIndServicio
		{
			get { return m_IsValidIndServicio; }
			set 
			{
				if (value != this.m_IsValidIndServicio) 
				{
					this.IndServicio = Enumerations.Detalle_IndServicio.n1;
					this.m_IsValidIndServicio = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element IndSinCosto
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOptAttribute("IndSinCosto", "http://www.sii.cl/SiiDte", "IsValidIndSinCosto", null , typeof(Enumerations), "Detalle_IndSinCostoFromString", "Detalle_IndSinCostoToString")]
		public Enumerations.Detalle_IndSinCosto IndSinCosto
		{
			get
			{
				if (!m_IsValidIndSinCosto)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IndSinCosto is not valid. Set IndSinCostoValid = true");
				}
				return this.m_IndSinCosto; 
			}
			set 
			{ 
				this.m_IndSinCosto = value;
				m_IsValidIndSinCosto = true;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if IndSinCosto is valid.
		/// </summary>
		
		public bool IsValidIndSinCosto
		{
			get { return m_IsValidIndSinCosto; }
			set 
			{
				if (value != this.m_IsValidIndSinCosto) 
				{
					this.IndSinCosto = Enumerations.Detalle_IndSinCosto.n1;
					this.m_IsValidIndSinCosto = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element FchDoc
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("FchDoc", "http://www.sii.cl/SiiDte", "IsValidFchDoc", null , Conversions.ConversionType.Date, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.XmlDateTime FchDoc
		{
			get
			{
				if (!m_IsValidFchDoc)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property FchDoc is not valid. Set FchDocValid = true");
				}
				return this.m_FchDoc; 
			}
			set 
			{ 
				CheckElementRestriction(11, value);
				m_IsValidFchDoc = true;
				this.m_FchDoc.SetDateTime(value, this.m_FchDoc.Type);
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if FchDoc is valid.
		/// </summary>
		
		public bool IsValidFchDoc
		{
			get { return m_IsValidFchDoc; }
			set 
			{
				if (value != this.m_IsValidFchDoc) 
				{
					this.m_FchDoc = new XmlDateTime(XmlDateTime.DateType.Date);
					this.m_IsValidFchDoc = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element CdgSIISucur
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CdgSIISucur", "http://www.sii.cl/SiiDte", "IsValidCdgSIISucur", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger CdgSIISucur
		{
			get
			{
				if (!m_IsValidCdgSIISucur)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CdgSIISucur is not valid. Set CdgSIISucurValid = true");
				}
				return this.m_CdgSIISucur; 
			}
			set 
			{ 
				CheckElementRestriction(12, value);
				m_IsValidCdgSIISucur = true;
				this.m_CdgSIISucur = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if CdgSIISucur is valid.
		/// </summary>
		
		public bool IsValidCdgSIISucur
		{
			get { return m_IsValidCdgSIISucur; }
			set 
			{
				if (value != this.m_IsValidCdgSIISucur) 
				{
					this.m_CdgSIISucur = 0;
					this.m_IsValidCdgSIISucur = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element RUTDoc
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("RUTDoc", "http://www.sii.cl/SiiDte", "IsValidRUTDoc", null , Conversions.ConversionType.String, null , WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
		public string RUTDoc
		{
			get
			{
				if (!m_IsValidRUTDoc)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property RUTDoc is not valid. Set RUTDocValid = true");
				}
				return this.m_RUTDoc; 
			}
			set 
			{ 
				CheckElementRestriction(13, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidRUTDoc = true;
				this.m_RUTDoc = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if RUTDoc is valid.
		/// </summary>
		
		public bool IsValidRUTDoc
		{
			get { return m_IsValidRUTDoc; }
			set 
			{
				if (value != this.m_IsValidRUTDoc) 
				{
					this.m_RUTDoc = "";
					this.m_IsValidRUTDoc = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element RznSoc
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("RznSoc", "http://www.sii.cl/SiiDte", "IsValidRznSoc", null , Conversions.ConversionType.String, null , WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "50", "", "", "", "", "-1")]
		public string RznSoc
		{
			get
			{
				if (!m_IsValidRznSoc)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property RznSoc is not valid. Set RznSocValid = true");
				}
				return this.m_RznSoc; 
			}
			set 
			{ 
				CheckElementRestriction(14, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidRznSoc = true;
				this.m_RznSoc = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if RznSoc is valid.
		/// </summary>
		
		public bool IsValidRznSoc
		{
			get { return m_IsValidRznSoc; }
			set 
			{
				if (value != this.m_IsValidRznSoc) 
				{
					this.RznSoc = "";
					this.m_IsValidRznSoc = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element Extranjero
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsOptAttribute("Extranjero", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(Extranjero))]
		public Extranjero Extranjero
		{
			get { return this.m_Extranjero; }
			set 
			{
				if (value == null)
				{
					this.m_Extranjero = null;
					return;
				}
				// do not allow the element name to be null
				SetElementName(value, "Extranjero");
				this.m_Extranjero = value;
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element TpoDocRef
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOptAttribute("TpoDocRef", "http://www.sii.cl/SiiDte", "IsValidTpoDocRef", null , typeof(Enumerations), "DoctoTypeFromString", "DoctoTypeToString")]
		public Enumerations.DoctoType TpoDocRef
		{
			get
			{
				if (!m_IsValidTpoDocRef)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TpoDocRef is not valid. Set TpoDocRefValid = true");
				}
				return this.m_TpoDocRef; 
			}
			set 
			{ 
				this.m_TpoDocRef = value;
				m_IsValidTpoDocRef = true;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if TpoDocRef is valid.
		/// </summary>
		
		public bool IsValidTpoDocRef
		{
			get { return m_IsValidTpoDocRef; }
			set 
			{
				if (value != this.m_IsValidTpoDocRef) 
				{
					this.TpoDocRef = Enumerations.DoctoType.n29;
					this.m_IsValidTpoDocRef = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element FolioDocRef
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("FolioDocRef", "http://www.sii.cl/SiiDte", "IsValidFolioDocRef", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger FolioDocRef
		{
			get
			{
				if (!m_IsValidFolioDocRef)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property FolioDocRef is not valid. Set FolioDocRefValid = true");
				}
				return this.m_FolioDocRef; 
			}
			set 
			{ 
				CheckElementRestriction(17, value);
				m_IsValidFolioDocRef = true;
				this.m_FolioDocRef = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if FolioDocRef is valid.
		/// </summary>
		
		public bool IsValidFolioDocRef
		{
			get { return m_IsValidFolioDocRef; }
			set 
			{
				if (value != this.m_IsValidFolioDocRef) 
				{
					this.m_FolioDocRef = 0;
					this.m_IsValidFolioDocRef = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element MntExe
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("MntExe", "http://www.sii.cl/SiiDte", "IsValidMntExe", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger MntExe
		{
			get
			{
				if (!m_IsValidMntExe)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MntExe is not valid. Set MntExeValid = true");
				}
				return this.m_MntExe; 
			}
			set 
			{ 
				CheckElementRestriction(18, value);
				m_IsValidMntExe = true;
				this.m_MntExe = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if MntExe is valid.
		/// </summary>
		
		public bool IsValidMntExe
		{
			get { return m_IsValidMntExe; }
			set 
			{
				if (value != this.m_IsValidMntExe) 
				{
					this.MntExe = 0;
					this.m_IsValidMntExe = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element MntNeto
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("MntNeto", "http://www.sii.cl/SiiDte", "IsValidMntNeto", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger MntNeto
		{
			get
			{
				if (!m_IsValidMntNeto)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MntNeto is not valid. Set MntNetoValid = true");
				}
				return this.m_MntNeto; 
			}
			set 
			{ 
				CheckElementRestriction(19, value);
				m_IsValidMntNeto = true;
				this.m_MntNeto = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if MntNeto is valid.
		/// </summary>
		
		public bool IsValidMntNeto
		{
			get { return m_IsValidMntNeto; }
			set 
			{
				if (value != this.m_IsValidMntNeto) 
				{
					this.MntNeto = 0;
					this.m_IsValidMntNeto = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element MntIVA
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("MntIVA", "http://www.sii.cl/SiiDte", "IsValidMntIVA", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger MntIVA
		{
			get
			{
				if (!m_IsValidMntIVA)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MntIVA is not valid. Set MntIVAValid = true");
				}
				return this.m_MntIVA; 
			}
			set 
			{ 
				CheckElementRestriction(20, value);
				m_IsValidMntIVA = true;
				this.m_MntIVA = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if MntIVA is valid.
		/// </summary>
		
		public bool IsValidMntIVA
		{
			get { return m_IsValidMntIVA; }
			set 
			{
				if (value != this.m_IsValidMntIVA) 
				{
					this.MntIVA = 0;
					this.m_IsValidMntIVA = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element MntActivoFijo
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("MntActivoFijo", "http://www.sii.cl/SiiDte", "IsValidMntActivoFijo", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger MntActivoFijo
		{
			get
			{
				if (!m_IsValidMntActivoFijo)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MntActivoFijo is not valid. Set MntActivoFijoValid = true");
				}
				return this.m_MntActivoFijo; 
			}
			set 
			{ 
				CheckElementRestriction(21, value);
				m_IsValidMntActivoFijo = true;
				this.m_MntActivoFijo = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if MntActivoFijo is valid.
		/// </summary>
		
		public bool IsValidMntActivoFijo
		{
			get { return m_IsValidMntActivoFijo; }
			set 
			{
				if (value != this.m_IsValidMntActivoFijo) 
				{
					this.MntActivoFijo = 0;
					this.m_IsValidMntActivoFijo = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element MntIVAActivoFijo
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("MntIVAActivoFijo", "http://www.sii.cl/SiiDte", "IsValidMntIVAActivoFijo", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger MntIVAActivoFijo
		{
			get
			{
				if (!m_IsValidMntIVAActivoFijo)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MntIVAActivoFijo is not valid. Set MntIVAActivoFijoValid = true");
				}
				return this.m_MntIVAActivoFijo; 
			}
			set 
			{ 
				CheckElementRestriction(22, value);
				m_IsValidMntIVAActivoFijo = true;
				this.m_MntIVAActivoFijo = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if MntIVAActivoFijo is valid.
		/// </summary>
		
		public bool IsValidMntIVAActivoFijo
		{
			get { return m_IsValidMntIVAActivoFijo; }
			set 
			{
				if (value != this.m_IsValidMntIVAActivoFijo) 
				{
					this.MntIVAActivoFijo = 0;
					this.m_IsValidMntIVAActivoFijo = value;
				}
			}
		}
		
		/// <summary>
		/// Gets the collection of IVANoRec elements.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsColAttribute("IVANoRec", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element)]
		public LibCV.LibroCV_v10Lib.XmlObjectCollection<IVANoRec> IVANoRec
		{
			get { return this.m_IVANoRec; }
		}
		
		/// <summary>
		/// Gets or sets the value of the element IVAUsoComun
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("IVAUsoComun", "http://www.sii.cl/SiiDte", "IsValidIVAUsoComun", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger IVAUsoComun
		{
			get
			{
				if (!m_IsValidIVAUsoComun)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IVAUsoComun is not valid. Set IVAUsoComunValid = true");
				}
				return this.m_IVAUsoComun; 
			}
			set 
			{ 
				CheckElementRestriction(24, value);
				m_IsValidIVAUsoComun = true;
				this.m_IVAUsoComun = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if IVAUsoComun is valid.
		/// </summary>
		
		public bool IsValidIVAUsoComun
		{
			get { return m_IsValidIVAUsoComun; }
			set 
			{
				if (value != this.m_IsValidIVAUsoComun) 
				{
					this.IVAUsoComun = 0;
					this.m_IsValidIVAUsoComun = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element IVAFueraPlazo
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("IVAFueraPlazo", "http://www.sii.cl/SiiDte", "IsValidIVAFueraPlazo", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger IVAFueraPlazo
		{
			get
			{
				if (!m_IsValidIVAFueraPlazo)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IVAFueraPlazo is not valid. Set IVAFueraPlazoValid = true");
				}
				return this.m_IVAFueraPlazo; 
			}
			set 
			{ 
				CheckElementRestriction(25, value);
				m_IsValidIVAFueraPlazo = true;
				this.m_IVAFueraPlazo = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if IVAFueraPlazo is valid.
		/// </summary>
		
		public bool IsValidIVAFueraPlazo
		{
			get { return m_IsValidIVAFueraPlazo; }
			set 
			{
				if (value != this.m_IsValidIVAFueraPlazo) 
				{
					this.IVAFueraPlazo = 0;
					this.m_IsValidIVAFueraPlazo = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element IVAPropio
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("IVAPropio", "http://www.sii.cl/SiiDte", "IsValidIVAPropio", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger IVAPropio
		{
			get
			{
				if (!m_IsValidIVAPropio)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IVAPropio is not valid. Set IVAPropioValid = true");
				}
				return this.m_IVAPropio; 
			}
			set 
			{ 
				CheckElementRestriction(26, value);
				m_IsValidIVAPropio = true;
				this.m_IVAPropio = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if IVAPropio is valid.
		/// </summary>
		
		public bool IsValidIVAPropio
		{
			get { return m_IsValidIVAPropio; }
			set 
			{
				if (value != this.m_IsValidIVAPropio) 
				{
					this.IVAPropio = 0;
					this.m_IsValidIVAPropio = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element IVATerceros
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("IVATerceros", "http://www.sii.cl/SiiDte", "IsValidIVATerceros", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger IVATerceros
		{
			get
			{
				if (!m_IsValidIVATerceros)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IVATerceros is not valid. Set IVATercerosValid = true");
				}
				return this.m_IVATerceros; 
			}
			set 
			{ 
				CheckElementRestriction(27, value);
				m_IsValidIVATerceros = true;
				this.m_IVATerceros = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if IVATerceros is valid.
		/// </summary>
		
		public bool IsValidIVATerceros
		{
			get { return m_IsValidIVATerceros; }
			set 
			{
				if (value != this.m_IsValidIVATerceros) 
				{
					this.IVATerceros = 0;
					this.m_IsValidIVATerceros = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element Ley18211
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Ley18211", "http://www.sii.cl/SiiDte", "IsValidLey18211", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger Ley18211
		{
			get
			{
				if (!m_IsValidLey18211)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Ley18211 is not valid. Set Ley18211Valid = true");
				}
				return this.m_Ley18211; 
			}
			set 
			{ 
				CheckElementRestriction(28, value);
				m_IsValidLey18211 = true;
				this.m_Ley18211 = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if Ley18211 is valid.
		/// </summary>
		
		public bool IsValidLey18211
		{
			get { return m_IsValidLey18211; }
			set 
			{
				if (value != this.m_IsValidLey18211) 
				{
					this.Ley18211 = 0;
					this.m_IsValidLey18211 = value;
				}
			}
		}
		
		/// <summary>
		/// Gets the collection of OtrosImp elements.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsColAttribute("OtrosImp", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element)]
		public LibCV.LibroCV_v10Lib.XmlObjectCollection<OtrosImp> OtrosImp
		{
			get { return this.m_OtrosImp; }
		}
		
		/// <summary>
		/// Gets or sets the value of the element MntSinCred
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("MntSinCred", "http://www.sii.cl/SiiDte", "IsValidMntSinCred", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger MntSinCred
		{
			get
			{
				if (!m_IsValidMntSinCred)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MntSinCred is not valid. Set MntSinCredValid = true");
				}
				return this.m_MntSinCred; 
			}
			set 
			{ 
				CheckElementRestriction(30, value);
				m_IsValidMntSinCred = true;
				this.m_MntSinCred = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if MntSinCred is valid.
		/// </summary>
		
		public bool IsValidMntSinCred
		{
			get { return m_IsValidMntSinCred; }
			set 
			{
				if (value != this.m_IsValidMntSinCred) 
				{
					this.MntSinCred = 0;
					this.m_IsValidMntSinCred = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element IVARetTotal
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("IVARetTotal", "http://www.sii.cl/SiiDte", "IsValidIVARetTotal", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger IVARetTotal
		{
			get
			{
				if (!m_IsValidIVARetTotal)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IVARetTotal is not valid. Set IVARetTotalValid = true");
				}
				return this.m_IVARetTotal; 
			}
			set 
			{ 
				CheckElementRestriction(31, value);
				m_IsValidIVARetTotal = true;
				this.m_IVARetTotal = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if IVARetTotal is valid.
		/// </summary>
		
		public bool IsValidIVARetTotal
		{
			get { return m_IsValidIVARetTotal; }
			set 
			{
				if (value != this.m_IsValidIVARetTotal) 
				{
					this.IVARetTotal = 0;
					this.m_IsValidIVARetTotal = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element IVARetParcial
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("IVARetParcial", "http://www.sii.cl/SiiDte", "IsValidIVARetParcial", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger IVARetParcial
		{
			get
			{
				if (!m_IsValidIVARetParcial)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IVARetParcial is not valid. Set IVARetParcialValid = true");
				}
				return this.m_IVARetParcial; 
			}
			set 
			{ 
				CheckElementRestriction(32, value);
				m_IsValidIVARetParcial = true;
				this.m_IVARetParcial = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if IVARetParcial is valid.
		/// </summary>
		
		public bool IsValidIVARetParcial
		{
			get { return m_IsValidIVARetParcial; }
			set 
			{
				if (value != this.m_IsValidIVARetParcial) 
				{
					this.IVARetParcial = 0;
					this.m_IsValidIVARetParcial = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element CredEC
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CredEC", "http://www.sii.cl/SiiDte", "IsValidCredEC", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger CredEC
		{
			get
			{
				if (!m_IsValidCredEC)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CredEC is not valid. Set CredECValid = true");
				}
				return this.m_CredEC; 
			}
			set 
			{ 
				CheckElementRestriction(33, value);
				m_IsValidCredEC = true;
				this.m_CredEC = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if CredEC is valid.
		/// </summary>
		
		public bool IsValidCredEC
		{
			get { return m_IsValidCredEC; }
			set 
			{
				if (value != this.m_IsValidCredEC) 
				{
					this.CredEC = 0;
					this.m_IsValidCredEC = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element DepEnvase
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("DepEnvase", "http://www.sii.cl/SiiDte", "IsValidDepEnvase", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger DepEnvase
		{
			get
			{
				if (!m_IsValidDepEnvase)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property DepEnvase is not valid. Set DepEnvaseValid = true");
				}
				return this.m_DepEnvase; 
			}
			set 
			{ 
				CheckElementRestriction(34, value);
				m_IsValidDepEnvase = true;
				this.m_DepEnvase = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if DepEnvase is valid.
		/// </summary>
		
		public bool IsValidDepEnvase
		{
			get { return m_IsValidDepEnvase; }
			set 
			{
				if (value != this.m_IsValidDepEnvase) 
				{
					this.DepEnvase = 0;
					this.m_IsValidDepEnvase = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element Liquidaciones
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsOptAttribute("Liquidaciones", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(Liquidaciones))]
		public Liquidaciones Liquidaciones
		{
			get { return this.m_Liquidaciones; }
			set 
			{
				if (value == null)
				{
					this.m_Liquidaciones = null;
					return;
				}
				// do not allow the element name to be null
				SetElementName(value, "Liquidaciones");
				this.m_Liquidaciones = value;
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element MntTotal
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("MntTotal", "http://www.sii.cl/SiiDte", "IsValidMntTotal", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger MntTotal
		{
			get
			{
				if (!m_IsValidMntTotal)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MntTotal is not valid. Set MntTotalValid = true");
				}
				return this.m_MntTotal; 
			}
			set 
			{ 
				CheckElementRestriction(36, value);
				m_IsValidMntTotal = true;
				this.m_MntTotal = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if MntTotal is valid.
		/// </summary>
		
		public bool IsValidMntTotal
		{
			get { return m_IsValidMntTotal; }
			set 
			{
				if (value != this.m_IsValidMntTotal) 
				{
					this.MntTotal = 0;
					this.m_IsValidMntTotal = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element IVANoRetenido
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("IVANoRetenido", "http://www.sii.cl/SiiDte", "IsValidIVANoRetenido", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger IVANoRetenido
		{
			get
			{
				if (!m_IsValidIVANoRetenido)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IVANoRetenido is not valid. Set IVANoRetenidoValid = true");
				}
				return this.m_IVANoRetenido; 
			}
			set 
			{ 
				CheckElementRestriction(37, value);
				m_IsValidIVANoRetenido = true;
				this.m_IVANoRetenido = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if IVANoRetenido is valid.
		/// </summary>
		
		public bool IsValidIVANoRetenido
		{
			get { return m_IsValidIVANoRetenido; }
			set 
			{
				if (value != this.m_IsValidIVANoRetenido) 
				{
					this.IVANoRetenido = 0;
					this.m_IsValidIVANoRetenido = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element MntNoFact
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("MntNoFact", "http://www.sii.cl/SiiDte", "IsValidMntNoFact", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger MntNoFact
		{
			get
			{
				if (!m_IsValidMntNoFact)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MntNoFact is not valid. Set MntNoFactValid = true");
				}
				return this.m_MntNoFact; 
			}
			set 
			{ 
				CheckElementRestriction(38, value);
				m_IsValidMntNoFact = true;
				this.m_MntNoFact = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if MntNoFact is valid.
		/// </summary>
		
		public bool IsValidMntNoFact
		{
			get { return m_IsValidMntNoFact; }
			set 
			{
				if (value != this.m_IsValidMntNoFact) 
				{
					this.MntNoFact = 0;
					this.m_IsValidMntNoFact = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element MntPeriodo
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("MntPeriodo", "http://www.sii.cl/SiiDte", "IsValidMntPeriodo", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger MntPeriodo
		{
			get
			{
				if (!m_IsValidMntPeriodo)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MntPeriodo is not valid. Set MntPeriodoValid = true");
				}
				return this.m_MntPeriodo; 
			}
			set 
			{ 
				CheckElementRestriction(39, value);
				m_IsValidMntPeriodo = true;
				this.m_MntPeriodo = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if MntPeriodo is valid.
		/// </summary>
		
		public bool IsValidMntPeriodo
		{
			get { return m_IsValidMntPeriodo; }
			set 
			{
				if (value != this.m_IsValidMntPeriodo) 
				{
					this.MntPeriodo = 0;
					this.m_IsValidMntPeriodo = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element PsjNac
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("PsjNac", "http://www.sii.cl/SiiDte", "IsValidPsjNac", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger PsjNac
		{
			get
			{
				if (!m_IsValidPsjNac)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property PsjNac is not valid. Set PsjNacValid = true");
				}
				return this.m_PsjNac; 
			}
			set 
			{ 
				CheckElementRestriction(40, value);
				m_IsValidPsjNac = true;
				this.m_PsjNac = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if PsjNac is valid.
		/// </summary>
		
		public bool IsValidPsjNac
		{
			get { return m_IsValidPsjNac; }
			set 
			{
				if (value != this.m_IsValidPsjNac) 
				{
					this.PsjNac = 0;
					this.m_IsValidPsjNac = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element PsjInt
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("PsjInt", "http://www.sii.cl/SiiDte", "IsValidPsjInt", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger PsjInt
		{
			get
			{
				if (!m_IsValidPsjInt)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property PsjInt is not valid. Set PsjIntValid = true");
				}
				return this.m_PsjInt; 
			}
			set 
			{ 
				CheckElementRestriction(41, value);
				m_IsValidPsjInt = true;
				this.m_PsjInt = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if PsjInt is valid.
		/// </summary>
		
		public bool IsValidPsjInt
		{
			get { return m_IsValidPsjInt; }
			set 
			{
				if (value != this.m_IsValidPsjInt) 
				{
					this.PsjInt = 0;
					this.m_IsValidPsjInt = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element TabPuros
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("TabPuros", "http://www.sii.cl/SiiDte", "IsValidTabPuros", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger TabPuros
		{
			get
			{
				if (!m_IsValidTabPuros)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TabPuros is not valid. Set TabPurosValid = true");
				}
				return this.m_TabPuros; 
			}
			set 
			{ 
				CheckElementRestriction(42, value);
				m_IsValidTabPuros = true;
				this.m_TabPuros = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if TabPuros is valid.
		/// </summary>
		
		public bool IsValidTabPuros
		{
			get { return m_IsValidTabPuros; }
			set 
			{
				if (value != this.m_IsValidTabPuros) 
				{
					this.TabPuros = 0;
					this.m_IsValidTabPuros = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element TabCigarrillos
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("TabCigarrillos", "http://www.sii.cl/SiiDte", "IsValidTabCigarrillos", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger TabCigarrillos
		{
			get
			{
				if (!m_IsValidTabCigarrillos)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TabCigarrillos is not valid. Set TabCigarrillosValid = true");
				}
				return this.m_TabCigarrillos; 
			}
			set 
			{ 
				CheckElementRestriction(43, value);
				m_IsValidTabCigarrillos = true;
				this.m_TabCigarrillos = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if TabCigarrillos is valid.
		/// </summary>
		
		public bool IsValidTabCigarrillos
		{
			get { return m_IsValidTabCigarrillos; }
			set 
			{
				if (value != this.m_IsValidTabCigarrillos) 
				{
					this.TabCigarrillos = 0;
					this.m_IsValidTabCigarrillos = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element TabElaborado
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("TabElaborado", "http://www.sii.cl/SiiDte", "IsValidTabElaborado", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger TabElaborado
		{
			get
			{
				if (!m_IsValidTabElaborado)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TabElaborado is not valid. Set TabElaboradoValid = true");
				}
				return this.m_TabElaborado; 
			}
			set 
			{ 
				CheckElementRestriction(44, value);
				m_IsValidTabElaborado = true;
				this.m_TabElaborado = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if TabElaborado is valid.
		/// </summary>
		
		public bool IsValidTabElaborado
		{
			get { return m_IsValidTabElaborado; }
			set 
			{
				if (value != this.m_IsValidTabElaborado) 
				{
					this.TabElaborado = 0;
					this.m_IsValidTabElaborado = value;
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the value of the element ImpVehiculo
		/// 
		/// This is an optional element and must be initialized before its use
		/// otherwise an exception will be thrown.
		/// </summary>
		
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("ImpVehiculo", "http://www.sii.cl/SiiDte", "IsValidImpVehiculo", null , Conversions.ConversionType.type_integer, null , WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger ImpVehiculo
		{
			get
			{
				if (!m_IsValidImpVehiculo)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property ImpVehiculo is not valid. Set ImpVehiculoValid = true");
				}
				return this.m_ImpVehiculo; 
			}
			set 
			{ 
				CheckElementRestriction(45, value);
				m_IsValidImpVehiculo = true;
				this.m_ImpVehiculo = value;
			}
		}
		
		/// <summary>
		/// Gets or sets a value indicating if ImpVehiculo is valid.
		/// </summary>
		
		public bool IsValidImpVehiculo
		{
			get { return m_IsValidImpVehiculo; }
			set 
			{
				if (value != this.m_IsValidImpVehiculo) 
				{
					this.ImpVehiculo = 0;
					this.m_IsValidImpVehiculo = value;
				}
			}
		}
		
		public override string Namespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}
		
		public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
		{
			return this;
		}
	}
}
