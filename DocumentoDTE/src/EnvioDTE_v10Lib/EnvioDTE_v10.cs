using System.Runtime.CompilerServices;
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;
using static LiquidTechnologies.Runtime.Net20.WhitespaceUtils;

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
   public class XmlSimpleTypeCollection<T> : XmlTypeCollection<T>
   {
      internal XmlSimpleTypeCollection(string elementName, string targetNamespace, ConversionType dataType, int minOccurs, int maxOccurs, string formatOverride, WhitespaceRule wsRule, PrimitiveRestrictions primValues) : base(elementName, targetNamespace, dataType, minOccurs, maxOccurs, formatOverride, wsRule, primValues)
      {
      }
   }

   /// <summary>
   ///   A class that collects child elements of one class type together
   /// </summary>
   ///<typeparam name="T"></typeparam>
   [CompilerGenerated()]
   [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.MSInternal", "CA903:InternalNamespaceShouldNotContainPublicTypes")]
   public class XmlObjectCollection<T> : XmlTemplatedCollectionBase<T> where T : XmlObjectBase
   {
      internal XmlObjectCollection(string elementName, string targetNamespace, int minOccurs, int maxOccurs, bool isNillable) : base(elementName, targetNamespace, minOccurs, maxOccurs)
      {
      }
   }

   /// <summary>
   ///   A class that collects enumerated values together, converting them with the named methods of the Enumerations class
   /// </summary>
   ///<typeparam name="T"></typeparam>
   [CompilerGenerated()]
   [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.MSInternal", "CA903:InternalNamespaceShouldNotContainPublicTypes")]
   public class XmlEnumTypeCollection<T> : XmlTemplatedCollectionBase<T>
   {
      internal XmlEnumTypeCollection(string elementName, string targetNamespace, int minOccurs, int maxOccurs, System.Type enumerations, string fromStringMethod, string toStringMethod) : base(elementName, targetNamespace, minOccurs, maxOccurs, enumerations, fromStringMethod, toStringMethod)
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
