/*
 * Holds one set of segment totals as an object bound to an XML element. Mandatory totals are plain
 * fields, each optional total pairs a value field with a Boolean flag, and repeating or nested
 * parts are held as child objects. Both constructors set the element name and then call Init,
 * which returns every field to a default and every flag to false. Optional getters throw until
 * their value is set or their flag is turned on, and any change of a flag resets the value through
 * the property setter. Clone builds a new instance, copies fields and flags, and clones child
 * items one by one.
 */
using System;

using LibCV.LibroCV_v10Lib;
using LiquidTechnologies.Runtime.Net20;

namespace LibCV.SiiDte
{


  /// <summary>
  /// Binds the class to an element named TotalesSegmento in the SiiDte namespace, declared as a
  /// sequence group of child elements; the per-property attributes below supply the details for
  /// each child.
  /// </summary>
  [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.Sequence, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, "TotalesSegmento", "http://www.sii.cl/SiiDte", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null, false)]
  public class TotalesSegmento : XmlCommonBase
  {

    /// <summary>
    /// Mandatory document type with no validity flag, so it can always be read; Init leaves it at
    /// n29.
    /// </summary>
    protected Enumerations.DoctoType m_TpoDoc;

    /// <summary>
    /// Optional enum guarded by m_IsValidTpoImp; while that flag is false the getter throws instead
    /// of returning this field.
    /// </summary>
    protected Enumerations.TotalesSegmento_TpoImp m_TpoImp;
    protected Boolean m_IsValidTpoImp;

    /// <summary>
    /// Mandatory count with no flag; after Init it reads as 0 rather than throwing.
    /// </summary>
    protected BigInteger m_TotDoc;
    /// <summary>
    /// Each optional BigInteger from here on comes with an m_IsValid flag, and the pair is handled
    /// together in the property, in Init and in Clone, so a new optional field must be added in all
    /// three places.
    /// </summary>
    protected BigInteger m_TotAnulado;
    protected Boolean m_IsValidTotAnulado;

    protected BigInteger m_TotOpExe;
    protected Boolean m_IsValidTotOpExe;

    /// <summary>
    /// Mandatory amount, so there is no flag and no absent state; it holds 0 until set.
    /// </summary>
    protected BigInteger m_TotMntExe;

    /// <summary>
    /// Mandatory like m_TotMntExe and read without any check.
    /// </summary>
    protected BigInteger m_TotMntNeto;

    protected BigInteger m_TotOpIVARec;
    protected Boolean m_IsValidTotOpIVARec;

    /// <summary>
    /// Mandatory amount with no flag, unlike the neighbouring optional counts.
    /// </summary>
    protected BigInteger m_TotMntIVA;

    protected BigInteger m_TotOpActivoFijo;
    protected Boolean m_IsValidTotOpActivoFijo;

    protected BigInteger m_TotMntActivoFijo;
    protected Boolean m_IsValidTotMntActivoFijo;

    protected BigInteger m_TotMntIVAActivoFijo;
    protected Boolean m_IsValidTotMntIVAActivoFijo;

    /// <summary>
    /// Created in Init and never replaced afterwards, because the property exposes only a getter;
    /// Clone fills the copy's own collection instead of sharing this one.
    /// </summary>
    protected XmlObjectCollection<TotIVANoRec> m_TotIVANoRec;

    protected BigInteger m_TotOpIVAUsoComun;
    protected Boolean m_IsValidTotOpIVAUsoComun;

    protected BigInteger m_TotIVAUsoComun;
    protected Boolean m_IsValidTotIVAUsoComun;

    protected BigInteger m_TotIVAFueraPlazo;
    protected Boolean m_IsValidTotIVAFueraPlazo;

    protected BigInteger m_TotIVAPropio;
    protected Boolean m_IsValidTotIVAPropio;

    protected BigInteger m_TotIVATerceros;
    protected Boolean m_IsValidTotIVATerceros;

    protected BigInteger m_TotLey18211;
    protected Boolean m_IsValidTotLey18211;

    /// <summary>
    /// Second child collection, built in Init with its own bounds and cloned item by item like
    /// m_TotIVANoRec.
    /// </summary>
    protected XmlObjectCollection<TotOtrosImp> m_TotOtrosImp;

    protected BigInteger m_TotImpSinCredito;
    protected Boolean m_IsValidTotImpSinCredito;

    protected BigInteger m_TotOpIVARetTotal;
    protected Boolean m_IsValidTotOpIVARetTotal;

    protected BigInteger m_TotIVARetTotal;
    protected Boolean m_IsValidTotIVARetTotal;

    protected BigInteger m_TotOpIVARetParcial;
    protected Boolean m_IsValidTotOpIVARetParcial;

    protected BigInteger m_TotIVARetParcial;
    protected Boolean m_IsValidTotIVARetParcial;

    protected BigInteger m_TotCredEC;
    protected Boolean m_IsValidTotCredEC;

    protected BigInteger m_TotDepEnvase;
    protected Boolean m_IsValidTotDepEnvase;

    /// <summary>
    /// Optional child object with no separate flag: null is its absent state, set by Init and
    /// accepted by the property setter.
    /// </summary>
    protected TotLiquidaciones m_TotLiquidaciones;

    /// <summary>
    /// Mandatory total with no flag; 0 after Init.
    /// </summary>
    protected BigInteger m_TotMntTotal;

    protected BigInteger m_TotOpIVANoRetenido;
    protected Boolean m_IsValidTotOpIVANoRetenido;

    protected BigInteger m_TotIVANoRetenido;
    protected Boolean m_IsValidTotIVANoRetenido;

    protected BigInteger m_TotMntNoFact;
    protected Boolean m_IsValidTotMntNoFact;

    protected BigInteger m_TotMntPeriodo;
    protected Boolean m_IsValidTotMntPeriodo;

    protected BigInteger m_TotPsjNac;
    protected Boolean m_IsValidTotPsjNac;

    protected BigInteger m_TotPsjInt;
    protected Boolean m_IsValidTotPsjInt;

    protected BigInteger m_TotTabPuros;
    protected Boolean m_IsValidTotTabPuros;

    protected BigInteger m_TotTabCigarrillos;
    protected Boolean m_IsValidTotTabCigarrillos;

    protected BigInteger m_TotTabElaborado;
    protected Boolean m_IsValidTotTabElaborado;


    /// <summary>
    /// Uses the class's own element name; the name is set first and Init then leaves every field at
    /// its default.
    /// </summary>
    public TotalesSegmento()
    {
      _elementName = "TotalesSegmento";

      Init();
    }


    /// <summary>
    /// Lets the same type be read or written under another element name, which Clone uses to give
    /// the copy the source's name.
    /// </summary>
    public TotalesSegmento(string elementName)
    {
      _elementName = elementName;

      Init();
    }


    /// <summary>
    /// Resets every field: mandatory totals to 0, TpoDoc to n29, optional values to 0 or n1 with
    /// their flags false, TotLiquidaciones to null, and both collections to new empty ones. Because
    /// the collections are recreated rather than cleared, calling Init on a filled object drops all
    /// TotIVANoRec and TotOtrosImp items.
    /// </summary>
    protected override void Init()
    {
      // Writes a static field on the Registration class, so every construction sets it to 0 for
      // the whole process and not only for this instance.
      LibCV.LibroCV_v10Lib.Registration.iRegistrationIndicator = 0;

      m_TpoDoc = Enumerations.DoctoType.n29;

      // n1 is also the value IsValidTpoImp writes when its flag changes, so a fresh object and a
      // toggled one hold the same TpoImp.
      m_TpoImp = Enumerations.TotalesSegmento_TpoImp.n1;
      m_IsValidTpoImp = false;

      m_TotDoc = (BigInteger)0;

      m_TotAnulado = (BigInteger)0;
      m_IsValidTotAnulado = false;

      m_TotOpExe = (BigInteger)0;
      m_IsValidTotOpExe = false;

      m_TotMntExe = (BigInteger)0;

      m_TotMntNeto = (BigInteger)0;

      m_TotOpIVARec = (BigInteger)0;
      m_IsValidTotOpIVARec = false;

      m_TotMntIVA = (BigInteger)0;

      m_TotOpActivoFijo = (BigInteger)0;
      m_IsValidTotOpActivoFijo = false;

      m_TotMntActivoFijo = (BigInteger)0;
      m_IsValidTotMntActivoFijo = false;

      m_TotMntIVAActivoFijo = (BigInteger)0;
      m_IsValidTotMntIVAActivoFijo = false;
      // The collection carries the element name TotIVANoRec in the same namespace and is given the
      // bounds 0 and 5; the TotIVANoRec property and Clone both work on this instance.
      m_TotIVANoRec = new XmlObjectCollection<TotIVANoRec>("TotIVANoRec", "http://www.sii.cl/SiiDte", 0, 5, false);

      m_TotOpIVAUsoComun = (BigInteger)0;
      m_IsValidTotOpIVAUsoComun = false;

      m_TotIVAUsoComun = (BigInteger)0;
      m_IsValidTotIVAUsoComun = false;

      m_TotIVAFueraPlazo = (BigInteger)0;
      m_IsValidTotIVAFueraPlazo = false;

      m_TotIVAPropio = (BigInteger)0;
      m_IsValidTotIVAPropio = false;

      m_TotIVATerceros = (BigInteger)0;
      m_IsValidTotIVATerceros = false;

      m_TotLey18211 = (BigInteger)0;
      m_IsValidTotLey18211 = false;
      // Built like the TotIVANoRec collection but with 0 and 20 as its bounds.
      m_TotOtrosImp = new XmlObjectCollection<TotOtrosImp>("TotOtrosImp", "http://www.sii.cl/SiiDte", 0, 20, false);

      m_TotImpSinCredito = (BigInteger)0;
      m_IsValidTotImpSinCredito = false;

      m_TotOpIVARetTotal = (BigInteger)0;
      m_IsValidTotOpIVARetTotal = false;

      m_TotIVARetTotal = (BigInteger)0;
      m_IsValidTotIVARetTotal = false;

      m_TotOpIVARetParcial = (BigInteger)0;
      m_IsValidTotOpIVARetParcial = false;

      m_TotIVARetParcial = (BigInteger)0;
      m_IsValidTotIVARetParcial = false;

      m_TotCredEC = (BigInteger)0;
      m_IsValidTotCredEC = false;

      m_TotDepEnvase = (BigInteger)0;
      m_IsValidTotDepEnvase = false;

      // Null is the same absent state that the TotLiquidaciones setter produces when given null.
      m_TotLiquidaciones = null;

      m_TotMntTotal = (BigInteger)0;

      m_TotOpIVANoRetenido = (BigInteger)0;
      m_IsValidTotOpIVANoRetenido = false;

      m_TotIVANoRetenido = (BigInteger)0;
      m_IsValidTotIVANoRetenido = false;

      m_TotMntNoFact = (BigInteger)0;
      m_IsValidTotMntNoFact = false;

      m_TotMntPeriodo = (BigInteger)0;
      m_IsValidTotMntPeriodo = false;

      m_TotPsjNac = (BigInteger)0;
      m_IsValidTotPsjNac = false;

      m_TotPsjInt = (BigInteger)0;
      m_IsValidTotPsjInt = false;

      m_TotTabPuros = (BigInteger)0;
      m_IsValidTotTabPuros = false;

      m_TotTabCigarrillos = (BigInteger)0;
      m_IsValidTotTabCigarrillos = false;

      m_TotTabElaborado = (BigInteger)0;
      m_IsValidTotTabElaborado = false;
    }


    /// <summary>
    /// Returns a separate TotalesSegmento: scalar fields and flags are assigned one by one, while
    /// collection items and TotLiquidaciones are copied through their own Clone so the copy holds
    /// new child objects rather than the source's.
    /// </summary>
    public override Object Clone()
    {
      // Passing _elementName keeps a renamed instance renamed in its copy; the constructor runs
      // Init, so the copy's collections start empty before items are added.
      TotalesSegmento obj = new TotalesSegmento(_elementName);

      obj.m_TpoDoc = m_TpoDoc;

      obj.m_TpoImp = m_TpoImp;
      // Flags are copied along with values, so an optional field that was unset stays unset in the
      // copy and its getter throws there too.
      obj.m_IsValidTpoImp = m_IsValidTpoImp;

      obj.m_TotDoc = m_TotDoc;

      obj.m_TotAnulado = m_TotAnulado;
      obj.m_IsValidTotAnulado = m_IsValidTotAnulado;

      obj.m_TotOpExe = m_TotOpExe;
      obj.m_IsValidTotOpExe = m_IsValidTotOpExe;

      obj.m_TotMntExe = m_TotMntExe;

      obj.m_TotMntNeto = m_TotMntNeto;

      obj.m_TotOpIVARec = m_TotOpIVARec;
      obj.m_IsValidTotOpIVARec = m_IsValidTotOpIVARec;

      obj.m_TotMntIVA = m_TotMntIVA;

      obj.m_TotOpActivoFijo = m_TotOpActivoFijo;
      obj.m_IsValidTotOpActivoFijo = m_IsValidTotOpActivoFijo;

      obj.m_TotMntActivoFijo = m_TotMntActivoFijo;
      obj.m_IsValidTotMntActivoFijo = m_IsValidTotMntActivoFijo;

      obj.m_TotMntIVAActivoFijo = m_TotMntIVAActivoFijo;
      obj.m_IsValidTotMntIVAActivoFijo = m_IsValidTotMntIVAActivoFijo;
      // Items are added in source order: a source holding 3 TotIVANoRec items gives a copy holding
      // 3 clones in the same order. Each cast expects the item's Clone to return its own type.
      foreach (TotIVANoRec _item in m_TotIVANoRec)
        obj.m_TotIVANoRec.Add((TotIVANoRec)_item.Clone());

      obj.m_TotOpIVAUsoComun = m_TotOpIVAUsoComun;
      obj.m_IsValidTotOpIVAUsoComun = m_IsValidTotOpIVAUsoComun;

      obj.m_TotIVAUsoComun = m_TotIVAUsoComun;
      obj.m_IsValidTotIVAUsoComun = m_IsValidTotIVAUsoComun;

      obj.m_TotIVAFueraPlazo = m_TotIVAFueraPlazo;
      obj.m_IsValidTotIVAFueraPlazo = m_IsValidTotIVAFueraPlazo;

      obj.m_TotIVAPropio = m_TotIVAPropio;
      obj.m_IsValidTotIVAPropio = m_IsValidTotIVAPropio;

      obj.m_TotIVATerceros = m_TotIVATerceros;
      obj.m_IsValidTotIVATerceros = m_IsValidTotIVATerceros;

      obj.m_TotLey18211 = m_TotLey18211;
      obj.m_IsValidTotLey18211 = m_IsValidTotLey18211;
      // Same per-item cloning for TotOtrosImp, placed after the TotLey18211 pair to follow field
      // order.
      foreach (TotOtrosImp _item in m_TotOtrosImp)
        obj.m_TotOtrosImp.Add((TotOtrosImp)_item.Clone());

      obj.m_TotImpSinCredito = m_TotImpSinCredito;
      obj.m_IsValidTotImpSinCredito = m_IsValidTotImpSinCredito;

      obj.m_TotOpIVARetTotal = m_TotOpIVARetTotal;
      obj.m_IsValidTotOpIVARetTotal = m_IsValidTotOpIVARetTotal;

      obj.m_TotIVARetTotal = m_TotIVARetTotal;
      obj.m_IsValidTotIVARetTotal = m_IsValidTotIVARetTotal;

      obj.m_TotOpIVARetParcial = m_TotOpIVARetParcial;
      obj.m_IsValidTotOpIVARetParcial = m_IsValidTotOpIVARetParcial;

      obj.m_TotIVARetParcial = m_TotIVARetParcial;
      obj.m_IsValidTotIVARetParcial = m_IsValidTotIVARetParcial;

      obj.m_TotCredEC = m_TotCredEC;
      obj.m_IsValidTotCredEC = m_IsValidTotCredEC;

      obj.m_TotDepEnvase = m_TotDepEnvase;
      obj.m_IsValidTotDepEnvase = m_IsValidTotDepEnvase;
      // The copy keeps null when the source has no TotLiquidaciones; otherwise it receives a
      // clone, never the source's own object.
      obj.m_TotLiquidaciones = null;
      if (m_TotLiquidaciones != null)
        obj.m_TotLiquidaciones = (TotLiquidaciones)(m_TotLiquidaciones.Clone());

      obj.m_TotMntTotal = m_TotMntTotal;

      obj.m_TotOpIVANoRetenido = m_TotOpIVANoRetenido;
      obj.m_IsValidTotOpIVANoRetenido = m_IsValidTotOpIVANoRetenido;

      obj.m_TotIVANoRetenido = m_TotIVANoRetenido;
      obj.m_IsValidTotIVANoRetenido = m_IsValidTotIVANoRetenido;

      obj.m_TotMntNoFact = m_TotMntNoFact;
      obj.m_IsValidTotMntNoFact = m_IsValidTotMntNoFact;

      obj.m_TotMntPeriodo = m_TotMntPeriodo;
      obj.m_IsValidTotMntPeriodo = m_IsValidTotMntPeriodo;

      obj.m_TotPsjNac = m_TotPsjNac;
      obj.m_IsValidTotPsjNac = m_IsValidTotPsjNac;

      obj.m_TotPsjInt = m_TotPsjInt;
      obj.m_IsValidTotPsjInt = m_IsValidTotPsjInt;

      obj.m_TotTabPuros = m_TotTabPuros;
      obj.m_IsValidTotTabPuros = m_IsValidTotTabPuros;

      obj.m_TotTabCigarrillos = m_TotTabCigarrillos;
      obj.m_IsValidTotTabCigarrillos = m_IsValidTotTabCigarrillos;

      obj.m_TotTabElaborado = m_TotTabElaborado;
      obj.m_IsValidTotTabElaborado = m_IsValidTotTabElaborado;

      // The returned copy is typed as Object, so callers cast it back to TotalesSegmento.
      return obj;
    }

    /// <summary>
    /// Returns the same namespace string as the Namespace property and the class attribute;
    /// changing one without the others would leave them disagreeing.
    /// </summary>
    protected override string TargetNamespace { get { return "http://www.sii.cl/SiiDte"; } }




    /// Schema information for xml element type property 'TpoDoc'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumMnd ("TpoDoc", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "DoctoTypeFromString", "DoctoTypeToString")]
    public Enumerations.DoctoType TpoDoc
    {
      // Never throws, since TpoDoc is mandatory and always holds a value.
      get { return this.m_TpoDoc; }
      set
      {
        // Unlike the integer setters, no restriction check runs, so any enum value is stored as
        // given.
        m_TpoDoc = value;
      }
    }

    /// Schema information for xml element property 'TpoImp'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOpt ("TpoImp", "http://www.sii.cl/SiiDte", "IsValidTpoImp", null, typeof(Enumerations), "TotalesSegmento_TpoImpFromString", "TotalesSegmento_TpoImpToString")]

    public Enumerations.TotalesSegmento_TpoImp TpoImp
    {
      get
      {
        // Reading TpoImp before it is set or turned on throws LtInvalidStateException; check
        // IsValidTpoImp first when the element may be absent.
        if (!m_IsValidTpoImp)
          throw new LtInvalidStateException("The Property " + "TpoImp" + " is not valid. Set " + "TpoImpValid" + " = true");
        return m_TpoImp;
      }
      set
      {
        // Assigning a value also marks it present, and no restriction check runs for this enum.
        m_TpoImp = value;
        m_IsValidTpoImp = true;
      }
    }

    public bool IsValidTpoImp
    {
      get { return m_IsValidTpoImp; }
      set
      {
        // Nothing happens when the flag already has the requested value, so setting true on a
        // present TpoImp keeps its value. On a change the value is reset to n1 through the setter,
        // which raises the flag, and the flag is then overwritten with the requested state.
        // Example: after IsValidTpoImp = false the stored value is n1 and the getter throws; a
        // later IsValidTpoImp = true makes TpoImp read as n1.
        if (value != m_IsValidTpoImp)
        {
          TpoImp = Enumerations.TotalesSegmento_TpoImp.n1;
          m_IsValidTpoImp = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotDoc'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd ("TotDoc", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]
    public BigInteger TotDoc
    {
      // Always readable, with 0 on a new object.
      get { return this.m_TotDoc; }
      set
      {
        // The check runs before the assignment, so if it throws the old count stays. Each setter
        // passes its own fixed integer to CheckElementRestriction.
        CheckElementRestriction((int)2, value);
        m_TotDoc = value;
      }
    }

    /// Schema information for xml element property 'TotAnulado'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotAnulado", "http://www.sii.cl/SiiDte", "IsValidTotAnulado", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotAnulado
    {
      get
      {
        // Throws until TotAnulado is assigned or IsValidTotAnulado is set to true.
        if (!m_IsValidTotAnulado)
          throw new LtInvalidStateException("The Property " + "TotAnulado" + " is not valid. Set " + "TotAnuladoValid" + " = true");
        return m_TotAnulado;
      }
      set
      {
        // The check comes before the flag is raised, so a rejected value leaves both the flag and
        // the old value as they were.
        CheckElementRestriction((int)3, value);
        m_IsValidTotAnulado = true;
        m_TotAnulado = value;
      }
    }

    public bool IsValidTotAnulado
    {
      get { return m_IsValidTotAnulado; }
      set
      {
        // Turning the flag on stores 0 as the value; turning it off also stores 0 and then clears
        // the flag. The reset goes through the TotAnulado setter, so 0 itself passes
        // CheckElementRestriction and the setter briefly raises the flag before the next line
        // writes the requested state.
        if (value != m_IsValidTotAnulado)
        {
          TotAnulado = (BigInteger)0;
          m_IsValidTotAnulado = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotOpExe'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotOpExe", "http://www.sii.cl/SiiDte", "IsValidTotOpExe", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotOpExe
    {
      get
      {
        // Same guard as TotAnulado: an unset TotOpExe throws rather than returning 0.
        if (!m_IsValidTotOpExe)
          throw new LtInvalidStateException("The Property " + "TotOpExe" + " is not valid. Set " + "TotOpExeValid" + " = true");
        return m_TotOpExe;
      }
      set
      {
        // A successful check marks TotOpExe present in the same step as storing the value.
        CheckElementRestriction((int)4, value);
        m_IsValidTotOpExe = true;
        m_TotOpExe = value;
      }
    }

    public bool IsValidTotOpExe
    {
      get { return m_IsValidTotOpExe; }
      set
      {
        // With TotOpExe = 12, setting IsValidTotOpExe = true changes nothing and 12 stays; setting
        // it to false stores 0 and clears the flag, so a later IsValidTotOpExe = true makes it
        // read 0, not 12.
        if (value != m_IsValidTotOpExe)
        {
          TotOpExe = (BigInteger)0;
          m_IsValidTotOpExe = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotMntExe'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd ("TotMntExe", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]
    public BigInteger TotMntExe
    {
      // Mandatory, so there is no flag: reading returns 0 on a new object and the field cannot be
      // marked absent.
      get { return this.m_TotMntExe; }
      set
      {
        // Only the check guards this mandatory value; there is no flag to raise.
        CheckElementRestriction((int)5, value);
        m_TotMntExe = value;
      }
    }

    /// Schema information for xml element type property 'TotMntNeto'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd ("TotMntNeto", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]
    public BigInteger TotMntNeto
    {
      // Mandatory and always readable.
      get { return this.m_TotMntNeto; }
      set
      {
        // A rejected value leaves the previous TotMntNeto in place because the check precedes the
        // assignment.
        CheckElementRestriction((int)6, value);
        m_TotMntNeto = value;
      }
    }

    /// Schema information for xml element type property 'TotOpIVARec'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotOpIVARec", "http://www.sii.cl/SiiDte", "IsValidTotOpIVARec", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotOpIVARec
    {
      get
      {
        // Guarded by its own flag, separate from the mandatory amounts around it.
        if (!m_IsValidTotOpIVARec)
          throw new LtInvalidStateException("The Property " + "TotOpIVARec" + " is not valid. Set " + "TotOpIVARecValid" + " = true");
        return m_TotOpIVARec;
      }
      set
      {
        // The check runs before the flag changes, as in every optional integer setter here.
        CheckElementRestriction((int)7, value);
        m_IsValidTotOpIVARec = true;
        m_TotOpIVARec = value;
      }
    }

    public bool IsValidTotOpIVARec
    {
      get { return m_IsValidTotOpIVARec; }
      set
      {
        // A toggle always discards the stored count: the value becomes 0 whichever way the flag
        // moves.
        if (value != m_IsValidTotOpIVARec)
        {
          TotOpIVARec = (BigInteger)0;
          m_IsValidTotOpIVARec = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotMntIVA'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd ("TotMntIVA", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]
    public BigInteger TotMntIVA
    {
      // Mandatory, readable without a flag check.
      get { return this.m_TotMntIVA; }
      set
      {
        // Assignment happens only after the check returns.
        CheckElementRestriction((int)8, value);
        m_TotMntIVA = value;
      }
    }

    /// Schema information for xml element type property 'TotOpActivoFijo'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotOpActivoFijo", "http://www.sii.cl/SiiDte", "IsValidTotOpActivoFijo", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotOpActivoFijo
    {
      get
      {
        // Each fixed-asset flag is independent: setting TotOpActivoFijo does not make
        // TotMntActivoFijo or TotMntIVAActivoFijo readable.
        if (!m_IsValidTotOpActivoFijo)
          throw new LtInvalidStateException("The Property " + "TotOpActivoFijo" + " is not valid. Set " + "TotOpActivoFijoValid" + " = true");
        return m_TotOpActivoFijo;
      }
      set
      {
        CheckElementRestriction((int)9, value);
        m_IsValidTotOpActivoFijo = true;
        m_TotOpActivoFijo = value;
      }
    }

    public bool IsValidTotOpActivoFijo
    {
      get { return m_IsValidTotOpActivoFijo; }
      set
      {
        // Setting the flag to true on an unset field makes it read as 0 rather than leaving the
        // getter throwing.
        if (value != m_IsValidTotOpActivoFijo)
        {
          TotOpActivoFijo = (BigInteger)0;
          m_IsValidTotOpActivoFijo = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotMntActivoFijo'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotMntActivoFijo", "http://www.sii.cl/SiiDte", "IsValidTotMntActivoFijo", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotMntActivoFijo
    {
      get
      {
        // Throws while unset, even if the related TotOpActivoFijo count has been set.
        if (!m_IsValidTotMntActivoFijo)
          throw new LtInvalidStateException("The Property " + "TotMntActivoFijo" + " is not valid. Set " + "TotMntActivoFijoValid" + " = true");
        return m_TotMntActivoFijo;
      }
      set
      {
        // Stores the value and raises the flag only if the check returns normally.
        CheckElementRestriction((int)10, value);
        m_IsValidTotMntActivoFijo = true;
        m_TotMntActivoFijo = value;
      }
    }

    public bool IsValidTotMntActivoFijo
    {
      get { return m_IsValidTotMntActivoFijo; }
      set
      {
        // Toggling off and back on loses the previous amount; the field reads 0 afterwards.
        if (value != m_IsValidTotMntActivoFijo)
        {
          TotMntActivoFijo = (BigInteger)0;
          m_IsValidTotMntActivoFijo = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotMntIVAActivoFijo'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotMntIVAActivoFijo", "http://www.sii.cl/SiiDte", "IsValidTotMntIVAActivoFijo", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotMntIVAActivoFijo
    {
      get
      {
        // Third independent fixed-asset flag; its state is copied by Clone along with the value.
        if (!m_IsValidTotMntIVAActivoFijo)
          throw new LtInvalidStateException("The Property " + "TotMntIVAActivoFijo" + " is not valid. Set " + "TotMntIVAActivoFijoValid" + " = true");
        return m_TotMntIVAActivoFijo;
      }
      set
      {
        CheckElementRestriction((int)11, value);
        m_IsValidTotMntIVAActivoFijo = true;
        m_TotMntIVAActivoFijo = value;
      }
    }

    public bool IsValidTotMntIVAActivoFijo
    {
      get { return m_IsValidTotMntIVAActivoFijo; }
      set
      {
        // As with the other flags, a change routes a 0 through the setter before the requested
        // state is written.
        if (value != m_IsValidTotMntIVAActivoFijo)
        {
          TotMntIVAActivoFijo = (BigInteger)0;
          m_IsValidTotMntIVAActivoFijo = value;
        }
      }
    }

    /// Schema information for xml element collection property "TotIVANoRec"
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsCol ("TotIVANoRec", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element)]
    public XmlObjectCollection<TotIVANoRec> TotIVANoRec
    {
      // Get-only: items are added and removed through the returned collection, which is the one
      // created in Init. There is no validity flag; the item count is the only state it has.
      get { return this.m_TotIVANoRec; }
    }

    /// Schema information for xml element type property 'TotOpIVAUsoComun'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotOpIVAUsoComun", "http://www.sii.cl/SiiDte", "IsValidTotOpIVAUsoComun", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotOpIVAUsoComun
    {
      get
      {
        // Throws until TotOpIVAUsoComun is assigned or its flag is turned on.
        if (!m_IsValidTotOpIVAUsoComun)
          throw new LtInvalidStateException("The Property " + "TotOpIVAUsoComun" + " is not valid. Set " + "TotOpIVAUsoComunValid" + " = true");
        return m_TotOpIVAUsoComun;
      }
      set
      {
        // The check precedes both the flag and the value, so a rejected value leaves the field
        // unchanged.
        CheckElementRestriction((int)13, value);
        m_IsValidTotOpIVAUsoComun = true;
        m_TotOpIVAUsoComun = value;
      }
    }

    public bool IsValidTotOpIVAUsoComun
    {
      get { return m_IsValidTotOpIVAUsoComun; }
      set
      {
        // Setting the flag to its current value is a no-op, so repeated assignments of true keep
        // an earlier value.
        if (value != m_IsValidTotOpIVAUsoComun)
        {
          TotOpIVAUsoComun = (BigInteger)0;
          m_IsValidTotOpIVAUsoComun = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotIVAUsoComun'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotIVAUsoComun", "http://www.sii.cl/SiiDte", "IsValidTotIVAUsoComun", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotIVAUsoComun
    {
      get
      {
        // The guard mirrors TotOpIVAUsoComun, but each keeps its own flag, so they must be set
        // separately.
        if (!m_IsValidTotIVAUsoComun)
          throw new LtInvalidStateException("The Property " + "TotIVAUsoComun" + " is not valid. Set " + "TotIVAUsoComunValid" + " = true");
        return m_TotIVAUsoComun;
      }
      set
      {
        // On success the flag is raised before the value is stored; both happen together for
        // callers.
        CheckElementRestriction((int)14, value);
        m_IsValidTotIVAUsoComun = true;
        m_TotIVAUsoComun = value;
      }
    }

    public bool IsValidTotIVAUsoComun
    {
      get { return m_IsValidTotIVAUsoComun; }
      set
      {
        // Any change of the flag resets the amount to 0.
        if (value != m_IsValidTotIVAUsoComun)
        {
          TotIVAUsoComun = (BigInteger)0;
          m_IsValidTotIVAUsoComun = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotIVAFueraPlazo'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotIVAFueraPlazo", "http://www.sii.cl/SiiDte", "IsValidTotIVAFueraPlazo", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotIVAFueraPlazo
    {
      get
      {
        // An unset TotIVAFueraPlazo throws on read; Clone carries that unset state over to the
        // copy.
        if (!m_IsValidTotIVAFueraPlazo)
          throw new LtInvalidStateException("The Property " + "TotIVAFueraPlazo" + " is not valid. Set " + "TotIVAFueraPlazoValid" + " = true");
        return m_TotIVAFueraPlazo;
      }
      set
      {
        // A rejected value leaves the flag as it was, so an unset field stays unset.
        CheckElementRestriction((int)15, value);
        m_IsValidTotIVAFueraPlazo = true;
        m_TotIVAFueraPlazo = value;
      }
    }

    public bool IsValidTotIVAFueraPlazo
    {
      get { return m_IsValidTotIVAFueraPlazo; }
      set
      {
        // Toggling to false and back yields 0, not the old amount.
        if (value != m_IsValidTotIVAFueraPlazo)
        {
          TotIVAFueraPlazo = (BigInteger)0;
          m_IsValidTotIVAFueraPlazo = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotIVAPropio'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotIVAPropio", "http://www.sii.cl/SiiDte", "IsValidTotIVAPropio", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotIVAPropio
    {
      get
      {
        // Reading requires the flag; code that writes optional totals should test
        // IsValidTotIVAPropio first.
        if (!m_IsValidTotIVAPropio)
          throw new LtInvalidStateException("The Property " + "TotIVAPropio" + " is not valid. Set " + "TotIVAPropioValid" + " = true");
        return m_TotIVAPropio;
      }
      set
      {
        // The check happens before the flag is raised.
        CheckElementRestriction((int)16, value);
        m_IsValidTotIVAPropio = true;
        m_TotIVAPropio = value;
      }
    }

    public bool IsValidTotIVAPropio
    {
      get { return m_IsValidTotIVAPropio; }
      set
      {
        // An unchanged flag keeps the stored value; a changed one resets it to 0.
        if (value != m_IsValidTotIVAPropio)
        {
          TotIVAPropio = (BigInteger)0;
          m_IsValidTotIVAPropio = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotIVATerceros'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotIVATerceros", "http://www.sii.cl/SiiDte", "IsValidTotIVATerceros", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotIVATerceros
    {
      get
      {
        // Independent of TotIVAPropio: setting one of the two leaves the other unset.
        if (!m_IsValidTotIVATerceros)
          throw new LtInvalidStateException("The Property " + "TotIVATerceros" + " is not valid. Set " + "TotIVATercerosValid" + " = true");
        return m_TotIVATerceros;
      }
      set
      {
        // Rejection by the check leaves the previous value and flag in place.
        CheckElementRestriction((int)17, value);
        m_IsValidTotIVATerceros = true;
        m_TotIVATerceros = value;
      }
    }

    public bool IsValidTotIVATerceros
    {
      get { return m_IsValidTotIVATerceros; }
      set
      {
        // The reset through the setter also runs CheckElementRestriction on 0.
        if (value != m_IsValidTotIVATerceros)
        {
          TotIVATerceros = (BigInteger)0;
          m_IsValidTotIVATerceros = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotLey18211'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotLey18211", "http://www.sii.cl/SiiDte", "IsValidTotLey18211", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotLey18211
    {
      get
      {
        // Throws until the value is set or the flag is turned on.
        if (!m_IsValidTotLey18211)
          throw new LtInvalidStateException("The Property " + "TotLey18211" + " is not valid. Set " + "TotLey18211Valid" + " = true");
        return m_TotLey18211;
      }
      set
      {
        // Like every optional integer setter here, assigning a value implies presence.
        CheckElementRestriction((int)18, value);
        m_IsValidTotLey18211 = true;
        m_TotLey18211 = value;
      }
    }

    public bool IsValidTotLey18211
    {
      get { return m_IsValidTotLey18211; }
      set
      {
        // Turning the flag on with no value set makes TotLey18211 read as 0.
        if (value != m_IsValidTotLey18211)
        {
          TotLey18211 = (BigInteger)0;
          m_IsValidTotLey18211 = value;
        }
      }
    }

    /// Schema information for xml element collection property "TotOtrosImp"
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsCol ("TotOtrosImp", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element)]
    public XmlObjectCollection<TotOtrosImp> TotOtrosImp
    {
      // Get-only like TotIVANoRec; callers change contents through the returned collection, and
      // Clone copies its items into the copy's own collection.
      get { return this.m_TotOtrosImp; }
    }

    /// Schema information for xml element type property 'TotImpSinCredito'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotImpSinCredito", "http://www.sii.cl/SiiDte", "IsValidTotImpSinCredito", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotImpSinCredito
    {
      get
      {
        // Guarded read; the flag is false after Init.
        if (!m_IsValidTotImpSinCredito)
          throw new LtInvalidStateException("The Property " + "TotImpSinCredito" + " is not valid. Set " + "TotImpSinCreditoValid" + " = true");
        return m_TotImpSinCredito;
      }
      set
      {
        // The check runs first, so a failure changes nothing.
        CheckElementRestriction((int)20, value);
        m_IsValidTotImpSinCredito = true;
        m_TotImpSinCredito = value;
      }
    }

    public bool IsValidTotImpSinCredito
    {
      get { return m_IsValidTotImpSinCredito; }
      set
      {
        // A flag change discards the previous amount.
        if (value != m_IsValidTotImpSinCredito)
        {
          TotImpSinCredito = (BigInteger)0;
          m_IsValidTotImpSinCredito = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotOpIVARetTotal'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotOpIVARetTotal", "http://www.sii.cl/SiiDte", "IsValidTotOpIVARetTotal", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotOpIVARetTotal
    {
      get
      {
        // Throws while unset, independent of the retention amounts that follow.
        if (!m_IsValidTotOpIVARetTotal)
          throw new LtInvalidStateException("The Property " + "TotOpIVARetTotal" + " is not valid. Set " + "TotOpIVARetTotalValid" + " = true");
        return m_TotOpIVARetTotal;
      }
      set
      {
        // Stores only after the check returns.
        CheckElementRestriction((int)21, value);
        m_IsValidTotOpIVARetTotal = true;
        m_TotOpIVARetTotal = value;
      }
    }

    public bool IsValidTotOpIVARetTotal
    {
      get { return m_IsValidTotOpIVARetTotal; }
      set
      {
        // Example: with TotOpIVARetTotal = 4, setting the flag to false stores 0 and clears it;
        // the getter then throws until a new value or flag is set.
        if (value != m_IsValidTotOpIVARetTotal)
        {
          TotOpIVARetTotal = (BigInteger)0;
          m_IsValidTotOpIVARetTotal = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotIVARetTotal'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotIVARetTotal", "http://www.sii.cl/SiiDte", "IsValidTotIVARetTotal", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotIVARetTotal
    {
      get
      {
        // Unset reads throw, as with the count above.
        if (!m_IsValidTotIVARetTotal)
          throw new LtInvalidStateException("The Property " + "TotIVARetTotal" + " is not valid. Set " + "TotIVARetTotalValid" + " = true");
        return m_TotIVARetTotal;
      }
      set
      {
        // Assigning a value and setting the flag to true both leave the field present, but only
        // assignment keeps a value other than 0.
        CheckElementRestriction((int)22, value);
        m_IsValidTotIVARetTotal = true;
        m_TotIVARetTotal = value;
      }
    }

    public bool IsValidTotIVARetTotal
    {
      get { return m_IsValidTotIVARetTotal; }
      set
      {
        // An unchanged flag keeps the stored value.
        if (value != m_IsValidTotIVARetTotal)
        {
          TotIVARetTotal = (BigInteger)0;
          m_IsValidTotIVARetTotal = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotOpIVARetParcial'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotOpIVARetParcial", "http://www.sii.cl/SiiDte", "IsValidTotOpIVARetParcial", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotOpIVARetParcial
    {
      get
      {
        // Each of the partial-retention fields has its own flag and getter guard.
        if (!m_IsValidTotOpIVARetParcial)
          throw new LtInvalidStateException("The Property " + "TotOpIVARetParcial" + " is not valid. Set " + "TotOpIVARetParcialValid" + " = true");
        return m_TotOpIVARetParcial;
      }
      set
      {
        // A rejected value does not raise the flag.
        CheckElementRestriction((int)23, value);
        m_IsValidTotOpIVARetParcial = true;
        m_TotOpIVARetParcial = value;
      }
    }

    public bool IsValidTotOpIVARetParcial
    {
      get { return m_IsValidTotOpIVARetParcial; }
      set
      {
        // On any change the value becomes 0 through the setter.
        if (value != m_IsValidTotOpIVARetParcial)
        {
          TotOpIVARetParcial = (BigInteger)0;
          m_IsValidTotOpIVARetParcial = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotIVARetParcial'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotIVARetParcial", "http://www.sii.cl/SiiDte", "IsValidTotIVARetParcial", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotIVARetParcial
    {
      get
      {
        // Throws until set or switched on.
        if (!m_IsValidTotIVARetParcial)
          throw new LtInvalidStateException("The Property " + "TotIVARetParcial" + " is not valid. Set " + "TotIVARetParcialValid" + " = true");
        return m_TotIVARetParcial;
      }
      set
      {
        // The check precedes the flag, as in the other optional setters.
        CheckElementRestriction((int)24, value);
        m_IsValidTotIVARetParcial = true;
        m_TotIVARetParcial = value;
      }
    }

    public bool IsValidTotIVARetParcial
    {
      get { return m_IsValidTotIVARetParcial; }
      set
      {
        // Switching the flag off erases the amount.
        if (value != m_IsValidTotIVARetParcial)
        {
          TotIVARetParcial = (BigInteger)0;
          m_IsValidTotIVARetParcial = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotCredEC'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotCredEC", "http://www.sii.cl/SiiDte", "IsValidTotCredEC", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotCredEC
    {
      get
      {
        // An unset TotCredEC throws on read.
        if (!m_IsValidTotCredEC)
          throw new LtInvalidStateException("The Property " + "TotCredEC" + " is not valid. Set " + "TotCredECValid" + " = true");
        return m_TotCredEC;
      }
      set
      {
        // Assignment implies presence once the check passes.
        CheckElementRestriction((int)25, value);
        m_IsValidTotCredEC = true;
        m_TotCredEC = value;
      }
    }

    public bool IsValidTotCredEC
    {
      get { return m_IsValidTotCredEC; }
      set
      {
        // Setting the flag to true on a present field keeps its value because nothing runs when
        // the flag is unchanged.
        if (value != m_IsValidTotCredEC)
        {
          TotCredEC = (BigInteger)0;
          m_IsValidTotCredEC = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotDepEnvase'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotDepEnvase", "http://www.sii.cl/SiiDte", "IsValidTotDepEnvase", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotDepEnvase
    {
      get
      {
        // Guarded by its own flag, which Clone copies.
        if (!m_IsValidTotDepEnvase)
          throw new LtInvalidStateException("The Property " + "TotDepEnvase" + " is not valid. Set " + "TotDepEnvaseValid" + " = true");
        return m_TotDepEnvase;
      }
      set
      {
        // A failed check leaves the old value and flag.
        CheckElementRestriction((int)26, value);
        m_IsValidTotDepEnvase = true;
        m_TotDepEnvase = value;
      }
    }

    public bool IsValidTotDepEnvase
    {
      get { return m_IsValidTotDepEnvase; }
      set
      {
        // Toggling resets the value to 0.
        if (value != m_IsValidTotDepEnvase)
        {
          TotDepEnvase = (BigInteger)0;
          m_IsValidTotDepEnvase = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotLiquidaciones'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsOpt ("TotLiquidaciones", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(TotLiquidaciones ))]
    public TotLiquidaciones TotLiquidaciones
    {
      // Returns null when TotLiquidaciones is absent; callers must check before using it.
      get { return this.m_TotLiquidaciones; }
      set
      {
        // Null clears the child and returns before SetElementName, which is called only with an
        // actual object.
        if (value == null)
        {
          m_TotLiquidaciones = null;
          return;
        }
        // Renames the passed object's element to TotLiquidaciones before storing it, so an object
        // built under another name is written under this one. The object itself is kept, not a
        // copy, so later changes to it are seen through this property.
        SetElementName(value, "TotLiquidaciones");
        m_TotLiquidaciones = value;
      }
    }

    /// Schema information for xml element type property 'TotMntTotal'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd ("TotMntTotal", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]
    public BigInteger TotMntTotal
    {
      // Mandatory total, readable without a flag; 0 after Init.
      get { return this.m_TotMntTotal; }
      set
      {
        // A rejected value leaves the previous total in place.
        CheckElementRestriction((int)28, value);
        m_TotMntTotal = value;
      }
    }

    /// Schema information for xml element type property 'TotOpIVANoRetenido'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotOpIVANoRetenido", "http://www.sii.cl/SiiDte", "IsValidTotOpIVANoRetenido", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotOpIVANoRetenido
    {
      get
      {
        // Throws while unset, separate from the retention fields above.
        if (!m_IsValidTotOpIVANoRetenido)
          throw new LtInvalidStateException("The Property " + "TotOpIVANoRetenido" + " is not valid. Set " + "TotOpIVANoRetenidoValid" + " = true");
        return m_TotOpIVANoRetenido;
      }
      set
      {
        // The check runs before the flag is raised.
        CheckElementRestriction((int)29, value);
        m_IsValidTotOpIVANoRetenido = true;
        m_TotOpIVANoRetenido = value;
      }
    }

    public bool IsValidTotOpIVANoRetenido
    {
      get { return m_IsValidTotOpIVANoRetenido; }
      set
      {
        // Any flag change stores 0 first.
        if (value != m_IsValidTotOpIVANoRetenido)
        {
          TotOpIVANoRetenido = (BigInteger)0;
          m_IsValidTotOpIVANoRetenido = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotIVANoRetenido'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotIVANoRetenido", "http://www.sii.cl/SiiDte", "IsValidTotIVANoRetenido", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotIVANoRetenido
    {
      get
      {
        // Guarded read; false flag after Init.
        if (!m_IsValidTotIVANoRetenido)
          throw new LtInvalidStateException("The Property " + "TotIVANoRetenido" + " is not valid. Set " + "TotIVANoRetenidoValid" + " = true");
        return m_TotIVANoRetenido;
      }
      set
      {
        // Assignment only follows a successful check.
        CheckElementRestriction((int)30, value);
        m_IsValidTotIVANoRetenido = true;
        m_TotIVANoRetenido = value;
      }
    }

    public bool IsValidTotIVANoRetenido
    {
      get { return m_IsValidTotIVANoRetenido; }
      set
      {
        // Switching off and on again yields 0.
        if (value != m_IsValidTotIVANoRetenido)
        {
          TotIVANoRetenido = (BigInteger)0;
          m_IsValidTotIVANoRetenido = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotMntNoFact'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotMntNoFact", "http://www.sii.cl/SiiDte", "IsValidTotMntNoFact", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotMntNoFact
    {
      get
      {
        // Throws until set or switched on.
        if (!m_IsValidTotMntNoFact)
          throw new LtInvalidStateException("The Property " + "TotMntNoFact" + " is not valid. Set " + "TotMntNoFactValid" + " = true");
        return m_TotMntNoFact;
      }
      set
      {
        // Setting a value implies presence.
        CheckElementRestriction((int)31, value);
        m_IsValidTotMntNoFact = true;
        m_TotMntNoFact = value;
      }
    }

    public bool IsValidTotMntNoFact
    {
      get { return m_IsValidTotMntNoFact; }
      set
      {
        // An unchanged flag leaves the value alone.
        if (value != m_IsValidTotMntNoFact)
        {
          TotMntNoFact = (BigInteger)0;
          m_IsValidTotMntNoFact = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotMntPeriodo'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotMntPeriodo", "http://www.sii.cl/SiiDte", "IsValidTotMntPeriodo", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotMntPeriodo
    {
      get
      {
        // Unset reads throw; the flag is false after Init.
        if (!m_IsValidTotMntPeriodo)
          throw new LtInvalidStateException("The Property " + "TotMntPeriodo" + " is not valid. Set " + "TotMntPeriodoValid" + " = true");
        return m_TotMntPeriodo;
      }
      set
      {
        // A failed check changes neither the flag nor the value.
        CheckElementRestriction((int)32, value);
        m_IsValidTotMntPeriodo = true;
        m_TotMntPeriodo = value;
      }
    }

    public bool IsValidTotMntPeriodo
    {
      get { return m_IsValidTotMntPeriodo; }
      set
      {
        // A flag change resets the amount to 0.
        if (value != m_IsValidTotMntPeriodo)
        {
          TotMntPeriodo = (BigInteger)0;
          m_IsValidTotMntPeriodo = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotPsjNac'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotPsjNac", "http://www.sii.cl/SiiDte", "IsValidTotPsjNac", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotPsjNac
    {
      get
      {
        // Each passenger total has its own flag, so setting TotPsjNac does not make TotPsjInt
        // readable.
        if (!m_IsValidTotPsjNac)
          throw new LtInvalidStateException("The Property " + "TotPsjNac" + " is not valid. Set " + "TotPsjNacValid" + " = true");
        return m_TotPsjNac;
      }
      set
      {
        // Stores only after the check returns.
        CheckElementRestriction((int)33, value);
        m_IsValidTotPsjNac = true;
        m_TotPsjNac = value;
      }
    }

    public bool IsValidTotPsjNac
    {
      get { return m_IsValidTotPsjNac; }
      set
      {
        // Turning the flag on with no value makes TotPsjNac read as 0.
        if (value != m_IsValidTotPsjNac)
        {
          TotPsjNac = (BigInteger)0;
          m_IsValidTotPsjNac = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotPsjInt'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotPsjInt", "http://www.sii.cl/SiiDte", "IsValidTotPsjInt", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotPsjInt
    {
      get
      {
        // Guarded independently of TotPsjNac.
        if (!m_IsValidTotPsjInt)
          throw new LtInvalidStateException("The Property " + "TotPsjInt" + " is not valid. Set " + "TotPsjIntValid" + " = true");
        return m_TotPsjInt;
      }
      set
      {
        // The check precedes the flag and the value.
        CheckElementRestriction((int)34, value);
        m_IsValidTotPsjInt = true;
        m_TotPsjInt = value;
      }
    }

    public bool IsValidTotPsjInt
    {
      get { return m_IsValidTotPsjInt; }
      set
      {
        // Toggling discards the stored count.
        if (value != m_IsValidTotPsjInt)
        {
          TotPsjInt = (BigInteger)0;
          m_IsValidTotPsjInt = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotTabPuros'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotTabPuros", "http://www.sii.cl/SiiDte", "IsValidTotTabPuros", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotTabPuros
    {
      get
      {
        // Each of the three tobacco totals keeps its own flag and getter guard.
        if (!m_IsValidTotTabPuros)
          throw new LtInvalidStateException("The Property " + "TotTabPuros" + " is not valid. Set " + "TotTabPurosValid" + " = true");
        return m_TotTabPuros;
      }
      set
      {
        // A rejected value leaves the field as it was.
        CheckElementRestriction((int)35, value);
        m_IsValidTotTabPuros = true;
        m_TotTabPuros = value;
      }
    }

    public bool IsValidTotTabPuros
    {
      get { return m_IsValidTotTabPuros; }
      set
      {
        // Any change of the flag routes 0 through the setter.
        if (value != m_IsValidTotTabPuros)
        {
          TotTabPuros = (BigInteger)0;
          m_IsValidTotTabPuros = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotTabCigarrillos'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotTabCigarrillos", "http://www.sii.cl/SiiDte", "IsValidTotTabCigarrillos", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotTabCigarrillos
    {
      get
      {
        // Throws while unset, regardless of the other tobacco totals.
        if (!m_IsValidTotTabCigarrillos)
          throw new LtInvalidStateException("The Property " + "TotTabCigarrillos" + " is not valid. Set " + "TotTabCigarrillosValid" + " = true");
        return m_TotTabCigarrillos;
      }
      set
      {
        // Assignment implies presence once the check passes.
        CheckElementRestriction((int)36, value);
        m_IsValidTotTabCigarrillos = true;
        m_TotTabCigarrillos = value;
      }
    }

    public bool IsValidTotTabCigarrillos
    {
      get { return m_IsValidTotTabCigarrillos; }
      set
      {
        // An unchanged flag keeps the stored value.
        if (value != m_IsValidTotTabCigarrillos)
        {
          TotTabCigarrillos = (BigInteger)0;
          m_IsValidTotTabCigarrillos = value;
        }
      }
    }

    /// Schema information for xml element type property 'TotTabElaborado'
    [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt ("TotTabElaborado", "http://www.sii.cl/SiiDte", "IsValidTotTabElaborado", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1" )]

    public BigInteger TotTabElaborado
    {
      get
      {
        // Last optional total; it is also the last pair that Clone copies.
        if (!m_IsValidTotTabElaborado)
          throw new LtInvalidStateException("The Property " + "TotTabElaborado" + " is not valid. Set " + "TotTabElaboradoValid" + " = true");
        return m_TotTabElaborado;
      }
      set
      {
        // The check runs first, so a failure leaves both flag and value unchanged.
        CheckElementRestriction((int)37, value);
        m_IsValidTotTabElaborado = true;
        m_TotTabElaborado = value;
      }
    }

    public bool IsValidTotTabElaborado
    {
      get { return m_IsValidTotTabElaborado; }
      set
      {
        // Switching the flag off and on leaves TotTabElaborado at 0.
        if (value != m_IsValidTotTabElaborado)
        {
          TotTabElaborado = (BigInteger)0;
          m_IsValidTotTabElaborado = value;
        }
      }
    }

    /// Namespace for this class
    public override string Namespace { get { return "http://www.sii.cl/SiiDte"; } }

    /// <summary>
    /// Returns this instance itself; the return type shows the class already is an XmlObjectBase
    /// through XmlCommonBase.
    /// </summary>
    public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
    {
      return this;
    }

  }
}
