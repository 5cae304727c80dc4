/*
 * Holds one commission line as an XML-bound object: a line number, a movement type, a description,
 * an optional rate, net and exempt amounts, and an optional tax amount. Both constructors set the
 * element name and then call Init, which writes every default. Each setter that validates passes
 * the value to CheckElementRestriction, with that element's position in the sequence, before it
 * stores the value. Each of the two optional values is paired with an IsValid flag. Assigning the
 * value raises its flag, and the getter throws LtInvalidStateException while the flag is down.
 * Changing the flag zeroes the value.
 */
using System;
using System.Xml.XPath;

using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE;
using DocumentoDTE.EnvioDTE_v10Lib;

namespace DocumentoDTE.SiiDte {
[XmlObjectInfo(GroupType=XmlElementGroupType.Sequence,ElementType=XmlElementType.Element,ElementName="Comisiones",NamespaceName="http://www.sii.cl/SiiDte")]
public class Comisiones : XmlCommonBase
{







#region Private and Protected members

/// <summary>
/// Mandatory line number; the setter's check uses sequence index 0.
/// </summary>
protected BigInteger m_NroLinCom;
protected Enumerations.Comisiones_TipoMovim m_TipoMovim;
protected string m_Glosa;
/// <summary>
/// Starts false, so reading TasaComision throws until a rate is assigned or this flag is raised.
/// </summary>
protected bool m_IsValidTasaComision = false;
protected decimal m_TasaComision;
protected BigInteger m_ValComNeto;
protected BigInteger m_ValComExe;
/// <summary>
/// Tracks whether ValComIVA holds a value; TasaComision and ValComIVA are the only elements with
/// such a flag.
/// </summary>
protected bool m_IsValidValComIVA = false;
protected BigInteger m_ValComIVA;


#endregion
#region Constructor

public Comisiones() : base() 
{
	this._elementName = "Comisiones";
	// Both constructors differ only in the element name and share these defaults.
	Init();
}


/// <summary>
/// The name given here is what Clone passes on, so a copy keeps a renamed element's name rather
/// than reverting to Comisiones.
/// </summary>
public Comisiones(string elementName) : base() 
{
	this._elementName = elementName;
	Init();
}
#endregion

/// <summary>
/// Writes every field directly, without the setters, so the zero defaults skip
/// CheckElementRestriction. For example, NroLinCom becomes 0 although its declared minimum is 1.
/// </summary>
protected override void Init() 
{
 	// Registration is reached through its type name, so this resets a static value that every
 	// instance shares, on every construction.
 	Registration.iRegistrationIndicator = 0;
	m_NroLinCom = (BigInteger) 0;
	// The mandatory movement type starts as C, and no flag separates this default from a value set
	// on purpose.
	m_TipoMovim = Enumerations.Comisiones_TipoMovim.C;
	m_Glosa ="";
	m_TasaComision = (decimal) 0;
	// A rate of 0 with its flag down is only a placeholder, since 0 is below the declared minimum
	// of 0.01.
	m_IsValidTasaComision = false;

	m_ValComNeto = (BigInteger) 0;
	m_ValComExe = (BigInteger) 0;
	m_ValComIVA = (BigInteger) 0;
	m_IsValidValComIVA = false;

}


public override object Clone() 
{
	// The constructor has already run Init, and the assignments below overwrite all nine defaults,
	// including both flags.
	Comisiones myClone = new Comisiones(this._elementName);
		myClone.m_NroLinCom = this.m_NroLinCom;
		myClone.m_TipoMovim = this.m_TipoMovim;
		myClone.m_Glosa = this.m_Glosa;
		myClone.m_TasaComision = this.m_TasaComision;
		myClone.m_IsValidTasaComision = this.m_IsValidTasaComision;
		myClone.m_ValComNeto = this.m_ValComNeto;
		myClone.m_ValComExe = this.m_ValComExe;
		myClone.m_ValComIVA = this.m_ValComIVA;
		myClone.m_IsValidValComIVA = this.m_IsValidValComIVA;
	return(myClone);
}



#region Public Instance Properties

protected override string TargetNamespace
{
	get
	{
 		return "http://www.sii.cl/SiiDte";
	}
}



/// <summary>
/// Declared range 1 to 20. The check runs before the assignment, so if it throws, the old line
/// number stays.
/// </summary>
[ElementInfoSeqPrimMnd(ElementName="NroLinCom",Namespace="http://www.sii.cl/SiiDte",WhitespaceRule=WhitespaceUtils.WhitespaceRule.Collapse,Min="1",Max="20",Conversion=Conversions.ConversionType.type_integer)]
public BigInteger NroLinCom
{
	get
	{
		return m_NroLinCom;				
	}
	set
	{
		CheckElementRestriction(0,value);
		m_NroLinCom =value;

	}

}


/// <summary>
/// This setter makes no restriction check. Conversion to and from text goes through the two
/// Enumerations methods named in the attribute.
/// </summary>
[ElementInfoSeqEnumMnd(ElementName="TipoMovim",Namespace="http://www.sii.cl/SiiDte",EnumConversionType=typeof(Enumerations),EnumStringConvertor="Comisiones_TipoMovimFromString",StringEnumConvertor="Comisiones_TipoMovimToString")]
public Enumerations.Comisiones_TipoMovim TipoMovim
{
	get
	{
		return m_TipoMovim;				
	}
	set
	{
		m_TipoMovim =value;

	}

}


[ElementInfoSeqPrimMnd(ElementName="Glosa",Namespace="http://www.sii.cl/SiiDte",WhitespaceRule=WhitespaceUtils.WhitespaceRule.Preserve,MinLen=-1,MaxLen=60,Conversion=Conversions.ConversionType.String)]
public String Glosa
{
	get
	{
		return m_Glosa;				
	}
	set
	{
		// Whitespace is preserved before the check runs, so the 60-character limit applies to the
		// text exactly as it will be stored.
		value = WhitespaceUtils.Preserve(value); 

		CheckElementRestriction(2,value);
		m_Glosa =value;

	}

}

/// <summary>
/// Optional element: IsValidFlagPropertyName links it to IsValidTasaComision, and the declared
/// range is 0.01 to 999.99.
/// </summary>
[ElementInfoSeqPrimOpt(ElementName="TasaComision",Namespace="http://www.sii.cl/SiiDte",IsValidFlagPropertyName="IsValidTasaComision",WhitespaceRule=WhitespaceUtils.WhitespaceRule.Collapse,Min="0.01",Max="999.99",Conversion=Conversions.ConversionType.Decimal)]
public decimal TasaComision
{
	get
	{	
		if (m_IsValidTasaComision == false) 
		{
			throw(new LtInvalidStateException("The Property TasaComision is not valid. Set TasaComisionValid = true"));
		}

		return m_TasaComision;				
	}
	set
	{
		// The order is check, then flag, then value. A rejected rate therefore leaves the previous
		// flag and rate unchanged.
		CheckElementRestriction(3,value);
		m_IsValidTasaComision = true;
		m_TasaComision =value;

	}

}

public  bool IsValidTasaComision
{
	get
	{
		return m_IsValidTasaComision;
	}
	set
	{
		// Only a real change resets. If the flag is true with a rate of 12.5, setting it false
		// gives rate 0 and flag false. Setting it true again gives flag true and rate 0, not 12.5.
		if ( value != m_IsValidTasaComision ) 
		{
			m_TasaComision = (decimal) 0;
			m_IsValidTasaComision = value; 
		} 
	}
}

/// <summary>
/// Declared minimum 0 with no maximum, so any non-negative amount passes the index-4 check.
/// </summary>
[ElementInfoSeqPrimMnd(ElementName="ValComNeto",Namespace="http://www.sii.cl/SiiDte",WhitespaceRule=WhitespaceUtils.WhitespaceRule.Collapse,Min="0",Conversion=Conversions.ConversionType.type_integer)]
public BigInteger ValComNeto
{
	get
	{
		return m_ValComNeto;				
	}
	set
	{
		CheckElementRestriction(4,value);
		m_ValComNeto =value;

	}

}

[ElementInfoSeqPrimMnd(ElementName="ValComExe",Namespace="http://www.sii.cl/SiiDte",WhitespaceRule=WhitespaceUtils.WhitespaceRule.Collapse,Min="0",Conversion=Conversions.ConversionType.type_integer)]
public BigInteger ValComExe
{
	get
	{
		return m_ValComExe;				
	}
	set
	{
		CheckElementRestriction(5,value);
		m_ValComExe =value;

	}

}

/// <summary>
/// Optional tax amount with a minimum of 0; the setter's check uses sequence index 6.
/// </summary>
[ElementInfoSeqPrimOpt(ElementName="ValComIVA",Namespace="http://www.sii.cl/SiiDte",IsValidFlagPropertyName="IsValidValComIVA",WhitespaceRule=WhitespaceUtils.WhitespaceRule.Collapse,Min="0",Conversion=Conversions.ConversionType.type_integer)]
public BigInteger ValComIVA
{
	get
	{	
		if (m_IsValidValComIVA == false) 
		{
			throw(new LtInvalidStateException("The Property ValComIVA is not valid. Set ValComIVAValid = true"));
		}

		return m_ValComIVA;				
	}
	set
	{
		CheckElementRestriction(6,value);
		m_IsValidValComIVA = true;
		m_ValComIVA =value;

	}

}

public  bool IsValidValComIVA
{
	get
	{
		return m_IsValidValComIVA;
	}
	set
	{
		if ( value != m_IsValidValComIVA ) 
		{
			// Unlike TasaComision, this goes through the ValComIVA setter. The zero passes the
			// minimum-0 check and raises the flag, and the next line then stores the requested
			// flag. Setting false therefore leaves value 0 with the flag false.
			ValComIVA = (BigInteger) 0;
			m_IsValidValComIVA = value; 
		} 
	}
}

public override String Namespace { get {  return "http://www.sii.cl/SiiDte" ;}}
public override XmlObjectBase GetBase()
{
	return this;
}
#endregion
}
}
