using System;
using System.Collections.Generic;
using System.Xml;
using System.IO;
using LiquidTechnologies;
using LiquidTechnologies.Runtime.Net20;
using LibCV.ds;
using LibCV.SiiDte;

namespace LibCV.LibroCV_v10Lib
{
   public static class ClassFactory
   {
      private static System.Collections.Generic.Dictionary<string, System.Collections.Generic.Dictionary<string, System.Type>> _nsMap;

      static ClassFactory()
      {
         _nsMap = new System.Collections.Generic.Dictionary<string, System.Collections.Generic.Dictionary<string, System.Type>>();
         System.Collections.Generic.Dictionary<string, System.Type> types = null;

         // Namespace http://www.w3.org/2000/09/xmldsig#
         types = new System.Collections.Generic.Dictionary<string, System.Type>();
         types.Add("CanonicalizationMethod", typeof(LibCV.ds.CanonicalizationMethod));
         types.Add("DigestMethod", typeof(LibCV.ds.DigestMethod));
         types.Add("DSAKeyValue", typeof(LibCV.ds.DSAKeyValue));
         types.Add("KeyInfo", typeof(LibCV.ds.KeyInfo));
         types.Add("KeyValue", typeof(LibCV.ds.KeyValue));
         types.Add("Reference", typeof(LibCV.ds.Reference));
         types.Add("RSAKeyValue", typeof(LibCV.ds.RSAKeyValue));
         types.Add("Signature", typeof(LibCV.ds.Signature));
         types.Add("SignatureMethod", typeof(LibCV.ds.SignatureMethod));
         types.Add("SignedInfo", typeof(LibCV.ds.SignedInfo));
         types.Add("Transform", typeof(LibCV.ds.Transform));
         types.Add("Transforms", typeof(LibCV.ds.Transforms));
         types.Add("X509Data", typeof(LibCV.ds.X509Data));
         _nsMap.Add("http://www.w3.org/2000/09/xmldsig#", types);

         // Namespace http://www.sii.cl/SiiDte
         types = new System.Collections.Generic.Dictionary<string, System.Type>();
         types.Add("Caratula", typeof(LibCV.SiiDte.Caratula));
         types.Add("Detalle", typeof(LibCV.SiiDte.Detalle));
         types.Add("EnvioLibro", typeof(LibCV.SiiDte.EnvioLibro));
         types.Add("EnvioLibro_Choice", typeof(LibCV.SiiDte.EnvioLibro_Choice));
         types.Add("Extranjero", typeof(LibCV.SiiDte.Extranjero));
         types.Add("IVANoRec", typeof(LibCV.SiiDte.IVANoRec));
         types.Add("LibroCompraVenta", typeof(LibCV.SiiDte.LibroCompraVenta));
         types.Add("Liquidaciones", typeof(LibCV.SiiDte.Liquidaciones));
         types.Add("OtrosImp", typeof(LibCV.SiiDte.OtrosImp));
         types.Add("ResumenPeriodo", typeof(LibCV.SiiDte.ResumenPeriodo));
         types.Add("ResumenSegmento", typeof(LibCV.SiiDte.ResumenSegmento));
         types.Add("TotalesPeriodo", typeof(LibCV.SiiDte.TotalesPeriodo));
         types.Add("TotalesSegmento", typeof(LibCV.SiiDte.TotalesSegmento));
         types.Add("TotIVANoRec", typeof(LibCV.SiiDte.TotIVANoRec));
         types.Add("TotLiquidaciones", typeof(LibCV.SiiDte.TotLiquidaciones));
         types.Add("TotOtrosImp", typeof(LibCV.SiiDte.TotOtrosImp));
         _nsMap.Add("http://www.sii.cl/SiiDte", types);

         // Namespace http://www.sii.cl/SiiLce
         types = new System.Collections.Generic.Dictionary<string, System.Type>();
         types.Add("DocumentoCal", typeof(LibCV.SiiLce.DocumentoCal));
         types.Add("DocumentoCoCertif", typeof(LibCV.SiiLce.DocumentoCoCertif));
         types.Add("LceCal", typeof(LibCV.SiiLce.LceCal));
         types.Add("LceCoCertif", typeof(LibCV.SiiLce.LceCoCertif));
         _nsMap.Add("http://www.sii.cl/SiiLce", types);
      }
       
       /// <summary>
       /// Loads an XML document from a string
       /// </summary>
       /// <param name="xmlIn">An XML input string.</param>
       public static XmlObjectBase FromXml(string xmlIn)
       {   
         return ClassFactory.FromXml(xmlIn, XmlSerializationContext.Default);
       }
       
       /// <summary>
       /// Loads an XML document from a string
       /// </summary>
       /// <param name="xmlIn">An XML input string.</param>       
       /// <param name="context">The XML serialization context object.</param>
       public static XmlObjectBase FromXml(string xmlIn, XmlSerializationContext context)
       {   
         XmlDocument xmlDoc = XmlObjectBase.LoadXmlDocument(xmlIn, context);         
         return ClassFactory.FromXmlElement(xmlDoc.DocumentElement, context);    
       } 
       
       /// <summary>
       /// Loads an XML document from the given file.
       /// </summary>
       /// <param name="FileName">The filename which contains an XML document</param>
       public static XmlObjectBase FromXmlFile(string FileName)
       {              
         return ClassFactory.FromXmlFile(FileName, XmlSerializationContext.Default);
       } 
       
       /// <summary>
       /// Loads an XML document from the given file.
       /// </summary>
       /// <param name="FileName">The filename which contains an XML document</param>       
       /// <param name="context">The serialization context object.</param>
       public static XmlObjectBase FromXmlFile(string FileName, XmlSerializationContext context)
       {              
         using (Stream s = new FileStream(FileName, FileMode.Open, FileAccess.Read, FileShare.Read)) 
         { 
           return ClassFactory.FromXmlStream(s, context);
         }         
       }
              
       /// <summary>
       /// Loads an XML document from the given stream.
       /// </summary>
       /// <param name="stream">The stream that contains the XML document to load.</param>
       public static XmlObjectBase FromXmlStream(Stream stream)
       {         
         return ClassFactory.FromXmlStream(stream, XmlSerializationContext.Default);
       }

       /// <summary>
       /// Loads an XML document from the given stream.
       /// </summary>
       /// <param name="stream">The stream that contains the XML document to load.</param> 
       /// <param name="context">The xml serialization context object.</param>
       public static XmlObjectBase FromXmlStream(Stream stream, XmlSerializationContext context)
       {         
         XmlDocument xmlDoc = XmlObjectBase.LoadXmlDocument(stream, context);         
         return ClassFactory.FromXmlElement(xmlDoc.DocumentElement, context);      
       }
       
       /// <summary>
       /// Creates an XmlObjectBase from an XmlElement.
       /// </summary>
       /// <param name="xmlParent">The XmlElement to return the XmlObjectBase from.</param>   
       public static XmlObjectBase FromXmlElement(System.Xml.XmlElement xmlParent)
       {
         return LibCV.LibroCV_v10Lib.ClassFactory.FromXmlElement(xmlParent, XmlSerializationContext.Default);
       }
       
       /// <summary>
       /// Creates an XmlObjectBase from an XmlElement.
       /// </summary>
       /// <param name="xmlParent">The XmlElement to return the XmlObjectBase from.</param>
       /// <param name="context">The serialization context</param>   
       public static XmlObjectBase FromXmlElement(System.Xml.XmlElement xmlParent, XmlSerializationContext context)
       {
         XmlObjectBase newItem = null;
         string localEl;
         string namespaceOfEl;
         
         if (ClassFactoryHelper.GetElementType(xmlParent) == "")
         {
            localEl = xmlParent.LocalName;
            namespaceOfEl = xmlParent.NamespaceURI;
         }
         else
         {      
            localEl = ClassFactoryHelper.GetElementType(xmlParent);
            namespaceOfEl = ClassFactoryHelper.GetElementTypeNamespaceUri(xmlParent);
         }
        
      
         //Determines which class to make, and creates it         
         newItem = ClassFactoryHelper.CreateObject(_nsMap, localEl, namespaceOfEl, context);         
         if (newItem == null)
         {                      
            throw new LtException(string.Format("Failed load the element {0}:{1}. No appropriate class exists to load the data into. Ensure that the XML document complies with the schema.", localEl, namespaceOfEl));
         }             
            
         //Call FromXmlElement override
         newItem.FromXmlElement(xmlParent, context);            

         return newItem;
      }
   }
}
