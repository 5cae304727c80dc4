using System;
using System.Collections.Specialized;
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.EnvioDTE_v10Lib
{
  public class Enumerations
  {
    /// <summary>
    /// The Enum FRMT_Algoritmo describes the values which can be represented.
    /// </summary>
    public enum FRMT_Algoritmo
    {
      /// <summary>SHA1withRSA</summary>
      SHA1withRSA
      ,
      /// <summary>SHA1withDSA</summary>
      SHA1withDSA
      
    }

    /// <summary>
    /// Converts a FRMT_Algoritmo enum value into its string equivalent
    /// </summary>
    public static string FRMT_AlgoritmoToString(FRMT_Algoritmo enumValue)
    {
      switch(enumValue)
      {
        case FRMT_Algoritmo.SHA1withRSA:
          return "SHA1withRSA";
        
        case FRMT_Algoritmo.SHA1withDSA:
          return "SHA1withDSA";
        
        default:
          throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.EnvioDTE_v10Lib.Enumerations.FRMT_Algoritmo [" + enumValue + "]");
      }
    }

    /// <summary>
    /// Converts an xml string into the equivalent FRMT_Algoritmo enum value
    /// </summary>
    /// <exception cref="LtInvalidValueException">if the string cannot be parsed to a sensible value</exception>
    public static FRMT_Algoritmo FRMT_AlgoritmoFromString(string enumValue)
    {
      switch(WhitespaceUtils.Collapse(enumValue))
      {
        case "SHA1withRSA":
          return FRMT_Algoritmo.SHA1withRSA;
        
        case "SHA1withDSA":
          return FRMT_Algoritmo.SHA1withDSA;
        
      }

      throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.EnvioDTE_v10Lib.Enumerations.FRMT_Algoritmo [" + enumValue + "]");
    }

    /// <summary>
    /// Returns the names (in string form) of all the acceptable values of the enum FRMT_Algoritmo
    /// </summary>
    public static StringCollection FRMT_AlgoritmoNames()
    {
      StringCollection result = new StringCollection();
      Type enumType = typeof(FRMT_Algoritmo);
      foreach(FRMT_Algoritmo enumValue in Enum.GetValues(enumType))
      {
        result.Add(EnvioDTE_v10Lib.Enumerations.FRMT_AlgoritmoToString(enumValue));
      }
      return result;
    }
    /// <summary>
    /// The Enum FRMTA_Algoritmo describes the values which can be represented.
    /// </summary>
    public enum FRMTA_Algoritmo
    {
      /// <summary>SHA1withRSA</summary>
      SHA1withRSA
      ,
      /// <summary>SHA1withDSA</summary>
      SHA1withDSA
      
    }

    /// <summary>
    /// Converts a FRMTA_Algoritmo enum value into its string equivalent
    /// </summary>
    public static string FRMTA_AlgoritmoToString(FRMTA_Algoritmo enumValue)
    {
      switch(enumValue)
      {
        case FRMTA_Algoritmo.SHA1withRSA:
          return "SHA1withRSA";
        
        case FRMTA_Algoritmo.SHA1withDSA:
          return "SHA1withDSA";
        
        default:
          throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.EnvioDTE_v10Lib.Enumerations.FRMTA_Algoritmo [" + enumValue + "]");
      }
    }

    /// <summary>
    /// Converts an xml string into the equivalent FRMTA_Algoritmo enum value
    /// </summary>
    /// <exception cref="LtInvalidValueException">if the string cannot be parsed to a sensible value</exception>
    public static FRMTA_Algoritmo FRMTA_AlgoritmoFromString(string enumValue)
    {
      switch(WhitespaceUtils.Collapse(enumValue))
      {
        case "SHA1withRSA":
          return FRMTA_Algoritmo.SHA1withRSA;
        
        case "SHA1withDSA":
          return FRMTA_Algoritmo.SHA1withDSA;
        
      }

      throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.EnvioDTE_v10Lib.Enumerations.FRMTA_Algoritmo [" + enumValue + "]");
    }

    /// <summary>
    /// Returns the names (in string form) of all the acceptable values of the enum FRMTA_Algoritmo
    /// </summary>
    public static StringCollection FRMTA_AlgoritmoNames()
    {
      StringCollection result = new StringCollection();
      Type enumType = typeof(FRMTA_Algoritmo);
      foreach(FRMTA_Algoritmo enumValue in Enum.GetValues(enumType))
      {
        result.Add(EnvioDTE_v10Lib.Enumerations.FRMTA_AlgoritmoToString(enumValue));
      }
      return result;
    }
    /// <summary>
    /// The Enum FRMTB_Algoritmo describes the values which can be represented.
    /// </summary>
    public enum FRMTB_Algoritmo
    {
      /// <summary>SHA1withRSA</summary>
      SHA1withRSA
      ,
      /// <summary>SHA1withDSA</summary>
      SHA1withDSA
      
    }

    /// <summary>
    /// Converts a FRMTB_Algoritmo enum value into its string equivalent
    /// </summary>
    public static string FRMTB_AlgoritmoToString(FRMTB_Algoritmo enumValue)
    {
      switch(enumValue)
      {
        case FRMTB_Algoritmo.SHA1withRSA:
          return "SHA1withRSA";
        
        case FRMTB_Algoritmo.SHA1withDSA:
          return "SHA1withDSA";
        
        default:
          throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.EnvioDTE_v10Lib.Enumerations.FRMTB_Algoritmo [" + enumValue + "]");
      }
    }

    /// <summary>
    /// Converts an xml string into the equivalent FRMTB_Algoritmo enum value
    /// </summary>
    /// <exception cref="LtInvalidValueException">if the string cannot be parsed to a sensible value</exception>
    public static FRMTB_Algoritmo FRMTB_AlgoritmoFromString(string enumValue)
    {
      switch(WhitespaceUtils.Collapse(enumValue))
      {
        case "SHA1withRSA":
          return FRMTB_Algoritmo.SHA1withRSA;
        
        case "SHA1withDSA":
          return FRMTB_Algoritmo.SHA1withDSA;
        
      }

      throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.EnvioDTE_v10Lib.Enumerations.FRMTB_Algoritmo [" + enumValue + "]");
    }

    /// <summary>
    /// Returns the names (in string form) of all the acceptable values of the enum FRMTB_Algoritmo
    /// </summary>
    public static StringCollection FRMTB_AlgoritmoNames()
    {
      StringCollection result = new StringCollection();
      Type enumType = typeof(FRMTB_Algoritmo);
      foreach(FRMTB_Algoritmo enumValue in Enum.GetValues(enumType))
      {
        result.Add(EnvioDTE_v10Lib.Enumerations.FRMTB_AlgoritmoToString(enumValue));
      }
      return result;
    }

    public enum SignatureMethod_Algorithm
    {
      HttpColonSlashSlashwwwFullStopw3FullStoporgSlash2000Slash09SlashxmldsigHashrsaMinussha1,
      HttpColonSlashSlashwwwFullStopw3FullStoporgSlash2000Slash09SlashxmldsigHashdsaMinussha1
    }

    public static string SignatureMethod_AlgorithmToString(SignatureMethod_Algorithm enumValue)
    {
      switch(enumValue)
      {
        case SignatureMethod_Algorithm.HttpColonSlashSlashwwwFullStopw3FullStoporgSlash2000Slash09SlashxmldsigHashrsaMinussha1:
          return "http://www.w3.org/2000/09/xmldsig#rsa-sha1";
        
        case SignatureMethod_Algorithm.HttpColonSlashSlashwwwFullStopw3FullStoporgSlash2000Slash09SlashxmldsigHashdsaMinussha1:
          return "http://www.w3.org/2000/09/xmldsig#dsa-sha1";
        
        default:
          throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.EnvioDTE_v10Lib.Enumerations.SignatureMethod_Algorithm [" + enumValue + "]");
      }
    }

    public static SignatureMethod_Algorithm SignatureMethod_AlgorithmFromString(string enumValue)
    {
      switch(WhitespaceUtils.Collapse(enumValue))
      {
        case "http://www.w3.org/2000/09/xmldsig#rsa-sha1":
          return SignatureMethod_Algorithm.HttpColonSlashSlashwwwFullStopw3FullStoporgSlash2000Slash09SlashxmldsigHashrsaMinussha1;
        
        case "http://www.w3.org/2000/09/xmldsig#dsa-sha1":
          return SignatureMethod_Algorithm.HttpColonSlashSlashwwwFullStopw3FullStoporgSlash2000Slash09SlashxmldsigHashdsaMinussha1;
        
      }

      throw new LtInvalidValueException("Unknown enumeration value for DocumentoDTE.EnvioDTE_v10Lib.Enumerations.SignatureMethod_Algorithm [" + enumValue + "]");
    }

    public static StringCollection SignatureMethod_AlgorithmNames()
    {
      StringCollection result = new StringCollection();
      Type enumType = typeof(SignatureMethod_Algorithm);
      foreach(SignatureMethod_Algorithm enumValue in Enum.GetValues(enumType))
      {
        result.Add(EnvioDTE_v10Lib.Enumerations.SignatureMethod_AlgorithmToString(enumValue));
      }
      return result;
    }
  }
}
