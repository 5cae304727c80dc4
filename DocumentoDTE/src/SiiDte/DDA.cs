namespace DocumentoDTE.SiiDte {
using System;
using System.Xml.Schema;
using LiquidTechnologies.Runtime.Net20;

/// <summary>Provides a strong type wrapper for <c>DDA</c>.<para />DDA</summary>

    [ XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "DD", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
public class DDA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
{

  #region Fields

    /// <summary>
    /// Backing fields for the ten sequence elements; Init sets them and Clone copies them, so any
    /// new field needs a line in both.
    /// </summary>
    protected string m_RE;
    protected Enumerations.LIQType m_TD;
    protected BigInteger m_F;
    protected XmlDateTime m_FE;
    protected string m_RR;
    protected string m_RSR;
    protected ulong m_MNT;
    protected string m_IT1;
    protected CAFA m_CAF;
    protected XmlDateTime m_TSTED;
  #endregion

  #region Constructors

    /// <summary>Initializes a new instance of the <see cref="DDA" /> class.</summary>
    public DDA()
    {
      // DD matches the element name given in the XmlObjectInfo attribute on the class.
      _elementName = "DD";
      Init();
    } // Constructor



    /// <summary>Initializes a new instance of the <see cref="DDA" /> class with the specified element name.</summary>
    /// <param name="elementName">The name of the element.</param>
    public DDA(string elementName)
    {
      // Lets a parent hold this type under a different element name; Clone uses this constructor
      // so the copy keeps that name.
      _elementName = elementName;
      Init();
    } // Constructor

  #endregion

    protected  override void Init()
    {
      // Each Init writes 0 to this static Registration indicator, so every construction changes
      // state shared across types.
      DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
   
      // Defaults bypass the setters' checks: an empty RE does not match the [0-9]+-([0-9]|K)
      // pattern in its attribute, so a new object can hold values the attributes do not allow.
      m_RE = "";
      m_TD = Enumerations.LIQType.n43;
      m_F = 0;
      // FE is fixed to Date here and TSTED to DateTime; their setters reuse these instances and
      // keep these types.
      m_FE = new XmlDateTime(XmlDateTime.DateType.Date);
      m_RR = "";
      m_RSR = "";
      m_MNT = 0;
      m_IT1 = "";
      m_CAF = new CAFA("CAF");
      m_TSTED = new XmlDateTime(XmlDateTime.DateType.DateTime);
    } // Init

    /// <summary>Returns a deep copy of this complex element</summary>
    public override object Clone()
    {
      // The constructor runs Init, so every field starts at a default before it is overwritten
      // below.
      DDA aDDA = new DDA(_elementName);
      
      // Strings are immutable and the enum and numbers are values, so plain assignment suffices;
      // the XmlDateTime fields are cloned so source and copy do not share a date that SetDateTime
      // could change.
      aDDA.m_RE = this.m_RE;
      aDDA.m_TD = this.m_TD;
      aDDA.m_F = this.m_F;
      aDDA.m_FE = (XmlDateTime)((ICloneable)this.m_FE).Clone();
      aDDA.m_RR = this.m_RR;
      aDDA.m_RSR = this.m_RSR;
      aDDA.m_MNT = this.m_MNT;
      aDDA.m_IT1 = this.m_IT1;
      // Clearing the default CAFA made by Init lets a null CAF in the source stay null in the
      // copy.
      aDDA.m_CAF = null;
      if (this.m_CAF != null)
      {
        aDDA.m_CAF = (CAFA)this.m_CAF.Clone();
      }
      aDDA.m_TSTED = (XmlDateTime)((ICloneable)this.m_TSTED).Clone();
      return aDDA;
    } // Clone

    protected override string TargetNamespace
    {
      get { return "http://www.sii.cl/SiiDte"; }
    } // TargetNamespace

    #region Properties

    /// <summary>
    /// The pattern needs one or more digits, a hyphen, then a digit or K, so 12345678-K fits and
    /// 12345678 does not.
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
        // Whitespace is kept as given, so leading or trailing spaces are part of what the pattern
        // check sees.
        value = WhitespaceUtils.Preserve(value);
        // Index 0 is RE's position in the sequence; TD at 1 and CAF at 8 have no such call.
        CheckElementRestriction(0, value);
        m_RE = value;
      }
    } // RE

    [ ElementInfoSeqEnumMnd("TD", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "LIQTypeFromString", "LIQTypeToString")]
    public Enumerations.LIQType TD
    {
      get
      {
        return m_TD;
      }
      set
      {
        // No restriction check here; the enum type limits the values, and the attribute names the
        // LIQType string conversion methods.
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
        // F is held as a BigInteger and checked with index 2 before it is stored.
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
        // The setter keeps its own instance and passes its own Date type rather than storing the
        // incoming object, so FE stays Date-typed.
        m_FE.SetDateTime(value, m_FE.Type);
      }
    } // FE

    /// <summary>
    /// Same pattern as RE, checked with index 4.
    /// </summary>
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
    /// MNT is an unsigned 64-bit value in this type, so negative amounts cannot be stored.
    /// </summary>
    [ ElementInfoSeqPrimMnd("MNT", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Ulong, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
    public ulong MNT
    {
      get
      {
        return m_MNT;
      }
      set
      {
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
        // Index 7 is IT1's position in the sequence.
        CheckElementRestriction(7, value);
        m_IT1 = value;
      }
    } // IT1

    [ ElementInfoSeqClsMnd("CAF", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(CAFA), true)]
    public CAFA CAF
    {
      get
      {
        return m_CAF;
      }
      set
      {
		    Throw_IfPropertyIsNull(value, "CAF");
        // The null test guards SetElementName, which gives the assigned CAFA the name CAF,
        // matching the default Init creates.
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
        // Like FE, the existing DateTime-typed instance is updated in place; the attribute bounds
        // run from 2000-01-01T00:00:00 to 2050-12-31T23:59:59.
        m_TSTED.SetDateTime(value, m_TSTED.Type);
      }
    } // TSTED

    public override string Namespace
    {
      // Returns the same URI as TargetNamespace.
      get { return "http://www.sii.cl/SiiDte"; }
    } // Namespace

    #endregion // Properties

  #region Base type access

    public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
    {
      // The object is its own base, so GetBase returns this instance.
      return this;
    }

  #endregion // Base type access


} // class DDA

} // namespace DocumentoDTE.SiiDte
