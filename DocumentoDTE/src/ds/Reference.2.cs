using LiquidTechnologies.Runtime.Net20;
using System;

namespace DocumentoDTE.ds
{

 /// <summary>
 /// Holds data for the Reference Element
 /// </summary>
 [XmlObjectInfoAttribute( XmlObjectBase.XmlElementGroupType.GT_NotDefined, XmlObjectBase.XmlElementType.ET_SeqCls, "Reference", "http://www.w3.org/2000/09/xmldsig#", true, false, Conversions.ConversionType.CT_NotDefined, null, false )]
 public class Reference : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
 {

protected string m_URI;

protected Transforms m_Transforms;

protected DigestMethod m_DigestMethod;

protected BinaryData m_DigestValue;



/// <summary>
/// Initializes a new instance of the Reference class
/// </summary>
public Reference ()
{
 _elementName = "Reference";
 Init();
}

/// <summary>
/// Initializes a new instance of the Reference class
/// </summary>
public Reference (string elementName)
{
 _elementName = elementName;
 Init();
}


protected override void Init ()
{
 EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;

 m_URI = "";

 m_Transforms = null;

 m_DigestMethod = new DigestMethod ("DigestMethod");
 m_DigestValue = BinaryData.Empty;


}



/// <summary>
/// Deep clones this object.
/// </summary>
public override Object Clone ()
{
 Reference m = new Reference (_elementName);

m.m_URI = m_URI;

m.m_Transforms = null;
 if (m_Transforms != null)
 {
  m.m_Transforms = (Transforms) m_Transforms.Clone ();
 }

m.m_DigestMethod = null;
 if (m_DigestMethod != null)
 {
  m.m_DigestMethod = (DigestMethod) m_DigestMethod.Clone ();
 }
m.m_DigestValue = m_DigestValue;


 return m;
}

protected override string TargetNamespace
{
 get { return "http://www.w3.org/2000/09/xmldsig#"; }
}


/// <summary>
/// A attribute prim required attribute.
/// </summary>
[AttributeInfoPrimitiveAttribute ( "URI", "", Conversions.ConversionType.CT_String, null, WhitespaceUtils.WhitespaceRule.WR_PreserveAndNoValidate, null, "", "-1", "-1", "", "", "", "", "-1" )]
public string URI
{
 get
 {
  return m_URI;
 }
 set
 {
  value = WhitespaceUtils.Collapse (value);
  CheckAttributeRestriction ( 0, value);
  m_URI = value;
 }
}


/// <summary>
/// A seq cls opt attribute named Transforms.
/// </summary>
[ElementInfoSeqClsOptAttribute ( "Transforms", "http://www.w3.org/2000/09/xmldsig#", XmlObjectBase.XmlElementType.ET_SeqCls, typeof (Transforms))]
public Transforms Transforms
{
 get
 {
  return m_Transforms;
 }
 set
 {
  if (value == null)
  {
   m_Transforms = null;
   return;
  }
  SetElementName (value, "Transforms");
  m_Transforms = value;
 }
}
/// <summary>
/// A seq cls mnd attribute named DigestMethod.
/// </summary>
[ElementInfoSeqClsMndAttribute ( "DigestMethod", "http://www.w3.org/2000/09/xmldsig#", XmlObjectBase.XmlElementType.ET_SeqCls, typeof (DigestMethod), false)]
public DigestMethod DigestMethod
{
 get
 {
  return m_DigestMethod;
 }
 set
 {
  Throw_IfPropertyIsNull (value, "DigestMethod");
  if (value != null)
  {
   SetElementName (value, "DigestMethod");
  }
  m_DigestMethod = value;
 }
}

/// <summary>
/// A seq prim mnd attribute named DigestValue
/// </summary>
[ElementInfoSeqPrimMndAttribute ( "DigestValue", "http://www.w3.org/2000/09/xmldsig#", null, Conversions.ConversionType.CT_Base64Binary, null, WhitespaceUtils.WhitespaceRule.WR_PreserveAndNoValidate, "", "-1", "-1", "", "", "", "", "-1" )]
public BinaryData DigestValue
{
 get
 {
  return m_DigestValue;
 }
 set
 {
  CheckElementRestriction ( 2, value);
  m_DigestValue = value;
 }

}
  public override string Namespace
  {
    get { return "http://www.w3.org/2000/09/xmldsig#"; }
  }
 public override XmlObjectBase GetBase ()
 {
  return this;
 }
}
}
