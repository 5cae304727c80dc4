/*
 * Holds the optional package fields of one shipment entry (two positive integers and four strings)
 * and reads and writes them as an XML element in the SII DTE namespace. Each value is paired with
 * a boolean flag. A public setter passes the value through CheckElementRestriction and then sets
 * the flag true. A getter throws LtInvalidStateException while its flag is false. The IsValid
 * properties let callers clear or enable a field, and Init leaves every field absent, so a new
 * object holds nothing until values are assigned.
 */
using DocumentoDTE.EnvioDTE_v10Lib;
using LiquidTechnologies.Runtime.Net20;
namespace DocumentoDTE.SiiDte
{
  /// <summary>
  /// The element name and namespace in this attribute match the default constructor's name and the
  /// Namespace and TargetNamespace overrides below.
  /// </summary>
  [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Element, "TipoBultos", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
  public class TipoBultos : EnvioDTE_v10Lib.XmlCommonBase
  {
    /// <summary>
    /// Value and flag travel as a pair: the flag, not the value, decides whether a field is
    /// present, because an unset count and a count of zero both hold zero here.
    /// </summary>
    protected bool m_IsValidCodTpoBultos = false;
    protected BigInteger m_CodTpoBultos;
    protected bool m_IsValidCantBultos = false;
    protected BigInteger m_CantBultos;
    protected bool m_IsValidMarcas = false;
    protected string m_Marcas;
    protected bool m_IsValidIdContainer = false;
    protected string m_IdContainer;
    protected bool m_IsValidSello = false;
    protected string m_Sello;
    protected bool m_IsValidEmisorSello = false;
    protected string m_EmisorSello;
    /// <summary>
    /// Creates a TipoBultos element with all six fields absent.
    /// </summary>
    public TipoBultos()
    {
      this._elementName = "TipoBultos";
      this.Init();
    }
    /// <summary>
    /// Lets the same type be written under another element name; Clone uses this to keep a copy's
    /// name.
    /// </summary>
    public TipoBultos(string elementName)
    {
      this._elementName = elementName;
      this.Init();
    }
    /// <summary>
    /// Both constructors call this; it sets every value to zero or the empty string and every flag
    /// to false, so each getter throws until its field is assigned.
    /// </summary>
    protected override void Init()
    {
      Registration.iRegistrationIndicator = 0;
      this.m_CodTpoBultos = (BigInteger)0;
      this.m_IsValidCodTpoBultos = false;
      this.m_CantBultos = (BigInteger)0;
      this.m_IsValidCantBultos = false;
      this.m_Marcas = "";
      this.m_IsValidMarcas = false;
      this.m_IdContainer = "";
      this.m_IsValidIdContainer = false;
      this.m_Sello = "";
      this.m_IsValidSello = false;
      this.m_EmisorSello = "";
      this.m_IsValidEmisorSello = false;
    }
    public override object Clone()
    {
      // The copy takes this object's element name; each value and flag is then assigned straight
      // across, so no setter checks or whitespace handling run again, and an absent field stays
      // absent in the copy.
      TipoBultos item = new TipoBultos(this._elementName);
      item.m_CodTpoBultos = this.m_CodTpoBultos;
      item.m_IsValidCodTpoBultos = this.m_IsValidCodTpoBultos;
      item.m_CantBultos = this.m_CantBultos;
      item.m_IsValidCantBultos = this.m_IsValidCantBultos;
      item.m_Marcas = this.m_Marcas;
      item.m_IsValidMarcas = this.m_IsValidMarcas;
      item.m_IdContainer = this.m_IdContainer;
      item.m_IsValidIdContainer = this.m_IsValidIdContainer;
      item.m_Sello = this.m_Sello;
      item.m_IsValidSello = this.m_IsValidSello;
      item.m_EmisorSello = this.m_EmisorSello;
      item.m_IsValidEmisorSello = this.m_IsValidEmisorSello;
      return item;
    }
    protected override string TargetNamespace
    {
      get
      {
        return "http://www.sii.cl/SiiDte";
      }
    }
    /// <summary>
    /// The attribute binds this property to its XML element and names IsValidCodTpoBultos as the
    /// flag that says whether the element is present.
    /// </summary>
    [ElementInfoSeqPrimOpt("CodTpoBultos", "http://www.sii.cl/SiiDte", "IsValidCodTpoBultos", null, Conversions.ConversionType.PositiveInteger, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
    public BigInteger CodTpoBultos
    {
      get
      {
        // Reading an absent field fails instead of returning the zero it holds by default.
        if (!this.m_IsValidCodTpoBultos)
        {
          throw new LtInvalidStateException("The Property CodTpoBultos is not valid. Set CodTpoBultosValid = true");
        }
        return this.m_CodTpoBultos;
      }
      set
      {
        // The check runs before the flag or value changes, so if it throws, the previous state is
        // left as it was.
        this.CheckElementRestriction(0, value);
        this.m_IsValidCodTpoBultos = true;
        this.m_CodTpoBultos = value;
      }
    }
    public bool IsValidCodTpoBultos
    {
      get
      {
        return this.m_IsValidCodTpoBultos;
      }
      set
      {
        // Only a real change of state does anything; setting true while already true keeps the
        // stored value. The reset writes the field directly, skipping the CodTpoBultos setter and
        // its check, and the next line sets the flag. Setting false clears the field, and setting
        // true makes it present with value 0.
        if (value != this.m_IsValidCodTpoBultos)
        {
          this.m_CodTpoBultos = (BigInteger)0;
          this.m_IsValidCodTpoBultos = value;
        }
      }
    }
    [ElementInfoSeqPrimOpt("CantBultos", "http://www.sii.cl/SiiDte", "IsValidCantBultos", null, Conversions.ConversionType.PositiveInteger, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
    public BigInteger CantBultos
    {
      get
      {
        if (!this.m_IsValidCantBultos)
        {
          throw new LtInvalidStateException("The Property CantBultos is not valid. Set CantBultosValid = true");
        }
        return this.m_CantBultos;
      }
      set
      {
        // Each setter passes its own index, 0 to 5 in declaration order, so the check applies the
        // limits for that field.
        this.CheckElementRestriction(1, value);
        this.m_IsValidCantBultos = true;
        this.m_CantBultos = value;
      }
    }
    public bool IsValidCantBultos
    {
      get
      {
        return this.m_IsValidCantBultos;
      }
      set
      {
        if (value != this.m_IsValidCantBultos)
        {
          this.m_CantBultos = (BigInteger)0;
          this.m_IsValidCantBultos = value;
        }
      }
    }
    [ElementInfoSeqPrimOpt("Marcas", "http://www.sii.cl/SiiDte", "IsValidMarcas", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "255", "", "", "", "", "-1")]
    public string Marcas
    {
      get
      {
        if (!this.m_IsValidMarcas)
        {
          throw new LtInvalidStateException("The Property Marcas is not valid. Set MarcasValid = true");
        }
        return this.m_Marcas;
      }
      set
      {
        // String values pass the restriction check first and then WhitespaceUtils.Preserve, as the
        // attribute's Preserve rule states; the two integer fields skip this step.
        this.CheckElementRestriction(2, value);
        value = WhitespaceUtils.Preserve(value);
        this.m_IsValidMarcas = true;
        this.m_Marcas = value;
      }
    }
    public bool IsValidMarcas
    {
      get
      {
        return this.m_IsValidMarcas;
      }
      set
      {
        // Works like the integer flags, but the reset value is the empty string, so enabling
        // Marcas makes it present and empty.
        if (value != this.m_IsValidMarcas)
        {
          this.Marcas = "";
          this.m_IsValidMarcas = value;
        }
      }
    }
    [ElementInfoSeqPrimOpt("IdContainer", "http://www.sii.cl/SiiDte", "IsValidIdContainer", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "25", "", "", "", "", "-1")]
    public string IdContainer
    {
      get
      {
        if (!this.m_IsValidIdContainer)
        {
          throw new LtInvalidStateException("The Property IdContainer is not valid. Set IdContainerValid = true");
        }
        return this.m_IdContainer;
      }
      set
      {
        this.CheckElementRestriction(3, value);
        // Whitespace handling happens after the check, so the restriction sees the caller's raw
        // string.
        value = WhitespaceUtils.Preserve(value);
        this.m_IsValidIdContainer = true;
        this.m_IdContainer = value;
      }
    }
    public bool IsValidIdContainer
    {
      get
      {
        return this.m_IsValidIdContainer;
      }
      set
      {
        if (value != this.m_IsValidIdContainer)
        {
          // The reset runs the IdContainer setter with an empty string, including its check and
          // whitespace step, before the flag is set to the requested value.
          this.IdContainer = "";
          this.m_IsValidIdContainer = value;
        }
      }
    }
    [ElementInfoSeqPrimOpt("Sello", "http://www.sii.cl/SiiDte", "IsValidSello", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
    public string Sello
    {
      get
      {
        if (!this.m_IsValidSello)
        {
          throw new LtInvalidStateException("The Property Sello is not valid. Set SelloValid = true");
        }
        return this.m_Sello;
      }
      set
      {
        this.CheckElementRestriction(4, value);
        value = WhitespaceUtils.Preserve(value);
        this.m_IsValidSello = true;
        this.m_Sello = value;
      }
    }
    public bool IsValidSello
    {
      get
      {
        return this.m_IsValidSello;
      }
      set
      {
        if (value != this.m_IsValidSello)
        {
          // Clearing Sello through this flag also runs an empty string through
          // CheckElementRestriction with index 4.
          this.Sello = "";
          this.m_IsValidSello = value;
        }
      }
    }
    [ElementInfoSeqPrimOpt("EmisorSello", "http://www.sii.cl/SiiDte", "IsValidEmisorSello", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "70", "", "", "", "", "-1")]
    public string EmisorSello
    {
      get
      {
        if (!this.m_IsValidEmisorSello)
        {
          throw new LtInvalidStateException("The Property EmisorSello is not valid. Set EmisorSelloValid = true");
        }
        return this.m_EmisorSello;
      }
      set
      {
        this.CheckElementRestriction(5, value);
        value = WhitespaceUtils.Preserve(value);
        this.m_IsValidEmisorSello = true;
        this.m_EmisorSello = value;
      }
    }
    public bool IsValidEmisorSello
    {
      get
      {
        return this.m_IsValidEmisorSello;
      }
      set
      {
        if (value != this.m_IsValidEmisorSello)
        {
          // After this reset, EmisorSello reads back as an empty string if enabled, or throws if
          // disabled.
          this.EmisorSello = "";
          this.m_IsValidEmisorSello = value;
        }
      }
    }
    public override string Namespace
    {
      get
      {
        return "http://www.sii.cl/SiiDte";
      }
    }
    /// <summary>
    /// Returns the object itself as its base.
    /// </summary>
    public override XmlObjectBase GetBase()
    {
      return this;
    }
  }
}
