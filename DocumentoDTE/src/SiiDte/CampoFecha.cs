/*
 * Represents an element in the SII DTE namespace whose content is a date-time value and which may
 * carry an optional name attribute. CampoFecha and CampoFechaA have identical members and differ
 * only in type name. Each instance holds the name text plus a flag recording whether the attribute
 * is present, and Name's getter throws until that flag is true. Name's setter raises the flag,
 * while IsValidName's setter clears the text whenever the flag changes. Both constructors run
 * Init, which also writes zero into the static Registration.iRegistrationIndicator.
 */
#pragma warning disable

using System;


using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte
{
[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "campoFecha", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.type_dateTime, null, false)]
public class CampoFecha : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
{
    /// <summary>
    /// False means the name attribute is absent; Name's getter checks this before returning m_Name.
    /// </summary>
    protected bool m_IsValidName;
    protected string m_Name;
    protected XmlDateTime _primitiveValue;

    public CampoFecha()
    {
      _elementName = "campoFecha";  
      Init();
    }

    /// <summary>
    /// Allows the type to be written under a different element name; Clone goes through this
    /// constructor so copies keep the current element name.
    /// </summary>
    public CampoFecha(string elementName) 
    {
      _elementName = elementName; 
      Init();
    }

    protected override void Init()
    {
      // This field is static, so every construction resets it for the whole library, not just for
      // this object.
      DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
      m_Name = "";
      m_IsValidName = false;
      _primitiveValue = new XmlDateTime(XmlDateTime.DateType.DateTime);
    }

    public override object Clone()
    {
      CampoFecha objectBeingCloned = new CampoFecha(_elementName);

      objectBeingCloned.m_Name = m_Name;
      objectBeingCloned.m_IsValidName = m_IsValidName;
      objectBeingCloned._primitiveValue = _primitiveValue;

      return objectBeingCloned;
    }


    protected override string TargetNamespace
    {
      get
      {
        return "http://www.sii.cl/SiiDte";
      }
    }

    #region Properties

    [AttributeInfoPrimitive("name", "", "IsValidName", Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, null, "", "-1", "-1", "", "", "", "", "-1")]
    public  string Name
    {
      get 
      {
        if (!m_IsValidName)
        {
          throw new LtInvalidStateException("The Property name is not valid. Set nameValid = true");
        }

        return m_Name;
      }
      set 
      {
        // The restriction check runs before anything is stored, so if it throws, both the name
        // text and its flag keep their previous values.
        CheckAttributeRestriction(0, value);
        value = WhitespaceUtils.Preserve(value);
        m_IsValidName = true;
        m_Name = value;
      }
    }
    public  bool IsValidName
    {
      get { return m_IsValidName; }
      set 
      { 
        // Only a real change acts: Name = "" empties the text and briefly sets the flag true, then
        // the requested value is stored. Going from false to true leaves Name returning an empty
        // string; setting true when it is already true does nothing, so an existing name survives.
        if (value != m_IsValidName)
        { 
          Name = "";
          m_IsValidName = value; 
        }
      }
   }

    /// <summary>
    /// Plain pass-through; no validation or whitespace rule is applied to the date-time value.
    /// </summary>
    public  XmlDateTime PrimitiveValue { get { return _primitiveValue; } set { _primitiveValue = value; } }
    #endregion

    public override string Namespace { get { return "http://www.sii.cl/SiiDte"; } }

    public override XmlObjectBase GetBase() { return this; }
}
}
namespace DocumentoDTE.SiiDte
{

/// <summary>
/// Same members and behaviour as CampoFecha, bound to the same campoFecha element; the two classes
/// share no code.
/// </summary>
[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "campoFecha", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.type_dateTime, null, false)]
public class CampoFechaA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
{
    protected bool m_IsValidName;
    protected string m_Name;
    protected XmlDateTime _primitiveValue;

    public CampoFechaA()
    {
      _elementName = "campoFecha";  
      Init();
    }

    public CampoFechaA(string elementName) 
    {
      _elementName = elementName; 
      Init();
    }

    protected override void Init()
    {
      DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
      m_Name = "";
      m_IsValidName = false;
      _primitiveValue = new XmlDateTime(XmlDateTime.DateType.DateTime);
    }

    public override object Clone()
    {
      CampoFechaA objectBeingCloned = new CampoFechaA(_elementName);

      objectBeingCloned.m_Name = m_Name;
      objectBeingCloned.m_IsValidName = m_IsValidName;
      objectBeingCloned._primitiveValue = _primitiveValue;

      return objectBeingCloned;
    }


    protected override string TargetNamespace
    {
      get
      {
        return "http://www.sii.cl/SiiDte";
      }
    }

    #region Properties

    [AttributeInfoPrimitive("name", "", "IsValidName", Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, null, "", "-1", "-1", "", "", "", "", "-1")]
    public  string Name
    {
      get 
      {
        // A freshly constructed instance throws here, because Init leaves the flag false.
        if (!m_IsValidName)
        {
          throw new LtInvalidStateException("The Property name is not valid. Set nameValid = true");
        }

        return m_Name;
      }
      set 
      {
        CheckAttributeRestriction(0, value);
        value = WhitespaceUtils.Preserve(value);
        m_IsValidName = true;
        m_Name = value;
      }
    }
    public  bool IsValidName
    {
      get { return m_IsValidName; }
      set 
      { 
        if (value != m_IsValidName)
        { 
          Name = "";
          m_IsValidName = value; 
        }
      }
   }

    public  XmlDateTime PrimitiveValue { get { return _primitiveValue; } set { _primitiveValue = value; } }
    #endregion

    public override string Namespace { get { return "http://www.sii.cl/SiiDte"; } }

    public override XmlObjectBase GetBase() { return this; }
}
}
