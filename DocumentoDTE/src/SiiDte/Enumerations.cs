/*
 * Each nested enum holds one closed list of codes, and each list has three static methods: one
 * turns a member into its code text, one turns code text back into a member, and one gathers every
 * code text in declaration order. Member names such as n33, Percent or CORONASpaceDIN are not the
 * code text, so the ToString and FromString switches are the only place where names and codes are
 * tied together. Each Names method builds its list by calling the matching ToString on every
 * member, so a member with no case in that switch makes Names throw. The methods keep no shared
 * state, and any value outside a list ends in LtInvalidValueException.
 */
#pragma warning disable 1591 // disable warning about missing comments in generated source
#pragma warning disable 1572, 1573  // disable warning about missing comments for parameters
#pragma warning disable 1587  // disable warning about invalid documentation tags

using System;
using System.Xml.Serialization;
using System.Collections.Specialized;

using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte {
    /// <summary>
    /// Acts only as a container with no fields and no instance members, so every conversion is
    /// reached through the class name; for example,
    /// Enumerations.DTETypeToString(Enumerations.DTEType.n33) returns "33". The enums are nested
    /// here, which is why every reference in the file is written Enumerations.X, even inside the
    /// class.
    /// </summary>
    public class Enumerations {
        #region MedioPagoType



        /// <summary>
        /// Maps each MedioPagoType member to its code text, which for this list equals the member
        /// name, so CF gives "CF". The result still comes from the switch rather than from
        /// Enum.ToString, so this list follows the same path as the lists whose member names differ
        /// from their codes.
        /// </summary>
        public static string MedioPagoTypeToString(Enumerations.MedioPagoType enumValue)
        {
            // Each case returns at once, so there is no fall-through between labels, and every
            // member declared in the enum has exactly one case here.
            switch (enumValue)
            {
                case Enumerations.MedioPagoType.CH:
                    return "CH";
                case Enumerations.MedioPagoType.LT:
                    return "LT";
                case Enumerations.MedioPagoType.EF:
                    return "EF";
                case Enumerations.MedioPagoType.PE:
                    return "PE";
                case Enumerations.MedioPagoType.TC:
                    return "TC";
                case Enumerations.MedioPagoType.CF:
                    return "CF";
                case Enumerations.MedioPagoType.OT:
                    return "OT";
                default:
                    // Reached only by a number cast to MedioPagoType that matches no member. The
                    // seven members hold 0 to 6, so (MedioPagoType)7 lands here, and the message
                    // ends in "[7]" because an undefined enum value prints as its number.
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.MedioPagoType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Reverses MedioPagoTypeToString. The text is passed through WhitespaceUtils.Collapse,
        /// then compared exactly and case-sensitively against the seven labels, so "TC" yields TC
        /// while "tc" falls to the default and throws.
        /// </summary>
        public static Enumerations.MedioPagoType MedioPagoTypeFromString(string enumValue)
        {
            // The switch compares the collapsed string, not the raw argument, so only the
            // collapsed form has to equal a label such as "CH".
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "CH":
                    return Enumerations.MedioPagoType.CH;
                case "LT":
                    return Enumerations.MedioPagoType.LT;
                case "EF":
                    return Enumerations.MedioPagoType.EF;
                case "PE":
                    return Enumerations.MedioPagoType.PE;
                case "TC":
                    return Enumerations.MedioPagoType.TC;
                case "CF":
                    return Enumerations.MedioPagoType.CF;
                case "OT":
                    return Enumerations.MedioPagoType.OT;
                default:
                    // The message quotes the text as it was passed in, not the collapsed form used
                    // for matching, so the reported value may differ in whitespace from what the
                    // switch compared.
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.MedioPagoType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Builds a fresh StringCollection on every call, so a caller may add to or remove from the
        /// result without changing later results; for this list it holds the seven codes from "CH"
        /// to "OT".
        /// </summary>
        public static StringCollection MedioPagoTypeNames()
        {
            // Nothing is cached between calls, so Enum.GetValues and the seven ToString lookups
            // run again each time this method is used.
            StringCollection values = new StringCollection();

            // Enum.GetValues takes a Type argument rather than a type parameter, so the enum's
            // Type object is fetched first.
            Type t = typeof(Enumerations.MedioPagoType);
            // Enum.GetValues returns the members ordered by numeric value, and since no member has
            // an explicit value, that is declaration order. Each member goes through
            // MedioPagoTypeToString, so a member with no case there would make this loop throw
            // instead of skipping it.
            foreach (Enumerations.MedioPagoType enumValue in Enum.GetValues(t))
                values.Add(Enumerations.MedioPagoTypeToString(enumValue));

            // The collection holds one string per member and no duplicates, because each member
            // maps to a distinct code in MedioPagoTypeToString.
            return values;
        }

        #endregion

        #region DTEType






        /// <summary>
        /// Member names carry an n prefix because a C# identifier cannot start with a digit; the
        /// code text is the digits alone, so n56 becomes "56". The number behind n56 is 4, not 56,
        /// so casting a member to int never gives its code.
        /// </summary>
        public static string DTETypeToString(Enumerations.DTEType enumValue)
        {
            // Six cases, one per member; the text for each case must match the label in
            // DTETypeFromString exactly, or a value written out would not read back.
            switch (enumValue)
            {
                case Enumerations.DTEType.n33:
                    return "33";
                case Enumerations.DTEType.n34:
                    return "34";
                case Enumerations.DTEType.n46:
                    return "46";
                case Enumerations.DTEType.n52:
                    return "52";
                case Enumerations.DTEType.n56:
                    return "56";
                case Enumerations.DTEType.n61:
                    return "61";
                default:
                    // Any DTEType number from 6 upward, or any negative one, matches no case and
                    // throws here. For example, (DTEType)33 is not n33; it is an undefined value
                    // and ends in this exception with "[33]" in the message.
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DTEType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Matches the collapsed text against the six code strings by exact string comparison, not
        /// by numeric value, so "52" gives n52 while "052" or "52.0" reach the default and throw.
        /// </summary>
        public static Enumerations.DTEType DTETypeFromString(string enumValue)
        {
            // Because the labels are strings, no integer parsing takes place, and a code outside
            // the six always ends in the default rather than in an undefined enum value.
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "33":
                    return Enumerations.DTEType.n33;
                case "34":
                    return Enumerations.DTEType.n34;
                case "46":
                    return Enumerations.DTEType.n46;
                case "52":
                    return Enumerations.DTEType.n52;
                case "56":
                    return Enumerations.DTEType.n56;
                case "61":
                    return Enumerations.DTEType.n61;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DTEType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns the six codes in declaration order: "33", "34", "46", "52", "56", "61".
        /// </summary>
        public static StringCollection DTETypeNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.DTEType);
            // Each member passes through DTETypeToString, so the collection holds code text such
            // as "33", never member names such as "n33".
            foreach (Enumerations.DTEType enumValue in Enum.GetValues(t))
                values.Add(Enumerations.DTETypeToString(enumValue));

            return values;
        }

        #endregion

        #region DocType






        /// <summary>
        /// Produces the same text as DTETypeToString for the matching member, so DocType.n61 also
        /// yields "61". The two methods are independent, and a change to one list does not reach
        /// the other.
        /// </summary>
        public static string DocTypeToString(Enumerations.DocType enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.DocType.n33:
                    return "33";
                case Enumerations.DocType.n34:
                    return "34";
                case Enumerations.DocType.n46:
                    return "46";
                case Enumerations.DocType.n52:
                    return "52";
                case Enumerations.DocType.n56:
                    return "56";
                case Enumerations.DocType.n61:
                    return "61";
                default:
                    // Undefined numbers such as (DocType)6 land here. The message names DocType,
                    // which tells the two look-alike lists apart when the error is read.
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DocType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts exactly the six strings that DTETypeFromString accepts and returns the DocType
        /// member of the same name, so the two parsers differ only in the type they return and the
        /// name in their error message.
        /// </summary>
        public static Enumerations.DocType DocTypeFromString(string enumValue)
        {
            // Collapse runs before the switch, so the labels are compared with the collapsed text;
            // the labels themselves are bare digit strings with no spaces.
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "33":
                    return Enumerations.DocType.n33;
                case "34":
                    return Enumerations.DocType.n34;
                case "46":
                    return Enumerations.DocType.n46;
                case "52":
                    return Enumerations.DocType.n52;
                case "56":
                    return Enumerations.DocType.n56;
                case "61":
                    return Enumerations.DocType.n61;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DocType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Lists the six codes in enum order, which is ascending here only because the members are
        /// declared in ascending order of their codes.
        /// </summary>
        public static StringCollection DocTypeNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.DocType);
            // The loop relies on DocTypeToString covering every member; the six cases there match
            // the six members here one for one.
            foreach (Enumerations.DocType enumValue in Enum.GetValues(t))
                values.Add(Enumerations.DocTypeToString(enumValue));

            return values;
        }

        #endregion

        #region TipoTransVENTA




        public static string TipoTransVENTAToString(Enumerations.TipoTransVENTA enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.TipoTransVENTA.n1:
                    return "1";
                case Enumerations.TipoTransVENTA.n2:
                    return "2";
                case Enumerations.TipoTransVENTA.n3:
                    return "3";
                case Enumerations.TipoTransVENTA.n4:
                    return "4";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.TipoTransVENTA [" + enumValue + "]");
            }
        }

        public static Enumerations.TipoTransVENTA TipoTransVENTAFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.TipoTransVENTA.n1;
                case "2":
                    return Enumerations.TipoTransVENTA.n2;
                case "3":
                    return Enumerations.TipoTransVENTA.n3;
                case "4":
                    return Enumerations.TipoTransVENTA.n4;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.TipoTransVENTA [" + enumValue + "]");
            }
        }

        public static StringCollection TipoTransVENTANames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.TipoTransVENTA);
            foreach (Enumerations.TipoTransVENTA enumValue in Enum.GetValues(t))
                values.Add(Enumerations.TipoTransVENTAToString(enumValue));

            return values;
        }

        #endregion

        #region LIQType



        /// <summary>
        /// Only n43 is defined, so the single case returns "43" and every other number throws.
        /// </summary>
        public static string LIQTypeToString(Enumerations.LIQType enumValue)
        {
            // A switch with one case plus a default, kept in the same shape as the larger lists so
            // all conversions behave alike on undefined values.
            switch (enumValue)
            {
                case Enumerations.LIQType.n43:
                    return "43";
                default:
                    // With a single member at value 0, (LIQType)1 or any other nonzero value ends
                    // here.
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.LIQType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts the lone code "43" and nothing else. Other digit strings such as "33" reach the
        /// default, even though they are valid in the other document-code lists.
        /// </summary>
        public static Enumerations.LIQType LIQTypeFromString(string enumValue)
        {
            // Collapse is applied even for a single label, so whitespace handling is the same as
            // in every other parser in this class.
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "43":
                    return Enumerations.LIQType.n43;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.LIQType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Always returns a one-element collection containing "43".
        /// </summary>
        public static StringCollection LIQTypeNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.LIQType);
            foreach (Enumerations.LIQType enumValue in Enum.GetValues(t))
                values.Add(Enumerations.LIQTypeToString(enumValue));

            return values;
        }

        #endregion

        #region DineroPorcentajeType




        /// <summary>
        /// The two members map to symbols rather than to their names: Percent gives "%" and Dollar
        /// gives "$". Enum.ToString would give "Percent", so it cannot take the place of this
        /// method when writing the code.
        /// </summary>
        public static string DineroPorcentajeTypeToString(Enumerations.DineroPorcentajeType enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.DineroPorcentajeType.Percent:
                    return "%";
                case Enumerations.DineroPorcentajeType.Dollar:
                    return "$";
                default:
                    // Only a cast number other than 0 or 1 gets here; for example,
                    // (DineroPorcentajeType)2 throws with "[2]".
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DineroPorcentajeType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Matches the one-character symbols after Collapse. The words "Percent" or "Dollar" are
        /// not accepted and throw, so member names never round-trip through this parser.
        /// </summary>
        public static Enumerations.DineroPorcentajeType DineroPorcentajeTypeFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "%":
                    return Enumerations.DineroPorcentajeType.Percent;
                case "$":
                    return Enumerations.DineroPorcentajeType.Dollar;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DineroPorcentajeType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "%" then "$", since Percent has value 0 and Dollar value 1.
        /// </summary>
        public static StringCollection DineroPorcentajeTypeNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.DineroPorcentajeType);
            foreach (Enumerations.DineroPorcentajeType enumValue in Enum.GetValues(t))
                values.Add(Enumerations.DineroPorcentajeTypeToString(enumValue));

            return values;
        }

        #endregion

        #region ImpAdicDTEType



        /// <summary>
        /// Maps 44 members to their code text. The codes are not contiguous: no 20 to 22, 29, 42 or
        /// 43 appear, and after 55 the list jumps to the three-digit codes 271 through 481.
        /// </summary>
        public static string ImpAdicDTETypeToString(Enumerations.ImpAdicDTEType enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.ImpAdicDTEType.n14:
                    return "14";
                case Enumerations.ImpAdicDTEType.n15:
                    return "15";
                case Enumerations.ImpAdicDTEType.n16:
                    return "16";
                case Enumerations.ImpAdicDTEType.n17:
                    return "17";
                case Enumerations.ImpAdicDTEType.n18:
                    return "18";
                case Enumerations.ImpAdicDTEType.n19:
                    return "19";
                case Enumerations.ImpAdicDTEType.n23:
                    return "23";
                case Enumerations.ImpAdicDTEType.n24:
                    return "24";
                case Enumerations.ImpAdicDTEType.n25:
                    return "25";
                case Enumerations.ImpAdicDTEType.n26:
                    return "26";
                case Enumerations.ImpAdicDTEType.n27:
                    return "27";
                case Enumerations.ImpAdicDTEType.n28:
                    return "28";
                case Enumerations.ImpAdicDTEType.n30:
                    return "30";
                case Enumerations.ImpAdicDTEType.n31:
                    return "31";
                case Enumerations.ImpAdicDTEType.n32:
                    return "32";
                case Enumerations.ImpAdicDTEType.n33:
                    return "33";
                case Enumerations.ImpAdicDTEType.n34:
                    return "34";
                case Enumerations.ImpAdicDTEType.n35:
                    return "35";
                case Enumerations.ImpAdicDTEType.n36:
                    return "36";
                case Enumerations.ImpAdicDTEType.n37:
                    return "37";
                case Enumerations.ImpAdicDTEType.n38:
                    return "38";
                case Enumerations.ImpAdicDTEType.n39:
                    return "39";
                case Enumerations.ImpAdicDTEType.n40:
                    return "40";
                case Enumerations.ImpAdicDTEType.n41:
                    return "41";
                case Enumerations.ImpAdicDTEType.n44:
                    return "44";
                case Enumerations.ImpAdicDTEType.n45:
                    return "45";
                case Enumerations.ImpAdicDTEType.n46:
                    return "46";
                case Enumerations.ImpAdicDTEType.n47:
                    return "47";
                case Enumerations.ImpAdicDTEType.n48:
                    return "48";
                case Enumerations.ImpAdicDTEType.n49:
                    return "49";
                case Enumerations.ImpAdicDTEType.n50:
                    return "50";
                case Enumerations.ImpAdicDTEType.n51:
                    return "51";
                case Enumerations.ImpAdicDTEType.n52:
                    return "52";
                case Enumerations.ImpAdicDTEType.n53:
                    return "53";
                case Enumerations.ImpAdicDTEType.n54:
                    return "54";
                case Enumerations.ImpAdicDTEType.n55:
                    return "55";
                // Three-digit codes follow the two-digit ones in declaration order, so n271 has
                // value 36 even though its code is larger than any before it.
                case Enumerations.ImpAdicDTEType.n271:
                    return "271";
                case Enumerations.ImpAdicDTEType.n301:
                    return "301";
                case Enumerations.ImpAdicDTEType.n321:
                    return "321";
                case Enumerations.ImpAdicDTEType.n331:
                    return "331";
                case Enumerations.ImpAdicDTEType.n341:
                    return "341";
                case Enumerations.ImpAdicDTEType.n361:
                    return "361";
                case Enumerations.ImpAdicDTEType.n371:
                    return "371";
                case Enumerations.ImpAdicDTEType.n481:
                    return "481";
                default:
                    // Any number outside 0 to 43 lands here; for example, (ImpAdicDTEType)44 is
                    // undefined because n481, the last member, has value 43.
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ImpAdicDTEType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Compares the collapsed text with all 44 labels in one switch; a miss on every label ends
        /// in the default throw rather than a null or a fallback member.
        /// </summary>
        public static Enumerations.ImpAdicDTEType ImpAdicDTETypeFromString(string enumValue)
        {
            // "29" is not among these labels and throws here, although ImpAdicTypeFromString
            // accepts it, so the two parsers differ on exactly that one code.
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "14":
                    return Enumerations.ImpAdicDTEType.n14;
                case "15":
                    return Enumerations.ImpAdicDTEType.n15;
                case "16":
                    return Enumerations.ImpAdicDTEType.n16;
                case "17":
                    return Enumerations.ImpAdicDTEType.n17;
                case "18":
                    return Enumerations.ImpAdicDTEType.n18;
                case "19":
                    return Enumerations.ImpAdicDTEType.n19;
                case "23":
                    return Enumerations.ImpAdicDTEType.n23;
                case "24":
                    return Enumerations.ImpAdicDTEType.n24;
                case "25":
                    return Enumerations.ImpAdicDTEType.n25;
                case "26":
                    return Enumerations.ImpAdicDTEType.n26;
                case "27":
                    return Enumerations.ImpAdicDTEType.n27;
                case "28":
                    return Enumerations.ImpAdicDTEType.n28;
                case "30":
                    return Enumerations.ImpAdicDTEType.n30;
                case "31":
                    return Enumerations.ImpAdicDTEType.n31;
                case "32":
                    return Enumerations.ImpAdicDTEType.n32;
                case "33":
                    return Enumerations.ImpAdicDTEType.n33;
                case "34":
                    return Enumerations.ImpAdicDTEType.n34;
                case "35":
                    return Enumerations.ImpAdicDTEType.n35;
                case "36":
                    return Enumerations.ImpAdicDTEType.n36;
                case "37":
                    return Enumerations.ImpAdicDTEType.n37;
                case "38":
                    return Enumerations.ImpAdicDTEType.n38;
                case "39":
                    return Enumerations.ImpAdicDTEType.n39;
                case "40":
                    return Enumerations.ImpAdicDTEType.n40;
                case "41":
                    return Enumerations.ImpAdicDTEType.n41;
                case "44":
                    return Enumerations.ImpAdicDTEType.n44;
                case "45":
                    return Enumerations.ImpAdicDTEType.n45;
                case "46":
                    return Enumerations.ImpAdicDTEType.n46;
                case "47":
                    return Enumerations.ImpAdicDTEType.n47;
                case "48":
                    return Enumerations.ImpAdicDTEType.n48;
                case "49":
                    return Enumerations.ImpAdicDTEType.n49;
                case "50":
                    return Enumerations.ImpAdicDTEType.n50;
                case "51":
                    return Enumerations.ImpAdicDTEType.n51;
                case "52":
                    return Enumerations.ImpAdicDTEType.n52;
                case "53":
                    return Enumerations.ImpAdicDTEType.n53;
                case "54":
                    return Enumerations.ImpAdicDTEType.n54;
                case "55":
                    return Enumerations.ImpAdicDTEType.n55;
                // Labels are whole strings, so "271" matches only n271; "27" matches n27 and never
                // a prefix of a longer code.
                case "271":
                    return Enumerations.ImpAdicDTEType.n271;
                case "301":
                    return Enumerations.ImpAdicDTEType.n301;
                case "321":
                    return Enumerations.ImpAdicDTEType.n321;
                case "331":
                    return Enumerations.ImpAdicDTEType.n331;
                case "341":
                    return Enumerations.ImpAdicDTEType.n341;
                case "361":
                    return Enumerations.ImpAdicDTEType.n361;
                case "371":
                    return Enumerations.ImpAdicDTEType.n371;
                case "481":
                    return Enumerations.ImpAdicDTEType.n481;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ImpAdicDTEType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns 44 codes in declaration order, "14" to "55" and then "271" to "481". The order
        /// is the enum's, not a numeric sort of the text.
        /// </summary>
        public static StringCollection ImpAdicDTETypeNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.ImpAdicDTEType);
            // One ToString call per member, 44 in all; each yields a distinct code, so the
            // collection has no duplicates.
            foreach (Enumerations.ImpAdicDTEType enumValue in Enum.GetValues(t))
                values.Add(Enumerations.ImpAdicDTETypeToString(enumValue));

            return values;
        }

        #endregion

        #region ImpAdicType



        /// <summary>
        /// Same shape as ImpAdicDTETypeToString with one more case, n29 giving "29", so this list
        /// has 45 codes.
        /// </summary>
        public static string ImpAdicTypeToString(Enumerations.ImpAdicType enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.ImpAdicType.n14:
                    return "14";
                case Enumerations.ImpAdicType.n15:
                    return "15";
                case Enumerations.ImpAdicType.n16:
                    return "16";
                case Enumerations.ImpAdicType.n17:
                    return "17";
                case Enumerations.ImpAdicType.n18:
                    return "18";
                case Enumerations.ImpAdicType.n19:
                    return "19";
                case Enumerations.ImpAdicType.n23:
                    return "23";
                case Enumerations.ImpAdicType.n24:
                    return "24";
                case Enumerations.ImpAdicType.n25:
                    return "25";
                case Enumerations.ImpAdicType.n26:
                    return "26";
                case Enumerations.ImpAdicType.n27:
                    return "27";
                case Enumerations.ImpAdicType.n28:
                    return "28";
                // This is the case ImpAdicDTEType lacks; its member holds value 12, and every
                // member declared after it sits one higher than its namesake in ImpAdicDTEType.
                case Enumerations.ImpAdicType.n29:
                    return "29";
                case Enumerations.ImpAdicType.n30:
                    return "30";
                case Enumerations.ImpAdicType.n31:
                    return "31";
                case Enumerations.ImpAdicType.n32:
                    return "32";
                case Enumerations.ImpAdicType.n33:
                    return "33";
                case Enumerations.ImpAdicType.n34:
                    return "34";
                case Enumerations.ImpAdicType.n35:
                    return "35";
                case Enumerations.ImpAdicType.n36:
                    return "36";
                case Enumerations.ImpAdicType.n37:
                    return "37";
                case Enumerations.ImpAdicType.n38:
                    return "38";
                case Enumerations.ImpAdicType.n39:
                    return "39";
                case Enumerations.ImpAdicType.n40:
                    return "40";
                case Enumerations.ImpAdicType.n41:
                    return "41";
                case Enumerations.ImpAdicType.n44:
                    return "44";
                case Enumerations.ImpAdicType.n45:
                    return "45";
                case Enumerations.ImpAdicType.n46:
                    return "46";
                case Enumerations.ImpAdicType.n47:
                    return "47";
                case Enumerations.ImpAdicType.n48:
                    return "48";
                case Enumerations.ImpAdicType.n49:
                    return "49";
                case Enumerations.ImpAdicType.n50:
                    return "50";
                case Enumerations.ImpAdicType.n51:
                    return "51";
                case Enumerations.ImpAdicType.n52:
                    return "52";
                case Enumerations.ImpAdicType.n53:
                    return "53";
                case Enumerations.ImpAdicType.n54:
                    return "54";
                case Enumerations.ImpAdicType.n55:
                    return "55";
                case Enumerations.ImpAdicType.n271:
                    return "271";
                case Enumerations.ImpAdicType.n301:
                    return "301";
                case Enumerations.ImpAdicType.n321:
                    return "321";
                case Enumerations.ImpAdicType.n331:
                    return "331";
                case Enumerations.ImpAdicType.n341:
                    return "341";
                case Enumerations.ImpAdicType.n361:
                    return "361";
                case Enumerations.ImpAdicType.n371:
                    return "371";
                case Enumerations.ImpAdicType.n481:
                    return "481";
                default:
                    // Values 0 to 44 are defined; (ImpAdicType)45 or any other undefined number
                    // throws here.
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ImpAdicType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Parses into the 45-member list. Apart from accepting "29", it takes the same text as
        /// ImpAdicDTETypeFromString, yet returns members whose numbers differ from that list from
        /// 29 onward.
        /// </summary>
        public static Enumerations.ImpAdicType ImpAdicTypeFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "14":
                    return Enumerations.ImpAdicType.n14;
                case "15":
                    return Enumerations.ImpAdicType.n15;
                case "16":
                    return Enumerations.ImpAdicType.n16;
                case "17":
                    return Enumerations.ImpAdicType.n17;
                case "18":
                    return Enumerations.ImpAdicType.n18;
                case "19":
                    return Enumerations.ImpAdicType.n19;
                case "23":
                    return Enumerations.ImpAdicType.n23;
                case "24":
                    return Enumerations.ImpAdicType.n24;
                case "25":
                    return Enumerations.ImpAdicType.n25;
                case "26":
                    return Enumerations.ImpAdicType.n26;
                case "27":
                    return Enumerations.ImpAdicType.n27;
                case "28":
                    return Enumerations.ImpAdicType.n28;
                // Accepting "29" is the one place where this parser differs from
                // ImpAdicDTETypeFromString, so text valid for ImpAdicType may be rejected by the
                // other list.
                case "29":
                    return Enumerations.ImpAdicType.n29;
                case "30":
                    return Enumerations.ImpAdicType.n30;
                case "31":
                    return Enumerations.ImpAdicType.n31;
                case "32":
                    return Enumerations.ImpAdicType.n32;
                case "33":
                    return Enumerations.ImpAdicType.n33;
                case "34":
                    return Enumerations.ImpAdicType.n34;
                case "35":
                    return Enumerations.ImpAdicType.n35;
                case "36":
                    return Enumerations.ImpAdicType.n36;
                case "37":
                    return Enumerations.ImpAdicType.n37;
                case "38":
                    return Enumerations.ImpAdicType.n38;
                case "39":
                    return Enumerations.ImpAdicType.n39;
                case "40":
                    return Enumerations.ImpAdicType.n40;
                case "41":
                    return Enumerations.ImpAdicType.n41;
                case "44":
                    return Enumerations.ImpAdicType.n44;
                case "45":
                    return Enumerations.ImpAdicType.n45;
                case "46":
                    return Enumerations.ImpAdicType.n46;
                case "47":
                    return Enumerations.ImpAdicType.n47;
                case "48":
                    return Enumerations.ImpAdicType.n48;
                case "49":
                    return Enumerations.ImpAdicType.n49;
                case "50":
                    return Enumerations.ImpAdicType.n50;
                case "51":
                    return Enumerations.ImpAdicType.n51;
                case "52":
                    return Enumerations.ImpAdicType.n52;
                case "53":
                    return Enumerations.ImpAdicType.n53;
                case "54":
                    return Enumerations.ImpAdicType.n54;
                case "55":
                    return Enumerations.ImpAdicType.n55;
                case "271":
                    return Enumerations.ImpAdicType.n271;
                case "301":
                    return Enumerations.ImpAdicType.n301;
                case "321":
                    return Enumerations.ImpAdicType.n321;
                case "331":
                    return Enumerations.ImpAdicType.n331;
                case "341":
                    return Enumerations.ImpAdicType.n341;
                case "361":
                    return Enumerations.ImpAdicType.n361;
                case "371":
                    return Enumerations.ImpAdicType.n371;
                case "481":
                    return Enumerations.ImpAdicType.n481;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ImpAdicType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns the 45 codes in declaration order, with "29" as the thirteenth entry.
        /// </summary>
        public static StringCollection ImpAdicTypeNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.ImpAdicType);
            // Every member, including n29, goes through ImpAdicTypeToString, so the count always
            // equals the number of enum members as long as each has a case.
            foreach (Enumerations.ImpAdicType enumValue in Enum.GetValues(t))
                values.Add(Enumerations.ImpAdicTypeToString(enumValue));

            return values;
        }

        #endregion

        #region EXPType



        /// <summary>
        /// Three consecutive codes, "110" to "112", from members with values 0 to 2.
        /// </summary>
        public static string EXPTypeToString(Enumerations.EXPType enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.EXPType.n110:
                    return "110";
                case Enumerations.EXPType.n111:
                    return "111";
                case Enumerations.EXPType.n112:
                    return "112";
                default:
                    // (EXPType)3 and higher, or any negative number, have no case and throw here.
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.EXPType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Only the three-digit strings match; "11" or "1100" reach the default, since the
        /// comparison is on whole strings.
        /// </summary>
        public static Enumerations.EXPType EXPTypeFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "110":
                    return Enumerations.EXPType.n110;
                case "111":
                    return Enumerations.EXPType.n111;
                case "112":
                    return Enumerations.EXPType.n112;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.EXPType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "110", "111", "112".
        /// </summary>
        public static StringCollection EXPTypeNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.EXPType);
            foreach (Enumerations.EXPType enumValue in Enum.GetValues(t))
                values.Add(Enumerations.EXPTypeToString(enumValue));

            return values;
        }

        #endregion

        #region DOCType



        /// <summary>
        /// Combines the six DTEType codes, the "43" of LIQType and the three EXPType codes into one
        /// list of ten. Member values differ between these lists, so values move between them
        /// through their text.
        /// </summary>
        public static string DOCTypeToString(Enumerations.DOCType enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.DOCType.n33:
                    return "33";
                case Enumerations.DOCType.n34:
                    return "34";
                // n43 sits between n34 and n46 here, so DOCType.n46 has value 3 while DTEType.n46
                // has value 2.
                case Enumerations.DOCType.n43:
                    return "43";
                case Enumerations.DOCType.n46:
                    return "46";
                case Enumerations.DOCType.n52:
                    return "52";
                case Enumerations.DOCType.n56:
                    return "56";
                case Enumerations.DOCType.n61:
                    return "61";
                // The three-digit codes come last and take values 7, 8 and 9, while the same codes
                // in EXPType hold 0, 1 and 2.
                case Enumerations.DOCType.n110:
                    return "110";
                case Enumerations.DOCType.n111:
                    return "111";
                case Enumerations.DOCType.n112:
                    return "112";
                default:
                    // Undefined numbers, such as (DOCType)10, land here; the ten members cover
                    // only 0 to 9.
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DOCType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Any of the ten labels is accepted after Collapse. All other text throws, including digit
        /// strings that are valid in other lists, such as "14".
        /// </summary>
        public static Enumerations.DOCType DOCTypeFromString(string enumValue)
        {
            // The labels contain both two-digit and three-digit strings; since matching is on the
            // whole string, "110" never matches "11" or "10".
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "33":
                    return Enumerations.DOCType.n33;
                case "34":
                    return Enumerations.DOCType.n34;
                case "43":
                    return Enumerations.DOCType.n43;
                case "46":
                    return Enumerations.DOCType.n46;
                case "52":
                    return Enumerations.DOCType.n52;
                case "56":
                    return Enumerations.DOCType.n56;
                case "61":
                    return Enumerations.DOCType.n61;
                case "110":
                    return Enumerations.DOCType.n110;
                case "111":
                    return Enumerations.DOCType.n111;
                case "112":
                    return Enumerations.DOCType.n112;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DOCType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Walks the ten members in value order, giving "33", "34", "43", "46", "52", "56", "61",
        /// "110", "111", "112".
        /// </summary>
        public static StringCollection DOCTypeNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.DOCType);
            // Each entry comes from DOCTypeToString, so the collection always reflects the switch
            // text even if a member name were spelled differently.
            foreach (Enumerations.DOCType enumValue in Enum.GetValues(t))
                values.Add(Enumerations.DOCTypeToString(enumValue));

            return values;
        }

        #endregion

        #region DTEFacturasType



        /// <summary>
        /// Four codes; the switch lists n43 last, in line with its position in the enum.
        /// </summary>
        public static string DTEFacturasTypeToString(Enumerations.DTEFacturasType enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.DTEFacturasType.n33:
                    return "33";
                case Enumerations.DTEFacturasType.n34:
                    return "34";
                case Enumerations.DTEFacturasType.n46:
                    return "46";
                // n43 is declared after n46, so it has value 3 and comes last in
                // DTEFacturasTypeNames.
                case Enumerations.DTEFacturasType.n43:
                    return "43";
                default:
                    // Any number other than 0 to 3 ends here; for example, (DTEFacturasType)4
                    // gives a message ending in "[4]".
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DTEFacturasType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts "33", "34", "46" and "43". The order of the case labels has no effect on the
        /// result, since each label is distinct.
        /// </summary>
        public static Enumerations.DTEFacturasType DTEFacturasTypeFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "33":
                    return Enumerations.DTEFacturasType.n33;
                case "34":
                    return Enumerations.DTEFacturasType.n34;
                case "46":
                    return Enumerations.DTEFacturasType.n46;
                // "43" is accepted by this list and by DOCType and LIQType, but not by DTEType or
                // DocType.
                case "43":
                    return Enumerations.DTEFacturasType.n43;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DTEFacturasType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Because Enum.GetValues orders by value and n43 is declared last, this returns "33",
        /// "34", "46", "43", not sorted by code; a caller that needs numeric order must sort the
        /// result itself.
        /// </summary>
        public static StringCollection DTEFacturasTypeNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.DTEFacturasType);
            // The loop order follows the enum's numeric values, not the order of cases in
            // DTEFacturasTypeToString.
            foreach (Enumerations.DTEFacturasType enumValue in Enum.GetValues(t))
                values.Add(Enumerations.DTEFacturasTypeToString(enumValue));

            return values;
        }

        #endregion

        #region TipMonType



        /// <summary>
        /// The forty member names replace each space in the code with the word Space, for example
        /// DOLARSpaceUSA for "DOLAR USA", so the text must come from this switch and never from the
        /// member name.
        /// </summary>
        public static string TipMonTypeToString(Enumerations.TipMonType enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.TipMonType.BOLIVAR:
                    return "BOLIVAR";
                case Enumerations.TipMonType.BOLIVIANO:
                    return "BOLIVIANO";
                case Enumerations.TipMonType.CHELIN:
                    return "CHELIN";
                // First of the codes that contain a space; each such label has exactly one space
                // between its two words, as "CORONA DIN" shows.
                case Enumerations.TipMonType.CORONASpaceDIN:
                    return "CORONA DIN";
                case Enumerations.TipMonType.CORONASpaceNOR:
                    return "CORONA NOR";
                case Enumerations.TipMonType.CORONASpaceSC:
                    return "CORONA SC";
                case Enumerations.TipMonType.CRUZEIROSpaceREAL:
                    return "CRUZEIRO REAL";
                case Enumerations.TipMonType.DIRHAM:
                    return "DIRHAM";
                case Enumerations.TipMonType.DOLARSpaceAUST:
                    return "DOLAR AUST";
                case Enumerations.TipMonType.DOLARSpaceCAN:
                    return "DOLAR CAN";
                case Enumerations.TipMonType.DOLARSpaceHK:
                    return "DOLAR HK";
                case Enumerations.TipMonType.DOLARSpaceNZ:
                    return "DOLAR NZ";
                case Enumerations.TipMonType.DOLARSpaceSIN:
                    return "DOLAR SIN";
                case Enumerations.TipMonType.DOLARSpaceTAI:
                    return "DOLAR TAI";
                case Enumerations.TipMonType.DOLARSpaceUSA:
                    return "DOLAR USA";
                case Enumerations.TipMonType.DRACMA:
                    return "DRACMA";
                case Enumerations.TipMonType.ESCUDO:
                    return "ESCUDO";
                case Enumerations.TipMonType.EURO:
                    return "EURO";
                case Enumerations.TipMonType.FLORIN:
                    return "FLORIN";
                case Enumerations.TipMonType.FRANCOSpaceBEL:
                    return "FRANCO BEL";
                case Enumerations.TipMonType.FRANCOSpaceFR:
                    return "FRANCO FR";
                case Enumerations.TipMonType.FRANCOSpaceSZ:
                    return "FRANCO SZ";
                case Enumerations.TipMonType.GUARANI:
                    return "GUARANI";
                case Enumerations.TipMonType.LIBRASpaceEST:
                    return "LIBRA EST";
                case Enumerations.TipMonType.LIRA:
                    return "LIRA";
                case Enumerations.TipMonType.MARCOSpaceAL:
                    return "MARCO AL";
                case Enumerations.TipMonType.MARCOSpaceFIN:
                    return "MARCO FIN";
                case Enumerations.TipMonType.NUEVOSpaceSOL:
                    return "NUEVO SOL";
                // "OTRAS MONEDAS" is written with the same single inner space; the member name
                // joins the two words with Space just as the others do.
                case Enumerations.TipMonType.OTRASSpaceMONEDAS:
                    return "OTRAS MONEDAS";
                case Enumerations.TipMonType.PESETA:
                    return "PESETA";
                // "PESO" and the four "PESO ..." codes are separate members; PESO itself has no
                // suffix and maps to the bare word.
                case Enumerations.TipMonType.PESO:
                    return "PESO";
                case Enumerations.TipMonType.PESOSpaceCL:
                    return "PESO CL";
                case Enumerations.TipMonType.PESOSpaceCOL:
                    return "PESO COL";
                case Enumerations.TipMonType.PESOSpaceMEX:
                    return "PESO MEX";
                case Enumerations.TipMonType.PESOSpaceURUG:
                    return "PESO URUG";
                case Enumerations.TipMonType.RAND:
                    return "RAND";
                case Enumerations.TipMonType.RENMINBI:
                    return "RENMINBI";
                case Enumerations.TipMonType.RUPIA:
                    return "RUPIA";
                case Enumerations.TipMonType.SUCRE:
                    return "SUCRE";
                case Enumerations.TipMonType.YEN:
                    return "YEN";
                default:
                    // Only a cast number outside 0 to 39 reaches this throw, because each of the
                    // forty members has a case above.
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.TipMonType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Parses currency text into TipMonType. After Collapse, the text must equal one of forty
        /// labels exactly, with matching upper case and inner spacing.
        /// </summary>
        public static Enumerations.TipMonType TipMonTypeFromString(string enumValue)
        {
            // The switch compares whole values, so there is no prefix matching: "PESO CL" never
            // resolves to PESO, and "PESO" never resolves to any of the "PESO ..." members.
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "BOLIVAR":
                    return Enumerations.TipMonType.BOLIVAR;
                case "BOLIVIANO":
                    return Enumerations.TipMonType.BOLIVIANO;
                case "CHELIN":
                    return Enumerations.TipMonType.CHELIN;
                // The collapsed input must have one space between the words to match; "CORONA_DIN"
                // or "CORONADIN" fall to the default.
                case "CORONA DIN":
                    return Enumerations.TipMonType.CORONASpaceDIN;
                case "CORONA NOR":
                    return Enumerations.TipMonType.CORONASpaceNOR;
                case "CORONA SC":
                    return Enumerations.TipMonType.CORONASpaceSC;
                case "CRUZEIRO REAL":
                    return Enumerations.TipMonType.CRUZEIROSpaceREAL;
                case "DIRHAM":
                    return Enumerations.TipMonType.DIRHAM;
                case "DOLAR AUST":
                    return Enumerations.TipMonType.DOLARSpaceAUST;
                case "DOLAR CAN":
                    return Enumerations.TipMonType.DOLARSpaceCAN;
                case "DOLAR HK":
                    return Enumerations.TipMonType.DOLARSpaceHK;
                case "DOLAR NZ":
                    return Enumerations.TipMonType.DOLARSpaceNZ;
                case "DOLAR SIN":
                    return Enumerations.TipMonType.DOLARSpaceSIN;
                case "DOLAR TAI":
                    return Enumerations.TipMonType.DOLARSpaceTAI;
                case "DOLAR USA":
                    return Enumerations.TipMonType.DOLARSpaceUSA;
                case "DRACMA":
                    return Enumerations.TipMonType.DRACMA;
                case "ESCUDO":
                    return Enumerations.TipMonType.ESCUDO;
                case "EURO":
                    return Enumerations.TipMonType.EURO;
                case "FLORIN":
                    return Enumerations.TipMonType.FLORIN;
                case "FRANCO BEL":
                    return Enumerations.TipMonType.FRANCOSpaceBEL;
                case "FRANCO FR":
                    return Enumerations.TipMonType.FRANCOSpaceFR;
                case "FRANCO SZ":
                    return Enumerations.TipMonType.FRANCOSpaceSZ;
                case "GUARANI":
                    return Enumerations.TipMonType.GUARANI;
                case "LIBRA EST":
                    return Enumerations.TipMonType.LIBRASpaceEST;
                case "LIRA":
                    return Enumerations.TipMonType.LIRA;
                case "MARCO AL":
                    return Enumerations.TipMonType.MARCOSpaceAL;
                case "MARCO FIN":
                    return Enumerations.TipMonType.MARCOSpaceFIN;
                case "NUEVO SOL":
                    return Enumerations.TipMonType.NUEVOSpaceSOL;
                case "OTRAS MONEDAS":
                    return Enumerations.TipMonType.OTRASSpaceMONEDAS;
                case "PESETA":
                    return Enumerations.TipMonType.PESETA;
                case "PESO":
                    return Enumerations.TipMonType.PESO;
                case "PESO CL":
                    return Enumerations.TipMonType.PESOSpaceCL;
                case "PESO COL":
                    return Enumerations.TipMonType.PESOSpaceCOL;
                case "PESO MEX":
                    return Enumerations.TipMonType.PESOSpaceMEX;
                case "PESO URUG":
                    return Enumerations.TipMonType.PESOSpaceURUG;
                case "RAND":
                    return Enumerations.TipMonType.RAND;
                case "RENMINBI":
                    return Enumerations.TipMonType.RENMINBI;
                case "RUPIA":
                    return Enumerations.TipMonType.RUPIA;
                case "SUCRE":
                    return Enumerations.TipMonType.SUCRE;
                case "YEN":
                    return Enumerations.TipMonType.YEN;
                default:
                    // The message shows the raw argument, so a lower-case value such as "euro",
                    // which the case-sensitive switch rejects, appears here as it was given.
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.TipMonType [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns all forty codes in declaration order, which is alphabetical by code, from
        /// "BOLIVAR" to "YEN".
        /// </summary>
        public static StringCollection TipMonTypeNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.TipMonType);
            // Every entry comes from TipMonTypeToString, so the list holds "DOLAR USA" with its
            // space, not "DOLARSpaceUSA".
            foreach (Enumerations.TipMonType enumValue in Enum.GetValues(t))
                values.Add(Enumerations.TipMonTypeToString(enumValue));

            return values;
        }

        #endregion

        #region TipoTransCOMPRA



        /// <summary>
        /// Seven codes, "1" to "7", from members n1 to n7 with values 0 to 6.
        /// </summary>
        public static string TipoTransCOMPRAToString(Enumerations.TipoTransCOMPRA enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.TipoTransCOMPRA.n1:
                    return "1";
                case Enumerations.TipoTransCOMPRA.n2:
                    return "2";
                case Enumerations.TipoTransCOMPRA.n3:
                    return "3";
                case Enumerations.TipoTransCOMPRA.n4:
                    return "4";
                case Enumerations.TipoTransCOMPRA.n5:
                    return "5";
                case Enumerations.TipoTransCOMPRA.n6:
                    return "6";
                case Enumerations.TipoTransCOMPRA.n7:
                    return "7";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.TipoTransCOMPRA [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts the same "1" to "4" as TipoTransVENTAFromString, plus "5" to "7"; which parser
        /// is called decides whether "5" is valid.
        /// </summary>
        public static Enumerations.TipoTransCOMPRA TipoTransCOMPRAFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.TipoTransCOMPRA.n1;
                case "2":
                    return Enumerations.TipoTransCOMPRA.n2;
                case "3":
                    return Enumerations.TipoTransCOMPRA.n3;
                case "4":
                    return Enumerations.TipoTransCOMPRA.n4;
                case "5":
                    return Enumerations.TipoTransCOMPRA.n5;
                case "6":
                    return Enumerations.TipoTransCOMPRA.n6;
                case "7":
                    return Enumerations.TipoTransCOMPRA.n7;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.TipoTransCOMPRA [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "1" through "7" in order.
        /// </summary>
        public static StringCollection TipoTransCOMPRANames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.TipoTransCOMPRA);
            foreach (Enumerations.TipoTransCOMPRA enumValue in Enum.GetValues(t))
                values.Add(Enumerations.TipoTransCOMPRAToString(enumValue));

            return values;
        }

        #endregion

        #region Comisiones_TipoMovim



        /// <summary>
        /// Two one-letter codes, "C" and "O", equal to the member names; C has value 0 and O value
        /// 1.
        /// </summary>
        public static string Comisiones_TipoMovimToString(Enumerations.Comisiones_TipoMovim enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.Comisiones_TipoMovim.C:
                    return "C";
                case Enumerations.Comisiones_TipoMovim.O:
                    return "O";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Comisiones_TipoMovim [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Only upper-case "C" or "O" after Collapse; "c" throws because the string switch is
        /// case-sensitive.
        /// </summary>
        public static Enumerations.Comisiones_TipoMovim Comisiones_TipoMovimFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "C":
                    return Enumerations.Comisiones_TipoMovim.C;
                case "O":
                    return Enumerations.Comisiones_TipoMovim.O;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Comisiones_TipoMovim [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "C" then "O".
        /// </summary>
        public static StringCollection Comisiones_TipoMovimNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.Comisiones_TipoMovim);
            foreach (Enumerations.Comisiones_TipoMovim enumValue in Enum.GetValues(t))
                values.Add(Enumerations.Comisiones_TipoMovimToString(enumValue));

            return values;
        }

        #endregion

        #region ComisionesA_TipoMovim



        /// <summary>
        /// Same mapping as Comisiones_TipoMovimToString, but typed on its own enum, so a value of
        /// one cannot be passed to the other without a cast.
        /// </summary>
        public static string ComisionesA_TipoMovimToString(Enumerations.ComisionesA_TipoMovim enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.ComisionesA_TipoMovim.C:
                    return "C";
                case Enumerations.ComisionesA_TipoMovim.O:
                    return "O";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ComisionesA_TipoMovim [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts the same two letters as Comisiones_TipoMovimFromString; the error message names
        /// ComisionesA_TipoMovim, so the two can be told apart in a failure.
        /// </summary>
        public static Enumerations.ComisionesA_TipoMovim ComisionesA_TipoMovimFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "C":
                    return Enumerations.ComisionesA_TipoMovim.C;
                case "O":
                    return Enumerations.ComisionesA_TipoMovim.O;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ComisionesA_TipoMovim [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Two entries, "C" and "O", in member order.
        /// </summary>
        public static StringCollection ComisionesA_TipoMovimNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.ComisionesA_TipoMovim);
            foreach (Enumerations.ComisionesA_TipoMovim enumValue in Enum.GetValues(t))
                values.Add(Enumerations.ComisionesA_TipoMovimToString(enumValue));

            return values;
        }

        #endregion

        #region Detalle_IndExe



        /// <summary>
        /// Six codes, "1" to "6", from members whose values are 0 to 5, so the text is never the
        /// member's own number.
        /// </summary>
        public static string Detalle_IndExeToString(Enumerations.Detalle_IndExe enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.Detalle_IndExe.n1:
                    return "1";
                case Enumerations.Detalle_IndExe.n2:
                    return "2";
                case Enumerations.Detalle_IndExe.n3:
                    return "3";
                case Enumerations.Detalle_IndExe.n4:
                    return "4";
                case Enumerations.Detalle_IndExe.n5:
                    return "5";
                case Enumerations.Detalle_IndExe.n6:
                    return "6";
                default:
                    // (Detalle_IndExe)6 is undefined, since n6 holds 5, and ends here with "[6]".
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Detalle_IndExe [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts the six single-digit strings; "0" and "7" reach the default.
        /// </summary>
        public static Enumerations.Detalle_IndExe Detalle_IndExeFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.Detalle_IndExe.n1;
                case "2":
                    return Enumerations.Detalle_IndExe.n2;
                case "3":
                    return Enumerations.Detalle_IndExe.n3;
                case "4":
                    return Enumerations.Detalle_IndExe.n4;
                case "5":
                    return Enumerations.Detalle_IndExe.n5;
                case "6":
                    return Enumerations.Detalle_IndExe.n6;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Detalle_IndExe [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "1" to "6".
        /// </summary>
        public static StringCollection Detalle_IndExeNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.Detalle_IndExe);
            foreach (Enumerations.Detalle_IndExe enumValue in Enum.GetValues(t))
                values.Add(Enumerations.Detalle_IndExeToString(enumValue));

            return values;
        }

        #endregion

        #region DetalleA_IndExe



        /// <summary>
        /// Same six codes as Detalle_IndExe. The two methods are separate, so each throws with its
        /// own type name.
        /// </summary>
        public static string DetalleA_IndExeToString(Enumerations.DetalleA_IndExe enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.DetalleA_IndExe.n1:
                    return "1";
                case Enumerations.DetalleA_IndExe.n2:
                    return "2";
                case Enumerations.DetalleA_IndExe.n3:
                    return "3";
                case Enumerations.DetalleA_IndExe.n4:
                    return "4";
                case Enumerations.DetalleA_IndExe.n5:
                    return "5";
                case Enumerations.DetalleA_IndExe.n6:
                    return "6";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DetalleA_IndExe [" + enumValue + "]");
            }
        }

        /// <summary>
        /// The text accepted here is exactly the text accepted by Detalle_IndExeFromString and
        /// DetalleB_IndExeFromString.
        /// </summary>
        public static Enumerations.DetalleA_IndExe DetalleA_IndExeFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.DetalleA_IndExe.n1;
                case "2":
                    return Enumerations.DetalleA_IndExe.n2;
                case "3":
                    return Enumerations.DetalleA_IndExe.n3;
                case "4":
                    return Enumerations.DetalleA_IndExe.n4;
                case "5":
                    return Enumerations.DetalleA_IndExe.n5;
                case "6":
                    return Enumerations.DetalleA_IndExe.n6;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DetalleA_IndExe [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Six entries, "1" through "6", in member order.
        /// </summary>
        public static StringCollection DetalleA_IndExeNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.DetalleA_IndExe);
            foreach (Enumerations.DetalleA_IndExe enumValue in Enum.GetValues(t))
                values.Add(Enumerations.DetalleA_IndExeToString(enumValue));

            return values;
        }

        #endregion

        #region DetalleB_IndExe



        /// <summary>
        /// Third copy of the six-code mapping; a change to the allowed codes must be made in each
        /// copy that should follow it.
        /// </summary>
        public static string DetalleB_IndExeToString(Enumerations.DetalleB_IndExe enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.DetalleB_IndExe.n1:
                    return "1";
                case Enumerations.DetalleB_IndExe.n2:
                    return "2";
                case Enumerations.DetalleB_IndExe.n3:
                    return "3";
                case Enumerations.DetalleB_IndExe.n4:
                    return "4";
                case Enumerations.DetalleB_IndExe.n5:
                    return "5";
                case Enumerations.DetalleB_IndExe.n6:
                    return "6";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DetalleB_IndExe [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Collapses the input, then matches "1" to "6" exactly.
        /// </summary>
        public static Enumerations.DetalleB_IndExe DetalleB_IndExeFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.DetalleB_IndExe.n1;
                case "2":
                    return Enumerations.DetalleB_IndExe.n2;
                case "3":
                    return Enumerations.DetalleB_IndExe.n3;
                case "4":
                    return Enumerations.DetalleB_IndExe.n4;
                case "5":
                    return Enumerations.DetalleB_IndExe.n5;
                case "6":
                    return Enumerations.DetalleB_IndExe.n6;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DetalleB_IndExe [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Same result as the other two IndExe lists, built from this enum's own members.
        /// </summary>
        public static StringCollection DetalleB_IndExeNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.DetalleB_IndExe);
            foreach (Enumerations.DetalleB_IndExe enumValue in Enum.GetValues(t))
                values.Add(Enumerations.DetalleB_IndExeToString(enumValue));

            return values;
        }

        #endregion

        #region DscRcgGlobal_TpoMov



        /// <summary>
        /// Two letters: D (value 0) gives "D" and R (value 1) gives "R".
        /// </summary>
        public static string DscRcgGlobal_TpoMovToString(Enumerations.DscRcgGlobal_TpoMov enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.DscRcgGlobal_TpoMov.D:
                    return "D";
                case Enumerations.DscRcgGlobal_TpoMov.R:
                    return "R";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobal_TpoMov [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Only "D" or "R" after Collapse; any other letter, or the lower-case form, throws.
        /// </summary>
        public static Enumerations.DscRcgGlobal_TpoMov DscRcgGlobal_TpoMovFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "D":
                    return Enumerations.DscRcgGlobal_TpoMov.D;
                case "R":
                    return Enumerations.DscRcgGlobal_TpoMov.R;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobal_TpoMov [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "D" then "R".
        /// </summary>
        public static StringCollection DscRcgGlobal_TpoMovNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.DscRcgGlobal_TpoMov);
            foreach (Enumerations.DscRcgGlobal_TpoMov enumValue in Enum.GetValues(t))
                values.Add(Enumerations.DscRcgGlobal_TpoMovToString(enumValue));

            return values;
        }

        #endregion

        #region DscRcgGlobal_IndExeDR



        /// <summary>
        /// Two codes, "1" and "2", for members with values 0 and 1.
        /// </summary>
        public static string DscRcgGlobal_IndExeDRToString(Enumerations.DscRcgGlobal_IndExeDR enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.DscRcgGlobal_IndExeDR.n1:
                    return "1";
                case Enumerations.DscRcgGlobal_IndExeDR.n2:
                    return "2";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobal_IndExeDR [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Text beyond "1" and "2", such as "3", which the six-code IndExe lists accept, throws
        /// here.
        /// </summary>
        public static Enumerations.DscRcgGlobal_IndExeDR DscRcgGlobal_IndExeDRFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.DscRcgGlobal_IndExeDR.n1;
                case "2":
                    return Enumerations.DscRcgGlobal_IndExeDR.n2;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobal_IndExeDR [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "1" and "2".
        /// </summary>
        public static StringCollection DscRcgGlobal_IndExeDRNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.DscRcgGlobal_IndExeDR);
            foreach (Enumerations.DscRcgGlobal_IndExeDR enumValue in Enum.GetValues(t))
                values.Add(Enumerations.DscRcgGlobal_IndExeDRToString(enumValue));

            return values;
        }

        #endregion

        #region DscRcgGlobalA_TpoMov



        /// <summary>
        /// Same D/R mapping as DscRcgGlobal_TpoMovToString, on its own type.
        /// </summary>
        public static string DscRcgGlobalA_TpoMovToString(Enumerations.DscRcgGlobalA_TpoMov enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.DscRcgGlobalA_TpoMov.D:
                    return "D";
                case Enumerations.DscRcgGlobalA_TpoMov.R:
                    return "R";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_TpoMov [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts "D" and "R" exactly, after Collapse.
        /// </summary>
        public static Enumerations.DscRcgGlobalA_TpoMov DscRcgGlobalA_TpoMovFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "D":
                    return Enumerations.DscRcgGlobalA_TpoMov.D;
                case "R":
                    return Enumerations.DscRcgGlobalA_TpoMov.R;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_TpoMov [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Two entries, "D" and "R".
        /// </summary>
        public static StringCollection DscRcgGlobalA_TpoMovNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.DscRcgGlobalA_TpoMov);
            foreach (Enumerations.DscRcgGlobalA_TpoMov enumValue in Enum.GetValues(t))
                values.Add(Enumerations.DscRcgGlobalA_TpoMovToString(enumValue));

            return values;
        }

        #endregion

        #region DscRcgGlobalA_TpoValor



        /// <summary>
        /// Maps to symbols as DineroPorcentajeTypeToString does: Percent to "%" and Dollar to "$".
        /// </summary>
        public static string DscRcgGlobalA_TpoValorToString(Enumerations.DscRcgGlobalA_TpoValor enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.DscRcgGlobalA_TpoValor.Percent:
                    return "%";
                case Enumerations.DscRcgGlobalA_TpoValor.Dollar:
                    return "$";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_TpoValor [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Matches "%" or "$"; the member names themselves are rejected.
        /// </summary>
        public static Enumerations.DscRcgGlobalA_TpoValor DscRcgGlobalA_TpoValorFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "%":
                    return Enumerations.DscRcgGlobalA_TpoValor.Percent;
                case "$":
                    return Enumerations.DscRcgGlobalA_TpoValor.Dollar;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_TpoValor [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "%" then "$", since Percent is declared first.
        /// </summary>
        public static StringCollection DscRcgGlobalA_TpoValorNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.DscRcgGlobalA_TpoValor);
            foreach (Enumerations.DscRcgGlobalA_TpoValor enumValue in Enum.GetValues(t))
                values.Add(Enumerations.DscRcgGlobalA_TpoValorToString(enumValue));

            return values;
        }

        #endregion

        #region DscRcgGlobalA_IndExeDR



        /// <summary>
        /// Same two codes as DscRcgGlobal_IndExeDR, with the same member values.
        /// </summary>
        public static string DscRcgGlobalA_IndExeDRToString(Enumerations.DscRcgGlobalA_IndExeDR enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.DscRcgGlobalA_IndExeDR.n1:
                    return "1";
                case Enumerations.DscRcgGlobalA_IndExeDR.n2:
                    return "2";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_IndExeDR [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Only "1" and "2" are accepted.
        /// </summary>
        public static Enumerations.DscRcgGlobalA_IndExeDR DscRcgGlobalA_IndExeDRFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.DscRcgGlobalA_IndExeDR.n1;
                case "2":
                    return Enumerations.DscRcgGlobalA_IndExeDR.n2;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_IndExeDR [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Two entries, "1" and "2".
        /// </summary>
        public static StringCollection DscRcgGlobalA_IndExeDRNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.DscRcgGlobalA_IndExeDR);
            foreach (Enumerations.DscRcgGlobalA_IndExeDR enumValue in Enum.GetValues(t))
                values.Add(Enumerations.DscRcgGlobalA_IndExeDRToString(enumValue));

            return values;
        }

        #endregion

        #region GuiaExport_CdgTraslado



        /// <summary>
        /// Four codes, "1" to "4", for members with values 0 to 3.
        /// </summary>
        public static string GuiaExport_CdgTrasladoToString(Enumerations.GuiaExport_CdgTraslado enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.GuiaExport_CdgTraslado.n1:
                    return "1";
                case Enumerations.GuiaExport_CdgTraslado.n2:
                    return "2";
                case Enumerations.GuiaExport_CdgTraslado.n3:
                    return "3";
                case Enumerations.GuiaExport_CdgTraslado.n4:
                    return "4";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.GuiaExport_CdgTraslado [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts "1" to "4"; other digits throw.
        /// </summary>
        public static Enumerations.GuiaExport_CdgTraslado GuiaExport_CdgTrasladoFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.GuiaExport_CdgTraslado.n1;
                case "2":
                    return Enumerations.GuiaExport_CdgTraslado.n2;
                case "3":
                    return Enumerations.GuiaExport_CdgTraslado.n3;
                case "4":
                    return Enumerations.GuiaExport_CdgTraslado.n4;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.GuiaExport_CdgTraslado [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns the four codes in order.
        /// </summary>
        public static StringCollection GuiaExport_CdgTrasladoNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.GuiaExport_CdgTraslado);
            foreach (Enumerations.GuiaExport_CdgTraslado enumValue in Enum.GetValues(t))
                values.Add(Enumerations.GuiaExport_CdgTrasladoToString(enumValue));

            return values;
        }

        #endregion

        #region IdDoc_IndNoRebaja



        /// <summary>
        /// A list of one: n1 gives "1", and every other number throws.
        /// </summary>
        public static string IdDoc_IndNoRebajaToString(Enumerations.IdDoc_IndNoRebaja enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.IdDoc_IndNoRebaja.n1:
                    return "1";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_IndNoRebaja [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Only "1" is accepted; "0" throws like any other text.
        /// </summary>
        public static Enumerations.IdDoc_IndNoRebaja IdDoc_IndNoRebajaFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.IdDoc_IndNoRebaja.n1;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_IndNoRebaja [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Always a one-element collection holding "1".
        /// </summary>
        public static StringCollection IdDoc_IndNoRebajaNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.IdDoc_IndNoRebaja);
            foreach (Enumerations.IdDoc_IndNoRebaja enumValue in Enum.GetValues(t))
                values.Add(Enumerations.IdDoc_IndNoRebajaToString(enumValue));

            return values;
        }

        #endregion

        #region IdDoc_TipoDespacho



        /// <summary>
        /// Three codes, "1" to "3", for values 0 to 2.
        /// </summary>
        public static string IdDoc_TipoDespachoToString(Enumerations.IdDoc_TipoDespacho enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.IdDoc_TipoDespacho.n1:
                    return "1";
                case Enumerations.IdDoc_TipoDespacho.n2:
                    return "2";
                case Enumerations.IdDoc_TipoDespacho.n3:
                    return "3";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_TipoDespacho [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts "1", "2" or "3".
        /// </summary>
        public static Enumerations.IdDoc_TipoDespacho IdDoc_TipoDespachoFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.IdDoc_TipoDespacho.n1;
                case "2":
                    return Enumerations.IdDoc_TipoDespacho.n2;
                case "3":
                    return Enumerations.IdDoc_TipoDespacho.n3;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_TipoDespacho [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "1", "2", "3".
        /// </summary>
        public static StringCollection IdDoc_TipoDespachoNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.IdDoc_TipoDespacho);
            foreach (Enumerations.IdDoc_TipoDespacho enumValue in Enum.GetValues(t))
                values.Add(Enumerations.IdDoc_TipoDespachoToString(enumValue));

            return values;
        }

        #endregion

        #region IdDoc_IndTraslado



        /// <summary>
        /// Nine codes, "1" to "9", the longest of the digit lists, from values 0 to 8.
        /// </summary>
        public static string IdDoc_IndTrasladoToString(Enumerations.IdDoc_IndTraslado enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.IdDoc_IndTraslado.n1:
                    return "1";
                case Enumerations.IdDoc_IndTraslado.n2:
                    return "2";
                case Enumerations.IdDoc_IndTraslado.n3:
                    return "3";
                case Enumerations.IdDoc_IndTraslado.n4:
                    return "4";
                case Enumerations.IdDoc_IndTraslado.n5:
                    return "5";
                case Enumerations.IdDoc_IndTraslado.n6:
                    return "6";
                case Enumerations.IdDoc_IndTraslado.n7:
                    return "7";
                case Enumerations.IdDoc_IndTraslado.n8:
                    return "8";
                case Enumerations.IdDoc_IndTraslado.n9:
                    return "9";
                default:
                    // (IdDoc_IndTraslado)9 is undefined, since n9 holds 8, and throws here.
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_IndTraslado [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Every single digit except "0" is accepted; "10" has two characters and throws.
        /// </summary>
        public static Enumerations.IdDoc_IndTraslado IdDoc_IndTrasladoFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.IdDoc_IndTraslado.n1;
                case "2":
                    return Enumerations.IdDoc_IndTraslado.n2;
                case "3":
                    return Enumerations.IdDoc_IndTraslado.n3;
                case "4":
                    return Enumerations.IdDoc_IndTraslado.n4;
                case "5":
                    return Enumerations.IdDoc_IndTraslado.n5;
                case "6":
                    return Enumerations.IdDoc_IndTraslado.n6;
                case "7":
                    return Enumerations.IdDoc_IndTraslado.n7;
                case "8":
                    return Enumerations.IdDoc_IndTraslado.n8;
                case "9":
                    return Enumerations.IdDoc_IndTraslado.n9;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_IndTraslado [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns nine entries, "1" to "9".
        /// </summary>
        public static StringCollection IdDoc_IndTrasladoNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.IdDoc_IndTraslado);
            foreach (Enumerations.IdDoc_IndTraslado enumValue in Enum.GetValues(t))
                values.Add(Enumerations.IdDoc_IndTrasladoToString(enumValue));

            return values;
        }

        #endregion

        #region IdDoc_TpoImpresion



        /// <summary>
        /// Two letters: N gives "N" and T gives "T".
        /// </summary>
        public static string IdDoc_TpoImpresionToString(Enumerations.IdDoc_TpoImpresion enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.IdDoc_TpoImpresion.N:
                    return "N";
                case Enumerations.IdDoc_TpoImpresion.T:
                    return "T";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_TpoImpresion [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Only upper-case "N" or "T" match.
        /// </summary>
        public static Enumerations.IdDoc_TpoImpresion IdDoc_TpoImpresionFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "N":
                    return Enumerations.IdDoc_TpoImpresion.N;
                case "T":
                    return Enumerations.IdDoc_TpoImpresion.T;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_TpoImpresion [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "N" then "T".
        /// </summary>
        public static StringCollection IdDoc_TpoImpresionNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.IdDoc_TpoImpresion);
            foreach (Enumerations.IdDoc_TpoImpresion enumValue in Enum.GetValues(t))
                values.Add(Enumerations.IdDoc_TpoImpresionToString(enumValue));

            return values;
        }

        #endregion

        #region IdDoc_IndServicio



        /// <summary>
        /// Three codes, "1" to "3", for values 0 to 2.
        /// </summary>
        public static string IdDoc_IndServicioToString(Enumerations.IdDoc_IndServicio enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.IdDoc_IndServicio.n1:
                    return "1";
                case Enumerations.IdDoc_IndServicio.n2:
                    return "2";
                case Enumerations.IdDoc_IndServicio.n3:
                    return "3";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_IndServicio [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts "1" to "3"; "4" and "5", which are valid for IdDocB_IndServicio, throw here.
        /// </summary>
        public static Enumerations.IdDoc_IndServicio IdDoc_IndServicioFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.IdDoc_IndServicio.n1;
                case "2":
                    return Enumerations.IdDoc_IndServicio.n2;
                case "3":
                    return Enumerations.IdDoc_IndServicio.n3;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_IndServicio [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "1", "2", "3".
        /// </summary>
        public static StringCollection IdDoc_IndServicioNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.IdDoc_IndServicio);
            foreach (Enumerations.IdDoc_IndServicio enumValue in Enum.GetValues(t))
                values.Add(Enumerations.IdDoc_IndServicioToString(enumValue));

            return values;
        }

        #endregion

        #region IdDoc_MntBruto



        /// <summary>
        /// One code, "1", from the single member.
        /// </summary>
        public static string IdDoc_MntBrutoToString(Enumerations.IdDoc_MntBruto enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.IdDoc_MntBruto.n1:
                    return "1";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_MntBruto [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Only "1" is accepted.
        /// </summary>
        public static Enumerations.IdDoc_MntBruto IdDoc_MntBrutoFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.IdDoc_MntBruto.n1;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_MntBruto [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns a single entry, "1".
        /// </summary>
        public static StringCollection IdDoc_MntBrutoNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.IdDoc_MntBruto);
            foreach (Enumerations.IdDoc_MntBruto enumValue in Enum.GetValues(t))
                values.Add(Enumerations.IdDoc_MntBrutoToString(enumValue));

            return values;
        }

        #endregion

        #region IdDoc_FmaPago



        /// <summary>
        /// Three codes, "1" to "3", for values 0 to 2.
        /// </summary>
        public static string IdDoc_FmaPagoToString(Enumerations.IdDoc_FmaPago enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.IdDoc_FmaPago.n1:
                    return "1";
                case Enumerations.IdDoc_FmaPago.n2:
                    return "2";
                case Enumerations.IdDoc_FmaPago.n3:
                    return "3";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_FmaPago [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts "1", "2" and "3" exactly.
        /// </summary>
        public static Enumerations.IdDoc_FmaPago IdDoc_FmaPagoFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.IdDoc_FmaPago.n1;
                case "2":
                    return Enumerations.IdDoc_FmaPago.n2;
                case "3":
                    return Enumerations.IdDoc_FmaPago.n3;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_FmaPago [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Three entries, in order.
        /// </summary>
        public static StringCollection IdDoc_FmaPagoNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.IdDoc_FmaPago);
            foreach (Enumerations.IdDoc_FmaPago enumValue in Enum.GetValues(t))
                values.Add(Enumerations.IdDoc_FmaPagoToString(enumValue));

            return values;
        }

        #endregion

        #region IdDoc_TpoCtaPago



        /// <summary>
        /// Three word codes equal to the member names: AHORRO, CORRIENTE, VISTA.
        /// </summary>
        public static string IdDoc_TpoCtaPagoToString(Enumerations.IdDoc_TpoCtaPago enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.IdDoc_TpoCtaPago.AHORRO:
                    return "AHORRO";
                case Enumerations.IdDoc_TpoCtaPago.CORRIENTE:
                    return "CORRIENTE";
                case Enumerations.IdDoc_TpoCtaPago.VISTA:
                    return "VISTA";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_TpoCtaPago [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Whole-word, case-sensitive match; "Ahorro" throws.
        /// </summary>
        public static Enumerations.IdDoc_TpoCtaPago IdDoc_TpoCtaPagoFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "AHORRO":
                    return Enumerations.IdDoc_TpoCtaPago.AHORRO;
                case "CORRIENTE":
                    return Enumerations.IdDoc_TpoCtaPago.CORRIENTE;
                case "VISTA":
                    return Enumerations.IdDoc_TpoCtaPago.VISTA;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_TpoCtaPago [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "AHORRO", "CORRIENTE", "VISTA", in declaration order, which is also
        /// alphabetical.
        /// </summary>
        public static StringCollection IdDoc_TpoCtaPagoNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.IdDoc_TpoCtaPago);
            foreach (Enumerations.IdDoc_TpoCtaPago enumValue in Enum.GetValues(t))
                values.Add(Enumerations.IdDoc_TpoCtaPagoToString(enumValue));

            return values;
        }

        #endregion

        #region IdDocA_IndServicio



        /// <summary>
        /// Same three codes as IdDoc_IndServicio, on its own type.
        /// </summary>
        public static string IdDocA_IndServicioToString(Enumerations.IdDocA_IndServicio enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.IdDocA_IndServicio.n1:
                    return "1";
                case Enumerations.IdDocA_IndServicio.n2:
                    return "2";
                case Enumerations.IdDocA_IndServicio.n3:
                    return "3";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocA_IndServicio [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts "1" to "3" after Collapse.
        /// </summary>
        public static Enumerations.IdDocA_IndServicio IdDocA_IndServicioFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.IdDocA_IndServicio.n1;
                case "2":
                    return Enumerations.IdDocA_IndServicio.n2;
                case "3":
                    return Enumerations.IdDocA_IndServicio.n3;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocA_IndServicio [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns three entries, "1" to "3".
        /// </summary>
        public static StringCollection IdDocA_IndServicioNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.IdDocA_IndServicio);
            foreach (Enumerations.IdDocA_IndServicio enumValue in Enum.GetValues(t))
                values.Add(Enumerations.IdDocA_IndServicioToString(enumValue));

            return values;
        }

        #endregion

        #region IdDocA_MntBruto



        /// <summary>
        /// One code, "1", as in IdDoc_MntBruto.
        /// </summary>
        public static string IdDocA_MntBrutoToString(Enumerations.IdDocA_MntBruto enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.IdDocA_MntBruto.n1:
                    return "1";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocA_MntBruto [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Only "1" is accepted; anything else throws with this type's name in the message.
        /// </summary>
        public static Enumerations.IdDocA_MntBruto IdDocA_MntBrutoFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.IdDocA_MntBruto.n1;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocA_MntBruto [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Always one entry, "1".
        /// </summary>
        public static StringCollection IdDocA_MntBrutoNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.IdDocA_MntBruto);
            foreach (Enumerations.IdDocA_MntBruto enumValue in Enum.GetValues(t))
                values.Add(Enumerations.IdDocA_MntBrutoToString(enumValue));

            return values;
        }

        #endregion

        #region IdDocA_FmaPago



        /// <summary>
        /// Three codes, "1" to "3", mirroring IdDoc_FmaPago.
        /// </summary>
        public static string IdDocA_FmaPagoToString(Enumerations.IdDocA_FmaPago enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.IdDocA_FmaPago.n1:
                    return "1";
                case Enumerations.IdDocA_FmaPago.n2:
                    return "2";
                case Enumerations.IdDocA_FmaPago.n3:
                    return "3";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocA_FmaPago [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts "1", "2" or "3".
        /// </summary>
        public static Enumerations.IdDocA_FmaPago IdDocA_FmaPagoFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.IdDocA_FmaPago.n1;
                case "2":
                    return Enumerations.IdDocA_FmaPago.n2;
                case "3":
                    return Enumerations.IdDocA_FmaPago.n3;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocA_FmaPago [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "1", "2", "3".
        /// </summary>
        public static StringCollection IdDocA_FmaPagoNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.IdDocA_FmaPago);
            foreach (Enumerations.IdDocA_FmaPago enumValue in Enum.GetValues(t))
                values.Add(Enumerations.IdDocA_FmaPagoToString(enumValue));

            return values;
        }

        #endregion

        #region IdDocA_TpoCtaPago



        /// <summary>
        /// Same three account words as IdDoc_TpoCtaPago, on its own type.
        /// </summary>
        public static string IdDocA_TpoCtaPagoToString(Enumerations.IdDocA_TpoCtaPago enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.IdDocA_TpoCtaPago.AHORRO:
                    return "AHORRO";
                case Enumerations.IdDocA_TpoCtaPago.CORRIENTE:
                    return "CORRIENTE";
                case Enumerations.IdDocA_TpoCtaPago.VISTA:
                    return "VISTA";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocA_TpoCtaPago [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Matches "AHORRO", "CORRIENTE" or "VISTA" exactly.
        /// </summary>
        public static Enumerations.IdDocA_TpoCtaPago IdDocA_TpoCtaPagoFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "AHORRO":
                    return Enumerations.IdDocA_TpoCtaPago.AHORRO;
                case "CORRIENTE":
                    return Enumerations.IdDocA_TpoCtaPago.CORRIENTE;
                case "VISTA":
                    return Enumerations.IdDocA_TpoCtaPago.VISTA;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocA_TpoCtaPago [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Three entries, in declaration order.
        /// </summary>
        public static StringCollection IdDocA_TpoCtaPagoNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.IdDocA_TpoCtaPago);
            foreach (Enumerations.IdDocA_TpoCtaPago enumValue in Enum.GetValues(t))
                values.Add(Enumerations.IdDocA_TpoCtaPagoToString(enumValue));

            return values;
        }

        #endregion

        #region IdDocB_TipoDespacho



        /// <summary>
        /// Three codes, "1" to "3", like IdDoc_TipoDespacho.
        /// </summary>
        public static string IdDocB_TipoDespachoToString(Enumerations.IdDocB_TipoDespacho enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.IdDocB_TipoDespacho.n1:
                    return "1";
                case Enumerations.IdDocB_TipoDespacho.n2:
                    return "2";
                case Enumerations.IdDocB_TipoDespacho.n3:
                    return "3";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocB_TipoDespacho [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts "1" to "3".
        /// </summary>
        public static Enumerations.IdDocB_TipoDespacho IdDocB_TipoDespachoFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.IdDocB_TipoDespacho.n1;
                case "2":
                    return Enumerations.IdDocB_TipoDespacho.n2;
                case "3":
                    return Enumerations.IdDocB_TipoDespacho.n3;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocB_TipoDespacho [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "1", "2", "3".
        /// </summary>
        public static StringCollection IdDocB_TipoDespachoNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.IdDocB_TipoDespacho);
            foreach (Enumerations.IdDocB_TipoDespacho enumValue in Enum.GetValues(t))
                values.Add(Enumerations.IdDocB_TipoDespachoToString(enumValue));

            return values;
        }

        #endregion

        #region IdDocB_IndServicio



        /// <summary>
        /// The codes start at "3": n3 (value 0) gives "3", n4 gives "4" and n5 gives "5", so code
        /// and value differ by 3 here rather than 1.
        /// </summary>
        public static string IdDocB_IndServicioToString(Enumerations.IdDocB_IndServicio enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.IdDocB_IndServicio.n3:
                    return "3";
                case Enumerations.IdDocB_IndServicio.n4:
                    return "4";
                case Enumerations.IdDocB_IndServicio.n5:
                    return "5";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocB_IndServicio [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts "3", "4" and "5"; "1" and "2", which are valid for IdDoc_IndServicio, throw.
        /// </summary>
        public static Enumerations.IdDocB_IndServicio IdDocB_IndServicioFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "3":
                    return Enumerations.IdDocB_IndServicio.n3;
                case "4":
                    return Enumerations.IdDocB_IndServicio.n4;
                case "5":
                    return Enumerations.IdDocB_IndServicio.n5;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocB_IndServicio [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "3", "4", "5".
        /// </summary>
        public static StringCollection IdDocB_IndServicioNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.IdDocB_IndServicio);
            foreach (Enumerations.IdDocB_IndServicio enumValue in Enum.GetValues(t))
                values.Add(Enumerations.IdDocB_IndServicioToString(enumValue));

            return values;
        }

        #endregion

        #region IdDocB_FmaPago



        /// <summary>
        /// Three codes, "1" to "3", for values 0 to 2.
        /// </summary>
        public static string IdDocB_FmaPagoToString(Enumerations.IdDocB_FmaPago enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.IdDocB_FmaPago.n1:
                    return "1";
                case Enumerations.IdDocB_FmaPago.n2:
                    return "2";
                case Enumerations.IdDocB_FmaPago.n3:
                    return "3";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocB_FmaPago [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts "1", "2" or "3".
        /// </summary>
        public static Enumerations.IdDocB_FmaPago IdDocB_FmaPagoFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.IdDocB_FmaPago.n1;
                case "2":
                    return Enumerations.IdDocB_FmaPago.n2;
                case "3":
                    return Enumerations.IdDocB_FmaPago.n3;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocB_FmaPago [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Three entries, in order.
        /// </summary>
        public static StringCollection IdDocB_FmaPagoNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.IdDocB_FmaPago);
            foreach (Enumerations.IdDocB_FmaPago enumValue in Enum.GetValues(t))
                values.Add(Enumerations.IdDocB_FmaPagoToString(enumValue));

            return values;
        }

        #endregion

        #region IdDocB_TpoCtaPago



        /// <summary>
        /// Same three account words, on this list's own type.
        /// </summary>
        public static string IdDocB_TpoCtaPagoToString(Enumerations.IdDocB_TpoCtaPago enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.IdDocB_TpoCtaPago.AHORRO:
                    return "AHORRO";
                case Enumerations.IdDocB_TpoCtaPago.CORRIENTE:
                    return "CORRIENTE";
                case Enumerations.IdDocB_TpoCtaPago.VISTA:
                    return "VISTA";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocB_TpoCtaPago [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Exact, case-sensitive match on the three words.
        /// </summary>
        public static Enumerations.IdDocB_TpoCtaPago IdDocB_TpoCtaPagoFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "AHORRO":
                    return Enumerations.IdDocB_TpoCtaPago.AHORRO;
                case "CORRIENTE":
                    return Enumerations.IdDocB_TpoCtaPago.CORRIENTE;
                case "VISTA":
                    return Enumerations.IdDocB_TpoCtaPago.VISTA;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocB_TpoCtaPago [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "AHORRO", "CORRIENTE", "VISTA".
        /// </summary>
        public static StringCollection IdDocB_TpoCtaPagoNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.IdDocB_TpoCtaPago);
            foreach (Enumerations.IdDocB_TpoCtaPago enumValue in Enum.GetValues(t))
                values.Add(Enumerations.IdDocB_TpoCtaPagoToString(enumValue));

            return values;
        }

        #endregion

        #region Referencia_IndGlobal



        /// <summary>
        /// A list of one: n1 gives "1".
        /// </summary>
        public static string Referencia_IndGlobalToString(Enumerations.Referencia_IndGlobal enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.Referencia_IndGlobal.n1:
                    return "1";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Referencia_IndGlobal [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Only "1" is accepted.
        /// </summary>
        public static Enumerations.Referencia_IndGlobal Referencia_IndGlobalFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.Referencia_IndGlobal.n1;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Referencia_IndGlobal [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Always one entry, "1".
        /// </summary>
        public static StringCollection Referencia_IndGlobalNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.Referencia_IndGlobal);
            foreach (Enumerations.Referencia_IndGlobal enumValue in Enum.GetValues(t))
                values.Add(Enumerations.Referencia_IndGlobalToString(enumValue));

            return values;
        }

        #endregion

        #region Referencia_CodRef



        /// <summary>
        /// Three codes, "1" to "3", for values 0 to 2.
        /// </summary>
        public static string Referencia_CodRefToString(Enumerations.Referencia_CodRef enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.Referencia_CodRef.n1:
                    return "1";
                case Enumerations.Referencia_CodRef.n2:
                    return "2";
                case Enumerations.Referencia_CodRef.n3:
                    return "3";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Referencia_CodRef [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts "1" to "3"; "0" and "4" throw.
        /// </summary>
        public static Enumerations.Referencia_CodRef Referencia_CodRefFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.Referencia_CodRef.n1;
                case "2":
                    return Enumerations.Referencia_CodRef.n2;
                case "3":
                    return Enumerations.Referencia_CodRef.n3;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Referencia_CodRef [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "1", "2", "3".
        /// </summary>
        public static StringCollection Referencia_CodRefNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.Referencia_CodRef);
            foreach (Enumerations.Referencia_CodRef enumValue in Enum.GetValues(t))
                values.Add(Enumerations.Referencia_CodRefToString(enumValue));

            return values;
        }

        #endregion

        #region ReferenciaA_IndGlobal



        /// <summary>
        /// Same single code as Referencia_IndGlobal.
        /// </summary>
        public static string ReferenciaA_IndGlobalToString(Enumerations.ReferenciaA_IndGlobal enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.ReferenciaA_IndGlobal.n1:
                    return "1";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ReferenciaA_IndGlobal [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Only "1" is accepted.
        /// </summary>
        public static Enumerations.ReferenciaA_IndGlobal ReferenciaA_IndGlobalFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.ReferenciaA_IndGlobal.n1;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ReferenciaA_IndGlobal [" + enumValue + "]");
            }
        }

        /// <summary>
        /// One entry, "1".
        /// </summary>
        public static StringCollection ReferenciaA_IndGlobalNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.ReferenciaA_IndGlobal);
            foreach (Enumerations.ReferenciaA_IndGlobal enumValue in Enum.GetValues(t))
                values.Add(Enumerations.ReferenciaA_IndGlobalToString(enumValue));

            return values;
        }

        #endregion

        #region ReferenciaA_CodRef



        /// <summary>
        /// Same three codes as Referencia_CodRef.
        /// </summary>
        public static string ReferenciaA_CodRefToString(Enumerations.ReferenciaA_CodRef enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.ReferenciaA_CodRef.n1:
                    return "1";
                case Enumerations.ReferenciaA_CodRef.n2:
                    return "2";
                case Enumerations.ReferenciaA_CodRef.n3:
                    return "3";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ReferenciaA_CodRef [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts "1", "2" or "3".
        /// </summary>
        public static Enumerations.ReferenciaA_CodRef ReferenciaA_CodRefFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.ReferenciaA_CodRef.n1;
                case "2":
                    return Enumerations.ReferenciaA_CodRef.n2;
                case "3":
                    return Enumerations.ReferenciaA_CodRef.n3;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ReferenciaA_CodRef [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns three entries.
        /// </summary>
        public static StringCollection ReferenciaA_CodRefNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.ReferenciaA_CodRef);
            foreach (Enumerations.ReferenciaA_CodRef enumValue in Enum.GetValues(t))
                values.Add(Enumerations.ReferenciaA_CodRefToString(enumValue));

            return values;
        }

        #endregion

        #region ReferenciaB_IndGlobal



        /// <summary>
        /// Third single-code list of this kind; n1 gives "1".
        /// </summary>
        public static string ReferenciaB_IndGlobalToString(Enumerations.ReferenciaB_IndGlobal enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.ReferenciaB_IndGlobal.n1:
                    return "1";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ReferenciaB_IndGlobal [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Only "1" is accepted.
        /// </summary>
        public static Enumerations.ReferenciaB_IndGlobal ReferenciaB_IndGlobalFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.ReferenciaB_IndGlobal.n1;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ReferenciaB_IndGlobal [" + enumValue + "]");
            }
        }

        /// <summary>
        /// One entry, "1".
        /// </summary>
        public static StringCollection ReferenciaB_IndGlobalNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.ReferenciaB_IndGlobal);
            foreach (Enumerations.ReferenciaB_IndGlobal enumValue in Enum.GetValues(t))
                values.Add(Enumerations.ReferenciaB_IndGlobalToString(enumValue));

            return values;
        }

        #endregion

        #region ReferenciaB_CodRef



        /// <summary>
        /// Same three codes as the other CodRef lists.
        /// </summary>
        public static string ReferenciaB_CodRefToString(Enumerations.ReferenciaB_CodRef enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.ReferenciaB_CodRef.n1:
                    return "1";
                case Enumerations.ReferenciaB_CodRef.n2:
                    return "2";
                case Enumerations.ReferenciaB_CodRef.n3:
                    return "3";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ReferenciaB_CodRef [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts "1" to "3" after Collapse.
        /// </summary>
        public static Enumerations.ReferenciaB_CodRef ReferenciaB_CodRefFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "1":
                    return Enumerations.ReferenciaB_CodRef.n1;
                case "2":
                    return Enumerations.ReferenciaB_CodRef.n2;
                case "3":
                    return Enumerations.ReferenciaB_CodRef.n3;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ReferenciaB_CodRef [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "1", "2", "3".
        /// </summary>
        public static StringCollection ReferenciaB_CodRefNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.ReferenciaB_CodRef);
            foreach (Enumerations.ReferenciaB_CodRef enumValue in Enum.GetValues(t))
                values.Add(Enumerations.ReferenciaB_CodRefToString(enumValue));

            return values;
        }

        #endregion

        #region Retenedor_IndAgente



        /// <summary>
        /// A list of one letter: R gives "R".
        /// </summary>
        public static string Retenedor_IndAgenteToString(Enumerations.Retenedor_IndAgente enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.Retenedor_IndAgente.R:
                    return "R";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Retenedor_IndAgente [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Only upper-case "R" is accepted.
        /// </summary>
        public static Enumerations.Retenedor_IndAgente Retenedor_IndAgenteFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "R":
                    return Enumerations.Retenedor_IndAgente.R;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Retenedor_IndAgente [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Always one entry, "R".
        /// </summary>
        public static StringCollection Retenedor_IndAgenteNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.Retenedor_IndAgente);
            foreach (Enumerations.Retenedor_IndAgente enumValue in Enum.GetValues(t))
                values.Add(Enumerations.Retenedor_IndAgenteToString(enumValue));

            return values;
        }

        #endregion

        #region SubDsctoA_TipoDscto



        /// <summary>
        /// Dollar gives "$" and Percent gives "%"; here Dollar is declared first, the reverse of
        /// DineroPorcentajeType.
        /// </summary>
        public static string SubDsctoA_TipoDsctoToString(Enumerations.SubDsctoA_TipoDscto enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.SubDsctoA_TipoDscto.Dollar:
                    return "$";
                case Enumerations.SubDsctoA_TipoDscto.Percent:
                    return "%";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.SubDsctoA_TipoDscto [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts "$" or "%"; other text, including the member names, throws.
        /// </summary>
        public static Enumerations.SubDsctoA_TipoDscto SubDsctoA_TipoDsctoFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "$":
                    return Enumerations.SubDsctoA_TipoDscto.Dollar;
                case "%":
                    return Enumerations.SubDsctoA_TipoDscto.Percent;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.SubDsctoA_TipoDscto [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "$" then "%", since Dollar has value 0.
        /// </summary>
        public static StringCollection SubDsctoA_TipoDsctoNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.SubDsctoA_TipoDscto);
            foreach (Enumerations.SubDsctoA_TipoDscto enumValue in Enum.GetValues(t))
                values.Add(Enumerations.SubDsctoA_TipoDsctoToString(enumValue));

            return values;
        }

        #endregion

        #region SubRecargoA_TipoRecargo



        /// <summary>
        /// Same symbol mapping as SubDsctoA_TipoDsctoToString, with Dollar first.
        /// </summary>
        public static string SubRecargoA_TipoRecargoToString(Enumerations.SubRecargoA_TipoRecargo enumValue)
        {
            switch (enumValue)
            {
                case Enumerations.SubRecargoA_TipoRecargo.Dollar:
                    return "$";
                case Enumerations.SubRecargoA_TipoRecargo.Percent:
                    return "%";
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.SubRecargoA_TipoRecargo [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Accepts "$" or "%".
        /// </summary>
        public static Enumerations.SubRecargoA_TipoRecargo SubRecargoA_TipoRecargoFromString(string enumValue)
        {
            switch (WhitespaceUtils.Collapse(enumValue))
            {
                case "$":
                    return Enumerations.SubRecargoA_TipoRecargo.Dollar;
                case "%":
                    return Enumerations.SubRecargoA_TipoRecargo.Percent;
                default:
                    throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.SubRecargoA_TipoRecargo [" + enumValue + "]");
            }
        }

        /// <summary>
        /// Returns "$" then "%".
        /// </summary>
        public static StringCollection SubRecargoA_TipoRecargoNames()
        {
            StringCollection values = new StringCollection();

            Type t = typeof(Enumerations.SubRecargoA_TipoRecargo);
            foreach (Enumerations.SubRecargoA_TipoRecargo enumValue in Enum.GetValues(t))
                values.Add(Enumerations.SubRecargoA_TipoRecargoToString(enumValue));

            return values;
        }

        #endregion
        #region MedioPagoType
        /// <summary>
        /// Members take the implicit values 0 to 6 in the order listed, so default(MedioPagoType)
        /// is CH, and an unset field of this type converts to "CH". Reordering members changes both
        /// these numbers and the order returned by MedioPagoTypeNames.
        /// </summary>
        public enum MedioPagoType {
            CH,
            LT,
            EF,
            PE,
            TC,
            CF,
            OT,
        }
        #endregion
        #region DTEType
        /// <summary>
        /// Holds the same six codes as DocType with the same implicit values, n33 = 0 through n61 =
        /// 5, yet it is a separate type, so a value passes from one to the other only through its
        /// text or an explicit cast.
        /// </summary>
        public enum DTEType {
            n33,
            n34,
            n46,
            n52,
            n56,
            n61,
        }
        #endregion
        #region DocType
        /// <summary>
        /// Member order and values match DTEType exactly, so (DocType)(int)DTEType.n46 is
        /// DocType.n46, value 2 in both. This holds only while both enums keep the same members in
        /// the same order.
        /// </summary>
        public enum DocType {
            n33,
            n34,
            n46,
            n52,
            n56,
            n61,
        }
        #endregion
        #region TipoTransVENTA
        /// <summary>
        /// Declared with four members; TipoTransCOMPRA reuses the names n1 to n4 with the same
        /// values and the same code text and adds n5 to n7, but the two are distinct types.
        /// </summary>
        public enum TipoTransVENTA {
            n1,
            n2,
            n3,
            n4,
        }
        #endregion
        #region LIQType
        /// <summary>
        /// As the only member, n43 has value 0, which is also default(LIQType), so an unset field
        /// of this type converts to "43" rather than failing.
        /// </summary>
        public enum LIQType {
            n43,
        }
        #endregion
        #region DineroPorcentajeType
        /// <summary>
        /// Percent is declared first, so it is the default value here. SubDsctoA_TipoDscto and
        /// SubRecargoA_TipoRecargo declare Dollar first, so their defaults and Names order are the
        /// reverse.
        /// </summary>
        public enum DineroPorcentajeType {
            Percent,
            Dollar,
        }
        #endregion
        #region ImpAdicDTEType
        /// <summary>
        /// Members take implicit values from 0 in the order listed, so their numbers do not equal
        /// their codes: n14 is 0 and n481 is 43.
        /// </summary>
        public enum ImpAdicDTEType {
            n14,
            n15,
            n16,
            n17,
            n18,
            n19,
            n23,
            n24,
            n25,
            n26,
            n27,
            n28,
            /// <summary>
            /// n30 follows n28 directly and has value 12. In ImpAdicType the extra n29 takes 12 and
            /// pushes n30 to 13, so a numeric cast from this list gives ImpAdicType.n29 for n30,
            /// and every later code shifts too; converting through the text keeps the code.
            /// </summary>
            n30,
            n31,
            n32,
            n33,
            n34,
            n35,
            n36,
            n37,
            n38,
            n39,
            n40,
            n41,
            n44,
            n45,
            n46,
            n47,
            n48,
            n49,
            n50,
            n51,
            n52,
            n53,
            n54,
            n55,
            /// <summary>
            /// The first three-digit member, at value 36; the eight three-digit members fill values
            /// 36 to 43.
            /// </summary>
            n271,
            n301,
            n321,
            n331,
            n341,
            n361,
            n371,
            n481,
        }
        #endregion
        #region ImpAdicType
        /// <summary>
        /// Declared with 45 members, n14 at 0 through n481 at 44.
        /// </summary>
        public enum ImpAdicType {
            n14,
            n15,
            n16,
            n17,
            n18,
            n19,
            n23,
            n24,
            n25,
            n26,
            n27,
            n28,
            /// <summary>
            /// The member that shifts every later value by one compared with ImpAdicDTEType.
            /// </summary>
            n29,
            n30,
            n31,
            n32,
            n33,
            n34,
            n35,
            n36,
            n37,
            n38,
            n39,
            n40,
            n41,
            n44,
            n45,
            n46,
            n47,
            n48,
            n49,
            n50,
            n51,
            n52,
            n53,
            n54,
            n55,
            n271,
            n301,
            n321,
            n331,
            n341,
            n361,
            n371,
            n481,
        }
        #endregion
        #region EXPType
        /// <summary>
        /// Its three members also appear, with the same code text, at the end of DOCType, where
        /// they hold values 7 to 9 instead of 0 to 2.
        /// </summary>
        public enum EXPType {
            n110,
            n111,
            n112,
        }
        #endregion
        #region DOCType
        /// <summary>
        /// Ten members with implicit values 0 to 9, declared in ascending code order, so Names
        /// comes out numerically sorted for this list.
        /// </summary>
        public enum DOCType {
            n33,
            n34,
            /// <summary>
            /// Inserting n43 here renumbers every member after it relative to DTEType; for example,
            /// n61 is 6 here but 5 in DTEType.
            /// </summary>
            n43,
            n46,
            n52,
            n56,
            n61,
            n110,
            n111,
            n112,
        }
        #endregion
        #region DTEFacturasType
        /// <summary>
        /// Values are n33 = 0, n34 = 1, n46 = 2, n43 = 3; moving n43 earlier would renumber n46 and
        /// change the Names order.
        /// </summary>
        public enum DTEFacturasType {
            n33,
            n34,
            n46,
            /// <summary>
            /// Declared last, so its code "43" is the last entry of DTEFacturasTypeNames despite
            /// being smaller than "46".
            /// </summary>
            n43,
        }
        #endregion
        #region TipMonType
        /// <summary>
        /// Forty members with values 0 to 39. BOLIVAR, at value 0, is the default, so an unset
        /// currency field of this type converts to "BOLIVAR".
        /// </summary>
        public enum TipMonType {
            BOLIVAR,
            BOLIVIANO,
            CHELIN,
            /// <summary>
            /// Each Space in a member name stands for one space in the code, so this member's text
            /// is "CORONA DIN".
            /// </summary>
            CORONASpaceDIN,
            CORONASpaceNOR,
            CORONASpaceSC,
            CRUZEIROSpaceREAL,
            DIRHAM,
            DOLARSpaceAUST,
            DOLARSpaceCAN,
            DOLARSpaceHK,
            DOLARSpaceNZ,
            DOLARSpaceSIN,
            DOLARSpaceTAI,
            DOLARSpaceUSA,
            DRACMA,
            ESCUDO,
            EURO,
            FLORIN,
            FRANCOSpaceBEL,
            FRANCOSpaceFR,
            FRANCOSpaceSZ,
            GUARANI,
            LIBRASpaceEST,
            LIRA,
            MARCOSpaceAL,
            MARCOSpaceFIN,
            NUEVOSpaceSOL,
            OTRASSpaceMONEDAS,
            PESETA,
            PESO,
            PESOSpaceCL,
            PESOSpaceCOL,
            PESOSpaceMEX,
            PESOSpaceURUG,
            RAND,
            RENMINBI,
            RUPIA,
            SUCRE,
            YEN,
        }
        #endregion
        #region TipoTransCOMPRA
        /// <summary>
        /// Extends the member list of TipoTransVENTA. Members n1 to n4 share values and text with
        /// it, so a cast from TipoTransVENTA keeps the same code; a cast back of n5 to n7 gives
        /// undefined values that TipoTransVENTAToString rejects.
        /// </summary>
        public enum TipoTransCOMPRA {
            n1,
            n2,
            n3,
            n4,
            n5,
            n6,
            n7,
        }
        #endregion
        #region Comisiones_TipoMovim
        /// <summary>
        /// C is declared first and is the default, so an unset field converts to "C".
        /// </summary>
        public enum Comisiones_TipoMovim {
            C,
            O,
        }
        #endregion
        #region ComisionesA_TipoMovim
        /// <summary>
        /// Same members and values as Comisiones_TipoMovim, C = 0 and O = 1, so a numeric cast
        /// between them keeps the letter.
        /// </summary>
        public enum ComisionesA_TipoMovim {
            C,
            O,
        }
        #endregion
        #region Detalle_IndExe
        /// <summary>
        /// n1 has value 0 and is the default, so an unset field of this type writes "1".
        /// </summary>
        public enum Detalle_IndExe {
            n1,
            n2,
            n3,
            n4,
            n5,
            n6,
        }
        #endregion
        #region DetalleA_IndExe
        /// <summary>
        /// Mirrors Detalle_IndExe member for member, so their numbers line up and a cast keeps the
        /// code.
        /// </summary>
        public enum DetalleA_IndExe {
            n1,
            n2,
            n3,
            n4,
            n5,
            n6,
        }
        #endregion
        #region DetalleB_IndExe
        /// <summary>
        /// Values 0 to 5 for n1 to n6, the same as the other two IndExe lists.
        /// </summary>
        public enum DetalleB_IndExe {
            n1,
            n2,
            n3,
            n4,
            n5,
            n6,
        }
        #endregion
        #region DscRcgGlobal_TpoMov
        /// <summary>
        /// D is declared first and is the default, giving "D" for an unset field.
        /// </summary>
        public enum DscRcgGlobal_TpoMov {
            D,
            R,
        }
        #endregion
        #region DscRcgGlobal_IndExeDR
        /// <summary>
        /// n1 = 0 is the default, giving "1".
        /// </summary>
        public enum DscRcgGlobal_IndExeDR {
            n1,
            n2,
        }
        #endregion
        #region DscRcgGlobalA_TpoMov
        /// <summary>
        /// Same member order and values as DscRcgGlobal_TpoMov.
        /// </summary>
        public enum DscRcgGlobalA_TpoMov {
            D,
            R,
        }
        #endregion
        #region DscRcgGlobalA_TpoValor
        /// <summary>
        /// Percent = 0 and Dollar = 1, the same order as DineroPorcentajeType, so a numeric cast
        /// between these two keeps the symbol.
        /// </summary>
        public enum DscRcgGlobalA_TpoValor {
            Percent,
            Dollar,
        }
        #endregion
        #region DscRcgGlobalA_IndExeDR
        /// <summary>
        /// n1 = 0 and n2 = 1, matching DscRcgGlobal_IndExeDR.
        /// </summary>
        public enum DscRcgGlobalA_IndExeDR {
            n1,
            n2,
        }
        #endregion
        #region GuiaExport_CdgTraslado
        /// <summary>
        /// n1, at value 0, is the default, so an unset field converts to "1".
        /// </summary>
        public enum GuiaExport_CdgTraslado {
            n1,
            n2,
            n3,
            n4,
        }
        #endregion
        #region IdDoc_IndNoRebaja
        /// <summary>
        /// A single member at value 0, which is also default(IdDoc_IndNoRebaja).
        /// </summary>
        public enum IdDoc_IndNoRebaja {
            n1,
        }
        #endregion
        #region IdDoc_TipoDespacho
        /// <summary>
        /// Same members as IdDocB_TipoDespacho, with the same values.
        /// </summary>
        public enum IdDoc_TipoDespacho {
            n1,
            n2,
            n3,
        }
        #endregion
        #region IdDoc_IndTraslado
        /// <summary>
        /// n9 has value 8, so (IdDoc_IndTraslado)9 is undefined and throws in
        /// IdDoc_IndTrasladoToString.
        /// </summary>
        public enum IdDoc_IndTraslado {
            n1,
            n2,
            n3,
            n4,
            n5,
            n6,
            n7,
            n8,
            n9,
        }
        #endregion
        #region IdDoc_TpoImpresion
        /// <summary>
        /// N = 0 is the default value, giving "N".
        /// </summary>
        public enum IdDoc_TpoImpresion {
            N,
            T,
        }
        #endregion
        #region IdDoc_IndServicio
        /// <summary>
        /// n3 here has value 2, whereas IdDocB_IndServicio.n3 has value 0, so a numeric cast
        /// between the two changes the code.
        /// </summary>
        public enum IdDoc_IndServicio {
            n1,
            n2,
            n3,
        }
        #endregion
        #region IdDoc_MntBruto
        /// <summary>
        /// n1 has value 0 and is the default.
        /// </summary>
        public enum IdDoc_MntBruto {
            n1,
        }
        #endregion
        #region IdDoc_FmaPago
        /// <summary>
        /// Same layout as IdDocA_FmaPago and IdDocB_FmaPago: n1 to n3 at 0 to 2.
        /// </summary>
        public enum IdDoc_FmaPago {
            n1,
            n2,
            n3,
        }
        #endregion
        #region IdDoc_TpoCtaPago
        /// <summary>
        /// AHORRO = 0 is the default, so an unset field converts to "AHORRO".
        /// </summary>
        public enum IdDoc_TpoCtaPago {
            AHORRO,
            CORRIENTE,
            VISTA,
        }
        #endregion
        #region IdDocA_IndServicio
        /// <summary>
        /// Values 0 to 2, lining up with IdDoc_IndServicio but not with IdDocB_IndServicio.
        /// </summary>
        public enum IdDocA_IndServicio {
            n1,
            n2,
            n3,
        }
        #endregion
        #region IdDocA_MntBruto
        /// <summary>
        /// A single member at value 0, which is also the default.
        /// </summary>
        public enum IdDocA_MntBruto {
            n1,
        }
        #endregion
        #region IdDocA_FmaPago
        /// <summary>
        /// n1 to n3 at values 0 to 2.
        /// </summary>
        public enum IdDocA_FmaPago {
            n1,
            n2,
            n3,
        }
        #endregion
        #region IdDocA_TpoCtaPago
        /// <summary>
        /// AHORRO, CORRIENTE, VISTA at 0, 1, 2.
        /// </summary>
        public enum IdDocA_TpoCtaPago {
            AHORRO,
            CORRIENTE,
            VISTA,
        }
        #endregion
        #region IdDocB_TipoDespacho
        /// <summary>
        /// n1 to n3 at values 0 to 2, as in IdDoc_TipoDespacho.
        /// </summary>
        public enum IdDocB_TipoDespacho {
            n1,
            n2,
            n3,
        }
        #endregion
        #region IdDocB_IndServicio
        /// <summary>
        /// n3 = 0 is the default, so an unset field of this type converts to "3", not "1".
        /// </summary>
        public enum IdDocB_IndServicio {
            n3,
            n4,
            n5,
        }
        #endregion
        #region IdDocB_FmaPago
        /// <summary>
        /// n1 to n3 at values 0 to 2.
        /// </summary>
        public enum IdDocB_FmaPago {
            n1,
            n2,
            n3,
        }
        #endregion
        #region IdDocB_TpoCtaPago
        /// <summary>
        /// Same three account members as the other TpoCtaPago lists.
        /// </summary>
        public enum IdDocB_TpoCtaPago {
            AHORRO,
            CORRIENTE,
            VISTA,
        }
        #endregion
        #region Referencia_IndGlobal
        /// <summary>
        /// A single member at value 0 and the default.
        /// </summary>
        public enum Referencia_IndGlobal {
            n1,
        }
        #endregion
        #region Referencia_CodRef
        /// <summary>
        /// n1 to n3 at values 0 to 2.
        /// </summary>
        public enum Referencia_CodRef {
            n1,
            n2,
            n3,
        }
        #endregion
        #region ReferenciaA_IndGlobal
        /// <summary>
        /// A single member, n1, at value 0.
        /// </summary>
        public enum ReferenciaA_IndGlobal {
            n1,
        }
        #endregion
        #region ReferenciaA_CodRef
        /// <summary>
        /// n1 to n3 at values 0 to 2, matching Referencia_CodRef.
        /// </summary>
        public enum ReferenciaA_CodRef {
            n1,
            n2,
            n3,
        }
        #endregion
        #region ReferenciaB_IndGlobal
        /// <summary>
        /// A single member, n1, at value 0.
        /// </summary>
        public enum ReferenciaB_IndGlobal {
            n1,
        }
        #endregion
        #region ReferenciaB_CodRef
        /// <summary>
        /// n1 to n3 at values 0 to 2.
        /// </summary>
        public enum ReferenciaB_CodRef {
            n1,
            n2,
            n3,
        }
        #endregion
        #region Retenedor_IndAgente
        /// <summary>
        /// Only R exists, at value 0, so R is also the default.
        /// </summary>
        public enum Retenedor_IndAgente {
            R,
        }
        #endregion
        #region SubDsctoA_TipoDscto
        /// <summary>
        /// Dollar = 0 and Percent = 1, the reverse of DineroPorcentajeType, so a numeric cast
        /// between the two swaps "$" and "%".
        /// </summary>
        public enum SubDsctoA_TipoDscto {
            Dollar,
            Percent,
        }
        #endregion
        #region SubRecargoA_TipoRecargo
        /// <summary>
        /// Dollar = 0 and Percent = 1, the same as SubDsctoA_TipoDscto; Dollar is the default and
        /// converts to "$".
        /// </summary>
        public enum SubRecargoA_TipoRecargo {
            Dollar,
            Percent,
        }
        #endregion
    }
}
