/*
 * Represents an element in the SII DTE namespace whose content is a decimal number and which may
 * carry an optional name attribute; CampoNumero and CampoNumeroA are member-for-member copies. The
 * name text is guarded by a presence flag: Name throws while the flag is false, Name's setter
 * raises it, and changing IsValidName resets the text to empty. Init, run by both constructors,
 * zeroes the number, clears the name and resets the static Registration.iRegistrationIndicator.
 */
#pragma warning disable

using System;


using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte
{
[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "campoNumero", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.Decimal, null, false)]
public class CampoNumero : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
{
    protected bool m_IsValidName;
    protected string m_Name;
    /// <summary>
    /// No presence flag exists for the number, so an unset value reads as 0 and cannot be told
    /// apart from an explicit zero.
    /// </summary>
    protected Decimal _primitiveValue;

    public CampoNumero()
    {
      _elementName = "campoNumero";  
      Init();
    }

    public CampoNumero(string elementName) 
    {
      // Used by Clone with the current element name so a copy serializes under the same name.
      _elementName = elementName; 
      Init();
    }

    protected override void Init()
    {
      DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
      m_Name = "";
      m_IsValidName = false;
      _primitiveValue = Decimal.Zero;
    }

    public override object Clone()
    {
      CampoNumero objectBeingCloned = new CampoNumero(_elementName);

      objectBeingCloned.m_Name = m_Name;
      objectBeingCloned.m_IsValidName = m_IsValidName;
      // Decimal is a value type, so the clone's number is independent of the original's.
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
        // Validation happens before the flag and text change; WhitespaceUtils.Preserve keeps the
        // value's spaces as given, matching the Preserve rule in the attribute metadata.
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
        // Example: a new instance has the flag false; setting IsValidName = true stores "" through
        // Name, so Name now returns "" instead of throwing. Setting it back to false also wipes
        // the text.
        if (value != m_IsValidName)
        { 
          Name = "";
          m_IsValidName = value; 
        }
      }
   }

    public  decimal PrimitiveValue { get { return _primitiveValue; } set { _primitiveValue = value; } }
    #endregion

    public override string Namespace { get { return "http://www.sii.cl/SiiDte"; } }

    public override XmlObjectBase GetBase() { return this; }
}
}
namespace DocumentoDTE.SiiDte
{

/// <summary>
/// Identical to CampoNumero and also bound to the campoNumero element.
/// </summary>
[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "campoNumero", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.Decimal, null, false)]
public class CampoNumeroA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
{
    protected bool m_IsValidName;
    protected string m_Name;
    protected Decimal _primitiveValue;

    public CampoNumeroA()
    {
      _elementName = "campoNumero";  
      Init();
    }

    public CampoNumeroA(string elementName) 
    {
      _elementName = elementName; 
      Init();
    }

    protected override void Init()
    {
      DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
      m_Name = "";
      m_IsValidName = false;
      _primitiveValue = Decimal.Zero;
    }

    public override object Clone()
    {
      CampoNumeroA objectBeingCloned = new CampoNumeroA(_elementName);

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
          // Clearing goes through the Name setter, so the same restriction check runs on the empty
          // string.
          Name = "";
          m_IsValidName = value; 
        }
      }
   }

    /// <summary>
    /// Stored as given; no range or precision check is applied here.
    /// </summary>
    public  decimal PrimitiveValue { get { return _primitiveValue; } set { _primitiveValue = value; } }
    #endregion

    public override string Namespace { get { return "http://www.sii.cl/SiiDte"; } }

    public override XmlObjectBase GetBase() { return this; }
}
}
