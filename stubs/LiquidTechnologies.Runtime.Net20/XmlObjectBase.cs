// Stand-in for the base classes of the XML-binding runtime "LiquidTechnologies.Runtime.Net20"
// (XmlObjectBase, XmlGeneratedClass, XmlSerializationContext, ClassFactoryHelper). It reads an XML
// element into a generated class and writes it back, by reflection over the mapping attributes:
// elements in declaration order, choices, collections, enums through the named conversion methods,
// attributes and simple content (PrimitiveValue). Register() records nothing and checks no licence.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Xml;

namespace LiquidTechnologies.Runtime.Net20
{
    public enum SchemaType { Xsd }

    public class XmlSerializationContext
    {
        private static readonly XmlSerializationContext _default = new XmlSerializationContext();
        private readonly Dictionary<string, string> _aliases = new Dictionary<string, string>();

        public static XmlSerializationContext Default { get { return _default; } }

        public SchemaType SchemaType { get; set; }

        /// <summary>Prefixes (prefix to namespace URI).</summary>
        public Dictionary<string, string> NamespaceAliases { get { return _aliases; } }
    }

    public static class ClassFactoryHelper
    {
        private const string XsiNs = "http://www.w3.org/2001/XMLSchema-instance";

        /// <summary>The local name given by the element's xsi:type, or "" when it has none.</summary>
        public static string GetElementType(XmlElement element)
        {
            string type = element.GetAttribute("type", XsiNs);
            int colon = type.IndexOf(':');
            return colon < 0 ? type : type.Substring(colon + 1);
        }

        /// <summary>The namespace URI of the element's xsi:type.</summary>
        public static string GetElementTypeNamespaceUri(XmlElement element)
        {
            string type = element.GetAttribute("type", XsiNs);
            int colon = type.IndexOf(':');
            return element.GetNamespaceOfPrefix(colon < 0 ? "" : type.Substring(0, colon));
        }

        /// <summary>A new object of the class mapped to localName in nsUri, or null when there is none.</summary>
        public static XmlObjectBase CreateObject(Dictionary<string, Dictionary<string, Type>> nsMap, string localName, string nsUri, XmlSerializationContext context)
        {
            Dictionary<string, Type> classes;
            Type type;
            if (!nsMap.TryGetValue(nsUri ?? "", out classes) || !classes.TryGetValue(localName, out type))
                return null;
            return XmlObjectBase.Create(type, localName);
        }
    }

    public abstract class XmlObjectBase
    {
        public enum XmlElementType { Element = 0, PseudoElement = 1 }

        public enum XmlElementGroupType { Sequence = 0, None = 1, Choice = 2 }

        protected string _elementName;

        protected abstract void Init();
        public abstract object Clone();
        protected abstract string TargetNamespace { get; }
        public abstract string Namespace { get; }
        public abstract XmlObjectBase GetBase();

        public static void Register(string licensee, string schema, string key) { }

        #region Checks called by the setters

        protected void CheckElementRestriction(int index, object value)
        {
            Member member = Members(GetType()).Where(m => m.Spec.IsElement).ElementAt(index);
            if (member.Spec.Kind == MemberKind.Primitive)
                member.Spec.Restrictions.Check(member.Spec.Name, value);
        }

        protected void CheckAttributeRestriction(int index, object value)
        {
            Member member = Members(GetType()).Where(m => !m.Spec.IsElement).ElementAt(index);
            if (member.Spec.Kind == MemberKind.Primitive)
                member.Spec.Restrictions.Check(member.Spec.Name, value);
        }

        protected void SetElementName(XmlObjectBase child, string name)
        {
            child._elementName = name;
        }

        protected void Throw_IfPropertyIsNull(object value, string propName)
        {
            if (value == null) throw new LtInvalidValueException("The property " + propName + " is mandatory and cannot be set to null");
        }

        #endregion

        #region Reading

        public static XmlDocument LoadXmlDocument(string xml, XmlSerializationContext context)
        {
            XmlDocument doc = new XmlDocument { XmlResolver = null };
            doc.LoadXml(xml);
            return doc;
        }

        public static XmlDocument LoadXmlDocument(Stream stream, XmlSerializationContext context)
        {
            XmlDocument doc = new XmlDocument { XmlResolver = null };
            doc.Load(stream);
            return doc;
        }

        /// <summary>Fills this object from element (its attributes and content).</summary>
        public void FromXmlElement(XmlElement element, XmlSerializationContext context)
        {
            ReadAttributes(element);
            PropertyInfo primitive = GetType().GetProperty("PrimitiveValue");
            if (primitive != null)
            {
                Set(new Member { Property = primitive }, ReadText(element.InnerText, primitive.PropertyType, WhitespaceUtils.WhitespaceRule.Preserve, primitive.GetValue(this, null)), null);
                return;
            }
            List<XmlElement> children = element.ChildNodes.OfType<XmlElement>().ToList();
            int pos = 0;
            ReadContent(children, ref pos);
            if (pos < children.Count)
                throw new LtException(string.Format("Unexpected element {0}:{1} in {2}", children[pos].LocalName, children[pos].NamespaceURI, element.LocalName));
        }

        private void ReadAttributes(XmlElement element)
        {
            foreach (Member m in Members(GetType()).Where(x => !x.Spec.IsElement))
            {
                XmlAttribute attr = element.GetAttributeNode(m.Spec.Name, m.Spec.Ns);
                if (attr == null) continue;
                Set(m, ReadValue(m, attr.Value), null);
            }
        }

        /// <summary>Reads this object's elements from children, starting at pos; returns whether any were read.</summary>
        private bool ReadContent(List<XmlElement> children, ref int pos)
        {
            int start = pos;
            XmlObjectInfoAttribute info = ObjectInfo(GetType());
            bool choice = info != null && info.GroupType == XmlElementGroupType.Choice;
            foreach (Member m in Members(GetType()).Where(x => x.Spec.IsElement))
            {
                bool read = ReadMember(m, children, ref pos, choice);
                if (choice && read) return true;
                if (!read && m.Spec.Mandatory && !choice)
                    throw new LtException(string.Format("The mandatory element {0} is missing from {1}{2}", m.Spec.Name, _elementName,
                        pos < children.Count ? " (found " + children[pos].LocalName + ")" : ""));
            }
            return pos > start;
        }

        private bool ReadMember(Member m, List<XmlElement> children, ref int pos, bool choice)
        {
            MemberSpec s = m.Spec;
            if (s.Kind == MemberKind.Collection)
            {
                XmlCollectionBase col = (XmlCollectionBase)m.Property.GetValue(this, null);
                int before = pos;
                while (pos < children.Count)
                {
                    if (typeof(XmlObjectBase).IsAssignableFrom(col.ItemType))
                    {
                        if (s.ElementType == XmlElementType.PseudoElement)
                        {
                            XmlObjectBase item = Create(col.ItemType, col.ElementName);
                            if (!item.ReadContent(children, ref pos)) break;
                            col.AddItem(item);
                            continue;
                        }
                        if (!Matches(children[pos], col.ElementName, col.Ns)) break;
                        XmlObjectBase child = Create(col.ItemType, col.ElementName);
                        child.FromXmlElement(children[pos], XmlSerializationContext.Default);
                        col.AddItem(child);
                    }
                    else
                    {
                        if (!Matches(children[pos], col.ElementName, col.Ns)) break;
                        col.AddItem(col.ItemFromText(children[pos].InnerText));
                    }
                    pos++;
                }
                if (!choice && pos - before < col.MinOccurs)
                    throw new LtException(string.Format("{0} needs at least {1} {2} elements", _elementName, col.MinOccurs, col.ElementName));
                return pos > before;
            }
            if (s.Kind == MemberKind.Class && s.ElementType == XmlElementType.PseudoElement)
            {
                XmlObjectBase child = Create(s.ClassType ?? m.Property.PropertyType, s.Name);
                if (!child.ReadContent(children, ref pos)) return false;
                Set(m, child, null);
                return true;
            }
            if (pos >= children.Count || !Matches(children[pos], s.Name, s.Ns)) return false;
            XmlElement element = children[pos++];
            if (s.Kind == MemberKind.Class)
            {
                XmlObjectBase child = Create(s.ClassType ?? m.Property.PropertyType, s.Name);
                child.FromXmlElement(element, XmlSerializationContext.Default);
                Set(m, child, null);
            }
            else
                Set(m, ReadValue(m, element.InnerText), null);
            return true;
        }

        /// <summary>Sets a property through its setter (which checks the value), passing on what the setter throws.</summary>
        private void Set(Member m, object value, object[] index)
        {
            try { m.Property.SetValue(this, value, index); }
            catch (TargetInvocationException e) { throw e.InnerException; }
        }

        private object ReadValue(Member m, string text)
        {
            if (m.Spec.Kind == MemberKind.Enum)
                return CallConverter(m.Spec.EnumsClass, m.Spec.FromString, WhitespaceUtils.Collapse(text));
            XmlDateTime current = m.Property.PropertyType == typeof(XmlDateTime) ? DateTypeOf(m) as XmlDateTime : null;
            return ValueText.Read(text, m.Property.PropertyType, m.Spec.Rule, m.Spec.DateType(current != null ? current.Type : XmlDateTime.DateType.DateTime));
        }

        /// <summary>The XmlDateTime a property holds (read from its field, as an unset optional's getter throws).</summary>
        private object DateTypeOf(Member m)
        {
            FieldInfo field = m.Property.DeclaringType.GetField("m_" + m.Property.Name, BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public);
            return field != null ? field.GetValue(this) : null;
        }

        private static object ReadText(string text, Type type, WhitespaceUtils.WhitespaceRule rule, object current)
        {
            XmlDateTime date = current as XmlDateTime;
            return ValueText.Read(text, type, rule, date != null ? date.Type : XmlDateTime.DateType.DateTime);
        }

        private static bool Matches(XmlElement element, string name, string ns)
        {
            return element.LocalName == name && element.NamespaceURI == (ns ?? "");
        }

        internal static XmlObjectBase Create(Type type, string elementName)
        {
            ConstructorInfo ctor = type.GetConstructor(new[] { typeof(string) });
            if (ctor == null) throw new LtException("The class " + type.FullName + " has no constructor taking an element name");
            return (XmlObjectBase)ctor.Invoke(new object[] { elementName });
        }

        internal static object CallConverter(Type enumsClass, string method, object value)
        {
            MethodInfo mi = enumsClass.GetMethods(BindingFlags.Static | BindingFlags.Public | BindingFlags.NonPublic)
                .FirstOrDefault(x => x.Name == method && x.GetParameters().Length == 1);
            if (mi == null) throw new LtException("The conversion method " + enumsClass.FullName + "." + method + " does not exist");
            try { return mi.Invoke(null, new[] { value }); }
            catch (TargetInvocationException e) { throw e.InnerException; }
        }

        #endregion

        #region Writing

        /// <summary>This object as an XML document: the root element under its own element name, in its namespace.</summary>
        public string ToXml()
        {
            XmlDocument doc = new XmlDocument();
            doc.AppendChild(doc.CreateXmlDeclaration("1.0", null, null));
            XmlElement root = doc.CreateElement(_elementName, Namespace);
            doc.AppendChild(root);
            WriteTo(root);
            return doc.OuterXml;
        }

        private void WriteTo(XmlElement element)
        {
            XmlDocument doc = element.OwnerDocument;
            foreach (Member m in Members(GetType()).Where(x => !x.Spec.IsElement))
            {
                if (!IsSet(m)) continue;
                object value = m.Property.GetValue(this, null);
                if (value == null) continue;
                XmlAttribute attr = doc.CreateAttribute(m.Spec.Name, m.Spec.Ns);
                attr.Value = WriteValue(m, value);
                element.Attributes.Append(attr);
            }
            PropertyInfo primitive = GetType().GetProperty("PrimitiveValue");
            if (primitive != null)
            {
                object value = primitive.GetValue(this, null);
                if (value != null) element.AppendChild(doc.CreateTextNode(ValueText.Write(value)));
                return;
            }
            foreach (Member m in Members(GetType()).Where(x => x.Spec.IsElement))
            {
                if (!IsSet(m)) continue;
                object value = m.Property.GetValue(this, null);
                if (value == null) continue;
                MemberSpec s = m.Spec;
                if (s.Kind == MemberKind.Collection)
                {
                    XmlCollectionBase col = (XmlCollectionBase)value;
                    foreach (object item in col.Items)
                    {
                        XmlObjectBase child = item as XmlObjectBase;
                        if (child != null && s.ElementType == XmlElementType.PseudoElement)
                            child.WriteTo(element);
                        else if (child != null)
                            child.WriteTo((XmlElement)element.AppendChild(doc.CreateElement(child._elementName, col.Ns)));
                        else
                            element.AppendChild(doc.CreateElement(col.ElementName, col.Ns)).InnerText = col.ItemToText(item);
                    }
                }
                else if (s.Kind == MemberKind.Class)
                {
                    XmlObjectBase child = (XmlObjectBase)value;
                    if (s.ElementType == XmlElementType.PseudoElement)
                        child.WriteTo(element);
                    else
                        child.WriteTo((XmlElement)element.AppendChild(doc.CreateElement(child._elementName, s.Ns)));
                }
                else
                    element.AppendChild(doc.CreateElement(s.Name, s.Ns)).InnerText = WriteValue(m, value);
            }
        }

        private bool IsSet(Member m)
        {
            if (string.IsNullOrEmpty(m.Spec.ValidFlag)) return true;
            PropertyInfo flag = GetType().GetProperty(m.Spec.ValidFlag);
            return flag == null || (bool)flag.GetValue(this, null);
        }

        private static string WriteValue(Member m, object value)
        {
            if (m.Spec.Kind == MemberKind.Enum)
                return (string)CallConverter(m.Spec.EnumsClass, m.Spec.ToStringMethod, value);
            XmlDateTime date = value as XmlDateTime;
            if (date == null) return ValueText.Write(value);
            XmlDateTime declared = new XmlDateTime(date.Type);
            declared.SetDateTime(date, m.Spec.DateType(date.Type));
            return declared.ToString();
        }

        #endregion

        #region Mapping cache

        internal sealed class Member
        {
            internal PropertyInfo Property;
            internal MemberSpec Spec;
        }

        private static readonly Dictionary<Type, List<Member>> _members = new Dictionary<Type, List<Member>>();

        private static XmlObjectInfoAttribute ObjectInfo(Type type)
        {
            return (XmlObjectInfoAttribute)Attribute.GetCustomAttribute(type, typeof(XmlObjectInfoAttribute));
        }

        /// <summary>The mapped properties of type, base classes first, each in declaration order.</summary>
        internal static List<Member> Members(Type type)
        {
            lock (_members)
            {
                List<Member> list;
                if (_members.TryGetValue(type, out list)) return list;
                list = new List<Member>();
                if (type.BaseType != null && type.BaseType != typeof(XmlObjectBase)) list.AddRange(Members(type.BaseType));
                foreach (PropertyInfo p in type.GetProperties(BindingFlags.Instance | BindingFlags.Public | BindingFlags.DeclaredOnly).OrderBy(p => p.MetadataToken))
                {
                    IMemberInfo info = p.GetCustomAttributes(false).OfType<IMemberInfo>().FirstOrDefault();
                    if (info != null) list.Add(new Member { Property = p, Spec = info.Spec });
                }
                _members[type] = list;
                return list;
            }
        }

        #endregion
    }

    public abstract class XmlGeneratedClass : XmlObjectBase
    {
    }
}
