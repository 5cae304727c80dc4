/*
 * Holds the identification block of one tax document and maps it to and from its XML element
 * through the attributes on each property. TipoDTE, Folio and FchEmis are mandatory and have no
 * presence flag. Every other scalar value is paired with an m_IsValid flag: the getter throws
 * while the flag is false, any assignment sets it true, and the IsValid property can switch the
 * element off again. Init establishes all defaults and clears every flag; both constructors call
 * it, and Clone calls it indirectly through the constructor before copying state across. Primitive
 * setters run CheckElementRestriction before anything changes, while enumeration setters store
 * their value unchecked.
 */
namespace DocumentoDTE.SiiDte
{
    using System;

    /// <summary>
    /// Represents the DTE→Documento→Encabezado→IdDoc element.<br/>
    /// 
    /// </summary>
    [LiquidTechnologies.Runtime.Net20.XmlObjectInfo(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.Sequence, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, "IdDoc", @"http://www.sii.cl/SiiDte", true, false, default(LiquidTechnologies.Runtime.Net20.Conversions.ConversionType), null, false)]
    public class IdDoc : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
	{

        /// <summary>
        /// Builds an instance bound to the element name "IdDoc", then runs Init so every field
        /// starts at its default and every optional value reads as absent.
        /// </summary>
        public IdDoc()
        {
            _elementName = "IdDoc";
            Init();
        }

        /// <summary>
        /// Same as the default constructor but writes the given element name, so the same content
        /// can be bound to a differently named element. Clone uses this overload to carry the
        /// current name across.
        /// </summary>
        public IdDoc(String elementName)
        {
            _elementName = elementName;
            Init();
        }

        /// <summary>
        /// Puts every field into its starting state. Values are written straight to the fields
        /// rather than through the properties, so none of these defaults passes through
        /// CheckElementRestriction. For example, Folio starts at 0 even though its attribute lists
        /// 1 as its lower bound, and it only changes when a caller assigns it.
        /// </summary>
        protected override void Init()
        {
            // Writes a shared static on every construction, so each new IdDoc, including each
            // clone, resets it to 0 for the whole process.
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            // Mandatory values get plain defaults with no flag: DTEType.n33, folio 0 and an empty
            // date of DateType.Date. They are always treated as present, so callers must overwrite
            // them before the element is used.
            m_TipoDTE = Enumerations.DTEType.n33;
            m_Folio = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
            m_FchEmis = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
            m_IndNoRebaja = Enumerations.IdDoc_IndNoRebaja.n1;
            // Each optional value is paired with its flag set to false, so reading the property
            // throws until it is assigned. The default stored beside the flag is the same value
            // that the matching IsValid setter writes.
            m_IsValidIndNoRebaja = false;
            m_TipoDespacho = Enumerations.IdDoc_TipoDespacho.n1;
            m_IsValidTipoDespacho = false;
            m_IndTraslado = Enumerations.IdDoc_IndTraslado.n1;
            m_IsValidIndTraslado = false;
            m_TpoImpresion = Enumerations.IdDoc_TpoImpresion.N;
            m_IsValidTpoImpresion = false;
            m_IndServicio = Enumerations.IdDoc_IndServicio.n1;
            m_IsValidIndServicio = false;
            m_MntBruto = Enumerations.IdDoc_MntBruto.n1;
            m_IsValidMntBruto = false;
            m_TpoTranCompra = Enumerations.TipoTransCOMPRA.n1;
            m_IsValidTpoTranCompra = false;
            m_TpoTranVenta = Enumerations.TipoTransVENTA.n1;
            m_IsValidTpoTranVenta = false;
            m_FmaPago = Enumerations.IdDoc_FmaPago.n1;
            m_IsValidFmaPago = false;
            m_FmaPagExp = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
            m_IsValidFmaPagExp = false;
            m_FchCancel = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
            m_IsValidFchCancel = false;
            m_MntCancel = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
            m_IsValidMntCancel = false;
            m_SaldoInsol = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
            m_IsValidSaldoInsol = false;
            // The payments list starts empty and is created with 0 and 30 as its occurrence
            // bounds. Because Init always builds a new collection, an instance never shares its
            // list with another instance.
            m_MntPagos = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<MntPagos>("MntPagos", "http://www.sii.cl/SiiDte", 0, 30, false);
            m_PeriodoDesde = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
            m_IsValidPeriodoDesde = false;
            m_PeriodoHasta = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
            m_IsValidPeriodoHasta = false;
            m_MedioPago = Enumerations.MedioPagoType.CH;
            m_IsValidMedioPago = false;
            m_TpoCtaPago = Enumerations.IdDoc_TpoCtaPago.AHORRO;
            m_IsValidTpoCtaPago = false;
            m_NumCtaPago = "";
            m_IsValidNumCtaPago = false;
            m_BcoPago = "";
            m_IsValidBcoPago = false;
            m_TermPagoCdg = "";
            m_IsValidTermPagoCdg = false;
            m_TermPagoGlosa = "";
            m_IsValidTermPagoGlosa = false;
            m_TermPagoDias = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
            m_IsValidTermPagoDias = false;
            m_FchVenc = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
            m_IsValidFchVenc = false;
        }

        /// <summary>
        /// Returns a separate IdDoc with the same element name and the same values and presence
        /// flags. It first constructs the copy, which runs Init and gives it its own empty
        /// collection, and then overwrites every field.
        /// </summary>
        public override System.Object Clone()
        {
            DocumentoDTE.SiiDte.IdDoc clone = new DocumentoDTE.SiiDte.IdDoc(this._elementName);
            clone.m_TipoDTE = m_TipoDTE;
            clone.m_Folio = m_Folio;
            // Date objects are mutable and the getters hand out the stored instance, so each one
            // is cloned. Without this, setting a date on the copy would also change the original.
            clone.m_FchEmis = (LiquidTechnologies.Runtime.Net20.XmlDateTime)m_FchEmis.Clone();
            clone.m_IndNoRebaja = m_IndNoRebaja;
            clone.m_IsValidIndNoRebaja = m_IsValidIndNoRebaja;
            clone.m_TipoDespacho = m_TipoDespacho;
            clone.m_IsValidTipoDespacho = m_IsValidTipoDespacho;
            clone.m_IndTraslado = m_IndTraslado;
            clone.m_IsValidIndTraslado = m_IsValidIndTraslado;
            clone.m_TpoImpresion = m_TpoImpresion;
            clone.m_IsValidTpoImpresion = m_IsValidTpoImpresion;
            clone.m_IndServicio = m_IndServicio;
            clone.m_IsValidIndServicio = m_IsValidIndServicio;
            clone.m_MntBruto = m_MntBruto;
            clone.m_IsValidMntBruto = m_IsValidMntBruto;
            clone.m_TpoTranCompra = m_TpoTranCompra;
            clone.m_IsValidTpoTranCompra = m_IsValidTpoTranCompra;
            clone.m_TpoTranVenta = m_TpoTranVenta;
            clone.m_IsValidTpoTranVenta = m_IsValidTpoTranVenta;
            clone.m_FmaPago = m_FmaPago;
            clone.m_IsValidFmaPago = m_IsValidFmaPago;
            clone.m_FmaPagExp = m_FmaPagExp;
            clone.m_IsValidFmaPagExp = m_IsValidFmaPagExp;
            clone.m_FchCancel = (LiquidTechnologies.Runtime.Net20.XmlDateTime)m_FchCancel.Clone();
            clone.m_IsValidFchCancel = m_IsValidFchCancel;
            clone.m_MntCancel = m_MntCancel;
            clone.m_IsValidMntCancel = m_IsValidMntCancel;
            clone.m_SaldoInsol = m_SaldoInsol;
            clone.m_IsValidSaldoInsol = m_IsValidSaldoInsol;
            #region MntPagos (cloning)
            // Each payment entry is cloned and added to the copy's own collection, so the two
            // lists and their items can be edited independently. An empty source list leaves the
            // copy's list empty.
            foreach (DocumentoDTE.SiiDte.MntPagos tempItem in m_MntPagos)
            {
				clone.m_MntPagos.Add((DocumentoDTE.SiiDte.MntPagos)tempItem.Clone());
            }
            #endregion
            clone.m_PeriodoDesde = (LiquidTechnologies.Runtime.Net20.XmlDateTime)m_PeriodoDesde.Clone();
            clone.m_IsValidPeriodoDesde = m_IsValidPeriodoDesde;
            clone.m_PeriodoHasta = (LiquidTechnologies.Runtime.Net20.XmlDateTime)m_PeriodoHasta.Clone();
            clone.m_IsValidPeriodoHasta = m_IsValidPeriodoHasta;
            clone.m_MedioPago = m_MedioPago;
            clone.m_IsValidMedioPago = m_IsValidMedioPago;
            clone.m_TpoCtaPago = m_TpoCtaPago;
            clone.m_IsValidTpoCtaPago = m_IsValidTpoCtaPago;
            clone.m_NumCtaPago = m_NumCtaPago;
            clone.m_IsValidNumCtaPago = m_IsValidNumCtaPago;
            clone.m_BcoPago = m_BcoPago;
            clone.m_IsValidBcoPago = m_IsValidBcoPago;
            clone.m_TermPagoCdg = m_TermPagoCdg;
            clone.m_IsValidTermPagoCdg = m_IsValidTermPagoCdg;
            clone.m_TermPagoGlosa = m_TermPagoGlosa;
            clone.m_IsValidTermPagoGlosa = m_IsValidTermPagoGlosa;
            clone.m_TermPagoDias = m_TermPagoDias;
            clone.m_IsValidTermPagoDias = m_IsValidTermPagoDias;
            clone.m_FchVenc = (LiquidTechnologies.Runtime.Net20.XmlDateTime)m_FchVenc.Clone();
            clone.m_IsValidFchVenc = m_IsValidFchVenc;
            return clone;
        }

        /// <summary>
        /// Returns the same namespace URI that the class attribute, the property attributes and
        /// Namespace use. All of these must be changed together.
        /// </summary>
        protected override String TargetNamespace
        {
            get
            {
                return @"http://www.sii.cl/SiiDte";
            }
        }
        /// <summary>
        /// A mandatory enumeration with no presence flag and no restriction check: any DTEType
        /// value is stored as given. Its text form comes from DTETypeFromString and
        /// DTETypeToString, which are named in the attribute.
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumMnd("TipoDTE", "http://www.sii.cl/SiiDte", null, typeof(DocumentoDTE.SiiDte.Enumerations), @"DTETypeFromString", @"DTETypeToString")]
		public DocumentoDTE.SiiDte.Enumerations.DTEType TipoDTE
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
		/// A mandatory integer. The attribute carries 1 as its lower bound, and the setter checks
		/// each assigned value against it.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd("Folio", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", @"1", @"", @"", @"", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger Folio
		{
			get
			{
				return m_Folio;
			}
			set
			{
				// The first argument is this property's zero-based position in the declared
				// element sequence (TipoDTE is 0, Folio is 1, and so on up to FchVenc at 26). The
				// check runs before the store, so if it throws, the old value remains.
				CheckElementRestriction(1, value);
				m_Folio = value;
			}
		}
		/// <summary>
		/// A mandatory date limited by its attribute to the range 2000-01-01 through 2050-12-31.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd("FchEmis", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Date, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", @"2000-01-01", @"2050-12-31", @"", @"", "-1")]
		public LiquidTechnologies.Runtime.Net20.XmlDateTime FchEmis
		{
			get
			{
				return m_FchEmis;
			}
			set
			{
				CheckElementRestriction(2, value);
				// The new value is written into the existing date object, and the object's current
				// Type is passed along, so the field keeps the instance and the DateType.Date kind
				// that Init created. Anyone holding a reference from the getter sees the change.
				m_FchEmis.SetDateTime(value, m_FchEmis.Type);
			}
		}
		/// <summary>
		/// An optional enumeration. Assigning any value makes it present, and it is stored without
		/// a restriction check.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOpt("IndNoRebaja", "http://www.sii.cl/SiiDte", "IsValidIndNoRebaja", null, typeof(DocumentoDTE.SiiDte.Enumerations), @"IdDoc_IndNoRebajaFromString", @"IdDoc_IndNoRebajaToString")]
		public DocumentoDTE.SiiDte.Enumerations.IdDoc_IndNoRebaja IndNoRebaja
		{
			get
			{
				// Reading an absent value fails instead of returning the placeholder default, so
				// callers should test IsValidIndNoRebaja first.
				if (!m_IsValidIndNoRebaja)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IndNoRebaja is not valid. Set IndNoRebajaValid = true");
				return m_IndNoRebaja;
			}
			set
			{
				// The value is stored before the flag is raised. Neither step can fail, so the
				// order has no effect here.
				m_IndNoRebaja = value;
				m_IsValidIndNoRebaja = true;
			}
		}

		/// <summary>
		/// Setting true makes the element present with the default n1. Setting false makes it
		/// absent. Assigning the value it already has does nothing, so a value set earlier survives
		/// a repeated true.
		/// </summary>
		public bool IsValidIndNoRebaja
		{
			set
			{
				// The reset only happens when the flag actually changes, so turning a value off
				// and back on always leaves n1, not the earlier value.
				if (m_IsValidIndNoRebaja != value)
				{
					// The default goes through the public setter, which raises the flag. The next
					// line then writes the requested flag, so the final state follows the caller's
					// value and not the setter's.
					IndNoRebaja = DocumentoDTE.SiiDte.Enumerations.IdDoc_IndNoRebaja.n1;
					m_IsValidIndNoRebaja = value;
				}
			}
			get
			{
				return m_IsValidIndNoRebaja;
			}
		}
		/// <summary>
		/// An optional enumeration with the same presence rules as IndNoRebaja. Its IsValid reset
		/// value is n1.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOpt("TipoDespacho", "http://www.sii.cl/SiiDte", "IsValidTipoDespacho", null, typeof(DocumentoDTE.SiiDte.Enumerations), @"IdDoc_TipoDespachoFromString", @"IdDoc_TipoDespachoToString")]
		public DocumentoDTE.SiiDte.Enumerations.IdDoc_TipoDespacho TipoDespacho
		{
			get
			{
				if (!m_IsValidTipoDespacho)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TipoDespacho is not valid. Set TipoDespachoValid = true");
				return m_TipoDespacho;
			}
			set
			{
				m_TipoDespacho = value;
				m_IsValidTipoDespacho = true;
			}
		}

		/// <summary>
		/// Toggles the presence of TipoDespacho. Switching it on yields n1, and switching it off
		/// discards the stored value.
		/// </summary>
		public bool IsValidTipoDespacho
		{
			set
			{
				if (m_IsValidTipoDespacho != value)
				{
					TipoDespacho = DocumentoDTE.SiiDte.Enumerations.IdDoc_TipoDespacho.n1;
					m_IsValidTipoDespacho = value;
				}
			}
			get
			{
				return m_IsValidTipoDespacho;
			}
		}
		/// <summary>
		/// An optional enumeration whose reset value is n1. It can be set independently of
		/// TipoDespacho, because nothing in this class relates the two.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOpt("IndTraslado", "http://www.sii.cl/SiiDte", "IsValidIndTraslado", null, typeof(DocumentoDTE.SiiDte.Enumerations), @"IdDoc_IndTrasladoFromString", @"IdDoc_IndTrasladoToString")]
		public DocumentoDTE.SiiDte.Enumerations.IdDoc_IndTraslado IndTraslado
		{
			get
			{
				if (!m_IsValidIndTraslado)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IndTraslado is not valid. Set IndTrasladoValid = true");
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
			set
			{
				if (m_IsValidIndTraslado != value)
				{
					IndTraslado = DocumentoDTE.SiiDte.Enumerations.IdDoc_IndTraslado.n1;
					m_IsValidIndTraslado = value;
				}
			}
			get
			{
				return m_IsValidIndTraslado;
			}
		}
		/// <summary>
		/// An optional enumeration whose default is N, not n1, in both Init and
		/// IsValidTpoImpresion. Turning the flag on therefore yields N.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOpt("TpoImpresion", "http://www.sii.cl/SiiDte", "IsValidTpoImpresion", null, typeof(DocumentoDTE.SiiDte.Enumerations), @"IdDoc_TpoImpresionFromString", @"IdDoc_TpoImpresionToString")]
		public DocumentoDTE.SiiDte.Enumerations.IdDoc_TpoImpresion TpoImpresion
		{
			get
			{
				if (!m_IsValidTpoImpresion)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TpoImpresion is not valid. Set TpoImpresionValid = true");
				return m_TpoImpresion;
			}
			set
			{
				m_TpoImpresion = value;
				m_IsValidTpoImpresion = true;
			}
		}

		/// <summary>
		/// Only a change of state resets the value. For example, true then false then true leaves
		/// TpoImpresion at N.
		/// </summary>
		public bool IsValidTpoImpresion
		{
			set
			{
				if (m_IsValidTpoImpresion != value)
				{
					TpoImpresion = DocumentoDTE.SiiDte.Enumerations.IdDoc_TpoImpresion.N;
					m_IsValidTpoImpresion = value;
				}
			}
			get
			{
				return m_IsValidTpoImpresion;
			}
		}
		/// <summary>
		/// An optional enumeration. Assignment marks it present, and it is stored without a
		/// restriction check.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOpt("IndServicio", "http://www.sii.cl/SiiDte", "IsValidIndServicio", null, typeof(DocumentoDTE.SiiDte.Enumerations), @"IdDoc_IndServicioFromString", @"IdDoc_IndServicioToString")]
		public DocumentoDTE.SiiDte.Enumerations.IdDoc_IndServicio IndServicio
		{
			get
			{
				if (!m_IsValidIndServicio)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IndServicio is not valid. Set IndServicioValid = true");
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
			set
			{
				if (m_IsValidIndServicio != value)
				{
					IndServicio = DocumentoDTE.SiiDte.Enumerations.IdDoc_IndServicio.n1;
					m_IsValidIndServicio = value;
				}
			}
			get
			{
				return m_IsValidIndServicio;
			}
		}
		/// <summary>
		/// An optional enumeration with reset value n1. Like the other enumerations, assignment
		/// stores the value and raises the flag in one step.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOpt("MntBruto", "http://www.sii.cl/SiiDte", "IsValidMntBruto", null, typeof(DocumentoDTE.SiiDte.Enumerations), @"IdDoc_MntBrutoFromString", @"IdDoc_MntBrutoToString")]
		public DocumentoDTE.SiiDte.Enumerations.IdDoc_MntBruto MntBruto
		{
			get
			{
				if (!m_IsValidMntBruto)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MntBruto is not valid. Set MntBrutoValid = true");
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
			set
			{
				if (m_IsValidMntBruto != value)
				{
					MntBruto = DocumentoDTE.SiiDte.Enumerations.IdDoc_MntBruto.n1;
					m_IsValidMntBruto = value;
				}
			}
			get
			{
				return m_IsValidMntBruto;
			}
		}
		/// <summary>
		/// An optional enumeration typed with TipoTransCOMPRA. It is independent of TpoTranVenta,
		/// so both, either or neither may be present.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOpt("TpoTranCompra", "http://www.sii.cl/SiiDte", "IsValidTpoTranCompra", null, typeof(DocumentoDTE.SiiDte.Enumerations), @"TipoTransCOMPRAFromString", @"TipoTransCOMPRAToString")]
		public DocumentoDTE.SiiDte.Enumerations.TipoTransCOMPRA TpoTranCompra
		{
			get
			{
				if (!m_IsValidTpoTranCompra)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TpoTranCompra is not valid. Set TpoTranCompraValid = true");
				return m_TpoTranCompra;
			}
			set
			{
				m_TpoTranCompra = value;
				m_IsValidTpoTranCompra = true;
			}
		}

		public bool IsValidTpoTranCompra
		{
			set
			{
				if (m_IsValidTpoTranCompra != value)
				{
					TpoTranCompra = DocumentoDTE.SiiDte.Enumerations.TipoTransCOMPRA.n1;
					m_IsValidTpoTranCompra = value;
				}
			}
			get
			{
				return m_IsValidTpoTranCompra;
			}
		}
		/// <summary>
		/// An optional enumeration typed with TipoTransVENTA. Its IsValid reset value is n1.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOpt("TpoTranVenta", "http://www.sii.cl/SiiDte", "IsValidTpoTranVenta", null, typeof(DocumentoDTE.SiiDte.Enumerations), @"TipoTransVENTAFromString", @"TipoTransVENTAToString")]
		public DocumentoDTE.SiiDte.Enumerations.TipoTransVENTA TpoTranVenta
		{
			get
			{
				if (!m_IsValidTpoTranVenta)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TpoTranVenta is not valid. Set TpoTranVentaValid = true");
				return m_TpoTranVenta;
			}
			set
			{
				m_TpoTranVenta = value;
				m_IsValidTpoTranVenta = true;
			}
		}

		public bool IsValidTpoTranVenta
		{
			set
			{
				if (m_IsValidTpoTranVenta != value)
				{
					TpoTranVenta = DocumentoDTE.SiiDte.Enumerations.TipoTransVENTA.n1;
					m_IsValidTpoTranVenta = value;
				}
			}
			get
			{
				return m_IsValidTpoTranVenta;
			}
		}
		/// <summary>
		/// An optional enumeration. Its default n1 is written both by Init and by IsValidFmaPago.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOpt("FmaPago", "http://www.sii.cl/SiiDte", "IsValidFmaPago", null, typeof(DocumentoDTE.SiiDte.Enumerations), @"IdDoc_FmaPagoFromString", @"IdDoc_FmaPagoToString")]
		public DocumentoDTE.SiiDte.Enumerations.IdDoc_FmaPago FmaPago
		{
			get
			{
				if (!m_IsValidFmaPago)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property FmaPago is not valid. Set FmaPagoValid = true");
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
			set
			{
				if (m_IsValidFmaPago != value)
				{
					FmaPago = DocumentoDTE.SiiDte.Enumerations.IdDoc_FmaPago.n1;
					m_IsValidFmaPago = value;
				}
			}
			get
			{
				return m_IsValidFmaPago;
			}
		}
		/// <summary>
		/// An optional integer whose attribute carries 1 as its lower bound, like Folio. Unlike the
		/// enumerations, its setter validates the value.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("FmaPagExp", "http://www.sii.cl/SiiDte", "IsValidFmaPagExp", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", @"1", @"", @"", @"", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger FmaPagExp
		{
			get
			{
				if (!m_IsValidFmaPagExp)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property FmaPagExp is not valid. Set FmaPagExpValid = true");
				return m_FmaPagExp;
			}
			set
			{
				// The check comes before the flag and the value are touched, so an assignment
				// rejected here leaves both the presence state and the old value as they were.
				CheckElementRestriction(12, value);
				m_IsValidFmaPagExp = true;
				m_FmaPagExp = value;
			}
		}

		public bool IsValidFmaPagExp
		{
			set
			{
				// Changing the flag writes 0 straight to the field, bypassing the setter above and
				// its CheckElementRestriction(12, ...), before the requested flag is written.
				if (m_IsValidFmaPagExp != value)
				{
					m_FmaPagExp = ((LiquidTechnologies.Runtime.Net20.BigInteger)0);
					m_IsValidFmaPagExp = value;
				}
			}
			get
			{
				return m_IsValidFmaPagExp;
			}
		}
		/// <summary>
		/// An optional date with the same 2000-01-01 to 2050-12-31 bounds as FchEmis. Its setter
		/// marks it present only after the check passes.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("FchCancel", "http://www.sii.cl/SiiDte", "IsValidFchCancel", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Date, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", @"2000-01-01", @"2050-12-31", @"", @"", "-1")]
		public LiquidTechnologies.Runtime.Net20.XmlDateTime FchCancel
		{
			get
			{
				if (!m_IsValidFchCancel)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property FchCancel is not valid. Set FchCancelValid = true");
				return m_FchCancel;
			}
			set
			{
				CheckElementRestriction(13, value);
				m_IsValidFchCancel = true;
				// The date is copied into the object the field already holds, keeping
				// DateType.Date, rather than replacing the reference.
				m_FchCancel.SetDateTime(value, m_FchCancel.Type);
			}
		}

		public bool IsValidFchCancel
		{
			set
			{
				if (m_IsValidFchCancel != value)
				{
					// The empty date created here replaces the stored object, so the field no
					// longer refers to the instance created in Init.
					m_FchCancel = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
					m_IsValidFchCancel = value;
				}
			}
			get
			{
				return m_IsValidFchCancel;
			}
		}
		/// <summary>
		/// An optional integer whose attribute lower bound is 0, so zero is a permitted amount
		/// here, unlike FmaPagExp and TermPagoDias.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("MntCancel", "http://www.sii.cl/SiiDte", "IsValidMntCancel", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", @"0", @"", @"", @"", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger MntCancel
		{
			get
			{
				if (!m_IsValidMntCancel)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MntCancel is not valid. Set MntCancelValid = true");
				return m_MntCancel;
			}
			set
			{
				CheckElementRestriction(14, value);
				m_IsValidMntCancel = true;
				m_MntCancel = value;
			}
		}

		public bool IsValidMntCancel
		{
			set
			{
				if (m_IsValidMntCancel != value)
				{
					// Resets to 0, which falls within this field's attribute bound, and then
					// applies the requested flag.
					MntCancel = ((LiquidTechnologies.Runtime.Net20.BigInteger)0);
					m_IsValidMntCancel = value;
				}
			}
			get
			{
				return m_IsValidMntCancel;
			}
		}
		/// <summary>
		/// An optional integer with attribute lower bound 0. It is checked at position 15 and
		/// marked present only after the check.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("SaldoInsol", "http://www.sii.cl/SiiDte", "IsValidSaldoInsol", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", @"0", @"", @"", @"", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger SaldoInsol
		{
			get
			{
				if (!m_IsValidSaldoInsol)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property SaldoInsol is not valid. Set SaldoInsolValid = true");
				return m_SaldoInsol;
			}
			set
			{
				CheckElementRestriction(15, value);
				m_IsValidSaldoInsol = true;
				m_SaldoInsol = value;
			}
		}

		public bool IsValidSaldoInsol
		{
			set
			{
				if (m_IsValidSaldoInsol != value)
				{
					SaldoInsol = ((LiquidTechnologies.Runtime.Net20.BigInteger)0);
					m_IsValidSaldoInsol = value;
				}
			}
			get
			{
				return m_IsValidSaldoInsol;
			}
		}
		/// <summary>
		/// A read-only collection with no presence flag: the element is written once for each
		/// entry, and an empty list means no entries. Callers add to and remove from the returned
		/// list directly.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsCol("MntPagos", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DocumentoDTE.SiiDte.MntPagos> MntPagos
		{
			get
			{
				return m_MntPagos;
			}
		}
		/// <summary>
		/// An optional date bounded like the other dates. Nothing in this class checks its order
		/// against PeriodoHasta, so the two are validated only one at a time.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("PeriodoDesde", "http://www.sii.cl/SiiDte", "IsValidPeriodoDesde", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Date, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", @"2000-01-01", @"2050-12-31", @"", @"", "-1")]
		public LiquidTechnologies.Runtime.Net20.XmlDateTime PeriodoDesde
		{
			get
			{
				if (!m_IsValidPeriodoDesde)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property PeriodoDesde is not valid. Set PeriodoDesdeValid = true");
				return m_PeriodoDesde;
			}
			set
			{
				CheckElementRestriction(17, value);
				// The flag is raised before the date is written. Both steps follow the check, so a
				// rejected date leaves the field absent if it was absent before.
				m_IsValidPeriodoDesde = true;
				m_PeriodoDesde.SetDateTime(value, m_PeriodoDesde.Type);
			}
		}

		public bool IsValidPeriodoDesde
		{
			set
			{
				if (m_IsValidPeriodoDesde != value)
				{
					m_PeriodoDesde = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
					m_IsValidPeriodoDesde = value;
				}
			}
			get
			{
				return m_IsValidPeriodoDesde;
			}
		}
		/// <summary>
		/// An optional date at position 18, bounded to 2000-01-01 through 2050-12-31 like
		/// PeriodoDesde.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("PeriodoHasta", "http://www.sii.cl/SiiDte", "IsValidPeriodoHasta", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Date, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", @"2000-01-01", @"2050-12-31", @"", @"", "-1")]
		public LiquidTechnologies.Runtime.Net20.XmlDateTime PeriodoHasta
		{
			get
			{
				if (!m_IsValidPeriodoHasta)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property PeriodoHasta is not valid. Set PeriodoHastaValid = true");
				return m_PeriodoHasta;
			}
			set
			{
				CheckElementRestriction(18, value);
				m_IsValidPeriodoHasta = true;
				m_PeriodoHasta.SetDateTime(value, m_PeriodoHasta.Type);
			}
		}

		public bool IsValidPeriodoHasta
		{
			set
			{
				if (m_IsValidPeriodoHasta != value)
				{
					m_PeriodoHasta = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
					m_IsValidPeriodoHasta = value;
				}
			}
			get
			{
				return m_IsValidPeriodoHasta;
			}
		}
		/// <summary>
		/// An optional enumeration whose default is CH, used by both Init and IsValidMedioPago.
		/// Turning the flag on without assigning a value therefore yields CH.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOpt("MedioPago", "http://www.sii.cl/SiiDte", "IsValidMedioPago", null, typeof(DocumentoDTE.SiiDte.Enumerations), @"MedioPagoTypeFromString", @"MedioPagoTypeToString")]
		public DocumentoDTE.SiiDte.Enumerations.MedioPagoType MedioPago
		{
			get
			{
				if (!m_IsValidMedioPago)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MedioPago is not valid. Set MedioPagoValid = true");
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
			set
			{
				if (m_IsValidMedioPago != value)
				{
					MedioPago = DocumentoDTE.SiiDte.Enumerations.MedioPagoType.CH;
					m_IsValidMedioPago = value;
				}
			}
			get
			{
				return m_IsValidMedioPago;
			}
		}
		/// <summary>
		/// An optional enumeration whose default is AHORRO. As with the other enumerations,
		/// assignment skips CheckElementRestriction.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOpt("TpoCtaPago", "http://www.sii.cl/SiiDte", "IsValidTpoCtaPago", null, typeof(DocumentoDTE.SiiDte.Enumerations), @"IdDoc_TpoCtaPagoFromString", @"IdDoc_TpoCtaPagoToString")]
		public DocumentoDTE.SiiDte.Enumerations.IdDoc_TpoCtaPago TpoCtaPago
		{
			get
			{
				if (!m_IsValidTpoCtaPago)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TpoCtaPago is not valid. Set TpoCtaPagoValid = true");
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
			set
			{
				if (m_IsValidTpoCtaPago != value)
				{
					TpoCtaPago = DocumentoDTE.SiiDte.Enumerations.IdDoc_TpoCtaPago.AHORRO;
					m_IsValidTpoCtaPago = value;
				}
			}
			get
			{
				return m_IsValidTpoCtaPago;
			}
		}
		/// <summary>
		/// An optional string whose attribute sets a length limit of 20 and the Preserve whitespace
		/// rule.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("NumCtaPago", "http://www.sii.cl/SiiDte", "IsValidNumCtaPago", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", @"", @"", @"", @"", "-1")]
		public System.String NumCtaPago
		{
			get
			{
				if (!m_IsValidNumCtaPago)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property NumCtaPago is not valid. Set NumCtaPagoValid = true");
				return m_NumCtaPago;
			}
			set
			{
				CheckElementRestriction(21, value);
                // Whitespace handling is applied after the check, so CheckElementRestriction sees
                // the caller's raw string, not the processed one.
                value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidNumCtaPago = true;
				m_NumCtaPago = value;
			}
		}

		/// <summary>
		/// Toggling the flag resets the text to the empty string through the setter, so the empty
		/// string also passes through CheckElementRestriction(21, ...).
		/// </summary>
		public bool IsValidNumCtaPago
		{
			set
			{
				if (m_IsValidNumCtaPago != value)
				{
					NumCtaPago = @"";
					m_IsValidNumCtaPago = value;
				}
			}
			get
			{
				return m_IsValidNumCtaPago;
			}
		}
		/// <summary>
		/// An optional string with a length limit of 40 in its attribute. Validation runs before
		/// whitespace handling, as for NumCtaPago.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("BcoPago", "http://www.sii.cl/SiiDte", "IsValidBcoPago", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "40", @"", @"", @"", @"", "-1")]
		public System.String BcoPago
		{
			get
			{
				if (!m_IsValidBcoPago)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property BcoPago is not valid. Set BcoPagoValid = true");
				return m_BcoPago;
			}
			set
			{
				CheckElementRestriction(22, value);
                value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidBcoPago = true;
				m_BcoPago = value;
			}
		}

		public bool IsValidBcoPago
		{
			set
			{
				if (m_IsValidBcoPago != value)
				{
					BcoPago = @"";
					m_IsValidBcoPago = value;
				}
			}
			get
			{
				return m_IsValidBcoPago;
			}
		}
		/// <summary>
		/// An optional string with a length limit of 4, the shortest of the string fields. It uses
		/// Preserve whitespace handling like the others.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("TermPagoCdg", "http://www.sii.cl/SiiDte", "IsValidTermPagoCdg", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "4", @"", @"", @"", @"", "-1")]
		public System.String TermPagoCdg
		{
			get
			{
				if (!m_IsValidTermPagoCdg)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TermPagoCdg is not valid. Set TermPagoCdgValid = true");
				return m_TermPagoCdg;
			}
			set
			{
				CheckElementRestriction(23, value);
                value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidTermPagoCdg = true;
				m_TermPagoCdg = value;
			}
		}

		public bool IsValidTermPagoCdg
		{
			set
			{
				if (m_IsValidTermPagoCdg != value)
				{
					TermPagoCdg = @"";
					m_IsValidTermPagoCdg = value;
				}
			}
			get
			{
				return m_IsValidTermPagoCdg;
			}
		}
		/// <summary>
		/// An optional string with a length limit of 100, checked at position 24.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("TermPagoGlosa", "http://www.sii.cl/SiiDte", "IsValidTermPagoGlosa", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "100", @"", @"", @"", @"", "-1")]
		public System.String TermPagoGlosa
		{
			get
			{
				if (!m_IsValidTermPagoGlosa)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TermPagoGlosa is not valid. Set TermPagoGlosaValid = true");
				return m_TermPagoGlosa;
			}
			set
			{
				CheckElementRestriction(24, value);
                value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidTermPagoGlosa = true;
				m_TermPagoGlosa = value;
			}
		}

		public bool IsValidTermPagoGlosa
		{
			set
			{
				if (m_IsValidTermPagoGlosa != value)
				{
					TermPagoGlosa = @"";
					m_IsValidTermPagoGlosa = value;
				}
			}
			get
			{
				return m_IsValidTermPagoGlosa;
			}
		}
		/// <summary>
		/// An optional integer whose attribute carries 1 as its lower bound. It is reset to 0
		/// directly in the field, without the setter's check, when IsValidTermPagoDias changes.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("TermPagoDias", "http://www.sii.cl/SiiDte", "IsValidTermPagoDias", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", @"1", @"", @"", @"", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger TermPagoDias
		{
			get
			{
				if (!m_IsValidTermPagoDias)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TermPagoDias is not valid. Set TermPagoDiasValid = true");
				return m_TermPagoDias;
			}
			set
			{
				CheckElementRestriction(25, value);
				m_IsValidTermPagoDias = true;
				m_TermPagoDias = value;
			}
		}

		public bool IsValidTermPagoDias
		{
			set
			{
				if (m_IsValidTermPagoDias != value)
				{
					m_TermPagoDias = ((LiquidTechnologies.Runtime.Net20.BigInteger)0);
					m_IsValidTermPagoDias = value;
				}
			}
			get
			{
				return m_IsValidTermPagoDias;
			}
		}
		/// <summary>
		/// An optional date at position 26, the last element in the sequence. It is limited to
		/// 2000-01-01 through 2050-12-31 like the other dates.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("FchVenc", "http://www.sii.cl/SiiDte", "IsValidFchVenc", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Date, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", @"2000-01-01", @"2050-12-31", @"", @"", "-1")]
		public LiquidTechnologies.Runtime.Net20.XmlDateTime FchVenc
		{
			get
			{
				if (!m_IsValidFchVenc)
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property FchVenc is not valid. Set FchVencValid = true");
				return m_FchVenc;
			}
			set
			{
				CheckElementRestriction(26, value);
				m_IsValidFchVenc = true;
				m_FchVenc.SetDateTime(value, m_FchVenc.Type);
			}
		}

		public bool IsValidFchVenc
		{
			set
			{
				if (m_IsValidFchVenc != value)
				{
					// As with the other dates, the fresh empty date replaces the stored
					// instance, and the requested flag is written afterwards.
					m_FchVenc = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
					m_IsValidFchVenc = value;
				}
			}
			get
			{
				return m_IsValidFchVenc;
			}
		}

		/// <summary>
		/// Backing fields for the mandatory values, which have no flag. They are protected, so
		/// subclasses can bypass the checks and flags that the properties enforce.
		/// </summary>
		protected DocumentoDTE.SiiDte.Enumerations.DTEType m_TipoDTE;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_Folio;
		protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_FchEmis;
		/// <summary>
		/// Each optional value has a m_IsValid partner. Whichever of the two is declared first, the
		/// getters read only the flag to decide whether the value exists.
		/// </summary>
		protected DocumentoDTE.SiiDte.Enumerations.IdDoc_IndNoRebaja m_IndNoRebaja;
		protected System.Boolean m_IsValidIndNoRebaja;
		protected DocumentoDTE.SiiDte.Enumerations.IdDoc_TipoDespacho m_TipoDespacho;
		protected System.Boolean m_IsValidTipoDespacho;
		protected DocumentoDTE.SiiDte.Enumerations.IdDoc_IndTraslado m_IndTraslado;
		protected System.Boolean m_IsValidIndTraslado;
		protected DocumentoDTE.SiiDte.Enumerations.IdDoc_TpoImpresion m_TpoImpresion;
		protected System.Boolean m_IsValidTpoImpresion;
		protected DocumentoDTE.SiiDte.Enumerations.IdDoc_IndServicio m_IndServicio;
		protected System.Boolean m_IsValidIndServicio;
		protected DocumentoDTE.SiiDte.Enumerations.IdDoc_MntBruto m_MntBruto;
		protected System.Boolean m_IsValidMntBruto;
		protected DocumentoDTE.SiiDte.Enumerations.TipoTransCOMPRA m_TpoTranCompra;
		protected System.Boolean m_IsValidTpoTranCompra;
		protected DocumentoDTE.SiiDte.Enumerations.TipoTransVENTA m_TpoTranVenta;
		protected System.Boolean m_IsValidTpoTranVenta;
		protected DocumentoDTE.SiiDte.Enumerations.IdDoc_FmaPago m_FmaPago;
		protected System.Boolean m_IsValidFmaPago;
		protected System.Boolean m_IsValidFmaPagExp;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_FmaPagExp;
		protected System.Boolean m_IsValidFchCancel;
		protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_FchCancel;
		protected System.Boolean m_IsValidMntCancel;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_MntCancel;
		protected System.Boolean m_IsValidSaldoInsol;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_SaldoInsol;
		/// <summary>
		/// Created once in Init and never reassigned, so the reference returned by MntPagos stays
		/// valid for the life of the instance.
		/// </summary>
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DocumentoDTE.SiiDte.MntPagos> m_MntPagos;
		protected System.Boolean m_IsValidPeriodoDesde;
		protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_PeriodoDesde;
		protected System.Boolean m_IsValidPeriodoHasta;
		protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_PeriodoHasta;
		protected DocumentoDTE.SiiDte.Enumerations.MedioPagoType m_MedioPago;
		protected System.Boolean m_IsValidMedioPago;
		protected DocumentoDTE.SiiDte.Enumerations.IdDoc_TpoCtaPago m_TpoCtaPago;
		protected System.Boolean m_IsValidTpoCtaPago;
		protected System.Boolean m_IsValidNumCtaPago;
		protected System.String m_NumCtaPago;
		protected System.Boolean m_IsValidBcoPago;
		protected System.String m_BcoPago;
		protected System.Boolean m_IsValidTermPagoCdg;
		protected System.String m_TermPagoCdg;
		protected System.Boolean m_IsValidTermPagoGlosa;
		protected System.String m_TermPagoGlosa;
		protected System.Boolean m_IsValidTermPagoDias;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_TermPagoDias;
		protected System.Boolean m_IsValidFchVenc;
		protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_FchVenc;

		/// <summary>
		/// Returns the same URI as TargetNamespace. The two must stay identical to the namespace in
		/// the element attributes.
		/// </summary>
		public override String Namespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
        /// <summary>
        /// Returns the instance itself, because this class is its own base object.
        /// </summary>
        public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase() { return this; }
	}
}
