/*
 * Builds tax-document and XML-signature objects from XML text, a file, a stream or an element,
 * choosing the class from the element's name and namespace. A static constructor fills a two-level
 * table that maps a namespace URI to a local element name and then to a .NET type. Every parse
 * path loads an XmlDocument, takes its root element and ends in FromXmlElement. That method looks
 * up the name through ClassFactoryHelper.CreateObject and then lets the new object read its own
 * content. Overloads without a context pass XmlSerializationContext.Default.
 */
using System;
using System.Collections.Generic;
using System.Xml;
using System.IO;
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.EnvioDTE_v10Lib
{
    public static class ClassFactory
    {
        /// <summary>
        /// The outer key is the namespace URI and the inner key is the local name. Lookups are
        /// case-sensitive, so the name must be campoFecha, in exactly that case, to reach
        /// CampoFecha.
        /// </summary>
        private static Dictionary<string, Dictionary<string, Type>> _nsMap;

        /// <summary>
        /// Runs once, before the class is first used. Dictionary.Add throws on a repeated key, so a
        /// duplicate name in either table makes the type initializer fail, and every later call to
        /// the factory then throws.
        /// </summary>
        static ClassFactory()
        {
            _nsMap = null;
            _nsMap = new Dictionary<string, Dictionary<string, Type>>();
            Dictionary<string, Type> typeMap = null;

            typeMap = new Dictionary<string, Type>();
            typeMap.Add("Aduana", typeof(DocumentoDTE.SiiDte.Aduana));
            typeMap.Add("CAF", typeof(DocumentoDTE.SiiDte.CAF));
            typeMap.Add("campoFecha", typeof(DocumentoDTE.SiiDte.CampoFecha));
            typeMap.Add("campoNumero", typeof(DocumentoDTE.SiiDte.CampoNumero));
            typeMap.Add("campoString", typeof(DocumentoDTE.SiiDte.CampoString));
            typeMap.Add("Caratula", typeof(DocumentoDTE.SiiDte.Caratula));
            typeMap.Add("CdgItem", typeof(DocumentoDTE.SiiDte.CdgItem));
            typeMap.Add("Chofer", typeof(DocumentoDTE.SiiDte.Chofer));
            typeMap.Add("Comisiones", typeof(DocumentoDTE.SiiDte.Comisiones));
            typeMap.Add("DA", typeof(DocumentoDTE.SiiDte.DA));
            typeMap.Add("DA_Choice", typeof(DocumentoDTE.SiiDte.DA_Choice));
            typeMap.Add("DA0_Choice", typeof(DocumentoDTE.SiiDte.DA0_Choice));
            typeMap.Add("DA1_Choice", typeof(DocumentoDTE.SiiDte.DA1_Choice));
            typeMap.Add("DD", typeof(DocumentoDTE.SiiDte.DD));
            typeMap.Add("Detalle", typeof(DocumentoDTE.SiiDte.Detalle));
            typeMap.Add("DocPersonalizado", typeof(DocumentoDTE.SiiDte.DocPersonalizado));
            typeMap.Add("Documento", typeof(DocumentoDTE.SiiDte.Documento));
            typeMap.Add("DSAPK", typeof(DocumentoDTE.SiiDte.DSAPK));
            typeMap.Add("DscRcgGlobal", typeof(DocumentoDTE.SiiDte.DscRcgGlobal));
            typeMap.Add("DTE", typeof(DocumentoDTE.SiiDte.DTE));
            typeMap.Add("DTE_Choice", typeof(DocumentoDTE.SiiDte.DTE_Choice));
            typeMap.Add("DTEDefType", typeof(DocumentoDTE.SiiDte.DTEDefType));
            typeMap.Add("Emisor", typeof(DocumentoDTE.SiiDte.Emisor));
            typeMap.Add("Encabezado", typeof(DocumentoDTE.SiiDte.Encabezado));
            typeMap.Add("EnvioDTE", typeof(DocumentoDTE.SiiDte.EnvioDTE));
            typeMap.Add("Exportaciones", typeof(DocumentoDTE.SiiDte.Exportaciones));
            typeMap.Add("Extranjero", typeof(DocumentoDTE.SiiDte.Extranjero));
            typeMap.Add("FRMA", typeof(DocumentoDTE.SiiDte.FRMA));
            typeMap.Add("FRMT", typeof(DocumentoDTE.SiiDte.FRMT));
            typeMap.Add("GuiaExport", typeof(DocumentoDTE.SiiDte.GuiaExport));
            typeMap.Add("IdDoc", typeof(DocumentoDTE.SiiDte.IdDoc));
            typeMap.Add("Impresion", typeof(DocumentoDTE.SiiDte.Impresion));
            typeMap.Add("ImpresionDetalle", typeof(DocumentoDTE.SiiDte.ImpresionDetalle));
            typeMap.Add("ImpRetOtrMnda", typeof(DocumentoDTE.SiiDte.ImpRetOtrMnda));
            typeMap.Add("ImptoReten", typeof(DocumentoDTE.SiiDte.ImptoReten));
            typeMap.Add("Liquidacion", typeof(DocumentoDTE.SiiDte.Liquidacion));
            typeMap.Add("MntPagos", typeof(DocumentoDTE.SiiDte.MntPagos));
            typeMap.Add("OtraMoneda", typeof(DocumentoDTE.SiiDte.OtraMoneda));
            typeMap.Add("OtrMnda", typeof(DocumentoDTE.SiiDte.OtrMnda));
            typeMap.Add("Personalizados", typeof(DocumentoDTE.SiiDte.Personalizados));
            typeMap.Add("Receptor", typeof(DocumentoDTE.SiiDte.Receptor));
            typeMap.Add("Referencia", typeof(DocumentoDTE.SiiDte.Referencia));
            typeMap.Add("Retenedor", typeof(DocumentoDTE.SiiDte.Retenedor));
            typeMap.Add("RNG", typeof(DocumentoDTE.SiiDte.RNG));
            typeMap.Add("RSAPK", typeof(DocumentoDTE.SiiDte.RSAPK));
            typeMap.Add("SetDTE", typeof(DocumentoDTE.SiiDte.SetDTE));
            typeMap.Add("SetDTE_Choice", typeof(DocumentoDTE.SiiDte.SetDTE_Choice));
            typeMap.Add("Subcantidad", typeof(DocumentoDTE.SiiDte.Subcantidad));
            typeMap.Add("SubDscto", typeof(DocumentoDTE.SiiDte.SubDscto));
            typeMap.Add("SubRecargo", typeof(DocumentoDTE.SiiDte.SubRecargo));
            typeMap.Add("SubTotDTE", typeof(DocumentoDTE.SiiDte.SubTotDTE));
            typeMap.Add("SubTotInfo", typeof(DocumentoDTE.SiiDte.SubTotInfo));
            typeMap.Add("TED", typeof(DocumentoDTE.SiiDte.TED));
            typeMap.Add("TipoBultos", typeof(DocumentoDTE.SiiDte.TipoBultos));
            typeMap.Add("Totales", typeof(DocumentoDTE.SiiDte.Totales));
            typeMap.Add("Transporte", typeof(DocumentoDTE.SiiDte.Transporte));
            // All tax-document types sit under the SiiDte namespace key. An element with the right
            // local name but a different namespace does not match them.
            _nsMap.Add("http://www.sii.cl/SiiDte", typeMap);

            typeMap = new Dictionary<string, Type>();
            typeMap.Add("CanonicalizationMethod", typeof(DocumentoDTE.ds.CanonicalizationMethod));
            typeMap.Add("DigestMethod", typeof(DocumentoDTE.ds.DigestMethod));
            typeMap.Add("DSAKeyValue", typeof(DocumentoDTE.ds.DSAKeyValue));
            typeMap.Add("KeyInfo", typeof(DocumentoDTE.ds.KeyInfo));
            typeMap.Add("KeyValue", typeof(DocumentoDTE.ds.KeyValue));
            typeMap.Add("Reference", typeof(DocumentoDTE.ds.Reference));
            typeMap.Add("RSAKeyValue", typeof(DocumentoDTE.ds.RSAKeyValue));
            typeMap.Add("Signature", typeof(DocumentoDTE.ds.Signature));
            typeMap.Add("SignatureMethod", typeof(DocumentoDTE.ds.SignatureMethod));
            typeMap.Add("SignedInfo", typeof(DocumentoDTE.ds.SignedInfo));
            typeMap.Add("Transform", typeof(DocumentoDTE.ds.Transform));
            typeMap.Add("Transforms", typeof(DocumentoDTE.ds.Transforms));
            typeMap.Add("X509Data", typeof(DocumentoDTE.ds.X509Data));
            // The xmldsig entries use the same URI that the ds classes return from Namespace. For
            // example, a Signature root element in that namespace resolves to
            // DocumentoDTE.ds.Signature.
            _nsMap.Add("http://www.w3.org/2000/09/xmldsig#", typeMap);

        }

        public static XmlObjectBase FromXml(string xmlIn)
        {
            return FromXml(xmlIn, XmlSerializationContext.Default);
        }

        /// <summary>
        /// Parses the whole string into an XmlDocument first, so malformed text fails in
        /// LoadXmlDocument before any lookup. Only the document element decides the class.
        /// </summary>
        public static XmlObjectBase FromXml(string xmlIn, XmlSerializationContext context)
        {
            XmlDocument xmlDoc = XmlObjectBase.LoadXmlDocument(xmlIn, context);
            return FromXmlElement(xmlDoc.DocumentElement, context);
        }

        public static XmlObjectBase FromXmlFile(string FileName)
        {
            return FromXmlFile(FileName, XmlSerializationContext.Default);
        }

        public static XmlObjectBase FromXmlFile(string FileName, XmlSerializationContext context)
        {
            // Opens the file read-only and lets other readers share it. A missing file throws from
            // the FileStream constructor, and the using block closes the stream once FromXmlStream
            // has built the object.
            using (Stream st = new FileStream(FileName, FileMode.Open, FileAccess.Read, FileShare.Read))
            {
                return FromXmlStream(st, context);
            }
        }

        public static XmlObjectBase FromXmlStream(Stream stream)
        {
            return FromXmlStream(stream, XmlSerializationContext.Default);
        }

        public static XmlObjectBase FromXmlStream(Stream stream, XmlSerializationContext context)
        {
            // The stream is not disposed here, so the caller keeps ownership of it.
            XmlDocument xmlDoc = XmlObjectBase.LoadXmlDocument(stream, context);
            return FromXmlElement(xmlDoc.DocumentElement, context);
        }

        public static XmlObjectBase FromXmlElement(XmlElement xmlParent)
        {
            return FromXmlElement(xmlParent, XmlSerializationContext.Default);
        }

        /// <summary>
        /// Picks the name to look up, creates an empty object of the mapped type, and then has that
        /// object read the element and its children.
        /// </summary>
        public static XmlObjectBase FromXmlElement(XmlElement xmlParent, XmlSerializationContext context)
        {
            XmlObjectBase retObj = null;
            string localName;
            string ns;

            // When GetElementType returns an empty string, the element's own name and namespace
            // are used. Otherwise the type name and namespace returned by the helper replace them.
            // For example, a Signature element in the xmldsig namespace with no such type gives
            // localName Signature and that URI, which the xmldsig table maps to
            // DocumentoDTE.ds.Signature.
            if (ClassFactoryHelper.GetElementType(xmlParent) == "")
            {
                localName = xmlParent.LocalName;
                ns = xmlParent.NamespaceURI;
            }
            else
            {
                localName = ClassFactoryHelper.GetElementType(xmlParent);
                ns = ClassFactoryHelper.GetElementTypeNamespaceUri(xmlParent);
            }

            // When CreateObject returns null, the exception reports the local name and namespace
            // that were tried, which shows whether the name or the namespace failed to match.
            retObj = ClassFactoryHelper.CreateObject(_nsMap, localName, ns, context);
            if (retObj == null)
                throw new LtException(String.Format("Failed load the element {0}:{1}. No appropriate class exists to load the data into. Ensure that the XML document complies with the schema.", localName, ns));
            // The object is filled only after creation succeeds, so errors in the element's
            // content surface from this call rather than from the lookup.
            retObj.FromXmlElement(xmlParent, context);
            return retObj;
        }
    }

}
