namespace DocumentoDTE.SiiDte {

  /// <summary>
  /// Bound to element DscRcgGlobal as a sequence; the parameterless constructor fixes that name,
  /// while the other constructor and Clone keep whatever name the instance was given.
  /// </summary>
  [global::LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute(global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.Sequence, global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, "DscRcgGlobal", "http://www.sii.cl/SiiDte", true, false, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null, false)]
  public class DscRcgGlobalA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {

    protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_NroLinDR;

    protected DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_TpoMov m_TpoMov;

    /// <summary>
    /// Presence flag for the optional GlosaDR element; m_IsValidValorDROtrMnda and
    /// m_IsValidIndExeDR play the same part for their fields.
    /// </summary>
    protected bool m_IsValidGlosaDR;

    protected string m_GlosaDR;

    protected DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_TpoValor m_TpoValor;

    protected decimal m_ValorDR;

    protected bool m_IsValidValorDROtrMnda;

    protected decimal m_ValorDROtrMnda;

    protected DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_IndExeDR m_IndExeDR;

    protected bool m_IsValidIndExeDR;

    public DscRcgGlobalA() {
      this._elementName = "DscRcgGlobal";
      this.Init();
    }

    public DscRcgGlobalA(string elementName) {
      this._elementName = elementName;
      this.Init();
    }

    protected override void Init() {
      // Every construction of either class in this document writes 0 to this shared static before
      // defaults are set.
      DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
      // Mandatory members start at zero, D, Percent and 0 so they always have a value; optional
      // ones start with their flags false.
      this.m_NroLinDR = global::LiquidTechnologies.Runtime.Net20.BigInteger.Zero;
      this.m_TpoMov = DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_TpoMov.D;
      this.m_GlosaDR = "";
      this.m_IsValidGlosaDR = false;
      this.m_TpoValor = DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_TpoValor.Percent;
      this.m_ValorDR = (decimal)0;
      this.m_ValorDROtrMnda = (decimal)0;
      this.m_IsValidValorDROtrMnda = false;
      this.m_IndExeDR = DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_IndExeDR.n1;
      this.m_IsValidIndExeDR = false;
    }

    public override object Clone() {
      // Fields, flags included, are copied straight into the new instance, so no restriction
      // checks or flag side effects run during the copy.
      DocumentoDTE.SiiDte.DscRcgGlobalA tempDscRcgGlobalA = new DocumentoDTE.SiiDte.DscRcgGlobalA(this._elementName);
      tempDscRcgGlobalA.m_NroLinDR = this.m_NroLinDR;
      tempDscRcgGlobalA.m_TpoMov = this.m_TpoMov;
      tempDscRcgGlobalA.m_GlosaDR = this.m_GlosaDR;
      tempDscRcgGlobalA.m_IsValidGlosaDR = this.m_IsValidGlosaDR;
      tempDscRcgGlobalA.m_TpoValor = this.m_TpoValor;
      tempDscRcgGlobalA.m_ValorDR = this.m_ValorDR;
      tempDscRcgGlobalA.m_ValorDROtrMnda = this.m_ValorDROtrMnda;
      tempDscRcgGlobalA.m_IsValidValorDROtrMnda = this.m_IsValidValorDROtrMnda;
      tempDscRcgGlobalA.m_IndExeDR = this.m_IndExeDR;
      tempDscRcgGlobalA.m_IsValidIndExeDR = this.m_IsValidIndExeDR;
      return tempDscRcgGlobalA;
    }

    protected override string TargetNamespace {
      get {
        return "http://www.sii.cl/SiiDte";
      }
    }

    /// <summary>
    /// PositiveInteger conversion with 1 in the lower-bound slot of the restriction list;
    /// whitespace is collapsed when read.
    /// </summary>
    [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("NroLinDR", "http://www.sii.cl/SiiDte", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.PositiveInteger, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
    public global::LiquidTechnologies.Runtime.Net20.BigInteger NroLinDR {
      get {
        return this.m_NroLinDR;
      }

      set {
        // Index 0 matches NroLinDR's position among the element properties (TpoMov 1, GlosaDR 2,
        // TpoValor 3, ValorDR 4, ValorDROtrMnda 5, IndExeDR 6); if the check throws, the field
        // keeps its old value.
        this.CheckElementRestriction(0, value);
        this.m_NroLinDR = value;
      }
    }

    [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumMndAttribute("TpoMov", "http://www.sii.cl/SiiDte", null, typeof(DocumentoDTE.SiiDte.Enumerations), "DscRcgGlobalA_TpoMovFromString", "DscRcgGlobalA_TpoMovToString")]
    public DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_TpoMov TpoMov {
      get {
        return this.m_TpoMov;
      }

      set {
        this.m_TpoMov = value;
      }
    }

    /// <summary>
    /// Optional string tied to IsValidGlosaDR; 45 appears in its restriction list and whitespace is
    /// preserved.
    /// </summary>
    [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("GlosaDR", "http://www.sii.cl/SiiDte", "IsValidGlosaDR", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "45", "", "", "", "", "-1")]
    public string GlosaDR {
      get {
        // Reading an absent optional member throws rather than returning the stored empty string.
        if (!this.m_IsValidGlosaDR) {
          throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property GlosaDR is not valid. Set GlosaDRValid = true");
        }
        return this.m_GlosaDR;
      }

      set {
        this.CheckElementRestriction(2, value);
        // Any assignment marks the element present, so setting GlosaDR to an empty string still
        // counts as present.
        value = (string)global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
        this.m_IsValidGlosaDR = true;
        this.m_GlosaDR = value;
      }
    }

    public bool IsValidGlosaDR {
      get {
        return this.m_IsValidGlosaDR;
      }

      set {
        // Only a change of state does anything. Either way the text is reset to empty through the
        // GlosaDR setter, which sets the flag true, and the next line then stores the requested
        // flag. Example: true to false leaves an empty string and false; false to true gives an
        // empty string and true.
        if ((value != this.m_IsValidGlosaDR)) {
          this.GlosaDR = "";
          this.m_IsValidGlosaDR = value;
        }
      }
    }

    [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumMndAttribute("TpoValor", "http://www.sii.cl/SiiDte", null, typeof(DocumentoDTE.SiiDte.Enumerations), "DscRcgGlobalA_TpoValorFromString", "DscRcgGlobalA_TpoValorToString")]
    public DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_TpoValor TpoValor {
      get {
        return this.m_TpoValor;
      }

      set {
        this.m_TpoValor = value;
      }
    }

    /// <summary>
    /// Decimal whose restriction list bounds it from 0.01 to 9999999999999999.99, with whitespace
    /// collapsed on read.
    /// </summary>
    [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("ValorDR", "http://www.sii.cl/SiiDte", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
    public decimal ValorDR {
      get {
        return this.m_ValorDR;
      }

      set {
        // Index 4 selects ValorDR's restriction; the field is assigned only after the check
        // returns.
        this.CheckElementRestriction(4, value);
        this.m_ValorDR = value;
      }
    }

    /// <summary>
    /// Optional decimal bounded from 0.0001 to 99999999999999.9999, four decimal places against
    /// ValorDR's two.
    /// </summary>
    [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("ValorDROtrMnda", "http://www.sii.cl/SiiDte", "IsValidValorDROtrMnda", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
    public decimal ValorDROtrMnda {
      get {
        if (!this.m_IsValidValorDROtrMnda) {
          throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property ValorDROtrMnda is not valid. Set ValorDROtrMndaValid = true");
        }
        return this.m_ValorDROtrMnda;
      }

      set {
        this.CheckElementRestriction(5, value);
        // Any assignment that passes the check, including 0, makes the value present.
        this.m_IsValidValorDROtrMnda = true;
        this.m_ValorDROtrMnda = value;
      }
    }

    public bool IsValidValorDROtrMnda {
      get {
        return this.m_IsValidValorDROtrMnda;
      }

      set {
        // On a change the field is zeroed directly rather than through the setter, so no
        // restriction check runs and the flag ends at exactly the requested value.
        if ((value != this.m_IsValidValorDROtrMnda)) {
          this.m_ValorDROtrMnda = (decimal)0;
          this.m_IsValidValorDROtrMnda = value;
        }
      }
    }

    [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOptAttribute("IndExeDR", "http://www.sii.cl/SiiDte", "IsValidIndExeDR", null, typeof(DocumentoDTE.SiiDte.Enumerations), "DscRcgGlobalA_IndExeDRFromString", "DscRcgGlobalA_IndExeDRToString")]
    public DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_IndExeDR IndExeDR {
      get {
        if (!this.m_IsValidIndExeDR) {
          throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IndExeDR is not valid. Set IndExeDRValid = true");
        }
        return this.m_IndExeDR;
      }

      // No restriction check here; the attribute names DscRcgGlobalA_IndExeDRFromString and
      // DscRcgGlobalA_IndExeDRToString on Enumerations as the converters.
      set {
        this.m_IndExeDR = value;
        this.m_IsValidIndExeDR = true;
      }
    }

    public bool IsValidIndExeDR {
      get {
        return this.m_IsValidIndExeDR;
      }

      set {
        // As with IsValidGlosaDR, a change resets the value to n1 through the setter before
        // storing the requested flag.
        if ((value != this.m_IsValidIndExeDR)) {
          this.IndExeDR = DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_IndExeDR.n1;
          this.m_IsValidIndExeDR = value;
        }
      }
    }

    public override string Namespace {
      get {
        return "http://www.sii.cl/SiiDte";
      }
    }

    public override global::LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase() {
      return this;
    }
  }

  /// <summary>
  /// Declared as a pseudo-element choice group; at most one of the three child objects is non-null,
  /// and _validElement names it or is empty.
  /// </summary>
  [global::LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute(global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.Choice, global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.PseudoElement, "DTE_Choice", "http://www.sii.cl/SiiDte", false, false, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null, false)]
  public class DTE_Choice : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {

    protected DocumentoDTE.SiiDte.Documento m_Documento;

    protected DocumentoDTE.SiiDte.Liquidacion m_Liquidacion;

    protected DocumentoDTE.SiiDte.Exportaciones m_Exportaciones;

    /// <summary>
    /// Holds Documento, Liquidacion or Exportaciones for the selected child, or an empty string
    /// when none is set.
    /// </summary>
    protected string _validElement;

    public DTE_Choice() {
      this._elementName = "DTE_Choice";
      this.Init();
    }

    public DTE_Choice(string elementName) {
      this._elementName = elementName;
      this.Init();
    }

    protected override void Init() {
      DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
      this.m_Documento = null;
      this.m_Liquidacion = null;
      this.m_Exportaciones = null;
      this._validElement = "";
    }

    /// <summary>
    /// Nulls all three children before any assignment, which keeps the choice exclusive; each
    /// setter then stores only its own child.
    /// </summary>
    protected void ClearChoice(string selectedElement) {
      this.m_Documento = null;
      this.m_Liquidacion = null;
      this.m_Exportaciones = null;
      this._validElement = selectedElement;
    }

    public override object Clone() {
      DocumentoDTE.SiiDte.DTE_Choice tempDTE_Choice = new DocumentoDTE.SiiDte.DTE_Choice(this._elementName);
      tempDTE_Choice.m_Documento = null;
      // Each present child is replaced in the copy by the result of its own Clone rather than
      // shared by reference; absent ones stay null.
      if ((this.m_Documento != null)) {
        tempDTE_Choice.m_Documento = ((DocumentoDTE.SiiDte.Documento)(this.m_Documento.Clone()));
      }
      tempDTE_Choice.m_Liquidacion = null;
      if ((this.m_Liquidacion != null)) {
        tempDTE_Choice.m_Liquidacion = ((DocumentoDTE.SiiDte.Liquidacion)(this.m_Liquidacion.Clone()));
      }
      tempDTE_Choice.m_Exportaciones = null;
      if ((this.m_Exportaciones != null)) {
        tempDTE_Choice.m_Exportaciones = ((DocumentoDTE.SiiDte.Exportaciones)(this.m_Exportaciones.Clone()));
      }
      tempDTE_Choice._validElement = this._validElement;
      return tempDTE_Choice;
    }

    protected override string TargetNamespace {
      get {
        return "http://www.sii.cl/SiiDte";
      }
    }

    [global::LiquidTechnologies.Runtime.Net20.ElementInfoChoiceClsOptAttribute("Documento", "http://www.sii.cl/SiiDte", global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.SiiDte.Documento))]
    public DocumentoDTE.SiiDte.Documento Documento {
      get {
        return this.m_Documento;
      }

      set {
        // Assigning null also clears whichever other child was selected: with Liquidacion set,
        // Documento = null leaves all three null and ChoiceSelectedElement empty. Setting
        // Documento and then Liquidacion leaves Documento null and the name Liquidacion.
        this.ClearChoice(((value == null) ? "" : "Documento"));
        if ((value == null)) {
          this.m_Documento = null;
          return;
        }
        // Renames the child's element to Documento before storing it, so an object built under
        // another element name takes this slot's name.
        this.SetElementName(value, "Documento");
        this.m_Documento = value;
      }
    }

    [global::LiquidTechnologies.Runtime.Net20.ElementInfoChoiceClsOptAttribute("Liquidacion", "http://www.sii.cl/SiiDte", global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.SiiDte.Liquidacion))]
    public DocumentoDTE.SiiDte.Liquidacion Liquidacion {
      get {
        return this.m_Liquidacion;
      }

      set {
        // Same pattern as Documento: the other two children are dropped and the name becomes
        // Liquidacion, or empty for null.
        this.ClearChoice(((value == null) ? "" : "Liquidacion"));
        if ((value == null)) {
          this.m_Liquidacion = null;
          return;
        }
        this.SetElementName(value, "Liquidacion");
        this.m_Liquidacion = value;
      }
    }

    [global::LiquidTechnologies.Runtime.Net20.ElementInfoChoiceClsOptAttribute("Exportaciones", "http://www.sii.cl/SiiDte", global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.SiiDte.Exportaciones))]
    public DocumentoDTE.SiiDte.Exportaciones Exportaciones {
      get {
        return this.m_Exportaciones;
      }

      set {
        // Same pattern again, recording Exportaciones as the selected element.
        this.ClearChoice(((value == null) ? "" : "Exportaciones"));
        if ((value == null)) {
          this.m_Exportaciones = null;
          return;
        }
        this.SetElementName(value, "Exportaciones");
        this.m_Exportaciones = value;
      }
    }

    /// <summary>
    /// Read-only; it changes only through the three setters, Init and Clone.
    /// </summary>
    public string ChoiceSelectedElement {
      get {
        return this._validElement;
      }
    }

    public override string Namespace {
      get {
        return "http://www.sii.cl/SiiDte";
      }
    }

    public override global::LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase() {
      return this;
    }
  }
}
