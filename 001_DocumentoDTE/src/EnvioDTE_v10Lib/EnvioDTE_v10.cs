using System.Runtime.CompilerServices;
using LiquidTechnologies.Runtime.Net20;
using LiquidTechnologies.Runtime.Net20.Conversions;
using LiquidTechnologies.Runtime.Net20.Visitors;
using LiquidTechnologies.Runtime.Net20.WhitespaceUtils;
using LiquidTechnologies.Runtime.Net20.Validation;

namespace DocumentoDTE.EnvioDTE_v10Lib
{
   /// <summary>
   /// A class implementing the one-off run time licensing scheme - see www.liquid-technologies.com for details
   /// </summary>
   [CompilerGenerated()]
   [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.MSInternal", "CA903:InternalNamespaceShouldNotContainPublicTypes")]
   internal class Registration
   {
      private static int RegisterLicense()
      {
         LiquidTechnologies.Runtime.Net20.XmlObjectBase.Register("Sample Licensee Ltd. (1 * Developer Bundle)", "EnvioDTE_v10.xsd", "LICENSE_KEY_PLACEHOLDER");
         LiquidTechnologies.Runtime.Net20.XmlSerializationContext.Default.SchemaType = LiquidTechnologies.Runtime.Net20.SchemaType.Xsd;
         LiquidTechnologies.Runtime.Net20.XmlSerializationContext.Default.NamespaceAliases["xs"] = "http://www.w3.org/2001/XMLSchema-instance";
         LiquidTechnologies.Runtime.Net20.XmlSerializationContext.Default.NamespaceAliases["ds"] = "http://www.w3.org/2000/09/xmldsig#";
         LiquidTechnologies.Runtime.Net20.XmlSerializationContext.Default.NamespaceAliases["SiiDte"] = "http://www.sii.cl/SiiDte";
         return 1;
      }

      public static int iRegistrationIndicator = RegisterLicense();
   }

   /// <summary>
   ///   A class that collects simple types (i.e. ones that cannot contain elements or attributes) together to allow checks for recursive collapsed types
   /// </summary>
   ///<typeparam name="T"></typeparam>
   [CompilerGenerated()]
   [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.MSInternal", "CA903:InternalNamespaceShouldNotContainPublicTypes")]
   [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Maintainability", "CA1506:AvoidExcessiveClassCoupling")]
   public class XmlSimpleTypeCollection<T> : XmlTypeCollection<T> where T : XmlGeneratedClass
   {
      internal XmlSimpleTypeCollection(string elementName, string targetNamespace, ConversionType dataType, int minOccurs, int maxOccurs, string formatOverride, WhitespaceRule wsRule, PrimitiveRestrictions primValues) : base(elementName, targetNamespace, dataType, minOccurs, maxOccurs, formatOverride, wsRule, primValues)
      {
      }
   }

   /// <summary>
   ///   Base class for any generated classes or classes that your code needs to inherit from that process XML content. Provides any XML serialization context.
   /// </summary>
   [CompilerGenerated()]
   [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.MSInternal", "CA903:InternalNamespaceShouldNotContainPublicTypes")]
   public abstract class XmlCommonBase : XmlGeneratedClass
   {
      /// <summary>
      ///   Constructor
      /// </summary>
      protected XmlCommonBase()
      {
      }
   }
}
