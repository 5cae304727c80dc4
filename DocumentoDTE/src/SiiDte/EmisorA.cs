/*
 * Holds the issuer section of a tax document as an object the Liquid XML runtime can read from and
 * write to XML in the SII namespace. Each value lives in a protected field. Mandatory strings are
 * plain properties, optional values pair a field with an IsValid flag, and phones and activity
 * codes are bounded collections. Setters pass each value through WhitespaceUtils and
 * CheckElementRestriction, which tests it against the limits written in the property's attribute,
 * so a value outside them is refused when it is assigned. Both constructors call Init to reset
 * every field, and Clone builds a fresh instance and copies the state across.
 */
namespace DocumentoDTE.SiiDte
{
	using DocumentoDTE.EnvioDTE_v10Lib;
	using System;
	using System.Runtime.CompilerServices;
	using CLSCompliantAttribute = System.CLSCompliantAttribute;
	using CompilerGeneratedAttribute = System.Runtime.CompilerServices.CompilerGeneratedAttribute;
	using DateTime = System.DateTime;
	using DebuggerHiddenAttribute = System.Diagnostics.DebuggerHiddenAttribute;
	using DebuggerStepThroughAttribute = System.Diagnostics.DebuggerStepThroughAttribute;
	using LiquidTechnologies.Runtime.Net20;
	using static LiquidTechnologies.Runtime.Net20.Conversions;
	using NonSerializedAttribute = System.NonSerializedAttribute;
	using ObsoleteAttribute = System.ObsoleteAttribute;
	using SerializableAttribute = System.SerializableAttribute;
	using System.Xml.Schema;
	using System.Xml.Serialization;
	
	#region Begin Types
	#region Element <Emisor> (class: EmisorA)
	/// <summary>
	/// Declares the class as the element Emisor in the SII namespace, with its children handled as
	/// an ordered sequence.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Emisor", "http://www.sii.cl/SiiDte", true, false, ConversionType.None, null, false)]
	public class EmisorA : XmlCommonBase
	{
		// ----- Element member variables -----
		protected string m_RUTEmisor;
		protected string m_RznSoc;
		protected string m_GiroEmis;
		/// <summary>
		/// Created in Init rather than at declaration, so every constructor call, including the one
		/// inside Clone, gets a new, unshared list.
		/// </summary>
		protected XmlSimpleTypeCollection<string> m_Telefono;
		/// <summary>
		/// Each m_IsValid flag pairs with the field after it: while the flag is false, the public
		/// getter for that value throws instead of returning the field. The element attribute names
		/// the flag property so the runtime can consult it.
		/// </summary>
		protected bool m_IsValidCorreoEmisor;
		protected string m_CorreoEmisor;
		protected XmlSimpleTypeCollection<BigInteger> m_Acteco;
		protected bool m_IsValidSucursal;
		protected string m_Sucursal;
		protected bool m_IsValidCdgSIISucur;
		/// <summary>
		/// Optional positive integer. The 0 set in Init marks the unset state while the flag is
		/// false; setting IsValidCdgSIISucur true leaves that 0 readable.
		/// </summary>
		protected BigInteger m_CdgSIISucur;
		protected string m_DirOrigen;
		protected bool m_IsValidCmnaOrigen;
		protected string m_CmnaOrigen;
		protected bool m_IsValidCiudadOrigen;
		protected string m_CiudadOrigen;
		protected bool m_IsValidCdgVendedor;
		protected string m_CdgVendedor;
	
	
		/// <summary>
		/// Default constructor for the Emisor element; Init then gives every field and collection
		/// its starting value.
		/// </summary>
		public EmisorA()
		{
			_elementName = "Emisor";
	
			Init();
		}
	
	
		/// <summary>
		/// Lets the same content be written under another element name; Clone uses it so the copy
		/// keeps this object's name.
		/// </summary>
		public EmisorA(string elementName)
		{
			_elementName = elementName;
	
			Init();
		}
	
		/// <summary>
		/// Initialise the fields of this object.
		/// </summary>
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
			
			m_RUTEmisor = "";
			m_RznSoc = "";
			m_GiroEmis = "";
			// The phone list holds 0 to 2 entries with whitespace preserved, each limited to 20
			// characters by the restriction set, where -1 means no limit for that facet.
			m_Telefono = new XmlSimpleTypeCollection<string>("Telefono", 
				"http://www.sii.cl/SiiDte", ConversionType.String, 0, 2, 
				null, WhitespaceUtils.WhitespaceRule.Preserve, 
				new LiquidTechnologies.Runtime.Net20.PrimitiveRestrictions("", 
				"-1", "20", "", "", "", "", "-1"));
	
			m_CorreoEmisor = "";
			m_IsValidCorreoEmisor = false;
			// Activity codes need 1 to 4 entries, each a positive integer with whitespace
			// collapsed and a minimum value of 1. A freshly initialised object therefore starts
			// below the required count until a code is added.
			m_Acteco = new XmlSimpleTypeCollection<BigInteger>("Acteco", 
				"http://www.sii.cl/SiiDte", ConversionType.PositiveInteger, 
				1, 4, null, WhitespaceUtils.WhitespaceRule.Collapse, 
				new LiquidTechnologies.Runtime.Net20.PrimitiveRestrictions("", 
				"-1", "-1", "1", "", "", "", "-1"));
	
			m_Sucursal = "";
			m_IsValidSucursal = false;
			m_CdgSIISucur = 0;
			m_IsValidCdgSIISucur = false;
			m_DirOrigen = "";
			m_CmnaOrigen = "";
			m_IsValidCmnaOrigen = false;
			m_CiudadOrigen = "";
			m_IsValidCiudadOrigen = false;
			m_CdgVendedor = "";
			m_IsValidCdgVendedor = false;
			//#EXMPL>> Add any constructor code after this line
			//#EXMPL<< end code section
		}
	
	
	    /// <summary>
	    /// Builds the copy through the element-name constructor, so it gets its own empty
	    /// collections from Init, then copies each scalar and each flag. The flags and values are
	    /// assigned directly to the fields, so they are taken over without passing through the
	    /// setters' checks.
	    /// </summary>
	    public override object Clone()
	    {
			EmisorA newObjA = new EmisorA(_elementName);
			newObjA.m_RUTEmisor = m_RUTEmisor;
			newObjA.m_RznSoc = m_RznSoc;
			newObjA.m_GiroEmis = m_GiroEmis;
			// Entries are added one by one into the copy's own collection, so later changes to
			// either object's phone list do not affect the other.
			foreach (string el1 in m_Telefono)
			{
				newObjA.m_Telefono.Add(el1);
			}
	
			
			newObjA.m_CorreoEmisor = m_CorreoEmisor;
			newObjA.m_IsValidCorreoEmisor = m_IsValidCorreoEmisor;
			// Uses the same per-entry copy for the activity codes. The copy's list starts empty
			// after Init, so its count ends equal to the source's.
			foreach (BigInteger el2 in m_Acteco)
			{
				newObjA.m_Acteco.Add(el2);
			}
	
			
			newObjA.m_Sucursal = m_Sucursal;
			newObjA.m_IsValidSucursal = m_IsValidSucursal;
			newObjA.m_CdgSIISucur = m_CdgSIISucur;
			newObjA.m_IsValidCdgSIISucur = m_IsValidCdgSIISucur;
			newObjA.m_DirOrigen = m_DirOrigen;
			newObjA.m_CmnaOrigen = m_CmnaOrigen;
			newObjA.m_IsValidCmnaOrigen = m_IsValidCmnaOrigen;
			newObjA.m_CiudadOrigen = m_CiudadOrigen;
			newObjA.m_IsValidCiudadOrigen = m_IsValidCiudadOrigen;
			newObjA.m_CdgVendedor = m_CdgVendedor;
			newObjA.m_IsValidCdgVendedor = m_IsValidCdgVendedor;
			return newObjA;
	    }
	
		/// <summary>
		/// Namespace the runtime uses for this element; it matches the URI on the class attribute
		/// and in Namespace below.
		/// </summary>
		protected override string TargetNamespace
		{
			get {return "http://www.sii.cl/SiiDte";}
		}
	
		// ----- RUTEmisor element accessors -----
		/// <summary>
		/// Gets or sets the RUTEmisor of type xs:string
		/// </summary>
		[ElementInfoSeqPrimMnd("RUTEmisor", "http://www.sii.cl/SiiDte", null, ConversionType.String, 
			null, WhitespaceUtils.WhitespaceRule.Preserve, @"[0-9]+-([0-9]|K)", "3", 
			"10", "", "", "", "", "-1")]
		public string RUTEmisor
		{
			get
			{
				//#EXMPL>> Modify the body of this get function as required
				return m_RUTEmisor;
				//#EXMPL<< end code section
	
			}
			// The attribute requires digits, a hyphen, then one digit or an uppercase K, in 3 to
			// 10 characters. For example, "12345678-K" passes at exactly 10 characters, while
			// "1234567-k" fails the pattern.
			set
			{
				// Mandatory setters apply the whitespace rule first and then test the result.
				// Index 0 is this element's position in the sequence; the indexes run 0 to 11 in
				// declaration order, with 3 and 5 held by the Telefono and Acteco collections,
				// which have no setter.
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(0, value);
				//#EXMPL>> Modify the body of this set function as required
				m_RUTEmisor = value;
				//#EXMPL<< end code section
	
			}
		}
	
	
		// ----- RznSoc element accessors -----
		/// <summary>
		/// Gets or sets the RznSoc of type xs:string
		/// </summary>
		[ElementInfoSeqPrimMnd("RznSoc", "http://www.sii.cl/SiiDte", null, ConversionType.String, 
			null, WhitespaceUtils.WhitespaceRule.Preserve, @"", "1", "100", "", "", "", 
			"", "-1")]
		public string RznSoc
		{
			get
			{
				//#EXMPL>> Modify the body of this get function as required
				return m_RznSoc;
				//#EXMPL<< end code section
	
			}
			// The business name must be 1 to 100 characters, so an empty string is refused here
			// even though Init starts the field empty.
			set
			{
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(1, value);
				//#EXMPL>> Modify the body of this set function as required
				m_RznSoc = value;
				//#EXMPL<< end code section
	
			}
		}
	
	
		// ----- GiroEmis element accessors -----
		/// <summary>
		/// Gets or sets the GiroEmis of type xs:string
		/// </summary>
		[ElementInfoSeqPrimMnd("GiroEmis", "http://www.sii.cl/SiiDte", null, ConversionType.String, 
			null, WhitespaceUtils.WhitespaceRule.Preserve, @"", "1", "80", "", "", "", 
			"", "-1")]
		public string GiroEmis
		{
			get
			{
				//#EXMPL>> Modify the body of this get function as required
				return m_GiroEmis;
				//#EXMPL<< end code section
	
			}
			// The line of business takes 1 to 80 characters, checked at index 2, so an empty value
			// is refused just as for RznSoc.
			set
			{
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(2, value);
				//#EXMPL>> Modify the body of this set function as required
				m_GiroEmis = value;
				//#EXMPL<< end code section
	
			}
		}
	
	
		// ----- Telefono element accessors -----
		/// <summary>
		/// Gets the Telefono collection of type xs:string
		/// </summary>
		[ElementInfoSeqPrimCol("Telefono", "http://www.sii.cl/SiiDte")]
		public XmlSimpleTypeCollection<string> Telefono
		{
			// Has only a getter: callers add or remove phones on the returned collection, which
			// carries the count and length limits set in Init.
			get
			{
				//#EXMPL>> Modify the body of this get function as required
				return m_Telefono;
				//#EXMPL<< end code section
	
			}
		}
	
	
		// ----- CorreoEmisor element accessors -----
		/// <summary>
		/// Gets or sets the CorreoEmisor of type xs:string
		/// </summary>
		[ElementInfoSeqPrimOpt("CorreoEmisor", "http://www.sii.cl/SiiDte", "IsValidCorreoEmisor", 
			null, ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, 
			@"", "-1", "80", "", "", "", "", "-1")]
		public string CorreoEmisor
		{
			// Optional getters throw LtInvalidStateException while the flag is false, so callers
			// should test IsValidCorreoEmisor before reading.
			get
			{
				//#EXMPL>> Modify the body of this get function as required
				if(m_IsValidCorreoEmisor == false)
					throw new LtInvalidStateException("The Property CorreoEmisor is not valid. Set CorreoEmisorValid = true");
	
				return m_CorreoEmisor;
				//#EXMPL<< end code section
	
			}
			set
			{
				// Optional setters test the value as passed and only then apply the whitespace
				// rule. A successful set also turns the flag on, so assigning any accepted value
				// of up to 80 characters, even "", makes the element present.
				CheckElementRestriction(4, value);
				value = WhitespaceUtils.Preserve(value);
				//#EXMPL>> Modify the body of this set function as required
				m_IsValidCorreoEmisor = true;
				m_CorreoEmisor = value;
				//#EXMPL<< end code section
	
			}
		}
	
	
		/// <summary>
		/// Gets and sets a flag used to indicate if CorreoEmisor is a valid element
		/// </summary>
		public bool IsValidCorreoEmisor
		{
			get
			{
				//#EXMPL>> Modify the body of this get function as required
				return m_IsValidCorreoEmisor;
				//#EXMPL<< end code section
	
			}
			set
			{
				// Changing the flag in either direction first assigns "" through the property,
				// which empties the value and sets the flag to true; the next line then stores the
				// requested flag. Turning the flag off therefore also discards the old address,
				// and turning it on yields an empty value.
				if (value != m_IsValidCorreoEmisor)
				{
					//#EXMPL>> Modify the body of this set function as required
					CorreoEmisor = "";
					m_IsValidCorreoEmisor = value;
					//#EXMPL<< end code section
	
				}
			}
		}
	
	
		// ----- Acteco element accessors -----
		/// <summary>
		/// Gets the Acteco collection of type xs:positiveInteger
		/// </summary>
		[ElementInfoSeqPrimCol("Acteco", "http://www.sii.cl/SiiDte")]
		public XmlSimpleTypeCollection<BigInteger> Acteco
		{
			// Callers fill this collection through the returned object. No setter replaces it, so
			// the instance created in Init is the one Clone copies from.
			get
			{
				//#EXMPL>> Modify the body of this get function as required
				return m_Acteco;
				//#EXMPL<< end code section
	
			}
		}
	
	
		// ----- Sucursal element accessors -----
		/// <summary>
		/// Gets or sets the Sucursal of type xs:string
		/// </summary>
		[ElementInfoSeqPrimOpt("Sucursal", "http://www.sii.cl/SiiDte", 
			"IsValidSucursal", null, ConversionType.String, null, 
			WhitespaceUtils.WhitespaceRule.Preserve, @"", "-1", "20", "", "", "", 
			"", "-1")]
		public string Sucursal
		{
			get
			{
				//#EXMPL>> Modify the body of this get function as required
				if(m_IsValidSucursal == false)
					throw new LtInvalidStateException("The Property Sucursal is not valid. Set SucursalValid = true");
	
				return m_Sucursal;
				//#EXMPL<< end code section
	
			}
			set
			{
				// Branch name of up to 20 characters, with the same check-then-flag order as
				// CorreoEmisor.
				CheckElementRestriction(6, value);
				value = WhitespaceUtils.Preserve(value);
				//#EXMPL>> Modify the body of this set function as required
				m_IsValidSucursal = true;
				m_Sucursal = value;
				//#EXMPL<< end code section
	
			}
		}
	
	
		/// <summary>
		/// Gets and sets a flag used to indicate if Sucursal is a valid element
		/// </summary>
		public bool IsValidSucursal
		{
			get
			{
				//#EXMPL>> Modify the body of this get function as required
				return m_IsValidSucursal;
				//#EXMPL<< end code section
	
			}
			set
			{
				// Uses the same reset sequence as IsValidCorreoEmisor: clearing the flag empties
				// Sucursal, and setting it leaves Sucursal as "".
				if (value != m_IsValidSucursal)
				{
					//#EXMPL>> Modify the body of this set function as required
					Sucursal = "";
					m_IsValidSucursal = value;
					//#EXMPL<< end code section
	
				}
			}
		}
	
	
		// ----- CdgSIISucur element accessors -----
		/// <summary>
		/// Gets or sets the CdgSIISucur of type xs:positiveInteger
		/// </summary>
		[ElementInfoSeqPrimOpt("CdgSIISucur", "http://www.sii.cl/SiiDte", 
			"IsValidCdgSIISucur", null, ConversionType.PositiveInteger, null, 
			WhitespaceUtils.WhitespaceRule.Collapse, @"", "-1", "-1", "1", "", "", 
			"", "-1")]
		public BigInteger CdgSIISucur
		{
			get
			{
				//#EXMPL>> Modify the body of this get function as required
				if(m_IsValidCdgSIISucur == false)
					throw new LtInvalidStateException("The Property CdgSIISucur is not valid. Set CdgSIISucurValid = true");
	
				return m_CdgSIISucur;
				//#EXMPL<< end code section
	
			}
			set
			{
				// A numeric value has no whitespace step. The restriction test applies the minimum
				// of 1 from the attribute, so 0 or a negative value is refused here.
				CheckElementRestriction(7, value);
				//#EXMPL>> Modify the body of this set function as required
				m_IsValidCdgSIISucur = true;
				m_CdgSIISucur = value;
				//#EXMPL<< end code section
	
			}
		}
	
	
		/// <summary>
		/// Gets and sets a flag used to indicate if CdgSIISucur is a valid element
		/// </summary>
		public bool IsValidCdgSIISucur
		{
			get
			{
				//#EXMPL>> Modify the body of this get function as required
				return m_IsValidCdgSIISucur;
				//#EXMPL<< end code section
	
			}
			set
			{
				if (value != m_IsValidCdgSIISucur)
				{
					//#EXMPL>> Modify the body of this set function as required
					m_CdgSIISucur = 0;
					m_IsValidCdgSIISucur = value;
					//#EXMPL<< end code section
	
				}
			}
		}
	
	
		// ----- DirOrigen element accessors -----
		/// <summary>
		/// Gets or sets the DirOrigen of type xs:string
		/// </summary>
		[ElementInfoSeqPrimMnd("DirOrigen", "http://www.sii.cl/SiiDte", null, ConversionType.String, 
			null, WhitespaceUtils.WhitespaceRule.Preserve, @"", "-1", "70", "", "", "", 
			"", "-1")]
		public string DirOrigen
		{
			get
			{
				//#EXMPL>> Modify the body of this get function as required
				return m_DirOrigen;
				//#EXMPL<< end code section
	
			}
			set
			{
				value = WhitespaceUtils.Preserve(value);
				// The address has no minimum length, so unlike RznSoc an empty value passes here;
				// it may be at most 70 characters.
				CheckElementRestriction(8, value);
				//#EXMPL>> Modify the body of this set function as required
				m_DirOrigen = value;
				//#EXMPL<< end code section
	
			}
		}
	
	
		// ----- CmnaOrigen element accessors -----
		/// <summary>
		/// Gets or sets the CmnaOrigen of type xs:string
		/// </summary>
		[ElementInfoSeqPrimOpt("CmnaOrigen", "http://www.sii.cl/SiiDte", 
			"IsValidCmnaOrigen", null, ConversionType.String, null, 
			WhitespaceUtils.WhitespaceRule.Preserve, @"", "-1", "20", "", "", "", 
			"", "-1")]
		public string CmnaOrigen
		{
			get
			{
				//#EXMPL>> Modify the body of this get function as required
				if(m_IsValidCmnaOrigen == false)
					throw new LtInvalidStateException("The Property CmnaOrigen is not valid. Set CmnaOrigenValid = true");
	
				return m_CmnaOrigen;
				//#EXMPL<< end code section
	
			}
			set
			{
				// Commune limited to 20 characters; index 9 follows DirOrigen's 8 in the sequence.
				CheckElementRestriction(9, value);
				value = WhitespaceUtils.Preserve(value);
				//#EXMPL>> Modify the body of this set function as required
				m_IsValidCmnaOrigen = true;
				m_CmnaOrigen = value;
				//#EXMPL<< end code section
	
			}
		}
	
	
		/// <summary>
		/// Gets and sets a flag used to indicate if CmnaOrigen is a valid element
		/// </summary>
		public bool IsValidCmnaOrigen
		{
			get
			{
				//#EXMPL>> Modify the body of this get function as required
				return m_IsValidCmnaOrigen;
				//#EXMPL<< end code section
	
			}
			set
			{
				if (value != m_IsValidCmnaOrigen)
				{
					//#EXMPL>> Modify the body of this set function as required
					CmnaOrigen = "";
					m_IsValidCmnaOrigen = value;
					//#EXMPL<< end code section
	
				}
			}
		}
	
	
		// ----- CiudadOrigen element accessors -----
		/// <summary>
		/// Gets or sets the CiudadOrigen of type xs:string
		/// </summary>
		[ElementInfoSeqPrimOpt("CiudadOrigen", "http://www.sii.cl/SiiDte", 
			"IsValidCiudadOrigen", null, ConversionType.String, null, 
			WhitespaceUtils.WhitespaceRule.Preserve, @"", "-1", "20", "", "", "", 
			"", "-1")]
		public string CiudadOrigen
		{
			get
			{
				//#EXMPL>> Modify the body of this get function as required
				if(m_IsValidCiudadOrigen == false)
					throw new LtInvalidStateException("The Property CiudadOrigen is not valid. Set CiudadOrigenValid = true");
	
				return m_CiudadOrigen;
				//#EXMPL<< end code section
	
			}
			set
			{
				// City, also limited to 20 characters, at index 10.
				CheckElementRestriction(10, value);
				value = WhitespaceUtils.Preserve(value);
				//#EXMPL>> Modify the body of this set function as required
				m_IsValidCiudadOrigen = true;
				m_CiudadOrigen = value;
				//#EXMPL<< end code section
	
			}
		}
	
	
		/// <summary>
		/// Gets and sets a flag used to indicate if CiudadOrigen is a valid element
		/// </summary>
		public bool IsValidCiudadOrigen
		{
			get
			{
				//#EXMPL>> Modify the body of this get function as required
				return m_IsValidCiudadOrigen;
				//#EXMPL<< end code section
	
			}
			set
			{
				if (value != m_IsValidCiudadOrigen)
				{
					//#EXMPL>> Modify the body of this set function as required
					CiudadOrigen = "";
					m_IsValidCiudadOrigen = value;
					//#EXMPL<< end code section
	
				}
			}
		}
	
	
		// ----- CdgVendedor element accessors -----
		/// <summary>
		/// Gets or sets the CdgVendedor of type xs:string
		/// </summary>
		[ElementInfoSeqPrimOpt("CdgVendedor", "http://www.sii.cl/SiiDte", 
			"IsValidCdgVendedor", null, ConversionType.String, null, 
			WhitespaceUtils.WhitespaceRule.Preserve, @"", "-1", "60", "", "", "", 
			"", "-1")]
		public string CdgVendedor
		{
			get
			{
				//#EXMPL>> Modify the body of this get function as required
				if(m_IsValidCdgVendedor == false)
					throw new LtInvalidStateException("The Property CdgVendedor is not valid. Set CdgVendedorValid = true");
	
				return m_CdgVendedor;
				//#EXMPL<< end code section
	
			}
			set
			{
				// Seller code of up to 60 characters, the last element of the sequence at index
				// 11.
				CheckElementRestriction(11, value);
				value = WhitespaceUtils.Preserve(value);
				//#EXMPL>> Modify the body of this set function as required
				m_IsValidCdgVendedor = true;
				m_CdgVendedor = value;
				//#EXMPL<< end code section
	
			}
		}
	
	
		/// <summary>
		/// Gets and sets a flag used to indicate if CdgVendedor is a valid element
		/// </summary>
		public bool IsValidCdgVendedor
		{
			get
			{
				//#EXMPL>> Modify the body of this get function as required
				return m_IsValidCdgVendedor;
				//#EXMPL<< end code section
	
			}
			set
			{
				// Uses the same reset as the other optional flags: the seller code becomes ""
				// before the requested flag value is stored.
				if (value != m_IsValidCdgVendedor)
				{
					//#EXMPL>> Modify the body of this set function as required
					CdgVendedor = "";
					m_IsValidCdgVendedor = value;
					//#EXMPL<< end code section
	
				}
			}
		}
	
	
		/// <summary>
		/// Public namespace, returning the same URI as TargetNamespace.
		/// </summary>
		public override string Namespace
		{
			get {return "http://www.sii.cl/SiiDte";}
		}
	
	
		/// <summary>
		/// Returns the object itself as the base the runtime works with, so no separate wrapper
		/// object is involved.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}
	}
	#endregion // End of Element class <Emisor>
	#endregion // End Types
}
