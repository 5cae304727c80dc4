// Stand-in for the collection classes of the XML-binding runtime "LiquidTechnologies.Runtime.Net20":
// repeated elements of a generated class (child objects, enum values or simple values).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Reflection;

namespace LiquidTechnologies.Runtime.Net20
{
    using ConversionType = Conversions.ConversionType;
    using WhitespaceRule = WhitespaceUtils.WhitespaceRule;

    public abstract class XmlCollectionBase
    {
        public delegate void OnCollectionChangeEvent(object sender, EventArgs e);

        public event OnCollectionChangeEvent OnCollectionChange;

        internal readonly string ElementName, Ns;
        internal readonly int MinOccurs, MaxOccurs;

        internal XmlCollectionBase(string elementName, string ns, int minOccurs, int maxOccurs)
        {
            ElementName = elementName; Ns = ns ?? ""; MinOccurs = minOccurs; MaxOccurs = maxOccurs;
        }

        public abstract int Count { get; }

        public abstract void Clear();

        private protected void Changed()
        {
            if (OnCollectionChange != null) OnCollectionChange(this, EventArgs.Empty);
        }

        internal abstract Type ItemType { get; }
        internal abstract IEnumerable Items { get; }
        internal abstract void AddItem(object item);

        /// <summary>Reads one item from the text of its element (simple and enum collections).</summary>
        internal virtual object ItemFromText(string text) { throw new NotSupportedException(); }

        /// <summary>The text an item is written as (simple and enum collections).</summary>
        internal virtual string ItemToText(object item) { throw new NotSupportedException(); }
    }

    public abstract class XmlTemplatedCollectionBase<T> : XmlCollectionBase, IEnumerable<T>
    {
        private readonly List<T> _items = new List<T>();
        private readonly Type _enumsClass;
        private readonly string _fromString, _toString;

        /// <summary>A collection of child objects.</summary>
        protected XmlTemplatedCollectionBase(string elementName, string ns, int minOccurs, int maxOccurs)
            : base(elementName, ns, minOccurs, maxOccurs) { }

        /// <summary>A collection of enum values, read and written through the named methods of enumsClass.</summary>
        protected XmlTemplatedCollectionBase(string elementName, string ns, int minOccurs, int maxOccurs, Type enumsClass, string fromString, string toString)
            : base(elementName, ns, minOccurs, maxOccurs)
        {
            _enumsClass = enumsClass; _fromString = fromString; _toString = toString;
        }

        public void Add(T item)
        {
            if (MaxOccurs >= 0 && _items.Count >= MaxOccurs)
                throw new LtInvalidValueException("The collection " + ElementName + " may hold at most " + MaxOccurs + " items");
            CheckItem(item);
            _items.Add(item);
            Changed();
        }

        public T this[int index] { get { return _items[index]; } }

        public override int Count { get { return _items.Count; } }

        public override void Clear()
        {
            _items.Clear();
            Changed();
        }

        private protected virtual void CheckItem(T item)
        {
            if (item == null) throw new LtInvalidValueException("A null item cannot be added to " + ElementName);
        }

        public IEnumerator<T> GetEnumerator() { return _items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return _items.GetEnumerator(); }

        internal override Type ItemType { get { return typeof(T); } }
        internal override IEnumerable Items { get { return _items; } }
        internal override void AddItem(object item) { Add((T)item); }

        internal override object ItemFromText(string text)
        {
            if (_enumsClass == null) return base.ItemFromText(text);
            return XmlObjectBase.CallConverter(_enumsClass, _fromString, WhitespaceUtils.Collapse(text));
        }

        internal override string ItemToText(object item)
        {
            if (_enumsClass == null) return base.ItemToText(item);
            return (string)XmlObjectBase.CallConverter(_enumsClass, _toString, item);
        }
    }

    /// <summary>A collection of simple values (T is string or BigInteger) with their facets.</summary>
    public class XmlTypeCollection<T> : XmlTemplatedCollectionBase<T>
    {
        private readonly WhitespaceRule _rule;
        private readonly PrimitiveRestrictions _restrictions;

        public XmlTypeCollection(string elementName, string targetNamespace, ConversionType dataType, int minOccurs, int maxOccurs, string formatOverride, WhitespaceRule wsRule, PrimitiveRestrictions primValues)
            : base(elementName, targetNamespace, minOccurs, maxOccurs)
        {
            _rule = wsRule; _restrictions = primValues;
        }

        private protected override void CheckItem(T item)
        {
            base.CheckItem(item);
            if (_restrictions != null) _restrictions.Check(ElementName, item);
        }

        internal override object ItemFromText(string text)
        {
            return ValueText.Read(text, typeof(T), _rule, XmlDateTime.DateType.Date);
        }

        internal override string ItemToText(object item) { return ValueText.Write(item); }
    }
}
