/*
 * Builds a filled-in DTE in memory, writes it with ToXml, reads it back through
 * ClassFactory.FromXml and checks that the values survive, once for a Documento choice and once
 * for an Exportaciones choice. Factura assembles the Documento fixture. Both documents pass
 * through Timbrar, which fills their TED through dynamic access and reflection. The other tests
 * show rules the generated classes keep both in code and when reading: a value outside its facets,
 * an unset optional value, a changed fixed version and an unknown element each raise an Lt
 * exception. Each test builds its own objects, so no state is shared.
 */
using System;
using System.Linq;
using System.Reflection;
using DocumentoDTE.SiiDte;
using LiquidTechnologies.Runtime.Net20;
using Xunit;
using ClassFactory = DocumentoDTE.EnvioDTE_v10Lib.ClassFactory;
using Enumerations = DocumentoDTE.SiiDte.Enumerations;

namespace DocumentoDTE.Tests
{
    public class DocumentoTests
    {
        /// <summary>
        /// Encabezado and its parts already exist on a new Documento and are filled in place, while
        /// Acteco, Detalle, CdgItem and Referencia get new items. The header agrees with the lines:
        /// 15000 + 5000 = 20000 neto, 20000 × 19 / 100 = 3800 IVA, and 20000 + 3800 = 23800 total.
        /// </summary>
        private static DTE Factura()
        {
            Documento doc = new Documento();
            // The first test expects this ID as the ID attribute right after the DTE start tag.
            doc.ID = "F33T1234";
            IdDoc id = doc.Encabezado.IdDoc;
            id.TipoDTE = Enumerations.DTEType.n33;
            id.Folio = 1234;
            // FchEmis gets a date with no time of day, and it is written and read back as
            // 2024-05-02.
            id.FchEmis = new XmlDateTime(new DateTime(2024, 5, 2));
            Emisor em = doc.Encabezado.Emisor;
            em.RUTEmisor = "76123456-7";
            em.RznSoc = "Comercial Andes SpA";
            em.GiroEmis = "Venta de insumos";
            em.Acteco.Add(620200);
            em.CmnaOrigen = "Santiago";
            Receptor re = doc.Encabezado.Receptor;
            re.RUTRecep = "96543210-K";
            re.RznSocRecep = "Cliente Ltda";
            re.GiroRecep = "Servicios";
            Totales tot = doc.Encabezado.Totales;
            tot.MntNeto = 20000;
            tot.TasaIVA = 19m;
            tot.IVA = 3800;
            tot.MntTotal = 23800;
            // Each row holds the line number, item name, quantity, unit price and line amount,
            // with amount = quantity × price (10 × 1500 = 15000, 1 × 5000 = 5000). The casts below
            // unbox, so every row must keep these exact types: int at 0 and 4 and decimal (the m
            // suffix) at 2 and 3. Any other boxed type throws InvalidCastException.
            foreach (object[] l in new[] { new object[] { 1, "Papel carta", 10m, 1500m, 15000 }, new object[] { 2, "Toner", 1m, 5000m, 5000 } })
            {
                Detalle d = new Detalle();
                d.NroLinDet = (int)l[0];
                d.NmbItem = (string)l[1];
                d.QtyItem = (decimal)l[2];
                d.PrcItem = (decimal)l[3];
                d.MontoItem = (int)l[4];
                doc.Detalle.Add(d);
            }
            // Only the second line gets an item code, so the read-back test can check an empty
            // CdgItem on the first line and TN-55 on the second.
            CdgItem cdg = new CdgItem();
            cdg.TpoCodigo = "INT1";
            cdg.VlrCodigo = "TN-55";
            doc.Detalle[1].CdgItem.Add(cdg);
            Referencia rf = new Referencia();
            rf.NroLinRef = 1;
            rf.TpoDocRef = "801";
            rf.FolioRef = "OC-778";
            rf.FchRef = new XmlDateTime(new DateTime(2024, 4, 30));
            rf.CodRef = Enumerations.Referencia_CodRef.n1;
            rf.RazonRef = "Orden de compra";
            doc.Referencia.Add(rf);
            // Timbrar reads TipoDTE, Folio and FchEmis from id, so IdDoc has to be filled before
            // this call.
            Timbrar(doc.TED, id, em.RUTEmisor, re.RUTRecep, re.RznSocRecep);
            // TmstFirma carries a time as well, and it reads back as 2024-05-02T10:30:00.
            doc.TmstFirma = new XmlDateTime(new DateTime(2024, 5, 2, 10, 30, 0));
            DTE dte = new DTE();
            // Documento is set as the choice of the DTE; the export test sets Exportaciones on the
            // same choice instead.
            dte.DTE_Choice.Documento = doc;
            return dte;
        }

        /// <summary>Fills the stamp (TED) with the document's data and a folio authorisation (CAF); the factura and the export use look-alike classes.</summary>
        private static void Timbrar(dynamic ted, dynamic id, string rutEmisor, string rutRecep, string razonRecep)
        {
            // Member names on these dynamic values are bound at run time, so any TED with these
            // members works, and a member that does not exist fails only when its line runs.
            dynamic dd = ted.DD;
            dd.RE = rutEmisor;
            dd.TD = id.TipoDTE;
            dd.F = id.Folio;
            dd.FE = id.FchEmis;
            dd.RR = rutRecep;
            dd.RSR = razonRecep;
            // MNT and IT1 are constants, the same for every document this helper stamps.
            dd.MNT = 23800UL;
            dd.IT1 = "Papel carta";
            dynamic da = dd.CAF.DA;
            da.RE = rutEmisor;
            da.RS = "Comercial Andes";
            da.TD = id.TipoDTE;
            da.RNG.D = (BigInteger)1000;
            da.RNG.H = (BigInteger)2000;
            da.FA = new XmlDateTime(new DateTime(2024, 1, 15));
            // The choice property is taken as the first public property whose name ends in
            // _Choice, not by a fixed name; First throws if there is none. On the factura's
            // classes this is DA_Choice, as the read-back test shows.
            object choice = ((object)da).GetType().GetProperties().First(p => p.Name.EndsWith("_Choice")).GetValue(da, null);
            PropertyInfo rsapk = choice.GetType().GetProperty("RSAPK");
            // The RSAPK object is made from the declared type of the property, so neither set of
            // classes has to be named here. Activator.CreateInstance needs that type to have a
            // public parameterless constructor.
            dynamic pk = Activator.CreateInstance(rsapk.PropertyType);
            pk.M = new BinaryData(new byte[] { 0xC1, 0x05, 0x7E });
            pk.E = new BinaryData(new byte[] { 3 });
            // The filled key is stored back on the choice through reflection, and the factura test
            // reads these M bytes back unchanged.
            rsapk.SetValue(choice, pk, null);
            da.IDK = 100L;
            dd.CAF.FRMA.PrimitiveValue = new BinaryData(new byte[] { 9, 8, 7 });
            dd.TSTED = new XmlDateTime(new DateTime(2024, 5, 2, 10, 29, 0));
            // The factura test compares these four bytes after reading back.
            ted.FRMT.PrimitiveValue = new BinaryData(new byte[] { 1, 2, 3, 4 });
        }

        [Fact]
        public void FacturaWrittenAndReadBackKeepsItsValues()
        {
            string xml = Factura().ToXml();

            Documento doc = ((DTE)ClassFactory.FromXml(xml)).DTE_Choice.Documento;
            // The writer puts the declaration, the version attribute and the namespace with no
            // whitespace between tags, so the start of the text can be compared as one exact
            // string.
            Assert.StartsWith("<?xml version=\"1.0\"?><DTE version=\"1.0\" xmlns=\"http://www.sii.cl/SiiDte\"><Documento ID=\"F33T1234\">", xml);
            // RUTMandante is optional and never set in Factura, so it must not appear in the
            // output at all.
            Assert.DoesNotContain("RUTMandante", xml);
            Assert.Equal("F33T1234", doc.ID);
            Assert.Equal(Enumerations.DTEType.n33, doc.Encabezado.IdDoc.TipoDTE);
            Assert.Equal((BigInteger)1234, doc.Encabezado.IdDoc.Folio);
            Assert.Equal("2024-05-02", doc.Encabezado.IdDoc.FchEmis.ToString());
            // FchVenc was never set, so its presence flag is still false after reading.
            Assert.False(doc.Encabezado.IdDoc.IsValidFchVenc);
            Assert.Equal("76123456-7", doc.Encabezado.Emisor.RUTEmisor);
            // Acteco is a collection, and its single item reads back as a BigInteger.
            Assert.Equal((BigInteger)620200, doc.Encabezado.Emisor.Acteco[0]);
            Assert.Equal("Santiago", doc.Encabezado.Emisor.CmnaOrigen);
            Assert.Equal("96543210-K", doc.Encabezado.Receptor.RUTRecep);
            Assert.Equal("Servicios", doc.Encabezado.Receptor.GiroRecep);
            Assert.Equal(19m, doc.Encabezado.Totales.TasaIVA);
            Assert.Equal((BigInteger)3800, doc.Encabezado.Totales.IVA);
            Assert.Equal((BigInteger)23800, doc.Encabezado.Totales.MntTotal);
            Assert.Equal(2, doc.Detalle.Count);
            Assert.Equal("Toner", doc.Detalle[1].NmbItem);
            Assert.Equal(1500m, doc.Detalle[0].PrcItem);
            Assert.Equal((BigInteger)15000, doc.Detalle[0].MontoItem);
            // The first line had no item code, so its CdgItem collection reads back empty.
            Assert.Equal(0, doc.Detalle[0].CdgItem.Count);
            Assert.Equal("TN-55", doc.Detalle[1].CdgItem[0].VlrCodigo);
            Assert.Equal(Enumerations.Referencia_CodRef.n1, doc.Referencia[0].CodRef);
            Assert.Equal("2024-04-30", doc.Referencia[0].FchRef.ToString());
            Assert.Equal("OC-778", doc.Referencia[0].FolioRef);
            Assert.Equal(new byte[] { 0xC1, 0x05, 0x7E }, doc.TED.DD.CAF.DA.DA_Choice.RSAPK.M.Data);
            Assert.Equal(new byte[] { 1, 2, 3, 4 }, doc.TED.FRMT.PrimitiveValue.Data);
            Assert.Equal("2024-05-02T10:30:00", doc.TmstFirma.ToString());
        }

        [Fact]
        public void ExportacionWrittenAndReadBackKeepsItsValues()
        {
            Exportaciones exp = new Exportaciones();
            exp.ID = "E110T7";
            IdDocB id = exp.Encabezado.IdDoc;
            id.TipoDTE = Enumerations.EXPType.n110;
            id.Folio = 7;
            id.FchEmis = new XmlDateTime(new DateTime(2024, 6, 10));
            exp.Encabezado.Emisor.RUTEmisor = "76123456-7";
            exp.Encabezado.Emisor.RznSoc = "Comercial Andes SpA";
            exp.Encabezado.Emisor.GiroEmis = "Exportadora";
            exp.Encabezado.Emisor.Acteco.Add(511000);
            exp.Encabezado.Receptor.RUTRecep = "55555555-5";
            exp.Encabezado.Receptor.RznSocRecep = "Importadora del Sur SA";
            // The receiver's Extranjero is a new ExtranjeroA object assigned here, not a part
            // filled in place.
            ExtranjeroA ext = new ExtranjeroA();
            ext.Nacionalidad = "224";
            exp.Encabezado.Receptor.Extranjero = ext;
            exp.Encabezado.Totales.TpoMoneda = Enumerations.TipMonType.DOLARSpaceUSA;
            // Export amounts are decimals with a fractional part (1250.5), while the factura's
            // amounts are whole numbers.
            exp.Encabezado.Totales.MntExe = 1250.5m;
            exp.Encabezado.Totales.MntTotal = 1250.5m;
            DetalleB d = new DetalleB();
            d.NroLinDet = 1;
            d.NmbItem = "Vino tinto";
            d.MontoItem = 1250.5m;
            exp.Detalle.Add(d);
            // The stamp gets literal RUTs and a name equal to those set above, plus the same id as
            // the header.
            Timbrar(exp.TED, id, "76123456-7", "55555555-5", "Importadora del Sur SA");
            exp.TmstFirma = new XmlDateTime(new DateTime(2024, 6, 10, 9, 0, 0));
            DTE dte = new DTE();
            dte.DTE_Choice.Exportaciones = exp;

            string xml = dte.ToXml();
            DTE back = (DTE)ClassFactory.FromXml(xml);

            // the export's dates are made as date-times: they are written as their elements declare, dates
            Assert.Contains("<FchEmis>2024-06-10</FchEmis>", xml);
            Assert.Contains("<FE>2024-06-10</FE>", xml);
            Exportaciones e = back.DTE_Choice.Exportaciones;
            // Only one branch of the choice holds a value: after reading, Documento is null and
            // ChoiceSelectedElement names Exportaciones.
            Assert.Null(back.DTE_Choice.Documento);
            Assert.Equal("Exportaciones", back.DTE_Choice.ChoiceSelectedElement);
            Assert.Equal(Enumerations.EXPType.n110, e.Encabezado.IdDoc.TipoDTE);
            Assert.Equal("224", e.Encabezado.Receptor.Extranjero.Nacionalidad);
            Assert.Equal(Enumerations.TipMonType.DOLARSpaceUSA, e.Encabezado.Totales.TpoMoneda);
            Assert.Equal(1250.5m, e.Encabezado.Totales.MntTotal);
            Assert.Equal("Vino tinto", e.Detalle[0].NmbItem);
            // TD was copied through dynamic from the export's IdDoc, so it keeps the EXPType value
            // n110.
            Assert.Equal(Enumerations.EXPType.n110, e.TED.DD.TD);
        }

        [Fact]
        public void ValueOutsideItsFacetsIsRefused()
        {
            Emisor em = new Emisor();
            // A new Emisor refuses both RUTs in the setter itself, before anything is written,
            // while the fixtures' RUTs pass the same facets.
            Assert.Throws<LtInvalidValueException>(() => em.RUTEmisor = "76123456-X");
            Assert.Throws<LtInvalidValueException>(() => em.RUTEmisor = "1234567890-1");
            Totales tot = new Totales();
            // A rate of 1000 falls outside the facets of TasaIVA, whereas the fixture's 19 is
            // accepted.
            Assert.Throws<LtInvalidValueException>(() => tot.TasaIVA = 1000m);
            // a document read back goes through the same checks
            string xml = Factura().ToXml().Replace("<RUTRecep>96543210-K</RUTRecep>", "<RUTRecep>96543210</RUTRecep>");
            Assert.Throws<LtInvalidValueException>(() => ClassFactory.FromXml(xml));
        }

        [Fact]
        public void UnsetOptionalValueCannotBeRead()
        {
            Receptor re = new Receptor();
            // An optional value that was never set throws on read, instead of giving null or an
            // empty string.
            Assert.Throws<LtInvalidStateException>(() => re.GiroRecep);
            // the presence flag turns on and off even where the empty value breaks the facets
            IdDoc id = new IdDoc();
            id.IsValidFmaPagExp = true;
            id.IsValidFmaPagExp = false;
            // Once the flag is back to false, the value counts as unset again and reading it
            // throws.
            Assert.Throws<LtInvalidStateException>(() => id.FmaPagExp);
            Referencia rf = new Referencia();
            rf.IsValidRUTOtr = true;
            Assert.True(rf.IsValidRUTOtr);
        }

        [Fact]
        public void FixedDteVersionIsRefused()
        {
            DTE dte = new DTE();
            // The version is fixed, so any other value is refused with LtInvalidStateException
            // rather than LtInvalidValueException.
            Assert.Throws<LtInvalidStateException>(() => dte.Version = 2.0m);
            string xml = Factura().ToXml().Replace("<DTE version=\"1.0\"", "<DTE version=\"2.0\"");
            // Only the version attribute in the text changes, so the failure comes from the
            // fixed-value check while reading.
            Assert.Throws<LtInvalidStateException>(() => ClassFactory.FromXml(xml));
        }

        [Fact]
        public void UnknownElementIsRefused()
        {
            // A root element name the class factory has no class for throws LtException.
            Assert.Throws<LtException>(() => ClassFactory.FromXml("<Boleta xmlns=\"http://www.sii.cl/SiiDte\"/>"));
            // An extra Sello element goes just before TmstFirma inside Documento, so the text
            // stays well-formed but holds an element the schema does not know.
            string xml = Factura().ToXml().Replace("<TmstFirma>", "<Sello>x</Sello><TmstFirma>");
            Assert.Throws<LtException>(() => ClassFactory.FromXml(xml));
        }
    }
}
