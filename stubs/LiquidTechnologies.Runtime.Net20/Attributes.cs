// Stand-in for the mapping attributes of the XML-binding runtime "LiquidTechnologies.Runtime.Net20":
// they tell the reader and the writer how each generated class and property maps to XML.
using System;

namespace LiquidTechnologies.Runtime.Net20
{
    using ConversionType = Conversions.ConversionType;
    using WhitespaceRule = WhitespaceUtils.WhitespaceRule;

    internal enum MemberKind { Primitive, Enum, Class, Collection }

    /// <summary>What an element or attribute mapping tells the reader and the writer.</summary>
    internal sealed class MemberSpec
    {
        internal MemberKind Kind;
        internal bool IsElement, Mandatory;
        internal string Name, Ns = "", ValidFlag;
        internal XmlObjectBase.XmlElementType ElementType;
        internal Type ClassType, EnumsClass;
        internal string FromString, ToStringMethod;
        internal WhitespaceRule Rule = WhitespaceRule.Preserve;
        internal ConversionType Conversion;
        internal string Pattern = "", MinLen = "-1", MaxLen = "-1", MinInc = "", MaxInc = "", MinExc = "", MaxExc = "", Fraction = "-1";

        internal MemberSpec(MemberKind kind, bool isElement, bool mandatory, string name, string ns)
        {
            Kind = kind; IsElement = isElement; Mandatory = mandatory; Name = name; Ns = ns ?? "";
        }

        internal MemberSpec Facets(WhitespaceRule rule, string pattern, string minLen, string maxLen, string minInc, string maxInc, string minExc, string maxExc, string fraction)
        {
            Rule = rule; Pattern = pattern; MinLen = minLen; MaxLen = maxLen;
            MinInc = minInc; MaxInc = maxInc; MinExc = minExc; MaxExc = maxExc; Fraction = fraction;
            return this;
        }

        internal MemberSpec Class(XmlObjectBase.XmlElementType elementType, Type classType)
        {
            ElementType = elementType; ClassType = classType;
            return this;
        }

        internal MemberSpec Enum(Type enumsClass, string fromString, string toString)
        {
            EnumsClass = enumsClass; FromString = fromString; ToStringMethod = toString;
            return this;
        }

        /// <summary>How a date is written and read: as the declared conversion says, else as the value's own type.</summary>
        internal XmlDateTime.DateType DateType(XmlDateTime.DateType own)
        {
            if (Conversion == ConversionType.Date) return XmlDateTime.DateType.Date;
            if (Conversion == ConversionType.type_dateTime) return XmlDateTime.DateType.DateTime;
            return Conversion == ConversionType.type_gYearMonth ? XmlDateTime.DateType.gYearMonth : own;
        }

        internal PrimitiveRestrictions Restrictions
        {
            get { return new PrimitiveRestrictions(Pattern, MinLen, MaxLen, MinInc, MaxInc, MinExc, MaxExc, Fraction); }
        }
    }

    internal interface IMemberInfo
    {
        MemberSpec Spec { get; }
    }

    [AttributeUsage(AttributeTargets.Class)]
    public class XmlObjectInfoAttribute : Attribute
    {
        public XmlObjectInfoAttribute() { }

        public XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType groupType, XmlObjectBase.XmlElementType elementType, string elementName, string ns, bool hasMinimumElements, bool isMixed, ConversionType conversion, string xsdType, bool isList)
        {
            GroupType = groupType; ElementType = elementType; ElementName = elementName; NamespaceName = ns;
        }

        public XmlObjectBase.XmlElementGroupType GroupType { get; set; }
        public XmlObjectBase.XmlElementType ElementType { get; set; }
        public string ElementName { get; set; }
        public string NamespaceName { get; set; }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public class ElementInfoSeqPrimMndAttribute : Attribute, IMemberInfo
    {
        private readonly MemberSpec _spec = new MemberSpec(MemberKind.Primitive, true, true, null, null);
        MemberSpec IMemberInfo.Spec { get { return _spec; } }

        public ElementInfoSeqPrimMndAttribute() { }

        public ElementInfoSeqPrimMndAttribute(string name, string ns, string builtIn, ConversionType conversion, Type netType, WhitespaceRule rule, string pattern, string minLen, string maxLen, string minInc, string maxInc, string minExc, string maxExc, string fraction)
        {
            _spec.Name = name; _spec.Ns = ns ?? "";
            _spec.Facets(rule, pattern, minLen, maxLen, minInc, maxInc, minExc, maxExc, fraction).Conversion = conversion;
        }

        public string ElementName { get { return _spec.Name; } set { _spec.Name = value; } }
        public string Namespace { get { return _spec.Ns; } set { _spec.Ns = value ?? ""; } }
        public ConversionType Conversion { get { return _spec.Conversion; } set { _spec.Conversion = value; } }
        public WhitespaceRule WhitespaceRule { get { return _spec.Rule; } set { _spec.Rule = value; } }
        public string RegEx { get { return _spec.Pattern; } set { _spec.Pattern = value; } }
        public int MinLen { get { return int.Parse(_spec.MinLen); } set { _spec.MinLen = value.ToString(); } }
        public int MaxLen { get { return int.Parse(_spec.MaxLen); } set { _spec.MaxLen = value.ToString(); } }
        public string Min { get { return _spec.MinInc; } set { _spec.MinInc = value; } }
        public string Max { get { return _spec.MaxInc; } set { _spec.MaxInc = value; } }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public class ElementInfoSeqPrimOptAttribute : Attribute, IMemberInfo
    {
        private readonly MemberSpec _spec = new MemberSpec(MemberKind.Primitive, true, false, null, null);
        MemberSpec IMemberInfo.Spec { get { return _spec; } }

        public ElementInfoSeqPrimOptAttribute() { }

        public ElementInfoSeqPrimOptAttribute(string name, string ns, string isValidFlag, string builtIn, ConversionType conversion, Type netType, WhitespaceRule rule, string pattern, string minLen, string maxLen, string minInc, string maxInc, string minExc, string maxExc, string fraction)
        {
            _spec.Name = name; _spec.Ns = ns ?? ""; _spec.ValidFlag = isValidFlag;
            _spec.Facets(rule, pattern, minLen, maxLen, minInc, maxInc, minExc, maxExc, fraction).Conversion = conversion;
        }

        public string ElementName { get { return _spec.Name; } set { _spec.Name = value; } }
        public string Namespace { get { return _spec.Ns; } set { _spec.Ns = value ?? ""; } }
        public string IsValidFlagPropertyName { get { return _spec.ValidFlag; } set { _spec.ValidFlag = value; } }
        public ConversionType Conversion { get { return _spec.Conversion; } set { _spec.Conversion = value; } }
        public WhitespaceRule WhitespaceRule { get { return _spec.Rule; } set { _spec.Rule = value; } }
        public string RegEx { get { return _spec.Pattern; } set { _spec.Pattern = value; } }
        public int MinLen { get { return int.Parse(_spec.MinLen); } set { _spec.MinLen = value.ToString(); } }
        public int MaxLen { get { return int.Parse(_spec.MaxLen); } set { _spec.MaxLen = value.ToString(); } }
        public string Min { get { return _spec.MinInc; } set { _spec.MinInc = value; } }
        public string Max { get { return _spec.MaxInc; } set { _spec.MaxInc = value; } }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public class ElementInfoSeqPrimColAttribute : Attribute, IMemberInfo
    {
        private readonly MemberSpec _spec;
        MemberSpec IMemberInfo.Spec { get { return _spec; } }

        public ElementInfoSeqPrimColAttribute(string name, string ns) { _spec = new MemberSpec(MemberKind.Collection, true, false, name, ns); }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public class ElementInfoSeqClsMndAttribute : Attribute, IMemberInfo
    {
        private readonly MemberSpec _spec;
        MemberSpec IMemberInfo.Spec { get { return _spec; } }

        public ElementInfoSeqClsMndAttribute(string name, string ns, XmlObjectBase.XmlElementType elementType, Type classType, bool isNillable)
        {
            _spec = new MemberSpec(MemberKind.Class, true, true, name, ns).Class(elementType, classType);
        }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public class ElementInfoSeqClsOptAttribute : Attribute, IMemberInfo
    {
        private readonly MemberSpec _spec;
        MemberSpec IMemberInfo.Spec { get { return _spec; } }

        public ElementInfoSeqClsOptAttribute(string name, string ns, XmlObjectBase.XmlElementType elementType, Type classType)
        {
            _spec = new MemberSpec(MemberKind.Class, true, false, name, ns).Class(elementType, classType);
        }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public class ElementInfoSeqClsColAttribute : Attribute, IMemberInfo
    {
        private readonly MemberSpec _spec;
        MemberSpec IMemberInfo.Spec { get { return _spec; } }

        public ElementInfoSeqClsColAttribute(string name, string ns, XmlObjectBase.XmlElementType elementType)
        {
            _spec = new MemberSpec(MemberKind.Collection, true, false, name, ns).Class(elementType, null);
        }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public class ElementInfoChoiceClsOptAttribute : Attribute, IMemberInfo
    {
        private readonly MemberSpec _spec;
        MemberSpec IMemberInfo.Spec { get { return _spec; } }

        public ElementInfoChoiceClsOptAttribute(string name, string ns, XmlObjectBase.XmlElementType elementType, Type classType)
        {
            _spec = new MemberSpec(MemberKind.Class, true, false, name, ns).Class(elementType, classType);
        }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public class ElementInfoChoiceClsColAttribute : Attribute, IMemberInfo
    {
        private readonly MemberSpec _spec;
        MemberSpec IMemberInfo.Spec { get { return _spec; } }

        public ElementInfoChoiceClsColAttribute(string name, string ns, XmlObjectBase.XmlElementType elementType)
        {
            _spec = new MemberSpec(MemberKind.Collection, true, false, name, ns).Class(elementType, null);
        }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public class ElementInfoSeqEnumMndAttribute : Attribute, IMemberInfo
    {
        private readonly MemberSpec _spec = new MemberSpec(MemberKind.Enum, true, true, null, null);
        MemberSpec IMemberInfo.Spec { get { return _spec; } }

        public ElementInfoSeqEnumMndAttribute() { }

        public ElementInfoSeqEnumMndAttribute(string name, string ns, string builtIn, Type enumsClass, string fromString, string toString)
        {
            _spec.Name = name; _spec.Ns = ns ?? "";
            _spec.Enum(enumsClass, fromString, toString);
        }

        public string ElementName { get { return _spec.Name; } set { _spec.Name = value; } }
        public string Namespace { get { return _spec.Ns; } set { _spec.Ns = value ?? ""; } }
        public Type EnumConversionType { get { return _spec.EnumsClass; } set { _spec.EnumsClass = value; } }
        public string EnumStringConvertor { get { return _spec.FromString; } set { _spec.FromString = value; } }
        public string StringEnumConvertor { get { return _spec.ToStringMethod; } set { _spec.ToStringMethod = value; } }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public class ElementInfoSeqEnumOptAttribute : Attribute, IMemberInfo
    {
        private readonly MemberSpec _spec;
        MemberSpec IMemberInfo.Spec { get { return _spec; } }

        public ElementInfoSeqEnumOptAttribute(string name, string ns, string isValidFlag, string builtIn, Type enumsClass, string fromString, string toString)
        {
            _spec = new MemberSpec(MemberKind.Enum, true, false, name, ns).Enum(enumsClass, fromString, toString);
            _spec.ValidFlag = isValidFlag;
        }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public class ElementInfoSeqEnumColAttribute : Attribute, IMemberInfo
    {
        private readonly MemberSpec _spec;
        MemberSpec IMemberInfo.Spec { get { return _spec; } }

        public ElementInfoSeqEnumColAttribute(string name, string ns) { _spec = new MemberSpec(MemberKind.Collection, true, false, name, ns); }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public class AttributeInfoPrimitiveAttribute : Attribute, IMemberInfo
    {
        private readonly MemberSpec _spec;
        MemberSpec IMemberInfo.Spec { get { return _spec; } }

        public AttributeInfoPrimitiveAttribute(string name, string ns, ConversionType conversion, Type netType, WhitespaceRule rule, string fixedValue, string pattern, string minLen, string maxLen, string minInc, string maxInc, string minExc, string maxExc, string fraction)
        {
            _spec = new MemberSpec(MemberKind.Primitive, false, true, name, ns).Facets(rule, pattern, minLen, maxLen, minInc, maxInc, minExc, maxExc, fraction);
            _spec.Conversion = conversion;
        }

        public AttributeInfoPrimitiveAttribute(string name, string ns, string isValidFlag, ConversionType conversion, Type netType, WhitespaceRule rule, string fixedValue, string pattern, string minLen, string maxLen, string minInc, string maxInc, string minExc, string maxExc, string fraction)
        {
            _spec = new MemberSpec(MemberKind.Primitive, false, false, name, ns).Facets(rule, pattern, minLen, maxLen, minInc, maxInc, minExc, maxExc, fraction);
            _spec.ValidFlag = isValidFlag;
            _spec.Conversion = conversion;
        }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public class AttributeInfoEnumAttribute : Attribute, IMemberInfo
    {
        private readonly MemberSpec _spec;
        MemberSpec IMemberInfo.Spec { get { return _spec; } }

        public AttributeInfoEnumAttribute(string name, string ns, Type enumsClass, string fromString, string toString, string isValidFlag)
        {
            _spec = new MemberSpec(MemberKind.Enum, false, isValidFlag == null, name, ns).Enum(enumsClass, fromString, toString);
            _spec.ValidFlag = isValidFlag;
        }
    }
}
