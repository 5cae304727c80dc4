/*
 * Holds the header element of a SiiDte document as an XML-bound object whose attributes tell the
 * runtime each child element's name, namespace, conversion and restrictions. Both constructors set
 * the element name and then call Init, which gives every field a default, and Clone rebuilds a
 * copy through the named constructor. Mandatory values are read directly. Each of the three
 * optional values is paired with an IsValid flag: its getter throws while the flag is false, its
 * setter raises the flag, and changing the flag resets the value. String and numeric setters pass
 * the new value through CheckElementRestriction before storing it.
 */
using LiquidTechnologies.Runtime.Net20;
using LibCV.LibroCV_v10Lib;

namespace LibCV.SiiDte
{
   [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, 
		          XmlObjectBase.XmlElementType.Element,
                  "Caratula",
				  "http://www.sii.cl/SiiDte",
				  true, false,
				  default(Conversions.ConversionType), null, false)]
	public class Caratula : XmlCommonBase
	{
		protected string  m_RutEmisorLibro;
		protected string  m_RutEnvia;
		protected XmlDateTime  m_PeriodoTributario;
		protected XmlDateTime  m_FchResol;
		protected BigInteger  m_NroResol;
		protected Enumerations.Caratula_TipoOperacion m_TipoOperacion;
		protected Enumerations.Caratula_TipoLibro m_TipoLibro;
		protected Enumerations.Caratula_TipoEnvio m_TipoEnvio;
		/// <summary>
		/// Each m_IsValid flag records whether the optional value declared after it is present;
		/// Init starts all three at false.
		/// </summary>
		protected bool   m_IsValidNroSegmento;
		protected BigInteger  m_NroSegmento;
		protected bool   m_IsValidFolioNotificacion;
		protected BigInteger  m_FolioNotificacion;
		protected bool   m_IsValidCodAutRec;
		protected string  m_CodAutRec;

		public Caratula()
		{
			_elementName = "Caratula";
			Init();
		}
		public Caratula( string elementName)
		{
			_elementName = elementName;
			Init();
		}
		  protected override void Init()
		{
			Registration.iRegistrationIndicator = 0x0;

			m_RutEmisorLibro = "";
			m_RutEnvia = "";
			// The date objects are created once with a fixed date type; the setters below write
			// into them rather than replacing them, so the type chosen here persists.
			m_PeriodoTributario =   new XmlDateTime(XmlDateTime.DateType.gYearMonth);
			m_FchResol =   new XmlDateTime(XmlDateTime.DateType.Date);
			m_NroResol  =  (BigInteger) 0;
			m_TipoOperacion = Enumerations.Caratula_TipoOperacion.COMPRA;
			m_TipoLibro = Enumerations.Caratula_TipoLibro.MENSUAL;
			m_TipoEnvio = Enumerations.Caratula_TipoEnvio.PARCIAL;
			// The optional values start at zero or empty with their flags down, so their getters
			// throw until a value is set.
			m_NroSegmento  =  (BigInteger) 0;
			m_IsValidNroSegmento = false;
			m_FolioNotificacion  =  (BigInteger) 0;
			m_IsValidFolioNotificacion = false;
			m_CodAutRec = "";
			m_IsValidCodAutRec = false;
			}
		  public override object Clone()
		{
			// The copy is built through the element-name constructor so it keeps this instance's
			// name; Init runs there, and its defaults are then overwritten field by field.
			Caratula obj = 
		   		  new Caratula( _elementName) ;

			obj.m_RutEmisorLibro = m_RutEmisorLibro;
			obj.m_RutEnvia = m_RutEnvia;
			// The date fields are cloned rather than assigned because the setters mutate these
			// objects in place, and a shared instance would let a change to one copy show in the
			// other.
			obj.m_PeriodoTributario = (XmlDateTime) m_PeriodoTributario.Clone() ;
			obj.m_FchResol = (XmlDateTime) m_FchResol.Clone() ;
			obj.m_NroResol = m_NroResol;
			obj.m_TipoOperacion = m_TipoOperacion;
			obj.m_TipoLibro = m_TipoLibro;
			obj.m_TipoEnvio = m_TipoEnvio;
			obj.m_NroSegmento = m_NroSegmento;
			obj.m_IsValidNroSegmento = m_IsValidNroSegmento;
			obj.m_FolioNotificacion = m_FolioNotificacion;
			obj.m_IsValidFolioNotificacion = m_IsValidFolioNotificacion;
			obj.m_CodAutRec = m_CodAutRec;
			obj.m_IsValidCodAutRec = m_IsValidCodAutRec;
			return obj;
		}
		protected override string TargetNamespace
		{
			get 
			{
				return "http://www.sii.cl/SiiDte";
			}
		}

		/// <summary>
		/// The pattern requires digits, a hyphen, then one digit or an upper-case K, so 12345678-K
		/// matches and 12345678-k does not.
		/// </summary>
		[ElementInfoSeqPrimMnd("RutEmisorLibro"
								    , "http://www.sii.cl/SiiDte" 
							     , null
							     , Conversions.ConversionType.String 
							     , null
                                 , WhitespaceUtils.WhitespaceRule.Preserve 
							     , "[0-9]+-([0-9]|K)" , "3" , "10" , "" , "" , "" , "" , "-1" )]
		public string RutEmisorLibro
		{
			get
			{
				 return m_RutEmisorLibro;
			}
			set
			{
				value = WhitespaceUtils.Preserve(value);
				// The index is the element's position in declared order: 0 to 4 for these
				// mandatory values, 5 to 7 for the enum properties (whose setters call no check)
				// and 8 to 10 for the optional ones.
				CheckElementRestriction(0, (object) value);
				m_RutEmisorLibro = value;
			}
		}
		[ElementInfoSeqPrimMnd("RutEnvia"
								    , "http://www.sii.cl/SiiDte" 
							     , null
							     , Conversions.ConversionType.String 
							     , null
                                 , WhitespaceUtils.WhitespaceRule.Preserve 
							     , "[0-9]+-([0-9]|K)" , "3" , "10" , "" , "" , "" , "" , "-1" )]
		public string RutEnvia
		{
			get
			{
				 return m_RutEnvia;
			}
			set
			{
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(1, (object) value);
				m_RutEnvia = value;
			}
		}
		[ElementInfoSeqPrimMnd("PeriodoTributario"
								    , "http://www.sii.cl/SiiDte" 
							     , null
							     , Conversions.ConversionType.type_gYearMonth 
							     , null
                                 , WhitespaceUtils.WhitespaceRule.Collapse 
							     , "" , "-1" , "-1" , "" , "" , "" , "" , "-1" )]
		public XmlDateTime PeriodoTributario
		{
			get
			{
				 // This returns the stored instance itself, so changing the returned object
				 // changes this element.
				 return m_PeriodoTributario;
			}
			set
			{
				// The argument is checked and its date is written into the existing field using
				// that field's own type, so the stored type stays gYearMonth; the argument object
				// itself is not kept.
				CheckElementRestriction(2, (object) value);
				m_PeriodoTributario.SetDateTime(value, m_PeriodoTributario.Type);
			}
		}
		[ElementInfoSeqPrimMnd("FchResol"
								    , "http://www.sii.cl/SiiDte" 
							     , null
							     , Conversions.ConversionType.Date 
							     , null
                                 , WhitespaceUtils.WhitespaceRule.Collapse 
							     , "" , "-1" , "-1" , "" , "" , "" , "" , "-1" )]
		public XmlDateTime FchResol
		{
			get
			{
				 return m_FchResol;
			}
			set
			{
				CheckElementRestriction(3, (object) value);
				m_FchResol.SetDateTime(value, m_FchResol.Type);
			}
		}
		[ElementInfoSeqPrimMnd("NroResol"
								    , "http://www.sii.cl/SiiDte" 
							     , null
							     , Conversions.ConversionType.type_integer 
							     , null
                                 , WhitespaceUtils.WhitespaceRule.Collapse 
							     , "" , "-1" , "-1" , "0" , "" , "" , "" , "-1" )]
		public BigInteger NroResol
		{
			get
			{
				 return m_NroResol;
			}
			set
			{
				CheckElementRestriction(4, (object) value);
				m_NroResol = value;
			}
		}
		[ElementInfoSeqEnumMnd("TipoOperacion", "http://www.sii.cl/SiiDte" 
	, null, typeof(Enumerations), "Caratula_TipoOperacionFromString"
		, "Caratula_TipoOperacionToString")]
		public Enumerations.Caratula_TipoOperacion TipoOperacion
		{
			get
			{
				 return m_TipoOperacion;
			}
			set
			{
				// Enum setters store the value without any check; conversion to and from text goes
				// through the Enumerations methods named in the attribute.
				m_TipoOperacion = value;
			}
		}
		[ElementInfoSeqEnumMnd("TipoLibro", "http://www.sii.cl/SiiDte" 
	, null, typeof(Enumerations), "Caratula_TipoLibroFromString"
		, "Caratula_TipoLibroToString")]
		public Enumerations.Caratula_TipoLibro TipoLibro
		{
			get
			{
				 return m_TipoLibro;
			}
			set
			{
				m_TipoLibro = value; 
			}
		}
		[ElementInfoSeqEnumMnd("TipoEnvio", "http://www.sii.cl/SiiDte" 
	, null, typeof(Enumerations), "Caratula_TipoEnvioFromString"
		, "Caratula_TipoEnvioToString")]
		public Enumerations.Caratula_TipoEnvio TipoEnvio
		{
			get
			{
				 return m_TipoEnvio;
			}
			set
			{
				m_TipoEnvio = value;
			}
		}
		[ElementInfoSeqPrimOpt("NroSegmento"
								    , "http://www.sii.cl/SiiDte" 
							     , "IsValidNroSegmento" 
							     , null
							     , Conversions.ConversionType.type_integer 
							     , null
                                 , WhitespaceUtils.WhitespaceRule.Collapse 
							     , "" , "-1" , "-1" , "1" , "" , "" , "" , "-1" )]
		public BigInteger NroSegmento
		{
			get
			{
				// Reading an absent optional value throws LtInvalidStateException instead of
				// returning the stored zero.
				if(!m_IsValidNroSegmento)
					throw new LtInvalidStateException("The Property NroSegmento is not valid. Set NroSegmentoValid = true");
				return m_NroSegmento;
			}
			set
			{
				CheckElementRestriction(8, (object) value);
				// Assigning a value is enough to mark the element present; no separate flag
				// assignment is needed.
				m_IsValidNroSegmento = true;
				m_NroSegmento = value;
			}
		}
		public bool IsValidNroSegmento
		{
			get
			{
				 return m_IsValidNroSegmento;
			}
			set
			{
				// The setter acts only when the state actually changes, and a change in either
				// direction resets the value to zero. Enabling the flag on a fresh object makes
				// NroSegmento read 0, and disabling then re-enabling it loses the old value.
				// Setting the same state again leaves the value untouched.
				if(value != m_IsValidNroSegmento)
				{
					m_NroSegmento = (BigInteger) 0;
					m_IsValidNroSegmento = value;
				}
			}
		}
		[ElementInfoSeqPrimOpt("FolioNotificacion"
								    , "http://www.sii.cl/SiiDte" 
							     , "IsValidFolioNotificacion" 
							     , null
							     , Conversions.ConversionType.type_integer 
							     , null
                                 , WhitespaceUtils.WhitespaceRule.Collapse 
							     , "" , "-1" , "-1" , "1" , "" , "" , "" , "-1" )]
		public BigInteger FolioNotificacion
		{
			get
			{
				if(!m_IsValidFolioNotificacion)
					throw new LtInvalidStateException("The Property FolioNotificacion is not valid. Set FolioNotificacionValid = true");
				return m_FolioNotificacion;
			}
			set
			{
				CheckElementRestriction(9, (object) value);
				m_IsValidFolioNotificacion = true;
				m_FolioNotificacion = value;
			}
		}
		public bool IsValidFolioNotificacion
		{
			get
			{
				 return m_IsValidFolioNotificacion;
			}
			set
			{
				if(value != m_IsValidFolioNotificacion)
				{
					m_FolioNotificacion = (BigInteger) 0;
					m_IsValidFolioNotificacion = value;
				}
			}
		}
		[ElementInfoSeqPrimOpt("CodAutRec"
								    , "http://www.sii.cl/SiiDte" 
							     , "IsValidCodAutRec" 
							     , null
							     , Conversions.ConversionType.String 
							     , null
                                 , WhitespaceUtils.WhitespaceRule.Preserve 
							     , "" , "-1" , "10" , "" , "" , "" , "" , "-1" )]
		public string CodAutRec
		{
			get
			{
				if(!m_IsValidCodAutRec)
					throw new LtInvalidStateException("The Property CodAutRec is not valid. Set CodAutRecValid = true");
				return m_CodAutRec;
			}
			set
			{
				CheckElementRestriction(10, (object) value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidCodAutRec = true;
				m_CodAutRec = value;
			}
		}
		public bool IsValidCodAutRec
		{
			get
			{
				 return m_IsValidCodAutRec;
			}
			set
			{
				if(value != m_IsValidCodAutRec)
				{
					// This goes through the CodAutRec setter, which checks the empty string and
					// raises the flag. The next line must follow it so the flag ends at the
					// requested value: for example, setting false runs the setter (flag true) and
					// then stores false.
					CodAutRec = "";
					m_IsValidCodAutRec = value;
				}
			}
		}


		 public override string Namespace 
		{
		get 
		{
			return "http://www.sii.cl/SiiDte";
		}
		}
		public override XmlObjectBase GetBase()
		{
			return this;
		}
	};

} // LibCV.SiiDte   
