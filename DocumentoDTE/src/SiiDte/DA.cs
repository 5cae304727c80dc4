/*
 * Maps an authorization block to typed properties. DA is an XML sequence element and holds a
 * nested DA_Choice object with at most one public key. Each string, date and number setter runs
 * its value through CheckElementRestriction before storing it. The class-typed setters pass their
 * value to Throw_IfPropertyIsNull first. Clone rebuilds an object under the same element name and
 * clones each nested object. DA_Choice uses ClearChoice so that setting one alternative drops the
 * other, and it records the alternative in use for ChoiceSelectedElement.
 */
using LiquidTechnologies.Runtime.Net20;
namespace DocumentoDTE.SiiDte
{
#pragma warning restore    
#pragma warning restore    
[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "DA", "http://www.sii.cl/SiiDte", false, false, default(LiquidTechnologies.Runtime.Net20.Conversions.ConversionType), null, false)]
public class DA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
{
    protected string m_RE;
    protected string m_RS;
    protected Enumerations.DTEType m_TD;
    protected RNG m_RNG;
    protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_FA;
    protected DA_Choice m_DA_Choice;
    protected long m_IDK;
    /// <summary>
    /// The parameterless constructor uses the element name DA; the other constructor lets a parent
    /// name the element differently.
    /// </summary>
    public DA()
    {
        _elementName = "DA";
        Init();
        
    }
    
    public DA(string elementName) 
    {
        _elementName = elementName;
        
        Init();
        
    }
    
    /// <summary>
    /// Sets every field to its default. The number is 0, the strings are empty, TD is n33, and FA
    /// is a date-only value. RNG and DA_Choice are new objects, so a fresh DA already has both
    /// nested members.
    /// </summary>
    protected override void Init()
    {
        DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
        m_RE = "";
        m_RS = "";
        m_TD = Enumerations.DTEType.n33;
        m_RNG = new RNG("RNG");
        m_FA = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
        m_DA_Choice = new DA_Choice("DA_Choice");
        m_IDK = 0;
    }
    
    
    /// <summary>
    /// The strings, TD and IDK are copied as values. RNG, FA and DA_Choice are cloned, so changing
    /// a nested object in the copy leaves the source untouched.
    /// </summary>
    public override object Clone()
    {
        DA cloneObject = new DA(_elementName);
        
        cloneObject.m_RE = m_RE;
        cloneObject.m_RS = m_RS;
        cloneObject.m_TD = m_TD;
        cloneObject.m_RNG = null;
        if (m_RNG != null) cloneObject.m_RNG = (RNG)((LiquidTechnologies.Runtime.Net20.XmlObjectBase)m_RNG).Clone();
        // No null check is needed because m_FA is set in Init and is only changed through
        // SetDateTime in the FA setter, never replaced.
        cloneObject.m_FA = (LiquidTechnologies.Runtime.Net20.XmlDateTime)m_FA.Clone();
        cloneObject.m_DA_Choice = null;
        if (m_DA_Choice != null) cloneObject.m_DA_Choice = (DA_Choice)((LiquidTechnologies.Runtime.Net20.XmlObjectBase)m_DA_Choice).Clone();
        cloneObject.m_IDK = m_IDK;
        
        return cloneObject;
    }
    
    protected override string TargetNamespace { get { return "http://www.sii.cl/SiiDte"; } }
    
    /// <summary>
    /// The attribute gives the pattern of digits, a hyphen, then a digit or K. For example,
    /// 12345678-K matches it and 12345678-X does not. The values 3 and 10 also appear in the
    /// attribute.
    /// </summary>
    [ElementInfoSeqPrimMnd("RE", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, 
        null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
    public string RE
    {
        get { return m_RE; }
        set
        {
            value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
            // The index passed here matches this property's position among the seven declared
            // elements, from RE at 0 to IDK at 6. FA uses 4 and IDK uses 6 in the same way.
            CheckElementRestriction(0, (object)value);
            m_RE = value; 
        }
    }
    
    [ElementInfoSeqPrimMnd("RS", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, 
        null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "40", "", "", "", "", "-1")]
    public string RS
    {
        get { return m_RS; }
        set
        {
            value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
            CheckElementRestriction(1, (object)value);
            m_RS = value; 
        }
    }
    
    [ElementInfoSeqEnumMnd("TD", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "DTETypeFromString", "DTETypeToString")]
    public Enumerations.DTEType TD
    {
        get { return m_TD; }
        set { m_TD = value; }
    }
    
    [ElementInfoSeqClsMnd("RNG", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(RNG), true)]
    public RNG RNG
    {
        get { return m_RNG; }
        set 
        {
            Throw_IfPropertyIsNull(value, "RNG");
            // SetElementName is called with RNG, so an object built under another element name is
            // stored here under the RNG name.
            if (value != null) SetElementName(value, "RNG"); 
            m_RNG = value; 
        }
    }
    
    /// <summary>
    /// The attribute declares a date type with the bounds 2000-01-01 and 2050-12-31, and collapses
    /// whitespace.
    /// </summary>
    [ElementInfoSeqPrimMnd("FA", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Date, 
        null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
    public LiquidTechnologies.Runtime.Net20.XmlDateTime FA
    {
        get { return m_FA; }
        set
        {
            CheckElementRestriction(4, (object)value);
            // The value is copied into the existing m_FA and keeps its Date type. The caller's
            // object is never stored, so later changes to it do not reach this DA.
            m_FA.SetDateTime(value, m_FA.Type);
        }
    }
    
    /// <summary>
    /// Unlike RNG, this setter never renames its value. The attribute marks it as a pseudo-element
    /// with an empty namespace.
    /// </summary>
    [ElementInfoSeqClsMnd("DA_Choice", "", XmlObjectBase.XmlElementType.PseudoElement, typeof(DA_Choice), false)]
    public DA_Choice DA_Choice
    {
        get { return m_DA_Choice; }
        set 
        {
            Throw_IfPropertyIsNull(value, "DA_Choice");
            m_DA_Choice = value; 
        }
    }
    
    [ElementInfoSeqPrimMnd("IDK", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, 
        null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
    public long IDK 
    {
       get { return m_IDK; }
       set
        {
            CheckElementRestriction(6, (object)value);
            m_IDK = value; 
        }
    }
    
    public override string Namespace { get { return "http://www.sii.cl/SiiDte"; } }
    public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase() { return this; }
}

#pragma warning disable 0169
/// <summary>
/// Holds either an RSAPK or a DSAPK. A fresh object has neither, and ChoiceSelectedElement is then
/// empty.
/// </summary>
[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Choice, XmlObjectBase.XmlElementType.PseudoElement, "DA_Choice", "http://www.sii.cl/SiiDte", false, false, default(LiquidTechnologies.Runtime.Net20.Conversions.ConversionType), null, false)]
public class DA_Choice : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
{
    protected RSAPK m_RSAPK;
    protected DSAPK m_DSAPK;
    protected string _validElement;
    public DA_Choice()
    {
        _elementName = "DA_Choice";
        Init();
        
    }
    
    public DA_Choice(string elementName) 
    {
        _elementName = elementName;
        
        Init();
        
    }
    
    protected override void Init()
    {
        DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
        m_RSAPK =  null;
        m_DSAPK =  null;
        _validElement = "";
    }
    
    /// <summary>
    /// Nulls both alternatives before the caller stores one, so at most one is ever set. The chosen
    /// element name is recorded, or an empty string when nothing is chosen.
    /// </summary>
    protected void ClearChoice(string selectedElement)
    {
        m_RSAPK =  null;
        m_DSAPK =  null;
        _validElement = selectedElement;
    }
    
    public override object Clone()
    {
        DA_Choice cloneObject = new DA_Choice(_elementName);
        
        cloneObject.m_RSAPK = null;
        if (m_RSAPK != null) cloneObject.m_RSAPK = (RSAPK)((LiquidTechnologies.Runtime.Net20.XmlObjectBase)m_RSAPK).Clone();
        cloneObject.m_DSAPK = null;
        if (m_DSAPK != null) cloneObject.m_DSAPK = (DSAPK)((LiquidTechnologies.Runtime.Net20.XmlObjectBase)m_DSAPK).Clone();
        
        // The selection name is copied along with the cloned key, so the copy reports the same
        // choice as the source.
        cloneObject._validElement = _validElement;
        return cloneObject;
    }
    
    protected override string TargetNamespace { get { return "http://www.sii.cl/SiiDte"; } }
    
    [ElementInfoChoiceClsOpt("RSAPK", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(RSAPK))]
    public RSAPK RSAPK 
    {
        get { return m_RSAPK; }  
        set
        {
            // Assigning any value clears both alternatives. For example, setting DSAPK and then
            // RSAPK leaves DSAPK null and ChoiceSelectedElement equal to RSAPK. Assigning null
            // here also clears a DSAPK that was set before.
            ClearChoice((value == null) ? "" : "RSAPK");
            if (value == null) m_RSAPK =  null; else
            {
                SetElementName(value, "RSAPK");
                 m_RSAPK = value;
            }  
        }
    }
    
    [ElementInfoChoiceClsOpt("DSAPK", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(DSAPK))]
    public DSAPK DSAPK 
    {
        get { return m_DSAPK; }  
        set
        {
            // This mirrors the RSAPK setter. Setting DSAPK drops any RSAPK, and setting it to null
            // leaves both alternatives null with an empty selection.
            ClearChoice((value == null) ? "" : "DSAPK");
            if (value == null) m_DSAPK =  null; else
            {
                SetElementName(value, "DSAPK");
                 m_DSAPK = value;
            }  
        }
    }
    
    /// <summary>
    /// Reports RSAPK, DSAPK or an empty string. It is set only through ClearChoice, Init or Clone.
    /// </summary>
    public string ChoiceSelectedElement 
    {
        get {return _validElement; }
    }
    
    public override string Namespace { get { return "http://www.sii.cl/SiiDte"; } }
    public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase() { return this; }
}


}
