/*
 * Represents an element in the SII DTE namespace whose text content is a string and which may
 * carry an optional name attribute. CampoString and CampoStringA are identical apart from their
 * type names. Unlike the date and number variants, whitespace-preserving normalization is applied
 * both to the name and to the content on every set. Name throws until its presence flag is true,
 * and changing IsValidName resets the name to empty.
 */
#pragma warning disable



using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte
{
[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "campoString", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.String, null, false)]
public class CampoString : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
{
    protected bool m_IsValidName;
    protected string m_Name;
    /// <summary>
    /// Init sets this to an empty string, so a new instance has empty rather than null content.
    /// </summary>
    protected string _primitiveValue;

    public CampoString()
    {
      _elementName = "campoString";  
      Init();
    }

    public CampoString(string elementName) 
    {
      // Clone calls this with the current element name so the copy keeps it.
      _elementName = elementName; 
      Init();
    }

    protected override void Init()
    {
      // Static field: resetting it here changes shared library state on every construction, not
      // just for this instance.
      DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
      m_Name = "";
      m_IsValidName = false;
      _primitiveValue = "";
    }

    public override object Clone()
    {
      CampoString objectBeingCloned = new CampoString(_elementName);

      objectBeingCloned.m_Name = m_Name;
      objectBeingCloned.m_IsValidName = m_IsValidName;
      // Strings are immutable, so the clone sharing these references cannot be altered through the
      // original object.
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
        // If the restriction check throws, nothing below runs and the previous name and flag stay
        // as they were.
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
        // Example: with the flag true and Name "x", setting IsValidName = false first sets Name to
        // "" and then stores false, so "x" is lost even if the flag is turned back on.
        if (value != m_IsValidName)
        { 
          Name = "";
          m_IsValidName = value; 
        }
      }
   }

    /// <summary>
    /// Each assignment passes through WhitespaceUtils.Preserve, the same rule used for the name
    /// attribute.
    /// </summary>
    public  string PrimitiveValue { get { return _primitiveValue; } set { _primitiveValue = WhitespaceUtils.Preserve(value); } }
    #endregion

    public override string Namespace { get { return "http://www.sii.cl/SiiDte"; } }

    public override XmlObjectBase GetBase() { return this; }
}
}
namespace DocumentoDTE.SiiDte
{

/// <summary>
/// A member-for-member copy of CampoString, bound to the same campoString element.
/// </summary>
[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "campoString", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.String, null, false)]
public class CampoStringA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
{
    protected bool m_IsValidName;
    protected string m_Name;
    protected string _primitiveValue;

    public CampoStringA()
    {
      _elementName = "campoString";  
      Init();
    }

    public CampoStringA(string elementName) 
    {
      _elementName = elementName; 
      Init();
    }

    protected override void Init()
    {
      DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
      m_Name = "";
      m_IsValidName = false;
      _primitiveValue = "";
    }

    public override object Clone()
    {
      CampoStringA objectBeingCloned = new CampoStringA(_elementName);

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
        // Reading before any name is set or the flag is enabled throws.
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

    /// <summary>
    /// Same Preserve handling as CampoString.PrimitiveValue.
    /// </summary>
    public  string PrimitiveValue { get { return _primitiveValue; } set { _primitiveValue = WhitespaceUtils.Preserve(value); } }
    #endregion

    public override string Namespace { get { return "http://www.sii.cl/SiiDte"; } }

    public override XmlObjectBase GetBase() { return this; }
}
}
