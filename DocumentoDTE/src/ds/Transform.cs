/*
 * Represents one XML signature Transform element whose only data is its Algorithm attribute, kept
 * in the xmldsig namespace. The Algorithm setter collapses whitespace, checks the result under
 * attribute index 0 and then stores it, so any value set through it is stored in collapsed form.
 * Clone copies that string into a new instance with the same element name.
 */
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;
#region Disable warnings
// Disable "this variable is never used" and "this variable is always assigned"
#pragma warning disable 219, 414
#endregion

namespace DocumentoDTE.ds
{
    /// <summary>
    /// <para>Class Transform.</para>
    /// <para>The contents of this element MUST be used to generate the DigestValue. 
    /// It may include the canonical form of the XML, XPath filtering, or other 
    /// transform. This element MUST be present if it is necessary to specify how the 
    /// resource was prepared prior to signing or if prior to signing it is required to 
    /// apply transforms to obtain the content with the DigestValue intended for the 
    /// SignedInfo element. This element, its Algorithm attribute and corresponding 
    /// content model are provided to support current and future applications that 
    /// require specification of transform parameters. When such a Transform element 
    /// requires a child element to describe transform input parameters, the design 
    /// practice should be to use a child element from the "http://www.w3.org/2000/09/
    /// xmldsig#" namespace.</para>
    /// </summary>
    [XmlObjectInfo( XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Element, "Transform",  "http://www.w3.org/2000/09/xmldsig#", true, false, Conversions.ConversionType.None, (string)null, false)]
    public class Transform : XmlCommonBase
    {
        protected  string m_Algorithm;

        /// <summary>
        /// <para>Init the  class.</para>
        /// </summary>
        public Transform() 
        {
 		    _elementName = "Transform";
            Init();
        }
        public Transform(string elementName) 
        {
 		    _elementName = elementName;
            Init(); 
        }

        /// <summary>
        /// Both constructors call this after setting the element name, so every instance starts
        /// with no algorithm text.
        /// </summary>
        protected override void Init()
        {
            EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            
            m_Algorithm = "";
        }

        /// <summary> 
        /// Clone this object, returns a deep copy of all contained data.
        /// </summary>
        public override object Clone() 
        {
            // The copy keeps the element name and refers to the same string; .NET strings are
            // immutable, so neither object can change the other's value.
            Transform cl = new Transform(_elementName);
            cl.m_Algorithm = m_Algorithm;
            return cl;
        }

        /// <summary> 
        /// Get the TargetNamespace.
        /// </summary>
        protected override string TargetNamespace
        {
            get
            {
                return "http://www.w3.org/2000/09/xmldsig#";
            }
        }

        /// <summary>
        /// <para>The Algorithm attribute identifies the processing that MUST be performed 
        /// on the referenced data on the signer side before signing. Note that the 
        /// Algorithm attributes value determines the syntax of any child element content.
        ///  Likewise if the Algorithm does not define any such content, the element 
        /// should be empty.</para>
        /// </summary>
        [AttributeInfoPrimitive("Algorithm", "", Conversions.ConversionType.String,  null,  WhitespaceUtils.WhitespaceRule.Collapse,  null,  "",  "-1",  "-1", "", "", "", "", "-1")]
        public string Algorithm
        {
            get
            {
                return (m_Algorithm);
            }
            set
            {
                // Collapsing runs before the check, so both the check and the stored field see
                // normalized text. Tabs, newlines and runs of spaces become one space, and leading
                // and trailing spaces are removed, so "  a   b " becomes "a b".
                value = WhitespaceUtils.Collapse(value);
                CheckAttributeRestriction(0, value);
                // The value is stored only after the check, so a rejected value leaves the
                // previous Algorithm in place.
                m_Algorithm = value;
            }
        }

        public override string Namespace
        {
            get { return (TargetNamespace); }
        }

        /// <summary> 
        /// Cast Transform to Base Class XmlObjectBase.
        /// </summary>
        public override XmlObjectBase GetBase()
        {
            // Returns this same instance typed as its base class, not a copy.
            return (XmlObjectBase)this;
        }
    }
}
