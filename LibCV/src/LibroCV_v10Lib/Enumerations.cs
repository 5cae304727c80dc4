/*
 * Converts a two-member enumeration of signature algorithms to and from its algorithm identifier
 * strings. The ToString method maps each member to its identifier text through a switch. The
 * FromString method passes the input through WhitespaceUtils.Collapse and then matches it exactly.
 * The Names method lists both identifiers by feeding Enum.GetValues through ToString. Either
 * conversion throws LtInvalidValueException for anything outside the two known values.
 */
using System;
using System.Collections.Specialized;
using LiquidTechnologies;
using LiquidTechnologies.Runtime.Net20;

namespace LibCV.LibroCV_v10Lib
{   
  public class Enumerations
  {

      /// <summary>
      /// The members take implicit underlying values 0 and 1 in declaration order. Their identifier
      /// text exists only in the two switch statements below, so a new member needs a case in both
      /// conversion methods.
      /// </summary>
      public enum SignatureMethod_Algorithm
      {
         HttpColonSlashSlashwwwFullStopw3FullStoporgSlash2000Slash09SlashxmldsigHashrsaMinussha1,
         HttpColonSlashSlashwwwFullStopw3FullStoporgSlash2000Slash09SlashxmldsigHashdsaMinussha1,
      }

      static public string SignatureMethod_AlgorithmToString(Enumerations.SignatureMethod_Algorithm enumValue)
      {

     switch(enumValue)
        {
     case Enumerations.SignatureMethod_Algorithm.HttpColonSlashSlashwwwFullStopw3FullStoporgSlash2000Slash09SlashxmldsigHashrsaMinussha1:
            return "http://www.w3.org/2000/09/xmldsig#rsa-sha1";
     case Enumerations.SignatureMethod_Algorithm.HttpColonSlashSlashwwwFullStopw3FullStoporgSlash2000Slash09SlashxmldsigHashdsaMinussha1:
            return "http://www.w3.org/2000/09/xmldsig#dsa-sha1";
        }
        // Reached only for a value that is neither member, such as an integer outside 0 and 1 cast
        // to this enum type.
        throw new LtInvalidValueException("Unknown enumeration value for LibCV.LibroCV_v10Lib.Enumerations.SignatureMethod_Algorithm [" + enumValue.ToString() + "]");

      }

        static public Enumerations.SignatureMethod_Algorithm SignatureMethod_AlgorithmFromString(string enumValue)
        {

     // The comparison is exact and case-sensitive on the collapsed text, so any other spelling of
     // the two identifiers falls through to the throw below.
     switch(WhitespaceUtils.Collapse(enumValue))
        {
     case "http://www.w3.org/2000/09/xmldsig#rsa-sha1":
            return Enumerations.SignatureMethod_Algorithm.HttpColonSlashSlashwwwFullStopw3FullStoporgSlash2000Slash09SlashxmldsigHashrsaMinussha1;
     case "http://www.w3.org/2000/09/xmldsig#dsa-sha1":
            return Enumerations.SignatureMethod_Algorithm.HttpColonSlashSlashwwwFullStopw3FullStoporgSlash2000Slash09SlashxmldsigHashdsaMinussha1;
        }
        throw new LtInvalidValueException("Unknown enumeration value for LibCV.LibroCV_v10Lib.Enumerations.SignatureMethod_Algorithm [" + enumValue + "]");

      }

      static public StringCollection SignatureMethod_AlgorithmNames()
      {
        StringCollection sNames = new StringCollection();
        // Calling GetType on either member gives the same enum Type. The returned collection holds
        // the identifier strings, not the member names.
        Type enumType = Enumerations.SignatureMethod_Algorithm.HttpColonSlashSlashwwwFullStopw3FullStoporgSlash2000Slash09SlashxmldsigHashrsaMinussha1.GetType();
        foreach (Enumerations.SignatureMethod_Algorithm value in Enum.GetValues(enumType))
        {
          sNames.Add(Enumerations.SignatureMethod_AlgorithmToString(value));
  }
        return sNames;
      }
 
  }
}
