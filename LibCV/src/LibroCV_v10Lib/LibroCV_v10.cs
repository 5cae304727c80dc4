/*
 * Sets up the XML runtime once and supplies the typed child-element list. Each generated class's
 * Init writes Registration.iRegistrationIndicator, and that first access runs the static
 * initializer, so RegisterLicense has run before any object is built. XmlObjectCollection hands
 * the element name, namespace and occurrence bounds to the runtime's templated collection.
 */
using System.Runtime.CompilerServices;
using LiquidTechnologies.Runtime.Net20;

namespace LibCV.LibroCV_v10Lib
{
   /// <summary>
   /// A class implementing the one-off run time licensing scheme
   /// </summary>
   [CompilerGenerated()]
   internal class Registration
   {
      /// <summary>
      /// Registers the license, sets the shared default serialization context to XSD, and maps the
      /// xs, ds, SiiDte and SiiLce prefixes to their namespace URIs. It returns 1 only so that it
      /// can serve as the initializer below.
      /// </summary>
      private static int RegisterLicense()
      {
         LiquidTechnologies.Runtime.Net20.XmlObjectBase.Register("Sample Licensee Ltd. (1 * Developer Bundle)", "LibroCV_v10.xsd", "LICENSE_KEY_PLACEHOLDER");
         LiquidTechnologies.Runtime.Net20.XmlSerializationContext.Default.SchemaType = LiquidTechnologies.Runtime.Net20.SchemaType.Xsd;
         LiquidTechnologies.Runtime.Net20.XmlSerializationContext.Default.NamespaceAliases["xs"] = "http://www.w3.org/2001/XMLSchema-instance";
         LiquidTechnologies.Runtime.Net20.XmlSerializationContext.Default.NamespaceAliases["ds"] = "http://www.w3.org/2000/09/xmldsig#";
         LiquidTechnologies.Runtime.Net20.XmlSerializationContext.Default.NamespaceAliases["SiiDte"] = "http://www.sii.cl/SiiDte";
         LiquidTechnologies.Runtime.Net20.XmlSerializationContext.Default.NamespaceAliases["SiiLce"] = "http://www.sii.cl/SiiLce";
         return 1;
      }

      /// <summary>
      /// Runs RegisterLicense once, on first access. Later writes of 0 only overwrite the value and
      /// do not register again.
      /// </summary>
      public static int iRegistrationIndicator = RegisterLicense();
   }

   /// <summary>
   ///   A class that collects child elements of one class type together
   /// </summary>
   ///<typeparam name="T"></typeparam>
   [CompilerGenerated()]
   public class XmlObjectCollection<T> : XmlTemplatedCollectionBase<T> where T : XmlObjectBase
   {
      /// <summary>
      /// The bounds go to the base collection; for example, Detalle passes 0 and 5 for IVANoRec.
      /// </summary>
      internal XmlObjectCollection(string elementName, string targetNamespace, int minOccurs, int maxOccurs, bool isNillable) : base(elementName, targetNamespace, minOccurs, maxOccurs)
      {
      }
   }
}
