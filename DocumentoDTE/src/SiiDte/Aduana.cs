/*
 * Holds the customs and shipping values of one Aduana element as pairs of a presence flag and a
 * value, which callers and the XML runtime reach through the attributed properties. Construction
 * sets the element name and calls Init. Init puts every value at its default, clears every flag
 * and creates an empty TipoBultos collection. Each setter checks the value against its element
 * restriction by index, may normalise whitespace, then marks the value present. Each getter throws
 * while its flag is false, and the IsValid properties add or drop a value. Clone copies every pair
 * and makes its own copy of each package entry. Warnings 108, 162 and 628 are turned off for the
 * file and turned back on after the namespace closes.
 */
#pragma warning disable 108
#pragma warning disable 162
#pragma warning disable 628

using System;
using System.Xml.XPath;

namespace DocumentoDTE.SiiDte {
#region Class Aduana
[global::LiquidTechnologies.Runtime.Net20.XmlObjectInfo(global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.Sequence,  global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.XmlElementTypeClass,  "Aduana", "http://www.sii.cl/SiiDte", true, false, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeUnknown, null, false)]
public class Aduana : global::DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
{
// Member variables
	protected bool m_IsValidCodModVenta;
	/// <summary>
	/// Every optional value uses two fields: the bool just above says whether the value is present,
	/// and this field holds it. The property setters, the IsValid setters, Init and Clone all
	/// change both fields of a pair together, so they stay in step.
	/// </summary>
	protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_CodModVenta;
	protected bool m_IsValidCodClauVenta;
	protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_CodClauVenta;
	protected bool m_IsValidTotClauVenta;
	/// <summary>
	/// Amounts and weights are decimal, while codes and counts use the runtime's BigInteger; each
	/// property's attribute names the same conversion type as its field.
	/// </summary>
	protected decimal m_TotClauVenta;
	protected bool m_IsValidCodViaTransp;
	protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_CodViaTransp;
	protected bool m_IsValidNombreTransp;
	/// <summary>
	/// String values reset to an empty string rather than null, both in Init and when a flag is
	/// toggled.
	/// </summary>
	protected global::System.String m_NombreTransp;
	protected bool m_IsValidRUTCiaTransp;
	protected global::System.String m_RUTCiaTransp;
	protected bool m_IsValidNomCiaTransp;
	protected global::System.String m_NomCiaTransp;
	protected bool m_IsValidIdAdicTransp;
	protected global::System.String m_IdAdicTransp;
	protected bool m_IsValidBooking;
	protected global::System.String m_Booking;
	protected bool m_IsValidOperador;
	protected global::System.String m_Operador;
	protected bool m_IsValidCodPtoEmbarque;
	protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_CodPtoEmbarque;
	protected bool m_IsValidIdAdicPtoEmb;
	protected global::System.String m_IdAdicPtoEmb;
	protected bool m_IsValidCodPtoDesemb;
	protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_CodPtoDesemb;
	protected bool m_IsValidIdAdicPtoDesemb;
	protected global::System.String m_IdAdicPtoDesemb;
	protected bool m_IsValidTara;
	protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_Tara;
	protected bool m_IsValidCodUnidMedTara;
	protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_CodUnidMedTara;
	protected bool m_IsValidPesoBruto;
	protected decimal m_PesoBruto;
	protected bool m_IsValidCodUnidPesoBruto;
	protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_CodUnidPesoBruto;
	protected bool m_IsValidPesoNeto;
	protected decimal m_PesoNeto;
	protected bool m_IsValidCodUnidPesoNeto;
	protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_CodUnidPesoNeto;
	protected bool m_IsValidTotItems;
	protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_TotItems;
	protected bool m_IsValidTotBultos;
	protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_TotBultos;
	/// <summary>
	/// Unlike the other members, the package list has no validity flag. Only Init creates it;
	/// afterwards only its contents change, because the TipoBultos property has a getter and no
	/// setter.
	/// </summary>
	protected global::DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<global::DocumentoDTE.SiiDte.TipoBultos > m_TipoBultos;
	protected bool m_IsValidMntFlete;
	protected decimal m_MntFlete;
	protected bool m_IsValidMntSeguro;
	protected decimal m_MntSeguro;
	protected bool m_IsValidCodPaisRecep;
	protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_CodPaisRecep;
	protected bool m_IsValidCodPaisDestin;
	protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_CodPaisDestin;

// Constructors
public Aduana()
{
 // The parameterless constructor uses the schema's element name. The other constructor lets the
 // same type be written under a different name, and Clone passes _elementName on to keep it.
 _elementName = "Aduana";
 // Init runs after the name is stored and leaves every optional value absent.
 Init();
}

public Aduana(global::System.String elementName)
{
 // The given name is stored as is, with no check made here.
 _elementName = elementName;
 Init();
}

// Methods
protected override void Init()
{
 // Registration is reached through its type name, so this writes a shared static member on every
 // construction of an Aduana, before any member is reset.
 global::DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
 // Values are reset directly through their fields and not through the properties. This bypasses
 // the restriction checks and leaves every flag false; going through a setter would mark each
 // value present.
 m_CodModVenta = 0;
 m_IsValidCodModVenta = false;
 m_CodClauVenta = 0;
 m_IsValidCodClauVenta = false;
 m_TotClauVenta = default(decimal);
 m_IsValidTotClauVenta = false;
 m_CodViaTransp = 0;
 m_IsValidCodViaTransp = false;
 // Strings start as "", so no field of this object holds null after Init.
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
 m_PesoBruto = default(decimal);
 m_IsValidPesoBruto = false;
 m_CodUnidPesoBruto = 0;
 m_IsValidCodUnidPesoBruto = false;
 m_PesoNeto = default(decimal);
 m_IsValidPesoNeto = false;
 m_CodUnidPesoNeto = 0;
 m_IsValidCodUnidPesoNeto = false;
 m_TotItems = 0;
 m_IsValidTotItems = false;
 m_TotBultos = 0;
 m_IsValidTotBultos = false;
 // Builds a new, empty collection tied to the TipoBultos element name and namespace. Because Init
 // assigns a new instance, a collection reference taken from this object earlier no longer belongs
 // to it after Init runs again.
 m_TipoBultos = new global::DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<global::DocumentoDTE.SiiDte.TipoBultos >("TipoBultos", "http://www.sii.cl/SiiDte", 0, 10, false);
 m_MntFlete = default(decimal);
 m_IsValidMntFlete = false;
 m_MntSeguro = default(decimal);
 m_IsValidMntSeguro = false;
 m_CodPaisRecep = 0;
 m_IsValidCodPaisRecep = false;
 m_CodPaisDestin = 0;
 m_IsValidCodPaisDestin = false;
}

public override object Clone()
{
 // The copy gets the same element name. Its constructor has already run Init, so the copy starts
 // with its own empty TipoBultos collection before any entries are added below.
 Aduana clonedObject = new Aduana(_elementName);
 // Values and flags are copied by plain assignment, not through the setters. No restriction check
 // runs, and a value that is absent in the source stays absent in the copy.
 clonedObject.m_CodModVenta = this.m_CodModVenta;
 clonedObject.m_IsValidCodModVenta = this.m_IsValidCodModVenta;
 clonedObject.m_CodClauVenta = this.m_CodClauVenta;
 clonedObject.m_IsValidCodClauVenta = this.m_IsValidCodClauVenta;
 clonedObject.m_TotClauVenta = this.m_TotClauVenta;
 clonedObject.m_IsValidTotClauVenta = this.m_IsValidTotClauVenta;
 clonedObject.m_CodViaTransp = this.m_CodViaTransp;
 clonedObject.m_IsValidCodViaTransp = this.m_IsValidCodViaTransp;
 clonedObject.m_NombreTransp = this.m_NombreTransp;
 clonedObject.m_IsValidNombreTransp = this.m_IsValidNombreTransp;
 clonedObject.m_RUTCiaTransp = this.m_RUTCiaTransp;
 clonedObject.m_IsValidRUTCiaTransp = this.m_IsValidRUTCiaTransp;
 clonedObject.m_NomCiaTransp = this.m_NomCiaTransp;
 clonedObject.m_IsValidNomCiaTransp = this.m_IsValidNomCiaTransp;
 clonedObject.m_IdAdicTransp = this.m_IdAdicTransp;
 clonedObject.m_IsValidIdAdicTransp = this.m_IsValidIdAdicTransp;
 clonedObject.m_Booking = this.m_Booking;
 clonedObject.m_IsValidBooking = this.m_IsValidBooking;
 clonedObject.m_Operador = this.m_Operador;
 clonedObject.m_IsValidOperador = this.m_IsValidOperador;
 clonedObject.m_CodPtoEmbarque = this.m_CodPtoEmbarque;
 clonedObject.m_IsValidCodPtoEmbarque = this.m_IsValidCodPtoEmbarque;
 clonedObject.m_IdAdicPtoEmb = this.m_IdAdicPtoEmb;
 clonedObject.m_IsValidIdAdicPtoEmb = this.m_IsValidIdAdicPtoEmb;
 clonedObject.m_CodPtoDesemb = this.m_CodPtoDesemb;
 clonedObject.m_IsValidCodPtoDesemb = this.m_IsValidCodPtoDesemb;
 clonedObject.m_IdAdicPtoDesemb = this.m_IdAdicPtoDesemb;
 clonedObject.m_IsValidIdAdicPtoDesemb = this.m_IsValidIdAdicPtoDesemb;
 clonedObject.m_Tara = this.m_Tara;
 clonedObject.m_IsValidTara = this.m_IsValidTara;
 clonedObject.m_CodUnidMedTara = this.m_CodUnidMedTara;
 clonedObject.m_IsValidCodUnidMedTara = this.m_IsValidCodUnidMedTara;
 clonedObject.m_PesoBruto = this.m_PesoBruto;
 clonedObject.m_IsValidPesoBruto = this.m_IsValidPesoBruto;
 clonedObject.m_CodUnidPesoBruto = this.m_CodUnidPesoBruto;
 clonedObject.m_IsValidCodUnidPesoBruto = this.m_IsValidCodUnidPesoBruto;
 clonedObject.m_PesoNeto = this.m_PesoNeto;
 clonedObject.m_IsValidPesoNeto = this.m_IsValidPesoNeto;
 clonedObject.m_CodUnidPesoNeto = this.m_CodUnidPesoNeto;
 clonedObject.m_IsValidCodUnidPesoNeto = this.m_IsValidCodUnidPesoNeto;
 clonedObject.m_TotItems = this.m_TotItems;
 clonedObject.m_IsValidTotItems = this.m_IsValidTotItems;
 clonedObject.m_TotBultos = this.m_TotBultos;
 clonedObject.m_IsValidTotBultos = this.m_IsValidTotBultos;
// Each package entry is cloned and the copy is added to the clone's collection, so the clone holds
// its own entry objects rather than the same references. The casts reach the Add of the templated
// collection base and the Clone of XmlObjectBase. An empty source collection leaves the clone's
// collection empty.
foreach ( global::DocumentoDTE.SiiDte.TipoBultos oTipoBultos  in this.m_TipoBultos ) 
{
((global::LiquidTechnologies.Runtime.Net20.XmlTemplatedCollectionBase<global::DocumentoDTE.SiiDte.TipoBultos >)clonedObject.m_TipoBultos).Add((global::DocumentoDTE.SiiDte.TipoBultos)((global::DocumentoDTE.SiiDte.TipoBultos)((global::LiquidTechnologies.Runtime.Net20.XmlObjectBase)oTipoBultos).Clone()));
}
 // The remaining pairs follow the same pattern. A field added to the class must also be copied
 // here; otherwise the clone keeps that field's Init default with its flag false.
 clonedObject.m_MntFlete = this.m_MntFlete;
 clonedObject.m_IsValidMntFlete = this.m_IsValidMntFlete;
 clonedObject.m_MntSeguro = this.m_MntSeguro;
 clonedObject.m_IsValidMntSeguro = this.m_IsValidMntSeguro;
 clonedObject.m_CodPaisRecep = this.m_CodPaisRecep;
 clonedObject.m_IsValidCodPaisRecep = this.m_IsValidCodPaisRecep;
 clonedObject.m_CodPaisDestin = this.m_CodPaisDestin;
 clonedObject.m_IsValidCodPaisDestin = this.m_IsValidCodPaisDestin;

// Returned as object to match the Clone override, so callers cast the result back to Aduana.
return clonedObject;
}

protected override global::System.String TargetNamespace
{
// Returns the same URI that appears in the class and property attributes; Namespace below returns
// the same string.
get { return  "http://www.sii.cl/SiiDte";}
}


// Public properties
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CodModVenta", "http://www.sii.cl/SiiDte", "IsValidCodModVenta", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeBigInteger, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
	public global::LiquidTechnologies.Runtime.Net20.BigInteger CodModVenta
	{
		// Reading an absent value is an error, not a 0: the getter throws LtInvalidStateException
		// while the flag is false. Callers test IsValidCodModVenta first when the element may be
		// missing.
		get 
		{
			if ( ! m_IsValidCodModVenta ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CodModVenta is not valid. Set CodModVentaValid = true");
			return m_CodModVenta;
		}
		set 
		{
			// The restriction check at index 0 runs before either field changes. If it throws,
			// both the old value and the old flag remain. Once it passes, the flag becomes true,
			// so setting a value is also how a caller makes it present.
			CheckElementRestriction(0, @value);
			m_IsValidCodModVenta = true;
			m_CodModVenta = value;
		}
	}
	public bool IsValidCodModVenta
	{
		get { return m_IsValidCodModVenta; }
		// Changing the flag first stores 0 straight in the field, with no check. Going from false to
		// true leaves 0 present. Going from true to false stores 0, then clears the flag. Assigning
		// the flag the value it already has changes nothing, so an existing value is kept.
		set { if (value != m_IsValidCodModVenta) { m_CodModVenta = 0; m_IsValidCodModVenta = value; } }
	}

	/// <summary>
	/// The attribute ties this property to the CodClauVenta element, names IsValidCodClauVenta as
	/// its flag, and gives BigInteger conversion with collapsed whitespace. Apart from the names,
	/// it matches CodModVenta's attribute.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CodClauVenta", "http://www.sii.cl/SiiDte", "IsValidCodClauVenta", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeBigInteger, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
	public global::LiquidTechnologies.Runtime.Net20.BigInteger CodClauVenta
	{
		get 
		{
			if ( ! m_IsValidCodClauVenta ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CodClauVenta is not valid. Set CodClauVentaValid = true");
			return m_CodClauVenta;
		}
		set 
		{
			// Indexes count the members in declaration order from 0 at CodModVenta, so this code's
			// restriction is number 1.
			CheckElementRestriction(1, @value);
			m_IsValidCodClauVenta = true;
			m_CodClauVenta = value;
		}
	}
	public bool IsValidCodClauVenta
	{
		get { return m_IsValidCodClauVenta; }
		// Turning the flag on for an absent code leaves a present value of 0, and a real value has
		// to be written after that.
		set { if (value != m_IsValidCodClauVenta) { m_CodClauVenta = 0; m_IsValidCodClauVenta = value; } }
	}

	/// <summary>
	/// The attribute gives this amount the range 0.01 to 9999999999999999.99, two decimal places at
	/// each end, with decimal conversion.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("TotClauVenta", "http://www.sii.cl/SiiDte", "IsValidTotClauVenta", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeDecimal, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
	public decimal TotClauVenta
	{
		get 
		{
			if ( ! m_IsValidTotClauVenta ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TotClauVenta is not valid. Set TotClauVentaValid = true");
			return m_TotClauVenta;
		}
		set 
		{
			// A decimal keeps the scale it was given, so 12.50 and 12.5 are stored as passed; the
			// check at index 2 still runs first.
			CheckElementRestriction(2, @value);
			m_IsValidTotClauVenta = true;
			m_TotClauVenta = value;
		}
	}
	public bool IsValidTotClauVenta
	{
		get { return m_IsValidTotClauVenta; }
		// The reset writes default(decimal), which is 0m, straight to the field. The index 2 check
		// does not run, so 0 is stored before the flag takes its new value.
		set { if (value != m_IsValidTotClauVenta) { m_TotClauVenta = default(decimal); m_IsValidTotClauVenta = value; } }
	}

	/// <summary>
	/// Transport-mode code with the same BigInteger pattern as the sale codes; its restriction is
	/// at index 3.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CodViaTransp", "http://www.sii.cl/SiiDte", "IsValidCodViaTransp", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeBigInteger, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
	public global::LiquidTechnologies.Runtime.Net20.BigInteger CodViaTransp
	{
		get 
		{
			if ( ! m_IsValidCodViaTransp ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CodViaTransp is not valid. Set CodViaTranspValid = true");
			return m_CodViaTransp;
		}
		set 
		{
			// As in the other setters, a failing check at index 3 leaves the earlier value and
			// flag in place.
			CheckElementRestriction(3, @value);
			m_IsValidCodViaTransp = true;
			m_CodViaTransp = value;
		}
	}
	public bool IsValidCodViaTransp
	{
		get { return m_IsValidCodViaTransp; }
		set { if (value != m_IsValidCodViaTransp) { m_CodViaTransp = 0; m_IsValidCodViaTransp = value; } }
	}

	/// <summary>
	/// First string member. Its attribute gives String conversion, the Preserve whitespace rule and
	/// an empty pattern.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("NombreTransp", "http://www.sii.cl/SiiDte", "IsValidNombreTransp", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeString, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "40", "", "", "", "", "-1")]
	public global::System.String NombreTransp
	{
		get 
		{
			if ( ! m_IsValidNombreTransp ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property NombreTransp is not valid. Set NombreTranspValid = true");
			return m_NombreTransp;
		}
		set 
		{
			// The check runs on the raw string, and WhitespaceUtils.Preserve is applied
			// afterwards. Moving these two lines would mean a different string gets checked from
			// the one that gets stored.
			CheckElementRestriction(4, @value);
			value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(@value);
			m_IsValidNombreTransp = true;
			m_NombreTransp = value;
		}
	}
	public bool IsValidNombreTransp
	{
		get { return m_IsValidNombreTransp; }
		// Dropping the name stores "" through the setter before the flag is cleared, so no earlier
		// text survives turning the flag off and back on.
		set { if (value != m_IsValidNombreTransp) { NombreTransp = ""; m_IsValidNombreTransp = value; } }
	}

	/// <summary>
	/// Only member with a pattern: [0-9]+-([0-9]|K), meaning one or more digits, a hyphen, then one
	/// digit or the letter K. For example, 12345678-K and 7654321-5 have that shape, while
	/// 12345678K has none. The attribute also carries 3 and 10.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("RUTCiaTransp", "http://www.sii.cl/SiiDte", "IsValidRUTCiaTransp", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeString, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
	public global::System.String RUTCiaTransp
	{
		get 
		{
			if ( ! m_IsValidRUTCiaTransp ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property RUTCiaTransp is not valid. Set RUTCiaTranspValid = true");
			return m_RUTCiaTransp;
		}
		set 
		{
			// Index 5 is the restriction that carries the pattern above; the value is checked
			// before whitespace handling, as with the other strings.
			CheckElementRestriction(5, @value);
			value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(@value);
			m_IsValidRUTCiaTransp = true;
			m_RUTCiaTransp = value;
		}
	}
	public bool IsValidRUTCiaTransp
	{
		get { return m_IsValidRUTCiaTransp; }
		// Toggling the flag stores "" straight in the field, and the check at index 5 never sees
		// that empty string.
		set { if (value != m_IsValidRUTCiaTransp) { m_RUTCiaTransp = ""; m_IsValidRUTCiaTransp = value; } }
	}

	/// <summary>
	/// Carries the same whitespace rule and the same arguments as NombreTransp; only the names and
	/// the index, 6, differ.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("NomCiaTransp", "http://www.sii.cl/SiiDte", "IsValidNomCiaTransp", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeString, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "40", "", "", "", "", "-1")]
	public global::System.String NomCiaTransp
	{
		get 
		{
			if ( ! m_IsValidNomCiaTransp ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property NomCiaTransp is not valid. Set NomCiaTranspValid = true");
			return m_NomCiaTransp;
		}
		set 
		{
			// The check at index 6 runs before anything is stored, and Preserve is applied after
			// it.
			CheckElementRestriction(6, @value);
			value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(@value);
			m_IsValidNomCiaTransp = true;
			m_NomCiaTransp = value;
		}
	}
	public bool IsValidNomCiaTransp
	{
		get { return m_IsValidNomCiaTransp; }
		set { if (value != m_IsValidNomCiaTransp) { NomCiaTransp = ""; m_IsValidNomCiaTransp = value; } }
	}

	/// <summary>
	/// This identifier and the Booking, Operador and port-detail strings after it carry 1 and 20 in
	/// their attributes, where the two name fields carry -1 and 40.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("IdAdicTransp", "http://www.sii.cl/SiiDte", "IsValidIdAdicTransp", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeString, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "20", "", "", "", "", "-1")]
	public global::System.String IdAdicTransp
	{
		get 
		{
			if ( ! m_IsValidIdAdicTransp ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IdAdicTransp is not valid. Set IdAdicTranspValid = true");
			return m_IdAdicTransp;
		}
		set 
		{
			// The check at index 7 runs before Preserve and before the flag is set.
			CheckElementRestriction(7, @value);
			value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(@value);
			m_IsValidIdAdicTransp = true;
			m_IdAdicTransp = value;
		}
	}
	public bool IsValidIdAdicTransp
	{
		get { return m_IsValidIdAdicTransp; }
		set { if (value != m_IsValidIdAdicTransp) { m_IdAdicTransp = ""; m_IsValidIdAdicTransp = value; } }
	}

	/// <summary>
	/// Free-text reference string with the same attribute arguments as IdAdicTransp, checked at
	/// index 8.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Booking", "http://www.sii.cl/SiiDte", "IsValidBooking", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeString, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "20", "", "", "", "", "-1")]
	public global::System.String Booking
	{
		get 
		{
			if ( ! m_IsValidBooking ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Booking is not valid. Set BookingValid = true");
			return m_Booking;
		}
		set 
		{
			// If the check at index 8 throws, an earlier Booking value and its flag stay as they
			// were.
			CheckElementRestriction(8, @value);
			value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(@value);
			m_IsValidBooking = true;
			m_Booking = value;
		}
	}
	public bool IsValidBooking
	{
		get { return m_IsValidBooking; }
		set { if (value != m_IsValidBooking) { m_Booking = ""; m_IsValidBooking = value; } }
	}

	/// <summary>
	/// Free-text string with the same rules as Booking; its restriction is at index 9.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Operador", "http://www.sii.cl/SiiDte", "IsValidOperador", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeString, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "20", "", "", "", "", "-1")]
	public global::System.String Operador
	{
		get 
		{
			if ( ! m_IsValidOperador ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Operador is not valid. Set OperadorValid = true");
			return m_Operador;
		}
		set 
		{
			CheckElementRestriction(9, @value);
			value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(@value);
			m_IsValidOperador = true;
			m_Operador = value;
		}
	}
	public bool IsValidOperador
	{
		get { return m_IsValidOperador; }
		// Same toggle as the other strings: the new state always starts from "".
		set { if (value != m_IsValidOperador) { m_Operador = ""; m_IsValidOperador = value; } }
	}

	/// <summary>
	/// The port codes pair up with the IdAdic strings that follow them. Each is still a separate
	/// optional pair, and nothing in this class requires one when the other is present.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CodPtoEmbarque", "http://www.sii.cl/SiiDte", "IsValidCodPtoEmbarque", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeBigInteger, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
	public global::LiquidTechnologies.Runtime.Net20.BigInteger CodPtoEmbarque
	{
		get 
		{
			if ( ! m_IsValidCodPtoEmbarque ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CodPtoEmbarque is not valid. Set CodPtoEmbarqueValid = true");
			return m_CodPtoEmbarque;
		}
		set 
		{
			// The check at index 10 runs before the flag is set.
			CheckElementRestriction(10, @value);
			m_IsValidCodPtoEmbarque = true;
			m_CodPtoEmbarque = value;
		}
	}
	public bool IsValidCodPtoEmbarque
	{
		get { return m_IsValidCodPtoEmbarque; }
		set { if (value != m_IsValidCodPtoEmbarque) { m_CodPtoEmbarque = 0; m_IsValidCodPtoEmbarque = value; } }
	}

	/// <summary>
	/// String detail for the loading port, with the same attribute arguments as IdAdicTransp and
	/// its restriction at index 11.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("IdAdicPtoEmb", "http://www.sii.cl/SiiDte", "IsValidIdAdicPtoEmb", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeString, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "20", "", "", "", "", "-1")]
	public global::System.String IdAdicPtoEmb
	{
		get 
		{
			if ( ! m_IsValidIdAdicPtoEmb ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IdAdicPtoEmb is not valid. Set IdAdicPtoEmbValid = true");
			return m_IdAdicPtoEmb;
		}
		set 
		{
			CheckElementRestriction(11, @value);
			value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(@value);
			m_IsValidIdAdicPtoEmb = true;
			m_IdAdicPtoEmb = value;
		}
	}
	public bool IsValidIdAdicPtoEmb
	{
		get { return m_IsValidIdAdicPtoEmb; }
		set { if (value != m_IsValidIdAdicPtoEmb) { m_IdAdicPtoEmb = ""; m_IsValidIdAdicPtoEmb = value; } }
	}

	/// <summary>
	/// Unloading-port code, a BigInteger checked at index 12, independent of the loading-port pair.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CodPtoDesemb", "http://www.sii.cl/SiiDte", "IsValidCodPtoDesemb", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeBigInteger, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
	public global::LiquidTechnologies.Runtime.Net20.BigInteger CodPtoDesemb
	{
		get 
		{
			if ( ! m_IsValidCodPtoDesemb ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CodPtoDesemb is not valid. Set CodPtoDesembValid = true");
			return m_CodPtoDesemb;
		}
		set 
		{
			CheckElementRestriction(12, @value);
			m_IsValidCodPtoDesemb = true;
			m_CodPtoDesemb = value;
		}
	}
	public bool IsValidCodPtoDesemb
	{
		get { return m_IsValidCodPtoDesemb; }
		set { if (value != m_IsValidCodPtoDesemb) { m_CodPtoDesemb = 0; m_IsValidCodPtoDesemb = value; } }
	}

	/// <summary>
	/// Detail string for the unloading port; its restriction is at index 13.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("IdAdicPtoDesemb", "http://www.sii.cl/SiiDte", "IsValidIdAdicPtoDesemb", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeString, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "20", "", "", "", "", "-1")]
	public global::System.String IdAdicPtoDesemb
	{
		get 
		{
			if ( ! m_IsValidIdAdicPtoDesemb ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IdAdicPtoDesemb is not valid. Set IdAdicPtoDesembValid = true");
			return m_IdAdicPtoDesemb;
		}
		set 
		{
			CheckElementRestriction(13, @value);
			value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(@value);
			m_IsValidIdAdicPtoDesemb = true;
			m_IdAdicPtoDesemb = value;
		}
	}
	public bool IsValidIdAdicPtoDesemb
	{
		get { return m_IsValidIdAdicPtoDesemb; }
		set { if (value != m_IsValidIdAdicPtoDesemb) { m_IdAdicPtoDesemb = ""; m_IsValidIdAdicPtoDesemb = value; } }
	}

	/// <summary>
	/// Tara is a BigInteger, so it holds whole numbers only, unlike the decimal weights below. Its
	/// unit is a separate pair, CodUnidMedTara, and setting one does not set the other.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Tara", "http://www.sii.cl/SiiDte", "IsValidTara", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeBigInteger, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
	public global::LiquidTechnologies.Runtime.Net20.BigInteger Tara
	{
		get 
		{
			if ( ! m_IsValidTara ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Tara is not valid. Set TaraValid = true");
			return m_Tara;
		}
		set 
		{
			// The check at index 14 runs first, as with every other code.
			CheckElementRestriction(14, @value);
			m_IsValidTara = true;
			m_Tara = value;
		}
	}
	public bool IsValidTara
	{
		get { return m_IsValidTara; }
		set { if (value != m_IsValidTara) { m_Tara = 0; m_IsValidTara = value; } }
	}

	/// <summary>
	/// Unit code for Tara, checked at index 15; a Tara value can be present while this stays
	/// absent, and the other way round.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CodUnidMedTara", "http://www.sii.cl/SiiDte", "IsValidCodUnidMedTara", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeBigInteger, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
	public global::LiquidTechnologies.Runtime.Net20.BigInteger CodUnidMedTara
	{
		get 
		{
			if ( ! m_IsValidCodUnidMedTara ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CodUnidMedTara is not valid. Set CodUnidMedTaraValid = true");
			return m_CodUnidMedTara;
		}
		set 
		{
			CheckElementRestriction(15, @value);
			m_IsValidCodUnidMedTara = true;
			m_CodUnidMedTara = value;
		}
	}
	public bool IsValidCodUnidMedTara
	{
		get { return m_IsValidCodUnidMedTara; }
		set { if (value != m_IsValidCodUnidMedTara) { m_CodUnidMedTara = 0; m_IsValidCodUnidMedTara = value; } }
	}

	/// <summary>
	/// PesoBruto is a decimal with no range in its attribute, unlike TotClauVenta, MntFlete and
	/// MntSeguro.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("PesoBruto", "http://www.sii.cl/SiiDte", "IsValidPesoBruto", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeDecimal, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
	public decimal PesoBruto
	{
		get 
		{
			if ( ! m_IsValidPesoBruto ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property PesoBruto is not valid. Set PesoBrutoValid = true");
			return m_PesoBruto;
		}
		set 
		{
			// The check at index 16 runs before the flag is set.
			CheckElementRestriction(16, @value);
			m_IsValidPesoBruto = true;
			m_PesoBruto = value;
		}
	}
	public bool IsValidPesoBruto
	{
		get { return m_IsValidPesoBruto; }
		set { if (value != m_IsValidPesoBruto) { PesoBruto = default(decimal); m_IsValidPesoBruto = value; } }
	}

	/// <summary>
	/// Unit code for the gross weight, a separate pair checked at index 17.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CodUnidPesoBruto", "http://www.sii.cl/SiiDte", "IsValidCodUnidPesoBruto", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeBigInteger, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
	public global::LiquidTechnologies.Runtime.Net20.BigInteger CodUnidPesoBruto
	{
		get 
		{
			if ( ! m_IsValidCodUnidPesoBruto ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CodUnidPesoBruto is not valid. Set CodUnidPesoBrutoValid = true");
			return m_CodUnidPesoBruto;
		}
		set 
		{
			CheckElementRestriction(17, @value);
			m_IsValidCodUnidPesoBruto = true;
			m_CodUnidPesoBruto = value;
		}
	}
	public bool IsValidCodUnidPesoBruto
	{
		get { return m_IsValidCodUnidPesoBruto; }
		set { if (value != m_IsValidCodUnidPesoBruto) { m_CodUnidPesoBruto = 0; m_IsValidCodUnidPesoBruto = value; } }
	}

	/// <summary>
	/// PesoNeto follows the same pattern as PesoBruto. Nothing in this class compares the net and
	/// gross weights or requires matching units.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("PesoNeto", "http://www.sii.cl/SiiDte", "IsValidPesoNeto", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeDecimal, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
	public decimal PesoNeto
	{
		get 
		{
			if ( ! m_IsValidPesoNeto ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property PesoNeto is not valid. Set PesoNetoValid = true");
			return m_PesoNeto;
		}
		set 
		{
			// The check at index 18 runs first.
			CheckElementRestriction(18, @value);
			m_IsValidPesoNeto = true;
			m_PesoNeto = value;
		}
	}
	public bool IsValidPesoNeto
	{
		get { return m_IsValidPesoNeto; }
		set { if (value != m_IsValidPesoNeto) { PesoNeto = default(decimal); m_IsValidPesoNeto = value; } }
	}

	/// <summary>
	/// Unit code for the net weight; its restriction is at index 19.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CodUnidPesoNeto", "http://www.sii.cl/SiiDte", "IsValidCodUnidPesoNeto", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeBigInteger, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
	public global::LiquidTechnologies.Runtime.Net20.BigInteger CodUnidPesoNeto
	{
		get 
		{
			if ( ! m_IsValidCodUnidPesoNeto ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CodUnidPesoNeto is not valid. Set CodUnidPesoNetoValid = true");
			return m_CodUnidPesoNeto;
		}
		set 
		{
			CheckElementRestriction(19, @value);
			m_IsValidCodUnidPesoNeto = true;
			m_CodUnidPesoNeto = value;
		}
	}
	public bool IsValidCodUnidPesoNeto
	{
		get { return m_IsValidCodUnidPesoNeto; }
		set { if (value != m_IsValidCodUnidPesoNeto) { m_CodUnidPesoNeto = 0; m_IsValidCodUnidPesoNeto = value; } }
	}

	/// <summary>
	/// Whole-number count, checked at index 20, that is stored as given without being compared with
	/// anything else here.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("TotItems", "http://www.sii.cl/SiiDte", "IsValidTotItems", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeBigInteger, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
	public global::LiquidTechnologies.Runtime.Net20.BigInteger TotItems
	{
		get 
		{
			if ( ! m_IsValidTotItems ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TotItems is not valid. Set TotItemsValid = true");
			return m_TotItems;
		}
		set 
		{
			CheckElementRestriction(20, @value);
			m_IsValidTotItems = true;
			m_TotItems = value;
		}
	}
	public bool IsValidTotItems
	{
		get { return m_IsValidTotItems; }
		set { if (value != m_IsValidTotItems) { m_TotItems = 0; m_IsValidTotItems = value; } }
	}

	/// <summary>
	/// TotBultos is a separate value from the TipoBultos collection. Nothing here compares it with
	/// how many package entries the collection holds.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("TotBultos", "http://www.sii.cl/SiiDte", "IsValidTotBultos", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeBigInteger, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
	public global::LiquidTechnologies.Runtime.Net20.BigInteger TotBultos
	{
		get 
		{
			if ( ! m_IsValidTotBultos ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TotBultos is not valid. Set TotBultosValid = true");
			return m_TotBultos;
		}
		set 
		{
			// The check at index 21 is the last before the collection's place in the member order.
			CheckElementRestriction(21, @value);
			m_IsValidTotBultos = true;
			m_TotBultos = value;
		}
	}
	public bool IsValidTotBultos
	{
		get { return m_IsValidTotBultos; }
		set { if (value != m_IsValidTotBultos) { m_TotBultos = 0; m_IsValidTotBultos = value; } }
	}

	/// <summary>
	/// The attribute marks TipoBultos as a class collection in the sequence rather than an optional
	/// primitive, which is why there is no IsValidTipoBultos property.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsColAttribute("TipoBultos", "http://www.sii.cl/SiiDte", global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.XmlElementTypeClass)]
	public global::DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<global::DocumentoDTE.SiiDte.TipoBultos > TipoBultos
	{
		// Returns the live collection, which is never null after Init. Entries are added and
		// removed on this object, and changes made through it change this Aduana.
		get { return m_TipoBultos; }
	}

	/// <summary>
	/// The attribute gives the range 0.0001 to 99999999999999.9999, with four decimal places where
	/// TotClauVenta has two.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("MntFlete", "http://www.sii.cl/SiiDte", "IsValidMntFlete", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeDecimal, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
	public decimal MntFlete
	{
		get 
		{
			if ( ! m_IsValidMntFlete ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MntFlete is not valid. Set MntFleteValid = true");
			return m_MntFlete;
		}
		set 
		{
			// The index is 23, not 22: the count continues across TipoBultos, which holds position
			// 22 in declaration order. The indexes therefore follow each member's position, not a
			// count of the checked properties alone.
			CheckElementRestriction(23, @value);
			m_IsValidMntFlete = true;
			m_MntFlete = value;
		}
	}
	public bool IsValidMntFlete
	{
		get { return m_IsValidMntFlete; }
		set { if (value != m_IsValidMntFlete) { m_MntFlete = default(decimal); m_IsValidMntFlete = value; } }
	}

	/// <summary>
	/// Carries the same conversion, whitespace rule and range as MntFlete.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("MntSeguro", "http://www.sii.cl/SiiDte", "IsValidMntSeguro", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeDecimal, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
	public decimal MntSeguro
	{
		get 
		{
			if ( ! m_IsValidMntSeguro ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MntSeguro is not valid. Set MntSeguroValid = true");
			return m_MntSeguro;
		}
		set 
		{
			// The check at index 24 runs before the value is stored.
			CheckElementRestriction(24, @value);
			m_IsValidMntSeguro = true;
			m_MntSeguro = value;
		}
	}
	public bool IsValidMntSeguro
	{
		get { return m_IsValidMntSeguro; }
		// Dropping the amount resets its field to 0m directly before the flag is cleared.
		set { if (value != m_IsValidMntSeguro) { m_MntSeguro = default(decimal); m_IsValidMntSeguro = value; } }
	}

	/// <summary>
	/// The receiving and destination country codes are independent pairs; either may be present
	/// without the other.
	/// </summary>
	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CodPaisRecep", "http://www.sii.cl/SiiDte", "IsValidCodPaisRecep", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeBigInteger, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
	public global::LiquidTechnologies.Runtime.Net20.BigInteger CodPaisRecep
	{
		get 
		{
			if ( ! m_IsValidCodPaisRecep ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CodPaisRecep is not valid. Set CodPaisRecepValid = true");
			return m_CodPaisRecep;
		}
		set 
		{
			// The check at index 25 runs first, as for the other codes.
			CheckElementRestriction(25, @value);
			m_IsValidCodPaisRecep = true;
			m_CodPaisRecep = value;
		}
	}
	public bool IsValidCodPaisRecep
	{
		get { return m_IsValidCodPaisRecep; }
		set { if (value != m_IsValidCodPaisRecep) { m_CodPaisRecep = 0; m_IsValidCodPaisRecep = value; } }
	}

	[global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CodPaisDestin", "http://www.sii.cl/SiiDte", "IsValidCodPaisDestin", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ConversionTypeBigInteger, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
	public global::LiquidTechnologies.Runtime.Net20.BigInteger CodPaisDestin
	{
		get 
		{
			if ( ! m_IsValidCodPaisDestin ) throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CodPaisDestin is not valid. Set CodPaisDestinValid = true");
			return m_CodPaisDestin;
		}
		set 
		{
			// Index 26 is the last one, the 27th position when TipoBultos is counted.
			CheckElementRestriction(26, @value);
			m_IsValidCodPaisDestin = true;
			m_CodPaisDestin = value;
		}
	}
	public bool IsValidCodPaisDestin
	{
		get { return m_IsValidCodPaisDestin; }
		// As with every flag, assigning the value it already has changes nothing, so an existing
		// code is kept.
		set { if (value != m_IsValidCodPaisDestin) { m_CodPaisDestin = 0; m_IsValidCodPaisDestin = value; } }
	}

	public override global::System.String Namespace
	{
		// Public counterpart of TargetNamespace, returning the same URI.
		get { return  "http://www.sii.cl/SiiDte"; }
	}

	public override global::LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
	{
		// Returns this object itself, not a copy, so changes made through the returned base apply
		// to this Aduana.
		return this;
	}
}
#endregion

} // End of namespace

#pragma warning restore 108
#pragma warning restore 162
#pragma warning restore 628
