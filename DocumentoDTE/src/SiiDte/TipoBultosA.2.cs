/*
 * Defines a second class with the same six optional package fields, the same element name and the
 * same namespace as TipoBultos, so either class reads and writes an identical TipoBultos element.
 * State is kept per field as a value plus a presence flag. Assigning a value runs
 * CheckElementRestriction with the field's index, applies whitespace handling to strings, and
 * marks the field present. Reading a field that is not present throws LtInvalidStateException.
 * Flipping an IsValid property resets the value through its setter before storing the new flag.
 */
using DocumentoDTE.EnvioDTE_v10Lib;
using LiquidTechnologies.Runtime.Net20;
namespace DocumentoDTE.SiiDte
{
  /// <summary>
  /// The element name here is TipoBultos, not TipoBultosA, so this class writes the same element as
  /// TipoBultos.
  /// </summary>
  [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Element, "TipoBultos", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
  public class TipoBultosA : EnvioDTE_v10Lib.XmlCommonBase
  {
    /// <summary>
    /// Each m_IsValid flag starts false, so a field counts as absent until a setter or an IsValid
    /// property turns it on.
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
    /// The default name is TipoBultos as well, matching the class attribute.
    /// </summary>
    public TipoBultosA()
    {
      this._elementName = "TipoBultos";
      this.Init();
    }
    /// <summary>
    /// A caller-chosen element name is kept in _elementName and reused by Clone.
    /// </summary>
    public TipoBultosA(string elementName)
    {
      this._elementName = elementName;
      this.Init();
    }
    /// <summary>
    /// Resets all six fields to absent, with numbers at zero and strings empty.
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
      // Copies flags together with values so that presence carries over. Fields are assigned
      // directly rather than through the setters, so restriction checks are not repeated on the
      // copy.
      TipoBultosA item = new TipoBultosA(this._elementName);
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
    [ElementInfoSeqPrimOpt("CodTpoBultos", "http://www.sii.cl/SiiDte", "IsValidCodTpoBultos", null, Conversions.ConversionType.PositiveInteger, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
    public BigInteger CodTpoBultos
    {
      get
      {
        // The flag guard means a zero count that was never assigned cannot be read by mistake.
        if (!this.m_IsValidCodTpoBultos)
        {
          throw new LtInvalidStateException("The Property CodTpoBultos is not valid. Set CodTpoBultosValid = true");
        }
        return this.m_CodTpoBultos;
      }
      set
      {
        // Index 0 selects the restriction for this field; if the check throws, neither the flag
        // nor the value is changed.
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
        // The equality test makes repeated assignments of the same flag a no-op. Otherwise 0 is
        // stored straight in the field, skipping the setter's check, and the following line then
        // sets the flag to the requested value.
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
        // Positive-integer fields apply no whitespace step; the value is stored exactly as passed
        // once the check succeeds.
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
        this.CheckElementRestriction(2, value);
        // Preserve runs after the check, so the stored string is the processed form while the
        // check sees the caller's input.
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
        // Turning Marcas on leaves it present with an empty string; turning it off clears it and
        // makes the getter throw.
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
        // Same reset sequence as the other string flags: the empty string passes through the
        // IdContainer setter before the flag is stored.
        if (value != this.m_IsValidIdContainer)
        {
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
        // A call that matches the current flag keeps the existing Sello text.
        if (value != this.m_IsValidSello)
        {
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
        // The flag assignment must follow the reset, because the EmisorSello setter always leaves
        // the flag true.
        if (value != this.m_IsValidEmisorSello)
        {
          this.EmisorSello = "";
          this.m_IsValidEmisorSello = value;
        }
      }
    }
    /// <summary>
    /// Matches TargetNamespace and the namespace in every element attribute of this class.
    /// </summary>
    public override string Namespace
    {
      get
      {
        return "http://www.sii.cl/SiiDte";
      }
    }
    /// <summary>
    /// The base is the object itself.
    /// </summary>
    public override XmlObjectBase GetBase()
    {
      return this;
    }
  }
}
