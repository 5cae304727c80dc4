// Builds a purchase/sales ledger with the LibCV classes, writes it as XML, reads it back
// through the library's ClassFactory and prints what it read.
using System;
using LiquidTechnologies.Runtime.Net20;
using LibCV.SiiDte;

namespace LibCVExample
{
    internal static class Program
    {
        private static int Main()
        {
            // EnvioLibro and Caratula are read from the new root and filled in place, so this
            // relies on the constructor having created them.
            LibroCompraVenta libro = new LibroCompraVenta();
            EnvioLibro envio = libro.EnvioLibro;
            envio.ID = "LV_2024_05";

            Caratula caratula = envio.Caratula;
            caratula.RutEmisorLibro = "76543210-K";
            caratula.RutEnvia = "12345678-5";
            caratula.PeriodoTributario = new XmlDateTime(new DateTime(2024, 5, 1));
            caratula.FchResol = new XmlDateTime(new DateTime(2014, 8, 22));
            caratula.NroResol = 80;
            caratula.TipoOperacion = Enumerations.Caratula_TipoOperacion.VENTA;
            caratula.TipoLibro = Enumerations.Caratula_TipoLibro.MENSUAL;
            caratula.TipoEnvio = Enumerations.Caratula_TipoEnvio.TOTAL;

            // These totals are the sums of the two Detalle lines added below: neto 100000 + 150000
            // = 250000, IVA 19000 + 28500 = 47500, total 119000 + 178500 = 297500, over 2
            // documents.
            TotalesPeriodo totales = new TotalesPeriodo();
            totales.TpoDoc = Enumerations.DoctoType.n33;
            totales.TotDoc = 2;
            totales.TotMntExe = 0;
            totales.TotMntNeto = 250000;
            totales.TotMntIVA = 47500;
            totales.TotMntTotal = 297500;
            // ResumenPeriodo is assigned explicitly before its TotalesPeriodo collection is used.
            envio.ResumenPeriodo = new ResumenPeriodo();
            envio.ResumenPeriodo.TotalesPeriodo.Add(totales);

            envio.Detalle.Add(NuevoDetalle(1501, new DateTime(2024, 5, 6), "96790240-3", "Ferreteria El Roble Ltda.", 100000));
            envio.Detalle.Add(NuevoDetalle(1502, new DateTime(2024, 5, 20), "77811920-1", "Comercial Los Andes SpA", 150000));
            envio.TmstFirma = new XmlDateTime(new DateTime(2024, 6, 3, 10, 15, 0));

            // ToXml serializes the whole tree. The same string is printed and then parsed back, so
            // the output shows what survives the round trip.
            string xml = libro.ToXml();
            Console.WriteLine(xml);
            Console.WriteLine();

            // FromXml returns a base type, so this cast assumes the root element is
            // LibroCompraVenta.
            LibroCompraVenta leido = (LibroCompraVenta)LibCV.LibroCV_v10Lib.ClassFactory.FromXml(xml);
            Caratula c = leido.EnvioLibro.Caratula;
            Console.WriteLine("Libro leido (version {0}, ID {1})", leido.Version, leido.EnvioLibro.ID);
            // Enum fields are printed through the same Enumerations ...ToString helpers that the
            // element attributes name for XML conversion.
            Console.WriteLine("Caratula: emisor {0}, envia {1}, periodo {2}, resolucion {3} del {4}, {5} {6} {7}",
                c.RutEmisorLibro, c.RutEnvia, c.PeriodoTributario, c.NroResol, c.FchResol,
                Enumerations.Caratula_TipoOperacionToString(c.TipoOperacion), Enumerations.Caratula_TipoLibroToString(c.TipoLibro),
                Enumerations.Caratula_TipoEnvioToString(c.TipoEnvio));
            foreach (TotalesPeriodo t in leido.EnvioLibro.ResumenPeriodo.TotalesPeriodo)
                Console.WriteLine("Resumen: tipo {0}, {1} documentos, exento {2}, neto {3}, IVA {4}, total {5}",
                    Enumerations.DoctoTypeToString(t.TpoDoc), t.TotDoc, t.TotMntExe, t.TotMntNeto, t.TotMntIVA, t.TotMntTotal);
            foreach (Detalle d in leido.EnvioLibro.Detalle)
                Console.WriteLine("Detalle: tipo {0} folio {1} del {2}, {3} {4}, neto {5}, IVA {6}, total {7}",
                    Enumerations.DoctoTypeToString(d.TpoDoc), d.NroDoc, d.FchDoc, d.RUTDoc, d.RznSoc, d.MntNeto, d.MntIVA, d.MntTotal);
            Console.WriteLine("Firmado: {0}", leido.EnvioLibro.TmstFirma);
            return 0;
        }

        /// <summary>
        /// Builds a type-33 line at a 19% rate. Each optional setter used here also sets its
        /// IsValid flag, so reading these properties later does not throw LtInvalidStateException.
        /// </summary>
        private static Detalle NuevoDetalle(int folio, DateTime fecha, string rut, string razonSocial, int neto)
        {
            Detalle d = new Detalle();
            d.TpoDoc = Enumerations.DoctoType.n33;
            d.NroDoc = folio;
            d.TasaImp = 19m;
            d.FchDoc = new XmlDateTime(fecha);
            d.RUTDoc = rut;
            d.RznSoc = razonSocial;
            d.MntNeto = neto;
            // Integer division truncates the result: 100000 * 19 / 100 = 19000 and 150000 gives
            // 28500, but 1050 gives 199.
            d.MntIVA = neto * 19 / 100;
            // Repeats the IVA expression so that the total equals MntNeto + MntIVA: 100000 + 19000
            // = 119000.
            d.MntTotal = neto + neto * 19 / 100;
            return d;
        }
    }
}
