/*
 * Three classes map the Referencia element of the SiiDte namespace, each holding one reference
 * line with a line number, a document type, a folio, a date and optional indicator, code and
 * reason fields. Referencia adds an optional RUTOtr, ReferenciaA has neither RUTOtr nor IdAdicOtr,
 * and ReferenciaB has both, so the restriction index each setter passes shifts with the children
 * present. Each optional value has a validity flag: its setter raises the flag, its getter throws
 * LtInvalidStateException while the flag is false, and changing the flag resets the value. Init
 * sets the defaults, and Clone copies every field into a new instance, cloning the date object.
 */
using LiquidTechnologies.Runtime.Net20;
using System;

namespace DocumentoDTE.SiiDte
{
  /// <summary>
  /// Restriction indexes follow the element order: NroLinRef 0, TpoDocRef 1, IndGlobal 2, FolioRef
  /// 3, RUTOtr 4, FchRef 5, CodRef 6, RazonRef 7; the two enum setters pass no index.
  /// </summary>
  [XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.None, "Referencia", "http://www.sii.cl/SiiDte", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null, false)]
  public class Referencia: DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
  {
    /// <summary>
    /// The mandatory fields NroLinRef, TpoDocRef, FolioRef and FchRef have no validity flag, so
    /// they can always be read and return their Init defaults until set.
    /// </summary>
    protected BigInteger m_NroLinRef;
    protected String m_TpoDocRef;
    protected Enumerations.Referencia_IndGlobal m_IndGlobal;
    protected bool m_IsValidIndGlobal;
    protected String m_FolioRef;
    protected bool m_IsValidRUTOtr;
    protected String m_RUTOtr;
    /// <summary>
    /// A single XmlDateTime object, created in Init with the XsDate type; the FchRef setter updates
    /// this object rather than replacing it.
    /// </summary>
    protected XmlDateTime m_FchRef;
    protected Enumerations.Referencia_CodRef m_CodRef;
    protected bool m_IsValidCodRef;
    protected bool m_IsValidRazonRef;
    protected String m_RazonRef;

    public Referencia()
    {
      _elementName="Referencia";
      Init();
    }

    public Referencia(string elementName)
    {
      _elementName=elementName;
      Init();
    }

    /// <summary>
    /// Both constructors call this: strings become empty, enums become n1, every flag becomes
    /// false, the line number becomes 0 and FchRef becomes a new XsDate value.
    /// </summary>
    protected override void Init()
    {
      DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator=0;
      m_NroLinRef=0;
      m_TpoDocRef="";
      m_IndGlobal=Enumerations.Referencia_IndGlobal.n1;
      m_IsValidIndGlobal=false;
      m_FolioRef="";
      m_RUTOtr="";
      m_IsValidRUTOtr=false;
      m_FchRef=new XmlDateTime(XmlDateTime.DateType.XsDate);
      m_CodRef=Enumerations.Referencia_CodRef.n1;
      m_IsValidCodRef=false;
      m_RazonRef="";
      m_IsValidRazonRef=false;
    }

    public override object Clone()
    {
      // The new instance starts from Init's defaults and keeps this instance's element name before
      // the fields are copied over it.
      Referencia clone=new Referencia(_elementName);

      clone.m_NroLinRef=m_NroLinRef;
      clone.m_TpoDocRef=m_TpoDocRef;
      clone.m_IndGlobal=m_IndGlobal;
      clone.m_IsValidIndGlobal=m_IsValidIndGlobal;
      clone.m_FolioRef=m_FolioRef;
      clone.m_RUTOtr=m_RUTOtr;
      clone.m_IsValidRUTOtr=m_IsValidRUTOtr;
      // The date object is cloned because the FchRef setter changes it in place; sharing it would
      // let a change to the copy's date alter the source.
      clone.m_FchRef=(XmlDateTime)(m_FchRef.Clone());
      clone.m_CodRef=m_CodRef;
      clone.m_IsValidCodRef=m_IsValidCodRef;
      clone.m_RazonRef=m_RazonRef;
      clone.m_IsValidRazonRef=m_IsValidRazonRef;
      return clone;
    }

    protected override string TargetNamespace
    {
      get {return "http://www.sii.cl/SiiDte";}
    }

    /// <summary>
    /// The attribute gives inclusive bounds of 1 and 99 for the line number, so a value such as 5
    /// lies inside them.
    /// </summary>
    [ElementInfoSeqPrimMnd("NroLinRef","http://www.sii.cl/SiiDte",null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Integer,null,WhitespaceUtils.WhitespaceRule.Replace,"","-1","-1","1","99","","","-1")]
    public BigInteger NroLinRef
    {
      get {return m_NroLinRef;}
      set
      {
        CheckElementRestriction(0, value);
        m_NroLinRef=value;
      }
    }

    [ElementInfoSeqPrimMnd("TpoDocRef","http://www.sii.cl/SiiDte",null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String,null,WhitespaceUtils.WhitespaceRule.Preserve,"","1","3","","","","","-1")]
    public String TpoDocRef
    {
      get {return m_TpoDocRef;}
      set
      {
        // Whitespace handling runs first, so the restriction check at index 1 sees the processed
        // string; the attribute allows lengths 1 to 3.
        value=WhitespaceUtils.Preserve(value);
        CheckElementRestriction(1, value);
        m_TpoDocRef=value;
      }
    }

    [ElementInfoSeqEnumOpt("IndGlobal","http://www.sii.cl/SiiDte","IsValidIndGlobal",null,typeof(Enumerations), "Referencia_IndGlobalFromString", "Referencia_IndGlobalToString")]
    public Enumerations.Referencia_IndGlobal IndGlobal
    {
      get
      {
        if(!m_IsValidIndGlobal)
        {
          throw new LtInvalidStateException("The Property IndGlobal is not valid. Set IndGlobalValid = true");
        }
        return m_IndGlobal;
      }
      set
      {
        // Any enum member is stored with no restriction check, and the flag is raised after the
        // value is stored.
        m_IndGlobal=value;
        m_IsValidIndGlobal=true;
      }
    }

    public bool IsValidIndGlobal
    {
      get
      {
        return m_IsValidIndGlobal;
      }
      set
      {
        if( value != m_IsValidIndGlobal )
        {
          // The reset goes through the IndGlobal setter, which raises the flag; the next line then
          // leaves the flag at the requested value, so turning it off gives n1 with the flag
          // false.
          IndGlobal = Enumerations.Referencia_IndGlobal.n1;
          m_IsValidIndGlobal = value;
        }
      }
    }

    [ElementInfoSeqPrimMnd("FolioRef","http://www.sii.cl/SiiDte",null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String,null,WhitespaceUtils.WhitespaceRule.Preserve,"","1","18","","","","","-1")]
    public String FolioRef
    {
      get {return m_FolioRef;}
      set
      {
        // Same order as TpoDocRef, with the attribute allowing 1 to 18 characters.
        value=WhitespaceUtils.Preserve(value);
        CheckElementRestriction(3, value);
        m_FolioRef=value;
      }
    }

    /// <summary>
    /// The attribute holds the pattern digits, hyphen, then one digit or K, with 3 to 10
    /// characters; for example 1234-5 fits both.
    /// </summary>
    [ElementInfoSeqPrimOpt("RUTOtr","http://www.sii.cl/SiiDte","IsValidRUTOtr",null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String,null,WhitespaceUtils.WhitespaceRule.Preserve,"[0-9]+-([0-9]|K)","3","10","","","","","-1")]
    public String RUTOtr
    {
      get
      {
        if(!m_IsValidRUTOtr)
        {
          throw new LtInvalidStateException("The Property RUTOtr is not valid. Set RUTOtrValid = true");
        }
        return m_RUTOtr;
      }
      set
      {
        // Unlike TpoDocRef and FolioRef, the check here runs on the value as passed, before
        // WhitespaceUtils.Preserve.
        CheckElementRestriction(4, value);
        value=WhitespaceUtils.Preserve(value);
        m_IsValidRUTOtr=true;
        m_RUTOtr=value;
      }
    }

    public bool IsValidRUTOtr
    {
      get
      {
        return m_IsValidRUTOtr;
      }
      set
      {
        if( value != m_IsValidRUTOtr )
        {
          // The field is cleared directly, not through the RUTOtr setter, so no check runs and the
          // flag is not raised before the next line sets it.
          m_RUTOtr = "";
          m_IsValidRUTOtr = value;
        }
      }
    }

    [ElementInfoSeqPrimMnd("FchRef","http://www.sii.cl/SiiDte",null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.DateTime,null,WhitespaceUtils.WhitespaceRule.Replace,"","-1","-1","2000-01-01","2050-12-31","","","-1")]
    public XmlDateTime FchRef
    {
      get {return m_FchRef;}
      set
      {
        // The attribute bounds the date from 2000-01-01 through 2050-12-31.
        CheckElementRestriction(5, value);
        // The value is written into the existing object with that object's own type, so FchRef
        // stays an XsDate; a caller holding the getter's result sees this change too.
        m_FchRef.SetDateTime(value, m_FchRef.Type);
      }
    }

    [ElementInfoSeqEnumOpt("CodRef","http://www.sii.cl/SiiDte","IsValidCodRef",null,typeof(Enumerations), "Referencia_CodRefFromString", "Referencia_CodRefToString")]
    public Enumerations.Referencia_CodRef CodRef
    {
      get
      {
        if(!m_IsValidCodRef)
        {
          throw new LtInvalidStateException("The Property CodRef is not valid. Set CodRefValid = true");
        }
        return m_CodRef;
      }
      set
      {
        m_CodRef=value;
        m_IsValidCodRef=true;
      }
    }

    public bool IsValidCodRef
    {
      get
      {
        return m_IsValidCodRef;
      }
      set
      {
        if( value != m_IsValidCodRef )
        {
          // Same reset pattern as IsValidIndGlobal: CodRef ends at n1 and the flag at the
          // requested value.
          CodRef = Enumerations.Referencia_CodRef.n1;
          m_IsValidCodRef = value;
        }
      }
    }

    [ElementInfoSeqPrimOpt("RazonRef","http://www.sii.cl/SiiDte","IsValidRazonRef",null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String,null,WhitespaceUtils.WhitespaceRule.Preserve,"","-1","90","","","","","-1")]
    public String RazonRef
    {
      get
      {
        if(!m_IsValidRazonRef)
        {
          throw new LtInvalidStateException("The Property RazonRef is not valid. Set RazonRefValid = true");
        }
        return m_RazonRef;
      }
      set
      {
        // Index 7, the last in this class; the attribute sets a maximum of 90 characters and no
        // minimum.
        CheckElementRestriction(7, value);
        value=WhitespaceUtils.Preserve(value);
        m_IsValidRazonRef=true;
        m_RazonRef=value;
      }
    }

    public bool IsValidRazonRef
    {
      get
      {
        return m_IsValidRazonRef;
      }
      set
      {
        if( value != m_IsValidRazonRef )
        {
          // This reset calls the RazonRef setter, so the empty string passes through the index 7
          // check and raises the flag before the next line sets the flag to the requested value.
          RazonRef = "";
          m_IsValidRazonRef = value;
        }
      }
    }

    /// <summary>
    /// Returns the same string as TargetNamespace.
    /// </summary>
    public override string Namespace
    {
      get
      {
        return "http://www.sii.cl/SiiDte";
      }
    }

    /// <summary>
    /// Returns the object itself.
    /// </summary>
    public override XmlObjectBase GetBase()
    {
      return this;
    }
  }

  /// <summary>
  /// Same element name as Referencia, but without RUTOtr: FchRef moves to index 4, CodRef to 5 and
  /// RazonRef to 6, and its enums are the ReferenciaA types.
  /// </summary>
  [XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.None, "Referencia", "http://www.sii.cl/SiiDte", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null, false)]
  public class ReferenciaA: DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
  {
    protected BigInteger m_NroLinRef;
    protected String m_TpoDocRef;
    protected Enumerations.ReferenciaA_IndGlobal m_IndGlobal;
    protected bool m_IsValidIndGlobal;
    protected String m_FolioRef;
    /// <summary>
    /// Mutable date object created in Init; the setter updates it in place, so Clone clones it.
    /// </summary>
    protected XmlDateTime m_FchRef;
    protected Enumerations.ReferenciaA_CodRef m_CodRef;
    protected bool m_IsValidCodRef;
    protected bool m_IsValidRazonRef;
    protected String m_RazonRef;

    public ReferenciaA()
    {
      _elementName="Referencia";
      Init();
    }

    public ReferenciaA(string elementName)
    {
      _elementName=elementName;
      Init();
    }

    /// <summary>
    /// Same defaults as Referencia, minus the RUTOtr pair.
    /// </summary>
    protected override void Init()
    {
      DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator=0;
      m_NroLinRef=0;
      m_TpoDocRef="";
      m_IndGlobal=Enumerations.ReferenciaA_IndGlobal.n1;
      m_IsValidIndGlobal=false;
      m_FolioRef="";
      m_FchRef=new XmlDateTime(XmlDateTime.DateType.XsDate);
      m_CodRef=Enumerations.ReferenciaA_CodRef.n1;
      m_IsValidCodRef=false;
      m_RazonRef="";
      m_IsValidRazonRef=false;
    }

    public override object Clone()
    {
      ReferenciaA clone=new ReferenciaA(_elementName);

      clone.m_NroLinRef=m_NroLinRef;
      clone.m_TpoDocRef=m_TpoDocRef;
      clone.m_IndGlobal=m_IndGlobal;
      clone.m_IsValidIndGlobal=m_IsValidIndGlobal;
      clone.m_FolioRef=m_FolioRef;
      // Cloned so the copy's date object is separate from the source's.
      clone.m_FchRef=(XmlDateTime)(m_FchRef.Clone());
      clone.m_CodRef=m_CodRef;
      clone.m_IsValidCodRef=m_IsValidCodRef;
      clone.m_RazonRef=m_RazonRef;
      clone.m_IsValidRazonRef=m_IsValidRazonRef;
      return clone;
    }

    protected override string TargetNamespace
    {
      get {return "http://www.sii.cl/SiiDte";}
    }

    [ElementInfoSeqPrimMnd("NroLinRef","http://www.sii.cl/SiiDte",null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Integer,null,WhitespaceUtils.WhitespaceRule.Replace,"","-1","-1","1","99","","","-1")]
    public BigInteger NroLinRef
    {
      get {return m_NroLinRef;}
      set
      {
        CheckElementRestriction(0, value);
        m_NroLinRef=value;
      }
    }

    [ElementInfoSeqPrimMnd("TpoDocRef","http://www.sii.cl/SiiDte",null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String,null,WhitespaceUtils.WhitespaceRule.Preserve,"","1","3","","","","","-1")]
    public String TpoDocRef
    {
      get {return m_TpoDocRef;}
      set
      {
        value=WhitespaceUtils.Preserve(value);
        CheckElementRestriction(1, value);
        m_TpoDocRef=value;
      }
    }

    [ElementInfoSeqEnumOpt("IndGlobal","http://www.sii.cl/SiiDte","IsValidIndGlobal",null,typeof(Enumerations), "ReferenciaA_IndGlobalFromString", "ReferenciaA_IndGlobalToString")]
    public Enumerations.ReferenciaA_IndGlobal IndGlobal
    {
      get
      {
        if(!m_IsValidIndGlobal)
        {
          throw new LtInvalidStateException("The Property IndGlobal is not valid. Set IndGlobalValid = true");
        }
        return m_IndGlobal;
      }
      set
      {
        m_IndGlobal=value;
        m_IsValidIndGlobal=true;
      }
    }

    public bool IsValidIndGlobal
    {
      get
      {
        return m_IsValidIndGlobal;
      }
      set
      {
        if( value != m_IsValidIndGlobal )
        {
          // The reset sets the flag through the setter; the next line then leaves it at the
          // requested value, with IndGlobal at n1.
          IndGlobal = Enumerations.ReferenciaA_IndGlobal.n1;
          m_IsValidIndGlobal = value;
        }
      }
    }

    [ElementInfoSeqPrimMnd("FolioRef","http://www.sii.cl/SiiDte",null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String,null,WhitespaceUtils.WhitespaceRule.Preserve,"","1","18","","","","","-1")]
    public String FolioRef
    {
      get {return m_FolioRef;}
      set
      {
        value=WhitespaceUtils.Preserve(value);
        CheckElementRestriction(3, value);
        m_FolioRef=value;
      }
    }

    [ElementInfoSeqPrimMnd("FchRef","http://www.sii.cl/SiiDte",null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.DateTime,null,WhitespaceUtils.WhitespaceRule.Replace,"","-1","-1","2000-01-01","2050-12-31","","","-1")]
    public XmlDateTime FchRef
    {
      get {return m_FchRef;}
      set
      {
        // Index 4 here because no RUTOtr precedes it; the date bounds match Referencia, 2000-01-01
        // to 2050-12-31.
        CheckElementRestriction(4, value);
        m_FchRef.SetDateTime(value, m_FchRef.Type);
      }
    }

    [ElementInfoSeqEnumOpt("CodRef","http://www.sii.cl/SiiDte","IsValidCodRef",null,typeof(Enumerations), "ReferenciaA_CodRefFromString", "ReferenciaA_CodRefToString")]
    public Enumerations.ReferenciaA_CodRef CodRef
    {
      get
      {
        if(!m_IsValidCodRef)
        {
          throw new LtInvalidStateException("The Property CodRef is not valid. Set CodRefValid = true");
        }
        return m_CodRef;
      }
      set
      {
        m_CodRef=value;
        m_IsValidCodRef=true;
      }
    }

    public bool IsValidCodRef
    {
      get
      {
        return m_IsValidCodRef;
      }
      set
      {
        if( value != m_IsValidCodRef )
        {
          // CodRef ends at n1 and the flag at the value passed in.
          CodRef = Enumerations.ReferenciaA_CodRef.n1;
          m_IsValidCodRef = value;
        }
      }
    }

    [ElementInfoSeqPrimOpt("RazonRef","http://www.sii.cl/SiiDte","IsValidRazonRef",null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String,null,WhitespaceUtils.WhitespaceRule.Preserve,"","-1","90","","","","","-1")]
    public String RazonRef
    {
      get
      {
        if(!m_IsValidRazonRef)
        {
          throw new LtInvalidStateException("The Property RazonRef is not valid. Set RazonRefValid = true");
        }
        return m_RazonRef;
      }
      set
      {
        // Index 6, the last position in this class; the check runs before
        // WhitespaceUtils.Preserve.
        CheckElementRestriction(6, value);
        value=WhitespaceUtils.Preserve(value);
        m_IsValidRazonRef=true;
        m_RazonRef=value;
      }
    }

    public bool IsValidRazonRef
    {
      get
      {
        return m_IsValidRazonRef;
      }
      set
      {
        if( value != m_IsValidRazonRef )
        {
          // Goes through the RazonRef setter, so the empty string is checked at index 6 before the
          // flag is set to the requested value.
          RazonRef = "";
          m_IsValidRazonRef = value;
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

    public override XmlObjectBase GetBase()
    {
      return this;
    }
  }

  /// <summary>
  /// Same element name again, with both RUTOtr at index 4 and IdAdicOtr at 5, so FchRef takes 6,
  /// CodRef 7 and RazonRef 8; its enums are the ReferenciaB types.
  /// </summary>
  [XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.None, "Referencia", "http://www.sii.cl/SiiDte", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null, false)]
  public class ReferenciaB: DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
  {
    protected BigInteger m_NroLinRef;
    protected String m_TpoDocRef;
    protected Enumerations.ReferenciaB_IndGlobal m_IndGlobal;
    protected bool m_IsValidIndGlobal;
    protected String m_FolioRef;
    protected bool m_IsValidRUTOtr;
    protected String m_RUTOtr;
    /// <summary>
    /// Optional second identifier with its own flag; Init sets it to empty with the flag false.
    /// </summary>
    protected bool m_IsValidIdAdicOtr;
    protected String m_IdAdicOtr;
    protected XmlDateTime m_FchRef;
    protected Enumerations.ReferenciaB_CodRef m_CodRef;
    protected bool m_IsValidCodRef;
    protected bool m_IsValidRazonRef;
    protected String m_RazonRef;

    public ReferenciaB()
    {
      _elementName="Referencia";
      Init();
    }

    public ReferenciaB(string elementName)
    {
      _elementName=elementName;
      Init();
    }

    protected override void Init()
    {
      DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator=0;
      m_NroLinRef=0;
      m_TpoDocRef="";
      m_IndGlobal=Enumerations.ReferenciaB_IndGlobal.n1;
      m_IsValidIndGlobal=false;
      m_FolioRef="";
      m_RUTOtr="";
      m_IsValidRUTOtr=false;
      m_IdAdicOtr="";
      m_IsValidIdAdicOtr=false;
      // As in the other two classes, the date starts as an XsDate value that later sets modify in
      // place.
      m_FchRef=new XmlDateTime(XmlDateTime.DateType.XsDate);
      m_CodRef=Enumerations.ReferenciaB_CodRef.n1;
      m_IsValidCodRef=false;
      m_RazonRef="";
      m_IsValidRazonRef=false;
    }

    public override object Clone()
    {
      ReferenciaB clone=new ReferenciaB(_elementName);

      clone.m_NroLinRef=m_NroLinRef;
      clone.m_TpoDocRef=m_TpoDocRef;
      clone.m_IndGlobal=m_IndGlobal;
      clone.m_IsValidIndGlobal=m_IsValidIndGlobal;
      clone.m_FolioRef=m_FolioRef;
      clone.m_RUTOtr=m_RUTOtr;
      clone.m_IsValidRUTOtr=m_IsValidRUTOtr;
      clone.m_IdAdicOtr=m_IdAdicOtr;
      clone.m_IsValidIdAdicOtr=m_IsValidIdAdicOtr;
      // Cloning the date object keeps the copy's FchRef independent of the source's.
      clone.m_FchRef=(XmlDateTime)(m_FchRef.Clone());
      clone.m_CodRef=m_CodRef;
      clone.m_IsValidCodRef=m_IsValidCodRef;
      clone.m_RazonRef=m_RazonRef;
      clone.m_IsValidRazonRef=m_IsValidRazonRef;
      return clone;
    }

    protected override string TargetNamespace
    {
      get {return "http://www.sii.cl/SiiDte";}
    }

    [ElementInfoSeqPrimMnd("NroLinRef","http://www.sii.cl/SiiDte",null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Integer,null,WhitespaceUtils.WhitespaceRule.Replace,"","-1","-1","1","99","","","-1")]
    public BigInteger NroLinRef
    {
      get {return m_NroLinRef;}
      set
      {
        CheckElementRestriction(0, value);
        m_NroLinRef=value;
      }
    }

    [ElementInfoSeqPrimMnd("TpoDocRef","http://www.sii.cl/SiiDte",null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String,null,WhitespaceUtils.WhitespaceRule.Preserve,"","1","3","","","","","-1")]
    public String TpoDocRef
    {
      get {return m_TpoDocRef;}
      set
      {
        value=WhitespaceUtils.Preserve(value);
        CheckElementRestriction(1, value);
        m_TpoDocRef=value;
      }
    }

    [ElementInfoSeqEnumOpt("IndGlobal","http://www.sii.cl/SiiDte","IsValidIndGlobal",null,typeof(Enumerations), "ReferenciaB_IndGlobalFromString", "ReferenciaB_IndGlobalToString")]
    public Enumerations.ReferenciaB_IndGlobal IndGlobal
    {
      get
      {
        if(!m_IsValidIndGlobal)
        {
          throw new LtInvalidStateException("The Property IndGlobal is not valid. Set IndGlobalValid = true");
        }
        return m_IndGlobal;
      }
      set
      {
        m_IndGlobal=value;
        m_IsValidIndGlobal=true;
      }
    }

    public bool IsValidIndGlobal
    {
      get
      {
        return m_IsValidIndGlobal;
      }
      set
      {
        if( value != m_IsValidIndGlobal )
        {
          IndGlobal = Enumerations.ReferenciaB_IndGlobal.n1;
          m_IsValidIndGlobal = value;
        }
      }
    }

    [ElementInfoSeqPrimMnd("FolioRef","http://www.sii.cl/SiiDte",null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String,null,WhitespaceUtils.WhitespaceRule.Preserve,"","1","18","","","","","-1")]
    public String FolioRef
    {
      get {return m_FolioRef;}
      set
      {
        value=WhitespaceUtils.Preserve(value);
        CheckElementRestriction(3, value);
        m_FolioRef=value;
      }
    }

    [ElementInfoSeqPrimOpt("RUTOtr","http://www.sii.cl/SiiDte","IsValidRUTOtr",null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String,null,WhitespaceUtils.WhitespaceRule.Preserve,"[0-9]+-([0-9]|K)","3","10","","","","","-1")]
    public String RUTOtr
    {
      get
      {
        if(!m_IsValidRUTOtr)
        {
          throw new LtInvalidStateException("The Property RUTOtr is not valid. Set RUTOtrValid = true");
        }
        return m_RUTOtr;
      }
      set
      {
        // Index 4, as in Referencia, with the same pattern and 3 to 10 character limits in the
        // attribute.
        CheckElementRestriction(4, value);
        value=WhitespaceUtils.Preserve(value);
        m_IsValidRUTOtr=true;
        m_RUTOtr=value;
      }
    }

    public bool IsValidRUTOtr
    {
      get
      {
        return m_IsValidRUTOtr;
      }
      set
      {
        if( value != m_IsValidRUTOtr )
        {
          // Cleared directly in the field, with no check; the next line sets the flag to the
          // requested value.
          m_RUTOtr = "";
          m_IsValidRUTOtr = value;
        }
      }
    }

    [ElementInfoSeqPrimOpt("IdAdicOtr","http://www.sii.cl/SiiDte","IsValidIdAdicOtr",null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String,null,WhitespaceUtils.WhitespaceRule.Preserve,"","1","20","","","","","-1")]
    public String IdAdicOtr
    {
      get
      {
        if(!m_IsValidIdAdicOtr)
        {
          throw new LtInvalidStateException("The Property IdAdicOtr is not valid. Set IdAdicOtrValid = true");
        }
        return m_IdAdicOtr;
      }
      set
      {
        // Index 5, between RUTOtr and FchRef; the attribute allows 1 to 20 characters, and the
        // check runs before WhitespaceUtils.Preserve.
        CheckElementRestriction(5, value);
        value=WhitespaceUtils.Preserve(value);
        m_IsValidIdAdicOtr=true;
        m_IdAdicOtr=value;
      }
    }

    public bool IsValidIdAdicOtr
    {
      get
      {
        return m_IsValidIdAdicOtr;
      }
      set
      {
        if( value != m_IsValidIdAdicOtr )
        {
          // Writes the empty string straight to the field, so unlike the RazonRef reset no check
          // runs.
          m_IdAdicOtr = "";
          m_IsValidIdAdicOtr = value;
        }
      }
    }

    /// <summary>
    /// Unlike the other two classes, the lower date bound here is 1950-01-01; the upper bound is
    /// still 2050-12-31.
    /// </summary>
    [ElementInfoSeqPrimMnd("FchRef","http://www.sii.cl/SiiDte",null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.DateTime,null,WhitespaceUtils.WhitespaceRule.Replace,"","-1","-1","1950-01-01","2050-12-31","","","-1")]
    public XmlDateTime FchRef
    {
      get {return m_FchRef;}
      set
      {
        // Index 6; the value is written into the existing XsDate object rather than replacing it.
        CheckElementRestriction(6, value);
        m_FchRef.SetDateTime(value, m_FchRef.Type);
      }
    }

    [ElementInfoSeqEnumOpt("CodRef","http://www.sii.cl/SiiDte","IsValidCodRef",null,typeof(Enumerations), "ReferenciaB_CodRefFromString", "ReferenciaB_CodRefToString")]
    public Enumerations.ReferenciaB_CodRef CodRef
    {
      get
      {
        if(!m_IsValidCodRef)
        {
          throw new LtInvalidStateException("The Property CodRef is not valid. Set CodRefValid = true");
        }
        return m_CodRef;
      }
      set
      {
        m_CodRef=value;
        m_IsValidCodRef=true;
      }
    }

    public bool IsValidCodRef
    {
      get
      {
        return m_IsValidCodRef;
      }
      set
      {
        if( value != m_IsValidCodRef )
        {
          // CodRef ends at n1, and the flag ends at the value passed in.
          CodRef = Enumerations.ReferenciaB_CodRef.n1;
          m_IsValidCodRef = value;
        }
      }
    }

    [ElementInfoSeqPrimOpt("RazonRef","http://www.sii.cl/SiiDte","IsValidRazonRef",null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String,null,WhitespaceUtils.WhitespaceRule.Preserve,"","-1","90","","","","","-1")]
    public String RazonRef
    {
      get
      {
        if(!m_IsValidRazonRef)
        {
          throw new LtInvalidStateException("The Property RazonRef is not valid. Set RazonRefValid = true");
        }
        return m_RazonRef;
      }
      set
      {
        // Index 8, the last position in ReferenciaB.
        CheckElementRestriction(8, value);
        value=WhitespaceUtils.Preserve(value);
        m_IsValidRazonRef=true;
        m_RazonRef=value;
      }
    }

    public bool IsValidRazonRef
    {
      get
      {
        return m_IsValidRazonRef;
      }
      set
      {
        if( value != m_IsValidRazonRef )
        {
          // The reset runs through the RazonRef setter and its index 8 check before the flag is
          // set to the requested value.
          RazonRef = "";
          m_IsValidRazonRef = value;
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
    /// Returns the object itself, as in the other two classes.
    /// </summary>
    public override XmlObjectBase GetBase()
    {
      return this;
    }
  }
}
