/*
 * Converts five enumerations to and from their text values. Each enum has three helpers: a
 * ToString method that maps every declared member to its string through a switch, a FromString
 * method that matches the WhitespaceUtils.Collapse result against exact string labels, and a Names
 * method that runs Enum.GetValues through ToString to list all strings. Members carry implicit
 * underlying values 0, 1, 2 and so on in declaration order, so the number in a member's name is
 * not its integer value. Unknown input in either direction throws LtInvalidValueException, with
 * the offending value in the message.
 */
using System;
using System.Collections.Specialized;
using LiquidTechnologies;
using LiquidTechnologies.Runtime.Net20;

namespace LibCV.SiiLce
{   
  /// <summary>
  /// Serves only as a container for nested enums and static conversion methods; it has no fields or
  /// instance members.
  /// </summary>
  public class Enumerations
  {

      /// <summary>
      /// Declaration order is not numeric order here: n110, n111, n112 and n924 follow n922, and
      /// n500 and n501 come last. Each member's underlying value is its position, so
      /// (int)DoctoType.n30 is 0 and (int)DoctoType.n110 is 41. Inserting a member anywhere but at
      /// the end shifts every later member's integer value, so a value kept as an integer would
      /// then map to a different member.
      /// </summary>
      public enum DoctoType
      {
         n30,
         n32,
         n33,
         n34,
         n35,
         n38,
         n39,
         n40,
         n41,
         n43,
         n45,
         n46,
         n55,
         n56,
         n60,
         n61,
         n101,
         n102,
         n103,
         n104,
         n105,
         n106,
         n108,
         n109,
         n900,
         n901,
         n902,
         n903,
         n904,
         n905,
         n906,
         n907,
         n909,
         n910,
         n911,
         n914,
         n918,
         n919,
         n920,
         n921,
         n922,
         /// <summary>
         /// From this point the members leave numeric order. Because n110, n111 and n112 sit after
         /// n922, their strings come after "922" in the DoctoTypeNames list.
         /// </summary>
         n110,
         n111,
         n112,
         n924,
         /// <summary>
         /// n500 and n501 are the last two members, with underlying values 45 and 46. Their strings
         /// therefore end the DoctoTypeNames list.
         /// </summary>
         n500,
         n501,
      }

      /// <summary>
      /// Returns the digits of the member name as text; for example, DoctoType.n108 gives "108".
      /// The switch has one case per member, and a member added to the enum without a matching case
      /// here falls through to the throw.
      /// </summary>
      static public string DoctoTypeToString(Enumerations.DoctoType enumValue)
      {

     switch(enumValue)
        {
     case Enumerations.DoctoType.n30:
            return "30";
     case Enumerations.DoctoType.n32:
            return "32";
     case Enumerations.DoctoType.n33:
            return "33";
     case Enumerations.DoctoType.n34:
            return "34";
     case Enumerations.DoctoType.n35:
            return "35";
     case Enumerations.DoctoType.n38:
            return "38";
     case Enumerations.DoctoType.n39:
            return "39";
     case Enumerations.DoctoType.n40:
            return "40";
     case Enumerations.DoctoType.n41:
            return "41";
     case Enumerations.DoctoType.n43:
            return "43";
     case Enumerations.DoctoType.n45:
            return "45";
     case Enumerations.DoctoType.n46:
            return "46";
     case Enumerations.DoctoType.n55:
            return "55";
     case Enumerations.DoctoType.n56:
            return "56";
     case Enumerations.DoctoType.n60:
            return "60";
     case Enumerations.DoctoType.n61:
            return "61";
     case Enumerations.DoctoType.n101:
            return "101";
     case Enumerations.DoctoType.n102:
            return "102";
     case Enumerations.DoctoType.n103:
            return "103";
     case Enumerations.DoctoType.n104:
            return "104";
     case Enumerations.DoctoType.n105:
            return "105";
     case Enumerations.DoctoType.n106:
            return "106";
     case Enumerations.DoctoType.n108:
            return "108";
     case Enumerations.DoctoType.n109:
            return "109";
     case Enumerations.DoctoType.n900:
            return "900";
     case Enumerations.DoctoType.n901:
            return "901";
     case Enumerations.DoctoType.n902:
            return "902";
     case Enumerations.DoctoType.n903:
            return "903";
     case Enumerations.DoctoType.n904:
            return "904";
     case Enumerations.DoctoType.n905:
            return "905";
     case Enumerations.DoctoType.n906:
            return "906";
     case Enumerations.DoctoType.n907:
            return "907";
     case Enumerations.DoctoType.n909:
            return "909";
     case Enumerations.DoctoType.n910:
            return "910";
     case Enumerations.DoctoType.n911:
            return "911";
     case Enumerations.DoctoType.n914:
            return "914";
     case Enumerations.DoctoType.n918:
            return "918";
     case Enumerations.DoctoType.n919:
            return "919";
     case Enumerations.DoctoType.n920:
            return "920";
     case Enumerations.DoctoType.n921:
            return "921";
     case Enumerations.DoctoType.n922:
            return "922";
     case Enumerations.DoctoType.n110:
            return "110";
     case Enumerations.DoctoType.n111:
            return "111";
     case Enumerations.DoctoType.n112:
            return "112";
     case Enumerations.DoctoType.n924:
            return "924";
     case Enumerations.DoctoType.n500:
            return "500";
     case Enumerations.DoctoType.n501:
            return "501";
        }
        // Reached for an integer outside 0 to 46 that is cast to DoctoType. Because
        // enumValue.ToString() on an undeclared value yields the number itself, the message then
        // shows that integer rather than a member name.
        throw new LtInvalidValueException("Unknown enumeration value for LibCV.SiiLce.Enumerations.DoctoType [" + enumValue.ToString() + "]");

      }

        /// <summary>
        /// Reverses DoctoTypeToString; for example, "924" gives n924. The case labels are plain
        /// digit strings with no leading zeros or signs, and a collapsed input that differs from
        /// every label reaches the throw.
        /// </summary>
        static public Enumerations.DoctoType DoctoTypeFromString(string enumValue)
        {

     // The switch compares the collapsed form of the input, so whatever WhitespaceUtils.Collapse
     // changes is applied before any case is tried.
     switch(WhitespaceUtils.Collapse(enumValue))
        {
     case "30":
            return Enumerations.DoctoType.n30;
     case "32":
            return Enumerations.DoctoType.n32;
     case "33":
            return Enumerations.DoctoType.n33;
     case "34":
            return Enumerations.DoctoType.n34;
     case "35":
            return Enumerations.DoctoType.n35;
     case "38":
            return Enumerations.DoctoType.n38;
     case "39":
            return Enumerations.DoctoType.n39;
     case "40":
            return Enumerations.DoctoType.n40;
     case "41":
            return Enumerations.DoctoType.n41;
     case "43":
            return Enumerations.DoctoType.n43;
     case "45":
            return Enumerations.DoctoType.n45;
     case "46":
            return Enumerations.DoctoType.n46;
     case "55":
            return Enumerations.DoctoType.n55;
     case "56":
            return Enumerations.DoctoType.n56;
     case "60":
            return Enumerations.DoctoType.n60;
     case "61":
            return Enumerations.DoctoType.n61;
     case "101":
            return Enumerations.DoctoType.n101;
     case "102":
            return Enumerations.DoctoType.n102;
     case "103":
            return Enumerations.DoctoType.n103;
     case "104":
            return Enumerations.DoctoType.n104;
     case "105":
            return Enumerations.DoctoType.n105;
     case "106":
            return Enumerations.DoctoType.n106;
     case "108":
            return Enumerations.DoctoType.n108;
     case "109":
            return Enumerations.DoctoType.n109;
     case "900":
            return Enumerations.DoctoType.n900;
     case "901":
            return Enumerations.DoctoType.n901;
     case "902":
            return Enumerations.DoctoType.n902;
     case "903":
            return Enumerations.DoctoType.n903;
     case "904":
            return Enumerations.DoctoType.n904;
     case "905":
            return Enumerations.DoctoType.n905;
     case "906":
            return Enumerations.DoctoType.n906;
     case "907":
            return Enumerations.DoctoType.n907;
     case "909":
            return Enumerations.DoctoType.n909;
     case "910":
            return Enumerations.DoctoType.n910;
     case "911":
            return Enumerations.DoctoType.n911;
     case "914":
            return Enumerations.DoctoType.n914;
     case "918":
            return Enumerations.DoctoType.n918;
     case "919":
            return Enumerations.DoctoType.n919;
     case "920":
            return Enumerations.DoctoType.n920;
     case "921":
            return Enumerations.DoctoType.n921;
     case "922":
            return Enumerations.DoctoType.n922;
     case "110":
            return Enumerations.DoctoType.n110;
     case "111":
            return Enumerations.DoctoType.n111;
     case "112":
            return Enumerations.DoctoType.n112;
     case "924":
            return Enumerations.DoctoType.n924;
     case "500":
            return Enumerations.DoctoType.n500;
     case "501":
            return Enumerations.DoctoType.n501;
        }
        // The message shows the raw enumValue rather than its collapsed form, so the reported text
        // can differ from the text that was actually compared.
        throw new LtInvalidValueException("Unknown enumeration value for LibCV.SiiLce.Enumerations.DoctoType [" + enumValue + "]");

      }

      /// <summary>
      /// Builds a new StringCollection on each call. Enum.GetValues orders members by underlying
      /// value, which here equals declaration order, so the 47 entries run "30", "32" … "922",
      /// "110", "111", "112", "924", "500", "501".
      /// </summary>
      static public StringCollection DoctoTypeNames()
      {
        StringCollection sNames = new StringCollection();
        // Any member would give the same Type; n30 is only the member this call is made on.
        Type enumType = Enumerations.DoctoType.n30.GetType();
        foreach (Enumerations.DoctoType value in Enum.GetValues(enumType))
        {
          // Each entry is the string form, not the member name, so the collection holds "30"
          // rather than "n30".
          sNames.Add(Enumerations.DoctoTypeToString(value));
  }
        return sNames;
      }

      /// <summary>
      /// ImptoType members also take underlying values by position: (int)ImptoType.n14 is 0 and
      /// (int)ImptoType.n52 is 27, across 28 members. The named values skip 20 to 22, 41 to 43 and
      /// 46 to 50.
      /// </summary>
      public enum ImptoType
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
         /// <summary>
         /// ImptoType.n30 to n35 share names and strings with DoctoType members but belong to a
         /// distinct type. Which enum "30" becomes depends on whether DoctoTypeFromString or
         /// ImptoTypeFromString is called.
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
         n44,
         n45,
         n51,
         n52,
      }

      /// <summary>
      /// Follows the same pattern as DoctoTypeToString; for example, ImptoType.n44 gives "44".
      /// Because values are positional, (ImptoType)44 is not n44 but an undeclared integer beyond
      /// 27, so it reaches the throw.
      /// </summary>
      static public string ImptoTypeToString(Enumerations.ImptoType enumValue)
      {

     switch(enumValue)
        {
     case Enumerations.ImptoType.n14:
            return "14";
     case Enumerations.ImptoType.n15:
            return "15";
     case Enumerations.ImptoType.n16:
            return "16";
     case Enumerations.ImptoType.n17:
            return "17";
     case Enumerations.ImptoType.n18:
            return "18";
     case Enumerations.ImptoType.n19:
            return "19";
     case Enumerations.ImptoType.n23:
            return "23";
     case Enumerations.ImptoType.n24:
            return "24";
     case Enumerations.ImptoType.n25:
            return "25";
     case Enumerations.ImptoType.n26:
            return "26";
     case Enumerations.ImptoType.n27:
            return "27";
     case Enumerations.ImptoType.n28:
            return "28";
     case Enumerations.ImptoType.n29:
            return "29";
     case Enumerations.ImptoType.n30:
            return "30";
     case Enumerations.ImptoType.n31:
            return "31";
     case Enumerations.ImptoType.n32:
            return "32";
     case Enumerations.ImptoType.n33:
            return "33";
     case Enumerations.ImptoType.n34:
            return "34";
     case Enumerations.ImptoType.n35:
            return "35";
     case Enumerations.ImptoType.n36:
            return "36";
     case Enumerations.ImptoType.n37:
            return "37";
     case Enumerations.ImptoType.n38:
            return "38";
     case Enumerations.ImptoType.n39:
            return "39";
     case Enumerations.ImptoType.n40:
            return "40";
     case Enumerations.ImptoType.n44:
            return "44";
     case Enumerations.ImptoType.n45:
            return "45";
     case Enumerations.ImptoType.n51:
            return "51";
     case Enumerations.ImptoType.n52:
            return "52";
        }
        // The message names ImptoType, which distinguishes a failure here from a DoctoType failure
        // on the same digits.
        throw new LtInvalidValueException("Unknown enumeration value for LibCV.SiiLce.Enumerations.ImptoType [" + enumValue.ToString() + "]");

      }

        /// <summary>
        /// Accepts only the 28 digit strings listed. Codes in the gaps, such as "20" or "41", reach
        /// the throw even though their neighbours parse.
        /// </summary>
        static public Enumerations.ImptoType ImptoTypeFromString(string enumValue)
        {

     switch(WhitespaceUtils.Collapse(enumValue))
        {
     case "14":
            return Enumerations.ImptoType.n14;
     case "15":
            return Enumerations.ImptoType.n15;
     case "16":
            return Enumerations.ImptoType.n16;
     case "17":
            return Enumerations.ImptoType.n17;
     case "18":
            return Enumerations.ImptoType.n18;
     case "19":
            return Enumerations.ImptoType.n19;
     case "23":
            return Enumerations.ImptoType.n23;
     case "24":
            return Enumerations.ImptoType.n24;
     case "25":
            return Enumerations.ImptoType.n25;
     case "26":
            return Enumerations.ImptoType.n26;
     case "27":
            return Enumerations.ImptoType.n27;
     case "28":
            return Enumerations.ImptoType.n28;
     case "29":
            return Enumerations.ImptoType.n29;
     case "30":
            return Enumerations.ImptoType.n30;
     case "31":
            return Enumerations.ImptoType.n31;
     case "32":
            return Enumerations.ImptoType.n32;
     case "33":
            return Enumerations.ImptoType.n33;
     case "34":
            return Enumerations.ImptoType.n34;
     case "35":
            return Enumerations.ImptoType.n35;
     case "36":
            return Enumerations.ImptoType.n36;
     case "37":
            return Enumerations.ImptoType.n37;
     case "38":
            return Enumerations.ImptoType.n38;
     case "39":
            return Enumerations.ImptoType.n39;
     case "40":
            return Enumerations.ImptoType.n40;
     case "44":
            return Enumerations.ImptoType.n44;
     case "45":
            return Enumerations.ImptoType.n45;
     case "51":
            return Enumerations.ImptoType.n51;
     case "52":
            return Enumerations.ImptoType.n52;
        }
        // As with DoctoType, the message echoes the input before collapsing.
        throw new LtInvalidValueException("Unknown enumeration value for LibCV.SiiLce.Enumerations.ImptoType [" + enumValue + "]");

      }

      /// <summary>
      /// Produces 28 strings from "14" to "52", in ascending numeric order, because this enum's
      /// declaration order is also numeric order.
      /// </summary>
      static public StringCollection ImptoTypeNames()
      {
        StringCollection sNames = new StringCollection();
        // The Type comes from n14, and any other ImptoType member would give the same result.
        Type enumType = Enumerations.ImptoType.n14.GetType();
        foreach (Enumerations.ImptoType value in Enum.GetValues(enumType))
        {
          sNames.Add(Enumerations.ImptoTypeToString(value));
  }
        return sNames;
      }

      /// <summary>
      /// A two-member enum whose members map to strings spelled the same as their names, "C" and
      /// "P". The underlying values are 0 and 1.
      /// </summary>
      public enum DocumentoCal_TipoCertificado
      {
         C,
         P,
      }

      /// <summary>
      /// Returns "C" for C and "P" for P. Any other integer cast to this type throws.
      /// </summary>
      static public string DocumentoCal_TipoCertificadoToString(Enumerations.DocumentoCal_TipoCertificado enumValue)
      {

     switch(enumValue)
        {
     case Enumerations.DocumentoCal_TipoCertificado.C:
            return "C";
     case Enumerations.DocumentoCal_TipoCertificado.P:
            return "P";
        }
        throw new LtInvalidValueException("Unknown enumeration value for LibCV.SiiLce.Enumerations.DocumentoCal_TipoCertificado [" + enumValue.ToString() + "]");

      }

        static public Enumerations.DocumentoCal_TipoCertificado DocumentoCal_TipoCertificadoFromString(string enumValue)
        {

     // Matching is case-sensitive, so "c" or "p" reaches the throw below; only a collapsed value
     // of exactly "C" or "P" is accepted.
     switch(WhitespaceUtils.Collapse(enumValue))
        {
     case "C":
            return Enumerations.DocumentoCal_TipoCertificado.C;
     case "P":
            return Enumerations.DocumentoCal_TipoCertificado.P;
        }
        throw new LtInvalidValueException("Unknown enumeration value for LibCV.SiiLce.Enumerations.DocumentoCal_TipoCertificado [" + enumValue + "]");

      }

      /// <summary>
      /// Returns "C" then "P", in declaration order.
      /// </summary>
      static public StringCollection DocumentoCal_TipoCertificadoNames()
      {
        StringCollection sNames = new StringCollection();
        Type enumType = Enumerations.DocumentoCal_TipoCertificado.C.GetType();
        foreach (Enumerations.DocumentoCal_TipoCertificado value in Enum.GetValues(enumType))
        {
          sNames.Add(Enumerations.DocumentoCal_TipoCertificadoToString(value));
  }
        return sNames;
      }

      /// <summary>
      /// Members n1 to n4 map to "1" to "4". (int)DocumentoCal_Clase.n1 is 0, one less than the
      /// digit in its name, so casting the parsed digit to this type selects the wrong member.
      /// </summary>
      public enum DocumentoCal_Clase
      {
         n1,
         n2,
         n3,
         n4,
      }

      /// <summary>
      /// Returns the digit of the member name as text; for example, n3 gives "3".
      /// </summary>
      static public string DocumentoCal_ClaseToString(Enumerations.DocumentoCal_Clase enumValue)
      {

     switch(enumValue)
        {
     case Enumerations.DocumentoCal_Clase.n1:
            return "1";
     case Enumerations.DocumentoCal_Clase.n2:
            return "2";
     case Enumerations.DocumentoCal_Clase.n3:
            return "3";
     case Enumerations.DocumentoCal_Clase.n4:
            return "4";
        }
        throw new LtInvalidValueException("Unknown enumeration value for LibCV.SiiLce.Enumerations.DocumentoCal_Clase [" + enumValue.ToString() + "]");

      }

        /// <summary>
        /// Accepts "1" to "4" only. "5" and "6" parse in DocumentoCal_TipoLCEFromString but throw
        /// here, so the two parsers are not interchangeable even though they share labels.
        /// </summary>
        static public Enumerations.DocumentoCal_Clase DocumentoCal_ClaseFromString(string enumValue)
        {

     switch(WhitespaceUtils.Collapse(enumValue))
        {
     case "1":
            return Enumerations.DocumentoCal_Clase.n1;
     case "2":
            return Enumerations.DocumentoCal_Clase.n2;
     case "3":
            return Enumerations.DocumentoCal_Clase.n3;
     case "4":
            return Enumerations.DocumentoCal_Clase.n4;
        }
        throw new LtInvalidValueException("Unknown enumeration value for LibCV.SiiLce.Enumerations.DocumentoCal_Clase [" + enumValue + "]");

      }

      /// <summary>
      /// Returns four strings, "1" to "4", in order.
      /// </summary>
      static public StringCollection DocumentoCal_ClaseNames()
      {
        StringCollection sNames = new StringCollection();
        Type enumType = Enumerations.DocumentoCal_Clase.n1.GetType();
        foreach (Enumerations.DocumentoCal_Clase value in Enum.GetValues(enumType))
        {
          sNames.Add(Enumerations.DocumentoCal_ClaseToString(value));
  }
        return sNames;
      }

      /// <summary>
      /// Six members, n1 to n6, with underlying values 0 to 5. Their names and strings overlap
      /// DocumentoCal_Clase for 1 to 4, but the two are distinct types.
      /// </summary>
      public enum DocumentoCal_TipoLCE
      {
         n1,
         n2,
         n3,
         n4,
         n5,
         n6,
      }

      /// <summary>
      /// Maps n1 to n6 to "1" to "6"; for example, n5 gives "5". An integer of 6 or more cast to
      /// this type throws.
      /// </summary>
      static public string DocumentoCal_TipoLCEToString(Enumerations.DocumentoCal_TipoLCE enumValue)
      {

     switch(enumValue)
        {
     case Enumerations.DocumentoCal_TipoLCE.n1:
            return "1";
     case Enumerations.DocumentoCal_TipoLCE.n2:
            return "2";
     case Enumerations.DocumentoCal_TipoLCE.n3:
            return "3";
     case Enumerations.DocumentoCal_TipoLCE.n4:
            return "4";
     case Enumerations.DocumentoCal_TipoLCE.n5:
            return "5";
     case Enumerations.DocumentoCal_TipoLCE.n6:
            return "6";
        }
        throw new LtInvalidValueException("Unknown enumeration value for LibCV.SiiLce.Enumerations.DocumentoCal_TipoLCE [" + enumValue.ToString() + "]");

      }

        /// <summary>
        /// Accepts "1" to "6" after WhitespaceUtils.Collapse. "0" or "7" reach the throw below.
        /// </summary>
        static public Enumerations.DocumentoCal_TipoLCE DocumentoCal_TipoLCEFromString(string enumValue)
        {

     switch(WhitespaceUtils.Collapse(enumValue))
        {
     case "1":
            return Enumerations.DocumentoCal_TipoLCE.n1;
     case "2":
            return Enumerations.DocumentoCal_TipoLCE.n2;
     case "3":
            return Enumerations.DocumentoCal_TipoLCE.n3;
     case "4":
            return Enumerations.DocumentoCal_TipoLCE.n4;
     case "5":
            return Enumerations.DocumentoCal_TipoLCE.n5;
     case "6":
            return Enumerations.DocumentoCal_TipoLCE.n6;
        }
        throw new LtInvalidValueException("Unknown enumeration value for LibCV.SiiLce.Enumerations.DocumentoCal_TipoLCE [" + enumValue + "]");

      }

      /// <summary>
      /// Returns six strings, "1" to "6", in order.
      /// </summary>
      static public StringCollection DocumentoCal_TipoLCENames()
      {
        StringCollection sNames = new StringCollection();
        Type enumType = Enumerations.DocumentoCal_TipoLCE.n1.GetType();
        foreach (Enumerations.DocumentoCal_TipoLCE value in Enum.GetValues(enumType))
        {
          sNames.Add(Enumerations.DocumentoCal_TipoLCEToString(value));
  }
        return sNames;
      }
 
  }
}
