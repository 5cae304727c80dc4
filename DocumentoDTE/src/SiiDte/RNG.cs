/*
 * Holds the two mandatory whole numbers D and H of the RNG element. Init sets both to 0, and their
 * setters call CheckElementRestriction at indices 0 and 1 before storing. Clone copies both values
 * into a new instance with the same element name.
 */
namespace DocumentoDTE.SiiDte
{
   using System;
   using LiquidTechnologies.Runtime.Net20;
   using DocumentoDTE.EnvioDTE_v10Lib;

   public class RNG : XmlCommonBase
   {
      protected BigInteger m_D;
      protected BigInteger m_H;

      public RNG()
         : base()
      {
         _elementName = "RNG";
         this.Init();
      }

      public RNG(string elementName)
         : base()
      {
         _elementName = elementName;
         this.Init();
      }

      /// <summary>
      /// Only values assigned through D and H are checked. The 0 that Init gives both fields
      /// bypasses CheckElementRestriction.
      /// </summary>
      protected override void Init()
      {
         Registration.iRegistrationIndicator = 0;
         m_D = (BigInteger)0;
         m_H = (BigInteger)0;
      }

      public override System.Object Clone()
      {
         // The constructor runs Init first, and both values are then copied over.
         RNG ret = new RNG(this._elementName);
         ret.m_D = m_D;
         ret.m_H = m_H;
         return ret;
      }


      protected override String TargetNamespace
      { get { return "http://www.sii.cl/SiiDte"; } }


      [ElementInfoSeqPrimMnd("D", "http://www.sii.cl/SiiDte", null, (Conversions.ConversionType)26, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
      public BigInteger D
      {
         get { return m_D; }
         set
         {
            this.CheckElementRestriction(0, value);
            m_D = value;
         }
      }

      [ElementInfoSeqPrimMnd("H", "http://www.sii.cl/SiiDte", null, (Conversions.ConversionType)26, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
      public BigInteger H
      {
         get { return m_H; }
         set
         {
            // Index 1 follows D at 0, matching the order of the elements in this class.
            this.CheckElementRestriction(1, value);
            m_H = value;
         }
      }

      public override string Namespace
      {
         get { return "http://www.sii.cl/SiiDte"; }
      }

      public override XmlObjectBase GetBase()
      {
         return (XmlObjectBase)this;
      }
   }
}
