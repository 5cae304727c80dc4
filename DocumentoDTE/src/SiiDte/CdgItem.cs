/*
 * Models one CdgItem element of the SiiDte namespace as two strings: a code type and a code value.
 * Both constructors set the element name and then call Init, which empties both fields, so a new
 * object holds "" rather than null. Each property setter applies the whitespace-preserve rule and
 * then the element restriction check before it stores the value. Clone copies the fields directly.
 */
using System;
using System.Xml.XPath;

using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE;
using DocumentoDTE.EnvioDTE_v10Lib;

namespace DocumentoDTE.SiiDte {
public class CdgItem : XmlCommonBase
{







#region Private and Protected members

protected string m_TpoCodigo;
protected string m_VlrCodigo;


#endregion
#region Constructor

public CdgItem() : base() 
{
	this._elementName = "CdgItem";
	Init();
}


public CdgItem(string elementName) : base() 
{
	this._elementName = elementName;
	Init();
}
#endregion

protected override void Init() 
{
 	Registration.iRegistrationIndicator = 0;
	m_TpoCodigo ="";
	m_VlrCodigo ="";
}


/// <summary>
/// The copy is built through the element-name constructor, so it keeps a custom name. The fields
/// are assigned directly rather than through the setters, so no restriction check runs again.
/// </summary>
public override object Clone() 
{
	CdgItem myClone = new CdgItem(this._elementName);
		myClone.m_TpoCodigo = this.m_TpoCodigo;
		myClone.m_VlrCodigo = this.m_VlrCodigo;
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



[ElementInfoSeqPrimMnd(ElementName="TpoCodigo",Namespace="http://www.sii.cl/SiiDte",WhitespaceRule=WhitespaceUtils.WhitespaceRule.Preserve,MinLen=-1,MaxLen=10,Conversion=Conversions.ConversionType.String)]
public String TpoCodigo
{
	get
	{
		return m_TpoCodigo;				
	}
	set
	{
		value = WhitespaceUtils.Preserve(value); 

		// The check runs before the assignment, so if it throws, the field keeps its old value.
		// Index 0 refers to the first of the two elements; VlrCodigo passes 1.
		CheckElementRestriction(0,value);
		m_TpoCodigo =value;

	}

}


[ElementInfoSeqPrimMnd(ElementName="VlrCodigo",Namespace="http://www.sii.cl/SiiDte",WhitespaceRule=WhitespaceUtils.WhitespaceRule.Preserve,MinLen=-1,MaxLen=35,Conversion=Conversions.ConversionType.String)]
public String VlrCodigo
{
	get
	{
		return m_VlrCodigo;				
	}
	set
	{
		value = WhitespaceUtils.Preserve(value); 

		CheckElementRestriction(1,value);
		m_VlrCodigo =value;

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
