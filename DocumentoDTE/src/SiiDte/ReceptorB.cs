using LiquidTechnologies.Runtime.Net20;
using System;

namespace DocumentoDTE.SiiDte
{

 /// <summary>
 /// Holds data for the ReceptorB Element
 /// </summary>
 [XmlObjectInfoAttribute( XmlObjectBase.XmlElementGroupType.GT_NotDefined, XmlObjectBase.XmlElementType.ET_SeqCls, "Receptor", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.CT_NotDefined, null, false )]
 public class ReceptorB : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
 {

protected string m_RUTRecep;

protected bool m_IsValidCdgIntRecep;
protected string m_CdgIntRecep;

protected string m_RznSocRecep;

protected ExtranjeroA m_Extranjero;

protected bool m_IsValidGiroRecep;
protected string m_GiroRecep;

protected bool m_IsValidContacto;
protected string m_Contacto;

protected bool m_IsValidCorreoRecep;
protected string m_CorreoRecep;

protected bool m_IsValidDirRecep;
protected string m_DirRecep;

protected bool m_IsValidCmnaRecep;
protected string m_CmnaRecep;

protected bool m_IsValidCiudadRecep;
protected string m_CiudadRecep;

protected bool m_IsValidDirPostal;
protected string m_DirPostal;

protected bool m_IsValidCmnaPostal;
protected string m_CmnaPostal;

protected bool m_IsValidCiudadPostal;
protected string m_CiudadPostal;



/// <summary>
/// Initializes a new instance of the ReceptorB class
/// </summary>
public ReceptorB ()
{
 _elementName = "Receptor";
 Init();
}

/// <summary>
/// Initializes a new instance of the ReceptorB class
/// </summary>
public ReceptorB (string elementName)
{
 _elementName = elementName;
 Init();
}


protected override void Init ()
{
 EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;

 m_RUTRecep = "";
 m_CdgIntRecep = "";
 m_IsValidCdgIntRecep = false;

 m_RznSocRecep = "";

 m_Extranjero = null;

 m_GiroRecep = "";
 m_IsValidGiroRecep = false;

 m_Contacto = "";
 m_IsValidContacto = false;

 m_CorreoRecep = "";
 m_IsValidCorreoRecep = false;

 m_DirRecep = "";
 m_IsValidDirRecep = false;

 m_CmnaRecep = "";
 m_IsValidCmnaRecep = false;

 m_CiudadRecep = "";
 m_IsValidCiudadRecep = false;

 m_DirPostal = "";
 m_IsValidDirPostal = false;

 m_CmnaPostal = "";
 m_IsValidCmnaPostal = false;

 m_CiudadPostal = "";
 m_IsValidCiudadPostal = false;


}



/// <summary>
/// Deep clones this object.
/// </summary>
public override Object Clone ()
{
 ReceptorB m = new ReceptorB (_elementName);

m.m_RUTRecep = m_RUTRecep;

m.m_CdgIntRecep = m_CdgIntRecep;
m.m_IsValidCdgIntRecep = m_IsValidCdgIntRecep;

m.m_RznSocRecep = m_RznSocRecep;

m.m_Extranjero = null;
 if (m_Extranjero != null)
 {
  m.m_Extranjero = (ExtranjeroA) m_Extranjero.Clone ();
 }

m.m_GiroRecep = m_GiroRecep;
m.m_IsValidGiroRecep = m_IsValidGiroRecep;

m.m_Contacto = m_Contacto;
m.m_IsValidContacto = m_IsValidContacto;

m.m_CorreoRecep = m_CorreoRecep;
m.m_IsValidCorreoRecep = m_IsValidCorreoRecep;

m.m_DirRecep = m_DirRecep;
m.m_IsValidDirRecep = m_IsValidDirRecep;

m.m_CmnaRecep = m_CmnaRecep;
m.m_IsValidCmnaRecep = m_IsValidCmnaRecep;

m.m_CiudadRecep = m_CiudadRecep;
m.m_IsValidCiudadRecep = m_IsValidCiudadRecep;

m.m_DirPostal = m_DirPostal;
m.m_IsValidDirPostal = m_IsValidDirPostal;

m.m_CmnaPostal = m_CmnaPostal;
m.m_IsValidCmnaPostal = m_IsValidCmnaPostal;

m.m_CiudadPostal = m_CiudadPostal;
m.m_IsValidCiudadPostal = m_IsValidCiudadPostal;


 return m;
}

protected override string TargetNamespace
{
 get { return "http://www.sii.cl/SiiDte"; }
}


/// <summary>
/// A seq prim mnd attribute named RUTRecep
/// </summary>
[ElementInfoSeqPrimMndAttribute ( "RUTRecep", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.CT_String, null, WhitespaceUtils.WhitespaceRule.WR_Collapse, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1" )]
public string RUTRecep
{
 get
 {
  return m_RUTRecep;
 }
 set
 {
  value = WhitespaceUtils.Preserve (value);
  CheckElementRestriction ( 0, value);
  m_RUTRecep = value;
 }

}


/// <summary>
/// A seq prim opt attribute named CdgIntRecep
/// </summary>
[ElementInfoSeqPrimOptAttribute ( "CdgIntRecep", "http://www.sii.cl/SiiDte", "IsValidCdgIntRecep", null, Conversions.ConversionType.CT_String, null, WhitespaceUtils.WhitespaceRule.WR_Collapse, "", "-1", "20", "", "", "", "", "-1" )]
public string CdgIntRecep
{
 get
 {
  if (!m_IsValidCdgIntRecep)
  {
   throw new LtInvalidStateException("The Property CdgIntRecep is not valid. Set CdgIntRecepValid = true");
  }
  return m_CdgIntRecep;
 }
 set
 {
  CheckElementRestriction ( 1, value);
  value = WhitespaceUtils.Preserve (value);
  m_IsValidCdgIntRecep = true;
  m_CdgIntRecep = value;
 }

}

 /// <summary>
 /// A property that can be used to check / make valid or invalid the CdgIntRecep element
 /// </summary>
  public bool IsValidCdgIntRecep
  {
   get { return m_IsValidCdgIntRecep; }
   set
   {
    if (value != m_IsValidCdgIntRecep)
    {
     CdgIntRecep = "";
     m_IsValidCdgIntRecep = value;
    }
   }
  }
/// <summary>
/// A seq prim mnd attribute named RznSocRecep
/// </summary>
[ElementInfoSeqPrimMndAttribute ( "RznSocRecep", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.CT_String, null, WhitespaceUtils.WhitespaceRule.WR_Collapse, "", "-1", "100", "", "", "", "", "-1" )]
public string RznSocRecep
{
 get
 {
  return m_RznSocRecep;
 }
 set
 {
  value = WhitespaceUtils.Preserve (value);
  CheckElementRestriction ( 2, value);
  m_RznSocRecep = value;
 }

}


/// <summary>
/// A seq cls opt attribute named Extranjero.
/// </summary>
[ElementInfoSeqClsOptAttribute ( "Extranjero", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.ET_SeqCls, typeof (ExtranjeroA))]
public ExtranjeroA Extranjero
{
 get
 {
  return m_Extranjero;
 }
 set
 {
  if (value == null)
  {
   m_Extranjero = null;
   return;
  }
  SetElementName (value, "Extranjero");
  m_Extranjero = value;
 }
}
/// <summary>
/// A seq prim opt attribute named GiroRecep
/// </summary>
[ElementInfoSeqPrimOptAttribute ( "GiroRecep", "http://www.sii.cl/SiiDte", "IsValidGiroRecep", null, Conversions.ConversionType.CT_String, null, WhitespaceUtils.WhitespaceRule.WR_Collapse, "", "-1", "40", "", "", "", "", "-1" )]
public string GiroRecep
{
 get
 {
  if (!m_IsValidGiroRecep)
  {
   throw new LtInvalidStateException("The Property GiroRecep is not valid. Set GiroRecepValid = true");
  }
  return m_GiroRecep;
 }
 set
 {
  CheckElementRestriction ( 4, value);
  value = WhitespaceUtils.Preserve (value);
  m_IsValidGiroRecep = true;
  m_GiroRecep = value;
 }

}

 /// <summary>
 /// A property that can be used to check / make valid or invalid the GiroRecep element
 /// </summary>
  public bool IsValidGiroRecep
  {
   get { return m_IsValidGiroRecep; }
   set
   {
    if (value != m_IsValidGiroRecep)
    {
     GiroRecep = "";
     m_IsValidGiroRecep = value;
    }
   }
  }
/// <summary>
/// A seq prim opt attribute named Contacto
/// </summary>
[ElementInfoSeqPrimOptAttribute ( "Contacto", "http://www.sii.cl/SiiDte", "IsValidContacto", null, Conversions.ConversionType.CT_String, null, WhitespaceUtils.WhitespaceRule.WR_Collapse, "", "-1", "80", "", "", "", "", "-1" )]
public string Contacto
{
 get
 {
  if (!m_IsValidContacto)
  {
   throw new LtInvalidStateException("The Property Contacto is not valid. Set ContactoValid = true");
  }
  return m_Contacto;
 }
 set
 {
  CheckElementRestriction ( 5, value);
  value = WhitespaceUtils.Preserve (value);
  m_IsValidContacto = true;
  m_Contacto = value;
 }

}

 /// <summary>
 /// A property that can be used to check / make valid or invalid the Contacto element
 /// </summary>
  public bool IsValidContacto
  {
   get { return m_IsValidContacto; }
   set
   {
    if (value != m_IsValidContacto)
    {
     Contacto = "";
     m_IsValidContacto = value;
    }
   }
  }
/// <summary>
/// A seq prim opt attribute named CorreoRecep
/// </summary>
[ElementInfoSeqPrimOptAttribute ( "CorreoRecep", "http://www.sii.cl/SiiDte", "IsValidCorreoRecep", null, Conversions.ConversionType.CT_String, null, WhitespaceUtils.WhitespaceRule.WR_Collapse, "", "-1", "80", "", "", "", "", "-1" )]
public string CorreoRecep
{
 get
 {
  if (!m_IsValidCorreoRecep)
  {
   throw new LtInvalidStateException("The Property CorreoRecep is not valid. Set CorreoRecepValid = true");
  }
  return m_CorreoRecep;
 }
 set
 {
  CheckElementRestriction ( 6, value);
  value = WhitespaceUtils.Preserve (value);
  m_IsValidCorreoRecep = true;
  m_CorreoRecep = value;
 }

}

 /// <summary>
 /// A property that can be used to check / make valid or invalid the CorreoRecep element
 /// </summary>
  public bool IsValidCorreoRecep
  {
   get { return m_IsValidCorreoRecep; }
   set
   {
    if (value != m_IsValidCorreoRecep)
    {
     CorreoRecep = "";
     m_IsValidCorreoRecep = value;
    }
   }
  }
/// <summary>
/// A seq prim opt attribute named DirRecep
/// </summary>
[ElementInfoSeqPrimOptAttribute ( "DirRecep", "http://www.sii.cl/SiiDte", "IsValidDirRecep", null, Conversions.ConversionType.CT_String, null, WhitespaceUtils.WhitespaceRule.WR_Collapse, "", "-1", "70", "", "", "", "", "-1" )]
public string DirRecep
{
 get
 {
  if (!m_IsValidDirRecep)
  {
   throw new LtInvalidStateException("The Property DirRecep is not valid. Set DirRecepValid = true");
  }
  return m_DirRecep;
 }
 set
 {
  CheckElementRestriction ( 7, value);
  value = WhitespaceUtils.Preserve (value);
  m_IsValidDirRecep = true;
  m_DirRecep = value;
 }

}

 /// <summary>
 /// A property that can be used to check / make valid or invalid the DirRecep element
 /// </summary>
  public bool IsValidDirRecep
  {
   get { return m_IsValidDirRecep; }
   set
   {
    if (value != m_IsValidDirRecep)
    {
     DirRecep = "";
     m_IsValidDirRecep = value;
    }
   }
  }
/// <summary>
/// A seq prim opt attribute named CmnaRecep
/// </summary>
[ElementInfoSeqPrimOptAttribute ( "CmnaRecep", "http://www.sii.cl/SiiDte", "IsValidCmnaRecep", null, Conversions.ConversionType.CT_String, null, WhitespaceUtils.WhitespaceRule.WR_Collapse, "", "-1", "20", "", "", "", "", "-1" )]
public string CmnaRecep
{
 get
 {
  if (!m_IsValidCmnaRecep)
  {
   throw new LtInvalidStateException("The Property CmnaRecep is not valid. Set CmnaRecepValid = true");
  }
  return m_CmnaRecep;
 }
 set
 {
  CheckElementRestriction ( 8, value);
  value = WhitespaceUtils.Preserve (value);
  m_IsValidCmnaRecep = true;
  m_CmnaRecep = value;
 }

}

 /// <summary>
 /// A property that can be used to check / make valid or invalid the CmnaRecep element
 /// </summary>
  public bool IsValidCmnaRecep
  {
   get { return m_IsValidCmnaRecep; }
   set
   {
    if (value != m_IsValidCmnaRecep)
    {
     CmnaRecep = "";
     m_IsValidCmnaRecep = value;
    }
   }
  }
/// <summary>
/// A seq prim opt attribute named CiudadRecep
/// </summary>
[ElementInfoSeqPrimOptAttribute ( "CiudadRecep", "http://www.sii.cl/SiiDte", "IsValidCiudadRecep", null, Conversions.ConversionType.CT_String, null, WhitespaceUtils.WhitespaceRule.WR_Collapse, "", "-1", "20", "", "", "", "", "-1" )]
public string CiudadRecep
{
 get
 {
  if (!m_IsValidCiudadRecep)
  {
   throw new LtInvalidStateException("The Property CiudadRecep is not valid. Set CiudadRecepValid = true");
  }
  return m_CiudadRecep;
 }
 set
 {
  CheckElementRestriction ( 9, value);
  value = WhitespaceUtils.Preserve (value);
  m_IsValidCiudadRecep = true;
  m_CiudadRecep = value;
 }

}

 /// <summary>
 /// A property that can be used to check / make valid or invalid the CiudadRecep element
 /// </summary>
  public bool IsValidCiudadRecep
  {
   get { return m_IsValidCiudadRecep; }
   set
   {
    if (value != m_IsValidCiudadRecep)
    {
     CiudadRecep = "";
     m_IsValidCiudadRecep = value;
    }
   }
  }
/// <summary>
/// A seq prim opt attribute named DirPostal
/// </summary>
[ElementInfoSeqPrimOptAttribute ( "DirPostal", "http://www.sii.cl/SiiDte", "IsValidDirPostal", null, Conversions.ConversionType.CT_String, null, WhitespaceUtils.WhitespaceRule.WR_Collapse, "", "-1", "70", "", "", "", "", "-1" )]
public string DirPostal
{
 get
 {
  if (!m_IsValidDirPostal)
  {
   throw new LtInvalidStateException("The Property DirPostal is not valid. Set DirPostalValid = true");
  }
  return m_DirPostal;
 }
 set
 {
  CheckElementRestriction ( 10, value);
  value = WhitespaceUtils.Preserve (value);
  m_IsValidDirPostal = true;
  m_DirPostal = value;
 }

}

 /// <summary>
 /// A property that can be used to check / make valid or invalid the DirPostal element
 /// </summary>
  public bool IsValidDirPostal
  {
   get { return m_IsValidDirPostal; }
   set
   {
    if (value != m_IsValidDirPostal)
    {
     DirPostal = "";
     m_IsValidDirPostal = value;
    }
   }
  }
/// <summary>
/// A seq prim opt attribute named CmnaPostal
/// </summary>
[ElementInfoSeqPrimOptAttribute ( "CmnaPostal", "http://www.sii.cl/SiiDte", "IsValidCmnaPostal", null, Conversions.ConversionType.CT_String, null, WhitespaceUtils.WhitespaceRule.WR_Collapse, "", "-1", "20", "", "", "", "", "-1" )]
public string CmnaPostal
{
 get
 {
  if (!m_IsValidCmnaPostal)
  {
   throw new LtInvalidStateException("The Property CmnaPostal is not valid. Set CmnaPostalValid = true");
  }
  return m_CmnaPostal;
 }
 set
 {
  CheckElementRestriction ( 11, value);
  value = WhitespaceUtils.Preserve (value);
  m_IsValidCmnaPostal = true;
  m_CmnaPostal = value;
 }

}

 /// <summary>
 /// A property that can be used to check / make valid or invalid the CmnaPostal element
 /// </summary>
  public bool IsValidCmnaPostal
  {
   get { return m_IsValidCmnaPostal; }
   set
   {
    if (value != m_IsValidCmnaPostal)
    {
     CmnaPostal = "";
     m_IsValidCmnaPostal = value;
    }
   }
  }
/// <summary>
/// A seq prim opt attribute named CiudadPostal
/// </summary>
[ElementInfoSeqPrimOptAttribute ( "CiudadPostal", "http://www.sii.cl/SiiDte", "IsValidCiudadPostal", null, Conversions.ConversionType.CT_String, null, WhitespaceUtils.WhitespaceRule.WR_Collapse, "", "-1", "20", "", "", "", "", "-1" )]
public string CiudadPostal
{
 get
 {
  if (!m_IsValidCiudadPostal)
  {
   throw new LtInvalidStateException("The Property CiudadPostal is not valid. Set CiudadPostalValid = true");
  }
  return m_CiudadPostal;
 }
 set
 {
  CheckElementRestriction ( 12, value);
  value = WhitespaceUtils.Preserve (value);
  m_IsValidCiudadPostal = true;
  m_CiudadPostal = value;
 }

}

 /// <summary>
 /// A property that can be used to check / make valid or invalid the CiudadPostal element
 /// </summary>
  public bool IsValidCiudadPostal
  {
   get { return m_IsValidCiudadPostal; }
   set
   {
    if (value != m_IsValidCiudadPostal)
    {
     CiudadPostal = "";
     m_IsValidCiudadPostal = value;
    }
   }
  }
  public override string Namespace
  {
    get { return "http://www.sii.cl/SiiDte"; }
  }
 public override XmlObjectBase GetBase ()
 {
  return this;
 }
}
}
