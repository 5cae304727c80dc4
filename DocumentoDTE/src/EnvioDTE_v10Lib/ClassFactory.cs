using System;
using System.Collections.Generic;
using System.IO;
using System.Xml;
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.EnvioDTE_v10Lib
{
  public static class ClassFactory
  {
    private static Dictionary<string, Dictionary<string, Type>> _nsMap;

    static ClassFactory()
    {
      _nsMap = new Dictionary<string, Dictionary<string, Type>>();

      Dictionary<string, Type> classListhttp___www_sii_cl_SiiDte;
      classListhttp___www_sii_cl_SiiDte = new Dictionary<string, Type>();

      classListhttp___www_sii_cl_SiiDte.Add("Aduana", typeof(DocumentoDTE.SiiDte.Aduana));
      classListhttp___www_sii_cl_SiiDte.Add("CAF", typeof(DocumentoDTE.SiiDte.CAF));
      classListhttp___www_sii_cl_SiiDte.Add("campoFecha", typeof(DocumentoDTE.SiiDte.CampoFecha));
      classListhttp___www_sii_cl_SiiDte.Add("campoNumero", typeof(DocumentoDTE.SiiDte.CampoNumero));
      classListhttp___www_sii_cl_SiiDte.Add("campoString", typeof(DocumentoDTE.SiiDte.CampoString));
      classListhttp___www_sii_cl_SiiDte.Add("Caratula", typeof(DocumentoDTE.SiiDte.Caratula));
      classListhttp___www_sii_cl_SiiDte.Add("CdgItem", typeof(DocumentoDTE.SiiDte.CdgItem));
      classListhttp___www_sii_cl_SiiDte.Add("Chofer", typeof(DocumentoDTE.SiiDte.Chofer));
      classListhttp___www_sii_cl_SiiDte.Add("Comisiones", typeof(DocumentoDTE.SiiDte.Comisiones));
      classListhttp___www_sii_cl_SiiDte.Add("DA", typeof(DocumentoDTE.SiiDte.DA));
      classListhttp___www_sii_cl_SiiDte.Add("DA_Choice", typeof(DocumentoDTE.SiiDte.DA_Choice));
      classListhttp___www_sii_cl_SiiDte.Add("DA0_Choice", typeof(DocumentoDTE.SiiDte.DA0_Choice));
      classListhttp___www_sii_cl_SiiDte.Add("DA1_Choice", typeof(DocumentoDTE.SiiDte.DA1_Choice));
      classListhttp___www_sii_cl_SiiDte.Add("DD", typeof(DocumentoDTE.SiiDte.DD));
      classListhttp___www_sii_cl_SiiDte.Add("Detalle", typeof(DocumentoDTE.SiiDte.Detalle));
      classListhttp___www_sii_cl_SiiDte.Add("DocPersonalizado", typeof(DocumentoDTE.SiiDte.DocPersonalizado));
      classListhttp___www_sii_cl_SiiDte.Add("Documento", typeof(DocumentoDTE.SiiDte.Documento));
      classListhttp___www_sii_cl_SiiDte.Add("DSAPK", typeof(DocumentoDTE.SiiDte.DSAPK));
      classListhttp___www_sii_cl_SiiDte.Add("DscRcgGlobal", typeof(DocumentoDTE.SiiDte.DscRcgGlobal));
      classListhttp___www_sii_cl_SiiDte.Add("DTE", typeof(DocumentoDTE.SiiDte.DTE));
      classListhttp___www_sii_cl_SiiDte.Add("DTE_Choice", typeof(DocumentoDTE.SiiDte.DTE_Choice));
      classListhttp___www_sii_cl_SiiDte.Add("DTEDefType", typeof(DocumentoDTE.SiiDte.DTEDefType));
      classListhttp___www_sii_cl_SiiDte.Add("Emisor", typeof(DocumentoDTE.SiiDte.Emisor));
      classListhttp___www_sii_cl_SiiDte.Add("Encabezado", typeof(DocumentoDTE.SiiDte.Encabezado));
      classListhttp___www_sii_cl_SiiDte.Add("EnvioDTE", typeof(DocumentoDTE.SiiDte.EnvioDTE));
      classListhttp___www_sii_cl_SiiDte.Add("Exportaciones", typeof(DocumentoDTE.SiiDte.Exportaciones));
      classListhttp___www_sii_cl_SiiDte.Add("Extranjero", typeof(DocumentoDTE.SiiDte.Extranjero));
      classListhttp___www_sii_cl_SiiDte.Add("FRMA", typeof(DocumentoDTE.SiiDte.FRMA));
      classListhttp___www_sii_cl_SiiDte.Add("FRMT", typeof(DocumentoDTE.SiiDte.FRMT));
      classListhttp___www_sii_cl_SiiDte.Add("GuiaExport", typeof(DocumentoDTE.SiiDte.GuiaExport));
      classListhttp___www_sii_cl_SiiDte.Add("IdDoc", typeof(DocumentoDTE.SiiDte.IdDoc));
      classListhttp___www_sii_cl_SiiDte.Add("Impresion", typeof(DocumentoDTE.SiiDte.Impresion));
      classListhttp___www_sii_cl_SiiDte.Add("ImpresionDetalle", typeof(DocumentoDTE.SiiDte.ImpresionDetalle));
      classListhttp___www_sii_cl_SiiDte.Add("ImpRetOtrMnda", typeof(DocumentoDTE.SiiDte.ImpRetOtrMnda));
      classListhttp___www_sii_cl_SiiDte.Add("ImptoReten", typeof(DocumentoDTE.SiiDte.ImptoReten));
      classListhttp___www_sii_cl_SiiDte.Add("Liquidacion", typeof(DocumentoDTE.SiiDte.Liquidacion));
      classListhttp___www_sii_cl_SiiDte.Add("MntPagos", typeof(DocumentoDTE.SiiDte.MntPagos));
      classListhttp___www_sii_cl_SiiDte.Add("OtraMoneda", typeof(DocumentoDTE.SiiDte.OtraMoneda));
      classListhttp___www_sii_cl_SiiDte.Add("OtrMnda", typeof(DocumentoDTE.SiiDte.OtrMnda));
      classListhttp___www_sii_cl_SiiDte.Add("Personalizados", typeof(DocumentoDTE.SiiDte.Personalizados));
      classListhttp___www_sii_cl_SiiDte.Add("Receptor", typeof(DocumentoDTE.SiiDte.Receptor));
      classListhttp___www_sii_cl_SiiDte.Add("Referencia", typeof(DocumentoDTE.SiiDte.Referencia));
      classListhttp___www_sii_cl_SiiDte.Add("Retenedor", typeof(DocumentoDTE.SiiDte.Retenedor));
      classListhttp___www_sii_cl_SiiDte.Add("RNG", typeof(DocumentoDTE.SiiDte.RNG));
      classListhttp___www_sii_cl_SiiDte.Add("RSAPK", typeof(DocumentoDTE.SiiDte.RSAPK));
      classListhttp___www_sii_cl_SiiDte.Add("SetDTE", typeof(DocumentoDTE.SiiDte.SetDTE));
      classListhttp___www_sii_cl_SiiDte.Add("SetDTE_Choice", typeof(DocumentoDTE.SiiDte.SetDTE_Choice));
      classListhttp___www_sii_cl_SiiDte.Add("Subcantidad", typeof(DocumentoDTE.SiiDte.Subcantidad));
      classListhttp___www_sii_cl_SiiDte.Add("SubDscto", typeof(DocumentoDTE.SiiDte.SubDscto));
      classListhttp___www_sii_cl_SiiDte.Add("SubRecargo", typeof(DocumentoDTE.SiiDte.SubRecargo));
      classListhttp___www_sii_cl_SiiDte.Add("SubTotDTE", typeof(DocumentoDTE.SiiDte.SubTotDTE));
      classListhttp___www_sii_cl_SiiDte.Add("SubTotInfo", typeof(DocumentoDTE.SiiDte.SubTotInfo));
      classListhttp___www_sii_cl_SiiDte.Add("TED", typeof(DocumentoDTE.SiiDte.TED));
      classListhttp___www_sii_cl_SiiDte.Add("TipoBultos", typeof(DocumentoDTE.SiiDte.TipoBultos));
      classListhttp___www_sii_cl_SiiDte.Add("Totales", typeof(DocumentoDTE.SiiDte.Totales));
      classListhttp___www_sii_cl_SiiDte.Add("Transporte", typeof(DocumentoDTE.SiiDte.Transporte));
      _nsMap.Add("http://www.sii.cl/SiiDte", classListhttp___www_sii_cl_SiiDte);

      Dictionary<string, Type> classListhttp___www_w3_org_2000_09_xmldsig_;
      classListhttp___www_w3_org_2000_09_xmldsig_ = new Dictionary<string, Type>();

      classListhttp___www_w3_org_2000_09_xmldsig_.Add("CanonicalizationMethod", typeof(DocumentoDTE.ds.CanonicalizationMethod));
      classListhttp___www_w3_org_2000_09_xmldsig_.Add("DigestMethod", typeof(DocumentoDTE.ds.DigestMethod));
      classListhttp___www_w3_org_2000_09_xmldsig_.Add("DSAKeyValue", typeof(DocumentoDTE.ds.DSAKeyValue));
      classListhttp___www_w3_org_2000_09_xmldsig_.Add("KeyInfo", typeof(DocumentoDTE.ds.KeyInfo));
      classListhttp___www_w3_org_2000_09_xmldsig_.Add("KeyValue", typeof(DocumentoDTE.ds.KeyValue));
      classListhttp___www_w3_org_2000_09_xmldsig_.Add("Reference", typeof(DocumentoDTE.ds.Reference));
      classListhttp___www_w3_org_2000_09_xmldsig_.Add("RSAKeyValue", typeof(DocumentoDTE.ds.RSAKeyValue));
      classListhttp___www_w3_org_2000_09_xmldsig_.Add("Signature", typeof(DocumentoDTE.ds.Signature));
      classListhttp___www_w3_org_2000_09_xmldsig_.Add("SignatureMethod", typeof(DocumentoDTE.ds.SignatureMethod));
      classListhttp___www_w3_org_2000_09_xmldsig_.Add("SignedInfo", typeof(DocumentoDTE.ds.SignedInfo));
      classListhttp___www_w3_org_2000_09_xmldsig_.Add("Transform", typeof(DocumentoDTE.ds.Transform));
      classListhttp___www_w3_org_2000_09_xmldsig_.Add("Transforms", typeof(DocumentoDTE.ds.Transforms));
      classListhttp___www_w3_org_2000_09_xmldsig_.Add("X509Data", typeof(DocumentoDTE.ds.X509Data));
      _nsMap.Add("http://www.w3.org/2000/09/xmldsig#", classListhttp___www_w3_org_2000_09_xmldsig_);
    }

    /// <summary>
    /// Loads an xml string and constructs the object graph it describes. The type of the root object in the object tree is returned.
    /// </summary>
    /// <param name="xmlIn">The xml string to load</param>
    /// <returns>An instance of an entity class from the namespace DocumentoDTE.EnvioDTE_v10Lib describing the data loaded from the xml document</returns>
    /// <exception cref="System.Xml.XmlException">If the xml cannot be loaded</exception>
    /// <exception cref="LiquidTechnologies.Runtime.Net20.LtException">If the xml does not conform to the schemas used to build this code</exception>
    /// <example>
    /// The following code shows an example of loading an example file, testdata/test-09.xml, into an object graph, using the ClassFactory.
    /// <code>
    /// using System;
    /// using System.IO;
    /// using System.Collections.Generic;
    /// using System.Windows.Forms;
    /// using OutputNamespace;
    ///
    /// namespace Example
    /// {
    ///   class Program
    ///   {
    ///     [System.STAThread]
    ///     static void Main(string[] args)
    ///     {
    ///       try
    ///       {
    ///         RootClass myDoc;
    ///         String inputXml = File.OpenText("testdata/test-09.xml").ReadToEnd();
    ///         myDoc = (RootClass)OutputNamespace.ClassFactory.FromXml(inputXml);
    ///       }
    ///       catch (Exception ex)
    ///       {
    ///         MessageBox.Show("Failed to load : " + ex.Message);                
    ///       }
    ///     }
    ///   }
    /// }
    /// </code>
    /// </example>
    public static LiquidTechnologies.Runtime.Net20.XmlObjectBase FromXml(string xmlIn)
    {
      return FromXml(xmlIn, XmlSerializationContext.Default);
    }

    /// <summary>
    /// Loads an xml string and constructs the object graph it describes. The type of the root object in the object tree is returned.
    /// </summary>
    /// <param name="xmlIn">The xml string to load</param>
    /// <param name="context">The XmlSerializationContext specifying the global options to use when loading the document</param>
    /// <returns>An instance of an entity class from the namespace DocumentoDTE.EnvioDTE_v10Lib describing the data loaded from the xml document</returns>
    /// <exception cref="System.Xml.XmlException">If the xml cannot be loaded</exception>
    /// <exception cref="LiquidTechnologies.Runtime.Net20.LtException">If the xml does not conform to the schemas used to build this code</exception>
    /// <example>
    /// The following code shows an example of loading an example file, testdata/test-09.xml, into an object graph, using the ClassFactory.
    /// <code>
    /// using System;
    /// using System.IO;
    /// using System.Collections.Generic;
    /// using System.Windows.Forms;
    /// using OutputNamespace;
    ///
    /// namespace Example
    /// {
    ///   class Program
    ///   {
    ///     [System.STAThread]
    ///     static void Main(string[] args)
    ///     {
    ///       try
    ///       {
    ///         RootClass myDoc;
    ///         String inputXml = File.OpenText("testdata/test-09.xml").ReadToEnd();
    ///         myDoc = (RootClass)OutputNamespace.ClassFactory.FromXml(inputXml, OutputNamespace.ClassFactory.DefaultContext);
    ///       }
    ///       catch (Exception ex)
    ///       {
    ///         MessageBox.Show("Failed to load : " + ex.Message);                
    ///       }
    ///     }
    ///   }
    /// }
    /// </code>
    /// </example>
    public static LiquidTechnologies.Runtime.Net20.XmlObjectBase FromXml(string xmlIn, LiquidTechnologies.Runtime.Net20.XmlSerializationContext context)
    {
      XmlDocument xmlDoc = LiquidTechnologies.Runtime.Net20.XmlObjectBase.LoadXmlDocument(xmlIn, context);
      return FromXmlElement(xmlDoc.DocumentElement, context);
    }

    /// <summary>
    /// Loads the contents of an xml file from disk and constructs the object graph it describes. The type of the root object in the object tree is returned.
    /// </summary>
    /// <param name="FileName">The xml file to load from disk</param>
    /// <returns>An instance of an entity class from the namespace DocumentoDTE.EnvioDTE_v10Lib describing the data loaded from the xml document</returns>
    /// <exception cref="System.Xml.XmlException">If the xml cannot be loaded</exception>
    /// <exception cref="LiquidTechnologies.Runtime.Net20.LtException">If the xml does not conform to the schemas used to build this code</exception>
    /// <example>
    /// The following code shows an example of loading an example file, testdata/test-09.xml, into an object graph, using the ClassFactory.
    /// <code>
    /// using System;
    /// using System.IO;
    /// using System.Collections.Generic;
    /// using System.Windows.Forms;
    /// using OutputNamespace;
    ///
    /// namespace Example
    /// {
    ///   class Program
    ///   {
    ///     [System.STAThread]
    ///     static void Main(string[] args)
    ///     {
    ///       try
    ///       {
    ///         RootClass myDoc;
    ///         myDoc = (RootClass)OutputNamespace.ClassFactory.FromXmlFile("testdata/test-09.xml");
    ///       }
    ///       catch (Exception ex)
    ///       {
    ///         MessageBox.Show("Failed to load : " + ex.Message);                
    ///       }
    ///     }
    ///   }
    /// }
    /// </code>
    /// </example>
    public static LiquidTechnologies.Runtime.Net20.XmlObjectBase FromXmlFile(string FileName)
    {
      return FromXmlFile(FileName, XmlSerializationContext.Default);
    }

    /// <summary>
    /// Loads the contents of an xml file from disk and constructs the object graph it describes. The type of the root object in the object tree is returned.
    /// </summary>
    /// <param name="FileName">The xml file to load from disk</param>
    /// <param name="context">The XmlSerializationContext specifying the global options to use when loading the document</param>
    /// <returns>An instance of an entity class from the namespace DocumentoDTE.EnvioDTE_v10Lib describing the data loaded from the xml document</returns>
    /// <exception cref="System.Xml.XmlException">If the xml cannot be loaded</exception>
    /// <exception cref="LiquidTechnologies.Runtime.Net20.LtException">If the xml does not conform to the schemas used to build this code</exception>
    /// <example>
    /// The following code shows an example of loading an example file, testdata/test-09.xml, into an object graph, using the ClassFactory.
    /// <code>
    /// using System;
    /// using System.IO;
    /// using System.Collections.Generic;
    /// using System.Windows.Forms;
    /// using OutputNamespace;
    ///
    /// namespace Example
    /// {
    ///   class Program
    ///   {
    ///     [System.STAThread]
    ///     static void Main(string[] args)
    ///     {
    ///       try
    ///       {
    ///         RootClass myDoc;
    ///         myDoc = (RootClass)OutputNamespace.ClassFactory.FromXmlFile("testdata/test-09.xml", OutputNamespace.ClassFactory.DefaultContext);
    ///       }
    ///       catch (Exception ex)
    ///       {
    ///         MessageBox.Show("Failed to load : " + ex.Message);                
    ///       }
    ///     }
    ///   }
    /// }
    /// </code>
    /// </example>
    public static LiquidTechnologies.Runtime.Net20.XmlObjectBase FromXmlFile(string FileName, LiquidTechnologies.Runtime.Net20.XmlSerializationContext context)
    {
      using (Stream streamIn = new FileStream(FileName, FileMode.Open, FileAccess.Read, FileShare.Read))
      {
        return FromXmlStream(streamIn, context);
      }
    }

    /// <summary>
    /// Loads an xml definition from a stream and constructs the object graph it describes. The type of the root object in the object tree is returned.
    /// </summary>
    /// <param name="stream">The stream from which to read the xml document</param>
    /// <returns>An instance of an entity class from the namespace DocumentoDTE.EnvioDTE_v10Lib describing the data loaded from the xml document</returns>
    /// <exception cref="System.Xml.XmlException">If the xml cannot be loaded</exception>
    /// <exception cref="LiquidTechnologies.Runtime.Net20.LtException">If the xml does not conform to the schemas used to build this code</exception>
    /// <example>
    /// The following code shows an example of loading an example file, testdata/test-09.xml, into an object graph, using the ClassFactory.
    /// <code>
    /// using System;
    /// using System.IO;
    /// using System.Collections.Generic;
    /// using System.Windows.Forms;
    /// using OutputNamespace;
    ///
    /// namespace Example
    /// {
    ///   class Program
    ///   {
    ///     [System.STAThread]
    ///     static void Main(string[] args)
    ///     {
    ///       try
    ///       {
    ///         RootClass myDoc;
    ///
    ///         // Load the xml data from disk into a Stream
    ///         using(Stream xmlStream = new FileStream("testdata/test-09.xml", FileMode.Open, FileAccess.Read, FileShare.Read))
    ///         {
    ///           // Then create the object graph
    ///           myDoc = (RootClass)OutputNamespace.ClassFactory.FromXmlStream(xmlStream);
    ///         }
    ///       }
    ///       catch (Exception ex)
    ///       {
    ///         MessageBox.Show("Failed to load : " + ex.Message);                
    ///       }
    ///     }
    ///   }
    /// }
    /// </code>
    /// </example>
    public static LiquidTechnologies.Runtime.Net20.XmlObjectBase FromXmlStream(Stream stream)
    {
      return FromXmlStream(stream, XmlSerializationContext.Default);
    }

    /// <summary>
    /// Loads an xml definition from a stream and constructs the object graph it describes. The type of the root object in the object tree is returned.
    /// </summary>
    /// <param name="stream">The stream from which to read the xml document</param>
    /// <param name="context">The XmlSerializationContext specifying the global options to use when loading the document</param>
    /// <returns>An instance of an entity class from the namespace DocumentoDTE.EnvioDTE_v10Lib describing the data loaded from the xml document</returns>
    /// <exception cref="System.Xml.XmlException">If the xml cannot be loaded</exception>
    /// <exception cref="LiquidTechnologies.Runtime.Net20.LtException">If the xml does not conform to the schemas used to build this code</exception>
    /// <example>
    /// The following code shows an example of loading an example file, testdata/test-09.xml, into an object graph, using the ClassFactory.
    /// <code>
    /// using System;
    /// using System.IO;
    /// using System.Collections.Generic;
    /// using System.Windows.Forms;
    /// using OutputNamespace;
    ///
    /// namespace Example
    /// {
    ///   class Program
    ///   {
    ///     [System.STAThread]
    ///     static void Main(string[] args)
    ///     {
    ///       try
    ///       {
    ///         RootClass myDoc;
    ///
    ///         // Load the xml data from disk into a Stream
    ///         using(Stream xmlStream = new FileStream("testdata/test-09.xml", FileMode.Open, FileAccess.Read, FileShare.Read))
    ///         {
    ///           // Then create the object graph
    ///           myDoc = (RootClass)OutputNamespace.ClassFactory.FromXmlStream(xmlStream, OutputNamespace.ClassFactory.DefaultContext);
    ///         }
    ///       }
    ///       catch (Exception ex)
    ///       {
    ///         MessageBox.Show("Failed to load : " + ex.Message);                
    ///       }
    ///     }
    ///   }
    /// }
    /// </code>
    /// </example>
    public static LiquidTechnologies.Runtime.Net20.XmlObjectBase FromXmlStream(Stream stream, LiquidTechnologies.Runtime.Net20.XmlSerializationContext context)
    {
      XmlDocument xmlDoc = LiquidTechnologies.Runtime.Net20.XmlObjectBase.LoadXmlDocument(stream, context);
      return FromXmlElement(xmlDoc.DocumentElement, context);
    }

    /// <summary>
    /// Loads an xml definition from an XmlElement and constructs the object (and sub-objects) it represents.
    /// </summary>
    /// <param name="xmlParent">The System.Xml.XmlElement to load</param>
    /// <returns>An instance of an entity class from the namespace DocumentoDTE.EnvioDTE_v10Lib describing the data loaded from the xml document</returns>
    /// <exception cref="System.Xml.XmlException">If the xml cannot be loaded</exception>
    /// <exception cref="LiquidTechnologies.Runtime.Net20.LtException">If the xml does not conform to the schemas used to build this code</exception>
    /// <example>
    /// The following code shows an example of loading an example file, testdata/test-09.xml, into an object graph, using the ClassFactory.
    /// <code>
    /// using System;
    /// using System.IO;
    /// using System.Collections.Generic;
    /// using System.Windows.Forms;
    /// using OutputNamespace;
    ///
    /// namespace Example
    /// {
    ///   class Program
    ///   {
    ///     [System.STAThread]
    ///     static void Main(string[] args)
    ///     {
    ///       try
    ///       {
    ///         RootClass myDoc;
    ///
    ///         // Assume the xml file has already been loaded into an XmlDocument
    ///         myDoc = (RootClass)OutputNamespace.ClassFactory.FromXmlElement(someXmlDocument.DocumentElement);
    ///       }
    ///       catch (Exception ex)
    ///       {
    ///         MessageBox.Show("Failed to load : " + ex.Message);                
    ///       }
    ///     }
    ///   }
    /// }
    /// </code>
    /// </example>
    public static LiquidTechnologies.Runtime.Net20.XmlObjectBase FromXmlElement(XmlElement xmlParent)
    {
      return FromXmlElement(xmlParent, XmlSerializationContext.Default);
    }

    /// <summary>
    /// Loads an xml definition from an XmlElement and constructs the object (and sub-objects) it represents.
    /// </summary>
    /// <param name="xmlParent">The System.Xml.XmlElement to load</param>
    /// <param name="context">The XmlSerializationContext specifying the options to use when loading the document</param>
    /// <returns>An instance of an entity class from the namespace DocumentoDTE.EnvioDTE_v10Lib describing the data loaded from the xml document</returns>
    /// <exception cref="System.Xml.XmlException">If the xml cannot be loaded</exception>
    /// <exception cref="LiquidTechnologies.Runtime.Net20.LtException">If the xml does not conform to the schemas used to build this code</exception>
    /// <example>
    /// The following code shows an example of loading an example file, testdata/test-09.xml, into an object graph, using the ClassFactory.
    /// <code>
    /// using System;
    /// using System.IO;
    /// using System.Collections.Generic;
    /// using System.Windows.Forms;
    /// using OutputNamespace;
    ///
    /// namespace Example
    /// {
    ///   class Program
    ///   {
    ///     [System.STAThread]
    ///     static void Main(string[] args)
    ///     {
    ///       try
    ///       {
    ///         RootClass myDoc;
    ///
    ///         // Assume the xml file has already been loaded into an XmlDocument
    ///         myDoc = (RootClass)OutputNamespace.ClassFactory.FromXmlElement(someXmlDocument.DocumentElement, OutputNamespace.ClassFactory.DefaultContext);
    ///       }
    ///       catch (Exception ex)
    ///       {
    ///         MessageBox.Show("Failed to load : " + ex.Message);                
    ///       }
    ///     }
    ///   }
    /// }
    /// </code>
    /// </example>
    public static LiquidTechnologies.Runtime.Net20.XmlObjectBase FromXmlElement(XmlElement xmlParent, XmlSerializationContext context)
    {
      XmlObjectBase result = null;

      string objectName;
      string nsUri;

      if(ClassFactoryHelper.GetElementType(xmlParent) == "")
      {
        // Element is an element of the type itself
        objectName = xmlParent.LocalName;
        nsUri = xmlParent.NamespaceURI;
      }
      else
      {
        // Element is an element of 'xsi:type'
        objectName = ClassFactoryHelper.GetElementType(xmlParent);
        nsUri = ClassFactoryHelper.GetElementTypeNamespaceUri(xmlParent);
      }

      result = ClassFactoryHelper.CreateObject(_nsMap, objectName, nsUri, context);

      if(result == null)
      {
        throw new LtException(string.Format("Failed load the element {0}:{1}. No appropriate class exists to load the data into. Ensure that the XML document complies with the schema.", objectName, nsUri));
      }

      result.FromXmlElement(xmlParent, context);
      return result;
    }
  }
}
