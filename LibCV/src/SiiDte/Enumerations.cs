/*
 * Converts between typed enum values and the fixed text codes they stand for, in both directions.
 * Each nested enumeration has three static helpers: the ToString helper returns the code for a
 * member, the FromString helper passes the input through WhitespaceUtils.Collapse and matches the
 * result exactly against the same codes, and the Names helper builds a new StringCollection of
 * every code by walking Enum.GetValues and calling the ToString helper. The integer value of every
 * member is its position in declaration order, starting at 0, and is unrelated to its text code,
 * so only the switch statements tie a member to its code. Both directions throw
 * LtInvalidValueException for anything outside their table, and a round trip holds only while the
 * two switches of an enum list the same members.
 */
namespace LibCV.SiiDte
{
    using System;
    using System.Collections.Specialized;

    /// <summary>
    /// Holds only static methods and nested enums and keeps no state, so no instance is needed and
    /// the helpers can be called in any order.
    /// </summary>
    public class Enumerations
    {
        /// <summary>
        /// Values 0 to 3 follow declaration order, so (int)Caratula_TipoEnvio.AJUSTE is 3 while its
        /// text code is "AJUSTE"; a stored number only comes back as the same member through a
        /// cast, never through the FromString helper.
        /// </summary>
        public enum Caratula_TipoEnvio : int
        {
            PARCIAL = 0,
            FINAL = 1,
            TOTAL = 2,
            AJUSTE = 3,
        }

        /// <summary>
        /// Each member maps to its upper-case word; a value cast from an int outside 0..3, such as
        /// (Caratula_TipoEnvio)7, has no case and reaches the default branch.
        /// </summary>
        public static String Caratula_TipoEnvioToString(Caratula_TipoEnvio enumValue)
        {
            switch(enumValue)
            {
                case Caratula_TipoEnvio.PARCIAL: return "PARCIAL";
                case Caratula_TipoEnvio.FINAL: return "FINAL";
                case Caratula_TipoEnvio.TOTAL: return "TOTAL";
                case Caratula_TipoEnvio.AJUSTE: return "AJUSTE";
                // The message embeds enumValue.ToString(), which for an undefined value prints the
                // bare number, so the cast above reports [7].
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Caratula_TipoEnvio [" + enumValue.ToString() + "]");
            }
        }


        /// <summary>
        /// String switch labels compare ordinally and are case-sensitive, so "parcial" or "Parcial"
        /// does not map to PARCIAL and falls through to the throw.
        /// </summary>
        public static Caratula_TipoEnvio Caratula_TipoEnvioFromString(String enumValue)
        {
            // The collapsed result, not the raw argument, is what the case labels are compared
            // against.
            switch(LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
            {
                case "PARCIAL": return Caratula_TipoEnvio.PARCIAL;
                case "FINAL": return Caratula_TipoEnvio.FINAL;
                case "TOTAL": return Caratula_TipoEnvio.TOTAL;
                case "AJUSTE": return Caratula_TipoEnvio.AJUSTE;
                // The message quotes the argument as it was passed in, before collapsing, so any
                // stray whitespace stays visible in the error text.
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Caratula_TipoEnvio [" + enumValue + "]");
            }
        }


        /// <summary>
        /// A fresh StringCollection is built on every call, so a caller may add to or remove from
        /// it without affecting what later calls return.
        /// </summary>
        public static StringCollection Caratula_TipoEnvioNames()
        {
            StringCollection names = new StringCollection();
            Type enumtype = typeof(Caratula_TipoEnvio);
            // Enum.GetValues yields the members sorted by underlying value, here 0..3, so the list
            // reads PARCIAL, FINAL, TOTAL, AJUSTE; each value goes back through the ToString
            // helper, so a member left out of that switch would make this method throw.
            foreach(Caratula_TipoEnvio _enum in Enum.GetValues(enumtype))
            {
                names.Add(Caratula_TipoEnvioToString(_enum));
            }
            return names;
        }


        /// <summary>
        /// Three members with values 0..2; default(Caratula_TipoLibro), as seen in an unassigned
        /// field of this type, equals MENSUAL because MENSUAL has value 0.
        /// </summary>
        public enum Caratula_TipoLibro : int
        {
            MENSUAL = 0,
            ESPECIAL = 1,
            RECTIFICA = 2,
        }

        /// <summary>
        /// Round trip example: RECTIFICA, value 2, becomes "RECTIFICA", and handing that text to
        /// Caratula_TipoLibroFromString gives back the member with value 2.
        /// </summary>
        public static String Caratula_TipoLibroToString(Caratula_TipoLibro enumValue)
        {
            switch(enumValue)
            {
                case Caratula_TipoLibro.MENSUAL: return "MENSUAL";
                case Caratula_TipoLibro.ESPECIAL: return "ESPECIAL";
                case Caratula_TipoLibro.RECTIFICA: return "RECTIFICA";
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Caratula_TipoLibro [" + enumValue.ToString() + "]");
            }
        }


        /// <summary>
        /// A digit string such as "2" is rejected even though RECTIFICA has value 2; only the three
        /// words are accepted.
        /// </summary>
        public static Caratula_TipoLibro Caratula_TipoLibroFromString(String enumValue)
        {
            switch(LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
            {
                case "MENSUAL": return Caratula_TipoLibro.MENSUAL;
                case "ESPECIAL": return Caratula_TipoLibro.ESPECIAL;
                case "RECTIFICA": return Caratula_TipoLibro.RECTIFICA;
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Caratula_TipoLibro [" + enumValue + "]");
            }
        }


        /// <summary>
        /// Returns three entries, MENSUAL, ESPECIAL and RECTIFICA, in that order because their
        /// values ascend in declaration order.
        /// </summary>
        public static StringCollection Caratula_TipoLibroNames()
        {
            StringCollection names = new StringCollection();
            Type enumtype = typeof(Caratula_TipoLibro);
            foreach(Caratula_TipoLibro _enum in Enum.GetValues(enumtype))
            {
                names.Add(Caratula_TipoLibroToString(_enum));
            }
            return names;
        }


        /// <summary>
        /// Two members, COMPRA = 0 and VENTA = 1; the numbers only fix the order and are never
        /// written out as codes.
        /// </summary>
        public enum Caratula_TipoOperacion : int
        {
            COMPRA = 0,
            VENTA = 1,
        }

        /// <summary>
        /// Anything cast in other than 0 or 1, for example (Caratula_TipoOperacion)2, reaches the
        /// default branch and the message shows [2].
        /// </summary>
        public static String Caratula_TipoOperacionToString(Caratula_TipoOperacion enumValue)
        {
            switch(enumValue)
            {
                case Caratula_TipoOperacion.COMPRA: return "COMPRA";
                case Caratula_TipoOperacion.VENTA: return "VENTA";
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Caratula_TipoOperacion [" + enumValue.ToString() + "]");
            }
        }


        /// <summary>
        /// Mixed-case input such as "Venta" throws because the labels compare ordinally; the caller
        /// has to supply the exact upper-case word.
        /// </summary>
        public static Caratula_TipoOperacion Caratula_TipoOperacionFromString(String enumValue)
        {
            switch(LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
            {
                case "COMPRA": return Caratula_TipoOperacion.COMPRA;
                case "VENTA": return Caratula_TipoOperacion.VENTA;
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Caratula_TipoOperacion [" + enumValue + "]");
            }
        }


        /// <summary>
        /// Yields "COMPRA" then "VENTA".
        /// </summary>
        public static StringCollection Caratula_TipoOperacionNames()
        {
            StringCollection names = new StringCollection();
            Type enumtype = typeof(Caratula_TipoOperacion);
            foreach(Caratula_TipoOperacion _enum in Enum.GetValues(enumtype))
            {
                names.Add(Caratula_TipoOperacionToString(_enum));
            }
            return names;
        }


        /// <summary>
        /// Only one member, A, with value 0; since default(Detalle_Anulado) is also A, this type
        /// alone cannot tell an unset field from an explicit A.
        /// </summary>
        public enum Detalle_Anulado : int
        {
            A = 0,
        }

        /// <summary>
        /// (Detalle_Anulado)1, or any other non-zero cast, has no case and throws.
        /// </summary>
        public static String Detalle_AnuladoToString(Detalle_Anulado enumValue)
        {
            switch(enumValue)
            {
                case Detalle_Anulado.A: return "A";
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Detalle_Anulado [" + enumValue.ToString() + "]");
            }
        }


        /// <summary>
        /// Accepts only the single capital letter "A"; "a" and every other string throw.
        /// </summary>
        public static Detalle_Anulado Detalle_AnuladoFromString(String enumValue)
        {
            switch(LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
            {
                case "A": return Detalle_Anulado.A;
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Detalle_Anulado [" + enumValue + "]");
            }
        }


        /// <summary>
        /// The returned collection always holds exactly one entry, "A".
        /// </summary>
        public static StringCollection Detalle_AnuladoNames()
        {
            StringCollection names = new StringCollection();
            Type enumtype = typeof(Detalle_Anulado);
            foreach(Detalle_Anulado _enum in Enum.GetValues(enumtype))
            {
                names.Add(Detalle_AnuladoToString(_enum));
            }
            return names;
        }


        /// <summary>
        /// Single member n1 whose int value is 0 but whose text code is "1"; formatting the int
        /// would give "0", which is not the code.
        /// </summary>
        public enum Detalle_Emisor : int
        {
            n1 = 0,
        }

        /// <summary>
        /// This switch is the only way to get the code, since Detalle_Emisor.n1.ToString() returns
        /// the identifier "n1", not "1".
        /// </summary>
        public static String Detalle_EmisorToString(Detalle_Emisor enumValue)
        {
            switch(enumValue)
            {
                case Detalle_Emisor.n1: return "1";
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Detalle_Emisor [" + enumValue.ToString() + "]");
            }
        }


        /// <summary>
        /// Only "1" is accepted; the identifier text "n1" throws, and so does "0", the member's int
        /// value.
        /// </summary>
        public static Detalle_Emisor Detalle_EmisorFromString(String enumValue)
        {
            switch(LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
            {
                case "1": return Detalle_Emisor.n1;
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Detalle_Emisor [" + enumValue + "]");
            }
        }


        /// <summary>
        /// Produces a one-entry collection containing "1".
        /// </summary>
        public static StringCollection Detalle_EmisorNames()
        {
            StringCollection names = new StringCollection();
            Type enumtype = typeof(Detalle_Emisor);
            foreach(Detalle_Emisor _enum in Enum.GetValues(enumtype))
            {
                names.Add(Detalle_EmisorToString(_enum));
            }
            return names;
        }


        /// <summary>
        /// Same shape as Detalle_Emisor yet a distinct type: a value of one is not assignable to
        /// the other without a cast, even though both map n1 to "1".
        /// </summary>
        public enum Detalle_IndFactCompra : int
        {
            n1 = 0,
        }

        /// <summary>
        /// (Detalle_IndFactCompra)0 is the only defined value; any other cast throws with its
        /// number in brackets.
        /// </summary>
        public static String Detalle_IndFactCompraToString(Detalle_IndFactCompra enumValue)
        {
            switch(enumValue)
            {
                case Detalle_IndFactCompra.n1: return "1";
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Detalle_IndFactCompra [" + enumValue.ToString() + "]");
            }
        }


        /// <summary>
        /// Padded input such as " 1 " goes through WhitespaceUtils.Collapse first, and only a
        /// result that is exactly "1" matches.
        /// </summary>
        public static Detalle_IndFactCompra Detalle_IndFactCompraFromString(String enumValue)
        {
            switch(LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
            {
                case "1": return Detalle_IndFactCompra.n1;
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Detalle_IndFactCompra [" + enumValue + "]");
            }
        }


        /// <summary>
        /// One entry, "1".
        /// </summary>
        public static StringCollection Detalle_IndFactCompraNames()
        {
            StringCollection names = new StringCollection();
            Type enumtype = typeof(Detalle_IndFactCompra);
            foreach(Detalle_IndFactCompra _enum in Enum.GetValues(enumtype))
            {
                names.Add(Detalle_IndFactCompraToString(_enum));
            }
            return names;
        }


        /// <summary>
        /// Three members with values 0..2 and codes "1" to "3", so each code is its value plus one:
        /// n3 has value 2 and text "3".
        /// </summary>
        public enum Detalle_IndServicio : int
        {
            n1 = 0,
            n2 = 1,
            n3 = 2,
        }

        /// <summary>
        /// The off-by-one between value and code is bridged only by these labels; a caller casting
        /// a code straight to the enum, as in (Detalle_IndServicio)3, gets an undefined value that
        /// this method rejects with [3].
        /// </summary>
        public static String Detalle_IndServicioToString(Detalle_IndServicio enumValue)
        {
            switch(enumValue)
            {
                case Detalle_IndServicio.n1: return "1";
                case Detalle_IndServicio.n2: return "2";
                case Detalle_IndServicio.n3: return "3";
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Detalle_IndServicio [" + enumValue.ToString() + "]");
            }
        }


        /// <summary>
        /// "0" and "4" throw; "3" yields n3, whose int value is 2.
        /// </summary>
        public static Detalle_IndServicio Detalle_IndServicioFromString(String enumValue)
        {
            switch(LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
            {
                case "1": return Detalle_IndServicio.n1;
                case "2": return Detalle_IndServicio.n2;
                case "3": return Detalle_IndServicio.n3;
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Detalle_IndServicio [" + enumValue + "]");
            }
        }


        /// <summary>
        /// Entries come out as "1", "2", "3", following the ascending values 0, 1, 2.
        /// </summary>
        public static StringCollection Detalle_IndServicioNames()
        {
            StringCollection names = new StringCollection();
            Type enumtype = typeof(Detalle_IndServicio);
            foreach(Detalle_IndServicio _enum in Enum.GetValues(enumtype))
            {
                names.Add(Detalle_IndServicioToString(_enum));
            }
            return names;
        }


        /// <summary>
        /// Single member n1 with value 0, so default(Detalle_IndSinCosto) is n1 and formats as "1"
        /// through the ToString helper.
        /// </summary>
        public enum Detalle_IndSinCosto : int
        {
            n1 = 0,
        }

        /// <summary>
        /// Any value other than 0 cast into this type throws.
        /// </summary>
        public static String Detalle_IndSinCostoToString(Detalle_IndSinCosto enumValue)
        {
            switch(enumValue)
            {
                case Detalle_IndSinCosto.n1: return "1";
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Detalle_IndSinCosto [" + enumValue.ToString() + "]");
            }
        }


        /// <summary>
        /// Only "1" maps back; "0", the member's int value, throws.
        /// </summary>
        public static Detalle_IndSinCosto Detalle_IndSinCostoFromString(String enumValue)
        {
            switch(LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
            {
                case "1": return Detalle_IndSinCosto.n1;
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Detalle_IndSinCosto [" + enumValue + "]");
            }
        }


        /// <summary>
        /// One entry, "1".
        /// </summary>
        public static StringCollection Detalle_IndSinCostoNames()
        {
            StringCollection names = new StringCollection();
            Type enumtype = typeof(Detalle_IndSinCosto);
            foreach(Detalle_IndSinCosto _enum in Enum.GetValues(enumtype))
            {
                names.Add(Detalle_IndSinCostoToString(_enum));
            }
            return names;
        }


        /// <summary>
        /// Codes "1" and "2" sit on values 0 and 1.
        /// </summary>
        public enum Detalle_Operacion : int
        {
            n1 = 0,
            n2 = 1,
        }

        /// <summary>
        /// n2, value 1, maps to "2"; (Detalle_Operacion)2 is undefined and the message shows [2],
        /// the value rather than any code.
        /// </summary>
        public static String Detalle_OperacionToString(Detalle_Operacion enumValue)
        {
            switch(enumValue)
            {
                case Detalle_Operacion.n1: return "1";
                case Detalle_Operacion.n2: return "2";
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Detalle_Operacion [" + enumValue.ToString() + "]");
            }
        }


        /// <summary>
        /// "1" and "2" are the only accepted texts; the identifiers "n1" and "n2" throw.
        /// </summary>
        public static Detalle_Operacion Detalle_OperacionFromString(String enumValue)
        {
            switch(LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
            {
                case "1": return Detalle_Operacion.n1;
                case "2": return Detalle_Operacion.n2;
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Detalle_Operacion [" + enumValue + "]");
            }
        }


        /// <summary>
        /// Yields "1" then "2".
        /// </summary>
        public static StringCollection Detalle_OperacionNames()
        {
            StringCollection names = new StringCollection();
            Type enumtype = typeof(Detalle_Operacion);
            foreach(Detalle_Operacion _enum in Enum.GetValues(enumtype))
            {
                names.Add(Detalle_OperacionToString(_enum));
            }
            return names;
        }


        /// <summary>
        /// Same members, values and codes as TotalesPeriodo_TpoImp and TotalesSegmento_TpoImp, so
        /// an int cast among the three keeps the code:
        /// (TotalesPeriodo_TpoImp)(int)Detalle_TpoImp.n2 is TotalesPeriodo_TpoImp.n2, and both
        /// format as "2".
        /// </summary>
        public enum Detalle_TpoImp : int
        {
            n1 = 0,
            n2 = 1,
        }

        /// <summary>
        /// n1, value 0, gives "1"; n2, value 1, gives "2".
        /// </summary>
        public static String Detalle_TpoImpToString(Detalle_TpoImp enumValue)
        {
            switch(enumValue)
            {
                case Detalle_TpoImp.n1: return "1";
                case Detalle_TpoImp.n2: return "2";
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Detalle_TpoImp [" + enumValue.ToString() + "]");
            }
        }


        /// <summary>
        /// Converting through text also works across the three look-alike types: the "2" produced
        /// here is accepted by the FromString helpers of the other two.
        /// </summary>
        public static Detalle_TpoImp Detalle_TpoImpFromString(String enumValue)
        {
            switch(LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
            {
                case "1": return Detalle_TpoImp.n1;
                case "2": return Detalle_TpoImp.n2;
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.Detalle_TpoImp [" + enumValue + "]");
            }
        }


        /// <summary>
        /// Two entries, "1" and "2".
        /// </summary>
        public static StringCollection Detalle_TpoImpNames()
        {
            StringCollection names = new StringCollection();
            Type enumtype = typeof(Detalle_TpoImp);
            foreach(Detalle_TpoImp _enum in Enum.GetValues(enumtype))
            {
                names.Add(Detalle_TpoImpToString(_enum));
            }
            return names;
        }


        /// <summary>
        /// Fifty-three members with values 0..52 in declaration order, which ascends by code except
        /// at the end: n500 (51) and n501 (52) follow n924 (50). The value therefore says nothing
        /// about the code; n33, for example, has value 3.
        /// </summary>
        public enum DoctoType : int
        {
            n29 = 0,
            n30 = 1,
            n32 = 2,
            n33 = 3,
            n34 = 4,
            n35 = 5,
            n38 = 6,
            n39 = 7,
            n40 = 8,
            n41 = 9,
            n43 = 10,
            n45 = 11,
            n46 = 12,
            n48 = 13,
            n53 = 14,
            n55 = 15,
            n56 = 16,
            n60 = 17,
            n61 = 18,
            n101 = 19,
            n102 = 20,
            n103 = 21,
            n104 = 22,
            n105 = 23,
            n106 = 24,
            n108 = 25,
            n109 = 26,
            n110 = 27,
            n111 = 28,
            n112 = 29,
            n175 = 30,
            n180 = 31,
            n185 = 32,
            n900 = 33,
            n901 = 34,
            n902 = 35,
            n903 = 36,
            n904 = 37,
            n905 = 38,
            n906 = 39,
            n907 = 40,
            n909 = 41,
            n910 = 42,
            n911 = 43,
            n914 = 44,
            n918 = 45,
            n919 = 46,
            n920 = 47,
            n921 = 48,
            n922 = 49,
            n924 = 50,
            n500 = 51,
            n501 = 52,
        }

        /// <summary>
        /// A member added to the enum without a matching case here makes both this method and
        /// DoctoTypeNames throw for it.
        /// </summary>
        public static String DoctoTypeToString(DoctoType enumValue)
        {
            switch(enumValue)
            {
                case DoctoType.n29: return "29";
                case DoctoType.n30: return "30";
                case DoctoType.n32: return "32";
                case DoctoType.n33: return "33";
                case DoctoType.n34: return "34";
                case DoctoType.n35: return "35";
                case DoctoType.n38: return "38";
                case DoctoType.n39: return "39";
                case DoctoType.n40: return "40";
                case DoctoType.n41: return "41";
                case DoctoType.n43: return "43";
                case DoctoType.n45: return "45";
                case DoctoType.n46: return "46";
                case DoctoType.n48: return "48";
                case DoctoType.n53: return "53";
                case DoctoType.n55: return "55";
                case DoctoType.n56: return "56";
                case DoctoType.n60: return "60";
                case DoctoType.n61: return "61";
                case DoctoType.n101: return "101";
                case DoctoType.n102: return "102";
                case DoctoType.n103: return "103";
                case DoctoType.n104: return "104";
                case DoctoType.n105: return "105";
                case DoctoType.n106: return "106";
                case DoctoType.n108: return "108";
                case DoctoType.n109: return "109";
                case DoctoType.n110: return "110";
                case DoctoType.n111: return "111";
                case DoctoType.n112: return "112";
                case DoctoType.n175: return "175";
                case DoctoType.n180: return "180";
                case DoctoType.n185: return "185";
                case DoctoType.n900: return "900";
                case DoctoType.n901: return "901";
                case DoctoType.n902: return "902";
                case DoctoType.n903: return "903";
                case DoctoType.n904: return "904";
                case DoctoType.n905: return "905";
                case DoctoType.n906: return "906";
                case DoctoType.n907: return "907";
                case DoctoType.n909: return "909";
                case DoctoType.n910: return "910";
                case DoctoType.n911: return "911";
                case DoctoType.n914: return "914";
                case DoctoType.n918: return "918";
                case DoctoType.n919: return "919";
                case DoctoType.n920: return "920";
                case DoctoType.n921: return "921";
                case DoctoType.n922: return "922";
                case DoctoType.n924: return "924";
                case DoctoType.n500: return "500";
                case DoctoType.n501: return "501";
                // An int past 52 cast to DoctoType, such as (DoctoType)53, lands here and the
                // message shows [53], which is a position, not a code.
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.DoctoType [" + enumValue.ToString() + "]");
            }
        }


        /// <summary>
        /// Codes are matched as text, so "033" or "33.0" do not equal "33" and throw; a number has
        /// to be formatted without padding or decimals before it can match.
        /// </summary>
        public static DoctoType DoctoTypeFromString(String enumValue)
        {
            switch(LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
            {
                case "29": return DoctoType.n29;
                case "30": return DoctoType.n30;
                case "32": return DoctoType.n32;
                case "33": return DoctoType.n33;
                case "34": return DoctoType.n34;
                case "35": return DoctoType.n35;
                case "38": return DoctoType.n38;
                case "39": return DoctoType.n39;
                case "40": return DoctoType.n40;
                case "41": return DoctoType.n41;
                case "43": return DoctoType.n43;
                case "45": return DoctoType.n45;
                case "46": return DoctoType.n46;
                case "48": return DoctoType.n48;
                case "53": return DoctoType.n53;
                case "55": return DoctoType.n55;
                case "56": return DoctoType.n56;
                case "60": return DoctoType.n60;
                case "61": return DoctoType.n61;
                case "101": return DoctoType.n101;
                case "102": return DoctoType.n102;
                case "103": return DoctoType.n103;
                case "104": return DoctoType.n104;
                case "105": return DoctoType.n105;
                case "106": return DoctoType.n106;
                case "108": return DoctoType.n108;
                case "109": return DoctoType.n109;
                case "110": return DoctoType.n110;
                case "111": return DoctoType.n111;
                case "112": return DoctoType.n112;
                case "175": return DoctoType.n175;
                case "180": return DoctoType.n180;
                case "185": return DoctoType.n185;
                case "900": return DoctoType.n900;
                case "901": return DoctoType.n901;
                case "902": return DoctoType.n902;
                case "903": return DoctoType.n903;
                case "904": return DoctoType.n904;
                case "905": return DoctoType.n905;
                case "906": return DoctoType.n906;
                case "907": return DoctoType.n907;
                case "909": return DoctoType.n909;
                case "910": return DoctoType.n910;
                case "911": return DoctoType.n911;
                case "914": return DoctoType.n914;
                case "918": return DoctoType.n918;
                case "919": return DoctoType.n919;
                case "920": return DoctoType.n920;
                case "921": return DoctoType.n921;
                case "922": return DoctoType.n922;
                case "924": return DoctoType.n924;
                case "500": return DoctoType.n500;
                case "501": return DoctoType.n501;
                // The raw argument is quoted, so a code with no entry, such as "31", shows up as
                // [31].
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.DoctoType [" + enumValue + "]");
            }
        }


        /// <summary>
        /// Returns 53 codes; the order comes from the underlying values, not from the codes, so the
        /// list ends "922", "924", "500", "501" and has to be sorted if numeric order is needed.
        /// </summary>
        public static StringCollection DoctoTypeNames()
        {
            StringCollection names = new StringCollection();
            Type enumtype = typeof(DoctoType);
            foreach(DoctoType _enum in Enum.GetValues(enumtype))
            {
                names.Add(DoctoTypeToString(_enum));
            }
            return names;
        }


        /// <summary>
        /// Five members; the codes jump from "4" to "9" while the values stay consecutive, so n9
        /// has value 4.
        /// </summary>
        public enum IVANoRec_CodIVANoRec : int
        {
            n1 = 0,
            n2 = 1,
            n3 = 2,
            n4 = 3,
            n9 = 4,
        }

        /// <summary>
        /// Casts of 5 or more are undefined and throw; there is likewise no member for the codes
        /// "5" to "8".
        /// </summary>
        public static String IVANoRec_CodIVANoRecToString(IVANoRec_CodIVANoRec enumValue)
        {
            switch(enumValue)
            {
                case IVANoRec_CodIVANoRec.n1: return "1";
                case IVANoRec_CodIVANoRec.n2: return "2";
                case IVANoRec_CodIVANoRec.n3: return "3";
                case IVANoRec_CodIVANoRec.n4: return "4";
                case IVANoRec_CodIVANoRec.n9: return "9";
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.IVANoRec_CodIVANoRec [" + enumValue.ToString() + "]");
            }
        }


        /// <summary>
        /// "5" through "8" throw; "9" returns n9, whose int value is 4.
        /// </summary>
        public static IVANoRec_CodIVANoRec IVANoRec_CodIVANoRecFromString(String enumValue)
        {
            switch(LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
            {
                case "1": return IVANoRec_CodIVANoRec.n1;
                case "2": return IVANoRec_CodIVANoRec.n2;
                case "3": return IVANoRec_CodIVANoRec.n3;
                case "4": return IVANoRec_CodIVANoRec.n4;
                case "9": return IVANoRec_CodIVANoRec.n9;
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.IVANoRec_CodIVANoRec [" + enumValue + "]");
            }
        }


        /// <summary>
        /// Yields "1", "2", "3", "4", "9".
        /// </summary>
        public static StringCollection IVANoRec_CodIVANoRecNames()
        {
            StringCollection names = new StringCollection();
            Type enumtype = typeof(IVANoRec_CodIVANoRec);
            foreach(IVANoRec_CodIVANoRec _enum in Enum.GetValues(enumtype))
            {
                names.Add(IVANoRec_CodIVANoRecToString(_enum));
            }
            return names;
        }


        /// <summary>
        /// Forty-four members with values 0..43 that ascend with the codes: two-digit codes from 14
        /// to 60 with 20-22, 42-43 and 54-59 absent, then three-digit codes 271 to 481. Codes 29 to
        /// 35 also appear in DoctoType, but the types are unrelated, so DoctoType.n29 has value 0
        /// while ImptoType.n29 has value 12.
        /// </summary>
        public enum ImptoType : int
        {
            n14 = 0,
            n15 = 1,
            n16 = 2,
            n17 = 3,
            n18 = 4,
            n19 = 5,
            n23 = 6,
            n24 = 7,
            n25 = 8,
            n26 = 9,
            n27 = 10,
            n28 = 11,
            n29 = 12,
            n30 = 13,
            n31 = 14,
            n32 = 15,
            n33 = 16,
            n34 = 17,
            n35 = 18,
            n36 = 19,
            n37 = 20,
            n38 = 21,
            n39 = 22,
            n40 = 23,
            n41 = 24,
            n44 = 25,
            n45 = 26,
            n46 = 27,
            n47 = 28,
            n48 = 29,
            n49 = 30,
            n50 = 31,
            n51 = 32,
            n52 = 33,
            n53 = 34,
            n60 = 35,
            n271 = 36,
            n301 = 37,
            n321 = 38,
            n331 = 39,
            n341 = 40,
            n361 = 41,
            n371 = 42,
            n481 = 43,
        }

        /// <summary>
        /// No arithmetic links value and code, so a lookup by value must go through this switch:
        /// n271 is 36 and n301 is 37, yet their codes differ by 30.
        /// </summary>
        public static String ImptoTypeToString(ImptoType enumValue)
        {
            switch(enumValue)
            {
                case ImptoType.n14: return "14";
                case ImptoType.n15: return "15";
                case ImptoType.n16: return "16";
                case ImptoType.n17: return "17";
                case ImptoType.n18: return "18";
                case ImptoType.n19: return "19";
                case ImptoType.n23: return "23";
                case ImptoType.n24: return "24";
                case ImptoType.n25: return "25";
                case ImptoType.n26: return "26";
                case ImptoType.n27: return "27";
                case ImptoType.n28: return "28";
                case ImptoType.n29: return "29";
                case ImptoType.n30: return "30";
                case ImptoType.n31: return "31";
                case ImptoType.n32: return "32";
                case ImptoType.n33: return "33";
                case ImptoType.n34: return "34";
                case ImptoType.n35: return "35";
                case ImptoType.n36: return "36";
                case ImptoType.n37: return "37";
                case ImptoType.n38: return "38";
                case ImptoType.n39: return "39";
                case ImptoType.n40: return "40";
                case ImptoType.n41: return "41";
                case ImptoType.n44: return "44";
                case ImptoType.n45: return "45";
                case ImptoType.n46: return "46";
                case ImptoType.n47: return "47";
                case ImptoType.n48: return "48";
                case ImptoType.n49: return "49";
                case ImptoType.n50: return "50";
                case ImptoType.n51: return "51";
                case ImptoType.n52: return "52";
                case ImptoType.n53: return "53";
                case ImptoType.n60: return "60";
                case ImptoType.n271: return "271";
                case ImptoType.n301: return "301";
                case ImptoType.n321: return "321";
                case ImptoType.n331: return "331";
                case ImptoType.n341: return "341";
                case ImptoType.n361: return "361";
                case ImptoType.n371: return "371";
                case ImptoType.n481: return "481";
                // An undefined value such as (ImptoType)44, one past the last member, is reported
                // as [44].
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.ImptoType [" + enumValue.ToString() + "]");
            }
        }


        /// <summary>
        /// "20" throws because the table jumps from "19" to "23"; the same holds for the other
        /// gaps.
        /// </summary>
        public static ImptoType ImptoTypeFromString(String enumValue)
        {
            switch(LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
            {
                case "14": return ImptoType.n14;
                case "15": return ImptoType.n15;
                case "16": return ImptoType.n16;
                case "17": return ImptoType.n17;
                case "18": return ImptoType.n18;
                case "19": return ImptoType.n19;
                case "23": return ImptoType.n23;
                case "24": return ImptoType.n24;
                case "25": return ImptoType.n25;
                case "26": return ImptoType.n26;
                case "27": return ImptoType.n27;
                case "28": return ImptoType.n28;
                case "29": return ImptoType.n29;
                case "30": return ImptoType.n30;
                case "31": return ImptoType.n31;
                case "32": return ImptoType.n32;
                case "33": return ImptoType.n33;
                case "34": return ImptoType.n34;
                case "35": return ImptoType.n35;
                case "36": return ImptoType.n36;
                case "37": return ImptoType.n37;
                case "38": return ImptoType.n38;
                case "39": return ImptoType.n39;
                case "40": return ImptoType.n40;
                case "41": return ImptoType.n41;
                case "44": return ImptoType.n44;
                case "45": return ImptoType.n45;
                case "46": return ImptoType.n46;
                case "47": return ImptoType.n47;
                case "48": return ImptoType.n48;
                case "49": return ImptoType.n49;
                case "50": return ImptoType.n50;
                case "51": return ImptoType.n51;
                case "52": return ImptoType.n52;
                case "53": return ImptoType.n53;
                case "60": return ImptoType.n60;
                case "271": return ImptoType.n271;
                case "301": return ImptoType.n301;
                case "321": return ImptoType.n321;
                case "331": return ImptoType.n331;
                case "341": return ImptoType.n341;
                case "361": return ImptoType.n361;
                case "371": return ImptoType.n371;
                case "481": return ImptoType.n481;
                // The message carries the uncollapsed argument.
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.ImptoType [" + enumValue + "]");
            }
        }


        /// <summary>
        /// Because values follow the codes here, the 44 entries come out in ascending numeric
        /// order, ending "371", "481".
        /// </summary>
        public static StringCollection ImptoTypeNames()
        {
            StringCollection names = new StringCollection();
            Type enumtype = typeof(ImptoType);
            foreach(ImptoType _enum in Enum.GetValues(enumtype))
            {
                names.Add(ImptoTypeToString(_enum));
            }
            return names;
        }


        /// <summary>
        /// Mirrors Detalle_TpoImp member for member: n1 = 0 with code "1", n2 = 1 with code "2".
        /// </summary>
        public enum TotalesPeriodo_TpoImp : int
        {
            n1 = 0,
            n2 = 1,
        }

        /// <summary>
        /// (TotalesPeriodo_TpoImp)2 or any other cast outside 0..1 throws with its number in
        /// brackets.
        /// </summary>
        public static String TotalesPeriodo_TpoImpToString(TotalesPeriodo_TpoImp enumValue)
        {
            switch(enumValue)
            {
                case TotalesPeriodo_TpoImp.n1: return "1";
                case TotalesPeriodo_TpoImp.n2: return "2";
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.TotalesPeriodo_TpoImp [" + enumValue.ToString() + "]");
            }
        }


        /// <summary>
        /// Only "1" and "2" are accepted, matched after WhitespaceUtils.Collapse.
        /// </summary>
        public static TotalesPeriodo_TpoImp TotalesPeriodo_TpoImpFromString(String enumValue)
        {
            switch(LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
            {
                case "1": return TotalesPeriodo_TpoImp.n1;
                case "2": return TotalesPeriodo_TpoImp.n2;
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.TotalesPeriodo_TpoImp [" + enumValue + "]");
            }
        }


        /// <summary>
        /// Two entries, "1" and "2".
        /// </summary>
        public static StringCollection TotalesPeriodo_TpoImpNames()
        {
            StringCollection names = new StringCollection();
            Type enumtype = typeof(TotalesPeriodo_TpoImp);
            foreach(TotalesPeriodo_TpoImp _enum in Enum.GetValues(enumtype))
            {
                names.Add(TotalesPeriodo_TpoImpToString(_enum));
            }
            return names;
        }


        /// <summary>
        /// Third type with the same two members, values and codes; values of these look-alike types
        /// still need an explicit cast to move from one to another.
        /// </summary>
        public enum TotalesSegmento_TpoImp : int
        {
            n1 = 0,
            n2 = 1,
        }

        /// <summary>
        /// n2, value 1, maps to "2".
        /// </summary>
        public static String TotalesSegmento_TpoImpToString(TotalesSegmento_TpoImp enumValue)
        {
            switch(enumValue)
            {
                case TotalesSegmento_TpoImp.n1: return "1";
                case TotalesSegmento_TpoImp.n2: return "2";
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.TotalesSegmento_TpoImp [" + enumValue.ToString() + "]");
            }
        }


        /// <summary>
        /// Input "0", matching n1's int value, throws; only the text codes "1" and "2" are
        /// accepted.
        /// </summary>
        public static TotalesSegmento_TpoImp TotalesSegmento_TpoImpFromString(String enumValue)
        {
            switch(LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
            {
                case "1": return TotalesSegmento_TpoImp.n1;
                case "2": return TotalesSegmento_TpoImp.n2;
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.TotalesSegmento_TpoImp [" + enumValue + "]");
            }
        }


        /// <summary>
        /// Yields "1" then "2".
        /// </summary>
        public static StringCollection TotalesSegmento_TpoImpNames()
        {
            StringCollection names = new StringCollection();
            Type enumtype = typeof(TotalesSegmento_TpoImp);
            foreach(TotalesSegmento_TpoImp _enum in Enum.GetValues(enumtype))
            {
                names.Add(TotalesSegmento_TpoImpToString(_enum));
            }
            return names;
        }


        /// <summary>
        /// Same five codes and values as IVANoRec_CodIVANoRec and TotIVANoRecA_CodIVANoRec, so
        /// moving a value among the three by int cast or through the text helpers keeps the code:
        /// n9 is value 4 and text "9" in all three.
        /// </summary>
        public enum TotIVANoRec_CodIVANoRec : int
        {
            n1 = 0,
            n2 = 1,
            n3 = 2,
            n4 = 3,
            n9 = 4,
        }

        /// <summary>
        /// A value cast from 5 upward has no case and throws.
        /// </summary>
        public static String TotIVANoRec_CodIVANoRecToString(TotIVANoRec_CodIVANoRec enumValue)
        {
            switch(enumValue)
            {
                case TotIVANoRec_CodIVANoRec.n1: return "1";
                case TotIVANoRec_CodIVANoRec.n2: return "2";
                case TotIVANoRec_CodIVANoRec.n3: return "3";
                case TotIVANoRec_CodIVANoRec.n4: return "4";
                case TotIVANoRec_CodIVANoRec.n9: return "9";
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.TotIVANoRec_CodIVANoRec [" + enumValue.ToString() + "]");
            }
        }


        /// <summary>
        /// "9" returns n9 with value 4; "5" to "8" throw.
        /// </summary>
        public static TotIVANoRec_CodIVANoRec TotIVANoRec_CodIVANoRecFromString(String enumValue)
        {
            switch(LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
            {
                case "1": return TotIVANoRec_CodIVANoRec.n1;
                case "2": return TotIVANoRec_CodIVANoRec.n2;
                case "3": return TotIVANoRec_CodIVANoRec.n3;
                case "4": return TotIVANoRec_CodIVANoRec.n4;
                case "9": return TotIVANoRec_CodIVANoRec.n9;
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.TotIVANoRec_CodIVANoRec [" + enumValue + "]");
            }
        }


        /// <summary>
        /// Five entries, "1" to "4" then "9".
        /// </summary>
        public static StringCollection TotIVANoRec_CodIVANoRecNames()
        {
            StringCollection names = new StringCollection();
            Type enumtype = typeof(TotIVANoRec_CodIVANoRec);
            foreach(TotIVANoRec_CodIVANoRec _enum in Enum.GetValues(enumtype))
            {
                names.Add(TotIVANoRec_CodIVANoRecToString(_enum));
            }
            return names;
        }


        /// <summary>
        /// Repeats the member list of TotIVANoRec_CodIVANoRec exactly, with n9 again at value 4.
        /// </summary>
        public enum TotIVANoRecA_CodIVANoRec : int
        {
            n1 = 0,
            n2 = 1,
            n3 = 2,
            n4 = 3,
            n9 = 4,
        }

        /// <summary>
        /// Each of the five members maps to its single-digit code; any other cast value throws.
        /// </summary>
        public static String TotIVANoRecA_CodIVANoRecToString(TotIVANoRecA_CodIVANoRec enumValue)
        {
            switch(enumValue)
            {
                case TotIVANoRecA_CodIVANoRec.n1: return "1";
                case TotIVANoRecA_CodIVANoRec.n2: return "2";
                case TotIVANoRecA_CodIVANoRec.n3: return "3";
                case TotIVANoRecA_CodIVANoRec.n4: return "4";
                case TotIVANoRecA_CodIVANoRec.n9: return "9";
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.TotIVANoRecA_CodIVANoRec [" + enumValue.ToString() + "]");
            }
        }


        /// <summary>
        /// Padded input is collapsed first, then must equal one of the five codes exactly.
        /// </summary>
        public static TotIVANoRecA_CodIVANoRec TotIVANoRecA_CodIVANoRecFromString(String enumValue)
        {
            switch(LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
            {
                case "1": return TotIVANoRecA_CodIVANoRec.n1;
                case "2": return TotIVANoRecA_CodIVANoRec.n2;
                case "3": return TotIVANoRecA_CodIVANoRec.n3;
                case "4": return TotIVANoRecA_CodIVANoRec.n4;
                case "9": return TotIVANoRecA_CodIVANoRec.n9;
                default: throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for LibCV.SiiDte.Enumerations.TotIVANoRecA_CodIVANoRec [" + enumValue + "]");
            }
        }


        /// <summary>
        /// Returns the same five codes in the same order as the other two look-alike Names helpers.
        /// </summary>
        public static StringCollection TotIVANoRecA_CodIVANoRecNames()
        {
            StringCollection names = new StringCollection();
            Type enumtype = typeof(TotIVANoRecA_CodIVANoRec);
            foreach(TotIVANoRecA_CodIVANoRec _enum in Enum.GetValues(enumtype))
            {
                names.Add(TotIVANoRecA_CodIVANoRecToString(_enum));
            }
            return names;
        }
    }
}
