/*
 * Models the same version-fixed block as CAF, but its children are the DAA and FRMAA types, while
 * the default tag is still "CAF". Init creates both children on every construction, so a new
 * instance never lacks either one. The setters keep the version fixed and pass each child to
 * base-class helpers before storing it. Clone replaces the fresh children of a new instance with
 * deep copies of this one's.
 */
using System;

using System.Xml.Schema;
using LiquidTechnologies.Runtime.Net20;


namespace DocumentoDTE.SiiDte
{
    public class CAFA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {
        /// <summary>
        /// With no name given, the tag is "CAF", the same tag the other two variants use. The other
        /// constructor accepts a different tag.
        /// </summary>
        public CAFA()
        {
            _elementName = "CAF";
            Init();
        }
        public CAFA(string elementName)
        {
            _elementName = elementName;
            Init();
        }
        /// <summary>
        /// Both constructors run this. Every construction writes the shared static indicator, so
        /// creating any instance sets that field again for all readers.
        /// </summary>
        protected override void Init()
        {

            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0x00;
            // The version is fixed at "1.0" after collapsing whitespace. The Version setter checks
            // incoming values against this string.
            m_Version = Conversions.stringFromString("1.0", LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse);
            m_DA = new SiiDte.DAA("DA");
            m_FRMA = new SiiDte.FRMAA("FRMA");
        }
        /// <summary>
        /// Init has already given the copy new DAA and FRMAA children. These are overwritten by
        /// clones of this object's children, so the two objects share no child. A null child is
        /// copied as null. The immutable version string is shared directly.
        /// </summary>
        public override System.Object Clone()
        {
            CAFA tmpObj = new CAFA(_elementName);
            tmpObj.m_Version = m_Version;
            tmpObj.m_DA = null;
            if((m_DA != null))
            {
                    tmpObj.m_DA = (DAA)m_DA.Clone();
            }
            tmpObj.m_FRMA = null;
            if((m_FRMA != null))
            {
                    tmpObj.m_FRMA = (FRMAA)m_FRMA.Clone();
            }
            return tmpObj;
        }

        //Target Namespace=http://www.sii.cl/SiiDte

        protected override System.String TargetNamespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }

        protected System.String m_Version;
        [AttributeInfoPrimitive("version", "", (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)23, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
        //C# version of attribute version. XmlType=anonymous simpleType. SchemaType=string ActualType=string IsArray=False IsOptional=False IsNillable=False HasDefaultValue=False IsAttribute=True IsTypeSubstituted=False IsIgnored=False IsComplexType=False IsAbstract=False IsFixed=True {anonymous simpleType}
        public System.String Version
        {
            // Only the stored value passes. Setting "1.0" is a no-op, while any other string, or
            // null, throws LtInvalidStateException naming "1.0".
            set
            {
                    if(m_Version != value)
                    {
                        throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property version is marked as read only and may only have the value '"+ m_Version.ToString() +"'");
                    }
            }
            get
            {
                return m_Version;
            }
        }
        protected DAA m_DA;
        [ElementInfoSeqClsMnd("DA", "http://www.sii.cl/SiiDte", XmlElementType.normal, typeof(DAA), true)]
        //C# version of element DA. XmlType=SiiDte:DAA SchemaType=DAA ActualType=SiiDte:DAA IsArray=False IsOptional=False IsNillable=False HasDefaultValue=False IsAttribute=False IsTypeSubstituted=False IsIgnored=False IsComplexType=True IsAbstract=False IsFixed=False {DAA}
        public DAA DA
        {
            set
            {
                // The value reaches Throw_IfPropertyIsNull before anything else. The later null
                // check only guards the call to SetElementName with the tag "DA".
                Throw_IfPropertyIsNull(value, "DA");
                if((value != null))
                {
                    SetElementName(value, "DA");
                }
                m_DA = value;
            }
            get
            {
                return m_DA;
            }
        }
        protected FRMAA m_FRMA;
        [ElementInfoSeqClsMnd("FRMA", "http://www.sii.cl/SiiDte", XmlElementType.normal, typeof(FRMAA), false)]
        //C# version of element FRMA. XmlType=SiiDte:FRMAA SchemaType=FRMAA ActualType=SiiDte:FRMAA IsArray=False IsOptional=False IsNillable=False HasDefaultValue=False IsAttribute=False IsTypeSubstituted=False IsIgnored=False IsComplexType=True IsAbstract=False IsFixed=False {FRMAA}
        public FRMAA FRMA
        {
            set
            {
                // Follows the DA setter's order, using the tag "FRMA".
                Throw_IfPropertyIsNull(value, "FRMA");
                if((value != null))
                {
                    SetElementName(value, "FRMA");
                }
                m_FRMA = value;
            }
            get
            {
                return m_FRMA;
            }
        }

        public override string Namespace
        {
            // This returns the same string as TargetNamespace, so keep them in step.
            get { return "http://www.sii.cl/SiiDte"; }
        }

        /// <summary>
        /// GetBase returns this instance, since the object is its own base.
        /// </summary>
        public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
        {
            return this;
        }

    }
}
