/*
 * Models the document-identification element "IdDoc" as a sequence. It holds three mandatory
 * values (a DTEType, a BigInteger folio and an issue date), many optional enums, integers, dates
 * and strings each paired with a presence flag, and a collection of MntPagos items. Mandatory
 * getters always return their field, while optional getters throw LtInvalidStateException while
 * their flag is false. Value setters raise the flag, and most first call CheckElementRestriction
 * with an index equal to the element's zero-based place in the sequence. IsValid setters act only
 * on a change and restore the Init default, some through the property setter and some by writing
 * the field.
 */
using System;
using System.Xml.XPath;
using System.Xml.Schema;
using System.Resources;

using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte
{
	/// <summary>
	/// IdDoc class.
	/// </summary>
	[XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.Sequence,XmlObjectBase.XmlElementType.Element,"IdDoc","http://www.sii.cl/SiiDte",true,false,Conversions.ConversionType.kUndefinedType,null,false)]
	public class IdDoc: DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase 
	{
		/// <summary>
		/// Constructor
		/// </summary>
		public IdDoc()
		{
            // Uses "IdDoc" as the element name. The other constructor stores a caller's name
            // instead, and both finish in Init.
            _elementName = "IdDoc";
			Init();
		}

		/// <summary>
		/// Constructor with name
		/// </summary>
		public IdDoc(string elementName)
		{
			 _elementName = elementName;
			Init();
		}

		/// <summary>
		/// Initialisation of class
		/// </summary>
		protected override void Init()
		{
            // Every construction assigns this static on Registration, including the one Clone
            // performs.
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			// Initialize all private data member.
			m_TipoDTE = Enumerations.DTEType.n33;
			// The three mandatory values have no flag. Their defaults, n33 set just above, zero
			// here and the empty date below, are what the getters return until a caller sets them.
			m_Folio = LiquidTechnologies.Runtime.Net20.BigInteger.Zero;
			// Dates in this class use DateType.Date. Each setter keeps the held object's Type, and
			// each optional reset creates another Date-typed object, so the type is fixed for the
			// instance's lifetime.
			m_FchEmis = new XmlDateTime(XmlDateTime.DateType.Date);
			m_IndNoRebaja = Enumerations.IdDoc_IndNoRebaja.n1;
			m_IsValidIndNoRebaja = false;
			m_TipoDespacho = Enumerations.IdDoc_TipoDespacho.n1;
			m_IsValidTipoDespacho = false;
			m_IndTraslado = Enumerations.IdDoc_IndTraslado.n1;
			m_IsValidIndTraslado = false;
			// TpoImpresion starts at member N, and MedioPago and TpoCtaPago below start at CH and
			// AHORRO. The IsValid setters restore these same members, not n1, when their flag
			// changes.
			m_TpoImpresion = Enumerations.IdDoc_TpoImpresion.N;
			m_IsValidTpoImpresion = false;
			m_IndServicio = Enumerations.IdDoc_IndServicio.n1;
			m_IsValidIndServicio = false;
			m_MntBruto = Enumerations.IdDoc_MntBruto.n1;
			m_IsValidMntBruto = false;
			m_FmaPago = Enumerations.IdDoc_FmaPago.n1;
			m_IsValidFmaPago = false;
			// Integer defaults are BigInteger.Zero even where the attribute bound is 1, as for
			// FmaPagExp and TermPagoDias. While the flag is false the getter throws, so this zero
			// is only read after the flag is raised without a value being set.
			m_FmaPagExp = LiquidTechnologies.Runtime.Net20.BigInteger.Zero;
			m_IsValidFmaPagExp = false;
			m_FchCancel = new XmlDateTime(XmlDateTime.DateType.Date);
			m_IsValidFchCancel = false;
			m_MntCancel = LiquidTechnologies.Runtime.Net20.BigInteger.Zero;
			m_IsValidMntCancel = false;
			m_SaldoInsol = LiquidTechnologies.Runtime.Net20.BigInteger.Zero;
			m_IsValidSaldoInsol = false;
			// The MntPagos collection is built once here from the element name, namespace and the
			// arguments 0, 30 and false. It has no setter, so this object is the one callers
			// change for the instance's whole life.
			m_MntPagos = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<MntPagos>("MntPagos", "http://www.sii.cl/SiiDte", (int)0, (int)30, false);
			m_PeriodoDesde = new XmlDateTime(XmlDateTime.DateType.Date);
			m_IsValidPeriodoDesde = false;
			m_PeriodoHasta = new XmlDateTime(XmlDateTime.DateType.Date);
			m_IsValidPeriodoHasta = false;
			m_MedioPago = Enumerations.MedioPagoType.CH;
			m_IsValidMedioPago = false;
			m_TpoCtaPago = Enumerations.IdDoc_TpoCtaPago.AHORRO;
			m_IsValidTpoCtaPago = false;
			// String elements start empty and absent. NumCtaPago, BcoPago, TermPagoCdg and
			// TermPagoGlosa all follow this pattern.
			m_NumCtaPago = "";
			m_IsValidNumCtaPago = false;
			m_BcoPago = "";
			m_IsValidBcoPago = false;
			m_TermPagoCdg = "";
			m_IsValidTermPagoCdg = false;
			m_TermPagoGlosa = "";
			m_IsValidTermPagoGlosa = false;
			m_TermPagoDias = LiquidTechnologies.Runtime.Net20.BigInteger.Zero;
			m_IsValidTermPagoDias = false;
			m_FchVenc = new XmlDateTime(XmlDateTime.DateType.Date);
			m_IsValidFchVenc = false;
		}

		/// <summary>
		/// Clone the IdDoc instance object
		/// </summary>
		public override object Clone()
		{
			// The copy comes from the name constructor, so Init has already given it defaults and
			// an empty MntPagos collection before the fields below are overwritten.
			IdDoc clonedObject = new IdDoc(_elementName);
			// Enum, BigInteger and string values go straight into fields, so no setter runs and no
			// restriction check sees the copied values.
			clonedObject.m_TipoDTE = m_TipoDTE;
			clonedObject.m_Folio = m_Folio;
			// Each date is cloned because setters write into the held object with SetDateTime.
			// Sharing one object would let a set on the copy change the source.
			clonedObject.m_FchEmis = (XmlDateTime)m_FchEmis.Clone();
			clonedObject.m_IndNoRebaja = m_IndNoRebaja;
			clonedObject.m_IsValidIndNoRebaja = m_IsValidIndNoRebaja;
			clonedObject.m_TipoDespacho = m_TipoDespacho;
			clonedObject.m_IsValidTipoDespacho = m_IsValidTipoDespacho;
			clonedObject.m_IndTraslado = m_IndTraslado;
			clonedObject.m_IsValidIndTraslado = m_IsValidIndTraslado;
			clonedObject.m_TpoImpresion = m_TpoImpresion;
			clonedObject.m_IsValidTpoImpresion = m_IsValidTpoImpresion;
			clonedObject.m_IndServicio = m_IndServicio;
			clonedObject.m_IsValidIndServicio = m_IsValidIndServicio;
			clonedObject.m_MntBruto = m_MntBruto;
			clonedObject.m_IsValidMntBruto = m_IsValidMntBruto;
			clonedObject.m_FmaPago = m_FmaPago;
			clonedObject.m_IsValidFmaPago = m_IsValidFmaPago;
			clonedObject.m_FmaPagExp = m_FmaPagExp;
			clonedObject.m_IsValidFmaPagExp = m_IsValidFmaPagExp;
			clonedObject.m_FchCancel = (XmlDateTime)m_FchCancel.Clone();
			clonedObject.m_IsValidFchCancel = m_IsValidFchCancel;
			clonedObject.m_MntCancel = m_MntCancel;
			clonedObject.m_IsValidMntCancel = m_IsValidMntCancel;
			clonedObject.m_SaldoInsol = m_SaldoInsol;
			clonedObject.m_IsValidSaldoInsol = m_IsValidSaldoInsol;
			// Each item is cloned and added to the collection Init created, so the two instances
			// never share a MntPagos item. An empty source collection leaves the copy's collection
			// empty.
			foreach (MntPagos cloneItem in this.m_MntPagos)
			{
				clonedObject.m_MntPagos.Add((MntPagos)cloneItem.Clone());
			}

			clonedObject.m_PeriodoDesde = (XmlDateTime)m_PeriodoDesde.Clone();
			clonedObject.m_IsValidPeriodoDesde = m_IsValidPeriodoDesde;
			clonedObject.m_PeriodoHasta = (XmlDateTime)m_PeriodoHasta.Clone();
			clonedObject.m_IsValidPeriodoHasta = m_IsValidPeriodoHasta;
			clonedObject.m_MedioPago = m_MedioPago;
			clonedObject.m_IsValidMedioPago = m_IsValidMedioPago;
			clonedObject.m_TpoCtaPago = m_TpoCtaPago;
			clonedObject.m_IsValidTpoCtaPago = m_IsValidTpoCtaPago;
			clonedObject.m_NumCtaPago = m_NumCtaPago;
			clonedObject.m_IsValidNumCtaPago = m_IsValidNumCtaPago;
			clonedObject.m_BcoPago = m_BcoPago;
			clonedObject.m_IsValidBcoPago = m_IsValidBcoPago;
			clonedObject.m_TermPagoCdg = m_TermPagoCdg;
			clonedObject.m_IsValidTermPagoCdg = m_IsValidTermPagoCdg;
			clonedObject.m_TermPagoGlosa = m_TermPagoGlosa;
			clonedObject.m_IsValidTermPagoGlosa = m_IsValidTermPagoGlosa;
			clonedObject.m_TermPagoDias = m_TermPagoDias;
			clonedObject.m_IsValidTermPagoDias = m_IsValidTermPagoDias;
			clonedObject.m_FchVenc = (XmlDateTime)m_FchVenc.Clone();
			clonedObject.m_IsValidFchVenc = m_IsValidFchVenc;
			return clonedObject;
		}

		/// <summary>
		/// TargetNamespace and Namespace return the same string.
		/// </summary>
		protected override string TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
		#region "TipoDTE "

	/// <summary>
	/// TipoDTE 
	/// </summary>
        [ElementInfoSeqEnumMnd("TipoDTE", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "DTETypeFromString", "DTETypeToString")]
        public Enumerations.DTEType TipoDTE
        {
			// This element is mandatory, with no flag and no check. The getter never throws, and
			// the setter accepts any DTEType member.
			get {return m_TipoDTE;}
			set { m_TipoDTE = value; }
		}
		#endregion

		#region "Folio "

	/// <summary>
	/// Folio 
	/// </summary>
		[ElementInfoSeqPrimMnd("Folio","http://www.sii.cl/SiiDte",null,Conversions.ConversionType.kBigInteger,null,WhitespaceUtils.WhitespaceRule.kCollapseWhitespace,"","-1","-1","1","","","","-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger Folio 
		{
			// With no flag, this returns zero on a new instance until a folio is set.
			get {return m_Folio;}
			set 
			{
				// Index 1 is Folio's place after TipoDTE at 0, and the attribute bound is 1. If
				// the check throws, the assignment after it does not run and the earlier folio
				// stays.
				CheckElementRestriction(1,(object)value);
				m_Folio = value;
			}
		}
		#endregion

		#region "FchEmis "

	/// <summary>
	/// FchEmis 
	/// </summary>
		[ElementInfoSeqPrimMnd("FchEmis","http://www.sii.cl/SiiDte",null,Conversions.ConversionType.kDateTime,null,WhitespaceUtils.WhitespaceRule.kCollapseWhitespace,"","-1","-1","2000-01-01","2050-12-31","","","-1")]
		public XmlDateTime FchEmis 
		{
			get {return m_FchEmis;}
			set 
			{
				// Index 2. The value is copied into the held object with its Date type kept, so a
				// date object returned earlier by the getter shows the new value.
				CheckElementRestriction(2,(object)value);
				m_FchEmis.SetDateTime(value, m_FchEmis.Type);
			}
		}
		#endregion

		#region "IndNoRebaja "

	/// <summary>
	/// IndNoRebaja 
	/// </summary>
		[ElementInfoSeqEnumOpt("IndNoRebaja","http://www.sii.cl/SiiDte","IsValidIndNoRebaja",null,typeof(Enumerations), "IdDoc_IndNoRebajaFromString","IdDoc_IndNoRebajaToString")]
		public Enumerations.IdDoc_IndNoRebaja IndNoRebaja 
		{
			get
			{
				if (!m_IsValidIndNoRebaja)
				{
					throw new LtInvalidStateException("The Property IndNoRebaja is not valid. Set IndNoRebajaValid = true");
				}
				return m_IndNoRebaja;
			}
			// Enumerated setters make no restriction call. They only store the value and raise the
			// flag, which is why indexes 3 to 9 never appear below.
			set
			{
				m_IndNoRebaja = value;
				m_IsValidIndNoRebaja = true;
			}
		}

		public bool IsValidIndNoRebaja
		{
			get {return m_IsValidIndNoRebaja;}
			set
			{
				if (value != m_IsValidIndNoRebaja)
				{
					// The reset goes through the IndNoRebaja setter, which sets the flag to true,
					// and the next line then sets the flag to the requested value. Setting true on
					// a new instance makes IndNoRebaja read n1, and setting false stores n1 with
					// the flag off.
					IndNoRebaja = Enumerations.IdDoc_IndNoRebaja.n1;
					m_IsValidIndNoRebaja = value;
				}
			}
		}
		#endregion

		#region "TipoDespacho "

	/// <summary>
	/// TipoDespacho 
	/// </summary>
		[ElementInfoSeqEnumOpt("TipoDespacho","http://www.sii.cl/SiiDte","IsValidTipoDespacho",null,typeof(Enumerations), "IdDoc_TipoDespachoFromString","IdDoc_TipoDespachoToString")]
		public Enumerations.IdDoc_TipoDespacho TipoDespacho 
		{
			get
			{
				if (!m_IsValidTipoDespacho)
				{
					throw new LtInvalidStateException("The Property TipoDespacho is not valid. Set TipoDespachoValid = true");
				}
				return m_TipoDespacho;
			}
			set
			{
				m_TipoDespacho = value;
				m_IsValidTipoDespacho = true;
			}
		}

		public bool IsValidTipoDespacho
		{
			get {return m_IsValidTipoDespacho;}
			set
			{
				if (value != m_IsValidTipoDespacho)
				{
					// Same order as IsValidIndNoRebaja: the setter's own flag raise is overwritten
					// on the next line.
					TipoDespacho = Enumerations.IdDoc_TipoDespacho.n1;
					m_IsValidTipoDespacho = value;
				}
			}
		}
		#endregion

		#region "IndTraslado "

	/// <summary>
	/// IndTraslado 
	/// </summary>
		[ElementInfoSeqEnumOpt("IndTraslado","http://www.sii.cl/SiiDte","IsValidIndTraslado",null,typeof(Enumerations), "IdDoc_IndTrasladoFromString","IdDoc_IndTrasladoToString")]
		public Enumerations.IdDoc_IndTraslado IndTraslado 
		{
			get
			{
				if (!m_IsValidIndTraslado)
				{
					throw new LtInvalidStateException("The Property IndTraslado is not valid. Set IndTrasladoValid = true");
				}
				return m_IndTraslado;
			}
			set
			{
				m_IndTraslado = value;
				m_IsValidIndTraslado = true;
			}
		}

		public bool IsValidIndTraslado
		{
			get {return m_IsValidIndTraslado;}
			set
			{
				if (value != m_IsValidIndTraslado)
				{
					// Resets to n1 through the setter, then the flag takes the requested value.
					IndTraslado = Enumerations.IdDoc_IndTraslado.n1;
					m_IsValidIndTraslado = value;
				}
			}
		}
		#endregion

		#region "TpoImpresion "

	/// <summary>
	/// TpoImpresion 
	/// </summary>
		[ElementInfoSeqEnumOpt("TpoImpresion","http://www.sii.cl/SiiDte","IsValidTpoImpresion",null,typeof(Enumerations), "IdDoc_TpoImpresionFromString","IdDoc_TpoImpresionToString")]
		public Enumerations.IdDoc_TpoImpresion TpoImpresion 
		{
			get
			{
				if (!m_IsValidTpoImpresion)
				{
					throw new LtInvalidStateException("The Property TpoImpresion is not valid. Set TpoImpresionValid = true");
				}
				return m_TpoImpresion;
			}
			set
			{
				m_TpoImpresion = value;
				m_IsValidTpoImpresion = true;
			}
		}

		public bool IsValidTpoImpresion
		{
			get {return m_IsValidTpoImpresion;}
			set
			{
				if (value != m_IsValidTpoImpresion)
				{
					// Resets to member N, the Init default for this element, rather than n1.
					TpoImpresion = Enumerations.IdDoc_TpoImpresion.N;
					m_IsValidTpoImpresion = value;
				}
			}
		}
		#endregion

		#region "IndServicio "

	/// <summary>
	/// IndServicio 
	/// </summary>
		[ElementInfoSeqEnumOpt("IndServicio","http://www.sii.cl/SiiDte","IsValidIndServicio",null,typeof(Enumerations), "IdDoc_IndServicioFromString","IdDoc_IndServicioToString")]
		public Enumerations.IdDoc_IndServicio IndServicio 
		{
			get
			{
				if (!m_IsValidIndServicio)
				{
					throw new LtInvalidStateException("The Property IndServicio is not valid. Set IndServicioValid = true");
				}
				return m_IndServicio;
			}
			set
			{
				m_IndServicio = value;
				m_IsValidIndServicio = true;
			}
		}

		public bool IsValidIndServicio
		{
			get {return m_IsValidIndServicio;}
			set
			{
				if (value != m_IsValidIndServicio)
				{
					// Same pattern as the other enum flags, back to n1.
					IndServicio = Enumerations.IdDoc_IndServicio.n1;
					m_IsValidIndServicio = value;
				}
			}
		}
		#endregion

		#region "MntBruto "

	/// <summary>
	/// MntBruto 
	/// </summary>
		[ElementInfoSeqEnumOpt("MntBruto","http://www.sii.cl/SiiDte","IsValidMntBruto",null,typeof(Enumerations), "IdDoc_MntBrutoFromString","IdDoc_MntBrutoToString")]
		public Enumerations.IdDoc_MntBruto MntBruto 
		{
			get
			{
				if (!m_IsValidMntBruto)
				{
					throw new LtInvalidStateException("The Property MntBruto is not valid. Set MntBrutoValid = true");
				}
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
			get {return m_IsValidMntBruto;}
			set
			{
				if (value != m_IsValidMntBruto)
				{
					// Same pattern, back to n1 through the MntBruto setter.
					MntBruto = Enumerations.IdDoc_MntBruto.n1;
					m_IsValidMntBruto = value;
				}
			}
		}
		#endregion

		#region "FmaPago "

	/// <summary>
	/// FmaPago 
	/// </summary>
		[ElementInfoSeqEnumOpt("FmaPago","http://www.sii.cl/SiiDte","IsValidFmaPago",null,typeof(Enumerations), "IdDoc_FmaPagoFromString","IdDoc_FmaPagoToString")]
		public Enumerations.IdDoc_FmaPago FmaPago 
		{
			get
			{
				if (!m_IsValidFmaPago)
				{
					throw new LtInvalidStateException("The Property FmaPago is not valid. Set FmaPagoValid = true");
				}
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
			get {return m_IsValidFmaPago;}
			set
			{
				if (value != m_IsValidFmaPago)
				{
					// Same pattern, back to n1 through the FmaPago setter.
					FmaPago = Enumerations.IdDoc_FmaPago.n1;
					m_IsValidFmaPago = value;
				}
			}
		}
		#endregion

		#region "FmaPagExp "

	/// <summary>
	/// FmaPagExp 
	/// </summary>
		[ElementInfoSeqPrimOpt("FmaPagExp","http://www.sii.cl/SiiDte","IsValidFmaPagExp",null,Conversions.ConversionType.kBigInteger,null,WhitespaceUtils.WhitespaceRule.kCollapseWhitespace,"","-1","-1","1","","","","-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger FmaPagExp 
		{
			get
			{
				if (!m_IsValidFmaPagExp)
				{
					throw new LtInvalidStateException("The Property FmaPagExp is not valid. Set FmaPagExpValid = true");
				}
				return m_FmaPagExp;
			}
			set
			{
				// Index 10 follows FmaPago at 9, and the attribute bound is 1. The check runs
				// before the flag is raised, so a throw leaves both flag and value as they were.
				CheckElementRestriction(10, (object)value);
				m_IsValidFmaPagExp = true;
				m_FmaPagExp = value;
			}
		}

		public bool IsValidFmaPagExp
		{
			get {return m_IsValidFmaPagExp;}
			set
			{
				if (value != m_IsValidFmaPagExp)
				{
					// This reset writes the field directly, so the zero never goes through
					// CheckElementRestriction. After IsValidFmaPagExp = true, the getter returns
					// 0.
					m_FmaPagExp = LiquidTechnologies.Runtime.Net20.BigInteger.Zero;
					m_IsValidFmaPagExp = value;
				}
			}
		}
		#endregion

		#region "FchCancel "

	/// <summary>
	/// FchCancel 
	/// </summary>
		[ElementInfoSeqPrimOpt("FchCancel","http://www.sii.cl/SiiDte","IsValidFchCancel",null,Conversions.ConversionType.kDateTime,null,WhitespaceUtils.WhitespaceRule.kCollapseWhitespace,"","-1","-1","2000-01-01","2050-12-31","","","-1")]
		public XmlDateTime FchCancel 
		{
			get
			{
				if (!m_IsValidFchCancel)
				{
					throw new LtInvalidStateException("The Property FchCancel is not valid. Set FchCancelValid = true");
				}
				return m_FchCancel;
			}
			set
			{
				// Index 11. The flag is raised before SetDateTime runs, so the flag is already
				// true by the time the held date is updated.
				CheckElementRestriction(11, (object)value);
				m_IsValidFchCancel = true;
				m_FchCancel.SetDateTime(value, m_FchCancel.Type);
			}
		}

		public bool IsValidFchCancel
		{
			get {return m_IsValidFchCancel;}
			set
			{
				if (value != m_IsValidFchCancel)
				{
					// This replaces the date object instead of resetting it. A date obtained
					// earlier from FchCancel keeps its old value but is no longer held here.
					m_FchCancel = new XmlDateTime(XmlDateTime.DateType.Date);
					m_IsValidFchCancel = value;
				}
			}
		}
		#endregion

		#region "MntCancel "

	/// <summary>
	/// MntCancel 
	/// </summary>
		[ElementInfoSeqPrimOpt("MntCancel","http://www.sii.cl/SiiDte","IsValidMntCancel",null,Conversions.ConversionType.kBigInteger,null,WhitespaceUtils.WhitespaceRule.kCollapseWhitespace,"","-1","-1","0","","","","-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger MntCancel 
		{
			get
			{
				if (!m_IsValidMntCancel)
				{
					throw new LtInvalidStateException("The Property MntCancel is not valid. Set MntCancelValid = true");
				}
				return m_MntCancel;
			}
			set
			{
				// Index 12. The attribute bound is 0, unlike the 1 on Folio and FmaPagExp.
				CheckElementRestriction(12, (object)value);
				m_IsValidMntCancel = true;
				m_MntCancel = value;
			}
		}

		public bool IsValidMntCancel
		{
			get {return m_IsValidMntCancel;}
			set
			{
				if (value != m_IsValidMntCancel)
				{
					// This reset calls the MntCancel setter, so the zero is passed to the index 12
					// check, whose attribute bound is 0, before the flag takes the requested
					// value.
					MntCancel = LiquidTechnologies.Runtime.Net20.BigInteger.Zero;
					m_IsValidMntCancel = value;
				}
			}
		}
		#endregion

		#region "SaldoInsol "

	/// <summary>
	/// SaldoInsol 
	/// </summary>
		[ElementInfoSeqPrimOpt("SaldoInsol","http://www.sii.cl/SiiDte","IsValidSaldoInsol",null,Conversions.ConversionType.kBigInteger,null,WhitespaceUtils.WhitespaceRule.kCollapseWhitespace,"","-1","-1","0","","","","-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger SaldoInsol 
		{
			get
			{
				if (!m_IsValidSaldoInsol)
				{
					throw new LtInvalidStateException("The Property SaldoInsol is not valid. Set SaldoInsolValid = true");
				}
				return m_SaldoInsol;
			}
			set
			{
				// Index 13, with the same attribute bound of 0 as MntCancel.
				CheckElementRestriction(13, (object)value);
				m_IsValidSaldoInsol = true;
				m_SaldoInsol = value;
			}
		}

		public bool IsValidSaldoInsol
		{
			get {return m_IsValidSaldoInsol;}
			set
			{
				if (value != m_IsValidSaldoInsol)
				{
					// Resets through the setter as MntCancel does, so the zero goes through the
					// index 13 check.
					SaldoInsol = LiquidTechnologies.Runtime.Net20.BigInteger.Zero;
					m_IsValidSaldoInsol = value;
				}
			}
		}
		#endregion

		#region "MntPagos "

	/// <summary>
	/// MntPagos 
	/// </summary>
		[ElementInfoSeqClsCol("MntPagos","http://www.sii.cl/SiiDte",XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<MntPagos> MntPagos 
		{
			// Getter only: callers change the items through the returned object itself. Index 14,
			// this element's place, is never passed to CheckElementRestriction in this class.
			get {return m_MntPagos;}
		}
		#endregion

		#region "PeriodoDesde "

	/// <summary>
	/// PeriodoDesde 
	/// </summary>
		[ElementInfoSeqPrimOpt("PeriodoDesde","http://www.sii.cl/SiiDte","IsValidPeriodoDesde",null,Conversions.ConversionType.kDateTime,null,WhitespaceUtils.WhitespaceRule.kCollapseWhitespace,"","-1","-1","2000-01-01","2050-12-31","","","-1")]
		public XmlDateTime PeriodoDesde 
		{
			get
			{
				if (!m_IsValidPeriodoDesde)
				{
					throw new LtInvalidStateException("The Property PeriodoDesde is not valid. Set PeriodoDesdeValid = true");
				}
				return m_PeriodoDesde;
			}
			set
			{
				// Index 15, skipping 14, which MntPagos takes. The attribute has the same
				// 2000-01-01 and 2050-12-31 bounds as the other dates.
				CheckElementRestriction(15, (object)value);
				m_IsValidPeriodoDesde = true;
				m_PeriodoDesde.SetDateTime(value, m_PeriodoDesde.Type);
			}
		}

		public bool IsValidPeriodoDesde
		{
			get {return m_IsValidPeriodoDesde;}
			set
			{
				if (value != m_IsValidPeriodoDesde)
				{
					// Like FchCancel, the reset swaps in a new Date-typed object rather than
					// calling the setter.
					m_PeriodoDesde = new XmlDateTime(XmlDateTime.DateType.Date);
					m_IsValidPeriodoDesde = value;
				}
			}
		}
		#endregion

		#region "PeriodoHasta "

	/// <summary>
	/// PeriodoHasta 
	/// </summary>
		[ElementInfoSeqPrimOpt("PeriodoHasta","http://www.sii.cl/SiiDte","IsValidPeriodoHasta",null,Conversions.ConversionType.kDateTime,null,WhitespaceUtils.WhitespaceRule.kCollapseWhitespace,"","-1","-1","2000-01-01","2050-12-31","","","-1")]
		public XmlDateTime PeriodoHasta 
		{
			get
			{
				if (!m_IsValidPeriodoHasta)
				{
					throw new LtInvalidStateException("The Property PeriodoHasta is not valid. Set PeriodoHastaValid = true");
				}
				return m_PeriodoHasta;
			}
			set
			{
				// Index 16. PeriodoDesde and PeriodoHasta are checked separately, and nothing in
				// this class compares one with the other.
				CheckElementRestriction(16, (object)value);
				m_IsValidPeriodoHasta = true;
				m_PeriodoHasta.SetDateTime(value, m_PeriodoHasta.Type);
			}
		}

		public bool IsValidPeriodoHasta
		{
			get {return m_IsValidPeriodoHasta;}
			set
			{
				if (value != m_IsValidPeriodoHasta)
				{
					// Same detaching reset as PeriodoDesde.
					m_PeriodoHasta = new XmlDateTime(XmlDateTime.DateType.Date);
					m_IsValidPeriodoHasta = value;
				}
			}
		}
		#endregion

		#region "MedioPago "

	/// <summary>
	/// MedioPago 
	/// </summary>
        [ElementInfoSeqEnumOpt("MedioPago", "http://www.sii.cl/SiiDte", "IsValidMedioPago", null, typeof(Enumerations), "MedioPagoTypeFromString", "MedioPagoTypeToString")]
        public Enumerations.MedioPagoType MedioPago
        {
			get
			{
				if (!m_IsValidMedioPago)
				{
					throw new LtInvalidStateException("The Property MedioPago is not valid. Set MedioPagoValid = true");
				}
				return m_MedioPago;
			}
			// MedioPago uses the MedioPagoType enumeration rather than an IdDoc_ one. Like the
			// other enum setters, it stores the value and raises the flag with no check.
			set
			{
				m_MedioPago = value;
				m_IsValidMedioPago = true;
			}
		}

		public bool IsValidMedioPago
		{
			get {return m_IsValidMedioPago;}
			set
			{
				if (value != m_IsValidMedioPago)
				{
					// Resets to CH through the setter before the flag takes the requested value.
					MedioPago = Enumerations.MedioPagoType.CH;
					m_IsValidMedioPago = value;
				}
			}
		}
		#endregion

		#region "TpoCtaPago "

	/// <summary>
	/// TpoCtaPago 
	/// </summary>
		[ElementInfoSeqEnumOpt("TpoCtaPago","http://www.sii.cl/SiiDte","IsValidTpoCtaPago",null,typeof(Enumerations), "IdDoc_TpoCtaPagoFromString","IdDoc_TpoCtaPagoToString")]
		public Enumerations.IdDoc_TpoCtaPago TpoCtaPago 
		{
			get
			{
				if (!m_IsValidTpoCtaPago)
				{
					throw new LtInvalidStateException("The Property TpoCtaPago is not valid. Set TpoCtaPagoValid = true");
				}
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
			get {return m_IsValidTpoCtaPago;}
			set
			{
				if (value != m_IsValidTpoCtaPago)
				{
					// Resets to AHORRO, its Init default, through the setter.
					TpoCtaPago = Enumerations.IdDoc_TpoCtaPago.AHORRO;
					m_IsValidTpoCtaPago = value;
				}
			}
		}
		#endregion

		#region "NumCtaPago "

	/// <summary>
	/// NumCtaPago 
	/// </summary>
		[ElementInfoSeqPrimOpt("NumCtaPago","http://www.sii.cl/SiiDte","IsValidNumCtaPago",null,Conversions.ConversionType.kString,null,WhitespaceUtils.WhitespaceRule.kPreserveWhitespace,"","-1","20","","","","","-1")]
		public string NumCtaPago 
		{
			get
			{
				if (!m_IsValidNumCtaPago)
				{
					throw new LtInvalidStateException("The Property NumCtaPago is not valid. Set NumCtaPagoValid = true");
				}
				return m_NumCtaPago;
			}
			set
			{
				// Index 19, after MedioPago at 17 and TpoCtaPago at 18. The raw value is checked,
				// then Preserve runs on it before it is stored. The attribute lists -1 and 20 in
				// the places where NumId in ExtranjeroA lists 1 and 20.
				CheckElementRestriction(19, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidNumCtaPago = true;
				m_NumCtaPago = value;
			}
		}

		public bool IsValidNumCtaPago
		{
			get {return m_IsValidNumCtaPago;}
			set
			{
				if (value != m_IsValidNumCtaPago)
				{
					// The reset calls the NumCtaPago setter, so the empty string passes through
					// the index 19 check and Preserve. The ExtranjeroA strings, by contrast, are
					// reset in the field.
					NumCtaPago = "";
					m_IsValidNumCtaPago = value;
				}
			}
		}
		#endregion

		#region "BcoPago "

	/// <summary>
	/// BcoPago 
	/// </summary>
		[ElementInfoSeqPrimOpt("BcoPago","http://www.sii.cl/SiiDte","IsValidBcoPago",null,Conversions.ConversionType.kString,null,WhitespaceUtils.WhitespaceRule.kPreserveWhitespace,"","-1","40","","","","","-1")]
		public string BcoPago 
		{
			get
			{
				if (!m_IsValidBcoPago)
				{
					throw new LtInvalidStateException("The Property BcoPago is not valid. Set BcoPagoValid = true");
				}
				return m_BcoPago;
			}
			set
			{
				// Index 20. The attribute's upper figure for this string is 40.
				CheckElementRestriction(20, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidBcoPago = true;
				m_BcoPago = value;
			}
		}

		public bool IsValidBcoPago
		{
			get {return m_IsValidBcoPago;}
			set
			{
				if (value != m_IsValidBcoPago)
				{
					// Reset through the setter as with NumCtaPago, so the empty string is checked
					// at index 20.
					BcoPago = "";
					m_IsValidBcoPago = value;
				}
			}
		}
		#endregion

		#region "TermPagoCdg "

	/// <summary>
	/// TermPagoCdg 
	/// </summary>
		[ElementInfoSeqPrimOpt("TermPagoCdg","http://www.sii.cl/SiiDte","IsValidTermPagoCdg",null,Conversions.ConversionType.kString,null,WhitespaceUtils.WhitespaceRule.kPreserveWhitespace,"","-1","4","","","","","-1")]
		public string TermPagoCdg 
		{
			get
			{
				if (!m_IsValidTermPagoCdg)
				{
					throw new LtInvalidStateException("The Property TermPagoCdg is not valid. Set TermPagoCdgValid = true");
				}
				return m_TermPagoCdg;
			}
			set
			{
				// Index 21. The attribute's upper figure here is 4.
				CheckElementRestriction(21, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidTermPagoCdg = true;
				m_TermPagoCdg = value;
			}
		}

		public bool IsValidTermPagoCdg
		{
			get {return m_IsValidTermPagoCdg;}
			set
			{
				if (value != m_IsValidTermPagoCdg)
				{
					// Setter reset, so the empty string goes through the index 21 check.
					TermPagoCdg = "";
					m_IsValidTermPagoCdg = value;
				}
			}
		}
		#endregion

		#region "TermPagoGlosa "

	/// <summary>
	/// TermPagoGlosa 
	/// </summary>
		[ElementInfoSeqPrimOpt("TermPagoGlosa","http://www.sii.cl/SiiDte","IsValidTermPagoGlosa",null,Conversions.ConversionType.kString,null,WhitespaceUtils.WhitespaceRule.kPreserveWhitespace,"","-1","100","","","","","-1")]
		public string TermPagoGlosa 
		{
			get
			{
				if (!m_IsValidTermPagoGlosa)
				{
					throw new LtInvalidStateException("The Property TermPagoGlosa is not valid. Set TermPagoGlosaValid = true");
				}
				return m_TermPagoGlosa;
			}
			set
			{
				// Index 22. The attribute's upper figure here is 100.
				CheckElementRestriction(22, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidTermPagoGlosa = true;
				m_TermPagoGlosa = value;
			}
		}

		public bool IsValidTermPagoGlosa
		{
			get {return m_IsValidTermPagoGlosa;}
			set
			{
				if (value != m_IsValidTermPagoGlosa)
				{
					// Setter reset again, so the empty string is checked at index 22.
					TermPagoGlosa = "";
					m_IsValidTermPagoGlosa = value;
				}
			}
		}
		#endregion

		#region "TermPagoDias "

	/// <summary>
	/// TermPagoDias 
	/// </summary>
		[ElementInfoSeqPrimOpt("TermPagoDias","http://www.sii.cl/SiiDte","IsValidTermPagoDias",null,Conversions.ConversionType.kBigInteger,null,WhitespaceUtils.WhitespaceRule.kCollapseWhitespace,"","-1","-1","1","","","","-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger TermPagoDias 
		{
			get
			{
				if (!m_IsValidTermPagoDias)
				{
					throw new LtInvalidStateException("The Property TermPagoDias is not valid. Set TermPagoDiasValid = true");
				}
				return m_TermPagoDias;
			}
			set
			{
				// Index 23. The attribute bound is 1, as for Folio and FmaPagExp.
				CheckElementRestriction(23, (object)value);
				m_IsValidTermPagoDias = true;
				m_TermPagoDias = value;
			}
		}

		public bool IsValidTermPagoDias
		{
			get {return m_IsValidTermPagoDias;}
			set
			{
				if (value != m_IsValidTermPagoDias)
				{
					// The field is written directly, as in IsValidFmaPagExp, so raising the flag
					// without a value makes TermPagoDias read 0 with no check run.
					m_TermPagoDias = LiquidTechnologies.Runtime.Net20.BigInteger.Zero;
					m_IsValidTermPagoDias = value;
				}
			}
		}
		#endregion

		#region "FchVenc "

	/// <summary>
	/// FchVenc 
	/// </summary>
		[ElementInfoSeqPrimOpt("FchVenc","http://www.sii.cl/SiiDte","IsValidFchVenc",null,Conversions.ConversionType.kDateTime,null,WhitespaceUtils.WhitespaceRule.kCollapseWhitespace,"","-1","-1","2000-01-01","2050-12-31","","","-1")]
		public XmlDateTime FchVenc 
		{
			get
			{
				if (!m_IsValidFchVenc)
				{
					throw new LtInvalidStateException("The Property FchVenc is not valid. Set FchVencValid = true");
				}
				return m_FchVenc;
			}
			set
			{
				// Index 24, the last element. Date handling is the same as FchCancel: the flag is
				// raised first, then the value is copied into the held object.
				CheckElementRestriction(24, (object)value);
				m_IsValidFchVenc = true;
				m_FchVenc.SetDateTime(value, m_FchVenc.Type);
			}
		}

		public bool IsValidFchVenc
		{
			get {return m_IsValidFchVenc;}
			set
			{
				if (value != m_IsValidFchVenc)
				{
					// Same detaching reset as the other optional dates.
					m_FchVenc = new XmlDateTime(XmlDateTime.DateType.Date);
					m_IsValidFchVenc = value;
				}
			}
		}
		#endregion

        #region Base class methods / properties
		public override string Namespace
		{
			get { return "http://www.sii.cl/SiiDte";}
		}

		/// <summary>
		/// Returns this instance itself.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}

		#endregion
		#region "Member variables"

	   /// <summary>
        /// private data for TipoDTE 
        /// </summary>
        protected Enumerations.DTEType m_TipoDTE;

	   /// <summary>
        /// private data for Folio 
        /// </summary>
        protected LiquidTechnologies.Runtime.Net20.BigInteger m_Folio;

	   /// <summary>
        /// private data for FchEmis 
        /// </summary>
        protected XmlDateTime m_FchEmis;

	   /// <summary>
        /// private data for IndNoRebaja 
        /// </summary>
        protected Enumerations.IdDoc_IndNoRebaja m_IndNoRebaja;

	   /// <summary>
        /// private data for IsValidIndNoRebaja 
        /// </summary>
        protected bool m_IsValidIndNoRebaja;

	   /// <summary>
        /// private data for TipoDespacho 
        /// </summary>
        protected Enumerations.IdDoc_TipoDespacho m_TipoDespacho;

	   /// <summary>
        /// private data for IsValidTipoDespacho 
        /// </summary>
        protected bool m_IsValidTipoDespacho;

	   /// <summary>
        /// private data for IndTraslado 
        /// </summary>
        protected Enumerations.IdDoc_IndTraslado m_IndTraslado;

	   /// <summary>
        /// private data for IsValidIndTraslado 
        /// </summary>
        protected bool m_IsValidIndTraslado;

	   /// <summary>
        /// private data for TpoImpresion 
        /// </summary>
        protected Enumerations.IdDoc_TpoImpresion m_TpoImpresion;

	   /// <summary>
        /// private data for IsValidTpoImpresion 
        /// </summary>
        protected bool m_IsValidTpoImpresion;

	   /// <summary>
        /// private data for IndServicio 
        /// </summary>
        protected Enumerations.IdDoc_IndServicio m_IndServicio;

	   /// <summary>
        /// private data for IsValidIndServicio 
        /// </summary>
        protected bool m_IsValidIndServicio;

	   /// <summary>
        /// private data for MntBruto 
        /// </summary>
        protected Enumerations.IdDoc_MntBruto m_MntBruto;

	   /// <summary>
        /// private data for IsValidMntBruto 
        /// </summary>
        protected bool m_IsValidMntBruto;

	   /// <summary>
        /// private data for FmaPago 
        /// </summary>
        protected Enumerations.IdDoc_FmaPago m_FmaPago;

	   /// <summary>
        /// private data for IsValidFmaPago 
        /// </summary>
        protected bool m_IsValidFmaPago;

	   /// <summary>
        /// private data for IsValidFmaPagExp 
        /// </summary>
        protected bool m_IsValidFmaPagExp;

	   /// <summary>
        /// private data for FmaPagExp 
        /// </summary>
        protected LiquidTechnologies.Runtime.Net20.BigInteger m_FmaPagExp;

	   /// <summary>
        /// private data for IsValidFchCancel 
        /// </summary>
        protected bool m_IsValidFchCancel;

	   /// <summary>
        /// private data for FchCancel 
        /// </summary>
        protected XmlDateTime m_FchCancel;

	   /// <summary>
        /// private data for IsValidMntCancel 
        /// </summary>
        protected bool m_IsValidMntCancel;

	   /// <summary>
        /// private data for MntCancel 
        /// </summary>
        protected LiquidTechnologies.Runtime.Net20.BigInteger m_MntCancel;

	   /// <summary>
        /// private data for IsValidSaldoInsol 
        /// </summary>
        protected bool m_IsValidSaldoInsol;

	   /// <summary>
        /// private data for SaldoInsol 
        /// </summary>
        protected LiquidTechnologies.Runtime.Net20.BigInteger m_SaldoInsol;

	   /// <summary>
        /// private data for MntPagos 
        /// </summary>
        protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<MntPagos> m_MntPagos;

	   /// <summary>
        /// private data for IsValidPeriodoDesde 
        /// </summary>
        protected bool m_IsValidPeriodoDesde;

	   /// <summary>
        /// private data for PeriodoDesde 
        /// </summary>
        protected XmlDateTime m_PeriodoDesde;

	   /// <summary>
        /// private data for IsValidPeriodoHasta 
        /// </summary>
        protected bool m_IsValidPeriodoHasta;

	   /// <summary>
        /// private data for PeriodoHasta 
        /// </summary>
        protected XmlDateTime m_PeriodoHasta;

	   /// <summary>
        /// private data for MedioPago 
        /// </summary>
        protected Enumerations.MedioPagoType m_MedioPago;

	   /// <summary>
        /// private data for IsValidMedioPago 
        /// </summary>
        protected bool m_IsValidMedioPago;

	   /// <summary>
        /// private data for TpoCtaPago 
        /// </summary>
        protected Enumerations.IdDoc_TpoCtaPago m_TpoCtaPago;

	   /// <summary>
        /// private data for IsValidTpoCtaPago 
        /// </summary>
        protected bool m_IsValidTpoCtaPago;

	   /// <summary>
        /// private data for IsValidNumCtaPago 
        /// </summary>
        protected bool m_IsValidNumCtaPago;

	   /// <summary>
        /// private data for NumCtaPago 
        /// </summary>
        protected string m_NumCtaPago;

	   /// <summary>
        /// private data for IsValidBcoPago 
        /// </summary>
        protected bool m_IsValidBcoPago;

	   /// <summary>
        /// private data for BcoPago 
        /// </summary>
        protected string m_BcoPago;

	   /// <summary>
        /// private data for IsValidTermPagoCdg 
        /// </summary>
        protected bool m_IsValidTermPagoCdg;

	   /// <summary>
        /// private data for TermPagoCdg 
        /// </summary>
        protected string m_TermPagoCdg;

	   /// <summary>
        /// private data for IsValidTermPagoGlosa 
        /// </summary>
        protected bool m_IsValidTermPagoGlosa;

	   /// <summary>
        /// private data for TermPagoGlosa 
        /// </summary>
        protected string m_TermPagoGlosa;

	   /// <summary>
        /// private data for IsValidTermPagoDias 
        /// </summary>
        protected bool m_IsValidTermPagoDias;

	   /// <summary>
        /// private data for TermPagoDias 
        /// </summary>
        protected LiquidTechnologies.Runtime.Net20.BigInteger m_TermPagoDias;

	   /// <summary>
        /// private data for IsValidFchVenc 
        /// </summary>
        protected bool m_IsValidFchVenc;

	   /// <summary>
        /// private data for FchVenc 
        /// </summary>
        protected XmlDateTime m_FchVenc;
	#endregion
	}
}
