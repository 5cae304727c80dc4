using System;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;

namespace DocumentoDTE.SiiDte
{
   ///<summary>
   ///Lt Generated C# class
   ///Generated From: C\contribución\dtes\EnviDte_v10_31.08.2010.xsd
   ///
   ///</summary>
      [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "ImpresionDetalle", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
      public class ImpresionDetalleA : XmlCommonBase
      {
         /// <summary>
         /// Backing field of the one mandatory child. It has no validity flag, so reading it never
         /// throws, and a fresh or re-initialised object reports 0.
         /// </summary>
         protected BigInteger m_PersonNroLinDet;       
         /// <summary>
         /// Each optional child is stored as a flag and value pair. The bool says whether the child
         /// is present, and its property hands out the value beside it only while that bool is
         /// true.
         /// </summary>
         protected bool m_IsValidDetPersonAFN_01;       
         /// <summary>
         /// String value of the first AFN child. Init and a flag change both reset it to an empty
         /// string, never to null.
         /// </summary>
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
         /// The NUE children hold BigInteger values. Init and a flag change both put them back to
         /// 0.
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
         /// The NUD children are decimals, reset to 0.0M by Init and by their IsValid setters.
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
         /// The FEC children are XmlDateTime objects of DateType.Date. Unlike the other fields they
         /// are objects, so Clone clones them and the IsValid setters build new ones instead of
         /// sharing an instance.
         /// </summary>
         protected bool m_IsValidDetPersonFEC_01;       
         protected XmlDateTime m_DetPersonFEC_01;       
         protected bool m_IsValidDetPersonFEC_02;       
         protected XmlDateTime m_DetPersonFEC_02;       
         
      
         ///<summary>
         ///Conctructs a new ImpresionDetalleA.
         ///</summary>
         public ImpresionDetalleA()
         {
            // Matches the element name in the class attribute. Init must follow so every field
            // starts cleared and every optional flag starts false.
            _elementName = "ImpresionDetalle";
            Init();
         }

         ///<summary>
         ///Constructs a new ImpresionDetalleA and allows callers to specify an element name.
         ///</summary>
         public ImpresionDetalleA(string elementName)
         {
            // Lets the same type stand for an element of another name. Clone uses this constructor
            // so the copy keeps the source's name.
            _elementName = elementName;
            Init();
         }

         /// <summary>
         /// Puts every field back to its empty state. The mandatory number goes to 0, each optional
         /// string to an empty string, each BigInteger to 0, each decimal to 0.0M, each date to a
         /// new Date-typed XmlDateTime, and every validity flag to false. Fields are written
         /// directly rather than through the properties, so no CheckElementRestriction call runs
         /// and no flag is raised along the way.
         /// </summary>
         protected override void Init()
         {
            Registration.iRegistrationIndicator = 0;
         
            // PersonNroLinDet has no flag to clear; 0 is what it reads as until a value is set.
            m_PersonNroLinDet = 0;
         
            // An empty string with a false flag: the property throws on read instead of returning
            // this empty value.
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
         
            // Same pairing for the integers. A 0 here with a false flag is unreadable, which is
            // not the same as a present child whose value is 0.
            m_DetPersonNUE_01 = 0;
            m_IsValidDetPersonNUE_01 = false;
         
            m_DetPersonNUE_02 = 0;
            m_IsValidDetPersonNUE_02 = false;
         
            m_DetPersonNUE_03 = 0;
            m_IsValidDetPersonNUE_03 = false;
         
            m_DetPersonNUE_04 = 0;
            m_IsValidDetPersonNUE_04 = false;
         
            m_DetPersonNUE_05 = 0;
            m_IsValidDetPersonNUE_05 = false;
         
            m_DetPersonNUE_06 = 0;
            m_IsValidDetPersonNUE_06 = false;
         
            // Decimal children start at 0.0M with their flags down.
            m_DetPersonNUD_01 = 0.0M;
            m_IsValidDetPersonNUD_01 = false;
         
            m_DetPersonNUD_02 = 0.0M;
            m_IsValidDetPersonNUD_02 = false;
         
            m_DetPersonNUD_03 = 0.0M;
            m_IsValidDetPersonNUD_03 = false;
         
            m_DetPersonNUD_04 = 0.0M;
            m_IsValidDetPersonNUD_04 = false;
         
            m_DetPersonNUD_05 = 0.0M;
            m_IsValidDetPersonNUD_05 = false;
         
            m_DetPersonNUD_06 = 0.0M;
            m_IsValidDetPersonNUD_06 = false;
         
            // Each date field gets its own new object, so the two dates never share an instance.
            m_DetPersonFEC_01 = new XmlDateTime(XmlDateTime.DateType.Date);
            m_IsValidDetPersonFEC_01 = false;
         
            m_DetPersonFEC_02 = new XmlDateTime(XmlDateTime.DateType.Date);
            m_IsValidDetPersonFEC_02 = false;
         
         }
      
         ///<summary>
         ///Constructs a new ImpresionDetalleA accessed as a base class.
         ///</summary>
         public override object Clone()
         {
            // Building through the element-name constructor runs Init first and keeps this
            // object's element name. Every field is then overwritten from this instance. The copy
            // is made field to field, so property setters, CheckElementRestriction and whitespace
            // handling are all skipped, and each flag carries over exactly as it stands.
            ImpresionDetalleA newBase = new ImpresionDetalleA(_elementName);
            // The mandatory value is copied without a restriction check, since the setter is
            // bypassed.
            newBase.m_PersonNroLinDet = m_PersonNroLinDet;
         
            // Strings can be shared between the two objects because .NET strings are immutable.
            newBase.m_DetPersonAFN_01 = m_DetPersonAFN_01;
            newBase.m_IsValidDetPersonAFN_01 = m_IsValidDetPersonAFN_01;
         
            newBase.m_DetPersonAFN_02 = m_DetPersonAFN_02;
            newBase.m_IsValidDetPersonAFN_02 = m_IsValidDetPersonAFN_02;
         
            newBase.m_DetPersonAFN_03 = m_DetPersonAFN_03;
            newBase.m_IsValidDetPersonAFN_03 = m_IsValidDetPersonAFN_03;
         
            newBase.m_DetPersonAFN_04 = m_DetPersonAFN_04;
            newBase.m_IsValidDetPersonAFN_04 = m_IsValidDetPersonAFN_04;
         
            newBase.m_DetPersonAFN_05 = m_DetPersonAFN_05;
            newBase.m_IsValidDetPersonAFN_05 = m_IsValidDetPersonAFN_05;
         
            newBase.m_DetPersonAFN_06 = m_DetPersonAFN_06;
            newBase.m_IsValidDetPersonAFN_06 = m_IsValidDetPersonAFN_06;
         
            newBase.m_DetPersonNUE_01 = m_DetPersonNUE_01;
            newBase.m_IsValidDetPersonNUE_01 = m_IsValidDetPersonNUE_01;
         
            newBase.m_DetPersonNUE_02 = m_DetPersonNUE_02;
            newBase.m_IsValidDetPersonNUE_02 = m_IsValidDetPersonNUE_02;
         
            newBase.m_DetPersonNUE_03 = m_DetPersonNUE_03;
            newBase.m_IsValidDetPersonNUE_03 = m_IsValidDetPersonNUE_03;
         
            newBase.m_DetPersonNUE_04 = m_DetPersonNUE_04;
            newBase.m_IsValidDetPersonNUE_04 = m_IsValidDetPersonNUE_04;
         
            newBase.m_DetPersonNUE_05 = m_DetPersonNUE_05;
            newBase.m_IsValidDetPersonNUE_05 = m_IsValidDetPersonNUE_05;
         
            newBase.m_DetPersonNUE_06 = m_DetPersonNUE_06;
            newBase.m_IsValidDetPersonNUE_06 = m_IsValidDetPersonNUE_06;
         
            newBase.m_DetPersonNUD_01 = m_DetPersonNUD_01;
            newBase.m_IsValidDetPersonNUD_01 = m_IsValidDetPersonNUD_01;
         
            newBase.m_DetPersonNUD_02 = m_DetPersonNUD_02;
            newBase.m_IsValidDetPersonNUD_02 = m_IsValidDetPersonNUD_02;
         
            newBase.m_DetPersonNUD_03 = m_DetPersonNUD_03;
            newBase.m_IsValidDetPersonNUD_03 = m_IsValidDetPersonNUD_03;
         
            newBase.m_DetPersonNUD_04 = m_DetPersonNUD_04;
            newBase.m_IsValidDetPersonNUD_04 = m_IsValidDetPersonNUD_04;
         
            newBase.m_DetPersonNUD_05 = m_DetPersonNUD_05;
            newBase.m_IsValidDetPersonNUD_05 = m_IsValidDetPersonNUD_05;
         
            newBase.m_DetPersonNUD_06 = m_DetPersonNUD_06;
            newBase.m_IsValidDetPersonNUD_06 = m_IsValidDetPersonNUD_06;
         
            // The dates are cloned rather than assigned. The setters change a date in place with
            // SetDateTime, so a shared object would let a change on the copy reach the source.
            newBase.m_DetPersonFEC_01 = (XmlDateTime)m_DetPersonFEC_01.Clone();
            newBase.m_IsValidDetPersonFEC_01 = m_IsValidDetPersonFEC_01;
         
            // Same cloning for the second date, for the same reason.
            newBase.m_DetPersonFEC_02 = (XmlDateTime)m_DetPersonFEC_02.Clone();
            newBase.m_IsValidDetPersonFEC_02 = m_IsValidDetPersonFEC_02;
         
            return newBase;
         }
      
         
            /// <summary>
            /// Mandatory child (ElementInfoSeqPrimMnd) with no IsValid companion. The getter
            /// returns the field directly, and the setter checks the value before storing it.
            /// </summary>
            [ElementInfoSeqPrimMnd("PersonNroLinDet", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]      
               public BigInteger PersonNroLinDet { 
                  get {
                     return m_PersonNroLinDet;
                  }
                  set {
                     // The setters pass indices 0 to 20 in the order the properties are declared,
                     // starting with this one at 0. Keep that numbering in step with the property
                     // order when adding, removing or moving children.
                     CheckElementRestriction(0, value);
                     m_PersonNroLinDet = value;   
                  }
               }            
         
         
            /// <summary>
            /// First optional string child. Its attribute names IsValidDetPersonAFN_01 as the flag
            /// that marks presence and uses the Preserve whitespace rule.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonAFN_01", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_01", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]      
               public string DetPersonAFN_01 { 
                  get {
                     // Reading before the child is set is an error, not an empty string. A new
                     // object throws here until a value is assigned or the flag is raised.
                     if (!m_IsValidDetPersonAFN_01){
                        throw new LtInvalidStateException("The Property DetPersonAFN_01 is not valid. Set DetPersonAFN_01Valid = true");
                     }
                     return m_DetPersonAFN_01;
                  }
                  set {
                     // The restriction check runs on the raw value before whitespace handling and
                     // before any field changes. If it throws, the old value and flag stay as they
                     // were.
                     CheckElementRestriction(1, value);
                     // Matches the attribute's WhitespaceRule.Preserve. The numeric and date
                     // setters have no such step.
                     value = WhitespaceUtils.Preserve(value);
                     // Assigning a value is enough to make the child present; no separate flag
                     // call is needed.
                     m_IsValidDetPersonAFN_01 = true;
                     m_DetPersonAFN_01 = value;   
                  }
               }            
         
               /// <summary>
               /// Toggles presence, and acts only on a change of state. The value is first reset to
               /// an empty string through the property setter, which raises the flag as a side
               /// effect. The next line then puts the flag at the requested state. Setting false
               /// leaves an empty, unreadable value; setting true leaves an empty string that reads
               /// back as "". Setting the current state again does nothing and keeps the value.
               /// </summary>
               public bool IsValidDetPersonAFN_01 {
                  get {
                     return m_IsValidDetPersonAFN_01;
                  }
                  set {
                     if (value != m_IsValidDetPersonAFN_01){
                        // This goes through DetPersonAFN_01's setter, so CheckElementRestriction
                        // and Preserve run on the empty string too. It must stay before the flag
                        // assignment, or the setter would overwrite a false flag with true.
                        DetPersonAFN_01 = "";
                        m_IsValidDetPersonAFN_01 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// Second optional string child. It follows the same rules as DetPersonAFN_01 and uses
            /// restriction index 2.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonAFN_02", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_02", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]      
               public string DetPersonAFN_02 { 
                  get {
                     // Throws until a value is set or IsValidDetPersonAFN_02 is made true.
                     if (!m_IsValidDetPersonAFN_02){
                        throw new LtInvalidStateException("The Property DetPersonAFN_02 is not valid. Set DetPersonAFN_02Valid = true");
                     }
                     return m_DetPersonAFN_02;
                  }
                  set {
                     // Checked before Preserve and before the flag is raised, so a rejected value
                     // leaves the object unchanged.
                     CheckElementRestriction(2, value);
                     value = WhitespaceUtils.Preserve(value);
                     m_IsValidDetPersonAFN_02 = true;
                     m_DetPersonAFN_02 = value;   
                  }
               }            
         
               /// <summary>
               /// Example: with the child set to "abc", assigning false runs DetPersonAFN_02 = ""
               /// (the flag is briefly true), then stores false, so the getter throws. Assigning
               /// false a second time changes nothing.
               /// </summary>
               public bool IsValidDetPersonAFN_02 {
                  get {
                     return m_IsValidDetPersonAFN_02;
                  }
                  set {
                     if (value != m_IsValidDetPersonAFN_02){
                        // Reset through the setter first; the flag assignment that follows has the
                        // last word.
                        DetPersonAFN_02 = "";
                        m_IsValidDetPersonAFN_02 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// Third optional string child, restriction index 3, same Preserve handling as the
            /// other AFN children.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonAFN_03", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_03", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]      
               public string DetPersonAFN_03 { 
                  get {
                     if (!m_IsValidDetPersonAFN_03){
                        throw new LtInvalidStateException("The Property DetPersonAFN_03 is not valid. Set DetPersonAFN_03Valid = true");
                     }
                     return m_DetPersonAFN_03;
                  }
                  set {
                     // Runs before the value is normalised and stored.
                     CheckElementRestriction(3, value);
                     value = WhitespaceUtils.Preserve(value);
                     m_IsValidDetPersonAFN_03 = true;
                     m_DetPersonAFN_03 = value;   
                  }
               }            
         
               /// <summary>
               /// Same toggle as the other string flags. Turning it on yields a readable empty
               /// string rather than keeping an earlier value.
               /// </summary>
               public bool IsValidDetPersonAFN_03 {
                  get {
                     return m_IsValidDetPersonAFN_03;
                  }
                  set {
                     if (value != m_IsValidDetPersonAFN_03){
                        // Must precede the flag write, since the setter always sets the flag to
                        // true.
                        DetPersonAFN_03 = "";
                        m_IsValidDetPersonAFN_03 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// Fourth optional string child, restriction index 4.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonAFN_04", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_04", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]      
               public string DetPersonAFN_04 { 
                  get {
                     // An absent child can only be detected through IsValidDetPersonAFN_04;
                     // reading it directly throws.
                     if (!m_IsValidDetPersonAFN_04){
                        throw new LtInvalidStateException("The Property DetPersonAFN_04 is not valid. Set DetPersonAFN_04Valid = true");
                     }
                     return m_DetPersonAFN_04;
                  }
                  set {
                     CheckElementRestriction(4, value);
                     value = WhitespaceUtils.Preserve(value);
                     m_IsValidDetPersonAFN_04 = true;
                     m_DetPersonAFN_04 = value;   
                  }
               }            
         
               /// <summary>
               /// Example: on a fresh object, assigning true stores "" and raises the flag, so the
               /// getter now returns "" instead of throwing.
               /// </summary>
               public bool IsValidDetPersonAFN_04 {
                  get {
                     return m_IsValidDetPersonAFN_04;
                  }
                  set {
                     if (value != m_IsValidDetPersonAFN_04){
                        DetPersonAFN_04 = "";
                        m_IsValidDetPersonAFN_04 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// Fifth optional string child, restriction index 5.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonAFN_05", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_05", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]      
               public string DetPersonAFN_05 { 
                  get {
                     if (!m_IsValidDetPersonAFN_05){
                        throw new LtInvalidStateException("The Property DetPersonAFN_05 is not valid. Set DetPersonAFN_05Valid = true");
                     }
                     return m_DetPersonAFN_05;
                  }
                  set {
                     // A throw here leaves both the value and the flag untouched.
                     CheckElementRestriction(5, value);
                     value = WhitespaceUtils.Preserve(value);
                     m_IsValidDetPersonAFN_05 = true;
                     m_DetPersonAFN_05 = value;   
                  }
               }            
         
               /// <summary>
               /// Same toggle as the other string flags; an unchanged state keeps the current
               /// value.
               /// </summary>
               public bool IsValidDetPersonAFN_05 {
                  get {
                     return m_IsValidDetPersonAFN_05;
                  }
                  set {
                     if (value != m_IsValidDetPersonAFN_05){
                        DetPersonAFN_05 = "";
                        m_IsValidDetPersonAFN_05 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// Sixth and last optional string child, restriction index 6. The integer children
            /// start at index 7.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonAFN_06", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_06", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]      
               public string DetPersonAFN_06 { 
                  get {
                     if (!m_IsValidDetPersonAFN_06){
                        throw new LtInvalidStateException("The Property DetPersonAFN_06 is not valid. Set DetPersonAFN_06Valid = true");
                     }
                     return m_DetPersonAFN_06;
                  }
                  set {
                     // Last string restriction index; the next property continues at 7.
                     CheckElementRestriction(6, value);
                     value = WhitespaceUtils.Preserve(value);
                     m_IsValidDetPersonAFN_06 = true;
                     m_DetPersonAFN_06 = value;   
                  }
               }            
         
               /// <summary>
               /// Same reset-then-set order as the other string flags.
               /// </summary>
               public bool IsValidDetPersonAFN_06 {
                  get {
                     return m_IsValidDetPersonAFN_06;
                  }
                  set {
                     if (value != m_IsValidDetPersonAFN_06){
                        DetPersonAFN_06 = "";
                        m_IsValidDetPersonAFN_06 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// First optional integer child, using the type_integer conversion and the Collapse
            /// whitespace rule. Unlike the string setters, its setter does no whitespace handling
            /// of its own.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonNUE_01", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_01", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]      
               public BigInteger DetPersonNUE_01 { 
                  get {
                     // Reading an absent integer throws instead of returning 0, which keeps a
                     // missing child apart from a present zero.
                     if (!m_IsValidDetPersonNUE_01){
                        throw new LtInvalidStateException("The Property DetPersonNUE_01 is not valid. Set DetPersonNUE_01Valid = true");
                     }
                     return m_DetPersonNUE_01;
                  }
                  set {
                     // Index 7, the first integer position in the 0 to 20 sequence.
                     CheckElementRestriction(7, value);
                     m_IsValidDetPersonNUE_01 = true;
                     m_DetPersonNUE_01 = value;   
                  }
               }            
         
               /// <summary>
               /// Example: after DetPersonNUE_01 = 5 the flag is true and the getter returns 5.
               /// Assigning false runs DetPersonNUE_01 = 0, briefly raising the flag, then stores
               /// false, so the next read throws. Assigning true afterwards stores 0 and makes that
               /// 0 readable.
               /// </summary>
               public bool IsValidDetPersonNUE_01 {
                  get {
                     return m_IsValidDetPersonNUE_01;
                  }
                  set {
                     if (value != m_IsValidDetPersonNUE_01){
                        // Goes through the setter, so restriction index 7 is also checked against
                        // 0 here.
                        DetPersonNUE_01 = 0;
                        m_IsValidDetPersonNUE_01 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// Second optional integer child, restriction index 8.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonNUE_02", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_02", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]      
               public BigInteger DetPersonNUE_02 { 
                  get {
                     if (!m_IsValidDetPersonNUE_02){
                        throw new LtInvalidStateException("The Property DetPersonNUE_02 is not valid. Set DetPersonNUE_02Valid = true");
                     }
                     return m_DetPersonNUE_02;
                  }
                  set {
                     // Checked before the flag is raised, so a rejected value leaves the child
                     // absent if it was absent.
                     CheckElementRestriction(8, value);
                     m_IsValidDetPersonNUE_02 = true;
                     m_DetPersonNUE_02 = value;   
                  }
               }            
         
               /// <summary>
               /// Same toggle as the other integer flags: on a change, reset to 0 through the
               /// setter, then store the requested flag.
               /// </summary>
               public bool IsValidDetPersonNUE_02 {
                  get {
                     return m_IsValidDetPersonNUE_02;
                  }
                  set {
                     if (value != m_IsValidDetPersonNUE_02){
                        DetPersonNUE_02 = 0;
                        m_IsValidDetPersonNUE_02 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// Third optional integer child, restriction index 9.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonNUE_03", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_03", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]      
               public BigInteger DetPersonNUE_03 { 
                  get {
                     if (!m_IsValidDetPersonNUE_03){
                        throw new LtInvalidStateException("The Property DetPersonNUE_03 is not valid. Set DetPersonNUE_03Valid = true");
                     }
                     return m_DetPersonNUE_03;
                  }
                  set {
                     // Index 9 follows 8 in declaration order.
                     CheckElementRestriction(9, value);
                     m_IsValidDetPersonNUE_03 = true;
                     m_DetPersonNUE_03 = value;   
                  }
               }            
         
               /// <summary>
               /// Same reset-then-set order as the other integer flags; reversing the two lines
               /// would leave the flag always true.
               /// </summary>
               public bool IsValidDetPersonNUE_03 {
                  get {
                     return m_IsValidDetPersonNUE_03;
                  }
                  set {
                     if (value != m_IsValidDetPersonNUE_03){
                        DetPersonNUE_03 = 0;
                        m_IsValidDetPersonNUE_03 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// Fourth optional integer child, restriction index 10.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonNUE_04", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_04", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]      
               public BigInteger DetPersonNUE_04 { 
                  get {
                     if (!m_IsValidDetPersonNUE_04){
                        throw new LtInvalidStateException("The Property DetPersonNUE_04 is not valid. Set DetPersonNUE_04Valid = true");
                     }
                     return m_DetPersonNUE_04;
                  }
                  set {
                     // A throw here leaves the stored integer and flag as they were.
                     CheckElementRestriction(10, value);
                     m_IsValidDetPersonNUE_04 = true;
                     m_DetPersonNUE_04 = value;   
                  }
               }            
         
               /// <summary>
               /// On a change, resets the value to 0 and then stores the requested flag.
               /// </summary>
               public bool IsValidDetPersonNUE_04 {
                  get {
                     return m_IsValidDetPersonNUE_04;
                  }
                  set {
                     if (value != m_IsValidDetPersonNUE_04){
                        DetPersonNUE_04 = 0;
                        m_IsValidDetPersonNUE_04 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// Fifth optional integer child, restriction index 11.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonNUE_05", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_05", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]      
               public BigInteger DetPersonNUE_05 { 
                  get {
                     if (!m_IsValidDetPersonNUE_05){
                        throw new LtInvalidStateException("The Property DetPersonNUE_05 is not valid. Set DetPersonNUE_05Valid = true");
                     }
                     return m_DetPersonNUE_05;
                  }
                  set {
                     CheckElementRestriction(11, value);
                     m_IsValidDetPersonNUE_05 = true;
                     m_DetPersonNUE_05 = value;   
                  }
               }            
         
               /// <summary>
               /// Same toggle as the other integer flags; repeating the current state keeps the
               /// stored number.
               /// </summary>
               public bool IsValidDetPersonNUE_05 {
                  get {
                     return m_IsValidDetPersonNUE_05;
                  }
                  set {
                     if (value != m_IsValidDetPersonNUE_05){
                        DetPersonNUE_05 = 0;
                        m_IsValidDetPersonNUE_05 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// Sixth optional integer child, restriction index 12. The decimal children start at
            /// 13.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonNUE_06", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_06", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]      
               public BigInteger DetPersonNUE_06 { 
                  get {
                     if (!m_IsValidDetPersonNUE_06){
                        throw new LtInvalidStateException("The Property DetPersonNUE_06 is not valid. Set DetPersonNUE_06Valid = true");
                     }
                     return m_DetPersonNUE_06;
                  }
                  set {
                     CheckElementRestriction(12, value);
                     m_IsValidDetPersonNUE_06 = true;
                     m_DetPersonNUE_06 = value;   
                  }
               }            
         
               /// <summary>
               /// Same toggle as the other integer flags.
               /// </summary>
               public bool IsValidDetPersonNUE_06 {
                  get {
                     return m_IsValidDetPersonNUE_06;
                  }
                  set {
                     if (value != m_IsValidDetPersonNUE_06){
                        DetPersonNUE_06 = 0;
                        m_IsValidDetPersonNUE_06 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// First optional decimal child, using the Decimal conversion and the Collapse rule.
            /// Its reset value is 0.0M.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonNUD_01", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_01", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]      
               public decimal DetPersonNUD_01 { 
                  get {
                     // An absent decimal throws on read rather than reporting 0.0M.
                     if (!m_IsValidDetPersonNUD_01){
                        throw new LtInvalidStateException("The Property DetPersonNUD_01 is not valid. Set DetPersonNUD_01Valid = true");
                     }
                     return m_DetPersonNUD_01;
                  }
                  set {
                     // Index 13, the first decimal position in the sequence.
                     CheckElementRestriction(13, value);
                     m_IsValidDetPersonNUD_01 = true;
                     m_DetPersonNUD_01 = value;   
                  }
               }            
         
               /// <summary>
               /// Example: with the child at 12.5M, assigning false runs DetPersonNUD_01 = 0.0M
               /// through the setter, then stores false, so reads throw. Assigning true next stores
               /// 0.0M as a present, readable value.
               /// </summary>
               public bool IsValidDetPersonNUD_01 {
                  get {
                     return m_IsValidDetPersonNUD_01;
                  }
                  set {
                     if (value != m_IsValidDetPersonNUD_01){
                        // Reset through the setter, so index 13 is checked against 0.0M as well.
                        DetPersonNUD_01 = 0.0M;
                        m_IsValidDetPersonNUD_01 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// Second optional decimal child, restriction index 14.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonNUD_02", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_02", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]      
               public decimal DetPersonNUD_02 { 
                  get {
                     if (!m_IsValidDetPersonNUD_02){
                        throw new LtInvalidStateException("The Property DetPersonNUD_02 is not valid. Set DetPersonNUD_02Valid = true");
                     }
                     return m_DetPersonNUD_02;
                  }
                  set {
                     CheckElementRestriction(14, value);
                     m_IsValidDetPersonNUD_02 = true;
                     m_DetPersonNUD_02 = value;   
                  }
               }            
         
               /// <summary>
               /// Same reset-then-set order as the other decimal flags.
               /// </summary>
               public bool IsValidDetPersonNUD_02 {
                  get {
                     return m_IsValidDetPersonNUD_02;
                  }
                  set {
                     if (value != m_IsValidDetPersonNUD_02){
                        DetPersonNUD_02 = 0.0M;
                        m_IsValidDetPersonNUD_02 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// Third optional decimal child, restriction index 15.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonNUD_03", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_03", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]      
               public decimal DetPersonNUD_03 { 
                  get {
                     if (!m_IsValidDetPersonNUD_03){
                        throw new LtInvalidStateException("The Property DetPersonNUD_03 is not valid. Set DetPersonNUD_03Valid = true");
                     }
                     return m_DetPersonNUD_03;
                  }
                  set {
                     CheckElementRestriction(15, value);
                     m_IsValidDetPersonNUD_03 = true;
                     m_DetPersonNUD_03 = value;   
                  }
               }            
         
               /// <summary>
               /// On a change, resets to 0.0M and then stores the requested flag.
               /// </summary>
               public bool IsValidDetPersonNUD_03 {
                  get {
                     return m_IsValidDetPersonNUD_03;
                  }
                  set {
                     if (value != m_IsValidDetPersonNUD_03){
                        DetPersonNUD_03 = 0.0M;
                        m_IsValidDetPersonNUD_03 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// Fourth optional decimal child, restriction index 16.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonNUD_04", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_04", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]      
               public decimal DetPersonNUD_04 { 
                  get {
                     if (!m_IsValidDetPersonNUD_04){
                        throw new LtInvalidStateException("The Property DetPersonNUD_04 is not valid. Set DetPersonNUD_04Valid = true");
                     }
                     return m_DetPersonNUD_04;
                  }
                  set {
                     CheckElementRestriction(16, value);
                     m_IsValidDetPersonNUD_04 = true;
                     m_DetPersonNUD_04 = value;   
                  }
               }            
         
               /// <summary>
               /// Same toggle as the other decimal flags.
               /// </summary>
               public bool IsValidDetPersonNUD_04 {
                  get {
                     return m_IsValidDetPersonNUD_04;
                  }
                  set {
                     if (value != m_IsValidDetPersonNUD_04){
                        DetPersonNUD_04 = 0.0M;
                        m_IsValidDetPersonNUD_04 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// Fifth optional decimal child, restriction index 17.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonNUD_05", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_05", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]      
               public decimal DetPersonNUD_05 { 
                  get {
                     if (!m_IsValidDetPersonNUD_05){
                        throw new LtInvalidStateException("The Property DetPersonNUD_05 is not valid. Set DetPersonNUD_05Valid = true");
                     }
                     return m_DetPersonNUD_05;
                  }
                  set {
                     CheckElementRestriction(17, value);
                     m_IsValidDetPersonNUD_05 = true;
                     m_DetPersonNUD_05 = value;   
                  }
               }            
         
               /// <summary>
               /// Same toggle as the other decimal flags; an unchanged state keeps the value.
               /// </summary>
               public bool IsValidDetPersonNUD_05 {
                  get {
                     return m_IsValidDetPersonNUD_05;
                  }
                  set {
                     if (value != m_IsValidDetPersonNUD_05){
                        DetPersonNUD_05 = 0.0M;
                        m_IsValidDetPersonNUD_05 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// Sixth optional decimal child, restriction index 18. The two date children take 19
            /// and 20.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonNUD_06", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_06", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]      
               public decimal DetPersonNUD_06 { 
                  get {
                     if (!m_IsValidDetPersonNUD_06){
                        throw new LtInvalidStateException("The Property DetPersonNUD_06 is not valid. Set DetPersonNUD_06Valid = true");
                     }
                     return m_DetPersonNUD_06;
                  }
                  set {
                     CheckElementRestriction(18, value);
                     m_IsValidDetPersonNUD_06 = true;
                     m_DetPersonNUD_06 = value;   
                  }
               }            
         
               /// <summary>
               /// Same toggle as the other decimal flags.
               /// </summary>
               public bool IsValidDetPersonNUD_06 {
                  get {
                     return m_IsValidDetPersonNUD_06;
                  }
                  set {
                     if (value != m_IsValidDetPersonNUD_06){
                        DetPersonNUD_06 = 0.0M;
                        m_IsValidDetPersonNUD_06 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// First optional date child, with the Date conversion. Unlike every other attribute
            /// here, its attribute carries the two dates 2000-01-01 and 2050-12-31. The setter
            /// itself only calls CheckElementRestriction with index 19 before storing.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonFEC_01", "http://www.sii.cl/SiiDte", "IsValidDetPersonFEC_01", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]      
               public XmlDateTime DetPersonFEC_01 { 
                  get {
                     // Throws until a date has been set or the flag has been raised.
                     if (!m_IsValidDetPersonFEC_01){
                        throw new LtInvalidStateException("The Property DetPersonFEC_01 is not valid. Set DetPersonFEC_01Valid = true");
                     }
                     return m_DetPersonFEC_01;
                  }
                  set {
                     CheckElementRestriction(19, value);
                     m_IsValidDetPersonFEC_01 = true;
                     // The field is not reassigned. The value is written into the existing object
                     // with SetDateTime, passing that object's own Date type, rather than storing
                     // the caller's object as the field.
                     m_DetPersonFEC_01.SetDateTime(value, m_DetPersonFEC_01.Type);   
                  }
               }            
         
               /// <summary>
               /// Differs from the other IsValid setters. On a change it replaces the date with a
               /// new Date-typed XmlDateTime directly instead of assigning through the property, so
               /// no CheckElementRestriction call runs and the flag is written only once.
               /// </summary>
               public bool IsValidDetPersonFEC_01 {
                  get {
                     return m_IsValidDetPersonFEC_01;
                  }
                  set {
                     if (value != m_IsValidDetPersonFEC_01){
                        // A new object rather than a reset of the old one, so the field is left in
                        // the same state Init gives it.
                        m_DetPersonFEC_01 = new XmlDateTime(XmlDateTime.DateType.Date);
                        m_IsValidDetPersonFEC_01 = value;
                     }
                  }
               }
         
                  
         
            /// <summary>
            /// Second optional date child, restriction index 20, the last in the sequence. Its
            /// attribute carries the same two dates as DetPersonFEC_01.
            /// </summary>
            [ElementInfoSeqPrimOpt("DetPersonFEC_02", "http://www.sii.cl/SiiDte", "IsValidDetPersonFEC_02", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]      
               public XmlDateTime DetPersonFEC_02 { 
                  get {
                     if (!m_IsValidDetPersonFEC_02){
                        throw new LtInvalidStateException("The Property DetPersonFEC_02 is not valid. Set DetPersonFEC_02Valid = true");
                     }
                     return m_DetPersonFEC_02;
                  }
                  set {
                     CheckElementRestriction(20, value);
                     m_IsValidDetPersonFEC_02 = true;
                     // Updates the owned date object in place, keeping its Date type.
                     m_DetPersonFEC_02.SetDateTime(value, m_DetPersonFEC_02.Type);   
                  }
               }            
         
               /// <summary>
               /// Same direct replacement as IsValidDetPersonFEC_01; no setter or restriction check
               /// runs on a flag change.
               /// </summary>
               public bool IsValidDetPersonFEC_02 {
                  get {
                     return m_IsValidDetPersonFEC_02;
                  }
                  set {
                     if (value != m_IsValidDetPersonFEC_02){
                        m_DetPersonFEC_02 = new XmlDateTime(XmlDateTime.DateType.Date);
                        m_IsValidDetPersonFEC_02 = value;
                     }
                  }
               }
         
                  
         

         /// <summary>
         /// Both TargetNamespace and Namespace return the same URI as the class and element
         /// attributes; a change to one needs the same change in the others.
         /// </summary>
         protected override string TargetNamespace
         {
            get {
               return "http://www.sii.cl/SiiDte";
            }
         }
         
         public override string Namespace {
            get {
               return "http://www.sii.cl/SiiDte";
            }
         }

         /// <summary>
         /// Returns this instance itself; no separate base object is created.
         /// </summary>
         public override XmlObjectBase GetBase()
         {
            return this;
         }
      }
}
