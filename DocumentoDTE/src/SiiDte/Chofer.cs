/*
 * Represents the SiiDte Chofer element, which holds a RUT and a name as strings. The class
 * attribute marks it as a sequence element named Chofer. Both constructors set the element name
 * and call Init, which sets both fields to "". Each setter preserves whitespace and calls
 * CheckElementRestriction with the element's index before storing, so a value that the check
 * rejects by throwing is never written. Clone builds a new instance and copies the fields without
 * repeating the checks.
 */
using System;
using System.Xml.XPath;

using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE;
using DocumentoDTE.EnvioDTE_v10Lib;

namespace DocumentoDTE.SiiDte {
[XmlObjectInfo(GroupType=XmlElementGroupType.Sequence,ElementType=XmlElementType.Element,ElementName="Chofer",NamespaceName="http://www.sii.cl/SiiDte")]
public class Chofer : XmlCommonBase
{







#region Private and Protected members

protected string m_RUTChofer;
protected string m_NombreChofer;


#endregion
#region Constructor

public Chofer() : base() 
{
	this._elementName = "Chofer";
	Init();
}


public Chofer(string elementName) : base() 
{
	this._elementName = elementName;
	Init();
}
#endregion

protected override void Init() 
{
 	Registration.iRegistrationIndicator = 0;
	m_RUTChofer ="";
	m_NombreChofer ="";
}


public override object Clone() 
{
	Chofer myClone = new Chofer(this._elementName);
		myClone.m_RUTChofer = this.m_RUTChofer;
		myClone.m_NombreChofer = this.m_NombreChofer;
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
/// The attribute declares 3 to 10 characters and a pattern of digits, a hyphen, then one digit or
/// K. The setter passes the value to CheckElementRestriction with index 0 before storing it.
/// </summary>
[ElementInfoSeqPrimMnd(ElementName="RUTChofer",Namespace="http://www.sii.cl/SiiDte",WhitespaceRule=WhitespaceUtils.WhitespaceRule.Preserve,MinLen=3,MaxLen=10,RegEx="[0-9]+-([0-9]|K)",Conversion=Conversions.ConversionType.String)]
public String RUTChofer
{
	get
	{
		return m_RUTChofer;				
	}
	set
	{
		value = WhitespaceUtils.Preserve(value); 

		CheckElementRestriction(0,value);
		m_RUTChofer =value;

	}

}


/// <summary>
/// The lower length bound is given as -1, and the upper bound is 30 characters. The setter checks
/// against index 1.
/// </summary>
[ElementInfoSeqPrimMnd(ElementName="NombreChofer",Namespace="http://www.sii.cl/SiiDte",WhitespaceRule=WhitespaceUtils.WhitespaceRule.Preserve,MinLen=-1,MaxLen=30,Conversion=Conversions.ConversionType.String)]
public String NombreChofer
{
	get
	{
		return m_NombreChofer;				
	}
	set
	{
		value = WhitespaceUtils.Preserve(value); 

		CheckElementRestriction(1,value);
		m_NombreChofer =value;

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
