/*
 * Holds the issuer data of a tax document as a fixed XML sequence. The mandatory strings
 * RUTEmisor, RznSoc and GiroEmis start empty and can always be read. Telefono and Acteco are
 * collections created in Init and exposed without setters. The remaining scalars are optional, and
 * each pairs a value field with an IsValid flag that marks whether the element is present. Every
 * scalar setter passes the value to CheckElementRestriction with the element's position in the
 * sequence, so the restrictions in its attribute are applied before the field is written.
 */
#pragma warning disable 1591

namespace DocumentoDTE.SiiDte
{
	using System;
	using System.Data.SqlTypes;
	using System.Xml.Schema;
	using System.Xml.Serialization;
	using System.Security.Cryptography;
	using System.Security.Cryptography.Xml;
	using DocumentoDTE.EnvioDTE_v10Lib;
	using LiquidTechnologies.Runtime.Net20;
	using System.Xml.XPath;

	[XmlObjectInfo(XmlElementGroupType.Sequence, XmlElementType.Element, "Emisor", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false )]
	public class Emisor : XmlCommonBase
	{
		/// <summary>
		/// Issuer tax ID, checked against the pattern [0-9]+-([0-9]|K) on set: "1234567-K" matches,
		/// while "1234567-k" and "1234567K" do not.
		/// </summary>
		protected string m_RUTEmisor;
	
		protected string m_RznSoc;
	
		protected string m_GiroEmis;
	
		protected XmlSimpleTypeCollection<String> m_Telefono;
		
		protected string m_CorreoEmisor;
	
		/// <summary>
		/// Presence flag for CorreoEmisor: false means the element is absent and the getter throws.
		/// Each m_IsValid field below follows the same rule for the value before it.
		/// </summary>
		protected bool m_IsValidCorreoEmisor;
	
		protected XmlSimpleTypeCollection<BigInteger> m_Acteco;
		
		protected GuiaExport m_GuiaExport;
		
		protected string m_Sucursal;
	
		protected bool m_IsValidSucursal;
	
		/// <summary>
		/// Integer branch code; when cleared it is reset to 0 rather than "".
		/// </summary>
		protected BigInteger m_CdgSIISucur;
	
		protected bool m_IsValidCdgSIISucur;
	
		protected string m_DirOrigen;
	
		protected bool m_IsValidDirOrigen;
	
		protected string m_CmnaOrigen;
	
		protected bool m_IsValidCmnaOrigen;
	
		protected string m_CiudadOrigen;
	
		protected bool m_IsValidCiudadOrigen;
	
		protected string m_CdgVendedor;
	
		protected bool m_IsValidCdgVendedor;
	
		protected string m_IdAdicEmisor;
	
		protected bool m_IsValidIdAdicEmisor;
	
		/// <summary>
		/// Initialize a new instance of Emisor class.
		/// </summary>
		public Emisor() 
		{ 
			_elementName = "Emisor";
			Init();
		}
		
		/// <summary>
		/// Initialize a new instance of Emisor class.
		/// </summary>
		/// <param name="elementName">The name of the XML node that represents this instance</param>
		public Emisor( string elementName ) 
		{ 	 
			_elementName = elementName;
			Init();
		}
		
		/// <summary>
		/// Resets the instance
		/// </summary>
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
	
			// Mandatory strings start as "" rather than null, so their getters return a string on
			// a fresh instance without throwing.
			m_RUTEmisor = "";
			
			m_RznSoc = "";
			
			m_GiroEmis = "";
			// Created once here and never replaced, because the Telefono property has no setter.
			// Callers add and remove items on this instance, and Clone relies on the new
			// instance's Init having built an empty one.
			m_Telefono = new XmlSimpleTypeCollection<String>( "Telefono", "http://www.sii.cl/SiiDte", Conversions.ConversionType.String, 0, 2, null, WhitespaceUtils.WhitespaceRule.Replace, new PrimitiveRestrictions( "", "-1", "20", "", "", "", "", "-1") );
			
			m_CorreoEmisor = "";
			m_IsValidCorreoEmisor = false;
		
			m_Acteco = new XmlSimpleTypeCollection<BigInteger>( "Acteco", "http://www.sii.cl/SiiDte", Conversions.ConversionType.type_integer, 1, 4, null, WhitespaceUtils.WhitespaceRule.Collapse, new PrimitiveRestrictions( "", "-1", "-1", "1", "", "", "", "-1") );
			
			// GuiaExport has no presence flag; null is its absent state.
			m_GuiaExport = null;
			
			m_Sucursal = "";
			m_IsValidSucursal = false;
		
			m_CdgSIISucur = 0;
			m_IsValidCdgSIISucur = false;
		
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

		/// <summary>
		/// Clone this instance
		/// </summary>
		/// <returns>A clone of this instance</returns>
		public override object Clone()
		{
			// Constructing the copy runs Init, which gives it empty collections to fill and
			// default flags that the lines below overwrite.
			Emisor bc = new Emisor( _elementName ); 
			bc.m_RUTEmisor = m_RUTEmisor;
			bc.m_RznSoc = m_RznSoc;
			bc.m_GiroEmis = m_GiroEmis;
			// Items are added one at a time into the copy's own collection, so the two instances
			// never share a collection object.
			foreach( string vv in m_Telefono ) bc.m_Telefono.Add( vv );
			bc.m_CorreoEmisor = m_CorreoEmisor;
			bc.m_IsValidCorreoEmisor = m_IsValidCorreoEmisor;
			
			foreach( BigInteger vv in m_Acteco ) bc.m_Acteco.Add( vv );
			if( m_GuiaExport != null) bc.m_GuiaExport = (GuiaExport) m_GuiaExport.Clone();
			
			bc.m_Sucursal = m_Sucursal;
			bc.m_IsValidSucursal = m_IsValidSucursal;
			bc.m_CdgSIISucur = m_CdgSIISucur;
			bc.m_IsValidCdgSIISucur = m_IsValidCdgSIISucur;
			bc.m_DirOrigen = m_DirOrigen;
			bc.m_IsValidDirOrigen = m_IsValidDirOrigen;
			bc.m_CmnaOrigen = m_CmnaOrigen;
			bc.m_IsValidCmnaOrigen = m_IsValidCmnaOrigen;
			bc.m_CiudadOrigen = m_CiudadOrigen;
			bc.m_IsValidCiudadOrigen = m_IsValidCiudadOrigen;
			bc.m_CdgVendedor = m_CdgVendedor;
			bc.m_IsValidCdgVendedor = m_IsValidCdgVendedor;
			bc.m_IdAdicEmisor = m_IdAdicEmisor;
			bc.m_IsValidIdAdicEmisor = m_IsValidIdAdicEmisor;
			
			return bc;
		}
		
		/// <summary>
		/// Returns the Target Namespace URI associated with this instance
		/// </summary>
	    protected override string TargetNamespace
 		{
			get { return "http://www.sii.cl/SiiDte"; }
		}

		[ElementInfoSeqPrimMnd( "RUTEmisor", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Replace, @"[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1" )]
		public string RUTEmisor
		{
			set
			{
				value = WhitespaceUtils.Preserve( value );
				// The first argument is the element's position in the Emisor sequence: RUTEmisor
				// 0, RznSoc 1, GiroEmis 2, Telefono 3, CorreoEmisor 4, Acteco 5, GuiaExport 6,
				// then Sucursal 7 through IdAdicEmisor 13. Inserting or reordering an element
				// means renumbering every later call.
				CheckElementRestriction( 0, value );
				
				m_RUTEmisor = value;
			}
			get {	return m_RUTEmisor;	}
		}
			
		[ElementInfoSeqPrimMnd( "RznSoc", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Replace, "", "-1", "100", "", "", "", "", "-1" )]
		public string RznSoc
		{
			set
			{
				value = WhitespaceUtils.Preserve( value );
				CheckElementRestriction( 1, value );
				
				m_RznSoc = value;
			}
			get {	return m_RznSoc;	}
		}
			
		[ElementInfoSeqPrimMnd( "GiroEmis", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Replace, "", "1", "80", "", "", "", "", "-1" )]
		public string GiroEmis
		{
			set
			{
				value = WhitespaceUtils.Preserve( value );
				CheckElementRestriction( 2, value );
				
				m_GiroEmis = value;
			}
			get {	return m_GiroEmis;	}
		}
			
		[ElementInfoSeqPrimCol( "Telefono", "http://www.sii.cl/SiiDte" )]
		public XmlSimpleTypeCollection<String> Telefono
		{
			get { return m_Telefono; }
		}
		 
		[ElementInfoSeqPrimOpt( "CorreoEmisor", "http://www.sii.cl/SiiDte", "IsValidCorreoEmisor", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Replace, "", "-1", "80", "", "", "", "", "-1" )]
		public string CorreoEmisor
		{
			set
			{	
				CheckElementRestriction( 4, value );
				value = WhitespaceUtils.Preserve( value );
				
				// Any assignment, including "", marks the element present, so CorreoEmisor = ""
				// leaves it present with an empty value rather than absent.
				m_IsValidCorreoEmisor = true;
				m_CorreoEmisor = value;
			}
			get
			{
				// Callers must test IsValidCorreoEmisor first, because reading an absent optional
				// element throws instead of returning the default.
				if( !m_IsValidCorreoEmisor ) throw new LtInvalidStateException( "The Property CorreoEmisor is not valid. Set CorreoEmisorValid = true" );
		
				return m_CorreoEmisor; 
			}
		}
		
		public bool IsValidCorreoEmisor
		{
			set 
			{
				// Nothing happens unless the flag changes. Worked through: with the flag true and
				// the value "x", setting false first calls the CorreoEmisor setter with "", which
				// stores "" and sets the flag true; the flag is then set false. Setting true from
				// false leaves "" stored and the flag true. Either way the old value is discarded.
				if( value != m_IsValidCorreoEmisor )
				{
					this.CorreoEmisor = ""; // Reset string
					m_IsValidCorreoEmisor = value;
				}
			}
			get { return m_IsValidCorreoEmisor; }
		}
		
		[ElementInfoSeqPrimCol( "Acteco", "http://www.sii.cl/SiiDte" )]
		public XmlSimpleTypeCollection<BigInteger> Acteco
		{
			get { return m_Acteco; }
		}
		 
		[ElementInfoSeqClsOpt( "GuiaExport", "http://www.sii.cl/SiiDte", XmlElementType.Element, typeof(GuiaExport) )]
		public GuiaExport GuiaExport
		{
			set
			{
				// Assigning null makes the element absent. A non-null child is first renamed to
				// GuiaExport so it carries the element name this sequence expects.
				if( value == null ) m_GuiaExport = null;
				else 
				{
					SetElementName(value, "GuiaExport"); 
					m_GuiaExport = value;
				}
			}
			get {	return m_GuiaExport;	}
		}
			
		[ElementInfoSeqPrimOpt( "Sucursal", "http://www.sii.cl/SiiDte", "IsValidSucursal", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Replace, "", "-1", "20", "", "", "", "", "-1" )]
		public string Sucursal
		{
			set
			{	
				CheckElementRestriction( 7, value );
				value = WhitespaceUtils.Preserve( value );
				
				m_IsValidSucursal = true;
				m_Sucursal = value;
			}
			get
			{
				if( !m_IsValidSucursal ) throw new LtInvalidStateException( "The Property Sucursal is not valid. Set SucursalValid = true" );
		
				return m_Sucursal; 
			}
		}
		
		/// <summary>
		/// Same toggle as IsValidCorreoEmisor: any change clears Sucursal to "" before the flag
		/// takes the new value.
		/// </summary>
		public bool IsValidSucursal
		{
			set 
			{
				if( value != m_IsValidSucursal )
				{
					this.Sucursal = ""; // Reset string
					m_IsValidSucursal = value;
				}
			}
			get { return m_IsValidSucursal; }
		}
		
		[ElementInfoSeqPrimOpt( "CdgSIISucur", "http://www.sii.cl/SiiDte", "IsValidCdgSIISucur", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1" )]
		public BigInteger CdgSIISucur
		{
			set
			{	
				// This integer value has no whitespace step; only the restriction check runs
				// before the flag is raised.
				CheckElementRestriction( 8, value );
				
				m_IsValidCdgSIISucur = true;
				m_CdgSIISucur = value;
			}
			get
			{
				if( !m_IsValidCdgSIISucur ) throw new LtInvalidStateException( "The Property CdgSIISucur is not valid. Set CdgSIISucurValid = true" );
		
				return m_CdgSIISucur; 
			}
		}
		
		public bool IsValidCdgSIISucur
		{
			set 
			{
				// Same toggle as IsValidCorreoEmisor, but the cleared value is 0 and it is written
				// straight to the field, without the CdgSIISucur setter.
				if( value != m_IsValidCdgSIISucur )
				{
					this.m_CdgSIISucur = 0; // Reset integer
					m_IsValidCdgSIISucur = value;
				}
			}
			get { return m_IsValidCdgSIISucur; }
		}
		
		[ElementInfoSeqPrimOpt( "DirOrigen", "http://www.sii.cl/SiiDte", "IsValidDirOrigen", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Replace, "", "-1", "70", "", "", "", "", "-1" )]
		public string DirOrigen
		{
			set
			{	
				CheckElementRestriction( 9, value );
				value = WhitespaceUtils.Preserve( value );
				
				m_IsValidDirOrigen = true;
				m_DirOrigen = value;
			}
			get
			{
				if( !m_IsValidDirOrigen ) throw new LtInvalidStateException( "The Property DirOrigen is not valid. Set DirOrigenValid = true" );
		
				return m_DirOrigen; 
			}
		}
		
		public bool IsValidDirOrigen
		{
			set 
			{
				if( value != m_IsValidDirOrigen )
				{
					this.DirOrigen = ""; // Reset string
					m_IsValidDirOrigen = value;
				}
			}
			get { return m_IsValidDirOrigen; }
		}
		
		[ElementInfoSeqPrimOpt( "CmnaOrigen", "http://www.sii.cl/SiiDte", "IsValidCmnaOrigen", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Replace, "", "-1", "20", "", "", "", "", "-1" )]
		public string CmnaOrigen
		{
			set
			{	
				CheckElementRestriction( 10, value );
				value = WhitespaceUtils.Preserve( value );
				
				m_IsValidCmnaOrigen = true;
				m_CmnaOrigen = value;
			}
			get
			{
				if( !m_IsValidCmnaOrigen ) throw new LtInvalidStateException( "The Property CmnaOrigen is not valid. Set CmnaOrigenValid = true" );
		
				return m_CmnaOrigen; 
			}
		}
		
		public bool IsValidCmnaOrigen
		{
			set 
			{
				if( value != m_IsValidCmnaOrigen )
				{
					this.CmnaOrigen = ""; // Reset string
					m_IsValidCmnaOrigen = value;
				}
			}
			get { return m_IsValidCmnaOrigen; }
		}
		
		[ElementInfoSeqPrimOpt( "CiudadOrigen", "http://www.sii.cl/SiiDte", "IsValidCiudadOrigen", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Replace, "", "-1", "20", "", "", "", "", "-1" )]
		public string CiudadOrigen
		{
			set
			{	
				CheckElementRestriction( 11, value );
				value = WhitespaceUtils.Preserve( value );
				
				m_IsValidCiudadOrigen = true;
				m_CiudadOrigen = value;
			}
			get
			{
				if( !m_IsValidCiudadOrigen ) throw new LtInvalidStateException( "The Property CiudadOrigen is not valid. Set CiudadOrigenValid = true" );
		
				return m_CiudadOrigen; 
			}
		}
		
		public bool IsValidCiudadOrigen
		{
			set 
			{
				if( value != m_IsValidCiudadOrigen )
				{
					this.CiudadOrigen = ""; // Reset string
					m_IsValidCiudadOrigen = value;
				}
			}
			get { return m_IsValidCiudadOrigen; }
		}
		
		[ElementInfoSeqPrimOpt( "CdgVendedor", "http://www.sii.cl/SiiDte", "IsValidCdgVendedor", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Replace, "", "-1", "60", "", "", "", "", "-1" )]
		public string CdgVendedor
		{
			set
			{	
				CheckElementRestriction( 12, value );
				value = WhitespaceUtils.Preserve( value );
				
				m_IsValidCdgVendedor = true;
				m_CdgVendedor = value;
			}
			get
			{
				if( !m_IsValidCdgVendedor ) throw new LtInvalidStateException( "The Property CdgVendedor is not valid. Set CdgVendedorValid = true" );
		
				return m_CdgVendedor; 
			}
		}
		
		public bool IsValidCdgVendedor
		{
			set 
			{
				if( value != m_IsValidCdgVendedor )
				{
					this.CdgVendedor = ""; // Reset string
					m_IsValidCdgVendedor = value;
				}
			}
			get { return m_IsValidCdgVendedor; }
		}
		
		[ElementInfoSeqPrimOpt( "IdAdicEmisor", "http://www.sii.cl/SiiDte", "IsValidIdAdicEmisor", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Replace, "", "1", "20", "", "", "", "", "-1" )]
		public string IdAdicEmisor
		{
			set
			{	
				CheckElementRestriction( 13, value );
				value = WhitespaceUtils.Preserve( value );
				
				m_IsValidIdAdicEmisor = true;
				m_IdAdicEmisor = value;
			}
			get
			{
				if( !m_IsValidIdAdicEmisor ) throw new LtInvalidStateException( "The Property IdAdicEmisor is not valid. Set IdAdicEmisorValid = true" );
		
				return m_IdAdicEmisor; 
			}
		}
		
		/// <summary>
		/// Same toggle as the other IsValid properties, but it writes "" straight to the field, so
		/// the reset skips the CheckElementRestriction call that a normal assignment runs.
		/// </summary>
		public bool IsValidIdAdicEmisor
		{
			set 
			{
				if( value != m_IsValidIdAdicEmisor )
				{
					this.m_IdAdicEmisor = ""; // Reset string
					m_IsValidIdAdicEmisor = value;
				}
			}
			get { return m_IsValidIdAdicEmisor; }
		}
		
	    /// <summary>
	    /// Returns the Target Namespace URI associated with this instance
	    /// </summary>
	    public override string Namespace
 		{
			get { return "http://www.sii.cl/SiiDte"; }
		}

		/// <summary>
		/// Returns this instance as an XmlObjectBase object
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			// The object is its own base, so changes made through the returned reference act on
			// this Emisor.
			return this;
		}

	    
	}
}
#pragma warning restore 1591
