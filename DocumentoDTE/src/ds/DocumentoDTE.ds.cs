/*
 * Maps the XML-signature elements to objects on the Liquid XML runtime, and the attributes on each
 * class and property give the runtime the element names, namespace and order it reads and writes.
 * Default construction builds a complete tree: a new Signature creates SignedInfo and KeyInfo,
 * SignedInfo creates its three method and reference children, and Transforms creates one
 * Transform. Every Init first writes the shared static Registration.iRegistrationIndicator and
 * then sets defaults. Clone rebuilds each object through its element-name constructor and clones
 * child objects recursively. ClassFactory maps names in the xmldsig namespace to these types when
 * parsing.
 */
namespace DocumentoDTE.ds
{
  /// <summary>
  /// Holds the two binary parts of an RSA public key, which are read and written as the Modulus and
  /// Exponent children of an RSAKeyValue element in the xmldsig namespace.
  /// </summary>
  [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute((LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType) 0, (LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType) 0, "RSAKeyValue", "http://www.w3.org/2000/09/xmldsig#", true, false, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType) 0, null, false)]
  public class RSAKeyValue : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
  {
      /// <summary>
      /// Init sets both fields to BinaryData.Empty, so a fresh object reports empty values rather
      /// than null until the properties are set.
      /// </summary>
      protected LiquidTechnologies.Runtime.Net20.BinaryData m_Modulus;
      protected LiquidTechnologies.Runtime.Net20.BinaryData m_Exponent;

      /// <summary>
      /// Uses the schema's own tag. The string overload lets a parent serialize this object under
      /// another element name, and both constructors run the same Init.
      /// </summary>
      public RSAKeyValue() 
      {
        _elementName = "RSAKeyValue";
        Init();
      }

      public RSAKeyValue(string elementName) 
      {
        _elementName = elementName;
        Init();
      }

      /// <summary>
      /// Writes 0 to the static Registration indicator that every class here also writes, then
      /// resets both key parts. Because every Init writes the same value, the order in which these
      /// classes are constructed does not change what is left there.
      /// </summary>
      protected override void Init()
      {
        DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
                
        m_Modulus = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
        m_Exponent = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
      }

      /// <summary>
      /// The copy keeps the element name and takes the two BinaryData values by plain assignment,
      /// not through a Clone call.
      /// </summary>
      public override object Clone()
      {
        RSAKeyValue retVal = new RSAKeyValue(_elementName);
        retVal.m_Modulus = m_Modulus;
        retVal.m_Exponent = m_Exponent;
        return retVal;
      }

      /// <summary>
      /// Matches the xmldsig key under which ClassFactory registers RSAKeyValue, so an element this
      /// class writes maps back to it when parsed.
      /// </summary>
      protected override string TargetNamespace 
      {
        get 
        {
          return "http://www.w3.org/2000/09/xmldsig#";
        }
      }

      /// <summary>
      /// Declared as a mandatory sequence element and the first of the two. The setter passes index
      /// 0, which is this position, to CheckElementRestriction before it stores the value.
      /// </summary>
      [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("Modulus", "http://www.w3.org/2000/09/xmldsig#", (string)null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType) 2, (string)null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule) 3, "", "-1", "-1", "", "", "", "", "-1")]
      public LiquidTechnologies.Runtime.Net20.BinaryData Modulus
      {
          get
          {
              return m_Modulus;
          }
          set
          {
            CheckElementRestriction(0, value);
            m_Modulus = (LiquidTechnologies.Runtime.Net20.BinaryData) value;
              
          }
      }

      /// <summary>
      /// Second element of the sequence, so its setter checks against restriction index 1. The
      /// indexes here follow declaration order.
      /// </summary>
      [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("Exponent", "http://www.w3.org/2000/09/xmldsig#", (string)null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType) 2, (string)null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule) 3, "", "-1", "-1", "", "", "", "", "-1")]
      public LiquidTechnologies.Runtime.Net20.BinaryData Exponent
      {
          get
          {
              return m_Exponent;
          }
          set
          {
            CheckElementRestriction(1, value);
            m_Exponent = (LiquidTechnologies.Runtime.Net20.BinaryData) value;
              
          }
      }

      public override string Namespace
      {
        get
        {
          return "http://www.w3.org/2000/09/xmldsig#";
        }
      }

      /// <summary>
      /// Returns the object itself as the runtime's base object, as every class here does.
      /// </summary>
      public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
      {
        return this;
      }


  }

  /// <summary>
  /// Holds a complete signature: the description of what is signed, the binary signature value and
  /// the key information, written as SignedInfo, SignatureValue and KeyInfo in that order.
  /// </summary>
  [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute((LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType) 0, (LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType) 0, "Signature", "http://www.w3.org/2000/09/xmldsig#", true, false, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType) 0, null, false)]
  public class Signature : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
  {
      /// <summary>
      /// Init creates the child objects with their schema tags, so a new Signature already contains
      /// an empty SignedInfo and KeyInfo.
      /// </summary>
      protected SignedInfo m_SignedInfo;
      protected LiquidTechnologies.Runtime.Net20.BinaryData m_SignatureValue;
      protected KeyInfo m_KeyInfo;

      public Signature() 
      {
        _elementName = "Signature";
        Init();
      }

      public Signature(string elementName) 
      {
        _elementName = elementName;
        Init();
      }

      /// <summary>
      /// SignedInfo's own Init builds its three children in turn, so one Signature construction
      /// allocates the whole default signature tree.
      /// </summary>
      protected override void Init()
      {
        DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
                
        m_SignedInfo = new SignedInfo("SignedInfo");
        m_SignatureValue = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
        m_KeyInfo = new KeyInfo("KeyInfo");
      }

      /// <summary>
      /// Child objects are deep-copied through their own Clone, so edits to the copy do not reach
      /// the original's SignedInfo or KeyInfo, and a null child stays null in the copy. The
      /// BinaryData value is assigned directly.
      /// </summary>
      public override object Clone()
      {
        Signature retVal = new Signature(_elementName);
        retVal.m_SignedInfo = null;
        if (m_SignedInfo != null)
          retVal.m_SignedInfo = (SignedInfo) m_SignedInfo.Clone();
        retVal.m_SignatureValue = m_SignatureValue;
        retVal.m_KeyInfo = null;
        if (m_KeyInfo != null)
          retVal.m_KeyInfo = (KeyInfo) m_KeyInfo.Clone();
        return retVal;
      }

      protected override string TargetNamespace 
      {
        get 
        {
          return "http://www.w3.org/2000/09/xmldsig#";
        }
      }

      [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMndAttribute("SignedInfo", "http://www.w3.org/2000/09/xmldsig#", (LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType) 0, typeof(SignedInfo), true)]
      public SignedInfo SignedInfo
      {
          get
          {
              return m_SignedInfo;
          }
          // The value goes to Throw_IfPropertyIsNull first. A non-null child is then given the tag
          // SignedInfo, so an object built under another element name is written here as
          // SignedInfo.
          set
          {
            Throw_IfPropertyIsNull(value, "SignedInfo");
            if (value != null)
              SetElementName((LiquidTechnologies.Runtime.Net20.XmlObjectBase) value, "SignedInfo");
            m_SignedInfo = value;
              
          }
      }

      [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("SignatureValue", "http://www.w3.org/2000/09/xmldsig#", (string)null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType) 2, (string)null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule) 3, "", "-1", "-1", "", "", "", "", "-1")]
      public LiquidTechnologies.Runtime.Net20.BinaryData SignatureValue
      {
          get
          {
              return m_SignatureValue;
          }
          set
          {
            // Index 1 is SignatureValue's place as the second element of Signature's sequence,
            // after SignedInfo.
            CheckElementRestriction(1, value);
            m_SignatureValue = (LiquidTechnologies.Runtime.Net20.BinaryData) value;
              
          }
      }

      [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMndAttribute("KeyInfo", "http://www.w3.org/2000/09/xmldsig#", (LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType) 0, typeof(KeyInfo), true)]
      public KeyInfo KeyInfo
      {
          get
          {
              return m_KeyInfo;
          }
          // Takes the same steps as the SignedInfo setter, using the tag KeyInfo.
          set
          {
            Throw_IfPropertyIsNull(value, "KeyInfo");
            if (value != null)
              SetElementName((LiquidTechnologies.Runtime.Net20.XmlObjectBase) value, "KeyInfo");
            m_KeyInfo = value;
              
          }
      }

      public override string Namespace
      {
        get
        {
          return "http://www.w3.org/2000/09/xmldsig#";
        }
      }

      public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
      {
        return this;
      }


  }

  /// <summary>
  /// Carries only the Algorithm attribute, which names how SignedInfo is signed. It has no child
  /// elements.
  /// </summary>
  [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute((LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType) 0, (LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType) 0, "SignatureMethod", "http://www.w3.org/2000/09/xmldsig#", true, false, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType) 0, null, false)]
  public class SignatureMethod : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
  {
      protected DocumentoDTE.EnvioDTE_v10Lib.Enumerations.SignatureMethod_Algorithm m_Algorithm;

      public SignatureMethod() 
      {
        _elementName = "SignatureMethod";
        Init();
      }

      public SignatureMethod(string elementName) 
      {
        _elementName = elementName;
        Init();
      }

      protected override void Init()
      {
        DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
                
        // Defaults to the rsa-sha1 member of SignatureMethod_Algorithm, so a new object names that
        // algorithm without any setter call.
        m_Algorithm = DocumentoDTE.EnvioDTE_v10Lib.Enumerations.SignatureMethod_Algorithm.HttpColonSlashSlashwwwFullStopw3FullStoporgSlash2000Slash09SlashxmldsigHashrsaMinussha1;
      }

      public override object Clone()
      {
        SignatureMethod retVal = new SignatureMethod(_elementName);
        retVal.m_Algorithm = m_Algorithm;
        return retVal;
      }

      protected override string TargetNamespace 
      {
        get 
        {
          return "http://www.w3.org/2000/09/xmldsig#";
        }
      }

      /// <summary>
      /// The runtime converts the attribute text to and from the enum through the
      /// SignatureMethod_AlgorithmFromString and SignatureMethod_AlgorithmToString methods of
      /// Enumerations named here.
      /// </summary>
      [LiquidTechnologies.Runtime.Net20.AttributeInfoEnumAttribute("Algorithm", "", typeof(DocumentoDTE.EnvioDTE_v10Lib.Enumerations), "SignatureMethod_AlgorithmFromString", "SignatureMethod_AlgorithmToString", null)]
      public DocumentoDTE.EnvioDTE_v10Lib.Enumerations.SignatureMethod_Algorithm Algorithm
      {
          get
          {
              return m_Algorithm;
          }
          // Any enum value is stored without a restriction check, unlike the element setters.
          set
          {
              m_Algorithm = value;
          }
      }

      public override string Namespace
      {
        get
        {
          return "http://www.w3.org/2000/09/xmldsig#";
        }
      }

      public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
      {
        return this;
      }


  }

  /// <summary>
  /// Describes what is signed: a canonicalization method, a signature method and one Reference, in
  /// that order.
  /// </summary>
  [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute((LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType) 0, (LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType) 0, "SignedInfo", "http://www.w3.org/2000/09/xmldsig#", true, false, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType) 0, null, false)]
  public class SignedInfo : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
  {
      protected CanonicalizationMethod m_CanonicalizationMethod;
      protected SignatureMethod m_SignatureMethod;
      protected Reference m_Reference;

      public SignedInfo() 
      {
        _elementName = "SignedInfo";
        Init();
      }

      public SignedInfo(string elementName) 
      {
        _elementName = elementName;
        Init();
      }

      protected override void Init()
      {
        DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
                
        m_CanonicalizationMethod = new CanonicalizationMethod("CanonicalizationMethod");
        m_SignatureMethod = new SignatureMethod("SignatureMethod");
        m_Reference = new Reference("Reference");
      }

      /// <summary>
      /// Each of the three children is cloned on its own with a separate null check, so the copy
      /// shares no child object with the original.
      /// </summary>
      public override object Clone()
      {
        SignedInfo retVal = new SignedInfo(_elementName);
        retVal.m_CanonicalizationMethod = null;
        if (m_CanonicalizationMethod != null)
          retVal.m_CanonicalizationMethod = (CanonicalizationMethod) m_CanonicalizationMethod.Clone();
        retVal.m_SignatureMethod = null;
        if (m_SignatureMethod != null)
          retVal.m_SignatureMethod = (SignatureMethod) m_SignatureMethod.Clone();
        retVal.m_Reference = null;
        if (m_Reference != null)
          retVal.m_Reference = (Reference) m_Reference.Clone();
        return retVal;
      }

      protected override string TargetNamespace 
      {
        get 
        {
          return "http://www.w3.org/2000/09/xmldsig#";
        }
      }

      [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMndAttribute("CanonicalizationMethod", "http://www.w3.org/2000/09/xmldsig#", (LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType) 0, typeof(CanonicalizationMethod), false)]
      public CanonicalizationMethod CanonicalizationMethod
      {
          get
          {
              return m_CanonicalizationMethod;
          }
          // Every child setter in this class follows one pattern: hand the value to
          // Throw_IfPropertyIsNull, then tag a non-null object with the property's element name
          // before storing it.
          set
          {
            Throw_IfPropertyIsNull(value, "CanonicalizationMethod");
            if (value != null)
              SetElementName((LiquidTechnologies.Runtime.Net20.XmlObjectBase) value, "CanonicalizationMethod");
            m_CanonicalizationMethod = value;
              
          }
      }

      [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMndAttribute("SignatureMethod", "http://www.w3.org/2000/09/xmldsig#", (LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType) 0, typeof(SignatureMethod), false)]
      public SignatureMethod SignatureMethod
      {
          get
          {
              return m_SignatureMethod;
          }
          set
          {
            Throw_IfPropertyIsNull(value, "SignatureMethod");
            if (value != null)
              SetElementName((LiquidTechnologies.Runtime.Net20.XmlObjectBase) value, "SignatureMethod");
            m_SignatureMethod = value;
              
          }
      }

      [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMndAttribute("Reference", "http://www.w3.org/2000/09/xmldsig#", (LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType) 0, typeof(Reference), true)]
      public Reference Reference
      {
          get
          {
              return m_Reference;
          }
          set
          {
            Throw_IfPropertyIsNull(value, "Reference");
            if (value != null)
              SetElementName((LiquidTechnologies.Runtime.Net20.XmlObjectBase) value, "Reference");
            m_Reference = value;
              
          }
      }

      public override string Namespace
      {
        get
        {
          return "http://www.w3.org/2000/09/xmldsig#";
        }
      }

      public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
      {
        return this;
      }


  }

  /// <summary>
  /// Wraps the Transform element. This class holds exactly one Transform field rather than a
  /// collection.
  /// </summary>
  [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute((LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType) 0, (LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType) 0, "Transforms", "http://www.w3.org/2000/09/xmldsig#", true, false, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType) 0, null, false)]
  public class Transforms : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
  {
      protected Transform m_Transform;

      public Transforms() 
      {
        _elementName = "Transforms";
        Init();
      }

      public Transforms(string elementName) 
      {
        _elementName = elementName;
        Init();
      }

      protected override void Init()
      {
        DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
                
        m_Transform = new Transform("Transform");
      }

      /// <summary>
      /// The copy gets its own Transform clone, or null when this object's Transform is null.
      /// </summary>
      public override object Clone()
      {
        Transforms retVal = new Transforms(_elementName);
        retVal.m_Transform = null;
        if (m_Transform != null)
          retVal.m_Transform = (Transform) m_Transform.Clone();
        return retVal;
      }

      protected override string TargetNamespace 
      {
        get 
        {
          return "http://www.w3.org/2000/09/xmldsig#";
        }
      }

      [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMndAttribute("Transform", "http://www.w3.org/2000/09/xmldsig#", (LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType) 0, typeof(Transform), false)]
      public Transform Transform
      {
          get
          {
              return m_Transform;
          }
          // As in the other setters, the child is tagged Transform before it is stored, whatever
          // name it was constructed with.
          set
          {
            Throw_IfPropertyIsNull(value, "Transform");
            if (value != null)
              SetElementName((LiquidTechnologies.Runtime.Net20.XmlObjectBase) value, "Transform");
            m_Transform = value;
              
          }
      }

      public override string Namespace
      {
        get
        {
          return "http://www.w3.org/2000/09/xmldsig#";
        }
      }

      public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
      {
        return this;
      }


  }



}
