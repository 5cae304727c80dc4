/*
 * Holds a document's issuer block as an XML-bound object: three mandatory strings, two repeating
 * value lists, and a run of optional values each paired with a validity flag. Mandatory setters
 * apply whitespace handling and then a positional restriction check before storing. Optional
 * setters check, store and raise their flag, and their getters throw until that flag is set.
 * Clearing or raising a flag through its IsValid property first resets the value to empty or zero
 * through the value setter (CdgSIISucur and IdAdicEmisor write the field directly). Init sets up
 * the empty state that both constructors and Clone start from, and the attributes on each property
 * declare its element name, namespace, conversion and restriction values.
 */
#pragma warning disable 0108
using System;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;

namespace DocumentoDTE.SiiDte {
	/// <summary>
	/// Binds the type to the element name Emisor in the SiiDte namespace rather than to its class
	/// name; the default constructor uses the same name.
	/// </summary>
	[LiquidTechnologies.Runtime.Net20.XmlObjectInfo(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.None, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, "Emisor", "http://www.sii.cl/SiiDte", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null, false)]
	public class EmisorB : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {
		/// <summary>
		/// The three mandatory strings have no validity flag, so an empty string is their unset
		/// state.
		/// </summary>
		protected string	m_RUTEmisor;
		protected string	m_RznSoc;
		protected string	m_GiroEmis;
		/// <summary>
		/// The collection object is created once in Init and exposed only through a get-only
		/// property, so callers change its items rather than replacing it.
		/// </summary>
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlSimpleTypeCollection<String> m_Telefono;
		/// <summary>
		/// From here on, each optional value is declared after a flag that records whether the
		/// element is present; the value field means nothing while its flag is false.
		/// </summary>
		protected bool	m_IsValidCorreoEmisor;
		protected string	m_CorreoEmisor;
		/// <summary>
		/// Repeating numeric values, created in Init like Telefono and also reachable only through
		/// a get-only property.
		/// </summary>
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlSimpleTypeCollection<LiquidTechnologies.Runtime.Net20.BigInteger> m_Acteco;
		protected bool	m_IsValidSucursal;
		protected string	m_Sucursal;
		protected bool	m_IsValidCdgSIISucur;
		protected LiquidTechnologies.Runtime.Net20.BigInteger	 m_CdgSIISucur;
		protected bool	m_IsValidCodAdicSucur;
		protected string	m_CodAdicSucur;
		protected bool	m_IsValidDirOrigen;
		protected string	m_DirOrigen;
		protected bool	m_IsValidCmnaOrigen;
		protected string	m_CmnaOrigen;
		protected bool	m_IsValidCiudadOrigen;
		protected string	m_CiudadOrigen;
		protected bool	m_IsValidCdgVendedor;
		protected string	m_CdgVendedor;
		protected bool	m_IsValidIdAdicEmisor;
		protected string	m_IdAdicEmisor;


		/// <summary>
		/// Both constructors must run Init, because every field, including the two collections, is
		/// created only there; the second form lets a parent place this type under a different
		/// element name.
		/// </summary>
		public EmisorB() { _elementName = "Emisor"; Init(); }
		public EmisorB(string elementName) { _elementName = elementName; Init(); }

		/// <summary>
		/// Resets everything to the empty state: mandatory strings empty, collections new and
		/// empty, and every optional flag false with its value empty or zero. Clone depends on
		/// this, since it copies items into the collections of a freshly constructed object.
		/// </summary>
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
			m_RUTEmisor	= "";

			m_RznSoc	= "";

			m_GiroEmis	= "";

			m_Telefono	=  new DocumentoDTE.EnvioDTE_v10Lib.XmlSimpleTypeCollection<String>("Telefono", this.TargetNamespace, Conversions.ConversionType.String, 0, 2, null, WhitespaceUtils.WhitespaceRule.Preserve, new PrimitiveRestrictions("", "-1", "20", "", "", "", "", "-1"));
			m_CorreoEmisor	= "";
			m_IsValidCorreoEmisor = false;

			m_Acteco	=  new DocumentoDTE.EnvioDTE_v10Lib.XmlSimpleTypeCollection<LiquidTechnologies.Runtime.Net20.BigInteger>("Acteco", this.TargetNamespace, Conversions.ConversionType.type_integer, 1, 4, null, WhitespaceUtils.WhitespaceRule.Collapse, new PrimitiveRestrictions("", "-1", "-1", "1", "", "", "", "-1"));
			m_Sucursal	= "";
			m_IsValidSucursal = false;
			// Starts at zero, the same value the IsValidCdgSIISucur setter resets it to.
			m_CdgSIISucur	= (LiquidTechnologies.Runtime.Net20.BigInteger)0;
			m_IsValidCdgSIISucur = false;
			m_CodAdicSucur	= "";
			m_IsValidCodAdicSucur = false;
			m_DirOrigen	= "";
			m_IsValidDirOrigen = false;
			m_CmnaOrigen	= "";
			m_IsValidCmnaOrigen = false;
			m_CiudadOrigen	= "";
			m_IsValidCiudadOrigen = false;
			m_CdgVendedor	= "";
			m_IsValidCdgVendedor = false;
			m_IdAdicEmisor	= "";
			m_IsValidIdAdicEmisor = false;
		}


		/// <summary>
		/// Copies every field directly, bypassing the setters, so no restriction check or flag side
		/// effect runs. Strings and the BigInteger are assigned, while collection items are added
		/// one by one into the new object's own collections, so changing the clone's Telefono or
		/// Acteco leaves this object's lists untouched. Flags are copied with their values, so an
		/// unset optional element stays unset in the copy.
		/// </summary>
		public override object Clone()
		{
			EmisorB newObj = new EmisorB(this._elementName);
				newObj.m_RUTEmisor = m_RUTEmisor;
				newObj.m_RznSoc = m_RznSoc;
				newObj.m_GiroEmis = m_GiroEmis;
				foreach (String item in m_Telefono) newObj.m_Telefono.Add(item);
				newObj.m_CorreoEmisor = m_CorreoEmisor;
				newObj.m_IsValidCorreoEmisor = m_IsValidCorreoEmisor;
				foreach (LiquidTechnologies.Runtime.Net20.BigInteger item in m_Acteco) newObj.m_Acteco.Add(item);
				newObj.m_Sucursal = m_Sucursal;
				newObj.m_IsValidSucursal = m_IsValidSucursal;
				newObj.m_CdgSIISucur = m_CdgSIISucur;
				newObj.m_IsValidCdgSIISucur = m_IsValidCdgSIISucur;
				newObj.m_CodAdicSucur = m_CodAdicSucur;
				newObj.m_IsValidCodAdicSucur = m_IsValidCodAdicSucur;
				newObj.m_DirOrigen = m_DirOrigen;
				newObj.m_IsValidDirOrigen = m_IsValidDirOrigen;
				newObj.m_CmnaOrigen = m_CmnaOrigen;
				newObj.m_IsValidCmnaOrigen = m_IsValidCmnaOrigen;
				newObj.m_CiudadOrigen = m_CiudadOrigen;
				newObj.m_IsValidCiudadOrigen = m_IsValidCiudadOrigen;
				newObj.m_CdgVendedor = m_CdgVendedor;
				newObj.m_IsValidCdgVendedor = m_IsValidCdgVendedor;
				newObj.m_IdAdicEmisor = m_IdAdicEmisor;
				newObj.m_IsValidIdAdicEmisor = m_IsValidIdAdicEmisor;
				return newObj;
		}



		protected override string TargetNamespace { get { return  "http://www.sii.cl/SiiDte"; } }


		/// <summary>
		/// The pattern argument is a regular expression: digits, a hyphen, then one digit or an
		/// uppercase K, so 12345678-9 and 76543210-K both have the required shape.
		/// </summary>
		[ElementInfoSeqPrimMnd("RUTEmisor", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
		public string RUTEmisor {	get { return m_RUTEmisor;}
			// Whitespace handling runs before the check here, so the restriction at index 0 sees
			// the value that will be stored; if the check throws, m_RUTEmisor keeps its old value.
			set { value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(0, value);
				m_RUTEmisor = (string)value; } }


		[ElementInfoSeqPrimMnd("RznSoc", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "100", "", "", "", "", "-1")]
		public string RznSoc {	get { return m_RznSoc;}
			set { value = WhitespaceUtils.Preserve(value);
				// Restriction indices follow the element order of the properties: RUTEmisor 0,
				// RznSoc 1, GiroEmis 2, Telefono 3, CorreoEmisor 4, Acteco 5, then Sucursal 6
				// through IdAdicEmisor 13; the two collections take slots 3 and 5 but no setter
				// here checks against them.
				CheckElementRestriction(1, value);
				m_RznSoc = (string)value; } }


		[ElementInfoSeqPrimMnd("GiroEmis", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "80", "", "", "", "", "-1")]
		public string GiroEmis {	get { return m_GiroEmis;}
			set { value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(2, value);
				m_GiroEmis = (string)value; } }


		[ElementInfoSeqPrimCol("Telefono", "http://www.sii.cl/SiiDte")]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlSimpleTypeCollection<String> Telefono {	get { return m_Telefono; } }


		/// <summary>
		/// Every optional property below follows this pattern: the getter throws
		/// LtInvalidStateException while the flag is false, so read IsValidCorreoEmisor first. The
		/// setter runs the index 4 check on the value as passed, then whitespace handling, then
		/// raises the flag and stores the value; if the check throws, both the flag and the value
		/// stay as they were.
		/// </summary>
		[ElementInfoSeqPrimOpt("CorreoEmisor", "http://www.sii.cl/SiiDte", "IsValidCorreoEmisor", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "80", "", "", "", "", "-1")]
		public string CorreoEmisor {	get { if (!m_IsValidCorreoEmisor) throw new LtInvalidStateException("The Property CorreoEmisor is not valid. Set CorreoEmisorValid = true"); return m_CorreoEmisor;}
			set { CheckElementRestriction(4, value);
			value = WhitespaceUtils.Preserve(value);
			m_IsValidCorreoEmisor = true;
			m_CorreoEmisor = (string)value; } }
		/// <summary>
		/// A change first assigns an empty string through the CorreoEmisor setter, which raises the
		/// flag, and then writes the requested flag. Going from true to false leaves an empty
		/// string with the flag false; going from false to true leaves an empty string with the
		/// flag true, ready to be filled. Setting the current value does nothing, so stored text
		/// survives. The empty string also passes through the index 4 check, so the toggle relies
		/// on that check accepting it.
		/// </summary>
		public bool IsValidCorreoEmisor {	get { return m_IsValidCorreoEmisor; }
			set { if (value != m_IsValidCorreoEmisor) { CorreoEmisor = ""; m_IsValidCorreoEmisor = value; } } }


		[ElementInfoSeqPrimCol("Acteco", "http://www.sii.cl/SiiDte")]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlSimpleTypeCollection<LiquidTechnologies.Runtime.Net20.BigInteger> Acteco {	get { return m_Acteco; } }


		[ElementInfoSeqPrimOpt("Sucursal", "http://www.sii.cl/SiiDte", "IsValidSucursal", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
		public string Sucursal {	get { if (!m_IsValidSucursal) throw new LtInvalidStateException("The Property Sucursal is not valid. Set SucursalValid = true"); return m_Sucursal;}
			set { CheckElementRestriction(6, value);
			value = WhitespaceUtils.Preserve(value);
			m_IsValidSucursal = true;
			m_Sucursal = (string)value; } }
		public bool IsValidSucursal {	get { return m_IsValidSucursal; }
			set { if (value != m_IsValidSucursal) { Sucursal = ""; m_IsValidSucursal = value; } } }


		/// <summary>
		/// This optional value is numeric: its setter has no whitespace step, and toggling its flag
		/// resets it to zero instead of an empty string.
		/// </summary>
		[ElementInfoSeqPrimOpt("CdgSIISucur", "http://www.sii.cl/SiiDte", "IsValidCdgSIISucur", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger CdgSIISucur {	get { if (!m_IsValidCdgSIISucur) throw new LtInvalidStateException("The Property CdgSIISucur is not valid. Set CdgSIISucurValid = true"); return m_CdgSIISucur;}
			set { CheckElementRestriction(7, value);
			m_IsValidCdgSIISucur = true;
			m_CdgSIISucur = (LiquidTechnologies.Runtime.Net20.BigInteger)value; } }
		public bool IsValidCdgSIISucur {	get { return m_IsValidCdgSIISucur; }
			set { if (value != m_IsValidCdgSIISucur) { m_CdgSIISucur = (LiquidTechnologies.Runtime.Net20.BigInteger)0; m_IsValidCdgSIISucur = value; } } }


		[ElementInfoSeqPrimOpt("CodAdicSucur", "http://www.sii.cl/SiiDte", "IsValidCodAdicSucur", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
		public string CodAdicSucur {	get { if (!m_IsValidCodAdicSucur) throw new LtInvalidStateException("The Property CodAdicSucur is not valid. Set CodAdicSucurValid = true"); return m_CodAdicSucur;}
			set { CheckElementRestriction(8, value);
			value = WhitespaceUtils.Preserve(value);
			m_IsValidCodAdicSucur = true;
			m_CodAdicSucur = (string)value; } }
		public bool IsValidCodAdicSucur {	get { return m_IsValidCodAdicSucur; }
			set { if (value != m_IsValidCodAdicSucur) { CodAdicSucur = ""; m_IsValidCodAdicSucur = value; } } }


		[ElementInfoSeqPrimOpt("DirOrigen", "http://www.sii.cl/SiiDte", "IsValidDirOrigen", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "70", "", "", "", "", "-1")]
		public string DirOrigen {	get { if (!m_IsValidDirOrigen) throw new LtInvalidStateException("The Property DirOrigen is not valid. Set DirOrigenValid = true"); return m_DirOrigen;}
			set { CheckElementRestriction(9, value);
			value = WhitespaceUtils.Preserve(value);
			m_IsValidDirOrigen = true;
			m_DirOrigen = (string)value; } }
		public bool IsValidDirOrigen {	get { return m_IsValidDirOrigen; }
			set { if (value != m_IsValidDirOrigen) { DirOrigen = ""; m_IsValidDirOrigen = value; } } }


		[ElementInfoSeqPrimOpt("CmnaOrigen", "http://www.sii.cl/SiiDte", "IsValidCmnaOrigen", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
		public string CmnaOrigen {	get { if (!m_IsValidCmnaOrigen) throw new LtInvalidStateException("The Property CmnaOrigen is not valid. Set CmnaOrigenValid = true"); return m_CmnaOrigen;}
			set { CheckElementRestriction(10, value);
			value = WhitespaceUtils.Preserve(value);
			m_IsValidCmnaOrigen = true;
			m_CmnaOrigen = (string)value; } }
		public bool IsValidCmnaOrigen {	get { return m_IsValidCmnaOrigen; }
			set { if (value != m_IsValidCmnaOrigen) { CmnaOrigen = ""; m_IsValidCmnaOrigen = value; } } }


		[ElementInfoSeqPrimOpt("CiudadOrigen", "http://www.sii.cl/SiiDte", "IsValidCiudadOrigen", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
		public string CiudadOrigen {	get { if (!m_IsValidCiudadOrigen) throw new LtInvalidStateException("The Property CiudadOrigen is not valid. Set CiudadOrigenValid = true"); return m_CiudadOrigen;}
			set { CheckElementRestriction(11, value);
			value = WhitespaceUtils.Preserve(value);
			m_IsValidCiudadOrigen = true;
			m_CiudadOrigen = (string)value; } }
		public bool IsValidCiudadOrigen {	get { return m_IsValidCiudadOrigen; }
			set { if (value != m_IsValidCiudadOrigen) { CiudadOrigen = ""; m_IsValidCiudadOrigen = value; } } }


		[ElementInfoSeqPrimOpt("CdgVendedor", "http://www.sii.cl/SiiDte", "IsValidCdgVendedor", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "60", "", "", "", "", "-1")]
		public string CdgVendedor {	get { if (!m_IsValidCdgVendedor) throw new LtInvalidStateException("The Property CdgVendedor is not valid. Set CdgVendedorValid = true"); return m_CdgVendedor;}
			set { CheckElementRestriction(12, value);
			value = WhitespaceUtils.Preserve(value);
			m_IsValidCdgVendedor = true;
			m_CdgVendedor = (string)value; } }
		public bool IsValidCdgVendedor {	get { return m_IsValidCdgVendedor; }
			set { if (value != m_IsValidCdgVendedor) { CdgVendedor = ""; m_IsValidCdgVendedor = value; } } }


		/// <summary>
		/// This is the last optional element in the sequence and uses index 13.
		/// </summary>
		[ElementInfoSeqPrimOpt("IdAdicEmisor", "http://www.sii.cl/SiiDte", "IsValidIdAdicEmisor", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "20", "", "", "", "", "-1")]
		public string IdAdicEmisor {	get { if (!m_IsValidIdAdicEmisor) throw new LtInvalidStateException("The Property IdAdicEmisor is not valid. Set IdAdicEmisorValid = true"); return m_IdAdicEmisor;}
			set { CheckElementRestriction(13, value);
			value = WhitespaceUtils.Preserve(value);
			m_IsValidIdAdicEmisor = true;
			m_IdAdicEmisor = (string)value; } }
		public bool IsValidIdAdicEmisor {	get { return m_IsValidIdAdicEmisor; }
			set { if (value != m_IsValidIdAdicEmisor) { m_IdAdicEmisor = ""; m_IsValidIdAdicEmisor = value; } } }


									/// <summary>
									/// Namespace and TargetNamespace return the same URI, so this
									/// object and the collections built in Init share one
									/// namespace; GetBase returns the object itself.
									/// </summary>
									public override string Namespace { get { return "http://www.sii.cl/SiiDte"; } }
									public override XmlObjectBase GetBase() { return this; }
									}






}
