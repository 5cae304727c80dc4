/*
 * Holds the optional values of one Aduana XML element as typed fields, each paired with a flag
 * that says whether the value is present. A setter runs the base-class restriction check for that
 * element's index, then marks the value present. A getter throws LtInvalidStateException while its
 * flag is false, so callers test the matching IsValid property before reading. Changing a flag
 * through its IsValid property resets the stored value to zero or an empty string. TipoBultos is a
 * child collection with no flag, and Clone copies it item by item. The class and property
 * attributes give the runtime the element names, namespace, conversion and whitespace rule for
 * reading and writing the XML.
 */
namespace DocumentoDTE.SiiDte {

	using System;
	using LiquidTechnologies.Runtime.Net20;
	using static LiquidTechnologies.Runtime.Net20.Conversions;
	using DocumentoDTE.EnvioDTE_v10Lib;
	
	/// <summary>
	/// Marks the class as the element named Aduana with a sequence of child elements. The namespace
	/// string here matches the one returned by TargetNamespace and Namespace, and the three should
	/// be changed together.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Aduana", "http://www.sii.cl/SiiDte", true, false, ConversionType.None, null, false)]		
	public class AduanaA : XmlCommonBase {
	
		/// <summary>
		/// Uses the fixed element name Aduana. Init then puts every value in its absent state and
		/// gives the object an empty TipoBultos collection.
		/// </summary>
		public AduanaA() {		
			_elementName = "Aduana";
			Init();
		}
		
		/// <summary>
		/// Lets the same content be written under another element name. Clone calls this overload
		/// so that a copy keeps a renamed element's name.
		/// </summary>
		public AduanaA(string elementName) {		
			_elementName = elementName;
			Init();
		}
		
		/// <summary>
		/// Returns every value field to 0 or "" and every flag to false. It also replaces the
		/// TipoBultos collection, so after this call the object reads as an element with no
		/// children set.
		/// </summary>
		protected override void Init() {
		
			Registration.iRegistrationIndicator = 0;
			
			m_CodModVenta = 0;
			m_IsValidCodModVenta = false;
			m_CodClauVenta = 0;
			m_IsValidCodClauVenta = false;
			m_TotClauVenta = 0;
			m_IsValidTotClauVenta = false;
			m_CodViaTransp = 0;
			m_IsValidCodViaTransp = false;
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
			// The collection is created here rather than at its declaration, so each Init call
			// swaps in a new empty collection. Code still holding the previous reference keeps the
			// old items, and those items are no longer part of this object.
			m_TipoBultos = new XmlObjectCollection<TipoBultosA>("TipoBultos", "http://www.sii.cl/SiiDte", 0, 10, false);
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
		/// Builds the copy by assigning fields directly instead of going through the setters. No
		/// restriction check runs, and each flag carries over exactly, including the reset 0 or ""
		/// of absent values.
		/// </summary>
		public override Object Clone() 
		{
            // Constructing through the name-taking overload runs Init on the copy. That gives it
            // its own empty TipoBultos collection before the items are added below.
            AduanaA result = new AduanaA(_elementName);
			
							
			result.m_CodModVenta = m_CodModVenta;
			result.m_IsValidCodModVenta = m_IsValidCodModVenta;
			
			result.m_CodClauVenta = m_CodClauVenta;
			result.m_IsValidCodClauVenta = m_IsValidCodClauVenta;
			
			result.m_TotClauVenta = m_TotClauVenta;
			result.m_IsValidTotClauVenta = m_IsValidTotClauVenta;
			
			result.m_CodViaTransp = m_CodViaTransp;
			result.m_IsValidCodViaTransp = m_IsValidCodViaTransp;
			
			result.m_NombreTransp = m_NombreTransp;
			result.m_IsValidNombreTransp = m_IsValidNombreTransp;
			
			result.m_RUTCiaTransp = m_RUTCiaTransp;
			result.m_IsValidRUTCiaTransp = m_IsValidRUTCiaTransp;
			
			result.m_NomCiaTransp = m_NomCiaTransp;
			result.m_IsValidNomCiaTransp = m_IsValidNomCiaTransp;
			
			result.m_IdAdicTransp = m_IdAdicTransp;
			result.m_IsValidIdAdicTransp = m_IsValidIdAdicTransp;
			
			result.m_Booking = m_Booking;
			result.m_IsValidBooking = m_IsValidBooking;
			
			result.m_Operador = m_Operador;
			result.m_IsValidOperador = m_IsValidOperador;
			
			result.m_CodPtoEmbarque = m_CodPtoEmbarque;
			result.m_IsValidCodPtoEmbarque = m_IsValidCodPtoEmbarque;
			
			result.m_IdAdicPtoEmb = m_IdAdicPtoEmb;
			result.m_IsValidIdAdicPtoEmb = m_IsValidIdAdicPtoEmb;
			
			result.m_CodPtoDesemb = m_CodPtoDesemb;
			result.m_IsValidCodPtoDesemb = m_IsValidCodPtoDesemb;
			
			result.m_IdAdicPtoDesemb = m_IdAdicPtoDesemb;
			result.m_IsValidIdAdicPtoDesemb = m_IsValidIdAdicPtoDesemb;
			
			result.m_Tara = m_Tara;
			result.m_IsValidTara = m_IsValidTara;
			
			result.m_CodUnidMedTara = m_CodUnidMedTara;
			result.m_IsValidCodUnidMedTara = m_IsValidCodUnidMedTara;
			
			result.m_PesoBruto = m_PesoBruto;
			result.m_IsValidPesoBruto = m_IsValidPesoBruto;
			
			result.m_CodUnidPesoBruto = m_CodUnidPesoBruto;
			result.m_IsValidCodUnidPesoBruto = m_IsValidCodUnidPesoBruto;
			
			result.m_PesoNeto = m_PesoNeto;
			result.m_IsValidPesoNeto = m_IsValidPesoNeto;
			
			result.m_CodUnidPesoNeto = m_CodUnidPesoNeto;
			result.m_IsValidCodUnidPesoNeto = m_IsValidCodUnidPesoNeto;
			
			result.m_TotItems = m_TotItems;
			result.m_IsValidTotItems = m_IsValidTotItems;
			
			result.m_TotBultos = m_TotBultos;
			result.m_IsValidTotBultos = m_IsValidTotBultos;
			
			// Each child is cloned before it is added, so the copy and the source do not share
			// TipoBultosA objects and editing one leaves the other unchanged. Items go in foreach
			// order, which keeps the source's order. The items are added through the public getter
			// because that getter returns the copy's own collection.
			foreach (TipoBultosA e in m_TipoBultos)
            {
                result.TipoBultos.Add((TipoBultosA)e.Clone());
			}
			
			result.m_MntFlete = m_MntFlete;
			result.m_IsValidMntFlete = m_IsValidMntFlete;
			
			result.m_MntSeguro = m_MntSeguro;
			result.m_IsValidMntSeguro = m_IsValidMntSeguro;
			
			result.m_CodPaisRecep = m_CodPaisRecep;
			result.m_IsValidCodPaisRecep = m_IsValidCodPaisRecep;
			
			result.m_CodPaisDestin = m_CodPaisDestin;
			result.m_IsValidCodPaisDestin = m_IsValidCodPaisDestin;
			
			return result;
		}
		
		/// <summary>
		/// Reports the namespace the element belongs to. It returns the same text as the public
		/// Namespace property.
		/// </summary>
		protected override string TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		/// <summary>
		/// Each value field below sits next to its flag. A value only means something while its
		/// flag is true. While the flag is false, Init and the IsValid setters keep the value at 0
		/// for numbers or "" for strings.
		/// </summary>
		protected bool m_IsValidCodModVenta;				
		protected BigInteger m_CodModVenta;				
		protected bool m_IsValidCodClauVenta;				
		protected BigInteger m_CodClauVenta;				
		protected bool m_IsValidTotClauVenta;				
		protected decimal m_TotClauVenta;				
		protected bool m_IsValidCodViaTransp;				
		protected BigInteger m_CodViaTransp;				
		protected bool m_IsValidNombreTransp;				
		protected string m_NombreTransp;				
		protected bool m_IsValidRUTCiaTransp;				
		protected string m_RUTCiaTransp;				
		protected bool m_IsValidNomCiaTransp;				
		protected string m_NomCiaTransp;				
		protected bool m_IsValidIdAdicTransp;				
		protected string m_IdAdicTransp;				
		protected bool m_IsValidBooking;				
		protected string m_Booking;				
		protected bool m_IsValidOperador;				
		protected string m_Operador;				
		protected bool m_IsValidCodPtoEmbarque;				
		protected BigInteger m_CodPtoEmbarque;				
		protected bool m_IsValidIdAdicPtoEmb;				
		protected string m_IdAdicPtoEmb;				
		protected bool m_IsValidCodPtoDesemb;				
		protected BigInteger m_CodPtoDesemb;				
		protected bool m_IsValidIdAdicPtoDesemb;				
		protected string m_IdAdicPtoDesemb;				
		protected bool m_IsValidTara;				
		protected BigInteger m_Tara;				
		protected bool m_IsValidCodUnidMedTara;				
		protected BigInteger m_CodUnidMedTara;				
		protected bool m_IsValidPesoBruto;				
		protected decimal m_PesoBruto;				
		protected bool m_IsValidCodUnidPesoBruto;				
		protected BigInteger m_CodUnidPesoBruto;				
		protected bool m_IsValidPesoNeto;				
		protected decimal m_PesoNeto;				
		protected bool m_IsValidCodUnidPesoNeto;				
		protected BigInteger m_CodUnidPesoNeto;				
		protected bool m_IsValidTotItems;				
		protected BigInteger m_TotItems;				
		protected bool m_IsValidTotBultos;				
		protected BigInteger m_TotBultos;				
		/// <summary>
		/// This member has no flag because a collection marks presence by its item count. An empty
		/// collection means no TipoBultos elements.
		/// </summary>
		protected XmlObjectCollection<TipoBultosA> m_TipoBultos;				
		protected bool m_IsValidMntFlete;				
		protected decimal m_MntFlete;				
		protected bool m_IsValidMntSeguro;				
		protected decimal m_MntSeguro;				
		protected bool m_IsValidCodPaisRecep;				
		protected BigInteger m_CodPaisRecep;				
		protected bool m_IsValidCodPaisDestin;				
		protected BigInteger m_CodPaisDestin;
		
		
		/// <summary>
		/// Optional integer element. Its attribute names IsValidCodModVenta as the presence flag
		/// and asks for whitespace to be collapsed when the value is read.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodModVenta", "http://www.sii.cl/SiiDte", "IsValidCodModVenta", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]		
		public BigInteger CodModVenta {
		
			// Throws instead of returning the stored 0, so an absent element cannot be mistaken
			// for a real zero.
			get {
				if (!m_IsValidCodModVenta) {
					String message = "The Property CodModVenta is not valid. Set CodModVentaValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_CodModVenta;
			}
			set {
				// The check runs before the flag and field are written. If it throws, both keep
				// their previous state. The index passed (0 here) selects this element's
				// restriction. The setters use 0 through 26 in property order, and 22, the slot
				// where TipoBultos sits between TotBultos and MntFlete, is passed by no setter.
				CheckElementRestriction(0, value);
				m_IsValidCodModVenta = true;
				m_CodModVenta = value;
			}
		}
		
		/// <summary>
		/// The setter acts only when the flag actually changes. Setting it to true on an absent
		/// value makes the element present with value 0, and no restriction check runs. Setting it
		/// to false discards the value. Repeating the current flag value does nothing, so a present
		/// value survives IsValidCodModVenta = true.
		/// </summary>
		public bool IsValidCodModVenta {
		
			get {
				return m_IsValidCodModVenta;
			}
			set {							
				// The value is reset before the new flag is stored, so switching presence either
				// way leaves the field at 0. For example, a CodModVenta of 5 turned off and back
				// on reads 0.
				if (value != m_IsValidCodModVenta) {
					m_CodModVenta = 0;
					m_IsValidCodModVenta = value;
				}
			}
		}
		
		[ElementInfoSeqPrimOpt("CodClauVenta", "http://www.sii.cl/SiiDte", "IsValidCodClauVenta", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]		
		public BigInteger CodClauVenta {
		
			// Same guarded read as CodModVenta, with restriction index 1 in the setter below.
			get {
				if (!m_IsValidCodClauVenta) {
					String message = "The Property CodClauVenta is not valid. Set CodClauVentaValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_CodClauVenta;
			}
			set {
				CheckElementRestriction(1, value);
				m_IsValidCodClauVenta = true;
				m_CodClauVenta = value;
			}
		}
		
		public bool IsValidCodClauVenta {
		
			get {
				return m_IsValidCodClauVenta;
			}
			set {							
				if (value != m_IsValidCodClauVenta) {
					m_CodClauVenta = 0;
					m_IsValidCodClauVenta = value;
				}
			}
		}
		
		/// <summary>
		/// Decimal element rather than integer, with collapsed whitespace. Its attribute carries
		/// the two decimal bounds given for this element. Reset values are the decimal 0.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotClauVenta", "http://www.sii.cl/SiiDte", "IsValidTotClauVenta", null, ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]		
		public decimal TotClauVenta {
		
			get {
				if (!m_IsValidTotClauVenta) {
					String message = "The Property TotClauVenta is not valid. Set TotClauVentaValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_TotClauVenta;
			}
			// The decimal value goes to the check unchanged. The class does no rounding or scaling
			// before storing it.
			set {
				CheckElementRestriction(2, value);
				m_IsValidTotClauVenta = true;
				m_TotClauVenta = value;
			}
		}
		
		public bool IsValidTotClauVenta {
		
			get {
				return m_IsValidTotClauVenta;
			}
			set {							
				if (value != m_IsValidTotClauVenta) {
					m_TotClauVenta = 0;
					m_IsValidTotClauVenta = value;
				}
			}
		}
		
		/// <summary>
		/// Integer element at restriction index 3. It follows the same flag and reset rules as
		/// CodModVenta.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodViaTransp", "http://www.sii.cl/SiiDte", "IsValidCodViaTransp", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]		
		public BigInteger CodViaTransp {
		
			get {
				if (!m_IsValidCodViaTransp) {
					String message = "The Property CodViaTransp is not valid. Set CodViaTranspValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_CodViaTransp;
			}
			set {
				CheckElementRestriction(3, value);
				m_IsValidCodViaTransp = true;
				m_CodViaTransp = value;
			}
		}
		
		public bool IsValidCodViaTransp {
		
			get {
				return m_IsValidCodViaTransp;
			}
			set {							
				if (value != m_IsValidCodViaTransp) {
					m_CodViaTransp = 0;
					m_IsValidCodViaTransp = value;
				}
			}
		}
		
		/// <summary>
		/// String element under the Preserve whitespace rule. Reading it while absent throws, just
		/// as the numeric properties do.
		/// </summary>
		[ElementInfoSeqPrimOpt("NombreTransp", "http://www.sii.cl/SiiDte", "IsValidNombreTransp", null, ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "40", "", "", "", "", "-1")]		
		public string NombreTransp {
		
			get {
				if (!m_IsValidNombreTransp) {
					String message = "The Property NombreTransp is not valid. Set NombreTranspValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_NombreTransp;
			}
			// The restriction check sees the raw value. WhitespaceUtils.Preserve is applied
			// afterwards, so the stored text is the preserved form of what the caller passed.
			set {
				CheckElementRestriction(4, value);
				value =WhitespaceUtils.Preserve(value);
				m_IsValidNombreTransp = true;
				m_NombreTransp = value;
			}
		}
		
		public bool IsValidNombreTransp {
		
			get {
				return m_IsValidNombreTransp;
			}
			// Resets through the NombreTransp property, not the field. The empty string therefore
			// passes through the restriction check, and that setter marks the flag true. The
			// assignment that follows then overwrites the flag with the requested value, so
			// turning it off still ends absent.
			set {							
				if (value != m_IsValidNombreTransp) {
					NombreTransp = "";
					m_IsValidNombreTransp = value;
				}
			}
		}
		
		/// <summary>
		/// The attribute's pattern accepts one or more digits, a hyphen, and then a single digit or
		/// the letter K. The setter at index 5 applies that restriction before the value is
		/// preserved and stored.
		/// </summary>
		[ElementInfoSeqPrimOpt("RUTCiaTransp", "http://www.sii.cl/SiiDte", "IsValidRUTCiaTransp", null, ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]		
		public string RUTCiaTransp {
		
			get {
				if (!m_IsValidRUTCiaTransp) {
					String message = "The Property RUTCiaTransp is not valid. Set RUTCiaTranspValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_RUTCiaTransp;
			}
			set {
				CheckElementRestriction(5, value);
				value =WhitespaceUtils.Preserve(value);
				m_IsValidRUTCiaTransp = true;
				m_RUTCiaTransp = value;
			}
		}
		
		public bool IsValidRUTCiaTransp {
		
			get {
				return m_IsValidRUTCiaTransp;
			}
			// Unlike NombreTransp, this reset writes the field directly, so "" never goes through
			// the restriction check.
			set {							
				if (value != m_IsValidRUTCiaTransp) {
					m_RUTCiaTransp = "";
					m_IsValidRUTCiaTransp = value;
				}
			}
		}
		
		/// <summary>
		/// Second free-text name element. It is shaped like NombreTransp, including its reset
		/// through the property setter below.
		/// </summary>
		[ElementInfoSeqPrimOpt("NomCiaTransp", "http://www.sii.cl/SiiDte", "IsValidNomCiaTransp", null, ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "40", "", "", "", "", "-1")]		
		public string NomCiaTransp {
		
			get {
				if (!m_IsValidNomCiaTransp) {
					String message = "The Property NomCiaTransp is not valid. Set NomCiaTranspValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_NomCiaTransp;
			}
			set {
				CheckElementRestriction(6, value);
				value =WhitespaceUtils.Preserve(value);
				m_IsValidNomCiaTransp = true;
				m_NomCiaTransp = value;
			}
		}
		
		public bool IsValidNomCiaTransp {
		
			get {
				return m_IsValidNomCiaTransp;
			}
			set {							
				// Going through the NomCiaTransp setter means the reset runs restriction index 6
				// on "" before the flag is overwritten by the requested value.
				if (value != m_IsValidNomCiaTransp) {
					NomCiaTransp = "";
					m_IsValidNomCiaTransp = value;
				}
			}
		}
		
		/// <summary>
		/// IdAdicTransp, Booking, Operador, IdAdicPtoEmb and IdAdicPtoDesemb share one shape: a
		/// preserved string with a direct field reset. They differ only in name and in restriction
		/// index (7, 8, 9, 11 and 13).
		/// </summary>
		[ElementInfoSeqPrimOpt("IdAdicTransp", "http://www.sii.cl/SiiDte", "IsValidIdAdicTransp", null, ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "20", "", "", "", "", "-1")]		
		public string IdAdicTransp {
		
			get {
				if (!m_IsValidIdAdicTransp) {
					String message = "The Property IdAdicTransp is not valid. Set IdAdicTranspValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_IdAdicTransp;
			}
			set {
				CheckElementRestriction(7, value);
				value =WhitespaceUtils.Preserve(value);
				m_IsValidIdAdicTransp = true;
				m_IdAdicTransp = value;
			}
		}
		
		public bool IsValidIdAdicTransp {
		
			get {
				return m_IsValidIdAdicTransp;
			}
			set {							
				if (value != m_IsValidIdAdicTransp) {
					m_IdAdicTransp = "";
					m_IsValidIdAdicTransp = value;
				}
			}
		}
		
		/// <summary>
		/// Optional string. Its restriction index is 8 and its reset writes "" straight to the
		/// field.
		/// </summary>
		[ElementInfoSeqPrimOpt("Booking", "http://www.sii.cl/SiiDte", "IsValidBooking", null, ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "20", "", "", "", "", "-1")]		
		public string Booking {
		
			get {
				if (!m_IsValidBooking) {
					String message = "The Property Booking is not valid. Set BookingValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_Booking;
			}
			set {
				CheckElementRestriction(8, value);
				value =WhitespaceUtils.Preserve(value);
				m_IsValidBooking = true;
				m_Booking = value;
			}
		}
		
		public bool IsValidBooking {
		
			get {
				return m_IsValidBooking;
			}
			set {							
				if (value != m_IsValidBooking) {
					m_Booking = "";
					m_IsValidBooking = value;
				}
			}
		}
		
		/// <summary>
		/// Optional string at restriction index 9. It is reset the same way as Booking.
		/// </summary>
		[ElementInfoSeqPrimOpt("Operador", "http://www.sii.cl/SiiDte", "IsValidOperador", null, ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "20", "", "", "", "", "-1")]		
		public string Operador {
		
			get {
				if (!m_IsValidOperador) {
					String message = "The Property Operador is not valid. Set OperadorValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_Operador;
			}
			set {
				CheckElementRestriction(9, value);
				value =WhitespaceUtils.Preserve(value);
				m_IsValidOperador = true;
				m_Operador = value;
			}
		}
		
		public bool IsValidOperador {
		
			get {
				return m_IsValidOperador;
			}
			set {							
				if (value != m_IsValidOperador) {
					m_Operador = "";
					m_IsValidOperador = value;
				}
			}
		}
		
		/// <summary>
		/// Integer element at restriction index 10. Reset and presence work as for CodModVenta.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodPtoEmbarque", "http://www.sii.cl/SiiDte", "IsValidCodPtoEmbarque", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]		
		public BigInteger CodPtoEmbarque {
		
			get {
				if (!m_IsValidCodPtoEmbarque) {
					String message = "The Property CodPtoEmbarque is not valid. Set CodPtoEmbarqueValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_CodPtoEmbarque;
			}
			set {
				CheckElementRestriction(10, value);
				m_IsValidCodPtoEmbarque = true;
				m_CodPtoEmbarque = value;
			}
		}
		
		public bool IsValidCodPtoEmbarque {
		
			get {
				return m_IsValidCodPtoEmbarque;
			}
			set {							
				if (value != m_IsValidCodPtoEmbarque) {
					m_CodPtoEmbarque = 0;
					m_IsValidCodPtoEmbarque = value;
				}
			}
		}
		
		/// <summary>
		/// Preserved string at index 11. It sits between the two integer codes in element order.
		/// </summary>
		[ElementInfoSeqPrimOpt("IdAdicPtoEmb", "http://www.sii.cl/SiiDte", "IsValidIdAdicPtoEmb", null, ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "20", "", "", "", "", "-1")]		
		public string IdAdicPtoEmb {
		
			get {
				if (!m_IsValidIdAdicPtoEmb) {
					String message = "The Property IdAdicPtoEmb is not valid. Set IdAdicPtoEmbValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_IdAdicPtoEmb;
			}
			set {
				CheckElementRestriction(11, value);
				value =WhitespaceUtils.Preserve(value);
				m_IsValidIdAdicPtoEmb = true;
				m_IdAdicPtoEmb = value;
			}
		}
		
		public bool IsValidIdAdicPtoEmb {
		
			get {
				return m_IsValidIdAdicPtoEmb;
			}
			set {							
				if (value != m_IsValidIdAdicPtoEmb) {
					m_IdAdicPtoEmb = "";
					m_IsValidIdAdicPtoEmb = value;
				}
			}
		}
		
		/// <summary>
		/// Integer element at index 12. Turning its flag on or off leaves the value at 0.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodPtoDesemb", "http://www.sii.cl/SiiDte", "IsValidCodPtoDesemb", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]		
		public BigInteger CodPtoDesemb {
		
			get {
				if (!m_IsValidCodPtoDesemb) {
					String message = "The Property CodPtoDesemb is not valid. Set CodPtoDesembValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_CodPtoDesemb;
			}
			set {
				CheckElementRestriction(12, value);
				m_IsValidCodPtoDesemb = true;
				m_CodPtoDesemb = value;
			}
		}
		
		public bool IsValidCodPtoDesemb {
		
			get {
				return m_IsValidCodPtoDesemb;
			}
			set {							
				if (value != m_IsValidCodPtoDesemb) {
					m_CodPtoDesemb = 0;
					m_IsValidCodPtoDesemb = value;
				}
			}
		}
		
		/// <summary>
		/// Preserved string at index 13, with a direct field reset.
		/// </summary>
		[ElementInfoSeqPrimOpt("IdAdicPtoDesemb", "http://www.sii.cl/SiiDte", "IsValidIdAdicPtoDesemb", null, ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "20", "", "", "", "", "-1")]		
		public string IdAdicPtoDesemb {
		
			get {
				if (!m_IsValidIdAdicPtoDesemb) {
					String message = "The Property IdAdicPtoDesemb is not valid. Set IdAdicPtoDesembValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_IdAdicPtoDesemb;
			}
			set {
				CheckElementRestriction(13, value);
				value =WhitespaceUtils.Preserve(value);
				m_IsValidIdAdicPtoDesemb = true;
				m_IdAdicPtoDesemb = value;
			}
		}
		
		public bool IsValidIdAdicPtoDesemb {
		
			get {
				return m_IsValidIdAdicPtoDesemb;
			}
			set {							
				if (value != m_IsValidIdAdicPtoDesemb) {
					m_IdAdicPtoDesemb = "";
					m_IsValidIdAdicPtoDesemb = value;
				}
			}
		}
		
		/// <summary>
		/// Stored as an integer type, whereas PesoBruto and PesoNeto below are decimals. Fractional
		/// values cannot be held here.
		/// </summary>
		[ElementInfoSeqPrimOpt("Tara", "http://www.sii.cl/SiiDte", "IsValidTara", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]		
		public BigInteger Tara {
		
			get {
				if (!m_IsValidTara) {
					String message = "The Property Tara is not valid. Set TaraValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_Tara;
			}
			set {
				CheckElementRestriction(14, value);
				m_IsValidTara = true;
				m_Tara = value;
			}
		}
		
		public bool IsValidTara {
		
			get {
				return m_IsValidTara;
			}
			set {							
				if (value != m_IsValidTara) {
					m_Tara = 0;
					m_IsValidTara = value;
				}
			}
		}
		
		/// <summary>
		/// Integer element at index 15. Its flag and value follow the CodModVenta rules.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodUnidMedTara", "http://www.sii.cl/SiiDte", "IsValidCodUnidMedTara", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]		
		public BigInteger CodUnidMedTara {
		
			get {
				if (!m_IsValidCodUnidMedTara) {
					String message = "The Property CodUnidMedTara is not valid. Set CodUnidMedTaraValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_CodUnidMedTara;
			}
			set {
				CheckElementRestriction(15, value);
				m_IsValidCodUnidMedTara = true;
				m_CodUnidMedTara = value;
			}
		}
		
		public bool IsValidCodUnidMedTara {
		
			get {
				return m_IsValidCodUnidMedTara;
			}
			set {							
				if (value != m_IsValidCodUnidMedTara) {
					m_CodUnidMedTara = 0;
					m_IsValidCodUnidMedTara = value;
				}
			}
		}
		
		/// <summary>
		/// Decimal element at index 16. Its attribute gives no bounds text, unlike TotClauVenta,
		/// MntFlete and MntSeguro.
		/// </summary>
		[ElementInfoSeqPrimOpt("PesoBruto", "http://www.sii.cl/SiiDte", "IsValidPesoBruto", null, ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]		
		public decimal PesoBruto {
		
			get {
				if (!m_IsValidPesoBruto) {
					String message = "The Property PesoBruto is not valid. Set PesoBrutoValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_PesoBruto;
			}
			set {
				CheckElementRestriction(16, value);
				m_IsValidPesoBruto = true;
				m_PesoBruto = value;
			}
		}
		
		public bool IsValidPesoBruto {
		
			get {
				return m_IsValidPesoBruto;
			}
			set {							
				// The reset goes through the PesoBruto setter. The decimal 0 therefore passes
				// restriction index 16 and sets the flag true, and the requested flag value is
				// stored right after.
				if (value != m_IsValidPesoBruto) {
					PesoBruto = 0;
					m_IsValidPesoBruto = value;
				}
			}
		}
		
		/// <summary>
		/// Integer element at index 17, reset directly to 0.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodUnidPesoBruto", "http://www.sii.cl/SiiDte", "IsValidCodUnidPesoBruto", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]		
		public BigInteger CodUnidPesoBruto {
		
			get {
				if (!m_IsValidCodUnidPesoBruto) {
					String message = "The Property CodUnidPesoBruto is not valid. Set CodUnidPesoBrutoValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_CodUnidPesoBruto;
			}
			set {
				CheckElementRestriction(17, value);
				m_IsValidCodUnidPesoBruto = true;
				m_CodUnidPesoBruto = value;
			}
		}
		
		public bool IsValidCodUnidPesoBruto {
		
			get {
				return m_IsValidCodUnidPesoBruto;
			}
			set {							
				if (value != m_IsValidCodUnidPesoBruto) {
					m_CodUnidPesoBruto = 0;
					m_IsValidCodUnidPesoBruto = value;
				}
			}
		}
		
		/// <summary>
		/// Decimal element at index 18, shaped like PesoBruto.
		/// </summary>
		[ElementInfoSeqPrimOpt("PesoNeto", "http://www.sii.cl/SiiDte", "IsValidPesoNeto", null, ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]		
		public decimal PesoNeto {
		
			get {
				if (!m_IsValidPesoNeto) {
					String message = "The Property PesoNeto is not valid. Set PesoNetoValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_PesoNeto;
			}
			set {
				CheckElementRestriction(18, value);
				m_IsValidPesoNeto = true;
				m_PesoNeto = value;
			}
		}
		
		public bool IsValidPesoNeto {
		
			get {
				return m_IsValidPesoNeto;
			}
			set {							
				// As with PesoBruto, resetting through the property runs the restriction check on
				// 0 before the final flag value is stored.
				if (value != m_IsValidPesoNeto) {
					PesoNeto = 0;
					m_IsValidPesoNeto = value;
				}
			}
		}
		
		/// <summary>
		/// Integer element at index 19.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodUnidPesoNeto", "http://www.sii.cl/SiiDte", "IsValidCodUnidPesoNeto", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]		
		public BigInteger CodUnidPesoNeto {
		
			get {
				if (!m_IsValidCodUnidPesoNeto) {
					String message = "The Property CodUnidPesoNeto is not valid. Set CodUnidPesoNetoValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_CodUnidPesoNeto;
			}
			set {
				CheckElementRestriction(19, value);
				m_IsValidCodUnidPesoNeto = true;
				m_CodUnidPesoNeto = value;
			}
		}
		
		public bool IsValidCodUnidPesoNeto {
		
			get {
				return m_IsValidCodUnidPesoNeto;
			}
			set {							
				if (value != m_IsValidCodUnidPesoNeto) {
					m_CodUnidPesoNeto = 0;
					m_IsValidCodUnidPesoNeto = value;
				}
			}
		}
		
		/// <summary>
		/// Integer element at index 20. It is a stored value that the class does not compute from
		/// any other member.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotItems", "http://www.sii.cl/SiiDte", "IsValidTotItems", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]		
		public BigInteger TotItems {
		
			get {
				if (!m_IsValidTotItems) {
					String message = "The Property TotItems is not valid. Set TotItemsValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_TotItems;
			}
			set {
				CheckElementRestriction(20, value);
				m_IsValidTotItems = true;
				m_TotItems = value;
			}
		}
		
		public bool IsValidTotItems {
		
			get {
				return m_IsValidTotItems;
			}
			set {							
				if (value != m_IsValidTotItems) {
					m_TotItems = 0;
					m_IsValidTotItems = value;
				}
			}
		}
		
		/// <summary>
		/// Integer element at index 21. Nothing in this class ties it to the number of items in
		/// TipoBultos, so the two can disagree.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotBultos", "http://www.sii.cl/SiiDte", "IsValidTotBultos", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]		
		public BigInteger TotBultos {
		
			get {
				if (!m_IsValidTotBultos) {
					String message = "The Property TotBultos is not valid. Set TotBultosValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_TotBultos;
			}
			set {
				CheckElementRestriction(21, value);
				m_IsValidTotBultos = true;
				m_TotBultos = value;
			}
		}
		
		public bool IsValidTotBultos {
		
			get {
				return m_IsValidTotBultos;
			}
			set {							
				if (value != m_IsValidTotBultos) {
					m_TotBultos = 0;
					m_IsValidTotBultos = value;
				}
			}
		}
		
		/// <summary>
		/// Get-only, so callers add and remove TipoBultosA items on the returned collection rather
		/// than replacing it. Init and Clone are the only places that set the field.
		/// </summary>
		[ElementInfoSeqClsCol("TipoBultos", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]		
		public XmlObjectCollection<TipoBultosA> TipoBultos {
		
			get {
				return m_TipoBultos;
			}
		}
		
		/// <summary>
		/// Decimal element at index 23, after the TipoBultos slot. Its attribute carries the two
		/// decimal bounds given for this element.
		/// </summary>
		[ElementInfoSeqPrimOpt("MntFlete", "http://www.sii.cl/SiiDte", "IsValidMntFlete", null, ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]		
		public decimal MntFlete {
		
			get {
				if (!m_IsValidMntFlete) {
					String message = "The Property MntFlete is not valid. Set MntFleteValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_MntFlete;
			}
			// Stores the value only after the restriction check passes. A failed check leaves an
			// earlier MntFlete and its flag untouched.
			set {
				CheckElementRestriction(23, value);
				m_IsValidMntFlete = true;
				m_MntFlete = value;
			}
		}
		
		public bool IsValidMntFlete {
		
			get {
				return m_IsValidMntFlete;
			}
			set {							
				if (value != m_IsValidMntFlete) {
					m_MntFlete = 0;
					m_IsValidMntFlete = value;
				}
			}
		}
		
		/// <summary>
		/// Decimal element at index 24, with the same bound text and flag rules as MntFlete.
		/// </summary>
		[ElementInfoSeqPrimOpt("MntSeguro", "http://www.sii.cl/SiiDte", "IsValidMntSeguro", null, ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]		
		public decimal MntSeguro {
		
			get {
				if (!m_IsValidMntSeguro) {
					String message = "The Property MntSeguro is not valid. Set MntSeguroValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_MntSeguro;
			}
			set {
				CheckElementRestriction(24, value);
				m_IsValidMntSeguro = true;
				m_MntSeguro = value;
			}
		}
		
		public bool IsValidMntSeguro {
		
			get {
				return m_IsValidMntSeguro;
			}
			set {							
				if (value != m_IsValidMntSeguro) {
					m_MntSeguro = 0;
					m_IsValidMntSeguro = value;
				}
			}
		}
		
		/// <summary>
		/// Integer element at index 25. Absent reads throw LtInvalidStateException like every other
		/// guarded property.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodPaisRecep", "http://www.sii.cl/SiiDte", "IsValidCodPaisRecep", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]		
		public BigInteger CodPaisRecep {
		
			get {
				if (!m_IsValidCodPaisRecep) {
					String message = "The Property CodPaisRecep is not valid. Set CodPaisRecepValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_CodPaisRecep;
			}
			set {
				CheckElementRestriction(25, value);
				m_IsValidCodPaisRecep = true;
				m_CodPaisRecep = value;
			}
		}
		
		public bool IsValidCodPaisRecep {
		
			get {
				return m_IsValidCodPaisRecep;
			}
			set {							
				if (value != m_IsValidCodPaisRecep) {
					m_CodPaisRecep = 0;
					m_IsValidCodPaisRecep = value;
				}
			}
		}
		
		/// <summary>
		/// Integer element at index 26, the last restricted element in the sequence.
		/// </summary>
		[ElementInfoSeqPrimOpt("CodPaisDestin", "http://www.sii.cl/SiiDte", "IsValidCodPaisDestin", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]		
		public BigInteger CodPaisDestin {
		
			get {
				if (!m_IsValidCodPaisDestin) {
					String message = "The Property CodPaisDestin is not valid. Set CodPaisDestinValid = true";
					throw new LtInvalidStateException(message);
				}
				return m_CodPaisDestin;
			}
			set {
				CheckElementRestriction(26, value);
				m_IsValidCodPaisDestin = true;
				m_CodPaisDestin = value;
			}
		}
		
		public bool IsValidCodPaisDestin {
		
			get {
				return m_IsValidCodPaisDestin;
			}
			set {							
				if (value != m_IsValidCodPaisDestin) {
					m_CodPaisDestin = 0;
					m_IsValidCodPaisDestin = value;
				}
			}
		}
		
		/// <summary>
		/// Public counterpart of TargetNamespace, returning the same namespace text.
		/// </summary>
		public override string Namespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}

        /// <summary>
        /// Returns the object itself, since the class already derives from the runtime's base type
        /// and needs no wrapper.
        /// </summary>
        public override XmlObjectBase GetBase()
        {
            return this;
        }
	}
	
}
