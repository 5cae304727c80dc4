/*
 * Maps each coded field of an electronic tax document between a C# enum and the exact text the
 * document carries, and rejects anything outside the fixed set. Every enum has three static
 * helpers: ToString turns a member into its text code, FromString collapses whitespace in the
 * incoming text and matches it case-sensitively to a member, and Names lists every valid code by
 * running ToString over Enum.GetValues. The helpers are pure and share no state, so they can be
 * called in any order and from any thread. Enum members get implicit underlying values 0, 1, 2… in
 * declaration order, which are unrelated to the codes. The codes are carried only by these switch
 * tables, so text must always pass through the helpers rather than through casts or Enum.ToString.
 */
using System;
using System.Collections.Specialized;

namespace DocumentoDTE.SiiDte
{
	/// <summary>
	/// Holds only nested enums and static methods, so callers use it as a namespace-like container
	/// and never need an instance. Each enum is kept next to its three helpers, and adding a member
	/// means updating the enum, both switches and nothing else, because Names derives its list from
	/// the enum itself.
	/// </summary>
	public class Enumerations
	{
		/// <summary>
		/// Here each member name is the same as its text code, but the underlying values still run
		/// 0 to 6 in declaration order, so (int)MedioPagoType.CH is 0 and (int)MedioPagoType.OT is
		/// 6.
		/// </summary>
		public enum MedioPagoType
		{
			CH,
			LT,
			EF,
			PE,
			TC,
			CF,
			OT
		}
		/// <summary>
		/// Uses an explicit switch rather than Enum.ToString so that every enum in the class
		/// follows the same path, including those whose codes cannot be identifiers.
		/// MedioPagoType.TC yields "TC".
		/// </summary>
		public static string MedioPagoTypeToString(MedioPagoType enumValue)
		{
			switch (enumValue)
			{
				case MedioPagoType.CH :
					return "CH";
				case MedioPagoType.LT :
					return "LT";
				case MedioPagoType.EF :
					return "EF";
				case MedioPagoType.PE :
					return "PE";
				case MedioPagoType.TC :
					return "TC";
				case MedioPagoType.CF :
					return "CF";
				case MedioPagoType.OT :
					return "OT";
				// Reached only for a value outside the declared members, such as (MedioPagoType)7
				// produced by a cast; the message then shows "7", because concatenating an
				// undefined enum value prints its number.
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.MedioPagoType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Reads a code from document text. The input is first collapsed, and then compared
		/// ordinally and case-sensitively against the seven literals, so "EF" returns EF while "ef"
		/// or "Ef" throw LtInvalidValueException.
		/// </summary>
		public static MedioPagoType MedioPagoTypeFromString(String enumValue)
		{
			// WhitespaceUtils.Collapse applies XML Schema whitespace collapsing, so surrounding
			// whitespace in a value like " CF " is removed before matching and the switch sees
			// "CF".
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "CH":
					return MedioPagoType.CH;
				case "LT":
					return MedioPagoType.LT;
				case "EF":
					return MedioPagoType.EF;
				case "PE":
					return MedioPagoType.PE;
				case "TC":
					return MedioPagoType.TC;
				case "CF":
					return MedioPagoType.CF;
				case "OT":
					return MedioPagoType.OT;
				default:
					// The message quotes the raw argument, not the collapsed one, so stray
					// whitespace that caused a mismatch stays visible in the error text.
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.MedioPagoType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns a fresh StringCollection on every call, so a caller may add to it or remove from
		/// it without affecting later calls. For this enum the result is CH, LT, EF, PE, TC, CF,
		/// OT.
		/// </summary>
		public static StringCollection MedioPagoTypeNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(MedioPagoType);
			// Enum.GetValues returns the members sorted by underlying value; since these are the
			// implicit 0..6, the listed order equals declaration order. Each member goes through
			// MedioPagoTypeToString, so the list holds text codes and can never drift from what
			// ToString emits.
			foreach(MedioPagoType enumValue in Enum.GetValues(enumType)) {
				names.Add(MedioPagoTypeToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Members carry an "n" prefix because C# identifiers cannot start with a digit; the digits
		/// after it are the text code. The underlying values are positional, not numeric:
		/// DTEType.n33 is 0 and DTEType.n61 is 5, so (int)DTEType.n52 gives 3, not 52.
		/// </summary>
		public enum DTEType
		{
			n33,
			n34,
			n46,
			n52,
			n56,
			n61
		}
		/// <summary>
		/// Returns the code without the "n" prefix, for example DTEType.n56 becomes "56". Any
		/// integer cast into the enum beyond 5 falls to the default and throws.
		/// </summary>
		public static string DTETypeToString(DTEType enumValue)
		{
			switch (enumValue)
			{
				case DTEType.n33 :
					return "33";
				case DTEType.n34 :
					return "34";
				case DTEType.n46 :
					return "46";
				case DTEType.n52 :
					return "52";
				case DTEType.n56 :
					return "56";
				case DTEType.n61 :
					return "61";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DTEType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Matches whole strings only: "52" returns n52, but "052", "52.0" and "5 2" throw, because
		/// no numeric parsing takes place and leading zeros or decimal forms are not among the
		/// literals.
		/// </summary>
		public static DTEType DTETypeFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "33":
					return DTEType.n33;
				case "34":
					return DTEType.n34;
				case "46":
					return DTEType.n46;
				case "52":
					return DTEType.n52;
				case "56":
					return DTEType.n56;
				case "61":
					return DTEType.n61;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DTEType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Yields "33", "34", "46", "52", "56", "61", in that order, which here is also ascending
		/// numeric order.
		/// </summary>
		public static StringCollection DTETypeNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(DTEType);
			foreach(DTEType enumValue in Enum.GetValues(enumType)) {
				names.Add(DTETypeToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Holds exactly the same six codes as DTEType but is a separate type, and no conversion
		/// between the two is defined here. Moving a value across means going through text, as in
		/// DocTypeFromString(DTETypeToString(x)); a cast works only because both declare the codes
		/// in the same positions.
		/// </summary>
		public enum DocType
		{
			n33,
			n34,
			n46,
			n52,
			n56,
			n61
		}
		/// <summary>
		/// DocType.n33 becomes "33"; the mapping mirrors DTETypeToString line for line.
		/// </summary>
		public static string DocTypeToString(DocType enumValue)
		{
			switch (enumValue)
			{
				case DocType.n33 :
					return "33";
				case DocType.n34 :
					return "34";
				case DocType.n46 :
					return "46";
				case DocType.n52 :
					return "52";
				case DocType.n56 :
					return "56";
				case DocType.n61 :
					return "61";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DocType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Collapses and then matches one of the six literals; "43" throws here even though DOCType
		/// accepts it, since DocType has no n43 member.
		/// </summary>
		public static DocType DocTypeFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "33":
					return DocType.n33;
				case "34":
					return DocType.n34;
				case "46":
					return DocType.n46;
				case "52":
					return DocType.n52;
				case "56":
					return DocType.n56;
				case "61":
					return DocType.n61;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DocType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Produces the same six strings as DTETypeNames, in the same order.
		/// </summary>
		public static StringCollection DocTypeNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(DocType);
			foreach(DocType enumValue in Enum.GetValues(enumType)) {
				names.Add(DocTypeToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Only one member, n43, with underlying value 0, so every valid LIQType value converts to
		/// "43".
		/// </summary>
		public enum LIQType
		{
			n43
		}
		/// <summary>
		/// With a single case, any value other than 0 reaches the default and throws.
		/// </summary>
		public static string LIQTypeToString(LIQType enumValue)
		{
			switch (enumValue)
			{
				case LIQType.n43 :
					return "43";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.LIQType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Accepts only "43" after collapsing; any other code throws, including codes that DOCType
		/// or DTEFacturasType accept.
		/// </summary>
		public static LIQType LIQTypeFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "43":
					return LIQType.n43;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.LIQType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Always returns a one-element collection holding "43".
		/// </summary>
		public static StringCollection LIQTypeNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(LIQType);
			foreach(LIQType enumValue in Enum.GetValues(enumType)) {
				names.Add(LIQTypeToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Percent maps to the symbol "%" and Dollar to "$"; the member names are words because
		/// symbols cannot be identifiers. Percent has underlying value 0 and Dollar 1.
		/// </summary>
		public enum DineroPorcentajeType
		{
			Percent,
			Dollar
		}
		/// <summary>
		/// Emits the symbol rather than the member name, so DineroPorcentajeType.Dollar becomes
		/// "$", not "Dollar".
		/// </summary>
		public static string DineroPorcentajeTypeToString(DineroPorcentajeType enumValue)
		{
			switch (enumValue)
			{
				case DineroPorcentajeType.Percent :
					return "%";
				case DineroPorcentajeType.Dollar :
					return "$";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DineroPorcentajeType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Accepts only the symbol; the text "Percent" or "Dollar" throws, as does "%%". A value of
		/// " $ " is collapsed to "$" and returns Dollar.
		/// </summary>
		public static DineroPorcentajeType DineroPorcentajeTypeFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "%":
					return DineroPorcentajeType.Percent;
				case "$":
					return DineroPorcentajeType.Dollar;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DineroPorcentajeType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "%" then "$", following declaration order.
		/// </summary>
		public static StringCollection DineroPorcentajeTypeNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(DineroPorcentajeType);
			foreach(DineroPorcentajeType enumValue in Enum.GetValues(enumType)) {
				names.Add(DineroPorcentajeTypeToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Additional-tax codes: two-digit codes 14–55 that skip 20, 21, 22, 29, 42 and 43,
		/// followed by three-digit codes 271, 321, 331, 341, 361, 371, 481, 43 members in all.
		/// Underlying values are positional: n14 is 0, n55 is 35 and n481 is 42, so no code can be
		/// recovered by casting to int.
		/// </summary>
		public enum ImpAdicDTEType
		{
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
			n321,
			n331,
			n341,
			n361,
			n371,
			n481
		}
		/// <summary>
		/// Each case strips the "n" prefix, for example ImpAdicDTEType.n371 becomes "371". Any
		/// value cast from an integer above 42 reaches the default and throws.
		/// </summary>
		public static string ImpAdicDTETypeToString(ImpAdicDTEType enumValue)
		{
			switch (enumValue)
			{
				case ImpAdicDTEType.n14 :
					return "14";
				case ImpAdicDTEType.n15 :
					return "15";
				case ImpAdicDTEType.n16 :
					return "16";
				case ImpAdicDTEType.n17 :
					return "17";
				case ImpAdicDTEType.n18 :
					return "18";
				case ImpAdicDTEType.n19 :
					return "19";
				case ImpAdicDTEType.n23 :
					return "23";
				case ImpAdicDTEType.n24 :
					return "24";
				case ImpAdicDTEType.n25 :
					return "25";
				case ImpAdicDTEType.n26 :
					return "26";
				case ImpAdicDTEType.n27 :
					return "27";
				case ImpAdicDTEType.n28 :
					return "28";
				case ImpAdicDTEType.n30 :
					return "30";
				case ImpAdicDTEType.n31 :
					return "31";
				case ImpAdicDTEType.n32 :
					return "32";
				case ImpAdicDTEType.n33 :
					return "33";
				case ImpAdicDTEType.n34 :
					return "34";
				case ImpAdicDTEType.n35 :
					return "35";
				case ImpAdicDTEType.n36 :
					return "36";
				case ImpAdicDTEType.n37 :
					return "37";
				case ImpAdicDTEType.n38 :
					return "38";
				case ImpAdicDTEType.n39 :
					return "39";
				case ImpAdicDTEType.n40 :
					return "40";
				case ImpAdicDTEType.n41 :
					return "41";
				case ImpAdicDTEType.n44 :
					return "44";
				case ImpAdicDTEType.n45 :
					return "45";
				case ImpAdicDTEType.n46 :
					return "46";
				case ImpAdicDTEType.n47 :
					return "47";
				case ImpAdicDTEType.n48 :
					return "48";
				case ImpAdicDTEType.n49 :
					return "49";
				case ImpAdicDTEType.n50 :
					return "50";
				case ImpAdicDTEType.n51 :
					return "51";
				case ImpAdicDTEType.n52 :
					return "52";
				case ImpAdicDTEType.n53 :
					return "53";
				case ImpAdicDTEType.n54 :
					return "54";
				case ImpAdicDTEType.n55 :
					return "55";
				case ImpAdicDTEType.n271 :
					return "271";
				case ImpAdicDTEType.n321 :
					return "321";
				case ImpAdicDTEType.n331 :
					return "331";
				case ImpAdicDTEType.n341 :
					return "341";
				case ImpAdicDTEType.n361 :
					return "361";
				case ImpAdicDTEType.n371 :
					return "371";
				case ImpAdicDTEType.n481 :
					return "481";
				default:
					// The exception names ImpAdicDTEType, which helps tell this type's failures
					// apart from ImpAdicType's, since the two accept overlapping codes.
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ImpAdicDTEType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Differs from ImpAdicTypeFromString on two inputs: "271" is accepted here and throws
		/// there, while "29" and "301" throw here and are accepted there. All other codes are valid
		/// in both.
		/// </summary>
		public static ImpAdicDTEType ImpAdicDTETypeFromString(String enumValue)
		{
			// Matching follows collapsing and exact comparison, so "0014" or "14 " work out as
			// follows: the trailing space is collapsed away and matches, but the leading zeros do
			// not.
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "14":
					return ImpAdicDTEType.n14;
				case "15":
					return ImpAdicDTEType.n15;
				case "16":
					return ImpAdicDTEType.n16;
				case "17":
					return ImpAdicDTEType.n17;
				case "18":
					return ImpAdicDTEType.n18;
				case "19":
					return ImpAdicDTEType.n19;
				case "23":
					return ImpAdicDTEType.n23;
				case "24":
					return ImpAdicDTEType.n24;
				case "25":
					return ImpAdicDTEType.n25;
				case "26":
					return ImpAdicDTEType.n26;
				case "27":
					return ImpAdicDTEType.n27;
				case "28":
					return ImpAdicDTEType.n28;
				case "30":
					return ImpAdicDTEType.n30;
				case "31":
					return ImpAdicDTEType.n31;
				case "32":
					return ImpAdicDTEType.n32;
				case "33":
					return ImpAdicDTEType.n33;
				case "34":
					return ImpAdicDTEType.n34;
				case "35":
					return ImpAdicDTEType.n35;
				case "36":
					return ImpAdicDTEType.n36;
				case "37":
					return ImpAdicDTEType.n37;
				case "38":
					return ImpAdicDTEType.n38;
				case "39":
					return ImpAdicDTEType.n39;
				case "40":
					return ImpAdicDTEType.n40;
				case "41":
					return ImpAdicDTEType.n41;
				case "44":
					return ImpAdicDTEType.n44;
				case "45":
					return ImpAdicDTEType.n45;
				case "46":
					return ImpAdicDTEType.n46;
				case "47":
					return ImpAdicDTEType.n47;
				case "48":
					return ImpAdicDTEType.n48;
				case "49":
					return ImpAdicDTEType.n49;
				case "50":
					return ImpAdicDTEType.n50;
				case "51":
					return ImpAdicDTEType.n51;
				case "52":
					return ImpAdicDTEType.n52;
				case "53":
					return ImpAdicDTEType.n53;
				case "54":
					return ImpAdicDTEType.n54;
				case "55":
					return ImpAdicDTEType.n55;
				case "271":
					return ImpAdicDTEType.n271;
				case "321":
					return ImpAdicDTEType.n321;
				case "331":
					return ImpAdicDTEType.n331;
				case "341":
					return ImpAdicDTEType.n341;
				case "361":
					return ImpAdicDTEType.n361;
				case "371":
					return ImpAdicDTEType.n371;
				case "481":
					return ImpAdicDTEType.n481;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ImpAdicDTEType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns 43 strings in declaration order: "14" through "55", then "271" through "481".
		/// The order is neither a string sort, in which "271" would precede "28", nor guaranteed to
		/// be numeric if members are inserted out of place.
		/// </summary>
		public static StringCollection ImpAdicDTETypeNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(ImpAdicDTEType);
			foreach(ImpAdicDTEType enumValue in Enum.GetValues(enumType)) {
				names.Add(ImpAdicDTETypeToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Close to ImpAdicDTEType but with an extra n29 and with n301 in place of n271, 44 members
		/// in all. Because n29 is inserted at position 12, every later member sits one position
		/// higher than its namesake in ImpAdicDTEType: ImpAdicType.n30 is 13 whereas
		/// ImpAdicDTEType.n30 is 12, so casting between the two enums gives the wrong tax code.
		/// </summary>
		public enum ImpAdicType
		{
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
			n301,
			n321,
			n331,
			n341,
			n361,
			n371,
			n481
		}
		/// <summary>
		/// ImpAdicType.n301 becomes "301" and ImpAdicType.n29 becomes "29"; any value cast from an
		/// integer of 44 or more throws.
		/// </summary>
		public static string ImpAdicTypeToString(ImpAdicType enumValue)
		{
			switch (enumValue)
			{
				case ImpAdicType.n14 :
					return "14";
				case ImpAdicType.n15 :
					return "15";
				case ImpAdicType.n16 :
					return "16";
				case ImpAdicType.n17 :
					return "17";
				case ImpAdicType.n18 :
					return "18";
				case ImpAdicType.n19 :
					return "19";
				case ImpAdicType.n23 :
					return "23";
				case ImpAdicType.n24 :
					return "24";
				case ImpAdicType.n25 :
					return "25";
				case ImpAdicType.n26 :
					return "26";
				case ImpAdicType.n27 :
					return "27";
				case ImpAdicType.n28 :
					return "28";
				case ImpAdicType.n29 :
					return "29";
				case ImpAdicType.n30 :
					return "30";
				case ImpAdicType.n31 :
					return "31";
				case ImpAdicType.n32 :
					return "32";
				case ImpAdicType.n33 :
					return "33";
				case ImpAdicType.n34 :
					return "34";
				case ImpAdicType.n35 :
					return "35";
				case ImpAdicType.n36 :
					return "36";
				case ImpAdicType.n37 :
					return "37";
				case ImpAdicType.n38 :
					return "38";
				case ImpAdicType.n39 :
					return "39";
				case ImpAdicType.n40 :
					return "40";
				case ImpAdicType.n41 :
					return "41";
				case ImpAdicType.n44 :
					return "44";
				case ImpAdicType.n45 :
					return "45";
				case ImpAdicType.n46 :
					return "46";
				case ImpAdicType.n47 :
					return "47";
				case ImpAdicType.n48 :
					return "48";
				case ImpAdicType.n49 :
					return "49";
				case ImpAdicType.n50 :
					return "50";
				case ImpAdicType.n51 :
					return "51";
				case ImpAdicType.n52 :
					return "52";
				case ImpAdicType.n53 :
					return "53";
				case ImpAdicType.n54 :
					return "54";
				case ImpAdicType.n55 :
					return "55";
				case ImpAdicType.n301 :
					return "301";
				case ImpAdicType.n321 :
					return "321";
				case ImpAdicType.n331 :
					return "331";
				case ImpAdicType.n341 :
					return "341";
				case ImpAdicType.n361 :
					return "361";
				case ImpAdicType.n371 :
					return "371";
				case ImpAdicType.n481 :
					return "481";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ImpAdicType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// After collapsing, "29" returns n29 and "301" returns n301, while "271" throws because
		/// that code is absent from this enum. To move a value from ImpAdicDTEType, the text route
		/// ImpAdicTypeFromString(ImpAdicDTETypeToString(x)) keeps the code correct and fails loudly
		/// only for 271.
		/// </summary>
		public static ImpAdicType ImpAdicTypeFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "14":
					return ImpAdicType.n14;
				case "15":
					return ImpAdicType.n15;
				case "16":
					return ImpAdicType.n16;
				case "17":
					return ImpAdicType.n17;
				case "18":
					return ImpAdicType.n18;
				case "19":
					return ImpAdicType.n19;
				case "23":
					return ImpAdicType.n23;
				case "24":
					return ImpAdicType.n24;
				case "25":
					return ImpAdicType.n25;
				case "26":
					return ImpAdicType.n26;
				case "27":
					return ImpAdicType.n27;
				case "28":
					return ImpAdicType.n28;
				case "29":
					return ImpAdicType.n29;
				case "30":
					return ImpAdicType.n30;
				case "31":
					return ImpAdicType.n31;
				case "32":
					return ImpAdicType.n32;
				case "33":
					return ImpAdicType.n33;
				case "34":
					return ImpAdicType.n34;
				case "35":
					return ImpAdicType.n35;
				case "36":
					return ImpAdicType.n36;
				case "37":
					return ImpAdicType.n37;
				case "38":
					return ImpAdicType.n38;
				case "39":
					return ImpAdicType.n39;
				case "40":
					return ImpAdicType.n40;
				case "41":
					return ImpAdicType.n41;
				case "44":
					return ImpAdicType.n44;
				case "45":
					return ImpAdicType.n45;
				case "46":
					return ImpAdicType.n46;
				case "47":
					return ImpAdicType.n47;
				case "48":
					return ImpAdicType.n48;
				case "49":
					return ImpAdicType.n49;
				case "50":
					return ImpAdicType.n50;
				case "51":
					return ImpAdicType.n51;
				case "52":
					return ImpAdicType.n52;
				case "53":
					return ImpAdicType.n53;
				case "54":
					return ImpAdicType.n54;
				case "55":
					return ImpAdicType.n55;
				case "301":
					return ImpAdicType.n301;
				case "321":
					return ImpAdicType.n321;
				case "331":
					return ImpAdicType.n331;
				case "341":
					return ImpAdicType.n341;
				case "361":
					return ImpAdicType.n361;
				case "371":
					return ImpAdicType.n371;
				case "481":
					return ImpAdicType.n481;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ImpAdicType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns 44 strings: the two-digit codes including "29", then "301", "321", "331", "341",
		/// "361", "371", "481".
		/// </summary>
		public static StringCollection ImpAdicTypeNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(ImpAdicType);
			foreach(ImpAdicType enumValue in Enum.GetValues(enumType)) {
				names.Add(ImpAdicTypeToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Three members with underlying values 0, 1, 2 for the codes 110, 111, 112.
		/// </summary>
		public enum EXPType
		{
			n110,
			n111,
			n112
		}
		/// <summary>
		/// EXPType.n111 becomes "111".
		/// </summary>
		public static string EXPTypeToString(EXPType enumValue)
		{
			switch (enumValue)
			{
				case EXPType.n110 :
					return "110";
				case EXPType.n111 :
					return "111";
				case EXPType.n112 :
					return "112";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.EXPType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Only "110", "111" or "112" after collapsing; "1100" or "11" throw because matching is
		/// against whole literals.
		/// </summary>
		public static EXPType EXPTypeFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "110":
					return EXPType.n110;
				case "111":
					return EXPType.n111;
				case "112":
					return EXPType.n112;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.EXPType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "110", "111", "112".
		/// </summary>
		public static StringCollection EXPTypeNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(EXPType);
			foreach(EXPType enumValue in Enum.GetValues(enumType)) {
				names.Add(EXPTypeToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// A wider document-kind set: the six DTEType codes plus 43 and 110–112, declared in
		/// ascending numeric order. Positions shift against DTEType from n43 onward, for example
		/// DOCType.n43 is 2 while DTEType.n46 is 2, so casting between these enums silently changes
		/// the code.
		/// </summary>
		public enum DOCType
		{
			n33,
			n34,
			n43,
			n46,
			n52,
			n56,
			n61,
			n110,
			n111,
			n112
		}
		/// <summary>
		/// DOCType.n43 becomes "43" and DOCType.n112 becomes "112"; integers cast in above 9 reach
		/// the default.
		/// </summary>
		public static string DOCTypeToString(DOCType enumValue)
		{
			switch (enumValue)
			{
				case DOCType.n33 :
					return "33";
				case DOCType.n34 :
					return "34";
				case DOCType.n43 :
					return "43";
				case DOCType.n46 :
					return "46";
				case DOCType.n52 :
					return "52";
				case DOCType.n56 :
					return "56";
				case DOCType.n61 :
					return "61";
				case DOCType.n110 :
					return "110";
				case DOCType.n111 :
					return "111";
				case DOCType.n112 :
					return "112";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DOCType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Accepts any of ten codes, so every code that DTETypeFromString, LIQTypeFromString or
		/// EXPTypeFromString accepts is also accepted here.
		/// </summary>
		public static DOCType DOCTypeFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "33":
					return DOCType.n33;
				case "34":
					return DOCType.n34;
				case "43":
					return DOCType.n43;
				case "46":
					return DOCType.n46;
				case "52":
					return DOCType.n52;
				case "56":
					return DOCType.n56;
				case "61":
					return DOCType.n61;
				case "110":
					return DOCType.n110;
				case "111":
					return DOCType.n111;
				case "112":
					return DOCType.n112;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DOCType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns ten strings in ascending numeric order, from "33" to "112".
		/// </summary>
		public static StringCollection DOCTypeNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(DOCType);
			foreach(DOCType enumValue in Enum.GetValues(enumType)) {
				names.Add(DOCTypeToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// The declaration order is 33, 34, 46, 43, so n43 has underlying value 3 and n46 has 2; it
		/// is not numerically sorted, unlike DOCType.
		/// </summary>
		public enum DTEFacturasType
		{
			n33,
			n34,
			n46,
			n43
		}
		/// <summary>
		/// DTEFacturasType.n46 becomes "46" and DTEFacturasType.n43 becomes "43", regardless of
		/// their positions in the enum.
		/// </summary>
		public static string DTEFacturasTypeToString(DTEFacturasType enumValue)
		{
			switch (enumValue)
			{
				case DTEFacturasType.n33 :
					return "33";
				case DTEFacturasType.n34 :
					return "34";
				case DTEFacturasType.n46 :
					return "46";
				case DTEFacturasType.n43 :
					return "43";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DTEFacturasType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// The case order in the switch has no effect on the result: "43" returns n43 whether it is
		/// listed first or last.
		/// </summary>
		public static DTEFacturasType DTEFacturasTypeFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "33":
					return DTEFacturasType.n33;
				case "34":
					return DTEFacturasType.n34;
				case "46":
					return DTEFacturasType.n46;
				case "43":
					return DTEFacturasType.n43;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DTEFacturasType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Because Enum.GetValues sorts by underlying value, the list comes out "33", "34", "46",
		/// "43", with 43 last. A caller that needs numeric order must sort the collection itself.
		/// </summary>
		public static StringCollection DTEFacturasTypeNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(DTEFacturasType);
			foreach(DTEFacturasType enumValue in Enum.GetValues(enumType)) {
				names.Add(DTEFacturasTypeToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Currency codes are uppercase words, some containing one space; a member name spells that
		/// space as "Space", so CORONASpaceDIN stands for "CORONA DIN" and PESOSpaceCL for "PESO
		/// CL". Declared alphabetically, 40 members, underlying values 0 (BOLIVAR) to 39 (YEN).
		/// </summary>
		public enum TipMonType
		{
			BOLIVAR,
			BOLIVIANO,
			CHELIN,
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
			YEN
		}
		/// <summary>
		/// Restores the real space, so DOLARSpaceUSA becomes "DOLAR USA". Enum.ToString would
		/// instead give "DOLARSpaceUSA", which is not a valid code, which is one reason the text
		/// must come from this method.
		/// </summary>
		public static string TipMonTypeToString(TipMonType enumValue)
		{
			switch (enumValue)
			{
				case TipMonType.BOLIVAR :
					return "BOLIVAR";
				case TipMonType.BOLIVIANO :
					return "BOLIVIANO";
				case TipMonType.CHELIN :
					return "CHELIN";
				case TipMonType.CORONASpaceDIN :
					return "CORONA DIN";
				case TipMonType.CORONASpaceNOR :
					return "CORONA NOR";
				case TipMonType.CORONASpaceSC :
					return "CORONA SC";
				case TipMonType.CRUZEIROSpaceREAL :
					return "CRUZEIRO REAL";
				case TipMonType.DIRHAM :
					return "DIRHAM";
				case TipMonType.DOLARSpaceAUST :
					return "DOLAR AUST";
				case TipMonType.DOLARSpaceCAN :
					return "DOLAR CAN";
				case TipMonType.DOLARSpaceHK :
					return "DOLAR HK";
				case TipMonType.DOLARSpaceNZ :
					return "DOLAR NZ";
				case TipMonType.DOLARSpaceSIN :
					return "DOLAR SIN";
				case TipMonType.DOLARSpaceTAI :
					return "DOLAR TAI";
				case TipMonType.DOLARSpaceUSA :
					return "DOLAR USA";
				case TipMonType.DRACMA :
					return "DRACMA";
				case TipMonType.ESCUDO :
					return "ESCUDO";
				case TipMonType.EURO :
					return "EURO";
				case TipMonType.FLORIN :
					return "FLORIN";
				case TipMonType.FRANCOSpaceBEL :
					return "FRANCO BEL";
				case TipMonType.FRANCOSpaceFR :
					return "FRANCO FR";
				case TipMonType.FRANCOSpaceSZ :
					return "FRANCO SZ";
				case TipMonType.GUARANI :
					return "GUARANI";
				case TipMonType.LIBRASpaceEST :
					return "LIBRA EST";
				case TipMonType.LIRA :
					return "LIRA";
				case TipMonType.MARCOSpaceAL :
					return "MARCO AL";
				case TipMonType.MARCOSpaceFIN :
					return "MARCO FIN";
				case TipMonType.NUEVOSpaceSOL :
					return "NUEVO SOL";
				case TipMonType.OTRASSpaceMONEDAS :
					return "OTRAS MONEDAS";
				case TipMonType.PESETA :
					return "PESETA";
				case TipMonType.PESO :
					return "PESO";
				case TipMonType.PESOSpaceCL :
					return "PESO CL";
				case TipMonType.PESOSpaceCOL :
					return "PESO COL";
				case TipMonType.PESOSpaceMEX :
					return "PESO MEX";
				case TipMonType.PESOSpaceURUG :
					return "PESO URUG";
				case TipMonType.RAND :
					return "RAND";
				case TipMonType.RENMINBI :
					return "RENMINBI";
				case TipMonType.RUPIA :
					return "RUPIA";
				case TipMonType.SUCRE :
					return "SUCRE";
				case TipMonType.YEN :
					return "YEN";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.TipMonType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Collapsing runs first, so "DOLAR  USA" with two spaces, or with a tab between the words,
		/// becomes "DOLAR USA" and matches. "Dolar USA", "DOLAR_USA" and "DOLARUSA" still throw
		/// because the comparison is exact and case-sensitive.
		/// </summary>
		public static TipMonType TipMonTypeFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "BOLIVAR":
					return TipMonType.BOLIVAR;
				case "BOLIVIANO":
					return TipMonType.BOLIVIANO;
				case "CHELIN":
					return TipMonType.CHELIN;
				case "CORONA DIN":
					return TipMonType.CORONASpaceDIN;
				case "CORONA NOR":
					return TipMonType.CORONASpaceNOR;
				case "CORONA SC":
					return TipMonType.CORONASpaceSC;
				case "CRUZEIRO REAL":
					return TipMonType.CRUZEIROSpaceREAL;
				case "DIRHAM":
					return TipMonType.DIRHAM;
				case "DOLAR AUST":
					return TipMonType.DOLARSpaceAUST;
				case "DOLAR CAN":
					return TipMonType.DOLARSpaceCAN;
				case "DOLAR HK":
					return TipMonType.DOLARSpaceHK;
				case "DOLAR NZ":
					return TipMonType.DOLARSpaceNZ;
				case "DOLAR SIN":
					return TipMonType.DOLARSpaceSIN;
				case "DOLAR TAI":
					return TipMonType.DOLARSpaceTAI;
				case "DOLAR USA":
					return TipMonType.DOLARSpaceUSA;
				case "DRACMA":
					return TipMonType.DRACMA;
				case "ESCUDO":
					return TipMonType.ESCUDO;
				case "EURO":
					return TipMonType.EURO;
				case "FLORIN":
					return TipMonType.FLORIN;
				case "FRANCO BEL":
					return TipMonType.FRANCOSpaceBEL;
				case "FRANCO FR":
					return TipMonType.FRANCOSpaceFR;
				case "FRANCO SZ":
					return TipMonType.FRANCOSpaceSZ;
				case "GUARANI":
					return TipMonType.GUARANI;
				case "LIBRA EST":
					return TipMonType.LIBRASpaceEST;
				case "LIRA":
					return TipMonType.LIRA;
				case "MARCO AL":
					return TipMonType.MARCOSpaceAL;
				case "MARCO FIN":
					return TipMonType.MARCOSpaceFIN;
				case "NUEVO SOL":
					return TipMonType.NUEVOSpaceSOL;
				case "OTRAS MONEDAS":
					return TipMonType.OTRASSpaceMONEDAS;
				case "PESETA":
					return TipMonType.PESETA;
				// "PESO" and "PESO CL" are separate codes; because the switch compares whole
				// strings, "PESO CL" never falls into the "PESO" case.
				case "PESO":
					return TipMonType.PESO;
				case "PESO CL":
					return TipMonType.PESOSpaceCL;
				case "PESO COL":
					return TipMonType.PESOSpaceCOL;
				case "PESO MEX":
					return TipMonType.PESOSpaceMEX;
				case "PESO URUG":
					return TipMonType.PESOSpaceURUG;
				case "RAND":
					return TipMonType.RAND;
				case "RENMINBI":
					return TipMonType.RENMINBI;
				case "RUPIA":
					return TipMonType.RUPIA;
				case "SUCRE":
					return TipMonType.SUCRE;
				case "YEN":
					return TipMonType.YEN;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.TipMonType [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns all 40 currency codes with real spaces, in the alphabetical declaration order.
		/// </summary>
		public static StringCollection TipMonTypeNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(TipMonType);
			foreach(TipMonType enumValue in Enum.GetValues(enumType)) {
				names.Add(TipMonTypeToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Two single-letter codes, C and O; the member names equal the codes and the underlying
		/// values are 0 and 1.
		/// </summary>
		public enum Comisiones_TipoMovim
		{
			C,
			O
		}
		/// <summary>
		/// Comisiones_TipoMovim.O becomes "O", the letter, never the digit zero.
		/// </summary>
		public static string Comisiones_TipoMovimToString(Comisiones_TipoMovim enumValue)
		{
			switch (enumValue)
			{
				case Comisiones_TipoMovim.C :
					return "C";
				case Comisiones_TipoMovim.O :
					return "O";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Comisiones_TipoMovim [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Only uppercase "C" or "O" match; "c" or "0" throw.
		/// </summary>
		public static Comisiones_TipoMovim Comisiones_TipoMovimFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "C":
					return Comisiones_TipoMovim.C;
				case "O":
					return Comisiones_TipoMovim.O;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Comisiones_TipoMovim [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "C", "O".
		/// </summary>
		public static StringCollection Comisiones_TipoMovimNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(Comisiones_TipoMovim);
			foreach(Comisiones_TipoMovim enumValue in Enum.GetValues(enumType)) {
				names.Add(Comisiones_TipoMovimToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Same codes as Comisiones_TipoMovim but a distinct type, so the compiler will not let a
		/// value of one be assigned to the other without a cast.
		/// </summary>
		public enum ComisionesA_TipoMovim
		{
			C,
			O
		}
		/// <summary>
		/// ComisionesA_TipoMovim.C becomes "C".
		/// </summary>
		public static string ComisionesA_TipoMovimToString(ComisionesA_TipoMovim enumValue)
		{
			switch (enumValue)
			{
				case ComisionesA_TipoMovim.C :
					return "C";
				case ComisionesA_TipoMovim.O :
					return "O";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ComisionesA_TipoMovim [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Mirrors Comisiones_TipoMovimFromString; the exception message names this type instead.
		/// </summary>
		public static ComisionesA_TipoMovim ComisionesA_TipoMovimFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "C":
					return ComisionesA_TipoMovim.C;
				case "O":
					return ComisionesA_TipoMovim.O;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ComisionesA_TipoMovim [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "C", "O".
		/// </summary>
		public static StringCollection ComisionesA_TipoMovimNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(ComisionesA_TipoMovim);
			foreach(ComisionesA_TipoMovim enumValue in Enum.GetValues(enumType)) {
				names.Add(ComisionesA_TipoMovimToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Codes 1–6 in members n1–n6, with underlying values 0–5, so every member's integer value
		/// is one less than its code: (int)Detalle_IndExe.n4 is 3.
		/// </summary>
		public enum Detalle_IndExe
		{
			n1,
			n2,
			n3,
			n4,
			n5,
			n6
		}
		/// <summary>
		/// Detalle_IndExe.n6 becomes "6"; a value cast from the integer 6 is outside the members
		/// and throws rather than yielding "7".
		/// </summary>
		public static string Detalle_IndExeToString(Detalle_IndExe enumValue)
		{
			switch (enumValue)
			{
				case Detalle_IndExe.n1 :
					return "1";
				case Detalle_IndExe.n2 :
					return "2";
				case Detalle_IndExe.n3 :
					return "3";
				case Detalle_IndExe.n4 :
					return "4";
				case Detalle_IndExe.n5 :
					return "5";
				case Detalle_IndExe.n6 :
					return "6";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Detalle_IndExe [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Single digits only: "1" returns n1, but "01", "7" or "0" throw.
		/// </summary>
		public static Detalle_IndExe Detalle_IndExeFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return Detalle_IndExe.n1;
				case "2":
					return Detalle_IndExe.n2;
				case "3":
					return Detalle_IndExe.n3;
				case "4":
					return Detalle_IndExe.n4;
				case "5":
					return Detalle_IndExe.n5;
				case "6":
					return Detalle_IndExe.n6;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Detalle_IndExe [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "1" through "6".
		/// </summary>
		public static StringCollection Detalle_IndExeNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(Detalle_IndExe);
			foreach(Detalle_IndExe enumValue in Enum.GetValues(enumType)) {
				names.Add(Detalle_IndExeToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Same six codes as Detalle_IndExe in its own type; positional values again run 0–5.
		/// </summary>
		public enum DetalleA_IndExe
		{
			n1,
			n2,
			n3,
			n4,
			n5,
			n6
		}
		/// <summary>
		/// DetalleA_IndExe.n2 becomes "2".
		/// </summary>
		public static string DetalleA_IndExeToString(DetalleA_IndExe enumValue)
		{
			switch (enumValue)
			{
				case DetalleA_IndExe.n1 :
					return "1";
				case DetalleA_IndExe.n2 :
					return "2";
				case DetalleA_IndExe.n3 :
					return "3";
				case DetalleA_IndExe.n4 :
					return "4";
				case DetalleA_IndExe.n5 :
					return "5";
				case DetalleA_IndExe.n6 :
					return "6";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DetalleA_IndExe [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Accepts "1" to "6" after collapsing; anything else raises an exception naming
		/// DetalleA_IndExe.
		/// </summary>
		public static DetalleA_IndExe DetalleA_IndExeFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return DetalleA_IndExe.n1;
				case "2":
					return DetalleA_IndExe.n2;
				case "3":
					return DetalleA_IndExe.n3;
				case "4":
					return DetalleA_IndExe.n4;
				case "5":
					return DetalleA_IndExe.n5;
				case "6":
					return DetalleA_IndExe.n6;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DetalleA_IndExe [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "1" through "6".
		/// </summary>
		public static StringCollection DetalleA_IndExeNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(DetalleA_IndExe);
			foreach(DetalleA_IndExe enumValue in Enum.GetValues(enumType)) {
				names.Add(DetalleA_IndExeToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// A third copy of the 1–6 indicator, kept as a separate type with the same positional
		/// values.
		/// </summary>
		public enum DetalleB_IndExe
		{
			n1,
			n2,
			n3,
			n4,
			n5,
			n6
		}
		/// <summary>
		/// DetalleB_IndExe.n5 becomes "5".
		/// </summary>
		public static string DetalleB_IndExeToString(DetalleB_IndExe enumValue)
		{
			switch (enumValue)
			{
				case DetalleB_IndExe.n1 :
					return "1";
				case DetalleB_IndExe.n2 :
					return "2";
				case DetalleB_IndExe.n3 :
					return "3";
				case DetalleB_IndExe.n4 :
					return "4";
				case DetalleB_IndExe.n5 :
					return "5";
				case DetalleB_IndExe.n6 :
					return "6";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DetalleB_IndExe [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Accepts "1" to "6"; the exception message names DetalleB_IndExe, which shows which of
		/// the three indicator types rejected the input.
		/// </summary>
		public static DetalleB_IndExe DetalleB_IndExeFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return DetalleB_IndExe.n1;
				case "2":
					return DetalleB_IndExe.n2;
				case "3":
					return DetalleB_IndExe.n3;
				case "4":
					return DetalleB_IndExe.n4;
				case "5":
					return DetalleB_IndExe.n5;
				case "6":
					return DetalleB_IndExe.n6;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DetalleB_IndExe [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "1" through "6".
		/// </summary>
		public static StringCollection DetalleB_IndExeNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(DetalleB_IndExe);
			foreach(DetalleB_IndExe enumValue in Enum.GetValues(enumType)) {
				names.Add(DetalleB_IndExeToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Two letters, D and R, with underlying values 0 and 1.
		/// </summary>
		public enum DscRcgGlobal_TpoMov
		{
			D,
			R
		}
		/// <summary>
		/// DscRcgGlobal_TpoMov.R becomes "R".
		/// </summary>
		public static string DscRcgGlobal_TpoMovToString(DscRcgGlobal_TpoMov enumValue)
		{
			switch (enumValue)
			{
				case DscRcgGlobal_TpoMov.D :
					return "D";
				case DscRcgGlobal_TpoMov.R :
					return "R";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobal_TpoMov [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Only "D" or "R" match; lowercase letters or whole words throw.
		/// </summary>
		public static DscRcgGlobal_TpoMov DscRcgGlobal_TpoMovFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "D":
					return DscRcgGlobal_TpoMov.D;
				case "R":
					return DscRcgGlobal_TpoMov.R;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobal_TpoMov [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "D", "R".
		/// </summary>
		public static StringCollection DscRcgGlobal_TpoMovNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(DscRcgGlobal_TpoMov);
			foreach(DscRcgGlobal_TpoMov enumValue in Enum.GetValues(enumType)) {
				names.Add(DscRcgGlobal_TpoMovToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Codes 1 and 2 held in n1 (value 0) and n2 (value 1).
		/// </summary>
		public enum DscRcgGlobal_IndExeDR
		{
			n1,
			n2
		}
		/// <summary>
		/// DscRcgGlobal_IndExeDR.n2 becomes "2".
		/// </summary>
		public static string DscRcgGlobal_IndExeDRToString(DscRcgGlobal_IndExeDR enumValue)
		{
			switch (enumValue)
			{
				case DscRcgGlobal_IndExeDR.n1 :
					return "1";
				case DscRcgGlobal_IndExeDR.n2 :
					return "2";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobal_IndExeDR [" + enumValue + "]");
			}
		}
		/// <summary>
		/// "1" or "2" after collapsing; "3" throws.
		/// </summary>
		public static DscRcgGlobal_IndExeDR DscRcgGlobal_IndExeDRFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return DscRcgGlobal_IndExeDR.n1;
				case "2":
					return DscRcgGlobal_IndExeDR.n2;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobal_IndExeDR [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "1", "2".
		/// </summary>
		public static StringCollection DscRcgGlobal_IndExeDRNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(DscRcgGlobal_IndExeDR);
			foreach(DscRcgGlobal_IndExeDR enumValue in Enum.GetValues(enumType)) {
				names.Add(DscRcgGlobal_IndExeDRToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Same D/R pair as DscRcgGlobal_TpoMov under a separate type.
		/// </summary>
		public enum DscRcgGlobalA_TpoMov
		{
			D,
			R
		}
		/// <summary>
		/// DscRcgGlobalA_TpoMov.D becomes "D".
		/// </summary>
		public static string DscRcgGlobalA_TpoMovToString(DscRcgGlobalA_TpoMov enumValue)
		{
			switch (enumValue)
			{
				case DscRcgGlobalA_TpoMov.D :
					return "D";
				case DscRcgGlobalA_TpoMov.R :
					return "R";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_TpoMov [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Only "D" or "R"; the message names DscRcgGlobalA_TpoMov.
		/// </summary>
		public static DscRcgGlobalA_TpoMov DscRcgGlobalA_TpoMovFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "D":
					return DscRcgGlobalA_TpoMov.D;
				case "R":
					return DscRcgGlobalA_TpoMov.R;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_TpoMov [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "D", "R".
		/// </summary>
		public static StringCollection DscRcgGlobalA_TpoMovNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(DscRcgGlobalA_TpoMov);
			foreach(DscRcgGlobalA_TpoMov enumValue in Enum.GetValues(enumType)) {
				names.Add(DscRcgGlobalA_TpoMovToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Percent first and Dollar second, the same order and symbols as DineroPorcentajeType, so
		/// both have Percent = 0 and Dollar = 1.
		/// </summary>
		public enum DscRcgGlobalA_TpoValor
		{
			Percent,
			Dollar
		}
		/// <summary>
		/// DscRcgGlobalA_TpoValor.Percent becomes "%".
		/// </summary>
		public static string DscRcgGlobalA_TpoValorToString(DscRcgGlobalA_TpoValor enumValue)
		{
			switch (enumValue)
			{
				case DscRcgGlobalA_TpoValor.Percent :
					return "%";
				case DscRcgGlobalA_TpoValor.Dollar :
					return "$";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_TpoValor [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Only the symbols "%" and "$" are accepted; the member names themselves are rejected.
		/// </summary>
		public static DscRcgGlobalA_TpoValor DscRcgGlobalA_TpoValorFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "%":
					return DscRcgGlobalA_TpoValor.Percent;
				case "$":
					return DscRcgGlobalA_TpoValor.Dollar;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_TpoValor [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "%", "$".
		/// </summary>
		public static StringCollection DscRcgGlobalA_TpoValorNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(DscRcgGlobalA_TpoValor);
			foreach(DscRcgGlobalA_TpoValor enumValue in Enum.GetValues(enumType)) {
				names.Add(DscRcgGlobalA_TpoValorToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Codes 1 and 2, positional values 0 and 1.
		/// </summary>
		public enum DscRcgGlobalA_IndExeDR
		{
			n1,
			n2
		}
		/// <summary>
		/// DscRcgGlobalA_IndExeDR.n1 becomes "1".
		/// </summary>
		public static string DscRcgGlobalA_IndExeDRToString(DscRcgGlobalA_IndExeDR enumValue)
		{
			switch (enumValue)
			{
				case DscRcgGlobalA_IndExeDR.n1 :
					return "1";
				case DscRcgGlobalA_IndExeDR.n2 :
					return "2";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_IndExeDR [" + enumValue + "]");
			}
		}
		/// <summary>
		/// "1" or "2"; any other text throws.
		/// </summary>
		public static DscRcgGlobalA_IndExeDR DscRcgGlobalA_IndExeDRFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return DscRcgGlobalA_IndExeDR.n1;
				case "2":
					return DscRcgGlobalA_IndExeDR.n2;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.DscRcgGlobalA_IndExeDR [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "1", "2".
		/// </summary>
		public static StringCollection DscRcgGlobalA_IndExeDRNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(DscRcgGlobalA_IndExeDR);
			foreach(DscRcgGlobalA_IndExeDR enumValue in Enum.GetValues(enumType)) {
				names.Add(DscRcgGlobalA_IndExeDRToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Codes 1–4 in n1–n4, positional values 0–3.
		/// </summary>
		public enum GuiaExport_CdgTraslado
		{
			n1,
			n2,
			n3,
			n4
		}
		/// <summary>
		/// GuiaExport_CdgTraslado.n3 becomes "3".
		/// </summary>
		public static string GuiaExport_CdgTrasladoToString(GuiaExport_CdgTraslado enumValue)
		{
			switch (enumValue)
			{
				case GuiaExport_CdgTraslado.n1 :
					return "1";
				case GuiaExport_CdgTraslado.n2 :
					return "2";
				case GuiaExport_CdgTraslado.n3 :
					return "3";
				case GuiaExport_CdgTraslado.n4 :
					return "4";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.GuiaExport_CdgTraslado [" + enumValue + "]");
			}
		}
		/// <summary>
		/// "1" to "4"; "5" or "04" throw.
		/// </summary>
		public static GuiaExport_CdgTraslado GuiaExport_CdgTrasladoFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return GuiaExport_CdgTraslado.n1;
				case "2":
					return GuiaExport_CdgTraslado.n2;
				case "3":
					return GuiaExport_CdgTraslado.n3;
				case "4":
					return GuiaExport_CdgTraslado.n4;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.GuiaExport_CdgTraslado [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "1", "2", "3", "4".
		/// </summary>
		public static StringCollection GuiaExport_CdgTrasladoNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(GuiaExport_CdgTraslado);
			foreach(GuiaExport_CdgTraslado enumValue in Enum.GetValues(enumType)) {
				names.Add(GuiaExport_CdgTrasladoToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// One member, n1, for the single code "1"; its underlying value is 0, which is also the
		/// default value of the enum type.
		/// </summary>
		public enum IdDoc_IndNoRebaja
		{
			n1
		}
		/// <summary>
		/// Any value other than n1, such as (IdDoc_IndNoRebaja)1, reaches the default and throws.
		/// </summary>
		public static string IdDoc_IndNoRebajaToString(IdDoc_IndNoRebaja enumValue)
		{
			switch (enumValue)
			{
				case IdDoc_IndNoRebaja.n1 :
					return "1";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_IndNoRebaja [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Accepts only "1".
		/// </summary>
		public static IdDoc_IndNoRebaja IdDoc_IndNoRebajaFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return IdDoc_IndNoRebaja.n1;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_IndNoRebaja [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Always a single-element list holding "1".
		/// </summary>
		public static StringCollection IdDoc_IndNoRebajaNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(IdDoc_IndNoRebaja);
			foreach(IdDoc_IndNoRebaja enumValue in Enum.GetValues(enumType)) {
				names.Add(IdDoc_IndNoRebajaToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Codes 1–3, positional values 0–2.
		/// </summary>
		public enum IdDoc_TipoDespacho
		{
			n1,
			n2,
			n3
		}
		/// <summary>
		/// IdDoc_TipoDespacho.n2 becomes "2".
		/// </summary>
		public static string IdDoc_TipoDespachoToString(IdDoc_TipoDespacho enumValue)
		{
			switch (enumValue)
			{
				case IdDoc_TipoDespacho.n1 :
					return "1";
				case IdDoc_TipoDespacho.n2 :
					return "2";
				case IdDoc_TipoDespacho.n3 :
					return "3";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_TipoDespacho [" + enumValue + "]");
			}
		}
		/// <summary>
		/// "1", "2" or "3" after collapsing; anything else throws.
		/// </summary>
		public static IdDoc_TipoDespacho IdDoc_TipoDespachoFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return IdDoc_TipoDespacho.n1;
				case "2":
					return IdDoc_TipoDespacho.n2;
				case "3":
					return IdDoc_TipoDespacho.n3;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_TipoDespacho [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "1", "2", "3".
		/// </summary>
		public static StringCollection IdDoc_TipoDespachoNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(IdDoc_TipoDespacho);
			foreach(IdDoc_TipoDespacho enumValue in Enum.GetValues(enumType)) {
				names.Add(IdDoc_TipoDespachoToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Nine single-digit codes, 1–9, held in n1–n9 with underlying values 0–8.
		/// </summary>
		public enum IdDoc_IndTraslado
		{
			n1,
			n2,
			n3,
			n4,
			n5,
			n6,
			n7,
			n8,
			n9
		}
		/// <summary>
		/// IdDoc_IndTraslado.n9 becomes "9"; the integer 9 cast into the enum is undefined and
		/// throws.
		/// </summary>
		public static string IdDoc_IndTrasladoToString(IdDoc_IndTraslado enumValue)
		{
			switch (enumValue)
			{
				case IdDoc_IndTraslado.n1 :
					return "1";
				case IdDoc_IndTraslado.n2 :
					return "2";
				case IdDoc_IndTraslado.n3 :
					return "3";
				case IdDoc_IndTraslado.n4 :
					return "4";
				case IdDoc_IndTraslado.n5 :
					return "5";
				case IdDoc_IndTraslado.n6 :
					return "6";
				case IdDoc_IndTraslado.n7 :
					return "7";
				case IdDoc_IndTraslado.n8 :
					return "8";
				case IdDoc_IndTraslado.n9 :
					return "9";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_IndTraslado [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Only single digits "1" to "9" match; "10" and "0" throw because neither is a literal in
		/// the switch.
		/// </summary>
		public static IdDoc_IndTraslado IdDoc_IndTrasladoFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return IdDoc_IndTraslado.n1;
				case "2":
					return IdDoc_IndTraslado.n2;
				case "3":
					return IdDoc_IndTraslado.n3;
				case "4":
					return IdDoc_IndTraslado.n4;
				case "5":
					return IdDoc_IndTraslado.n5;
				case "6":
					return IdDoc_IndTraslado.n6;
				case "7":
					return IdDoc_IndTraslado.n7;
				case "8":
					return IdDoc_IndTraslado.n8;
				case "9":
					return IdDoc_IndTraslado.n9;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_IndTraslado [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "1" through "9".
		/// </summary>
		public static StringCollection IdDoc_IndTrasladoNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(IdDoc_IndTraslado);
			foreach(IdDoc_IndTraslado enumValue in Enum.GetValues(enumType)) {
				names.Add(IdDoc_IndTrasladoToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Two letters, N and T; the underlying values are 0 and 1.
		/// </summary>
		public enum IdDoc_TpoImpresion
		{
			N,
			T
		}
		/// <summary>
		/// IdDoc_TpoImpresion.T becomes "T".
		/// </summary>
		public static string IdDoc_TpoImpresionToString(IdDoc_TpoImpresion enumValue)
		{
			switch (enumValue)
			{
				case IdDoc_TpoImpresion.N :
					return "N";
				case IdDoc_TpoImpresion.T :
					return "T";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_TpoImpresion [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Uppercase "N" or "T" only.
		/// </summary>
		public static IdDoc_TpoImpresion IdDoc_TpoImpresionFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "N":
					return IdDoc_TpoImpresion.N;
				case "T":
					return IdDoc_TpoImpresion.T;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_TpoImpresion [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "N", "T".
		/// </summary>
		public static StringCollection IdDoc_TpoImpresionNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(IdDoc_TpoImpresion);
			foreach(IdDoc_TpoImpresion enumValue in Enum.GetValues(enumType)) {
				names.Add(IdDoc_TpoImpresionToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Codes 1–3; compare IdDocB_IndServicio, which uses 3–5.
		/// </summary>
		public enum IdDoc_IndServicio
		{
			n1,
			n2,
			n3
		}
		/// <summary>
		/// IdDoc_IndServicio.n3 becomes "3".
		/// </summary>
		public static string IdDoc_IndServicioToString(IdDoc_IndServicio enumValue)
		{
			switch (enumValue)
			{
				case IdDoc_IndServicio.n1 :
					return "1";
				case IdDoc_IndServicio.n2 :
					return "2";
				case IdDoc_IndServicio.n3 :
					return "3";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_IndServicio [" + enumValue + "]");
			}
		}
		/// <summary>
		/// "1", "2" or "3"; "4" and "5" throw here even though IdDocB_IndServicioFromString accepts
		/// them.
		/// </summary>
		public static IdDoc_IndServicio IdDoc_IndServicioFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return IdDoc_IndServicio.n1;
				case "2":
					return IdDoc_IndServicio.n2;
				case "3":
					return IdDoc_IndServicio.n3;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_IndServicio [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "1", "2", "3".
		/// </summary>
		public static StringCollection IdDoc_IndServicioNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(IdDoc_IndServicio);
			foreach(IdDoc_IndServicio enumValue in Enum.GetValues(enumType)) {
				names.Add(IdDoc_IndServicioToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// A single-code flag: n1 for "1", underlying value 0.
		/// </summary>
		public enum IdDoc_MntBruto
		{
			n1
		}
		/// <summary>
		/// Only n1 converts; every other value throws.
		/// </summary>
		public static string IdDoc_MntBrutoToString(IdDoc_MntBruto enumValue)
		{
			switch (enumValue)
			{
				case IdDoc_MntBruto.n1 :
					return "1";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_MntBruto [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Accepts "1" only.
		/// </summary>
		public static IdDoc_MntBruto IdDoc_MntBrutoFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return IdDoc_MntBruto.n1;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_MntBruto [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns one element, "1".
		/// </summary>
		public static StringCollection IdDoc_MntBrutoNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(IdDoc_MntBruto);
			foreach(IdDoc_MntBruto enumValue in Enum.GetValues(enumType)) {
				names.Add(IdDoc_MntBrutoToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Codes 1–3, positional values 0–2.
		/// </summary>
		public enum IdDoc_FmaPago
		{
			n1,
			n2,
			n3
		}
		/// <summary>
		/// IdDoc_FmaPago.n1 becomes "1".
		/// </summary>
		public static string IdDoc_FmaPagoToString(IdDoc_FmaPago enumValue)
		{
			switch (enumValue)
			{
				case IdDoc_FmaPago.n1 :
					return "1";
				case IdDoc_FmaPago.n2 :
					return "2";
				case IdDoc_FmaPago.n3 :
					return "3";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_FmaPago [" + enumValue + "]");
			}
		}
		/// <summary>
		/// "1", "2" or "3" after collapsing.
		/// </summary>
		public static IdDoc_FmaPago IdDoc_FmaPagoFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return IdDoc_FmaPago.n1;
				case "2":
					return IdDoc_FmaPago.n2;
				case "3":
					return IdDoc_FmaPago.n3;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_FmaPago [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "1", "2", "3".
		/// </summary>
		public static StringCollection IdDoc_FmaPagoNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(IdDoc_FmaPago);
			foreach(IdDoc_FmaPago enumValue in Enum.GetValues(enumType)) {
				names.Add(IdDoc_FmaPagoToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Three uppercase words that serve as codes; the member names match them exactly.
		/// </summary>
		public enum IdDoc_TpoCtaPago
		{
			AHORRO,
			CORRIENTE,
			VISTA
		}
		/// <summary>
		/// IdDoc_TpoCtaPago.VISTA becomes "VISTA".
		/// </summary>
		public static string IdDoc_TpoCtaPagoToString(IdDoc_TpoCtaPago enumValue)
		{
			switch (enumValue)
			{
				case IdDoc_TpoCtaPago.AHORRO :
					return "AHORRO";
				case IdDoc_TpoCtaPago.CORRIENTE :
					return "CORRIENTE";
				case IdDoc_TpoCtaPago.VISTA :
					return "VISTA";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_TpoCtaPago [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Case-sensitive: "Ahorro" and "ahorro" throw; only "AHORRO", "CORRIENTE" or "VISTA"
		/// succeed.
		/// </summary>
		public static IdDoc_TpoCtaPago IdDoc_TpoCtaPagoFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "AHORRO":
					return IdDoc_TpoCtaPago.AHORRO;
				case "CORRIENTE":
					return IdDoc_TpoCtaPago.CORRIENTE;
				case "VISTA":
					return IdDoc_TpoCtaPago.VISTA;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDoc_TpoCtaPago [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "AHORRO", "CORRIENTE", "VISTA".
		/// </summary>
		public static StringCollection IdDoc_TpoCtaPagoNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(IdDoc_TpoCtaPago);
			foreach(IdDoc_TpoCtaPago enumValue in Enum.GetValues(enumType)) {
				names.Add(IdDoc_TpoCtaPagoToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Same 1–3 codes as IdDoc_IndServicio under a separate type.
		/// </summary>
		public enum IdDocA_IndServicio
		{
			n1,
			n2,
			n3
		}
		/// <summary>
		/// IdDocA_IndServicio.n2 becomes "2".
		/// </summary>
		public static string IdDocA_IndServicioToString(IdDocA_IndServicio enumValue)
		{
			switch (enumValue)
			{
				case IdDocA_IndServicio.n1 :
					return "1";
				case IdDocA_IndServicio.n2 :
					return "2";
				case IdDocA_IndServicio.n3 :
					return "3";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocA_IndServicio [" + enumValue + "]");
			}
		}
		/// <summary>
		/// "1", "2" or "3"; the message names IdDocA_IndServicio.
		/// </summary>
		public static IdDocA_IndServicio IdDocA_IndServicioFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return IdDocA_IndServicio.n1;
				case "2":
					return IdDocA_IndServicio.n2;
				case "3":
					return IdDocA_IndServicio.n3;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocA_IndServicio [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "1", "2", "3".
		/// </summary>
		public static StringCollection IdDocA_IndServicioNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(IdDocA_IndServicio);
			foreach(IdDocA_IndServicio enumValue in Enum.GetValues(enumType)) {
				names.Add(IdDocA_IndServicioToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Single code "1", member n1, underlying value 0.
		/// </summary>
		public enum IdDocA_MntBruto
		{
			n1
		}
		/// <summary>
		/// Only n1 converts.
		/// </summary>
		public static string IdDocA_MntBrutoToString(IdDocA_MntBruto enumValue)
		{
			switch (enumValue)
			{
				case IdDocA_MntBruto.n1 :
					return "1";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocA_MntBruto [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Accepts "1" only.
		/// </summary>
		public static IdDocA_MntBruto IdDocA_MntBrutoFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return IdDocA_MntBruto.n1;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocA_MntBruto [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns one element, "1".
		/// </summary>
		public static StringCollection IdDocA_MntBrutoNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(IdDocA_MntBruto);
			foreach(IdDocA_MntBruto enumValue in Enum.GetValues(enumType)) {
				names.Add(IdDocA_MntBrutoToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Codes 1–3, positional values 0–2.
		/// </summary>
		public enum IdDocA_FmaPago
		{
			n1,
			n2,
			n3
		}
		/// <summary>
		/// IdDocA_FmaPago.n3 becomes "3".
		/// </summary>
		public static string IdDocA_FmaPagoToString(IdDocA_FmaPago enumValue)
		{
			switch (enumValue)
			{
				case IdDocA_FmaPago.n1 :
					return "1";
				case IdDocA_FmaPago.n2 :
					return "2";
				case IdDocA_FmaPago.n3 :
					return "3";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocA_FmaPago [" + enumValue + "]");
			}
		}
		/// <summary>
		/// "1", "2" or "3" only.
		/// </summary>
		public static IdDocA_FmaPago IdDocA_FmaPagoFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return IdDocA_FmaPago.n1;
				case "2":
					return IdDocA_FmaPago.n2;
				case "3":
					return IdDocA_FmaPago.n3;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocA_FmaPago [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "1", "2", "3".
		/// </summary>
		public static StringCollection IdDocA_FmaPagoNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(IdDocA_FmaPago);
			foreach(IdDocA_FmaPago enumValue in Enum.GetValues(enumType)) {
				names.Add(IdDocA_FmaPagoToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// The same three uppercase words as IdDoc_TpoCtaPago, in its own type.
		/// </summary>
		public enum IdDocA_TpoCtaPago
		{
			AHORRO,
			CORRIENTE,
			VISTA
		}
		/// <summary>
		/// IdDocA_TpoCtaPago.AHORRO becomes "AHORRO".
		/// </summary>
		public static string IdDocA_TpoCtaPagoToString(IdDocA_TpoCtaPago enumValue)
		{
			switch (enumValue)
			{
				case IdDocA_TpoCtaPago.AHORRO :
					return "AHORRO";
				case IdDocA_TpoCtaPago.CORRIENTE :
					return "CORRIENTE";
				case IdDocA_TpoCtaPago.VISTA :
					return "VISTA";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocA_TpoCtaPago [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Exact uppercase match after collapsing; " VISTA " is accepted once collapsed.
		/// </summary>
		public static IdDocA_TpoCtaPago IdDocA_TpoCtaPagoFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "AHORRO":
					return IdDocA_TpoCtaPago.AHORRO;
				case "CORRIENTE":
					return IdDocA_TpoCtaPago.CORRIENTE;
				case "VISTA":
					return IdDocA_TpoCtaPago.VISTA;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocA_TpoCtaPago [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "AHORRO", "CORRIENTE", "VISTA".
		/// </summary>
		public static StringCollection IdDocA_TpoCtaPagoNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(IdDocA_TpoCtaPago);
			foreach(IdDocA_TpoCtaPago enumValue in Enum.GetValues(enumType)) {
				names.Add(IdDocA_TpoCtaPagoToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Codes 1–3, positional values 0–2.
		/// </summary>
		public enum IdDocB_TipoDespacho
		{
			n1,
			n2,
			n3
		}
		/// <summary>
		/// IdDocB_TipoDespacho.n1 becomes "1".
		/// </summary>
		public static string IdDocB_TipoDespachoToString(IdDocB_TipoDespacho enumValue)
		{
			switch (enumValue)
			{
				case IdDocB_TipoDespacho.n1 :
					return "1";
				case IdDocB_TipoDespacho.n2 :
					return "2";
				case IdDocB_TipoDespacho.n3 :
					return "3";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocB_TipoDespacho [" + enumValue + "]");
			}
		}
		/// <summary>
		/// "1", "2" or "3"; the message names IdDocB_TipoDespacho.
		/// </summary>
		public static IdDocB_TipoDespacho IdDocB_TipoDespachoFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return IdDocB_TipoDespacho.n1;
				case "2":
					return IdDocB_TipoDespacho.n2;
				case "3":
					return IdDocB_TipoDespacho.n3;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocB_TipoDespacho [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "1", "2", "3".
		/// </summary>
		public static StringCollection IdDocB_TipoDespachoNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(IdDocB_TipoDespacho);
			foreach(IdDocB_TipoDespacho enumValue in Enum.GetValues(enumType)) {
				names.Add(IdDocB_TipoDespachoToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Codes start at 3, not 1: n3, n4 and n5 have underlying values 0, 1 and 2, so
		/// (int)IdDocB_IndServicio.n5 is 2. A value built by casting from IdDoc_IndServicio would
		/// map its n1 to n3 here.
		/// </summary>
		public enum IdDocB_IndServicio
		{
			n3,
			n4,
			n5
		}
		/// <summary>
		/// IdDocB_IndServicio.n4 becomes "4"; the integer 3 cast into the enum is undefined and
		/// throws rather than yielding "3".
		/// </summary>
		public static string IdDocB_IndServicioToString(IdDocB_IndServicio enumValue)
		{
			switch (enumValue)
			{
				case IdDocB_IndServicio.n3 :
					return "3";
				case IdDocB_IndServicio.n4 :
					return "4";
				case IdDocB_IndServicio.n5 :
					return "5";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocB_IndServicio [" + enumValue + "]");
			}
		}
		/// <summary>
		/// "3", "4" or "5" after collapsing; "1" and "2" throw even though IdDoc_IndServicio
		/// accepts them.
		/// </summary>
		public static IdDocB_IndServicio IdDocB_IndServicioFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "3":
					return IdDocB_IndServicio.n3;
				case "4":
					return IdDocB_IndServicio.n4;
				case "5":
					return IdDocB_IndServicio.n5;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocB_IndServicio [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "3", "4", "5".
		/// </summary>
		public static StringCollection IdDocB_IndServicioNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(IdDocB_IndServicio);
			foreach(IdDocB_IndServicio enumValue in Enum.GetValues(enumType)) {
				names.Add(IdDocB_IndServicioToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Codes 1–3, positional values 0–2.
		/// </summary>
		public enum IdDocB_FmaPago
		{
			n1,
			n2,
			n3
		}
		/// <summary>
		/// IdDocB_FmaPago.n2 becomes "2".
		/// </summary>
		public static string IdDocB_FmaPagoToString(IdDocB_FmaPago enumValue)
		{
			switch (enumValue)
			{
				case IdDocB_FmaPago.n1 :
					return "1";
				case IdDocB_FmaPago.n2 :
					return "2";
				case IdDocB_FmaPago.n3 :
					return "3";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocB_FmaPago [" + enumValue + "]");
			}
		}
		/// <summary>
		/// "1", "2" or "3" only.
		/// </summary>
		public static IdDocB_FmaPago IdDocB_FmaPagoFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return IdDocB_FmaPago.n1;
				case "2":
					return IdDocB_FmaPago.n2;
				case "3":
					return IdDocB_FmaPago.n3;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocB_FmaPago [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "1", "2", "3".
		/// </summary>
		public static StringCollection IdDocB_FmaPagoNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(IdDocB_FmaPago);
			foreach(IdDocB_FmaPago enumValue in Enum.GetValues(enumType)) {
				names.Add(IdDocB_FmaPagoToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// The three account-kind words again, as a separate type.
		/// </summary>
		public enum IdDocB_TpoCtaPago
		{
			AHORRO,
			CORRIENTE,
			VISTA
		}
		/// <summary>
		/// IdDocB_TpoCtaPago.CORRIENTE becomes "CORRIENTE".
		/// </summary>
		public static string IdDocB_TpoCtaPagoToString(IdDocB_TpoCtaPago enumValue)
		{
			switch (enumValue)
			{
				case IdDocB_TpoCtaPago.AHORRO :
					return "AHORRO";
				case IdDocB_TpoCtaPago.CORRIENTE :
					return "CORRIENTE";
				case IdDocB_TpoCtaPago.VISTA :
					return "VISTA";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocB_TpoCtaPago [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Uppercase exact match; mixed case throws.
		/// </summary>
		public static IdDocB_TpoCtaPago IdDocB_TpoCtaPagoFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "AHORRO":
					return IdDocB_TpoCtaPago.AHORRO;
				case "CORRIENTE":
					return IdDocB_TpoCtaPago.CORRIENTE;
				case "VISTA":
					return IdDocB_TpoCtaPago.VISTA;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.IdDocB_TpoCtaPago [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "AHORRO", "CORRIENTE", "VISTA".
		/// </summary>
		public static StringCollection IdDocB_TpoCtaPagoNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(IdDocB_TpoCtaPago);
			foreach(IdDocB_TpoCtaPago enumValue in Enum.GetValues(enumType)) {
				names.Add(IdDocB_TpoCtaPagoToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Single code "1", member n1, underlying value 0.
		/// </summary>
		public enum Referencia_IndGlobal
		{
			n1
		}
		/// <summary>
		/// Only n1 converts; other values throw.
		/// </summary>
		public static string Referencia_IndGlobalToString(Referencia_IndGlobal enumValue)
		{
			switch (enumValue)
			{
				case Referencia_IndGlobal.n1 :
					return "1";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Referencia_IndGlobal [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Accepts "1" only.
		/// </summary>
		public static Referencia_IndGlobal Referencia_IndGlobalFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return Referencia_IndGlobal.n1;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Referencia_IndGlobal [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns one element, "1".
		/// </summary>
		public static StringCollection Referencia_IndGlobalNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(Referencia_IndGlobal);
			foreach(Referencia_IndGlobal enumValue in Enum.GetValues(enumType)) {
				names.Add(Referencia_IndGlobalToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Codes 1–3, positional values 0–2.
		/// </summary>
		public enum Referencia_CodRef
		{
			n1,
			n2,
			n3
		}
		/// <summary>
		/// Referencia_CodRef.n3 becomes "3".
		/// </summary>
		public static string Referencia_CodRefToString(Referencia_CodRef enumValue)
		{
			switch (enumValue)
			{
				case Referencia_CodRef.n1 :
					return "1";
				case Referencia_CodRef.n2 :
					return "2";
				case Referencia_CodRef.n3 :
					return "3";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Referencia_CodRef [" + enumValue + "]");
			}
		}
		/// <summary>
		/// "1", "2" or "3"; "4" throws.
		/// </summary>
		public static Referencia_CodRef Referencia_CodRefFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return Referencia_CodRef.n1;
				case "2":
					return Referencia_CodRef.n2;
				case "3":
					return Referencia_CodRef.n3;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Referencia_CodRef [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "1", "2", "3".
		/// </summary>
		public static StringCollection Referencia_CodRefNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(Referencia_CodRef);
			foreach(Referencia_CodRef enumValue in Enum.GetValues(enumType)) {
				names.Add(Referencia_CodRefToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Same single "1" code as Referencia_IndGlobal, in its own type.
		/// </summary>
		public enum ReferenciaA_IndGlobal
		{
			n1
		}
		/// <summary>
		/// Only n1 converts.
		/// </summary>
		public static string ReferenciaA_IndGlobalToString(ReferenciaA_IndGlobal enumValue)
		{
			switch (enumValue)
			{
				case ReferenciaA_IndGlobal.n1 :
					return "1";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ReferenciaA_IndGlobal [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Accepts "1" only; the message names ReferenciaA_IndGlobal.
		/// </summary>
		public static ReferenciaA_IndGlobal ReferenciaA_IndGlobalFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return ReferenciaA_IndGlobal.n1;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ReferenciaA_IndGlobal [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns one element, "1".
		/// </summary>
		public static StringCollection ReferenciaA_IndGlobalNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(ReferenciaA_IndGlobal);
			foreach(ReferenciaA_IndGlobal enumValue in Enum.GetValues(enumType)) {
				names.Add(ReferenciaA_IndGlobalToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Codes 1–3 under a separate type.
		/// </summary>
		public enum ReferenciaA_CodRef
		{
			n1,
			n2,
			n3
		}
		/// <summary>
		/// ReferenciaA_CodRef.n1 becomes "1".
		/// </summary>
		public static string ReferenciaA_CodRefToString(ReferenciaA_CodRef enumValue)
		{
			switch (enumValue)
			{
				case ReferenciaA_CodRef.n1 :
					return "1";
				case ReferenciaA_CodRef.n2 :
					return "2";
				case ReferenciaA_CodRef.n3 :
					return "3";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ReferenciaA_CodRef [" + enumValue + "]");
			}
		}
		/// <summary>
		/// "1", "2" or "3" only.
		/// </summary>
		public static ReferenciaA_CodRef ReferenciaA_CodRefFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return ReferenciaA_CodRef.n1;
				case "2":
					return ReferenciaA_CodRef.n2;
				case "3":
					return ReferenciaA_CodRef.n3;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ReferenciaA_CodRef [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "1", "2", "3".
		/// </summary>
		public static StringCollection ReferenciaA_CodRefNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(ReferenciaA_CodRef);
			foreach(ReferenciaA_CodRef enumValue in Enum.GetValues(enumType)) {
				names.Add(ReferenciaA_CodRefToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Single code "1" again, as its own type.
		/// </summary>
		public enum ReferenciaB_IndGlobal
		{
			n1
		}
		/// <summary>
		/// Only n1 converts.
		/// </summary>
		public static string ReferenciaB_IndGlobalToString(ReferenciaB_IndGlobal enumValue)
		{
			switch (enumValue)
			{
				case ReferenciaB_IndGlobal.n1 :
					return "1";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ReferenciaB_IndGlobal [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Accepts "1" only.
		/// </summary>
		public static ReferenciaB_IndGlobal ReferenciaB_IndGlobalFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return ReferenciaB_IndGlobal.n1;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ReferenciaB_IndGlobal [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns one element, "1".
		/// </summary>
		public static StringCollection ReferenciaB_IndGlobalNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(ReferenciaB_IndGlobal);
			foreach(ReferenciaB_IndGlobal enumValue in Enum.GetValues(enumType)) {
				names.Add(ReferenciaB_IndGlobalToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Codes 1–3, positional values 0–2.
		/// </summary>
		public enum ReferenciaB_CodRef
		{
			n1,
			n2,
			n3
		}
		/// <summary>
		/// ReferenciaB_CodRef.n2 becomes "2".
		/// </summary>
		public static string ReferenciaB_CodRefToString(ReferenciaB_CodRef enumValue)
		{
			switch (enumValue)
			{
				case ReferenciaB_CodRef.n1 :
					return "1";
				case ReferenciaB_CodRef.n2 :
					return "2";
				case ReferenciaB_CodRef.n3 :
					return "3";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ReferenciaB_CodRef [" + enumValue + "]");
			}
		}
		/// <summary>
		/// "1", "2" or "3"; the message names ReferenciaB_CodRef.
		/// </summary>
		public static ReferenciaB_CodRef ReferenciaB_CodRefFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "1":
					return ReferenciaB_CodRef.n1;
				case "2":
					return ReferenciaB_CodRef.n2;
				case "3":
					return ReferenciaB_CodRef.n3;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.ReferenciaB_CodRef [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "1", "2", "3".
		/// </summary>
		public static StringCollection ReferenciaB_CodRefNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(ReferenciaB_CodRef);
			foreach(ReferenciaB_CodRef enumValue in Enum.GetValues(enumType)) {
				names.Add(ReferenciaB_CodRefToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// One member, R, for the single letter code "R"; underlying value 0.
		/// </summary>
		public enum Retenedor_IndAgente
		{
			R
		}
		/// <summary>
		/// Only R converts; any other value throws.
		/// </summary>
		public static string Retenedor_IndAgenteToString(Retenedor_IndAgente enumValue)
		{
			switch (enumValue)
			{
				case Retenedor_IndAgente.R :
					return "R";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Retenedor_IndAgente [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Accepts uppercase "R" only.
		/// </summary>
		public static Retenedor_IndAgente Retenedor_IndAgenteFromString(String enumValue)
		{
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue))
			{
				case "R":
					return Retenedor_IndAgente.R;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.Retenedor_IndAgente [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns one element, "R".
		/// </summary>
		public static StringCollection Retenedor_IndAgenteNames()
		{
			StringCollection names = new StringCollection();
			Type enumType = typeof(Retenedor_IndAgente);
			foreach(Retenedor_IndAgente enumValue in Enum.GetValues(enumType)) {
				names.Add(Retenedor_IndAgenteToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Dollar is declared before Percent here, which is the reverse of DineroPorcentajeType and
		/// DscRcgGlobalA_TpoValor. So Dollar is 0 and Percent is 1, and a cast between this type
		/// and those swaps "$" and "%".
		/// </summary>
		public enum SubDsctoA_TipoDscto
		{
			Dollar,
			Percent
		}
		/// <summary>
		/// SubDsctoA_TipoDscto.Dollar becomes "$", the same symbol as the other percent/amount
		/// enums despite the different member order.
		/// </summary>
		public static string SubDsctoA_TipoDsctoToString(SubDsctoA_TipoDscto enumValue)
		{
			switch (enumValue)
			{
				case SubDsctoA_TipoDscto.Dollar :
					return "$";
				case SubDsctoA_TipoDscto.Percent :
					return "%";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.SubDsctoA_TipoDscto [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Accepts "$" or "%"; the result depends only on the symbol, never on position.
		/// </summary>
		public static SubDsctoA_TipoDscto SubDsctoA_TipoDsctoFromString(String enumValue) {
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue)) {
				case "$":
					return SubDsctoA_TipoDscto.Dollar;
				case "%":
					return SubDsctoA_TipoDscto.Percent;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.SubDsctoA_TipoDscto [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "$" then "%", the reverse of DineroPorcentajeTypeNames, because the list follows
		/// declaration order.
		/// </summary>
		public static StringCollection SubDsctoA_TipoDsctoNames() {
			StringCollection names = new StringCollection();
			Type enumType = typeof(SubDsctoA_TipoDscto);
			foreach(SubDsctoA_TipoDscto enumValue in Enum.GetValues(enumType)) {
				names.Add(SubDsctoA_TipoDsctoToString(enumValue));
			}
			return names;
		}


		/// <summary>
		/// Also declares Dollar before Percent, so Dollar is 0 and Percent is 1, the same as
		/// SubDsctoA_TipoDscto.
		/// </summary>
		public enum SubRecargoA_TipoRecargo
		{
			Dollar,
			Percent
		}
		/// <summary>
		/// SubRecargoA_TipoRecargo.Percent becomes "%".
		/// </summary>
		public static string SubRecargoA_TipoRecargoToString(SubRecargoA_TipoRecargo enumValue)
		{
			switch (enumValue)
			{
				case SubRecargoA_TipoRecargo.Dollar :
					return "$";
				case SubRecargoA_TipoRecargo.Percent :
					return "%";
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.SubRecargoA_TipoRecargo [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Accepts "$" or "%" after collapsing; the message names SubRecargoA_TipoRecargo.
		/// </summary>
		public static SubRecargoA_TipoRecargo SubRecargoA_TipoRecargoFromString(String enumValue) {
			switch (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(enumValue)) {
				case "$":
					return SubRecargoA_TipoRecargo.Dollar;
				case "%":
					return SubRecargoA_TipoRecargo.Percent;
				default:
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidValueException("Unknown enumeration value for DocumentoDTE.SiiDte.Enumerations.SubRecargoA_TipoRecargo [" + enumValue + "]");
			}
		}
		/// <summary>
		/// Returns "$" then "%".
		/// </summary>
		public static StringCollection SubRecargoA_TipoRecargoNames() {
			StringCollection names = new StringCollection();
			Type enumType = typeof(SubRecargoA_TipoRecargo);
			foreach(SubRecargoA_TipoRecargo enumValue in Enum.GetValues(enumType)) {
				names.Add(SubRecargoA_TipoRecargoToString(enumValue));
			}
			return names;
		}	}
}
