/*
 * Holds one subtotal section of a tax document as typed fields that the Liquid XML runtime reads
 * and writes through the attributed properties. The line number and label are mandatory and always
 * have a value. The order and the five amounts are optional, and each pairs a value with a flag:
 * reading a value whose flag is false throws, and setting the value raises its flag. Every setter
 * passes the value to CheckElementRestriction with its element index before storing it. Both
 * constructors run Init for defaults and an empty detail-line list, and Clone builds a fresh
 * instance before copying state into it.
 */
namespace DocumentoDTE.SiiDte
{
  using DocumentoDTE.EnvioDTE_v10Lib;
  using LiquidTechnologies.Runtime.Net20;


  // Class to represent the element/type SiiDte_SubTotInfo_t (L:389 C:19)
  // http://www.sii.cl/SiiDte:SubTotInfo (L:192 C:11)
  
  [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.NONE, 
  XmlObjectBase.XmlElementType.NONSIMPLE, "SubTotInfo", "http://www.sii.cl/SiiDte", 
  true, false, Conversions.ConversionType.NONE, null, false)]
  public class SubTotInfoA : XmlCommonBase
  {
    /// <summary>
    /// Mandatory values have no validity flag, so they always serialize, starting as 0 and "" from
    /// Init.
    /// </summary>
    protected BigInteger m_NroSTI;
    protected string m_GlosaSTI;

    /// <summary>
    /// Each m_IsValid flag records whether its paired value is present; while it is false the
    /// paired getter throws instead of returning the stored number.
    /// </summary>
    protected bool m_IsValidOrdenSTI;
    protected BigInteger m_OrdenSTI;

    protected bool m_IsValidSubTotNetoSTI;
    protected decimal m_SubTotNetoSTI;

    protected bool m_IsValidSubTotIVASTI;
    protected decimal m_SubTotIVASTI;

    protected bool m_IsValidSubTotAdicSTI;
    protected decimal m_SubTotAdicSTI;

    protected bool m_IsValidSubTotExeSTI;
    protected decimal m_SubTotExeSTI;

    protected bool m_IsValidValSubtotSTI;
    protected decimal m_ValSubtotSTI;

    /// <summary>
    /// Detail-line numbers for this subtotal, created in Init and exposed only through the
    /// read-only LineasDeta property.
    /// </summary>
    protected XmlSimpleTypeCollection<BigInteger> m_LineasDeta;

    /// <summary>
    /// Both constructors set the element name before Init, so an instance can be written under a
    /// name other than SubTotInfo when it is used in another element.
    /// </summary>
    public SubTotInfoA() { _elementName = "SubTotInfo"; Init(); }
    public SubTotInfoA( string elementName ) { _elementName = elementName; Init(); }
    
    /// <summary>
    /// Resets every field to its empty state: mandatory values to 0 or "", optional values to 0
    /// with their flags cleared, and a new empty line collection.
    /// </summary>
    protected override void Init()
    {
      Registration.iRegistrationIndicator = 0;
      m_NroSTI = 0;
      m_GlosaSTI = "";

      m_OrdenSTI = 0; m_IsValidOrdenSTI = false;

      m_SubTotNetoSTI = 0; m_IsValidSubTotNetoSTI = false;

      m_SubTotIVASTI = 0; m_IsValidSubTotIVASTI = false;

      m_SubTotAdicSTI = 0; m_IsValidSubTotAdicSTI = false;

      m_SubTotExeSTI = 0; m_IsValidSubTotExeSTI = false;

      m_ValSubtotSTI = 0; m_IsValidValSubtotSTI = false;

      // The collection is built with INT conversion, collapsed whitespace, bounds 0 and 60 and its
      // own restriction set, which are applied to the LineasDeta items.
      m_LineasDeta = new XmlSimpleTypeCollection<BigInteger>("LineasDeta", "http://www.sii.cl/SiiDte", Conversions.ConversionType.INT, 0, 60, null, WhitespaceUtils.WhitespaceRule.COLLAPSE, new PrimitiveRestrictions("", "-1", "-1", "1", "", "", "", "-1"));

      return;
      
    }

    public override object Clone()
    {
      // The new instance runs Init through its constructor, so it already owns an empty collection
      // that the loop below fills.
      SubTotInfoA clone = new SubTotInfoA( _elementName );

      clone.m_NroSTI = m_NroSTI;
      clone.m_GlosaSTI = m_GlosaSTI;

      // Each optional value is copied together with its flag; copying only the value would leave
      // the clone's flag false, and its getter would throw.
      clone.m_OrdenSTI = m_OrdenSTI;
      clone.m_IsValidOrdenSTI = m_IsValidOrdenSTI;

      clone.m_SubTotNetoSTI = m_SubTotNetoSTI;
      clone.m_IsValidSubTotNetoSTI = m_IsValidSubTotNetoSTI;

      clone.m_SubTotIVASTI = m_SubTotIVASTI;
      clone.m_IsValidSubTotIVASTI = m_IsValidSubTotIVASTI;

      clone.m_SubTotAdicSTI = m_SubTotAdicSTI;
      clone.m_IsValidSubTotAdicSTI = m_IsValidSubTotAdicSTI;

      clone.m_SubTotExeSTI = m_SubTotExeSTI;
      clone.m_IsValidSubTotExeSTI = m_IsValidSubTotExeSTI;

      clone.m_ValSubtotSTI = m_ValSubtotSTI;
      clone.m_IsValidValSubtotSTI = m_IsValidValSubtotSTI;

      // Items go into the clone's own collection object, so adding or removing lines on the clone
      // leaves this instance's list unchanged.
      foreach(BigInteger item_m_LineasDeta in m_LineasDeta) clone.m_LineasDeta.Add(item_m_LineasDeta);
      return clone;
      
    }

    // Property for element NroSTI
    // Path to element/attribute: http://www.sii.cl/SiiDte:SubTotInfo (L:192 C:11)
    // Path to model group: http://www.sii.cl/SiiDte:SII_DTE_u45_sequence (L:743 C:9)
    // Path to type: http://www.sii.cl/SiiDte:SiiDte_NumeroLinea_t (L:242 C:19)
    protected override string TargetNamespace { get { return "http://www.sii.cl/SiiDte"; } }

    /// <summary>
    /// NroSTI is mandatory (SeqPrimMnd), so its getter never throws. Its restriction strings match
    /// the ones on OrdenSTI, since both use the same line-number type.
    /// </summary>
    [ElementInfoSeqPrimMnd("NroSTI", "http://www.sii.cl/SiiDte",
     null, Conversions.ConversionType.INT, null, WhitespaceUtils.WhitespaceRule.COLLAPSE,
     "", "-1", "-1", "1", "99", "", "", "-1")]
    public BigInteger NroSTI {  
      get { return m_NroSTI; }
      // The index passed to CheckElementRestriction follows each property's place in the sequence:
      // 0 for NroSTI through 7 for ValSubtotSTI. Reordering the properties means renumbering these
      // calls to match.
      set { CheckElementRestriction(0, value); m_NroSTI = value; }
    }

    // Property for element GlosaSTI
    // Path to element/attribute: http://www.sii.cl/SiiDte:SubTotInfo (L:192 C:11)
    // Path to model group: http://www.sii.cl/SiiDte:SII_DTE_u45_sequence (L:743 C:9)
    // Path to type: http://www.sii.cl/SiiDte:SiiDte_Glosa_t (L:325 C:23)
    [ElementInfoSeqPrimMnd("GlosaSTI", "http://www.sii.cl/SiiDte",
     null, Conversions.ConversionType.STRING, null, WhitespaceUtils.WhitespaceRule.PRESERVE,
     "", "-1", "40", "", "", "", "", "-1")]
    public string GlosaSTI {  
      get { return m_GlosaSTI; }
      // Whitespace is handled before the check, so the length restriction runs against the exact
      // string that is stored and later written.
      set { value = WhitespaceUtils.Preserve(value); CheckElementRestriction(1, value); m_GlosaSTI = value; }
    }

    // Property for element OrdenSTI
    // Path to element/attribute: http://www.sii.cl/SiiDte:SubTotInfo (L:192 C:11)
    // Path to model group: http://www.sii.cl/SiiDte:SII_DTE_u45_sequence (L:743 C:9)
    // Path to type: http://www.sii.cl/SiiDte:SiiDte_NumeroLinea_t (L:242 C:19)
    [ElementInfoSeqPrimOpt("OrdenSTI", "http://www.sii.cl/SiiDte", "IsValidOrdenSTI",
     null, Conversions.ConversionType.INT, null, WhitespaceUtils.WhitespaceRule.COLLAPSE,
     "", "-1", "-1", "1", "99", "", "", "-1")]
    public BigInteger OrdenSTI {  
      // Callers must test IsValidOrdenSTI or set OrdenSTI first; a freshly created or cleared
      // instance throws here.
      get { if (!m_IsValidOrdenSTI) throw new LtInvalidStateException("The Property OrdenSTI is not valid. Set OrdenSTIValid = true"); return m_OrdenSTI; }
      // The restriction check runs before the flag is raised, so a value it rejects leaves both
      // the flag and the old value as they were.
      set { CheckElementRestriction(2, value); m_IsValidOrdenSTI = true; m_OrdenSTI = value; }
    }
    
    public bool IsValidOrdenSTI
    {
      get { return m_IsValidOrdenSTI; }
      // Acts only when the flag actually changes. It first stores 0 straight in the field, without
      // the OrdenSTI setter or its check, and then sets the flag to the requested value. For
      // example, setting false on a true flag leaves OrdenSTI at 0 with its flag false.
      set { if (value != m_IsValidOrdenSTI) { m_OrdenSTI = 0; m_IsValidOrdenSTI = value; } }
    }
    // Property for element SubTotNetoSTI
    // Path to element/attribute: http://www.sii.cl/SiiDte:SubTotInfo (L:192 C:11)
    // Path to model group: http://www.sii.cl/SiiDte:SII_DTE_u45_sequence (L:743 C:9)
    // Path to type: http://www.sii.cl/SiiDte:SiiDte_MontoTotal_t (L:385 C:19)
    [ElementInfoSeqPrimOpt("SubTotNetoSTI", "http://www.sii.cl/SiiDte", "IsValidSubTotNetoSTI",
     null, Conversions.ConversionType.DECIMAL, null, WhitespaceUtils.WhitespaceRule.COLLAPSE,
     "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
    public decimal SubTotNetoSTI {  
      get { if (!m_IsValidSubTotNetoSTI) throw new LtInvalidStateException("The Property SubTotNetoSTI is not valid. Set SubTotNetoSTIValid = true"); return m_SubTotNetoSTI; }
      set { CheckElementRestriction(3, value); m_IsValidSubTotNetoSTI = true; m_SubTotNetoSTI = value; }
    }
    
    public bool IsValidSubTotNetoSTI
    {
      get { return m_IsValidSubTotNetoSTI; }
      // The same reset-then-assign order as IsValidOrdenSTI: the stored amount becomes 0 whether
      // the flag is turned on or off.
      set { if (value != m_IsValidSubTotNetoSTI) { m_SubTotNetoSTI = 0; m_IsValidSubTotNetoSTI = value; } }
    }
    // Property for element SubTotIVASTI
    // Path to element/attribute: http://www.sii.cl/SiiDte:SubTotInfo (L:192 C:11)
    // Path to model group: http://www.sii.cl/SiiDte:SII_DTE_u45_sequence (L:743 C:9)
    // Path to type: http://www.sii.cl/SiiDte:SiiDte_MontoTotal_t (L:385 C:19)
    [ElementInfoSeqPrimOpt("SubTotIVASTI", "http://www.sii.cl/SiiDte", "IsValidSubTotIVASTI",
     null, Conversions.ConversionType.DECIMAL, null, WhitespaceUtils.WhitespaceRule.COLLAPSE,
     "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
    public decimal SubTotIVASTI {  
      get { if (!m_IsValidSubTotIVASTI) throw new LtInvalidStateException("The Property SubTotIVASTI is not valid. Set SubTotIVASTIValid = true"); return m_SubTotIVASTI; }
      set { CheckElementRestriction(4, value); m_IsValidSubTotIVASTI = true; m_SubTotIVASTI = value; }
    }
    
    public bool IsValidSubTotIVASTI
    {
      get { return m_IsValidSubTotIVASTI; }
      // Turning the flag on without a later assignment leaves the tax amount present with the
      // value 0.
      set { if (value != m_IsValidSubTotIVASTI) { m_SubTotIVASTI = 0; m_IsValidSubTotIVASTI = value; } }
    }
    // Property for element SubTotAdicSTI
    // Path to element/attribute: http://www.sii.cl/SiiDte:SubTotInfo (L:192 C:11)
    // Path to model group: http://www.sii.cl/SiiDte:SII_DTE_u45_sequence (L:743 C:9)
    // Path to type: http://www.sii.cl/SiiDte:SiiDte_MontoTotal_t (L:385 C:19)
    [ElementInfoSeqPrimOpt("SubTotAdicSTI", "http://www.sii.cl/SiiDte", "IsValidSubTotAdicSTI",
     null, Conversions.ConversionType.DECIMAL, null, WhitespaceUtils.WhitespaceRule.COLLAPSE,
     "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
    public decimal SubTotAdicSTI {  
      get { if (!m_IsValidSubTotAdicSTI) throw new LtInvalidStateException("The Property SubTotAdicSTI is not valid. Set SubTotAdicSTIValid = true"); return m_SubTotAdicSTI; }
      set { CheckElementRestriction(5, value); m_IsValidSubTotAdicSTI = true; m_SubTotAdicSTI = value; }
    }
    
    public bool IsValidSubTotAdicSTI
    {
      get { return m_IsValidSubTotAdicSTI; }
      // Clearing this flag removes the additional amount from the section and resets its stored
      // value to 0.
      set { if (value != m_IsValidSubTotAdicSTI) { m_SubTotAdicSTI = 0; m_IsValidSubTotAdicSTI = value; } }
    }
    // Property for element SubTotExeSTI
    // Path to element/attribute: http://www.sii.cl/SiiDte:SubTotInfo (L:192 C:11)
    // Path to model group: http://www.sii.cl/SiiDte:SII_DTE_u45_sequence (L:743 C:9)
    // Path to type: http://www.sii.cl/SiiDte:SiiDte_MontoTotal_t (L:385 C:19)
    [ElementInfoSeqPrimOpt("SubTotExeSTI", "http://www.sii.cl/SiiDte", "IsValidSubTotExeSTI",
     null, Conversions.ConversionType.DECIMAL, null, WhitespaceUtils.WhitespaceRule.COLLAPSE,
     "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
    public decimal SubTotExeSTI {  
      get { if (!m_IsValidSubTotExeSTI) throw new LtInvalidStateException("The Property SubTotExeSTI is not valid. Set SubTotExeSTIValid = true"); return m_SubTotExeSTI; }
      set { CheckElementRestriction(6, value); m_IsValidSubTotExeSTI = true; m_SubTotExeSTI = value; }
    }
    
    public bool IsValidSubTotExeSTI
    {
      get { return m_IsValidSubTotExeSTI; }
      // The same pattern applies to the exempt amount, with restriction index 6.
      set { if (value != m_IsValidSubTotExeSTI) { m_SubTotExeSTI = 0; m_IsValidSubTotExeSTI = value; } }
    }
    // Property for element ValSubtotSTI
    // Path to element/attribute: http://www.sii.cl/SiiDte:SubTotInfo (L:192 C:11)
    // Path to model group: http://www.sii.cl/SiiDte:SII_DTE_u45_sequence (L:743 C:9)
    // Path to type: http://www.sii.cl/SiiDte:SiiDte_MontoTotal_t (L:385 C:19)
    [ElementInfoSeqPrimOpt("ValSubtotSTI", "http://www.sii.cl/SiiDte", "IsValidValSubtotSTI",
     null, Conversions.ConversionType.DECIMAL, null, WhitespaceUtils.WhitespaceRule.COLLAPSE,
     "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
    public decimal ValSubtotSTI {  
      get { if (!m_IsValidValSubtotSTI) throw new LtInvalidStateException("The Property ValSubtotSTI is not valid. Set ValSubtotSTIValid = true"); return m_ValSubtotSTI; }
      // Index 7 belongs to the section's overall subtotal, the last value in the sequence.
      set { CheckElementRestriction(7, value); m_IsValidValSubtotSTI = true; m_ValSubtotSTI = value; }
    }
    
    public bool IsValidValSubtotSTI
    {
      get { return m_IsValidValSubtotSTI; }
      // After the flag is cleared, reading ValSubtotSTI throws until a value or the flag is set.
      set { if (value != m_IsValidValSubtotSTI) { m_ValSubtotSTI = 0; m_IsValidValSubtotSTI = value; } }
    }
    // Property for element LineasDeta
    // Path to element/attribute: http://www.sii.cl/SiiDte:SubTotInfo (L:192 C:11)
    // Path to model group: http://www.sii.cl/SiiDte:SII_DTE_u45_sequence (L:743 C:9)
    // Path to type: http://www.sii.cl/SiiDte:SiiDte_LineasDeta_t (L:345 C:19)


    [ElementInfoSeqPrimCol("LineasDeta", "http://www.sii.cl/SiiDte")]
    public XmlSimpleTypeCollection<BigInteger> LineasDeta {  
      // There is no setter, so callers edit the list in place through Add and the other collection
      // methods. The reference is replaced only when Init runs.
      get { return m_LineasDeta; }
    }
    
    public override string Namespace { get { return "http://www.sii.cl/SiiDte"; } }
    /// <summary>
    /// Returns this instance itself, so runtime code that works through the base object acts on
    /// these same fields.
    /// </summary>
    public override XmlObjectBase GetBase() { return this; }
  } // End Class SubTotInfoA


} // End SiiDte Namespace
