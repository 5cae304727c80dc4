/*
 * Holds one Referencia element with the same parts as ReferenciaA, plus two optional parts that
 * name another taxpayer: RUTOtr and IdAdicOtr, placed between FolioRef and FchRef. Both
 * constructors run Init, which blanks every value and clears every presence flag. Each optional
 * part is a value paired with an m_IsValid flag: its getter throws while the flag is false, its
 * setter raises the flag, and its IsValid setter resets the value whenever the state changes.
 * Constrained setters call CheckElementRestriction before the field is assigned. Clone produces an
 * independent copy and gives the date its own object.
 */
namespace DocumentoDTE.SiiDte
{
   using System;
   using LiquidTechnologies.Runtime.Net20;
   using DocumentoDTE.EnvioDTE_v10Lib;

   [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Referencia", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
   public class ReferenciaB : XmlCommonBase
   {
      protected BigInteger m_NroLinRef;
      protected string m_TpoDocRef;
      protected Enumerations.ReferenciaB_IndGlobal m_IndGlobal;
      protected bool m_IsValidIndGlobal;
      protected string m_FolioRef;
      /// <summary>
      /// Presence flag for RUTOtr. It gates the getter and is copied by Clone together with the
      /// value.
      /// </summary>
      protected bool m_IsValidRUTOtr;
      protected string m_RUTOtr;
      /// <summary>
      /// Presence flag for IdAdicOtr, which works the same way as the RUTOtr flag.
      /// </summary>
      protected bool m_IsValidIdAdicOtr;
      protected string m_IdAdicOtr;
      /// <summary>
      /// Init creates this as a date-only XmlDateTime that lives as long as the instance. The
      /// setter fills this object rather than swapping it.
      /// </summary>
      protected XmlDateTime m_FchRef;
      protected Enumerations.ReferenciaB_CodRef m_CodRef;
      protected bool m_IsValidCodRef;
      protected bool m_IsValidRazonRef;
      protected string m_RazonRef;

      public ReferenciaB()
         : base()
      {
         _elementName = "Referencia";
         this.Init();
      }

      public ReferenciaB(string elementName)
         : base()
      {
         _elementName = elementName;
         this.Init();
      }

      /// <summary>
      /// Puts the instance back into the empty state. Every optional flag is false and the two
      /// enums start at n1, so each optional getter throws until a value is assigned.
      /// </summary>
      protected override void Init()
      {
         Registration.iRegistrationIndicator = 0;
         m_NroLinRef = (BigInteger)0;
         m_TpoDocRef = "";
         m_IndGlobal = Enumerations.ReferenciaB_IndGlobal.n1;
         m_IsValidIndGlobal = false;
         m_FolioRef = "";
         m_RUTOtr = "";
         m_IsValidRUTOtr = false;
         m_IdAdicOtr = "";
         m_IsValidIdAdicOtr = false;
         m_FchRef = new XmlDateTime(XmlDateTime.DateType.Date);
         m_CodRef = Enumerations.ReferenciaB_CodRef.n1;
         m_IsValidCodRef = false;
         m_RazonRef = "";
         m_IsValidRazonRef = false;
      }

      public override System.Object Clone()
      {
         // The constructor runs Init on the copy before the fields below overwrite it.
         ReferenciaB ret = new ReferenciaB(this._elementName);
         ret.m_NroLinRef = m_NroLinRef;
         ret.m_TpoDocRef = m_TpoDocRef;
         ret.m_IndGlobal = m_IndGlobal;
         ret.m_IsValidIndGlobal = m_IsValidIndGlobal;
         ret.m_FolioRef = m_FolioRef;
         ret.m_RUTOtr = m_RUTOtr;
         ret.m_IsValidRUTOtr = m_IsValidRUTOtr;
         ret.m_IdAdicOtr = m_IdAdicOtr;
         ret.m_IsValidIdAdicOtr = m_IsValidIdAdicOtr;
         // The only field that is deep-copied. The FchRef setter changes m_FchRef in place, so
         // sharing the object would tie the copy to the source.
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
            // Restriction indices in this class are 0 NroLinRef, 1 TpoDocRef, 3 FolioRef, 4
            // RUTOtr, 5 IdAdicOtr, 6 FchRef and 8 RazonRef. The enum positions 2 and 7 get no
            // check. Adding an element means shifting these numbers.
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
            // Whitespace handling comes first, so the check and the stored field see the same
            // string.
            value = WhitespaceUtils.Preserve(value);
            this.CheckElementRestriction(1, value);
            m_TpoDocRef = value;
         }
      }

      [ElementInfoSeqEnumOpt("IndGlobal", "http://www.sii.cl/SiiDte", "IsValidIndGlobal", null, typeof(Enumerations), "ReferenciaB_IndGlobalFromString", "ReferenciaB_IndGlobalToString")]
      public Enumerations.ReferenciaB_IndGlobal IndGlobal
      {
         // Callers must check IsValidIndGlobal before reading, or this getter throws
         // LtInvalidStateException.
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
            // Acts only on a real change. It assigns n1 through the setter, which raises the flag,
            // and then stores the requested flag value, so the value is always n1 right after a
            // toggle.
            if (value != m_IsValidIndGlobal)
            {
               IndGlobal = Enumerations.ReferenciaB_IndGlobal.n1;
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

      /// <summary>
      /// The attribute carries the pattern "[0-9]+-([0-9]|K)": digits, a hyphen, then one digit or
      /// a capital K. For example, 123-4 and 123-K fit it, while 123-k and 1234 do not.
      /// </summary>
      [ElementInfoSeqPrimOpt("RUTOtr", "http://www.sii.cl/SiiDte", "IsValidRUTOtr", null, (Conversions.ConversionType)23, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
      public string RUTOtr
      {
         get
         {
            if (!m_IsValidRUTOtr) throw new LtInvalidStateException("The Property RUTOtr is not valid. Set RUTOtrValid = true");
            return m_RUTOtr;
         }
         set
         {
            // The check runs on the raw value, and whitespace handling runs only afterwards.
            this.CheckElementRestriction(4, value);
            value = WhitespaceUtils.Preserve(value);
            m_IsValidRUTOtr = true;
            m_RUTOtr = value;
         }
      }

      public bool IsValidRUTOtr
      {
         get { return m_IsValidRUTOtr; }
         set
         {
            // "" is written to the field, skipping the RUTOtr setter and its
            // CheckElementRestriction call, before the flag takes the requested value.
            if (value != m_IsValidRUTOtr)
            {
               m_RUTOtr = "";
               m_IsValidRUTOtr = value;
            }
         }
      }

      [ElementInfoSeqPrimOpt("IdAdicOtr", "http://www.sii.cl/SiiDte", "IsValidIdAdicOtr", null, (Conversions.ConversionType)23, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "1", "20", "", "", "", "", "-1")]
      public string IdAdicOtr
      {
         get
         {
            if (!m_IsValidIdAdicOtr) throw new LtInvalidStateException("The Property IdAdicOtr is not valid. Set IdAdicOtrValid = true");
            return m_IdAdicOtr;
         }
         set
         {
            // Checked at index 5, then stored, and the element is marked present.
            this.CheckElementRestriction(5, value);
            value = WhitespaceUtils.Preserve(value);
            m_IsValidIdAdicOtr = true;
            m_IdAdicOtr = value;
         }
      }

      public bool IsValidIdAdicOtr
      {
         get { return m_IsValidIdAdicOtr; }
         set
         {
            // Resetting to "" bypasses the IdAdicOtr setter and its restriction check, and
            // the flag is then set to the requested value.
            if (value != m_IsValidIdAdicOtr)
            {
               m_IdAdicOtr = "";
               m_IsValidIdAdicOtr = value;
            }
         }
      }

      [ElementInfoSeqPrimMnd("FchRef", "http://www.sii.cl/SiiDte", null, (Conversions.ConversionType)19, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1950-01-01", "2050-12-31", "", "", "-1")]
      public XmlDateTime FchRef
      {
         get { return m_FchRef; }
         set
         {
            this.CheckElementRestriction(6, value);
            // Copies the date into the existing object with that object's own type, so the stored
            // date keeps the type Init gave it.
            m_FchRef.SetDateTime(value, m_FchRef.Type);
         }
      }

      [ElementInfoSeqEnumOpt("CodRef", "http://www.sii.cl/SiiDte", "IsValidCodRef", null, typeof(Enumerations), "ReferenciaB_CodRefFromString", "ReferenciaB_CodRefToString")]
      public Enumerations.ReferenciaB_CodRef CodRef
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
            // Only a change of state has an effect. The value returns to n1 through the CodRef
            // setter, and the flag is then set to the requested value.
            if (value != m_IsValidCodRef)
            {
               CodRef = Enumerations.ReferenciaB_CodRef.n1;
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
            // Index 8 comes after the unchecked CodRef at 7. The restriction sees the value before
            // whitespace handling.
            this.CheckElementRestriction(8, value);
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
            // Assigning "" reuses the RazonRef setter, including its restriction check, before the
            // flag is stored.
            if (value != m_IsValidRazonRef)
            {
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
