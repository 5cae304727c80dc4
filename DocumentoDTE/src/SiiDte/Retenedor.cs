/*
 * Holds a Retenedor element: a mandatory IndAgente enum and three optional whole-number amounts
 * (MntBaseFaena, MntMargComer and PrcConsFinal). Init sets IndAgente to R, sets each amount to 0
 * and marks each amount absent. Each amount getter throws until a value is assigned or its IsValid
 * flag is turned on. Each amount setter calls CheckElementRestriction and then marks the amount
 * present. Clone copies all seven fields into a new instance with the same element name.
 */
namespace DocumentoDTE.SiiDte
{
   using System;
   using LiquidTechnologies.Runtime.Net20;
   using DocumentoDTE.EnvioDTE_v10Lib;

   [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.SEQUENCE, XmlObjectBase.XmlElementType.ELEMENT, "Retenedor", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.Unknown, null, false)]
   public class Retenedor : XmlCommonBase
   {
      /// <summary>
      /// Mandatory enum. It has no presence flag and gets no restriction check, so any enum value
      /// is stored as given.
      /// </summary>
      protected Enumerations.Retenedor_IndAgente m_IndAgente;
      protected bool m_IsValidMntBaseFaena;
      protected BigInteger m_MntBaseFaena;
      protected bool m_IsValidMntMargComer;
      protected BigInteger m_MntMargComer;
      protected bool m_IsValidPrcConsFinal;
      protected BigInteger m_PrcConsFinal;

      public Retenedor()
         : base()
      {
         _elementName = "Retenedor";
         this.Init();
      }

      public Retenedor(string elementName)
         : base()
      {
         _elementName = elementName;
         this.Init();
      }

      /// <summary>
      /// Starting state: IndAgente is R and every amount is 0 and absent, so reading any amount
      /// right after construction throws.
      /// </summary>
      protected override void Init()
      {
         Registration.iRegistrationIndicator = 0;
         m_IndAgente = Enumerations.Retenedor_IndAgente.R;
         m_MntBaseFaena = (BigInteger)0;
         m_IsValidMntBaseFaena = false;
         m_MntMargComer = (BigInteger)0;
         m_IsValidMntMargComer = false;
         m_PrcConsFinal = (BigInteger)0;
         m_IsValidPrcConsFinal = false;
      }

      public override System.Object Clone()
      {
         // The constructor runs Init on the copy before these assignments overwrite it.
         Retenedor ret = new Retenedor(this._elementName);
         ret.m_IndAgente = m_IndAgente;
         ret.m_MntBaseFaena = m_MntBaseFaena;
         ret.m_IsValidMntBaseFaena = m_IsValidMntBaseFaena;
         ret.m_MntMargComer = m_MntMargComer;
         ret.m_IsValidMntMargComer = m_IsValidMntMargComer;
         ret.m_PrcConsFinal = m_PrcConsFinal;
         ret.m_IsValidPrcConsFinal = m_IsValidPrcConsFinal;
         return ret;
      }


      protected override String TargetNamespace
      { get { return "http://www.sii.cl/SiiDte"; } }


      [ElementInfoSeqEnumMnd("IndAgente", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "Retenedor_IndAgenteFromString", "Retenedor_IndAgenteToString")]
      public Enumerations.Retenedor_IndAgente IndAgente
      {
         get { return m_IndAgente; }
         set
         {
            // No CheckElementRestriction call, unlike the amounts, which use indices 1 to 3. Index
            // 0 is this element's position.
            m_IndAgente = value;
         }
      }

      [ElementInfoSeqPrimOpt("MntBaseFaena", "http://www.sii.cl/SiiDte", "IsValidMntBaseFaena", null, (Conversions.ConversionType)26, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
      public BigInteger MntBaseFaena
      {
         // Throws LtInvalidStateException until MntBaseFaena is assigned or IsValidMntBaseFaena is
         // set to true.
         get
         {
            if (!m_IsValidMntBaseFaena) throw new LtInvalidStateException("The Property MntBaseFaena is not valid. Set MntBaseFaenaValid = true");
            return m_MntBaseFaena;
         }
         set
         {
            // The check comes first, so a failing value leaves both the flag and the stored amount
            // unchanged.
            this.CheckElementRestriction(1, value);
            m_IsValidMntBaseFaena = true;
            m_MntBaseFaena = value;
         }
      }

      public bool IsValidMntBaseFaena
      {
         get { return m_IsValidMntBaseFaena; }
         set
         {
            // Only a change of state has an effect. The amount is reset to 0 through the setter,
            // which runs the restriction check and raises the flag, and the flag is then set to
            // the requested value.
            if (value != m_IsValidMntBaseFaena)
            {
               MntBaseFaena = (BigInteger)0;
               m_IsValidMntBaseFaena = value;
            }
         }
      }

      [ElementInfoSeqPrimOpt("MntMargComer", "http://www.sii.cl/SiiDte", "IsValidMntMargComer", null, (Conversions.ConversionType)26, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
      public BigInteger MntMargComer
      {
         get
         {
            if (!m_IsValidMntMargComer) throw new LtInvalidStateException("The Property MntMargComer is not valid. Set MntMargComerValid = true");
            return m_MntMargComer;
         }
         set
         {
            // Index 2 matches this element's position after IndAgente and MntBaseFaena.
            this.CheckElementRestriction(2, value);
            m_IsValidMntMargComer = true;
            m_MntMargComer = value;
         }
      }

      public bool IsValidMntMargComer
      {
         get { return m_IsValidMntMargComer; }
         set
         {
            // A toggle always leaves the amount at 0, whichever way the flag moves.
            if (value != m_IsValidMntMargComer)
            {
               MntMargComer = (BigInteger)0;
               m_IsValidMntMargComer = value;
            }
         }
      }

      [ElementInfoSeqPrimOpt("PrcConsFinal", "http://www.sii.cl/SiiDte", "IsValidPrcConsFinal", null, (Conversions.ConversionType)26, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
      public BigInteger PrcConsFinal
      {
         get
         {
            if (!m_IsValidPrcConsFinal) throw new LtInvalidStateException("The Property PrcConsFinal is not valid. Set PrcConsFinalValid = true");
            return m_PrcConsFinal;
         }
         set
         {
            // Index 3, the last element. The check runs before the flag and value are stored.
            this.CheckElementRestriction(3, value);
            m_IsValidPrcConsFinal = true;
            m_PrcConsFinal = value;
         }
      }

      public bool IsValidPrcConsFinal
      {
         get { return m_IsValidPrcConsFinal; }
         set
         {
            // As with the other amounts, 0 is assigned through the setter before the flag takes
            // the requested value.
            if (value != m_IsValidPrcConsFinal)
            {
               PrcConsFinal = (BigInteger)0;
               m_IsValidPrcConsFinal = value;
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
