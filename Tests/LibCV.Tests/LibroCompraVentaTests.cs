/*
 * Builds a LibroCompraVenta with a cover, one period total and two detail lines, writes it with
 * ToXml and reads it back with this assembly's ClassFactory.FromXml. The test then checks the
 * values, the presence flags and how the dates are written. Other tests show that a RUT outside
 * its facets is refused in the setter, that a NroDoc of 0 is refused while reading, and that an
 * unknown root or extra element makes reading fail. Each test builds its own ledger through
 * NuevoLibro.
 */
using System;
using LiquidTechnologies.Runtime.Net20;
using LibCV.SiiDte;
using Xunit;
using ClassFactory = LibCV.LibroCV_v10Lib.ClassFactory;

namespace LibCV.Tests
{
    public class LibroCompraVentaTests
    {
        /// <summary>
        /// The period totals agree with the detail lines made below: neto 7 × 2000 + 8 × 2000 =
        /// 30000, IVA 5700, and 1000 exempt, so 30000 + 5700 + 1000 = 36700. The line totals 16660
        /// + 19040 plus the exempt 1000 give the same 36700.
        /// </summary>
        private static LibroCompraVenta NuevoLibro()
        {
            LibroCompraVenta libro = new LibroCompraVenta();
            EnvioLibro envio = libro.EnvioLibro;
            envio.ID = "LC_2024_03";
            Caratula c = envio.Caratula;
            c.RutEmisorLibro = "76543210-K";
            c.RutEnvia = "12345678-5";
            // Only the year and month of this date are written, so it reads back as 2024-03.
            c.PeriodoTributario = new XmlDateTime(new DateTime(2024, 3, 1));
            c.FchResol = new XmlDateTime(new DateTime(2014, 8, 22));
            c.NroResol = 80;
            c.TipoOperacion = Enumerations.Caratula_TipoOperacion.COMPRA;
            c.TipoEnvio = Enumerations.Caratula_TipoEnvio.TOTAL;

            TotalesPeriodo t = new TotalesPeriodo();
            t.TpoDoc = Enumerations.DoctoType.n61;
            t.TotDoc = 2;
            t.TotMntExe = 1000;
            t.TotMntNeto = 30000;
            t.TotMntIVA = 5700;
            t.TotMntTotal = 36700;
            envio.ResumenPeriodo = new ResumenPeriodo();
            envio.ResumenPeriodo.TotalesPeriodo.Add(t);

            // Each folio drives its own line. Folio 8 gives the date 2024-03-08, MntNeto 16000 and
            // MntTotal 8 × 2380 = 19040, the values the read-back test checks on Detalle[1].
            foreach (int folio in new[] { 7, 8 })
            {
                Detalle d = new Detalle();
                d.TpoDoc = Enumerations.DoctoType.n61;
                d.NroDoc = folio;
                d.FchDoc = new XmlDateTime(new DateTime(2024, 3, folio));
                d.RUTDoc = "96790240-3";
                d.MntNeto = folio * 2000;
                d.MntTotal = folio * 2380;
                envio.Detalle.Add(d);
            }
            envio.TmstFirma = new XmlDateTime(new DateTime(2024, 4, 2, 9, 30, 0));
            return libro;
        }

        [Fact]
        public void LedgerWrittenAsXmlReadsBackToTheSameValues()
        {
            string xml = NuevoLibro().ToXml();

            // Assert.IsType checks that FromXml returned exactly a LibroCompraVenta and hands it
            // back already cast.
            LibroCompraVenta leido = Assert.IsType<LibroCompraVenta>(ClassFactory.FromXml(xml));
            EnvioLibro envio = leido.EnvioLibro;
            Assert.Equal("LC_2024_03", envio.ID);
            Caratula c = envio.Caratula;
            Assert.Equal("76543210-K", c.RutEmisorLibro);
            Assert.Equal("12345678-5", c.RutEnvia);
            Assert.Equal("2024-03", c.PeriodoTributario.ToString());
            Assert.Equal("2014-08-22", c.FchResol.ToString());
            Assert.Equal((BigInteger)80, c.NroResol);
            Assert.Equal(Enumerations.Caratula_TipoOperacion.COMPRA, c.TipoOperacion);
            Assert.Equal(Enumerations.Caratula_TipoEnvio.TOTAL, c.TipoEnvio);
            // NroSegmento was never set, so its flag reads false, and setting the flag by hand
            // turns it on without a value.
            Assert.False(c.IsValidNroSegmento);
            c.IsValidNroSegmento = true;
            Assert.True(c.IsValidNroSegmento);

            TotalesPeriodo t = Assert.Single(envio.ResumenPeriodo.TotalesPeriodo);
            Assert.Equal(Enumerations.DoctoType.n61, t.TpoDoc);
            Assert.Equal((BigInteger)2, t.TotDoc);
            Assert.Equal((BigInteger)1000, t.TotMntExe);
            Assert.Equal((BigInteger)36700, t.TotMntTotal);

            Assert.Equal(2, envio.Detalle.Count);
            Assert.Equal((BigInteger)8, envio.Detalle[1].NroDoc);
            Assert.Equal("2024-03-08", envio.Detalle[1].FchDoc.ToString());
            Assert.Equal("96790240-3", envio.Detalle[1].RUTDoc);
            Assert.Equal((BigInteger)19040, envio.Detalle[1].MntTotal);
            // MntIVA is never set on the detail lines, so its flag stays false after reading.
            Assert.False(envio.Detalle[1].IsValidMntIVA);
            Assert.Equal("2024-04-02T09:30:00", envio.TmstFirma.ToString());
        }

        [Fact]
        public void ValueOutsideItsFacetsIsRefusedWhenSetAndWhenRead()
        {
            Caratula c = new Caratula();
            // The refused value leaves the property as it was, and on a new Caratula,
            // RutEmisorLibro reads as an empty string.
            Assert.Throws<LtInvalidValueException>(() => c.RutEmisorLibro = "76543210");
            Assert.Equal("", c.RutEmisorLibro);

            string xml = NuevoLibro().ToXml().Replace("<NroDoc>7</NroDoc>", "<NroDoc>0</NroDoc>");
            // Reading may wrap the facet error in other exceptions, so ThrowsAny accepts any type
            // and GetBaseException unwraps to the innermost one.
            Exception leyendo = Assert.ThrowsAny<Exception>(() => ClassFactory.FromXml(xml));
            Assert.IsType<LtInvalidValueException>(leyendo.GetBaseException());
        }

        [Fact]
        public void UnknownElementIsRefusedByTheClassFactory()
        {
            Assert.Throws<LtException>(() => ClassFactory.FromXml("<LibroGuia xmlns=\"http://www.sii.cl/SiiDte\"/>"));

            // NroLibro goes right after TipoEnvio inside Caratula, and the factory refuses the
            // whole text even though everything else in it is valid.
            string xml = NuevoLibro().ToXml().Replace("</TipoEnvio>", "</TipoEnvio><NroLibro>1</NroLibro>");
            Assert.Throws<LtException>(() => ClassFactory.FromXml(xml));
        }
    }
}
