/*
 * Represents the XML Signature CanonicalizationMethod element, whose Algorithm attribute is fixed
 * to the Canonical XML 1.0 identifier. Init sets that value with whitespace collapsed and Clone
 * copies it. Nothing else in the class assigns the field, so the property behaves as read-only.
 */
#pragma warning disable



using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.ds
{
[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "CanonicalizationMethod", "http://www.w3.org/2000/09/xmldsig#", true, false, Conversions.ConversionType.Unset, null, false)]
public class CanonicalizationMethod : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
{
    protected string m_Algorithm;

    public CanonicalizationMethod()
    {
      _elementName = "CanonicalizationMethod";  
      Init();
    }

    public CanonicalizationMethod(string elementName) 
    {
      _elementName = elementName; 
      Init();
    }

    protected override void Init()
    {
      DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
      // Collapse normalization matches the Collapse rule declared on the Algorithm attribute
      // metadata below.
      m_Algorithm = Conversions.stringFromString("http://www.w3.org/TR/2001/REC-xml-c14n-20010315", WhitespaceUtils.WhitespaceRule.Collapse);
    }

    public override object Clone()
    {
      CanonicalizationMethod objectBeingCloned = new CanonicalizationMethod(_elementName);

      objectBeingCloned.m_Algorithm = m_Algorithm;

      return objectBeingCloned;
    }


    protected override string TargetNamespace
    {
      get
      {
        return "http://www.w3.org/2000/09/xmldsig#";
      }
    }

    #region Properties

    [AttributeInfoPrimitive("Algorithm", "", Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
    public  string Algorithm
    {
      get { return m_Algorithm; }
      set 
      {
        // The setter never stores anything: assigning the current identifier is a no-op, while any
        // other value, including null, throws and reports the fixed value.
        if (m_Algorithm != value)
        {
          throw new LtInvalidStateException("The Property Algorithm is marked as read only and may only have the value '" + m_Algorithm.ToString() + "'");
        }
      }
    }
    #endregion

    public override string Namespace { get { return "http://www.w3.org/2000/09/xmldsig#"; } }

    public override XmlObjectBase GetBase() { return this; }
}
}
