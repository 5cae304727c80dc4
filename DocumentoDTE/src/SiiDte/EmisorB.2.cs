/*
 * Models the issuer element of the SiiDte namespace as an object whose properties carry attributes
 * that describe how each value maps to an XML element. Init builds the empty state: three required
 * strings set to empty, two value collections, and a run of optional values, each paired with a
 * presence flag that starts false. Setters apply whitespace handling and a positional restriction
 * check before storing. An optional setter also raises its flag, so an optional getter throws
 * until its value has been assigned or its flag turned on. Clone starts from a freshly initialized
 * instance and copies the fields straight across.
 */
using System;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;
using DocumentoDTE;
using DocumentoDTE.SiiDte;

#pragma warning disable 1591


namespace DocumentoDTE.SiiDte
{
	/// <summary>
	/// The element name and namespace here are written separately from the default constructor's
	/// name and the URI returned by Namespace and TargetNamespace, so changing one leaves the
	/// others as they were.
	/// </summary>
	[XmlObjectInfo(XmlElementGroupType.CmplxRootElement, XmlElementType.IsComplex, "Emisor", "http://www.sii.cl/SiiDte", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.NA, null, false)]
	public class EmisorB : XmlCommonBase
	{
		#region Constructors

		/// <summary>
		/// The default constructor takes the element name Emisor and then runs Init. Init is where
		/// every field gets its starting value and the only place the two collections are created.
		/// </summary>
		public EmisorB()
		{
			_elementName = "Emisor";
			Init();
		}

		/// <summary>
		/// Lets a containing object use this type under another element name. Clone uses this form
		/// so that a copy keeps the element name of its source.
		/// </summary>
		public EmisorB(string elementName)
		{
			_elementName = elementName;
			Init();
		}

		/// <summary>
		/// Gives the object its empty state. Both constructors call it, and Clone copies into the
		/// collections it creates, so any new field needs a starting value here and a matching line
		/// in Clone.
		/// </summary>
		protected override void Init()
		{
            Registration.iRegistrationIndicator = 0;

			m_RUTEmisor = "";

            m_RznSoc = "";

            m_GiroEmis = "";

            // Telefono is built with String conversion and the Collapse whitespace rule. Its name
            // and namespace are literals that match the attribute on the Telefono property.
            m_Telefono = new XmlSimpleTypeCollection<string>("Telefono", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, 0, 2, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, new PrimitiveRestrictions("", "-1", "20", "", "", "", "", "-1"));

			m_CorreoEmisor = "";
			m_IsValidCorreoEmisor = false;

            // Acteco uses BigInt conversion, the Replace whitespace rule and the same restriction
            // values as the single numeric CdgSIISucur property.
            m_Acteco = new XmlSimpleTypeCollection<BigInteger>("Acteco", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.BigInt, 1, 4, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Replace, new PrimitiveRestrictions("", "-1", "-1", "1", "", "", "", "-1"));

			m_Sucursal = "";
			m_IsValidSucursal = false;

			// The numeric optional starts at zero rather than an empty string, the same value the
			// IsValidCdgSIISucur setter resets it to.
			m_CdgSIISucur = 0;
			m_IsValidCdgSIISucur = false;

			m_CodAdicSucur = "";
			m_IsValidCodAdicSucur = false;

			m_DirOrigen = "";
			m_IsValidDirOrigen = false;

			m_CmnaOrigen = "";
			m_IsValidCmnaOrigen = false;

			m_CiudadOrigen = "";
			m_IsValidCiudadOrigen = false;

			m_CdgVendedor = "";
			m_IsValidCdgVendedor = false;

			m_IdAdicEmisor = "";
			m_IsValidIdAdicEmisor = false;
		}
		#endregion

		#region Clone

		//Performs a deep copy of this object and all it's children
		public override System.Object Clone()
		{
			// The new object runs Init, so its collections start empty and its flags false before
			// the copy below overwrites them.
			EmisorB clone = new EmisorB(_elementName);
			// Direct field writes skip the setters, so no restriction check runs on the copy. Each
			// flag is copied right next to its value, so presence carries over exactly.
			clone.m_RUTEmisor = this.m_RUTEmisor;
			clone.m_RznSoc = this.m_RznSoc;
			clone.m_GiroEmis = this.m_GiroEmis;
			// Items are added one by one into the clone's own collection, so a later edit to
			// either object's Telefono does not reach the other.
			foreach (string val in this.m_Telefono)
			{
				clone.m_Telefono.Add(val);
			}
			clone.m_CorreoEmisor = this.m_CorreoEmisor;
			clone.m_IsValidCorreoEmisor = this.m_IsValidCorreoEmisor;
			// Acteco is copied item by item into the clone's own collection, for the same reason.
			foreach (BigInteger val in this.m_Acteco)
			{
				clone.m_Acteco.Add(val);
			}
			clone.m_Sucursal = this.m_Sucursal;
			clone.m_IsValidSucursal = this.m_IsValidSucursal;
			clone.m_CdgSIISucur = this.m_CdgSIISucur;
			clone.m_IsValidCdgSIISucur = this.m_IsValidCdgSIISucur;
			clone.m_CodAdicSucur = this.m_CodAdicSucur;
			clone.m_IsValidCodAdicSucur = this.m_IsValidCodAdicSucur;
			clone.m_DirOrigen = this.m_DirOrigen;
			clone.m_IsValidDirOrigen = this.m_IsValidDirOrigen;
			clone.m_CmnaOrigen = this.m_CmnaOrigen;
			clone.m_IsValidCmnaOrigen = this.m_IsValidCmnaOrigen;
			clone.m_CiudadOrigen = this.m_CiudadOrigen;
			clone.m_IsValidCiudadOrigen = this.m_IsValidCiudadOrigen;
			clone.m_CdgVendedor = this.m_CdgVendedor;
			clone.m_IsValidCdgVendedor = this.m_IsValidCdgVendedor;
			clone.m_IdAdicEmisor = this.m_IdAdicEmisor;
			clone.m_IsValidIdAdicEmisor = this.m_IsValidIdAdicEmisor;
			return clone;
		}
		#endregion

		#region TargetNamespace

		/// <summary>
		/// Returns the same URI as Namespace. The attributes and collections in this file spell
		/// that URI out as a literal instead of reading it from here.
		/// </summary>
		protected override string TargetNamespace { get { return "http://www.sii.cl/SiiDte";}}
		#endregion

		#region Member variables

		/// <summary>
		/// The required strings have no presence flag, so an empty string is their only unset state
		/// and their getters never throw.
		/// </summary>
		protected string m_RUTEmisor;
		protected string m_RznSoc;
		protected string m_GiroEmis;
		protected XmlSimpleTypeCollection<string> m_Telefono;
		/// <summary>
		/// Each optional value below is paired with a flag. While the flag is false, the getter
		/// throws and the field holds only an empty or zero placeholder.
		/// </summary>
		protected bool m_IsValidCorreoEmisor;
		protected string m_CorreoEmisor;
		protected XmlSimpleTypeCollection<BigInteger> m_Acteco;
		protected bool m_IsValidSucursal;
		protected string m_Sucursal;
		protected bool m_IsValidCdgSIISucur;
		protected BigInteger m_CdgSIISucur;
		protected bool m_IsValidCodAdicSucur;
		protected string m_CodAdicSucur;
		protected bool m_IsValidDirOrigen;
		protected string m_DirOrigen;
		protected bool m_IsValidCmnaOrigen;
		protected string m_CmnaOrigen;
		protected bool m_IsValidCiudadOrigen;
		protected string m_CiudadOrigen;
		protected bool m_IsValidCdgVendedor;
		protected string m_CdgVendedor;
		protected bool m_IsValidIdAdicEmisor;
		protected string m_IdAdicEmisor;
		#endregion

		#region Properties

		/// <summary>
		/// The pattern is a regular expression: one or more digits, a hyphen, then a single digit
		/// or an uppercase K. For example, 12345678-K has the required shape.
		/// </summary>
		[ElementInfoSeqPrimMnd("RUTEmisor", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
		public string RUTEmisor
		{
			get {return m_RUTEmisor; }
			set
			{
				// Mandatory setters apply whitespace handling before the check, so index 0 is
				// tested against the value that will be stored. If the check throws, the old value
				// stays.
				value = WhitespaceUtils.Preserve(value);
				// Index 0 is this property's slot in the element order. The other setters use 1, 2
				// and 4 through 13, leaving 3 and 5 to the Telefono and Acteco collections, which
				// no setter here checks.
				CheckElementRestriction(0, value);
				m_RUTEmisor = value;
			}
		}

		[ElementInfoSeqPrimMnd("RznSoc", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "1", "100", "", "", "", "", "-1")]
		public string RznSoc
		{
			get {return m_RznSoc; }
			set
			{
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(1, value);
				m_RznSoc = value;
			}
		}

		[ElementInfoSeqPrimMnd("GiroEmis", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "1", "80", "", "", "", "", "-1")]
		public string GiroEmis
		{
			get {return m_GiroEmis; }
			set
			{
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(2, value);
				m_GiroEmis = value;
			}
		}

		[ElementInfoSeqPrimCol("Telefono", "http://www.sii.cl/SiiDte")]
		public XmlSimpleTypeCollection<string> Telefono { get{ return m_Telefono; } }

		[ElementInfoSeqPrimOpt("CorreoEmisor", "http://www.sii.cl/SiiDte", "IsValidCorreoEmisor", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "80", "", "", "", "", "-1")]
		public string CorreoEmisor
		{
			get
			{
				// Throws LtInvalidStateException while the flag is false, so callers should read
				// IsValidCorreoEmisor before reading the value.
				if (!m_IsValidCorreoEmisor)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CorreoEmisor is not valid. Set CorreoEmisorValid = true");
				}
				return m_CorreoEmisor;
			}
			set
			{
				// Optional setters check the value as passed and apply whitespace handling
				// afterwards, the reverse of the mandatory setters. A failed check leaves both the
				// flag and the value untouched.
				CheckElementRestriction(4, value);
				value = WhitespaceUtils.Preserve(value);
				// The flag is raised before storing, so assigning any accepted value, even an
				// empty string, marks the element as present.
				m_IsValidCorreoEmisor = true;
				m_CorreoEmisor = value;
			}
		}

		public bool IsValidCorreoEmisor
		{
			get { return m_IsValidCorreoEmisor; }
			set
			{
				// Only a real change does anything; setting the flag to its current value keeps
				// the stored text.
				if (value != m_IsValidCorreoEmisor)
				{
					// The reset goes through the CorreoEmisor setter, which runs the index 4 check
					// on the empty string and raises the flag. The next line then writes the
					// requested flag. Turning the flag off ends with an empty value and a false
					// flag, and turning it on ends with an empty value and a true flag, ready to
					// be filled.
					CorreoEmisor = "";
					m_IsValidCorreoEmisor = value;
				}
			}
		}

		[ElementInfoSeqPrimCol("Acteco", "http://www.sii.cl/SiiDte")]
		public XmlSimpleTypeCollection<BigInteger> Acteco { get{ return m_Acteco; } }

		[ElementInfoSeqPrimOpt("Sucursal", "http://www.sii.cl/SiiDte", "IsValidSucursal", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "20", "", "", "", "", "-1")]
		public string Sucursal
		{
			get
			{
				// As with every optional getter, this throws rather than returning the
				// placeholder, so callers should test IsValidSucursal first.
				if (!m_IsValidSucursal)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Sucursal is not valid. Set SucursalValid = true");
				}
				return m_Sucursal;
			}
			set
			{
				CheckElementRestriction(6, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidSucursal = true;
				m_Sucursal = value;
			}
		}

		public bool IsValidSucursal
		{
			get { return m_IsValidSucursal; }
			set
			{
				if (value != m_IsValidSucursal)
				{
					Sucursal = "";
					m_IsValidSucursal = value;
				}
			}
		}

		/// <summary>
		/// This optional value is numeric, so its setter has no whitespace step, and its conversion
		/// and restriction values match those given to the Acteco collection.
		/// </summary>
		[ElementInfoSeqPrimOpt("CdgSIISucur", "http://www.sii.cl/SiiDte", "IsValidCdgSIISucur", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.BigInt, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Replace, "", "-1", "-1", "1", "", "", "", "-1")]
		public BigInteger CdgSIISucur
		{
			get
			{
				if (!m_IsValidCdgSIISucur)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CdgSIISucur is not valid. Set CdgSIISucurValid = true");
				}
				return m_CdgSIISucur;
			}
			set
			{
				CheckElementRestriction(7, value);
				m_IsValidCdgSIISucur = true;
				m_CdgSIISucur = value;
			}
		}

		public bool IsValidCdgSIISucur
		{
			get { return m_IsValidCdgSIISucur; }
			set
			{
				if (value != m_IsValidCdgSIISucur)
				{
					// Writes the field directly, so no check runs, and zero is stored whichever
					// direction the flag changes.
					m_CdgSIISucur = 0;
					m_IsValidCdgSIISucur = value;
				}
			}
		}

		[ElementInfoSeqPrimOpt("CodAdicSucur", "http://www.sii.cl/SiiDte", "IsValidCodAdicSucur", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "20", "", "", "", "", "-1")]
		public string CodAdicSucur
		{
			get
			{
				if (!m_IsValidCodAdicSucur)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CodAdicSucur is not valid. Set CodAdicSucurValid = true");
				}
				return m_CodAdicSucur;
			}
			set
			{
				CheckElementRestriction(8, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidCodAdicSucur = true;
				m_CodAdicSucur = value;
			}
		}

		public bool IsValidCodAdicSucur
		{
			get { return m_IsValidCodAdicSucur; }
			set
			{
				if (value != m_IsValidCodAdicSucur)
				{
					CodAdicSucur = "";
					m_IsValidCodAdicSucur = value;
				}
			}
		}

		[ElementInfoSeqPrimOpt("DirOrigen", "http://www.sii.cl/SiiDte", "IsValidDirOrigen", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "70", "", "", "", "", "-1")]
		public string DirOrigen
		{
			get
			{
				if (!m_IsValidDirOrigen)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property DirOrigen is not valid. Set DirOrigenValid = true");
				}
				return m_DirOrigen;
			}
			set
			{
				CheckElementRestriction(9, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidDirOrigen = true;
				m_DirOrigen = value;
			}
		}

		public bool IsValidDirOrigen
		{
			get { return m_IsValidDirOrigen; }
			set
			{
				if (value != m_IsValidDirOrigen)
				{
					DirOrigen = "";
					m_IsValidDirOrigen = value;
				}
			}
		}

		[ElementInfoSeqPrimOpt("CmnaOrigen", "http://www.sii.cl/SiiDte", "IsValidCmnaOrigen", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "20", "", "", "", "", "-1")]
		public string CmnaOrigen
		{
			get
			{
				if (!m_IsValidCmnaOrigen)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CmnaOrigen is not valid. Set CmnaOrigenValid = true");
				}
				return m_CmnaOrigen;
			}
			set
			{
				CheckElementRestriction(10, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidCmnaOrigen = true;
				m_CmnaOrigen = value;
			}
		}

		public bool IsValidCmnaOrigen
		{
			get { return m_IsValidCmnaOrigen; }
			set
			{
				if (value != m_IsValidCmnaOrigen)
				{
					CmnaOrigen = "";
					m_IsValidCmnaOrigen = value;
				}
			}
		}

		[ElementInfoSeqPrimOpt("CiudadOrigen", "http://www.sii.cl/SiiDte", "IsValidCiudadOrigen", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "20", "", "", "", "", "-1")]
		public string CiudadOrigen
		{
			get
			{
				if (!m_IsValidCiudadOrigen)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CiudadOrigen is not valid. Set CiudadOrigenValid = true");
				}
				return m_CiudadOrigen;
			}
			set
			{
				CheckElementRestriction(11, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidCiudadOrigen = true;
				m_CiudadOrigen = value;
			}
		}

		public bool IsValidCiudadOrigen
		{
			get { return m_IsValidCiudadOrigen; }
			set
			{
				if (value != m_IsValidCiudadOrigen)
				{
					CiudadOrigen = "";
					m_IsValidCiudadOrigen = value;
				}
			}
		}

		[ElementInfoSeqPrimOpt("CdgVendedor", "http://www.sii.cl/SiiDte", "IsValidCdgVendedor", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "60", "", "", "", "", "-1")]
		public string CdgVendedor
		{
			get
			{
				if (!m_IsValidCdgVendedor)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CdgVendedor is not valid. Set CdgVendedorValid = true");
				}
				return m_CdgVendedor;
			}
			set
			{
				CheckElementRestriction(12, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidCdgVendedor = true;
				m_CdgVendedor = value;
			}
		}

		public bool IsValidCdgVendedor
		{
			get { return m_IsValidCdgVendedor; }
			set
			{
				if (value != m_IsValidCdgVendedor)
				{
					CdgVendedor = "";
					m_IsValidCdgVendedor = value;
				}
			}
		}

		[ElementInfoSeqPrimOpt("IdAdicEmisor", "http://www.sii.cl/SiiDte", "IsValidIdAdicEmisor", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "1", "20", "", "", "", "", "-1")]
		public string IdAdicEmisor
		{
			get
			{
				if (!m_IsValidIdAdicEmisor)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IdAdicEmisor is not valid. Set IdAdicEmisorValid = true");
				}
				return m_IdAdicEmisor;
			}
			set
			{
				CheckElementRestriction(13, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidIdAdicEmisor = true;
				m_IdAdicEmisor = value;
			}
		}

		public bool IsValidIdAdicEmisor
		{
			get { return m_IsValidIdAdicEmisor; }
			set
			{
				if (value != m_IsValidIdAdicEmisor)
				{
					// Unlike the other optional strings, this reset writes the field directly, so
					// the index 13 check is not run on the empty string.
					m_IdAdicEmisor = "";
					m_IsValidIdAdicEmisor = value;
				}
			}
		}
		#endregion

		#region GetBase

		/// <summary>
		/// Namespace of the component (defined in w3c schema)
		/// </summary>
		public override string Namespace
		{
			get
			{
				// Returns the same URI as TargetNamespace, which is also the namespace literal
				// used in every attribute and collection in this file.
				return "http://www.sii.cl/SiiDte";
			}
		}

		/// <summary>
		/// Get the base class.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			// Returns the object itself, cast to its XmlObjectBase type.
			return (XmlObjectBase) this;
		}
		#endregion
	}
} // End Namespace DocumentoDTE.SiiDte

#pragma warning restore 1591
