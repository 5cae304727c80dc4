/*
 * Holds the customs block of an SII tax document, mapped by Liquid XML runtime attributes onto the
 * Aduana element in the SII namespace. Each optional scalar is a pair of a value field and a flag.
 * A setter passes the value to CheckElementRestriction with its sequence index, stores it and
 * raises the flag. A getter throws LtInvalidStateException while the flag is down, and the IsValid
 * properties move that flag after resetting the value, directly or through the setter. Init returns
 * every pair to its default with the flag down and builds an empty package collection; Clone
 * rebuilds a new instance field by field.
 */
using System;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;

namespace  DocumentoDTE.SiiDte
{
	/// <summary>
	/// Declares the class as a sequence group for element "Aduana" in the SII namespace. The
	/// setters pass restriction indices 0 to 26 in the same order the properties are declared
	/// below, so inserting or reordering a property shifts the indices that follow it.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,
				   XmlObjectBase.XmlElementType.Element,
				   "Aduana",
				   "http://www.sii.cl/SiiDte",
				   true,
				   false,
				   Conversions.ConversionType.None,
				   null,
				   false)]
	public class  AduanaA : XmlCommonBase
	{
		#region Protected Members
		  /// <summary>
		  /// Every optional value below is stored as a flag followed by its value. A false flag
		  /// means the element is absent, and the matching getter then throws instead of returning
		  /// the stored default.
		  /// </summary>
		  protected bool  m_IsValidCodModVenta;
		  protected BigInteger  m_CodModVenta;
		  protected bool  m_IsValidCodClauVenta;
		  protected BigInteger  m_CodClauVenta;
		  protected bool  m_IsValidTotClauVenta;
		  protected decimal  m_TotClauVenta;
		  protected bool  m_IsValidCodViaTransp;
		  protected BigInteger  m_CodViaTransp;
		  protected bool  m_IsValidNombreTransp;
		  protected String  m_NombreTransp;
		  protected bool  m_IsValidRUTCiaTransp;
		  protected String  m_RUTCiaTransp;
		  protected bool  m_IsValidNomCiaTransp;
		  protected String  m_NomCiaTransp;
		  protected bool  m_IsValidIdAdicTransp;
		  protected String  m_IdAdicTransp;
		  protected bool  m_IsValidBooking;
		  protected String  m_Booking;
		  protected bool  m_IsValidOperador;
		  protected String  m_Operador;
		  protected bool  m_IsValidCodPtoEmbarque;
		  protected BigInteger  m_CodPtoEmbarque;
		  protected bool  m_IsValidIdAdicPtoEmb;
		  protected String  m_IdAdicPtoEmb;
		  protected bool  m_IsValidCodPtoDesemb;
		  protected BigInteger  m_CodPtoDesemb;
		  protected bool  m_IsValidIdAdicPtoDesemb;
		  protected String  m_IdAdicPtoDesemb;
		  protected bool  m_IsValidTara;
		  protected BigInteger  m_Tara;
		  protected bool  m_IsValidCodUnidMedTara;
		  protected BigInteger  m_CodUnidMedTara;
		  protected bool  m_IsValidPesoBruto;
		  protected decimal  m_PesoBruto;
		  protected bool  m_IsValidCodUnidPesoBruto;
		  protected BigInteger  m_CodUnidPesoBruto;
		  protected bool  m_IsValidPesoNeto;
		  protected decimal  m_PesoNeto;
		  protected bool  m_IsValidCodUnidPesoNeto;
		  protected BigInteger  m_CodUnidPesoNeto;
		  protected bool  m_IsValidTotItems;
		  protected BigInteger  m_TotItems;
		  protected bool  m_IsValidTotBultos;
		  protected BigInteger  m_TotBultos;
		  /// <summary>
		  /// The package list has no validity flag; an empty collection is how the absence of
		  /// TipoBultos is represented.
		  /// </summary>
		  protected XmlObjectCollection<TipoBultosA>  m_TipoBultos;
		  protected bool  m_IsValidMntFlete;
		  protected decimal  m_MntFlete;
		  protected bool  m_IsValidMntSeguro;
		  protected decimal  m_MntSeguro;
		  protected bool  m_IsValidCodPaisRecep;
		  protected BigInteger  m_CodPaisRecep;
		  protected bool  m_IsValidCodPaisDestin;
		  protected BigInteger  m_CodPaisDestin;
		#endregion
		#region Constructors
        /// <summary>
        /// Uses the schema's own element name. Init must run after _elementName is set so that
        /// every flag starts false and the collection exists before any property is touched.
        /// </summary>
        public  AduanaA()
		{
			_elementName = "Aduana";
			Init();
		}
		/// <summary>
		/// Stores a caller-chosen element name instead of "Aduana". Clone passes this name on, so a
		/// copy keeps the element name of its source.
		/// </summary>
		public  AduanaA(string elementName)
		{
			_elementName = elementName;
			Init();
		}
		#endregion
		#region Properties
		/// <summary>
		/// First element of the sequence, restriction index 0, converted as a positive integer with
		/// collapsed whitespace. The other integer code properties below follow the same pattern
		/// with their own indices.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodModVenta", 
			"http://www.sii.cl/SiiDte", 
			"IsValidCodModVenta", 
			null, 
			Conversions.ConversionType.PositiveInteger, 
			null,
			WhitespaceUtils.WhitespaceRule.Collapse, 
			"", "-1", "-1", "1", "", "", "", "-1")] 
		public BigInteger  CodModVenta
		{
			// Reading before a value has been set throws. For example, on a freshly constructed
			// object, CodModVenta throws until either the setter or IsValidCodModVenta = true has
			// run, so callers test the flag first.
			get
			{
				if (m_IsValidCodModVenta == false) throw new LtInvalidStateException("The Property CodModVenta is not valid. Set CodModVentaValid = true");
				return (m_CodModVenta);
			}
			set
			{
				// The check runs before anything is stored. If it throws, both the flag and the
				// previous value stay as they were.
				CheckElementRestriction(0, value);
				m_IsValidCodModVenta = true;                
                m_CodModVenta = value;
			}
		}
		/// <summary>
		/// Reports and controls whether CodModVenta is present. Assigning the value it already has
		/// does nothing at all.
		/// </summary>
		public bool  IsValidCodModVenta
		{
			get
			{
				return(m_IsValidCodModVenta);
			}
			set
			{
				// The reset writes 0 straight to the field, so no restriction check runs and the
				// flag is untouched until the assignment after it sets the requested value.
				// Example: setting false on a present value 5 stores 0, then leaves the flag
				// false.
				if (value != m_IsValidCodModVenta)
				{
					m_CodModVenta = 0;
					m_IsValidCodModVenta = value; 
				}
			}
		}
		/// <summary>
		/// Restriction index 1; otherwise it behaves like CodModVenta, including the reset of the
		/// value to 0 when the flag changes.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodClauVenta", 
			"http://www.sii.cl/SiiDte", 
			"IsValidCodClauVenta", 
			null, 
			Conversions.ConversionType.PositiveInteger, 
			null,
			WhitespaceUtils.WhitespaceRule.Collapse, 
			"", "-1", "-1", "1", "", "", "", "-1")] 
		public BigInteger  CodClauVenta
		{
			get
			{
				if (m_IsValidCodClauVenta == false) throw new LtInvalidStateException("The Property CodClauVenta is not valid. Set CodClauVentaValid = true");
				return (m_CodClauVenta);
			}
			set
			{
				CheckElementRestriction(1, value);
				m_IsValidCodClauVenta = true;                
                m_CodClauVenta = value;
			}
		}
		public bool  IsValidCodClauVenta
		{
			get
			{
				return(m_IsValidCodClauVenta);
			}
			set
			{
				if (value != m_IsValidCodClauVenta)
				{
					m_CodClauVenta = 0;
					m_IsValidCodClauVenta = value; 
				}
			}
		}
		/// <summary>
		/// A decimal amount at index 2, converted with the IsoDecimal rule. The facet strings in
		/// the attribute are handed to the runtime unchanged and are not checked anywhere in this
		/// class.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotClauVenta", 
			"http://www.sii.cl/SiiDte", 
			"IsValidTotClauVenta", 
			null, 
			Conversions.ConversionType.IsoDecimal, 
			null,
			WhitespaceUtils.WhitespaceRule.Collapse, 
			"", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")] 
		public decimal  TotClauVenta
		{
			get
			{
				// Same guard as the other getters: no stored amount is returned while the flag is
				// down, even though the field holds 0 after Init.
				if (m_IsValidTotClauVenta == false) throw new LtInvalidStateException("The Property TotClauVenta is not valid. Set TotClauVentaValid = true");
				return (m_TotClauVenta);
			}
			set
			{
				CheckElementRestriction(2, value);
				m_IsValidTotClauVenta = true;                
                m_TotClauVenta = value;
			}
		}
		public bool  IsValidTotClauVenta
		{
			get
			{
				return(m_IsValidTotClauVenta);
			}
			set
			{
				if (value != m_IsValidTotClauVenta)
				{
					// Toggling the flag in either direction zeroes the amount, so a value cannot
					// survive being switched off and on again.
					m_TotClauVenta = 0;
					m_IsValidTotClauVenta = value; 
				}
			}
		}
		/// <summary>
		/// Restriction index 3, an integer code with the same flag and reset behaviour as the other
		/// codes.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodViaTransp", 
			"http://www.sii.cl/SiiDte", 
			"IsValidCodViaTransp", 
			null, 
			Conversions.ConversionType.PositiveInteger, 
			null,
			WhitespaceUtils.WhitespaceRule.Collapse, 
			"", "-1", "-1", "1", "", "", "", "-1")] 
		public BigInteger  CodViaTransp
		{
			get
			{
				if (m_IsValidCodViaTransp == false) throw new LtInvalidStateException("The Property CodViaTransp is not valid. Set CodViaTranspValid = true");
				return (m_CodViaTransp);
			}
			set
			{
				CheckElementRestriction(3, value);
				m_IsValidCodViaTransp = true;                
                m_CodViaTransp = value;
			}
		}
		public bool  IsValidCodViaTransp
		{
			get
			{
				return(m_IsValidCodViaTransp);
			}
			set
			{
				if (value != m_IsValidCodViaTransp)
				{
					m_CodViaTransp = 0;
					m_IsValidCodViaTransp = value; 
				}
			}
		}
		/// <summary>
		/// First text element, at index 4. Strings use the StringUtf8 conversion and keep their
		/// whitespace (Preserve) instead of collapsing it.
		/// </summary>
		[ElementInfoSeqPrimOpt("NombreTransp", 
			"http://www.sii.cl/SiiDte", 
			"IsValidNombreTransp", 
			null, 
			Conversions.ConversionType.StringUtf8, 
			null,
			WhitespaceUtils.WhitespaceRule.Preserve, 
			"", "-1", "40", "", "", "", "", "-1")] 
		public String  NombreTransp
		{
			get
			{
				if (m_IsValidNombreTransp == false) throw new LtInvalidStateException("The Property NombreTransp is not valid. Set NombreTranspValid = true");
				return (m_NombreTransp);
			}
			set
			{
				// The restriction check sees the raw string. The stored value is whatever
				// WhitespaceUtils.Preserve returns for it, so the check runs before that call.
				CheckElementRestriction(4, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidNombreTransp = true;                
                m_NombreTransp = value;
			}
		}
		public bool  IsValidNombreTransp
		{
			get
			{
				return(m_IsValidNombreTransp);
			}
			set
			{
				if (value != m_IsValidNombreTransp)
				{
					// The reset uses "" rather than null, so after the flag is toggled the getter
					// returns an empty string, never null.
					NombreTransp = "";
					m_IsValidNombreTransp = value; 
				}
			}
		}
		/// <summary>
		/// Index 5, carrying a pattern facet: digits, a hyphen, then one digit or an upper-case K.
		/// Under it "76123456-K" fits, while "76123456-k" does not, because the pattern allows only
		/// upper-case K.
		/// </summary>
		[ElementInfoSeqPrimOpt("RUTCiaTransp", 
			"http://www.sii.cl/SiiDte", 
			"IsValidRUTCiaTransp", 
			null, 
			Conversions.ConversionType.StringUtf8, 
			null,
			WhitespaceUtils.WhitespaceRule.Preserve, 
			"[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")] 
		public String  RUTCiaTransp
		{
			get
			{
				if (m_IsValidRUTCiaTransp == false) throw new LtInvalidStateException("The Property RUTCiaTransp is not valid. Set RUTCiaTranspValid = true");
				return (m_RUTCiaTransp);
			}
			set
			{
				// Pattern and length facets go through the same CheckElementRestriction call as
				// the other strings; only the attribute data differs.
				CheckElementRestriction(5, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidRUTCiaTransp = true;                
                m_RUTCiaTransp = value;
			}
		}
		public bool  IsValidRUTCiaTransp
		{
			get
			{
				return(m_IsValidRUTCiaTransp);
			}
			set
			{
				if (value != m_IsValidRUTCiaTransp)
				{
					m_RUTCiaTransp = "";
					m_IsValidRUTCiaTransp = value; 
				}
			}
		}
		/// <summary>
		/// Index 6, a free-text name field with the same preserve-whitespace handling as
		/// NombreTransp.
		/// </summary>
		[ElementInfoSeqPrimOpt("NomCiaTransp", 
			"http://www.sii.cl/SiiDte", 
			"IsValidNomCiaTransp", 
			null, 
			Conversions.ConversionType.StringUtf8, 
			null,
			WhitespaceUtils.WhitespaceRule.Preserve, 
			"", "-1", "40", "", "", "", "", "-1")] 
		public String  NomCiaTransp
		{
			get
			{
				if (m_IsValidNomCiaTransp == false) throw new LtInvalidStateException("The Property NomCiaTransp is not valid. Set NomCiaTranspValid = true");
				return (m_NomCiaTransp);
			}
			set
			{
				CheckElementRestriction(6, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidNomCiaTransp = true;                
                m_NomCiaTransp = value;
			}
		}
		public bool  IsValidNomCiaTransp
		{
			get
			{
				return(m_IsValidNomCiaTransp);
			}
			set
			{
				if (value != m_IsValidNomCiaTransp)
				{
					// Same empty-string reset as the other text fields. The assignment to "" runs
					// the restriction check with an empty value.
					NomCiaTransp = "";
					m_IsValidNomCiaTransp = value; 
				}
			}
		}
		/// <summary>
		/// Index 7, an additional transport identifier stored as preserved text.
		/// </summary>
		[ElementInfoSeqPrimOpt("IdAdicTransp", 
			"http://www.sii.cl/SiiDte", 
			"IsValidIdAdicTransp", 
			null, 
			Conversions.ConversionType.StringUtf8, 
			null,
			WhitespaceUtils.WhitespaceRule.Preserve, 
			"", "1", "20", "", "", "", "", "-1")] 
		public String  IdAdicTransp
		{
			get
			{
				if (m_IsValidIdAdicTransp == false) throw new LtInvalidStateException("The Property IdAdicTransp is not valid. Set IdAdicTranspValid = true");
				return (m_IdAdicTransp);
			}
			set
			{
				CheckElementRestriction(7, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidIdAdicTransp = true;                
                m_IdAdicTransp = value;
			}
		}
		public bool  IsValidIdAdicTransp
		{
			get
			{
				return(m_IsValidIdAdicTransp);
			}
			set
			{
				if (value != m_IsValidIdAdicTransp)
				{
					m_IdAdicTransp = "";
					m_IsValidIdAdicTransp = value; 
				}
			}
		}
		/// <summary>
		/// Index 8, stored as preserved text with the same flag rules as the other strings.
		/// </summary>
		[ElementInfoSeqPrimOpt("Booking", 
			"http://www.sii.cl/SiiDte", 
			"IsValidBooking", 
			null, 
			Conversions.ConversionType.StringUtf8, 
			null,
			WhitespaceUtils.WhitespaceRule.Preserve, 
			"", "1", "20", "", "", "", "", "-1")] 
		public String  Booking
		{
			get
			{
				if (m_IsValidBooking == false) throw new LtInvalidStateException("The Property Booking is not valid. Set BookingValid = true");
				return (m_Booking);
			}
			set
			{
				CheckElementRestriction(8, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidBooking = true;                
                m_Booking = value;
			}
		}
		public bool  IsValidBooking
		{
			get
			{
				return(m_IsValidBooking);
			}
			set
			{
				if (value != m_IsValidBooking)
				{
					m_Booking = "";
					m_IsValidBooking = value; 
				}
			}
		}
		/// <summary>
		/// Index 9, last of the transport text fields before the port codes.
		/// </summary>
		[ElementInfoSeqPrimOpt("Operador", 
			"http://www.sii.cl/SiiDte", 
			"IsValidOperador", 
			null, 
			Conversions.ConversionType.StringUtf8, 
			null,
			WhitespaceUtils.WhitespaceRule.Preserve, 
			"", "1", "20", "", "", "", "", "-1")] 
		public String  Operador
		{
			get
			{
				if (m_IsValidOperador == false) throw new LtInvalidStateException("The Property Operador is not valid. Set OperadorValid = true");
				return (m_Operador);
			}
			set
			{
				CheckElementRestriction(9, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidOperador = true;                
                m_Operador = value;
			}
		}
		public bool  IsValidOperador
		{
			get
			{
				return(m_IsValidOperador);
			}
			set
			{
				if (value != m_IsValidOperador)
				{
					m_Operador = "";
					m_IsValidOperador = value; 
				}
			}
		}
		/// <summary>
		/// Index 10, an integer port code. Its additional text identifier follows immediately at
		/// index 11.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodPtoEmbarque", 
			"http://www.sii.cl/SiiDte", 
			"IsValidCodPtoEmbarque", 
			null, 
			Conversions.ConversionType.PositiveInteger, 
			null,
			WhitespaceUtils.WhitespaceRule.Collapse, 
			"", "-1", "-1", "1", "", "", "", "-1")] 
		public BigInteger  CodPtoEmbarque
		{
			get
			{
				if (m_IsValidCodPtoEmbarque == false) throw new LtInvalidStateException("The Property CodPtoEmbarque is not valid. Set CodPtoEmbarqueValid = true");
				return (m_CodPtoEmbarque);
			}
			set
			{
				CheckElementRestriction(10, value);
				m_IsValidCodPtoEmbarque = true;                
                m_CodPtoEmbarque = value;
			}
		}
		public bool  IsValidCodPtoEmbarque
		{
			get
			{
				return(m_IsValidCodPtoEmbarque);
			}
			set
			{
				if (value != m_IsValidCodPtoEmbarque)
				{
					m_CodPtoEmbarque = 0;
					m_IsValidCodPtoEmbarque = value; 
				}
			}
		}
		/// <summary>
		/// Index 11, preserved text paired in the sequence with CodPtoEmbarque, although each has
		/// its own independent flag.
		/// </summary>
		[ElementInfoSeqPrimOpt("IdAdicPtoEmb", 
			"http://www.sii.cl/SiiDte", 
			"IsValidIdAdicPtoEmb", 
			null, 
			Conversions.ConversionType.StringUtf8, 
			null,
			WhitespaceUtils.WhitespaceRule.Preserve, 
			"", "1", "20", "", "", "", "", "-1")] 
		public String  IdAdicPtoEmb
		{
			get
			{
				if (m_IsValidIdAdicPtoEmb == false) throw new LtInvalidStateException("The Property IdAdicPtoEmb is not valid. Set IdAdicPtoEmbValid = true");
				return (m_IdAdicPtoEmb);
			}
			set
			{
				CheckElementRestriction(11, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidIdAdicPtoEmb = true;                
                m_IdAdicPtoEmb = value;
			}
		}
		public bool  IsValidIdAdicPtoEmb
		{
			get
			{
				return(m_IsValidIdAdicPtoEmb);
			}
			set
			{
				if (value != m_IsValidIdAdicPtoEmb)
				{
					m_IdAdicPtoEmb = "";
					m_IsValidIdAdicPtoEmb = value; 
				}
			}
		}
		/// <summary>
		/// Index 12, the second integer port code, followed by its text identifier at index 13.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodPtoDesemb", 
			"http://www.sii.cl/SiiDte", 
			"IsValidCodPtoDesemb", 
			null, 
			Conversions.ConversionType.PositiveInteger, 
			null,
			WhitespaceUtils.WhitespaceRule.Collapse, 
			"", "-1", "-1", "1", "", "", "", "-1")] 
		public BigInteger  CodPtoDesemb
		{
			get
			{
				if (m_IsValidCodPtoDesemb == false) throw new LtInvalidStateException("The Property CodPtoDesemb is not valid. Set CodPtoDesembValid = true");
				return (m_CodPtoDesemb);
			}
			set
			{
				CheckElementRestriction(12, value);
				m_IsValidCodPtoDesemb = true;                
                m_CodPtoDesemb = value;
			}
		}
		public bool  IsValidCodPtoDesemb
		{
			get
			{
				return(m_IsValidCodPtoDesemb);
			}
			set
			{
				if (value != m_IsValidCodPtoDesemb)
				{
					m_CodPtoDesemb = 0;
					m_IsValidCodPtoDesemb = value; 
				}
			}
		}
		/// <summary>
		/// Index 13; each of the two port identifiers can be present without its code, since
		/// nothing here links their flags.
		/// </summary>
		[ElementInfoSeqPrimOpt("IdAdicPtoDesemb", 
			"http://www.sii.cl/SiiDte", 
			"IsValidIdAdicPtoDesemb", 
			null, 
			Conversions.ConversionType.StringUtf8, 
			null,
			WhitespaceUtils.WhitespaceRule.Preserve, 
			"", "1", "20", "", "", "", "", "-1")] 
		public String  IdAdicPtoDesemb
		{
			get
			{
				if (m_IsValidIdAdicPtoDesemb == false) throw new LtInvalidStateException("The Property IdAdicPtoDesemb is not valid. Set IdAdicPtoDesembValid = true");
				return (m_IdAdicPtoDesemb);
			}
			set
			{
				CheckElementRestriction(13, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidIdAdicPtoDesemb = true;                
                m_IdAdicPtoDesemb = value;
			}
		}
		public bool  IsValidIdAdicPtoDesemb
		{
			get
			{
				return(m_IsValidIdAdicPtoDesemb);
			}
			set
			{
				if (value != m_IsValidIdAdicPtoDesemb)
				{
					m_IdAdicPtoDesemb = "";
					m_IsValidIdAdicPtoDesemb = value; 
				}
			}
		}
		/// <summary>
		/// Index 14, an integer weight whose unit code follows at index 15. The two flags are
		/// independent, so one can be set without the other.
		/// </summary>
		[ElementInfoSeqPrimOpt("Tara", 
			"http://www.sii.cl/SiiDte", 
			"IsValidTara", 
			null, 
			Conversions.ConversionType.PositiveInteger, 
			null,
			WhitespaceUtils.WhitespaceRule.Collapse, 
			"", "-1", "-1", "1", "", "", "", "-1")] 
		public BigInteger  Tara
		{
			get
			{
				if (m_IsValidTara == false) throw new LtInvalidStateException("The Property Tara is not valid. Set TaraValid = true");
				return (m_Tara);
			}
			set
			{
				CheckElementRestriction(14, value);
				m_IsValidTara = true;                
                m_Tara = value;
			}
		}
		public bool  IsValidTara
		{
			get
			{
				return(m_IsValidTara);
			}
			set
			{
				if (value != m_IsValidTara)
				{
					m_Tara = 0;
					m_IsValidTara = value; 
				}
			}
		}
		/// <summary>
		/// Index 15, an integer unit code for Tara with the usual reset to 0 when its flag changes.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodUnidMedTara", 
			"http://www.sii.cl/SiiDte", 
			"IsValidCodUnidMedTara", 
			null, 
			Conversions.ConversionType.PositiveInteger, 
			null,
			WhitespaceUtils.WhitespaceRule.Collapse, 
			"", "-1", "-1", "1", "", "", "", "-1")] 
		public BigInteger  CodUnidMedTara
		{
			get
			{
				if (m_IsValidCodUnidMedTara == false) throw new LtInvalidStateException("The Property CodUnidMedTara is not valid. Set CodUnidMedTaraValid = true");
				return (m_CodUnidMedTara);
			}
			set
			{
				CheckElementRestriction(15, value);
				m_IsValidCodUnidMedTara = true;                
                m_CodUnidMedTara = value;
			}
		}
		public bool  IsValidCodUnidMedTara
		{
			get
			{
				return(m_IsValidCodUnidMedTara);
			}
			set
			{
				if (value != m_IsValidCodUnidMedTara)
				{
					m_CodUnidMedTara = 0;
					m_IsValidCodUnidMedTara = value; 
				}
			}
		}
		/// <summary>
		/// Index 16, a decimal weight converted with IsoDecimal. Its unit code is a separate
		/// property at index 17.
		/// </summary>
		[ElementInfoSeqPrimOpt("PesoBruto", 
			"http://www.sii.cl/SiiDte", 
			"IsValidPesoBruto", 
			null, 
			Conversions.ConversionType.IsoDecimal, 
			null,
			WhitespaceUtils.WhitespaceRule.Collapse, 
			"", "-1", "-1", "", "", "", "", "-1")] 
		public decimal  PesoBruto
		{
			get
			{
				if (m_IsValidPesoBruto == false) throw new LtInvalidStateException("The Property PesoBruto is not valid. Set PesoBrutoValid = true");
				return (m_PesoBruto);
			}
			set
			{
				// Like every setter, this one raises the flag even when the value is 0, so 0 is a
				// present value here, unlike after Init.
				CheckElementRestriction(16, value);
				m_IsValidPesoBruto = true;                
                m_PesoBruto = value;
			}
		}
		public bool  IsValidPesoBruto
		{
			get
			{
				return(m_IsValidPesoBruto);
			}
			set
			{
				if (value != m_IsValidPesoBruto)
				{
					PesoBruto = 0;
					m_IsValidPesoBruto = value; 
				}
			}
		}
		/// <summary>
		/// Index 17, an integer unit code stored independently of PesoBruto.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodUnidPesoBruto", 
			"http://www.sii.cl/SiiDte", 
			"IsValidCodUnidPesoBruto", 
			null, 
			Conversions.ConversionType.PositiveInteger, 
			null,
			WhitespaceUtils.WhitespaceRule.Collapse, 
			"", "-1", "-1", "1", "", "", "", "-1")] 
		public BigInteger  CodUnidPesoBruto
		{
			get
			{
				if (m_IsValidCodUnidPesoBruto == false) throw new LtInvalidStateException("The Property CodUnidPesoBruto is not valid. Set CodUnidPesoBrutoValid = true");
				return (m_CodUnidPesoBruto);
			}
			set
			{
				CheckElementRestriction(17, value);
				m_IsValidCodUnidPesoBruto = true;                
                m_CodUnidPesoBruto = value;
			}
		}
		public bool  IsValidCodUnidPesoBruto
		{
			get
			{
				return(m_IsValidCodUnidPesoBruto);
			}
			set
			{
				if (value != m_IsValidCodUnidPesoBruto)
				{
					m_CodUnidPesoBruto = 0;
					m_IsValidCodUnidPesoBruto = value; 
				}
			}
		}
		/// <summary>
		/// Index 18, a decimal weight handled exactly like PesoBruto.
		/// </summary>
		[ElementInfoSeqPrimOpt("PesoNeto", 
			"http://www.sii.cl/SiiDte", 
			"IsValidPesoNeto", 
			null, 
			Conversions.ConversionType.IsoDecimal, 
			null,
			WhitespaceUtils.WhitespaceRule.Collapse, 
			"", "-1", "-1", "", "", "", "", "-1")] 
		public decimal  PesoNeto
		{
			get
			{
				if (m_IsValidPesoNeto == false) throw new LtInvalidStateException("The Property PesoNeto is not valid. Set PesoNetoValid = true");
				return (m_PesoNeto);
			}
			set
			{
				CheckElementRestriction(18, value);
				m_IsValidPesoNeto = true;                
                m_PesoNeto = value;
			}
		}
		public bool  IsValidPesoNeto
		{
			get
			{
				return(m_IsValidPesoNeto);
			}
			set
			{
				if (value != m_IsValidPesoNeto)
				{
					PesoNeto = 0;
					m_IsValidPesoNeto = value; 
				}
			}
		}
		/// <summary>
		/// Index 19, the unit code that goes with PesoNeto.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodUnidPesoNeto", 
			"http://www.sii.cl/SiiDte", 
			"IsValidCodUnidPesoNeto", 
			null, 
			Conversions.ConversionType.PositiveInteger, 
			null,
			WhitespaceUtils.WhitespaceRule.Collapse, 
			"", "-1", "-1", "1", "", "", "", "-1")] 
		public BigInteger  CodUnidPesoNeto
		{
			get
			{
				if (m_IsValidCodUnidPesoNeto == false) throw new LtInvalidStateException("The Property CodUnidPesoNeto is not valid. Set CodUnidPesoNetoValid = true");
				return (m_CodUnidPesoNeto);
			}
			set
			{
				CheckElementRestriction(19, value);
				m_IsValidCodUnidPesoNeto = true;                
                m_CodUnidPesoNeto = value;
			}
		}
		public bool  IsValidCodUnidPesoNeto
		{
			get
			{
				return(m_IsValidCodUnidPesoNeto);
			}
			set
			{
				if (value != m_IsValidCodUnidPesoNeto)
				{
					m_CodUnidPesoNeto = 0;
					m_IsValidCodUnidPesoNeto = value; 
				}
			}
		}
		/// <summary>
		/// Index 20, an integer count. Nothing in this class compares it with the number of items
		/// held anywhere else.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotItems", 
			"http://www.sii.cl/SiiDte", 
			"IsValidTotItems", 
			null, 
			Conversions.ConversionType.PositiveInteger, 
			null,
			WhitespaceUtils.WhitespaceRule.Collapse, 
			"", "-1", "-1", "1", "", "", "", "-1")] 
		public BigInteger  TotItems
		{
			get
			{
				if (m_IsValidTotItems == false) throw new LtInvalidStateException("The Property TotItems is not valid. Set TotItemsValid = true");
				return (m_TotItems);
			}
			set
			{
				CheckElementRestriction(20, value);
				m_IsValidTotItems = true;                
                m_TotItems = value;
			}
		}
		public bool  IsValidTotItems
		{
			get
			{
				return(m_IsValidTotItems);
			}
			set
			{
				if (value != m_IsValidTotItems)
				{
					m_TotItems = 0;
					m_IsValidTotItems = value; 
				}
			}
		}
		/// <summary>
		/// Index 21, an integer count. It is not derived from or checked against the TipoBultos
		/// collection below.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotBultos", 
			"http://www.sii.cl/SiiDte", 
			"IsValidTotBultos", 
			null, 
			Conversions.ConversionType.PositiveInteger, 
			null,
			WhitespaceUtils.WhitespaceRule.Collapse, 
			"", "-1", "-1", "1", "", "", "", "-1")] 
		public BigInteger  TotBultos
		{
			get
			{
				if (m_IsValidTotBultos == false) throw new LtInvalidStateException("The Property TotBultos is not valid. Set TotBultosValid = true");
				return (m_TotBultos);
			}
			set
			{
				CheckElementRestriction(21, value);
				m_IsValidTotBultos = true;                
                m_TotBultos = value;
			}
		}
		public bool  IsValidTotBultos
		{
			get
			{
				return(m_IsValidTotBultos);
			}
			set
			{
				if (value != m_IsValidTotBultos)
				{
					m_TotBultos = 0;
					m_IsValidTotBultos = value; 
				}
			}
		}
		/// <summary>
		/// Read-only: callers add or remove TipoBultosA items on the returned collection. Init
		/// creates the instance, and it is never replaced except by calling Init again.
		/// </summary>
		[ElementInfoSeqClsCol("TipoBultos", 
			"http://www.sii.cl/SiiDte",
			XmlObjectBase.XmlElementType.Element)] 
		public XmlObjectCollection<TipoBultosA>  TipoBultos
		{
			get
			{
				return(m_TipoBultos);
			}
		}
		/// <summary>
		/// Index 23. Index 22 is taken by no setter; it falls where the TipoBultos collection sits
		/// in the sequence. This is a decimal amount converted with IsoDecimal.
		/// </summary>
		[ElementInfoSeqPrimOpt("MntFlete", 
			"http://www.sii.cl/SiiDte", 
			"IsValidMntFlete", 
			null, 
			Conversions.ConversionType.IsoDecimal, 
			null,
			WhitespaceUtils.WhitespaceRule.Collapse, 
			"", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")] 
		public decimal  MntFlete
		{
			get
			{
				if (m_IsValidMntFlete == false) throw new LtInvalidStateException("The Property MntFlete is not valid. Set MntFleteValid = true");
				return (m_MntFlete);
			}
			set
			{
				// Skipping 22 here keeps every later index aligned with its position in the
				// sequence.
				CheckElementRestriction(23, value);
				m_IsValidMntFlete = true;                
                m_MntFlete = value;
			}
		}
		public bool  IsValidMntFlete
		{
			get
			{
				return(m_IsValidMntFlete);
			}
			set
			{
				if (value != m_IsValidMntFlete)
				{
					m_MntFlete = 0;
					m_IsValidMntFlete = value; 
				}
			}
		}
		/// <summary>
		/// Index 24, a decimal amount with the same conversion and facet pattern as MntFlete.
		/// </summary>
		[ElementInfoSeqPrimOpt("MntSeguro", 
			"http://www.sii.cl/SiiDte", 
			"IsValidMntSeguro", 
			null, 
			Conversions.ConversionType.IsoDecimal, 
			null,
			WhitespaceUtils.WhitespaceRule.Collapse, 
			"", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")] 
		public decimal  MntSeguro
		{
			get
			{
				if (m_IsValidMntSeguro == false) throw new LtInvalidStateException("The Property MntSeguro is not valid. Set MntSeguroValid = true");
				return (m_MntSeguro);
			}
			set
			{
				CheckElementRestriction(24, value);
				m_IsValidMntSeguro = true;                
                m_MntSeguro = value;
			}
		}
		public bool  IsValidMntSeguro
		{
			get
			{
				return(m_IsValidMntSeguro);
			}
			set
			{
				if (value != m_IsValidMntSeguro)
				{
					m_MntSeguro = 0;
					m_IsValidMntSeguro = value; 
				}
			}
		}
		/// <summary>
		/// Index 25, an integer country code with the usual flag handling.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodPaisRecep", 
			"http://www.sii.cl/SiiDte", 
			"IsValidCodPaisRecep", 
			null, 
			Conversions.ConversionType.PositiveInteger, 
			null,
			WhitespaceUtils.WhitespaceRule.Collapse, 
			"", "-1", "-1", "1", "", "", "", "-1")] 
		public BigInteger  CodPaisRecep
		{
			get
			{
				if (m_IsValidCodPaisRecep == false) throw new LtInvalidStateException("The Property CodPaisRecep is not valid. Set CodPaisRecepValid = true");
				return (m_CodPaisRecep);
			}
			set
			{
				CheckElementRestriction(25, value);
				m_IsValidCodPaisRecep = true;                
                m_CodPaisRecep = value;
			}
		}
		public bool  IsValidCodPaisRecep
		{
			get
			{
				return(m_IsValidCodPaisRecep);
			}
			set
			{
				if (value != m_IsValidCodPaisRecep)
				{
					m_CodPaisRecep = 0;
					m_IsValidCodPaisRecep = value; 
				}
			}
		}
		/// <summary>
		/// Index 26, the last element of the sequence.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodPaisDestin", 
			"http://www.sii.cl/SiiDte", 
			"IsValidCodPaisDestin", 
			null, 
			Conversions.ConversionType.PositiveInteger, 
			null,
			WhitespaceUtils.WhitespaceRule.Collapse, 
			"", "-1", "-1", "1", "", "", "", "-1")] 
		public BigInteger  CodPaisDestin
		{
			get
			{
				if (m_IsValidCodPaisDestin == false) throw new LtInvalidStateException("The Property CodPaisDestin is not valid. Set CodPaisDestinValid = true");
				return (m_CodPaisDestin);
			}
			set
			{
				CheckElementRestriction(26, value);
				m_IsValidCodPaisDestin = true;                
                m_CodPaisDestin = value;
			}
		}
		public bool  IsValidCodPaisDestin
		{
			get
			{
				return(m_IsValidCodPaisDestin);
			}
			set
			{
				if (value != m_IsValidCodPaisDestin)
				{
					// The reset writes 0 straight to the field, skipping the setter, and the final
					// flag assignment decides the state.
					m_CodPaisDestin = 0;
					m_IsValidCodPaisDestin = value; 
				}
			}
		}
		#endregion
		#region Methods
		/// <summary>
		/// Puts every value back to its default with its flag down, and replaces the package
		/// collection with a new empty one. Both constructors call it, and it discards any items
		/// added earlier.
		/// </summary>
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
			m_CodModVenta = 0;
			m_IsValidCodModVenta = false;
			m_CodClauVenta = 0;
			m_IsValidCodClauVenta = false;
			m_TotClauVenta = 0;
			m_IsValidTotClauVenta = false;
			m_CodViaTransp = 0;
			m_IsValidCodViaTransp = false;
			// String fields start as "" rather than null, so a Clone of a fresh object copies
			// empty strings.
			m_NombreTransp = "";
			m_IsValidNombreTransp = false;
			m_RUTCiaTransp = "";
			m_IsValidRUTCiaTransp = false;
			m_NomCiaTransp = "";
			m_IsValidNomCiaTransp = false;
			m_IdAdicTransp = "";
			m_IsValidIdAdicTransp = false;
			m_Booking = "";
			m_IsValidBooking = false;
			m_Operador = "";
			m_IsValidOperador = false;
			m_CodPtoEmbarque = 0;
			m_IsValidCodPtoEmbarque = false;
			m_IdAdicPtoEmb = "";
			m_IsValidIdAdicPtoEmb = false;
			m_CodPtoDesemb = 0;
			m_IsValidCodPtoDesemb = false;
			m_IdAdicPtoDesemb = "";
			m_IsValidIdAdicPtoDesemb = false;
			m_Tara = 0;
			m_IsValidTara = false;
			m_CodUnidMedTara = 0;
			m_IsValidCodUnidMedTara = false;
			m_PesoBruto = 0;
			m_IsValidPesoBruto = false;
			m_CodUnidPesoBruto = 0;
			m_IsValidCodUnidPesoBruto = false;
			m_PesoNeto = 0;
			m_IsValidPesoNeto = false;
			m_CodUnidPesoNeto = 0;
			m_IsValidCodUnidPesoNeto = false;
			m_TotItems = 0;
			m_IsValidTotItems = false;
			m_TotBultos = 0;
			m_IsValidTotBultos = false;
			// The collection is created with its own element name and namespace, matching the
			// ElementInfoSeqClsCol attribute on the TipoBultos property.
			m_TipoBultos = new XmlObjectCollection<TipoBultosA>("TipoBultos", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element,10, false);
			m_MntFlete = 0;
			m_IsValidMntFlete = false;
			m_MntSeguro = 0;
			m_IsValidMntSeguro = false;
			m_CodPaisRecep = 0;
			m_IsValidCodPaisRecep = false;
			m_CodPaisDestin = 0;
			m_IsValidCodPaisDestin = false;
		}
		/// <summary>
		/// Builds a copy by writing fields directly, so no restriction check runs. A copy of an
		/// object holding values that would now fail a check is still created.
		/// </summary>
		public override System.Object Clone()
		{
			// The new instance runs Init through its constructor, so its package collection starts
			// empty before items are added below.
			AduanaA  b = new  AduanaA(_elementName);
			// Each value is copied together with its flag, so a value that is absent in the source
			// stays absent in the copy.
			b.m_CodModVenta = m_CodModVenta;
			b.m_IsValidCodModVenta = m_IsValidCodModVenta;
			b.m_CodClauVenta = m_CodClauVenta;
			b.m_IsValidCodClauVenta = m_IsValidCodClauVenta;
			b.m_TotClauVenta = m_TotClauVenta;
			b.m_IsValidTotClauVenta = m_IsValidTotClauVenta;
			b.m_CodViaTransp = m_CodViaTransp;
			b.m_IsValidCodViaTransp = m_IsValidCodViaTransp;
			b.m_NombreTransp = m_NombreTransp;
			b.m_IsValidNombreTransp = m_IsValidNombreTransp;
			b.m_RUTCiaTransp = m_RUTCiaTransp;
			b.m_IsValidRUTCiaTransp = m_IsValidRUTCiaTransp;
			b.m_NomCiaTransp = m_NomCiaTransp;
			b.m_IsValidNomCiaTransp = m_IsValidNomCiaTransp;
			b.m_IdAdicTransp = m_IdAdicTransp;
			b.m_IsValidIdAdicTransp = m_IsValidIdAdicTransp;
			b.m_Booking = m_Booking;
			b.m_IsValidBooking = m_IsValidBooking;
			b.m_Operador = m_Operador;
			b.m_IsValidOperador = m_IsValidOperador;
			b.m_CodPtoEmbarque = m_CodPtoEmbarque;
			b.m_IsValidCodPtoEmbarque = m_IsValidCodPtoEmbarque;
			b.m_IdAdicPtoEmb = m_IdAdicPtoEmb;
			b.m_IsValidIdAdicPtoEmb = m_IsValidIdAdicPtoEmb;
			b.m_CodPtoDesemb = m_CodPtoDesemb;
			b.m_IsValidCodPtoDesemb = m_IsValidCodPtoDesemb;
			b.m_IdAdicPtoDesemb = m_IdAdicPtoDesemb;
			b.m_IsValidIdAdicPtoDesemb = m_IsValidIdAdicPtoDesemb;
			b.m_Tara = m_Tara;
			b.m_IsValidTara = m_IsValidTara;
			b.m_CodUnidMedTara = m_CodUnidMedTara;
			b.m_IsValidCodUnidMedTara = m_IsValidCodUnidMedTara;
			b.m_PesoBruto = m_PesoBruto;
			b.m_IsValidPesoBruto = m_IsValidPesoBruto;
			b.m_CodUnidPesoBruto = m_CodUnidPesoBruto;
			b.m_IsValidCodUnidPesoBruto = m_IsValidCodUnidPesoBruto;
			b.m_PesoNeto = m_PesoNeto;
			b.m_IsValidPesoNeto = m_IsValidPesoNeto;
			b.m_CodUnidPesoNeto = m_CodUnidPesoNeto;
			b.m_IsValidCodUnidPesoNeto = m_IsValidCodUnidPesoNeto;
			b.m_TotItems = m_TotItems;
			b.m_IsValidTotItems = m_IsValidTotItems;
			b.m_TotBultos = m_TotBultos;
			b.m_IsValidTotBultos = m_IsValidTotBultos;
			// Packages are copied with Clone rather than by adding the same references, so later
			// changes to an item in one object do not appear in the other.
			foreach(TipoBultosA TipoBultosX in m_TipoBultos)
				b.m_TipoBultos.Add((TipoBultosA)TipoBultosX.Clone());
			b.m_MntFlete = m_MntFlete;
			b.m_IsValidMntFlete = m_IsValidMntFlete;
			b.m_MntSeguro = m_MntSeguro;
			b.m_IsValidMntSeguro = m_IsValidMntSeguro;
			b.m_CodPaisRecep = m_CodPaisRecep;
			b.m_IsValidCodPaisRecep = m_IsValidCodPaisRecep;
			b.m_CodPaisDestin = m_CodPaisDestin;
			b.m_IsValidCodPaisDestin = m_IsValidCodPaisDestin;
			return(b);
		}
		#endregion
		#region Implementation
		/// <summary>
		/// Same URI as the XmlObjectInfo attribute and every element attribute in this class;
		/// changing one without the others would split the element across namespaces.
		/// </summary>
		protected override string TargetNamespace
		{
			get
			{
				return("http://www.sii.cl/SiiDte");
			}
		}

		/// <summary>
		/// Public counterpart of TargetNamespace, returning the same URI.
		/// </summary>
		public override string Namespace
		{
			get
			{
				return("http://www.sii.cl/SiiDte");
			}
		}

		/// <summary>
		/// Returns the object itself, since this class derives from XmlCommonBase and serves as its
		/// own base object for the runtime.
		/// </summary>
		public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
		{
			return this;
		}
		#endregion
	}
}
