/*
 * Holds a totals element in which most amounts are optional, and each optional amount pairs a
 * value with a flag that says whether it is set. Setting an amount through its property runs
 * CheckElementRestriction and marks it set. Reading an unset amount throws
 * LtInvalidStateException, and changing its flag resets the value to zero. Withheld taxes sit in a
 * collection built in Init, commissions sit in an optional child object, and MntTotal is the one
 * mandatory amount. Clone builds a copy through the element-name constructor, then copies the
 * values and flags and takes deep copies of the children.
 */
using DocumentoDTE.EnvioDTE_v10Lib ;
using LiquidTechnologies.Runtime.Net20 ;

namespace DocumentoDTE.SiiDte
{
	public class TotalesA : XmlCommonBase
	{
		#region Member Variables
		/// <summary>
		/// Each m_IsValid field records whether its partner value has been set. Until then the
		/// value field holds zero but counts as absent.
		/// </summary>
		protected bool m_IsValidMntNeto ;
		protected BigInteger m_MntNeto ;
        protected bool m_IsValidMntExe ;
        protected BigInteger m_MntExe ;
        protected bool m_IsValidTasaIVA ;
        protected decimal m_TasaIVA ;
        protected bool m_IsValidIVA ;
        protected BigInteger m_IVA ;
        protected bool m_IsValidIVAProp ;
        protected BigInteger m_IVAProp ;
        protected bool m_IsValidIVATerc ;
        protected BigInteger m_IVATerc ;
		/// <summary>
		/// Created once in Init and never replaced, because ImptoReten has only a getter, so
		/// callers add and remove items in place.
		/// </summary>
		protected XmlObjectCollection<ImptoRetenA> m_ImptoReten ;
		/// <summary>
		/// null means the optional Comisiones element is absent.
		/// </summary>
		protected ComisionesC m_Comisiones ;
        /// <summary>
        /// This amount is mandatory, so it has no flag and reads as zero until it is set.
        /// </summary>
        protected BigInteger m_MntTotal ;
        protected bool m_IsValidMontoPeriodo ;
        protected BigInteger m_MontoPeriodo ;
        protected bool m_IsValidSaldoAnterior ;
        protected BigInteger m_SaldoAnterior ;
        protected bool m_IsValidVlrPagar ;
        protected BigInteger m_VlrPagar ;

		#endregion

		public TotalesA()
		{
			_elementName = "Totales";
			Init();
		}

		public TotalesA ( string elementName )
		{
			_elementName = elementName;
			Init();
		}

		/// <summary>
		/// Both constructors call this after storing _elementName. A new object therefore starts
		/// with every optional amount unset, an empty withheld-tax collection and no commissions.
		/// </summary>
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
			m_MntNeto = (BigInteger)0;
			m_IsValidMntNeto = false;
			m_MntExe = (BigInteger)0;
			m_IsValidMntExe = false;
			m_TasaIVA = (decimal)0;
			m_IsValidTasaIVA = false;
			m_IVA = (BigInteger)0;
			m_IsValidIVA = false;
			m_IVAProp = (BigInteger)0;
			m_IsValidIVAProp = false;
			m_IVATerc = (BigInteger)0;
			m_IsValidIVATerc = false;
			m_ImptoReten = new XmlObjectCollection<ImptoRetenA>("ImptoReten", "http://www.sii.cl/SiiDte", 0, 20, false );
			m_Comisiones = null;
			m_MntTotal = (BigInteger)0;
			m_MontoPeriodo = (BigInteger)0;
			m_IsValidMontoPeriodo = false;
			m_SaldoAnterior = (BigInteger)0;
			m_IsValidSaldoAnterior = false;
			m_VlrPagar = (BigInteger)0;
			m_IsValidVlrPagar = false;
		}

		public override object Clone()
		{
			// The copy's own Init has just run, so its collection is empty and its flags are false
			// before anything below is copied in.
			TotalesA o = new TotalesA ( _elementName ) ;

			o.m_MntNeto				= m_MntNeto;
			o.m_IsValidMntNeto		= m_IsValidMntNeto;
            o.m_MntExe				= m_MntExe;
			o.m_IsValidMntExe		= m_IsValidMntExe;
            o.m_TasaIVA				= m_TasaIVA;
			o.m_IsValidTasaIVA		= m_IsValidTasaIVA;
            o.m_IVA					= m_IVA;
			o.m_IsValidIVA			= m_IsValidIVA;
            o.m_IVAProp				= m_IVAProp;
			o.m_IsValidIVAProp		= m_IsValidIVAProp;
            o.m_IVATerc				= m_IVATerc;
			o.m_IsValidIVATerc		= m_IsValidIVATerc;
            // Each item is cloned before it is added, so later edits to the source's items do not
            // reach the copy.
            foreach ( ImptoRetenA item in m_ImptoReten )
                o.m_ImptoReten.Add ( (ImptoRetenA)item.Clone() ) ;
            // The copy gets its own clone of Comisiones when the source has one, and null
            // otherwise.
            o.m_Comisiones = null;
            if ( m_Comisiones != null )
                o.m_Comisiones = (ComisionesC)m_Comisiones.Clone() ;
            o.m_MntTotal			= m_MntTotal;
            o.m_MontoPeriodo		= m_MontoPeriodo;
            o.m_IsValidMontoPeriodo	= m_IsValidMontoPeriodo;
            o.m_SaldoAnterior		= m_SaldoAnterior;
            o.m_IsValidSaldoAnterior= m_IsValidSaldoAnterior;
            o.m_VlrPagar			= m_VlrPagar;
            o.m_IsValidVlrPagar		= m_IsValidVlrPagar;

			return o;

		}

		protected override string TargetNamespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}

		#region Properties
		[ElementInfoSeqPrimOpt ( "MntNeto", "http://www.sii.cl/SiiDte", "IsValidMntNeto", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]
		public BigInteger MntNeto
		{
			get
			{
				// Reading before any set, or after the flag was cleared, throws here instead of
				// returning the placeholder zero.
				if ( m_IsValidMntNeto==false ) throw new LtInvalidStateException("The Property MntNeto is not valid. Set MntNetoValid = true");
				return m_MntNeto;
			}
			set 
			{ 
				// The check runs before the flag and the value change, so if it throws, the
				// property keeps its previous state.
				CheckElementRestriction ( 0, value ) ;
				m_IsValidMntNeto = true;
				m_MntNeto = value;
			}
		}
		public bool IsValidMntNeto
		{
			get { return m_IsValidMntNeto; }
			// Only a real change does anything. The value goes back to zero through the MntNeto
			// setter, which runs the check and sets the flag true, and then the requested flag is
			// written over it. Example: with MntNeto at 500, setting false leaves 0 and unset;
			// setting true on an unset amount gives 0 and set; setting the current flag keeps 500.
			set
			{ 
				if ( value != m_IsValidMntNeto ) 
				{
					MntNeto = (BigInteger)0;
					m_IsValidMntNeto = value;
				}
			}
		}

		[ElementInfoSeqPrimOpt ( "MntExe", "http://www.sii.cl/SiiDte", "IsValidMntExe", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]
        public BigInteger MntExe
		{
			get
			{
				if ( m_IsValidMntExe==false ) throw new LtInvalidStateException("The Property MntExe is not valid. Set MntExeValid = true");
				return m_MntExe;
			}
			set 
			{ 
				CheckElementRestriction ( 1, value ) ;
				m_IsValidMntExe = true;
				m_MntExe = value;
			}
		}
		public bool IsValidMntExe
		{
			get { return m_IsValidMntExe; }
			set
			{ 
				if ( value != m_IsValidMntExe ) 
				{
					MntExe = (BigInteger)0;
					m_IsValidMntExe = value;
				}
			}
		}

		/// <summary>
		/// TasaIVA is the only decimal among the optional amounts, and its attribute bounds it to
		/// 0.01 through 999.99. The integer amounts leave those bound slots empty.
		/// </summary>
		[ElementInfoSeqPrimOpt ( "TasaIVA", "http://www.sii.cl/SiiDte", "IsValidTasaIVA", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "999.99", "", "", "-1" )]
        public decimal TasaIVA
		{
			get
			{
				if ( m_IsValidTasaIVA==false ) throw new LtInvalidStateException("The Property TasaIVA is not valid. Set TasaIVAValid = true");
				return m_TasaIVA;
			}
			set 
			{ 
				CheckElementRestriction ( 2, value ) ;
				m_IsValidTasaIVA = true;
				m_TasaIVA = value;
			}
		}
		public bool IsValidTasaIVA
		{
			get { return m_IsValidTasaIVA; }
			set
			{ 
				if ( value != m_IsValidTasaIVA ) 
				{
					m_TasaIVA = (decimal)0;
					m_IsValidTasaIVA = value;
				}
			}
		}

		[ElementInfoSeqPrimOpt ( "IVA", "http://www.sii.cl/SiiDte", "IsValidIVA", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]
		public BigInteger IVA
		{
			get
			{
				if ( m_IsValidIVA==false ) throw new LtInvalidStateException("The Property IVA is not valid. Set IVAValid = true");
				return m_IVA;
			}
			set 
			{ 
				// The numbers passed to CheckElementRestriction follow the order in which the
				// properties are declared. Numbers 6 and 7 are skipped where ImptoReten and
				// Comisiones sit, and neither of those has such a check.
				CheckElementRestriction ( 3, value ) ;
				m_IsValidIVA = true;
				m_IVA = value;
			}
		}
		public bool IsValidIVA
		{
			get { return m_IsValidIVA; }
			set
			{ 
				if ( value != m_IsValidIVA ) 
				{
					IVA = (BigInteger)0;
					m_IsValidIVA = value;
				}
			}
		}

		[ElementInfoSeqPrimOpt ( "IVAProp", "http://www.sii.cl/SiiDte", "IsValidIVAProp", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]
        public BigInteger IVAProp
		{
			get
			{
				if ( m_IsValidIVAProp==false ) throw new LtInvalidStateException("The Property IVAProp is not valid. Set IVAPropValid = true");
				return m_IVAProp;
			}
			set 
			{ 
				CheckElementRestriction ( 4, value ) ;
				m_IsValidIVAProp = true;
				m_IVAProp = value;
			}
		}
		public bool IsValidIVAProp
		{
			get { return m_IsValidIVAProp; }
			set
			{ 
				if ( value != m_IsValidIVAProp ) 
				{
					IVAProp = (BigInteger)0;
					m_IsValidIVAProp = value;
				}
			}
		}

		[ElementInfoSeqPrimOpt ( "IVATerc", "http://www.sii.cl/SiiDte", "IsValidIVATerc", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]
        public BigInteger IVATerc
		{
			get
			{
				if ( m_IsValidIVATerc==false ) throw new LtInvalidStateException("The Property IVATerc is not valid. Set IVATercValid = true");
				return m_IVATerc;
			}
			set 
			{ 
				CheckElementRestriction ( 5, value ) ;
				m_IsValidIVATerc = true;
				m_IVATerc = value;
			}
		}
		public bool IsValidIVATerc
		{
			get { return m_IsValidIVATerc; }
			set
			{ 
				if ( value != m_IsValidIVATerc ) 
				{
					IVATerc = (BigInteger)0;
					m_IsValidIVATerc = value;
				}
			}
		}

		/// <summary>
		/// The attribute marks this as a collection element. Items are written from whatever the
		/// collection holds, and the getter never returns null.
		/// </summary>
		[ElementInfoSeqClsCol ( "ImptoReten", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element )]
		public XmlObjectCollection<ImptoRetenA> ImptoReten
		{
			get
			{ 
				return m_ImptoReten ;
			}
		}

		[ElementInfoSeqClsOpt ( "Comisiones", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof ( ComisionesC ) )]
		public ComisionesC Comisiones
		{
			get { return m_Comisiones ;}
			// A null value clears the element. Any other object is first passed to SetElementName
			// with "Comisiones" and then stored, whatever name it was built with.
			set 
			{
				if ( value == null )
					m_Comisiones = null ;
				else
				{
					SetElementName ( value, "Comisiones" ) ;
					m_Comisiones = value;
				}
			}
		}

		/// <summary>
		/// Unlike the optional amounts, this getter never throws, and the attribute marks the
		/// element as mandatory.
		/// </summary>
		[ElementInfoSeqPrimMnd ( "MntTotal", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]
        public BigInteger MntTotal
		{
			get { return m_MntTotal ;}
			set 
			{ 
				CheckElementRestriction ( 8, value ) ;
				m_MntTotal = value;
			}
		}

		[ElementInfoSeqPrimOpt ( "MontoPeriodo", "http://www.sii.cl/SiiDte", "IsValidMontoPeriodo", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]
        public BigInteger MontoPeriodo
		{
			get
			{
				if ( m_IsValidMontoPeriodo==false ) throw new LtInvalidStateException("The Property MontoPeriodo is not valid. Set MontoPeriodoValid = true");
				return m_MontoPeriodo;
			}
			set 
			{ 
				CheckElementRestriction ( 9, value ) ;
				m_IsValidMontoPeriodo = true;
				m_MontoPeriodo = value;
			}
		}
		public bool IsValidMontoPeriodo
		{
			get { return m_IsValidMontoPeriodo; }
			// Follows the same rule as IsValidMntNeto: a change resets MontoPeriodo to zero
			// through its setter, and then the new flag is stored.
			set
			{ 
				if ( value != m_IsValidMontoPeriodo ) 
				{
					MontoPeriodo = (BigInteger)0;
					m_IsValidMontoPeriodo = value;
				}
			}
		}

		[ElementInfoSeqPrimOpt ( "SaldoAnterior", "http://www.sii.cl/SiiDte", "IsValidSaldoAnterior", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]
		public BigInteger SaldoAnterior
		{
			get
			{
				if ( m_IsValidSaldoAnterior==false ) throw new LtInvalidStateException("The Property SaldoAnterior is not valid. Set SaldoAnteriorValid = true");
				return m_SaldoAnterior;
			}
			set 
			{ 
				CheckElementRestriction ( 10, value ) ;
				m_IsValidSaldoAnterior = true;
				m_SaldoAnterior = value;
			}
		}
		public bool IsValidSaldoAnterior
		{
			get { return m_IsValidSaldoAnterior; }
			// Follows the same toggle rule. Clearing it drops the earlier SaldoAnterior, so a
			// later read throws until the amount is set again.
			set
			{ 
				if ( value != m_IsValidSaldoAnterior ) 
				{
					SaldoAnterior = (BigInteger)0;
					m_IsValidSaldoAnterior = value;
				}
			}
		}

		[ElementInfoSeqPrimOpt ( "VlrPagar", "http://www.sii.cl/SiiDte", "IsValidVlrPagar", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]
		public BigInteger VlrPagar
		{
			get
			{
				if ( m_IsValidVlrPagar==false ) throw new LtInvalidStateException("The Property VlrPagar is not valid. Set VlrPagarValid = true");
				return m_VlrPagar;
			}
			set 
			{ 
				CheckElementRestriction ( 11, value ) ;
				m_IsValidVlrPagar = true;
				m_VlrPagar = value;
			}
		}
		public bool IsValidVlrPagar
		{
			get { return m_IsValidVlrPagar; }
			set
			{ 
				// Follows the same toggle rule for VlrPagar. Setting VlrPagar itself also turns
				// the flag on, so callers rarely need to set this flag to true.
				if ( value != m_IsValidVlrPagar ) 
				{
					VlrPagar = (BigInteger)0;
					m_IsValidVlrPagar = value;
				}
			}
		}
		#endregion

		/// <summary>
		/// Returns the same namespace string as TargetNamespace.
		/// </summary>
		public override string Namespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}

		/// <summary>
		/// Returns the object itself.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}
	}
}
