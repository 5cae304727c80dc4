// Stand-in for the value types of the XML-binding runtime "LiquidTechnologies.Runtime.Net20"
// (BigInteger, XmlDateTime, BinaryData, the conversions and whitespace rules, the facet holder and
// the exceptions), written from what the generated classes of this project call.
using System;
using System.Globalization;
using System.Text.RegularExpressions;

namespace LiquidTechnologies.Runtime.Net20
{
    public class LtException : Exception
    {
        public LtException(string message) : base(message) { }
    }

    public class LtInvalidStateException : LtException
    {
        public LtInvalidStateException(string message) : base(message) { }
    }

    public class LtInvalidValueException : LtException
    {
        public LtInvalidValueException(string message) : base(message) { }
    }

    /// <summary>An xs:integer of any size.</summary>
    public struct BigInteger : IComparable
    {
        private readonly System.Numerics.BigInteger _value;

        public BigInteger(int value) { _value = value; }
        private BigInteger(System.Numerics.BigInteger value) { _value = value; }

        public static BigInteger Zero { get { return new BigInteger(0); } }

        public static BigInteger Parse(string text)
        {
            return new BigInteger(System.Numerics.BigInteger.Parse(text.Trim(), NumberStyles.AllowLeadingSign, CultureInfo.InvariantCulture));
        }

        public static implicit operator BigInteger(int value) { return new BigInteger(value); }
        public static implicit operator BigInteger(long value) { return new BigInteger(new System.Numerics.BigInteger(value)); }
        public static explicit operator long(BigInteger value) { return (long)value._value; }
        public static explicit operator int(BigInteger value) { return (int)value._value; }
        public static explicit operator decimal(BigInteger value) { return (decimal)value._value; }

        public static bool operator ==(BigInteger a, BigInteger b) { return a._value == b._value; }
        public static bool operator !=(BigInteger a, BigInteger b) { return a._value != b._value; }
        public static bool operator <(BigInteger a, BigInteger b) { return a._value < b._value; }
        public static bool operator >(BigInteger a, BigInteger b) { return a._value > b._value; }

        public int CompareTo(object obj) { return _value.CompareTo(((BigInteger)obj)._value); }
        public override bool Equals(object obj) { return obj is BigInteger && ((BigInteger)obj)._value == _value; }
        public override int GetHashCode() { return _value.GetHashCode(); }
        public override string ToString() { return _value.ToString(CultureInfo.InvariantCulture); }
    }

    /// <summary>An xs:date, xs:dateTime or xs:gYearMonth value; the DateType says which and how it is written.</summary>
    public class XmlDateTime : ICloneable
    {
        public enum DateType { DateTime = 1, Date = 2, gYearMonth = 3 }

        private DateType _type;
        private DateTime _value;

        public XmlDateTime(DateType type) { _type = type; _value = DateTime.MinValue; }
        public XmlDateTime(DateTime value) { _type = DateType.DateTime; _value = value; }

        public DateType Type { get { return _type; } }

        public DateTime ToDateTime() { return _value; }

        /// <summary>Takes the value of src and keeps it as type t.</summary>
        public void SetDateTime(XmlDateTime src, DateType t)
        {
            _value = src == null ? DateTime.MinValue : src._value;
            _type = t;
        }

        public object Clone()
        {
            XmlDateTime copy = new XmlDateTime(_type);
            copy._value = _value;
            return copy;
        }

        internal static XmlDateTime Parse(string text, DateType type)
        {
            text = WhitespaceUtils.Collapse(text);
            string[] formats = { "yyyy-MM-dd'T'HH:mm:ss.FFFFFFFK", "yyyy-MM-dd'T'HH:mm:ss.FFFFFFF", "yyyy-MM-ddK", "yyyy-MM-dd", "yyyy-MMK", "yyyy-MM" };
            DateTime value;
            if (!DateTime.TryParseExact(text, formats, CultureInfo.InvariantCulture, DateTimeStyles.None, out value))
                throw new LtInvalidValueException("'" + text + "' is not a valid " + type);
            XmlDateTime result = new XmlDateTime(type);
            result._value = value;
            return result;
        }

        public override string ToString()
        {
            switch (_type)
            {
                case DateType.Date: return _value.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture);
                case DateType.gYearMonth: return _value.ToString("yyyy-MM", CultureInfo.InvariantCulture);
                default: return _value.ToString("yyyy-MM-dd'T'HH:mm:ss", CultureInfo.InvariantCulture);
            }
        }

        public override bool Equals(object obj)
        {
            XmlDateTime other = obj as XmlDateTime;
            return other != null && other.ToString() == ToString();
        }

        public override int GetHashCode() { return ToString().GetHashCode(); }
    }

    /// <summary>Binary content, written as base64.</summary>
    public class BinaryData
    {
        private readonly byte[] _data;

        public BinaryData(byte[] data) { _data = data ?? new byte[0]; }

        public static BinaryData Empty { get { return new BinaryData(new byte[0]); } }

        public byte[] Data { get { return (byte[])_data.Clone(); } }

        public override string ToString() { return Convert.ToBase64String(_data); }

        internal static BinaryData FromBase64(string text)
        {
            try { return new BinaryData(Convert.FromBase64String(WhitespaceUtils.Collapse(text).Replace(" ", ""))); }
            catch (FormatException) { throw new LtInvalidValueException("'" + text + "' is not valid base64"); }
        }
    }

    public static class WhitespaceUtils
    {
        public enum WhitespaceRule { Preserve = 1, Replace = 2, Collapse = 3 }

        public static string Preserve(string value) { return value; }

        internal static string Replace(string value)
        {
            return value == null ? null : value.Replace('\t', ' ').Replace('\r', ' ').Replace('\n', ' ');
        }

        public static string Collapse(string value)
        {
            return value == null ? null : Regex.Replace(Replace(value), " {2,}", " ").Trim(' ');
        }

        internal static string Apply(string value, WhitespaceRule rule)
        {
            switch (rule)
            {
                case WhitespaceRule.Collapse: return Collapse(value);
                case WhitespaceRule.Replace: return Replace(value);
                default: return value;
            }
        }
    }

    public static class Conversions
    {
        /// <summary>The XSD type of a value (one member per type; a few values are fixed by the callers' casts).</summary>
        public enum ConversionType
        {
            None = 0,
            Base64 = 2,
            Date = 19,
            type_dateTime = 20,
            type_gYearMonth = 21,
            String = 23,
            Decimal = 25,
            type_integer = 26,
            PositiveInteger = 27,
            Int64 = 28,
            Ulong = 29
        }

        public static string stringFromString(string value, WhitespaceUtils.WhitespaceRule rule)
        {
            return WhitespaceUtils.Apply(value, rule);
        }

        public static decimal decimalFromString(string value, WhitespaceUtils.WhitespaceRule rule)
        {
            decimal result;
            if (!decimal.TryParse(WhitespaceUtils.Apply(value, rule), NumberStyles.AllowLeadingSign | NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, out result))
                throw new LtInvalidValueException("'" + value + "' is not a valid decimal");
            return result;
        }
    }

    /// <summary>The facets of a simple type: pattern, min/max length, min/max inclusive, min/max exclusive, fraction digits.</summary>
    public class PrimitiveRestrictions
    {
        internal readonly string Pattern, MinLength, MaxLength, MinInclusive, MaxInclusive, MinExclusive, MaxExclusive, FractionDigits;

        public PrimitiveRestrictions(string pattern, string minLength, string maxLength, string minInclusive, string maxInclusive, string minExclusive, string maxExclusive, string fractionDigits)
        {
            Pattern = pattern; MinLength = minLength; MaxLength = maxLength;
            MinInclusive = minInclusive; MaxInclusive = maxInclusive;
            MinExclusive = minExclusive; MaxExclusive = maxExclusive; FractionDigits = fractionDigits;
        }

        /// <summary>Throws LtInvalidValueException when value breaks one of the facets.</summary>
        internal void Check(string name, object value)
        {
            if (value == null) return;
            string text = ValueText.Write(value);
            if (!string.IsNullOrEmpty(Pattern) && !Regex.IsMatch(text, "^(?:" + Pattern + ")$"))
                Fail(name, text, "does not match the pattern " + Pattern);
            int length = value is BinaryData ? ((BinaryData)value).Data.Length : text.Length;
            if (value is string || value is BinaryData)
            {
                if (Limit(MinLength) >= 0 && length < Limit(MinLength)) Fail(name, text, "is shorter than " + MinLength);
                if (Limit(MaxLength) >= 0 && length > Limit(MaxLength)) Fail(name, text, "is longer than " + MaxLength);
            }
            XmlDateTime date = value as XmlDateTime;
            if (date != null)
            {
                DateTime when = date.ToDateTime();
                if (!string.IsNullOrEmpty(MinInclusive) && when < Date(MinInclusive)) Fail(name, text, "is before " + MinInclusive);
                if (!string.IsNullOrEmpty(MaxInclusive) && when > Date(MaxInclusive)) Fail(name, text, "is after " + MaxInclusive);
                if (!string.IsNullOrEmpty(MinExclusive) && when <= Date(MinExclusive)) Fail(name, text, "is not after " + MinExclusive);
                if (!string.IsNullOrEmpty(MaxExclusive) && when >= Date(MaxExclusive)) Fail(name, text, "is not before " + MaxExclusive);
                return;
            }
            decimal number;
            if (!IsNumber(value, out number)) return;
            if (!string.IsNullOrEmpty(MinInclusive) && number < Bound(MinInclusive)) Fail(name, text, "is below " + MinInclusive);
            if (!string.IsNullOrEmpty(MaxInclusive) && number > Bound(MaxInclusive)) Fail(name, text, "is above " + MaxInclusive);
            if (!string.IsNullOrEmpty(MinExclusive) && number <= Bound(MinExclusive)) Fail(name, text, "is not above " + MinExclusive);
            if (!string.IsNullOrEmpty(MaxExclusive) && number >= Bound(MaxExclusive)) Fail(name, text, "is not below " + MaxExclusive);
            if (Limit(FractionDigits) >= 0)
            {
                string plain = number.ToString(CultureInfo.InvariantCulture);
                int dot = plain.IndexOf('.');
                int digits = dot < 0 ? 0 : plain.TrimEnd('0').Length - dot - 1;
                if (digits > Limit(FractionDigits)) Fail(name, text, "has more than " + FractionDigits + " fraction digits");
            }
        }

        private static int Limit(string facet)
        {
            int result;
            return string.IsNullOrEmpty(facet) || !int.TryParse(facet, out result) ? -1 : result;
        }

        private static decimal Bound(string facet) { return decimal.Parse(facet, NumberStyles.Float, CultureInfo.InvariantCulture); }

        private static DateTime Date(string facet) { return XmlDateTime.Parse(facet, XmlDateTime.DateType.DateTime).ToDateTime(); }

        private static bool IsNumber(object value, out decimal number)
        {
            number = 0;
            if (value is BigInteger) { number = (decimal)(BigInteger)value; return true; }
            if (value is decimal || value is int || value is long || value is ulong || value is short || value is double || value is float || value is byte)
            {
                number = Convert.ToDecimal(value, CultureInfo.InvariantCulture);
                return true;
            }
            return false;
        }

        private static void Fail(string name, string text, string why)
        {
            throw new LtInvalidValueException("The value '" + text + "' of " + name + " " + why);
        }
    }

    /// <summary>Text form of the primitive values, both ways.</summary>
    internal static class ValueText
    {
        internal static string Write(object value)
        {
            if (value is bool) return (bool)value ? "true" : "false";
            if (value is IFormattable) return ((IFormattable)value).ToString(null, CultureInfo.InvariantCulture);
            return value.ToString();
        }

        internal static object Read(string text, Type type, WhitespaceUtils.WhitespaceRule rule, XmlDateTime.DateType dateType)
        {
            if (type == typeof(string)) return WhitespaceUtils.Apply(text, rule);
            string value = WhitespaceUtils.Collapse(text);
            try
            {
                if (type == typeof(BigInteger)) return BigInteger.Parse(value);
                if (type == typeof(XmlDateTime)) return XmlDateTime.Parse(value, dateType);
                if (type == typeof(BinaryData)) return BinaryData.FromBase64(text);
                if (type == typeof(bool)) return value == "true" || value == "1";
                return Convert.ChangeType(value, type, CultureInfo.InvariantCulture);
            }
            catch (FormatException) { throw new LtInvalidValueException("'" + value + "' is not a valid " + type.Name); }
            catch (OverflowException) { throw new LtInvalidValueException("'" + value + "' is out of range for " + type.Name); }
        }
    }
}
