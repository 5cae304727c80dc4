/*
 * Holds one detail row for printing. It has a mandatory line number and six string, six
 * BigInteger, six decimal and two date values, and each optional value is paired with a flag that
 * says whether it is present. Every optional value goes through the same cycle: Init sets it to a
 * default with the flag false, the setter runs CheckElementRestriction and then stores the value
 * and raises the flag, and the getter throws LtInvalidStateException while the flag is false.
 * Turning a flag on or off through its IsValid property resets the value to its default, through
 * that setter or, for the dates, by storing a new empty date. Clone builds a fresh instance and
 * copies every value and flag; attributes tie each property to a named element in one namespace.
 */
namespace DocumentoDTE.SiiDte
{
   using LiquidTechnologies.Runtime.Net20;
   
   /// <summary>
   /// Marks the type as a complex element named after the class, whose children form a sequence, in
   /// the same namespace that TargetNamespace and Namespace return.
   /// </summary>
   [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "ImpresionDetalle", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
   public class ImpresionDetalle : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
   {
      /// <summary>
      /// Line number of the row and the only value with no validity flag, so it counts as always
      /// present and its getter never throws.
      /// </summary>
      protected BigInteger m_PersonNroLinDet;
      /// <summary>
      /// From here on each value field comes right after its flag, and a false flag means the value
      /// is absent. The fields are protected, so a subclass that writes them directly bypasses both
      /// the restriction check and the flag update the setters perform.
      /// </summary>
      protected bool m_IsValidDetPersonAFN_01;
      protected string m_DetPersonAFN_01;
      protected bool m_IsValidDetPersonAFN_02;
      protected string m_DetPersonAFN_02;
      protected bool m_IsValidDetPersonAFN_03;
      protected string m_DetPersonAFN_03;
      protected bool m_IsValidDetPersonAFN_04;
      protected string m_DetPersonAFN_04;
      protected bool m_IsValidDetPersonAFN_05;
      protected string m_DetPersonAFN_05;
      protected bool m_IsValidDetPersonAFN_06;
      protected string m_DetPersonAFN_06;
      /// <summary>
      /// BigInteger group. An absent value holds 0, so a present 0 and an absent value can be told
      /// apart only by the flag.
      /// </summary>
      protected bool m_IsValidDetPersonNUE_01;
      protected BigInteger m_DetPersonNUE_01;
      protected bool m_IsValidDetPersonNUE_02;
      protected BigInteger m_DetPersonNUE_02;
      protected bool m_IsValidDetPersonNUE_03;
      protected BigInteger m_DetPersonNUE_03;
      protected bool m_IsValidDetPersonNUE_04;
      protected BigInteger m_DetPersonNUE_04;
      protected bool m_IsValidDetPersonNUE_05;
      protected BigInteger m_DetPersonNUE_05;
      protected bool m_IsValidDetPersonNUE_06;
      protected BigInteger m_DetPersonNUE_06;
      /// <summary>
      /// Decimal group, paired with flags the same way, and the default is likewise 0.
      /// </summary>
      protected bool m_IsValidDetPersonNUD_01;
      protected decimal m_DetPersonNUD_01;
      protected bool m_IsValidDetPersonNUD_02;
      protected decimal m_DetPersonNUD_02;
      protected bool m_IsValidDetPersonNUD_03;
      protected decimal m_DetPersonNUD_03;
      protected bool m_IsValidDetPersonNUD_04;
      protected decimal m_DetPersonNUD_04;
      protected bool m_IsValidDetPersonNUD_05;
      protected decimal m_DetPersonNUD_05;
      protected bool m_IsValidDetPersonNUD_06;
      protected decimal m_DetPersonNUD_06;
      /// <summary>
      /// Date group. Unlike the other values these fields hold an object, which the date setters
      /// update in place instead of replacing.
      /// </summary>
      protected bool m_IsValidDetPersonFEC_01;
      protected XmlDateTime m_DetPersonFEC_01;
      protected bool m_IsValidDetPersonFEC_02;
      protected XmlDateTime m_DetPersonFEC_02;
      
      /// <summary>
      /// Uses the class name as the element name, which matches the name in the class attribute.
      /// </summary>
      public ImpresionDetalle() 
      {
         _elementName = "ImpresionDetalle";
         Init();
      }
      
      /// <summary>
      /// Lets the same content be written under another element name. Clone passes the current name
      /// here so that a copy keeps it.
      /// </summary>
      public ImpresionDetalle(string elementName) 
      {
         _elementName = elementName;
         Init();
      }

      /// <summary>
      /// Puts every value at its default and clears its flag. Both constructors call this after
      /// setting the element name, so in a new instance the line number is the only value that
      /// reads back.
      /// </summary>
      protected override void Init()
      {
         // Writes a static shared by every instance, so each construction sets it back to 0,
         // including the one inside Clone.
         DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator=0;
         // Because the line number has no flag, a row that was never given a number reads back as
         // 0 instead of throwing.
         m_PersonNroLinDet = (BigInteger)0;
         
         m_DetPersonAFN_01 = "";
         m_IsValidDetPersonAFN_01 = false;
         
         m_DetPersonAFN_02 = "";
         m_IsValidDetPersonAFN_02 = false;
         
         m_DetPersonAFN_03 = "";
         m_IsValidDetPersonAFN_03 = false;
         
         m_DetPersonAFN_04 = "";
         m_IsValidDetPersonAFN_04 = false;
         
         m_DetPersonAFN_05 = "";
         m_IsValidDetPersonAFN_05 = false;
         
         m_DetPersonAFN_06 = "";
         m_IsValidDetPersonAFN_06 = false;
         
         m_DetPersonNUE_01 = (BigInteger)0;
         
         m_IsValidDetPersonNUE_01 = false;
         
         
         m_DetPersonNUE_02 = (BigInteger)0;
         
         m_IsValidDetPersonNUE_02 = false;
         
         
         m_DetPersonNUE_03 = (BigInteger)0;
         
         m_IsValidDetPersonNUE_03 = false;
         
         
         m_DetPersonNUE_04 = (BigInteger)0;
         
         m_IsValidDetPersonNUE_04 = false;
         
         
         m_DetPersonNUE_05 = (BigInteger)0;
         
         m_IsValidDetPersonNUE_05 = false;
         
         
         m_DetPersonNUE_06 = (BigInteger)0;
         
         m_IsValidDetPersonNUE_06 = false;
         
         
         m_DetPersonNUD_01 = (decimal)0;
         
         m_IsValidDetPersonNUD_01 = false;
         
         
         m_DetPersonNUD_02 = (decimal)0;
         
         m_IsValidDetPersonNUD_02 = false;
         
         
         m_DetPersonNUD_03 = (decimal)0;
         
         m_IsValidDetPersonNUD_03 = false;
         
         
         m_DetPersonNUD_04 = (decimal)0;
         
         m_IsValidDetPersonNUD_04 = false;
         
         
         m_DetPersonNUD_05 = (decimal)0;
         
         m_IsValidDetPersonNUD_05 = false;
         
         
         m_DetPersonNUD_06 = (decimal)0;
         
         m_IsValidDetPersonNUD_06 = false;
         
         // Each date gets its own instance created with the Date type. The date setters later keep
         // this type when they copy a new value in.
         m_DetPersonFEC_01 = new XmlDateTime(XmlDateTime.DateType.Date);
         m_IsValidDetPersonFEC_01 = false;
         
         m_DetPersonFEC_02 = new XmlDateTime(XmlDateTime.DateType.Date);
         m_IsValidDetPersonFEC_02 = false;
         
         
      }
      
      /// <summary>
      /// Builds the copy through the naming constructor, which runs Init first, and then overwrites
      /// every value and flag. A field added to the class must also be copied here, or the copy
      /// keeps that field's default.
      /// </summary>
      public override object Clone()
      {
        ImpresionDetalle newElem = new ImpresionDetalle(_elementName);
        // Strings and numbers are assigned directly. Each flag is copied next to its value, so an
        // absent value stays absent in the copy.
        newElem.m_PersonNroLinDet = m_PersonNroLinDet;
        newElem.m_DetPersonAFN_01 = m_DetPersonAFN_01;
        newElem.m_IsValidDetPersonAFN_01 = m_IsValidDetPersonAFN_01;
        newElem.m_DetPersonAFN_02 = m_DetPersonAFN_02;
        newElem.m_IsValidDetPersonAFN_02 = m_IsValidDetPersonAFN_02;
        newElem.m_DetPersonAFN_03 = m_DetPersonAFN_03;
        newElem.m_IsValidDetPersonAFN_03 = m_IsValidDetPersonAFN_03;
        newElem.m_DetPersonAFN_04 = m_DetPersonAFN_04;
        newElem.m_IsValidDetPersonAFN_04 = m_IsValidDetPersonAFN_04;
        newElem.m_DetPersonAFN_05 = m_DetPersonAFN_05;
        newElem.m_IsValidDetPersonAFN_05 = m_IsValidDetPersonAFN_05;
        newElem.m_DetPersonAFN_06 = m_DetPersonAFN_06;
        newElem.m_IsValidDetPersonAFN_06 = m_IsValidDetPersonAFN_06;
        newElem.m_DetPersonNUE_01 = m_DetPersonNUE_01;
        newElem.m_IsValidDetPersonNUE_01 = m_IsValidDetPersonNUE_01;
        newElem.m_DetPersonNUE_02 = m_DetPersonNUE_02;
        newElem.m_IsValidDetPersonNUE_02 = m_IsValidDetPersonNUE_02;
        newElem.m_DetPersonNUE_03 = m_DetPersonNUE_03;
        newElem.m_IsValidDetPersonNUE_03 = m_IsValidDetPersonNUE_03;
        newElem.m_DetPersonNUE_04 = m_DetPersonNUE_04;
        newElem.m_IsValidDetPersonNUE_04 = m_IsValidDetPersonNUE_04;
        newElem.m_DetPersonNUE_05 = m_DetPersonNUE_05;
        newElem.m_IsValidDetPersonNUE_05 = m_IsValidDetPersonNUE_05;
        newElem.m_DetPersonNUE_06 = m_DetPersonNUE_06;
        newElem.m_IsValidDetPersonNUE_06 = m_IsValidDetPersonNUE_06;
        newElem.m_DetPersonNUD_01 = m_DetPersonNUD_01;
        newElem.m_IsValidDetPersonNUD_01 = m_IsValidDetPersonNUD_01;
        newElem.m_DetPersonNUD_02 = m_DetPersonNUD_02;
        newElem.m_IsValidDetPersonNUD_02 = m_IsValidDetPersonNUD_02;
        newElem.m_DetPersonNUD_03 = m_DetPersonNUD_03;
        newElem.m_IsValidDetPersonNUD_03 = m_IsValidDetPersonNUD_03;
        newElem.m_DetPersonNUD_04 = m_DetPersonNUD_04;
        newElem.m_IsValidDetPersonNUD_04 = m_IsValidDetPersonNUD_04;
        newElem.m_DetPersonNUD_05 = m_DetPersonNUD_05;
        newElem.m_IsValidDetPersonNUD_05 = m_IsValidDetPersonNUD_05;
        newElem.m_DetPersonNUD_06 = m_DetPersonNUD_06;
        newElem.m_IsValidDetPersonNUD_06 = m_IsValidDetPersonNUD_06;
        // Dates are copied through their own Clone instead of by reference, so an in-place change
        // to a date on the copy cannot alter the original.
        newElem.m_DetPersonFEC_01 = (XmlDateTime)m_DetPersonFEC_01.Clone();
        newElem.m_IsValidDetPersonFEC_01 = m_IsValidDetPersonFEC_01;
        newElem.m_DetPersonFEC_02 = (XmlDateTime)m_DetPersonFEC_02.Clone();
        newElem.m_IsValidDetPersonFEC_02 = m_IsValidDetPersonFEC_02;
        
        return newElem;
      }//Clone
      
      
      
      
      /// <summary>
      /// Same URI as the Namespace property and every element attribute in this class.
      /// </summary>
      protected override string TargetNamespace
      {
        get { return "http://www.sii.cl/SiiDte"; }
      }
      
      /// <summary>
      /// Mandatory element. Unlike the optional ones, its attribute names no validity property, and
      /// the setter only checks and stores.
      /// </summary>
      [ElementInfoSeqPrimMnd("PersonNroLinDet", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
      public BigInteger PersonNroLinDet
      {
        get
    { 
      return m_PersonNroLinDet;
    }
        set
      { 
      // The restriction indices follow declaration order, from 0 here to 20 for the last date. The
      // check runs before the store, so if it throws, the old value stays in place.
      CheckElementRestriction(0, value);
      m_PersonNroLinDet = value;
      }
      }
      /// <summary>
      /// Optional string element. The third argument of the attribute names the flag property that
      /// says whether the element is present.
      /// </summary>
      [ElementInfoSeqPrimOpt("DetPersonAFN_01", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_01", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
      public string DetPersonAFN_01
      {
        get
    {
        // Reading an absent value throws instead of returning the empty default, so callers check
        // IsValidDetPersonAFN_01 before reading.
        if (!m_IsValidDetPersonAFN_01) throw new LtInvalidStateException("The Property DetPersonAFN_01 is not valid. Set DetPersonAFN_01Valid = true");
      return m_DetPersonAFN_01;
    }
        set
      {
         // The check sees the raw value, and the preserve rule from the attribute is applied only
         // after it.
         CheckElementRestriction(1, value);
         value = WhitespaceUtils.Preserve(value);
         // Storing any value, empty text included, marks it present. There is no way to set a
         // value and keep it absent.
         m_IsValidDetPersonAFN_01 = true;
      m_DetPersonAFN_01 = value;
      }
      }
      
      public bool IsValidDetPersonAFN_01
      {
        get
      { 
        return m_IsValidDetPersonAFN_01;
      }
        set
      {
         // Only a real change does anything, so setting true while already true keeps the stored
         // text. On a change, the value setter runs first, which stores an empty string and forces
         // the flag true, and then the next line writes the requested flag. Example: after
         // DetPersonAFN_01 = "abc", setting the flag false and then true leaves an empty string
         // present, not "abc".
         if(value != m_IsValidDetPersonAFN_01)
         {
            // Because the reset goes through the public setter, the empty default must also pass
            // CheckElementRestriction. If the check threw, the flag would stay unchanged.
            DetPersonAFN_01 = "";
            m_IsValidDetPersonAFN_01 = value;
         }
      }
      }
      
      /// <summary>
      /// Second string, with the same rules as the first and restriction index 2.
      /// </summary>
      [ElementInfoSeqPrimOpt("DetPersonAFN_02", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_02", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
      public string DetPersonAFN_02
      {
        get
    {
        if (!m_IsValidDetPersonAFN_02) throw new LtInvalidStateException("The Property DetPersonAFN_02 is not valid. Set DetPersonAFN_02Valid = true");
      return m_DetPersonAFN_02;
    }
        set
      {
         CheckElementRestriction(2, value);
         value = WhitespaceUtils.Preserve(value);
         m_IsValidDetPersonAFN_02 = true;
      m_DetPersonAFN_02 = value;
      }
      }
      
      public bool IsValidDetPersonAFN_02
      {
        get
      { 
        return m_IsValidDetPersonAFN_02;
      }
        set
      {
         // As with the first string, toggling in either direction discards the stored text.
         if(value != m_IsValidDetPersonAFN_02)
         {
            DetPersonAFN_02 = "";
            m_IsValidDetPersonAFN_02 = value;
         }
      }
      }
      
      [ElementInfoSeqPrimOpt("DetPersonAFN_03", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_03", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
      public string DetPersonAFN_03
      {
        get
    {
        if (!m_IsValidDetPersonAFN_03) throw new LtInvalidStateException("The Property DetPersonAFN_03 is not valid. Set DetPersonAFN_03Valid = true");
      return m_DetPersonAFN_03;
    }
        set
      {
         CheckElementRestriction(3, value);
         value = WhitespaceUtils.Preserve(value);
         m_IsValidDetPersonAFN_03 = true;
      m_DetPersonAFN_03 = value;
      }
      }
      
      public bool IsValidDetPersonAFN_03
      {
        get
      { 
        return m_IsValidDetPersonAFN_03;
      }
        set
      {
         if(value != m_IsValidDetPersonAFN_03)
         {
            DetPersonAFN_03 = "";
            m_IsValidDetPersonAFN_03 = value;
         }
      }
      }
      
      [ElementInfoSeqPrimOpt("DetPersonAFN_04", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_04", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
      public string DetPersonAFN_04
      {
        get
    {
        if (!m_IsValidDetPersonAFN_04) throw new LtInvalidStateException("The Property DetPersonAFN_04 is not valid. Set DetPersonAFN_04Valid = true");
      return m_DetPersonAFN_04;
    }
        set
      {
         CheckElementRestriction(4, value);
         value = WhitespaceUtils.Preserve(value);
         m_IsValidDetPersonAFN_04 = true;
      m_DetPersonAFN_04 = value;
      }
      }
      
      public bool IsValidDetPersonAFN_04
      {
        get
      { 
        return m_IsValidDetPersonAFN_04;
      }
        set
      {
         if(value != m_IsValidDetPersonAFN_04)
         {
            DetPersonAFN_04 = "";
            m_IsValidDetPersonAFN_04 = value;
         }
      }
      }
      
      [ElementInfoSeqPrimOpt("DetPersonAFN_05", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_05", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
      public string DetPersonAFN_05
      {
        get
    {
        if (!m_IsValidDetPersonAFN_05) throw new LtInvalidStateException("The Property DetPersonAFN_05 is not valid. Set DetPersonAFN_05Valid = true");
      return m_DetPersonAFN_05;
    }
        set
      {
         CheckElementRestriction(5, value);
         value = WhitespaceUtils.Preserve(value);
         m_IsValidDetPersonAFN_05 = true;
      m_DetPersonAFN_05 = value;
      }
      }
      
      public bool IsValidDetPersonAFN_05
      {
        get
      { 
        return m_IsValidDetPersonAFN_05;
      }
        set
      {
         if(value != m_IsValidDetPersonAFN_05)
         {
            DetPersonAFN_05 = "";
            m_IsValidDetPersonAFN_05 = value;
         }
      }
      }
      
      [ElementInfoSeqPrimOpt("DetPersonAFN_06", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_06", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
      public string DetPersonAFN_06
      {
        get
    {
        if (!m_IsValidDetPersonAFN_06) throw new LtInvalidStateException("The Property DetPersonAFN_06 is not valid. Set DetPersonAFN_06Valid = true");
      return m_DetPersonAFN_06;
    }
        set
      {
         CheckElementRestriction(6, value);
         value = WhitespaceUtils.Preserve(value);
         m_IsValidDetPersonAFN_06 = true;
      m_DetPersonAFN_06 = value;
      }
      }
      
      public bool IsValidDetPersonAFN_06
      {
        get
      { 
        return m_IsValidDetPersonAFN_06;
      }
        set
      {
         if(value != m_IsValidDetPersonAFN_06)
         {
            DetPersonAFN_06 = "";
            m_IsValidDetPersonAFN_06 = value;
         }
      }
      }
      
      /// <summary>
      /// Optional BigInteger element. Its attribute uses the collapse whitespace rule, and unlike
      /// the string setters, its setter has no whitespace step.
      /// </summary>
      [ElementInfoSeqPrimOpt("DetPersonNUE_01", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_01", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
      public BigInteger DetPersonNUE_01
      {
        get
    {
        if (!m_IsValidDetPersonNUE_01) throw new LtInvalidStateException("The Property DetPersonNUE_01 is not valid. Set DetPersonNUE_01Valid = true");
      return m_DetPersonNUE_01;
    }
        set
      {
         CheckElementRestriction(7, value);
         m_IsValidDetPersonNUE_01 = true;
      m_DetPersonNUE_01 = value;
      }
      }
      
      public bool IsValidDetPersonNUE_01
      {
        get
      { 
        return m_IsValidDetPersonNUE_01;
      }
        set
      {
         // Same toggle as the strings, with 0 as the reset value, so turning the flag on yields a
         // present 0.
         if(value != m_IsValidDetPersonNUE_01)
         {
            DetPersonNUE_01 = (BigInteger)0;
            m_IsValidDetPersonNUE_01 = value;
         }
      }
      }
      
      [ElementInfoSeqPrimOpt("DetPersonNUE_02", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_02", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
      public BigInteger DetPersonNUE_02
      {
        get
    {
        if (!m_IsValidDetPersonNUE_02) throw new LtInvalidStateException("The Property DetPersonNUE_02 is not valid. Set DetPersonNUE_02Valid = true");
      return m_DetPersonNUE_02;
    }
        set
      {
         CheckElementRestriction(8, value);
         m_IsValidDetPersonNUE_02 = true;
      m_DetPersonNUE_02 = value;
      }
      }
      
      public bool IsValidDetPersonNUE_02
      {
        get
      { 
        return m_IsValidDetPersonNUE_02;
      }
        set
      {
         if(value != m_IsValidDetPersonNUE_02)
         {
            DetPersonNUE_02 = (BigInteger)0;
            m_IsValidDetPersonNUE_02 = value;
         }
      }
      }
      
      [ElementInfoSeqPrimOpt("DetPersonNUE_03", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_03", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
      public BigInteger DetPersonNUE_03
      {
        get
    {
        if (!m_IsValidDetPersonNUE_03) throw new LtInvalidStateException("The Property DetPersonNUE_03 is not valid. Set DetPersonNUE_03Valid = true");
      return m_DetPersonNUE_03;
    }
        set
      {
         CheckElementRestriction(9, value);
         m_IsValidDetPersonNUE_03 = true;
      m_DetPersonNUE_03 = value;
      }
      }
      
      public bool IsValidDetPersonNUE_03
      {
        get
      { 
        return m_IsValidDetPersonNUE_03;
      }
        set
      {
         if(value != m_IsValidDetPersonNUE_03)
         {
            DetPersonNUE_03 = (BigInteger)0;
            m_IsValidDetPersonNUE_03 = value;
         }
      }
      }
      
      [ElementInfoSeqPrimOpt("DetPersonNUE_04", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_04", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
      public BigInteger DetPersonNUE_04
      {
        get
    {
        if (!m_IsValidDetPersonNUE_04) throw new LtInvalidStateException("The Property DetPersonNUE_04 is not valid. Set DetPersonNUE_04Valid = true");
      return m_DetPersonNUE_04;
    }
        set
      {
         CheckElementRestriction(10, value);
         m_IsValidDetPersonNUE_04 = true;
      m_DetPersonNUE_04 = value;
      }
      }
      
      public bool IsValidDetPersonNUE_04
      {
        get
      { 
        return m_IsValidDetPersonNUE_04;
      }
        set
      {
         if(value != m_IsValidDetPersonNUE_04)
         {
            DetPersonNUE_04 = (BigInteger)0;
            m_IsValidDetPersonNUE_04 = value;
         }
      }
      }
      
      [ElementInfoSeqPrimOpt("DetPersonNUE_05", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_05", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
      public BigInteger DetPersonNUE_05
      {
        get
    {
        if (!m_IsValidDetPersonNUE_05) throw new LtInvalidStateException("The Property DetPersonNUE_05 is not valid. Set DetPersonNUE_05Valid = true");
      return m_DetPersonNUE_05;
    }
        set
      {
         CheckElementRestriction(11, value);
         m_IsValidDetPersonNUE_05 = true;
      m_DetPersonNUE_05 = value;
      }
      }
      
      public bool IsValidDetPersonNUE_05
      {
        get
      { 
        return m_IsValidDetPersonNUE_05;
      }
        set
      {
         if(value != m_IsValidDetPersonNUE_05)
         {
            DetPersonNUE_05 = (BigInteger)0;
            m_IsValidDetPersonNUE_05 = value;
         }
      }
      }
      
      [ElementInfoSeqPrimOpt("DetPersonNUE_06", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_06", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
      public BigInteger DetPersonNUE_06
      {
        get
    {
        if (!m_IsValidDetPersonNUE_06) throw new LtInvalidStateException("The Property DetPersonNUE_06 is not valid. Set DetPersonNUE_06Valid = true");
      return m_DetPersonNUE_06;
    }
        set
      {
         // Index 12 closes the BigInteger group. The decimals take 13 to 18 and the dates take 19
         // and 20.
         CheckElementRestriction(12, value);
         m_IsValidDetPersonNUE_06 = true;
      m_DetPersonNUE_06 = value;
      }
      }
      
      public bool IsValidDetPersonNUE_06
      {
        get
      { 
        return m_IsValidDetPersonNUE_06;
      }
        set
      {
         if(value != m_IsValidDetPersonNUE_06)
         {
            DetPersonNUE_06 = (BigInteger)0;
            m_IsValidDetPersonNUE_06 = value;
         }
      }
      }
      
      /// <summary>
      /// Optional decimal element, with the same flag and reset pattern and a reset value of 0.
      /// </summary>
      [ElementInfoSeqPrimOpt("DetPersonNUD_01", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_01", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
      public decimal DetPersonNUD_01
      {
        get
    {
        if (!m_IsValidDetPersonNUD_01) throw new LtInvalidStateException("The Property DetPersonNUD_01 is not valid. Set DetPersonNUD_01Valid = true");
      return m_DetPersonNUD_01;
    }
        set
      {
         CheckElementRestriction(13, value);
         m_IsValidDetPersonNUD_01 = true;
      m_DetPersonNUD_01 = value;
      }
      }
      
      public bool IsValidDetPersonNUD_01
      {
        get
      { 
        return m_IsValidDetPersonNUD_01;
      }
        set
      {
         // Turning the flag on after it was off gives a present 0 and does not bring back the
         // earlier decimal.
         if(value != m_IsValidDetPersonNUD_01)
         {
            DetPersonNUD_01 = (decimal)0;
            m_IsValidDetPersonNUD_01 = value;
         }
      }
      }
      
      [ElementInfoSeqPrimOpt("DetPersonNUD_02", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_02", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
      public decimal DetPersonNUD_02
      {
        get
    {
        if (!m_IsValidDetPersonNUD_02) throw new LtInvalidStateException("The Property DetPersonNUD_02 is not valid. Set DetPersonNUD_02Valid = true");
      return m_DetPersonNUD_02;
    }
        set
      {
         CheckElementRestriction(14, value);
         m_IsValidDetPersonNUD_02 = true;
      m_DetPersonNUD_02 = value;
      }
      }
      
      public bool IsValidDetPersonNUD_02
      {
        get
      { 
        return m_IsValidDetPersonNUD_02;
      }
        set
      {
         if(value != m_IsValidDetPersonNUD_02)
         {
            DetPersonNUD_02 = (decimal)0;
            m_IsValidDetPersonNUD_02 = value;
         }
      }
      }
      
      [ElementInfoSeqPrimOpt("DetPersonNUD_03", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_03", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
      public decimal DetPersonNUD_03
      {
        get
    {
        if (!m_IsValidDetPersonNUD_03) throw new LtInvalidStateException("The Property DetPersonNUD_03 is not valid. Set DetPersonNUD_03Valid = true");
      return m_DetPersonNUD_03;
    }
        set
      {
         CheckElementRestriction(15, value);
         m_IsValidDetPersonNUD_03 = true;
      m_DetPersonNUD_03 = value;
      }
      }
      
      public bool IsValidDetPersonNUD_03
      {
        get
      { 
        return m_IsValidDetPersonNUD_03;
      }
        set
      {
         if(value != m_IsValidDetPersonNUD_03)
         {
            DetPersonNUD_03 = (decimal)0;
            m_IsValidDetPersonNUD_03 = value;
         }
      }
      }
      
      [ElementInfoSeqPrimOpt("DetPersonNUD_04", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_04", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
      public decimal DetPersonNUD_04
      {
        get
    {
        if (!m_IsValidDetPersonNUD_04) throw new LtInvalidStateException("The Property DetPersonNUD_04 is not valid. Set DetPersonNUD_04Valid = true");
      return m_DetPersonNUD_04;
    }
        set
      {
         CheckElementRestriction(16, value);
         m_IsValidDetPersonNUD_04 = true;
      m_DetPersonNUD_04 = value;
      }
      }
      
      public bool IsValidDetPersonNUD_04
      {
        get
      { 
        return m_IsValidDetPersonNUD_04;
      }
        set
      {
         if(value != m_IsValidDetPersonNUD_04)
         {
            DetPersonNUD_04 = (decimal)0;
            m_IsValidDetPersonNUD_04 = value;
         }
      }
      }
      
      [ElementInfoSeqPrimOpt("DetPersonNUD_05", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_05", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
      public decimal DetPersonNUD_05
      {
        get
    {
        if (!m_IsValidDetPersonNUD_05) throw new LtInvalidStateException("The Property DetPersonNUD_05 is not valid. Set DetPersonNUD_05Valid = true");
      return m_DetPersonNUD_05;
    }
        set
      {
         CheckElementRestriction(17, value);
         m_IsValidDetPersonNUD_05 = true;
      m_DetPersonNUD_05 = value;
      }
      }
      
      public bool IsValidDetPersonNUD_05
      {
        get
      { 
        return m_IsValidDetPersonNUD_05;
      }
        set
      {
         if(value != m_IsValidDetPersonNUD_05)
         {
            DetPersonNUD_05 = (decimal)0;
            m_IsValidDetPersonNUD_05 = value;
         }
      }
      }
      
      [ElementInfoSeqPrimOpt("DetPersonNUD_06", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_06", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
      public decimal DetPersonNUD_06
      {
        get
    {
        if (!m_IsValidDetPersonNUD_06) throw new LtInvalidStateException("The Property DetPersonNUD_06 is not valid. Set DetPersonNUD_06Valid = true");
      return m_DetPersonNUD_06;
    }
        set
      {
         CheckElementRestriction(18, value);
         m_IsValidDetPersonNUD_06 = true;
      m_DetPersonNUD_06 = value;
      }
      }
      
      public bool IsValidDetPersonNUD_06
      {
        get
      { 
        return m_IsValidDetPersonNUD_06;
      }
        set
      {
         if(value != m_IsValidDetPersonNUD_06)
         {
            DetPersonNUD_06 = (decimal)0;
            m_IsValidDetPersonNUD_06 = value;
         }
      }
      }
      
      /// <summary>
      /// Optional date element. Its attribute carries a lower and an upper date bound, which the
      /// other optional elements leave empty.
      /// </summary>
      [ElementInfoSeqPrimOpt("DetPersonFEC_01", "http://www.sii.cl/SiiDte", "IsValidDetPersonFEC_01", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
      public XmlDateTime DetPersonFEC_01
      {
        get
    {
        if (!m_IsValidDetPersonFEC_01) throw new LtInvalidStateException("The Property DetPersonFEC_01 is not valid. Set DetPersonFEC_01Valid = true");
      return m_DetPersonFEC_01;
    }
        set
      {
         // The incoming object is checked and its value copied into the stored instance, and the
         // caller's object itself is never kept. The stored instance keeps its own date type,
         // because that type is passed to SetDateTime.
         CheckElementRestriction(19, value);
         m_IsValidDetPersonFEC_01 = true;
      m_DetPersonFEC_01.SetDateTime(value,m_DetPersonFEC_01.Type);
      }
      }
      
      public bool IsValidDetPersonFEC_01
      {
        get
      { 
        return m_IsValidDetPersonFEC_01;
      }
        set
      {
         if(value != m_IsValidDetPersonFEC_01)
         {
            // The reset builds a fresh Date-typed instance and stores it directly in the field,
            // replacing the existing field object.
            m_DetPersonFEC_01 = new XmlDateTime(XmlDateTime.DateType.Date);
            m_IsValidDetPersonFEC_01 = value;
         }
      }
      }
      
      /// <summary>
      /// Second date element, with the same bounds as the first and index 20, the last restriction
      /// index.
      /// </summary>
      [ElementInfoSeqPrimOpt("DetPersonFEC_02", "http://www.sii.cl/SiiDte", "IsValidDetPersonFEC_02", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
      public XmlDateTime DetPersonFEC_02
      {
        get
    {
        if (!m_IsValidDetPersonFEC_02) throw new LtInvalidStateException("The Property DetPersonFEC_02 is not valid. Set DetPersonFEC_02Valid = true");
      return m_DetPersonFEC_02;
    }
        set
      {
         CheckElementRestriction(20, value);
         m_IsValidDetPersonFEC_02 = true;
      // As for the first date, only the value moves into the stored instance, and its Date type
      // stays fixed from Init.
      m_DetPersonFEC_02.SetDateTime(value,m_DetPersonFEC_02.Type);
      }
      }
      
      public bool IsValidDetPersonFEC_02
      {
        get
      { 
        return m_IsValidDetPersonFEC_02;
      }
        set
      {
         // Toggling resets this date too, so turning the flag on gives the value of a fresh
         // Date-typed instance, not the date held before the flag was turned off.
         if(value != m_IsValidDetPersonFEC_02)
         {
            m_DetPersonFEC_02 = new XmlDateTime(XmlDateTime.DateType.Date);
            m_IsValidDetPersonFEC_02 = value;
         }
      }
      }
      
      /// <summary>
      /// Returns the same URI as TargetNamespace and the element attributes.
      /// </summary>
      public override string Namespace
      {
        get
      {
        return "http://www.sii.cl/SiiDte";
      }
      }
      
      /// <summary>
      /// Returns the instance itself as its base object, with no wrapping.
      /// </summary>
      public override XmlObjectBase GetBase()
      {
        return this;
      }
   }
}
