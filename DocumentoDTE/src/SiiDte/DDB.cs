namespace DocumentoDTE.SiiDte {
using System;
using System.Xml.Schema;
using LiquidTechnologies.Runtime.Net20;

/// <summary>Provides a strong type wrapper for <c>DDB</c>.<para />DDB</summary>

    [ XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "DD", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
public class DDB : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
{

  #region Fields

    /// <summary>
    /// Init gives every field a value and Clone copies each one, so both must change whenever a
    /// field is added.
    /// </summary>
    protected string m_RE;
    protected Enumerations.EXPType m_TD;
    protected BigInteger m_F;
    protected XmlDateTime m_FE;
    protected string m_RR;
    protected string m_RSR;
    protected decimal m_MNT;
    protected string m_IT1;
    protected CAFB m_CAF;
    protected XmlDateTime m_TSTED;
  #endregion

  #region Constructors

    /// <summary>Initializes a new instance of the <see cref="DDB" /> class.</summary>
    public DDB()
    {
      // DD is the element name that the XmlObjectInfo attribute on the class also uses.
      _elementName = "DD";
      Init();
    } // Constructor



    /// <summary>Initializes a new instance of the <see cref="DDB" /> class with the specified element name.</summary>
    /// <param name="elementName">The name of the element.</param>
    public DDB(string elementName)
    {
      // Used when a parent stores this type under another name; Clone calls it to keep the current
      // _elementName.
      _elementName = elementName;
      Init();
    } // Constructor

  #endregion

    protected  override void Init()
    {
      // Writes 0 to a static indicator on every construction, shared by all code that reads
      // Registration.
      DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
   
      // Init sets fields directly, so checks are skipped: an empty RR does not match the
      // [0-9]+-([0-9]|K) pattern its attribute declares.
      m_RE = "";
      m_TD = Enumerations.EXPType.n110;
      m_F = 0;
      m_FE = new XmlDateTime(XmlDateTime.DateType.Date);
      m_RR = "";
      m_RSR = "";
      m_MNT = 0;
      m_IT1 = "";
      // The default CAFB gets the name CAF, the same name the CAF setter assigns.
      m_CAF = new CAFB("CAF");
      m_TSTED = new XmlDateTime(XmlDateTime.DateType.DateTime);
    } // Init

    /// <summary>Returns a deep copy of this complex element</summary>
    public override object Clone()
    {
      // Init runs inside this constructor, so its defaults exist until the assignments below
      // replace them.
      DDB aDDB = new DDB(_elementName);
      
      aDDB.m_RE = this.m_RE;
      aDDB.m_TD = this.m_TD;
      aDDB.m_F = this.m_F;
      // XmlDateTime values are cloned rather than shared, because the FE and TSTED setters change
      // their instance in place.
      aDDB.m_FE = (XmlDateTime)((ICloneable)this.m_FE).Clone();
      aDDB.m_RR = this.m_RR;
      aDDB.m_RSR = this.m_RSR;
      aDDB.m_MNT = this.m_MNT;
      aDDB.m_IT1 = this.m_IT1;
      // Setting null first means a source with no CAF produces a copy with no CAF, not with the
      // CAFB that Init created.
      aDDB.m_CAF = null;
      if (this.m_CAF != null)
      {
        aDDB.m_CAF = (CAFB)this.m_CAF.Clone();
      }
      aDDB.m_TSTED = (XmlDateTime)((ICloneable)this.m_TSTED).Clone();
      return aDDB;
    } // Clone

    protected override string TargetNamespace
    {
      get { return "http://www.sii.cl/SiiDte"; }
    } // TargetNamespace

    #region Properties

    /// <summary>
    /// For example 7654321-0 matches the pattern, while 7654321-X fails because only a digit or K
    /// may follow the hyphen.
    /// </summary>
    [ ElementInfoSeqPrimMnd("RE", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
    public string RE
    {
      get
      {
        return m_RE;
      }
      set
      {
        // The Preserve rule leaves the text unchanged, so any spaces are included in the check.
        value = WhitespaceUtils.Preserve(value);
        // Index 0 follows RE's place in the sequence; the indexes run up to 9 for TSTED.
        CheckElementRestriction(0, value);
        m_RE = value;
      }
    } // RE

    [ ElementInfoSeqEnumMnd("TD", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "EXPTypeFromString", "EXPTypeToString")]
    public Enumerations.EXPType TD
    {
      get
      {
        return m_TD;
      }
      set
      {
        // Only the enum type limits TD; the attribute points at EXPTypeFromString and
        // EXPTypeToString for conversion.
        m_TD = value;
      }
    } // TD

    [ ElementInfoSeqPrimMnd("F", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
    public BigInteger F
    {
      get
      {
        return m_F;
      }
      set
      {
        // Checked with index 2; the field is a BigInteger rather than a fixed-size integer.
        CheckElementRestriction(2, value);
        m_F = value;
      }
    } // F

    [ ElementInfoSeqPrimMnd("FE", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
    public XmlDateTime FE
    {
      get
      {
        return m_FE;
      }
      set
      {
		    CheckElementRestriction(3, value);
        // The setter does not rebind the field: it updates the existing instance with its own Date
        // type.
        m_FE.SetDateTime(value, m_FE.Type);
      }
    } // FE

    [ ElementInfoSeqPrimMnd("RR", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
    public string RR
    {
      get
      {
        return m_RR;
      }
      set
      {
        value = WhitespaceUtils.Preserve(value);
        // Same pattern as RE, checked with index 4.
        CheckElementRestriction(4, value);
        m_RR = value;
      }
    } // RR

    [ ElementInfoSeqPrimMnd("RSR", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "40", "", "", "", "", "-1")]
    public string RSR
    {
      get
      {
        return m_RSR;
      }
      set
      {
        value = WhitespaceUtils.Preserve(value);
        CheckElementRestriction(5, value);
        m_RSR = value;
      }
    } // RSR

    /// <summary>
    /// The attribute gives bounds from 0.0000 to 99999999999999.9999, which is 14 integer digits
    /// and 4 decimal places.
    /// </summary>
    [ ElementInfoSeqPrimMnd("MNT", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.0000", "99999999999999.9999", "", "", "-1")]
    public decimal MNT
    {
      get
      {
        return m_MNT;
      }
      set
      {
        // Checked with index 6; in this type MNT is a decimal and not DDA's ulong.
        CheckElementRestriction(6, value);
        m_MNT = value;
      }
    } // MNT

    [ ElementInfoSeqPrimMnd("IT1", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "40", "", "", "", "", "-1")]
    public string IT1
    {
      get
      {
        return m_IT1;
      }
      set
      {
        value = WhitespaceUtils.Preserve(value);
        // Index 7 matches IT1's place in the sequence.
        CheckElementRestriction(7, value);
        m_IT1 = value;
      }
    } // IT1

    [ ElementInfoSeqClsMnd("CAF", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(CAFB), true)]
    public CAFB CAF
    {
      get
      {
        return m_CAF;
      }
      set
      {
		    Throw_IfPropertyIsNull(value, "CAF");
        // Only a non-null value is renamed to CAF by SetElementName before it is stored.
        if (value != null) 
        {
          SetElementName(value, "CAF");
        }
        m_CAF = value;
      }
    } // CAF

    [ ElementInfoSeqPrimMnd("TSTED", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_dateTime, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01T00:00:00", "2050-12-31T23:59:59", "", "", "-1")]
    public XmlDateTime TSTED
    {
      get
      {
        return m_TSTED;
      }
      set
      {
		    CheckElementRestriction(9, value);
        // Updated in place as a DateTime, with attribute bounds from 2000-01-01T00:00:00 to
        // 2050-12-31T23:59:59.
        m_TSTED.SetDateTime(value, m_TSTED.Type);
      }
    } // TSTED

    public override string Namespace
    {
      // Same URI that TargetNamespace returns.
      get { return "http://www.sii.cl/SiiDte"; }
    } // Namespace

    #endregion // Properties

  #region Base type access

    public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
    {
      // Returns the instance itself because this type is its own base object.
      return this;
    }

  #endregion // Base type access


} // class DDB

} // namespace DocumentoDTE.SiiDte
