/*
 * Holds one Referencia element of the SiiDte schema: a line number, a document type, a folio and a
 * date, plus three optional parts (IndGlobal, CodRef and RazonRef). Both constructors run Init,
 * which sets every field to its default and marks each optional part absent. Setters of
 * constrained values call CheckElementRestriction before storing, so any failure there happens
 * before the field changes. Each optional part pairs a value with an m_IsValid flag: the getter
 * checks the flag and the setter raises it. Clone copies every field into a new instance that has
 * the same element name.
 */
namespace DocumentoDTE.SiiDte
{
   using System;
   using LiquidTechnologies.Runtime.Net20;
   using DocumentoDTE.EnvioDTE_v10Lib;

   [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Referencia", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
   public class ReferenciaA : XmlCommonBase
   {
      /// <summary>
      /// Mandatory line number. Init leaves it at 0, and only values assigned through NroLinRef
      /// reach CheckElementRestriction.
      /// </summary>
      protected BigInteger m_NroLinRef;
      protected string m_TpoDocRef;
      /// <summary>
      /// Value of the optional IndGlobal element. It can only be read while m_IsValidIndGlobal is
      /// true.
      /// </summary>
      protected Enumerations.ReferenciaA_IndGlobal m_IndGlobal;
      protected bool m_IsValidIndGlobal;
      protected string m_FolioRef;
      /// <summary>
      /// Init creates this as a date-only XmlDateTime. The FchRef setter writes into this object
      /// instead of replacing it.
      /// </summary>
      protected XmlDateTime m_FchRef;
      protected Enumerations.ReferenciaA_CodRef m_CodRef;
      protected bool m_IsValidCodRef;
      protected bool m_IsValidRazonRef;
      protected string m_RazonRef;

      public ReferenciaA()
         : base()
      {
         // Default tag name. The other constructor lets a parent element use a different name.
         _elementName = "Referencia";
         this.Init();
      }

      public ReferenciaA(string elementName)
         : base()
      {
         _elementName = elementName;
         this.Init();
      }

      /// <summary>
      /// Resets to an empty reference: mandatory strings become "", numbers become 0, and enums
      /// become n1 with their flags false. Reading any optional property right after construction
      /// therefore throws.
      /// </summary>
      protected override void Init()
      {
         Registration.iRegistrationIndicator = 0;
         m_NroLinRef = (BigInteger)0;
         m_TpoDocRef = "";
         m_IndGlobal = Enumerations.ReferenciaA_IndGlobal.n1;
         m_IsValidIndGlobal = false;
         m_FolioRef = "";
         m_FchRef = new XmlDateTime(XmlDateTime.DateType.Date);
         m_CodRef = Enumerations.ReferenciaA_CodRef.n1;
         m_IsValidCodRef = false;
         m_RazonRef = "";
         m_IsValidRazonRef = false;
      }

      public override System.Object Clone()
      {
         // Building the copy through the constructor runs Init first, and the fields are then
         // overwritten one by one.
         ReferenciaA ret = new ReferenciaA(this._elementName);
         ret.m_NroLinRef = m_NroLinRef;
         ret.m_TpoDocRef = m_TpoDocRef;
         ret.m_IndGlobal = m_IndGlobal;
         ret.m_IsValidIndGlobal = m_IsValidIndGlobal;
         ret.m_FolioRef = m_FolioRef;
         // The date is cloned rather than shared, because the FchRef setter changes m_FchRef in
         // place and a shared object would change both copies.
         ret.m_FchRef = (XmlDateTime)m_FchRef.Clone();
         ret.m_CodRef = m_CodRef;
         ret.m_IsValidCodRef = m_IsValidCodRef;
         ret.m_RazonRef = m_RazonRef;
         ret.m_IsValidRazonRef = m_IsValidRazonRef;
         return ret;
      }


      protected override String TargetNamespace
      { get { return "http://www.sii.cl/SiiDte"; } }


      [ElementInfoSeqPrimMnd("NroLinRef", "http://www.sii.cl/SiiDte", null, (Conversions.ConversionType)26, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "99", "", "", "-1")]
      public BigInteger NroLinRef
      {
         get { return m_NroLinRef; }
         set
         {
            // The restriction index follows the element order in this class: 0 NroLinRef, 1
            // TpoDocRef, 3 FolioRef, 4 FchRef and 6 RazonRef. Positions 2 and 5 are the enum
            // elements, which get no check.
            this.CheckElementRestriction(0, value);
            m_NroLinRef = value;
         }
      }

      [ElementInfoSeqPrimMnd("TpoDocRef", "http://www.sii.cl/SiiDte", null, (Conversions.ConversionType)23, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "3", "", "", "", "", "-1")]
      public string TpoDocRef
      {
         get { return m_TpoDocRef; }
         set
         {
            // Whitespace handling runs before the check here, so the restriction sees the value as
            // it will be stored.
            value = WhitespaceUtils.Preserve(value);
            this.CheckElementRestriction(1, value);
            m_TpoDocRef = value;
         }
      }

      [ElementInfoSeqEnumOpt("IndGlobal", "http://www.sii.cl/SiiDte", "IsValidIndGlobal", null, typeof(Enumerations), "ReferenciaA_IndGlobalFromString", "ReferenciaA_IndGlobalToString")]
      public Enumerations.ReferenciaA_IndGlobal IndGlobal
      {
         // Throws while the element is absent, so callers must test IsValidIndGlobal first.
         // Assigning a value marks the element present.
         get
         {
            if (!m_IsValidIndGlobal) throw new LtInvalidStateException("The Property IndGlobal is not valid. Set IndGlobalValid = true");
            return m_IndGlobal;
         }
         set
         {
            m_IndGlobal = value;
            m_IsValidIndGlobal = true;
         }
      }

      public bool IsValidIndGlobal
      {
         get { return m_IsValidIndGlobal; }
         set
         {
            // Only a change of state has an effect. The value is reset to n1 through the IndGlobal
            // setter, which raises the flag, and then the flag is set to the requested value.
            // Turning the flag on therefore yields n1, and turning it off leaves n1 behind.
            if (value != m_IsValidIndGlobal)
            {
               IndGlobal = Enumerations.ReferenciaA_IndGlobal.n1;
               m_IsValidIndGlobal = value;
            }
         }
      }

      [ElementInfoSeqPrimMnd("FolioRef", "http://www.sii.cl/SiiDte", null, (Conversions.ConversionType)23, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "18", "", "", "", "", "-1")]
      public string FolioRef
      {
         get { return m_FolioRef; }
         set
         {
            value = WhitespaceUtils.Preserve(value);
            this.CheckElementRestriction(3, value);
            m_FolioRef = value;
         }
      }

      [ElementInfoSeqPrimMnd("FchRef", "http://www.sii.cl/SiiDte", null, (Conversions.ConversionType)19, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
      public XmlDateTime FchRef
      {
         get { return m_FchRef; }
         set
         {
            this.CheckElementRestriction(4, value);
            // Copies the new date into the existing object using that object's own type, so the
            // stored date keeps the type Init gave it.
            m_FchRef.SetDateTime(value, m_FchRef.Type);
         }
      }

      [ElementInfoSeqEnumOpt("CodRef", "http://www.sii.cl/SiiDte", "IsValidCodRef", null, typeof(Enumerations), "ReferenciaA_CodRefFromString", "ReferenciaA_CodRefToString")]
      public Enumerations.ReferenciaA_CodRef CodRef
      {
         get
         {
            if (!m_IsValidCodRef) throw new LtInvalidStateException("The Property CodRef is not valid. Set CodRefValid = true");
            return m_CodRef;
         }
         set
         {
            m_CodRef = value;
            m_IsValidCodRef = true;
         }
      }

      public bool IsValidCodRef
      {
         get { return m_IsValidCodRef; }
         set
         {
            if (value != m_IsValidCodRef)
            {
               CodRef = Enumerations.ReferenciaA_CodRef.n1;
               m_IsValidCodRef = value;
            }
         }
      }

      
      [ElementInfoSeqPrimOpt("RazonRef", "http://www.sii.cl/SiiDte", "IsValidRazonRef", null, (Conversions.ConversionType)23, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "90", "", "", "", "", "-1")]
      public string RazonRef
      {
         get
         {
            if (!m_IsValidRazonRef) throw new LtInvalidStateException("The Property RazonRef is not valid. Set RazonRefValid = true");
            return m_RazonRef;
         }
         set
         {
            // Unlike TpoDocRef and FolioRef, the restriction here runs on the value before
            // whitespace handling.
            this.CheckElementRestriction(6, value);
            value = WhitespaceUtils.Preserve(value);
            m_IsValidRazonRef = true;
            m_RazonRef = value;
         }
      }

      public bool IsValidRazonRef
      {
         get { return m_IsValidRazonRef; }
         set
         {
            if (value != m_IsValidRazonRef)
            {
               // Assigning "" goes through the RazonRef setter, so it passes
               // CheckElementRestriction and raises the flag before the flag is overwritten with
               // the requested value.
               RazonRef = "";
               m_IsValidRazonRef = value;
            }
         }
      }

      public override string Namespace
      {
         get { return "http://www.sii.cl/SiiDte"; }
      }

      /// <summary>
      /// Returns this same instance, typed as XmlObjectBase.
      /// </summary>
      public override XmlObjectBase GetBase()
      {
         return (XmlObjectBase)this;
      }
   }
}
