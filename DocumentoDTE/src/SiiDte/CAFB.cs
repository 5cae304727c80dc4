/*
 * Models the same version-fixed block as CAF, holding the DAB and FRMAB child types under the
 * default tag "CAF". Init creates both children on every construction, so a new instance never
 * lacks either one. The Version setter rejects any change, and the child setters pass each new
 * child to base-class helpers before storing it. Clone swaps the fresh children of a new instance
 * for deep copies of this one's.
 */
using System;

using System.Xml.Schema;
using LiquidTechnologies.Runtime.Net20;


namespace DocumentoDTE.SiiDte
{
    public class CAFB : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {
        /// <summary>
        /// With no name given, the tag is "CAF", the same tag as CAF and CAFA. The other
        /// constructor takes a different tag.
        /// </summary>
        public CAFB()
        {
            _elementName = "CAF";
            Init();
        }
        public CAFB(string elementName)
        {
            _elementName = elementName;
            Init();
        }
        /// <summary>
        /// Both constructors call this. It writes the shared static indicator each time, so every
        /// construction sets that field again for all code that reads it.
        /// </summary>
        protected override void Init()
        {

            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0x00;
            // The version is stored as "1.0" after whitespace collapsing. The Version setter
            // compares against this value.
            m_Version = Conversions.stringFromString("1.0", LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse);
            m_DA = new SiiDte.DAB("DA");
            m_FRMA = new SiiDte.FRMAB("FRMA");
        }
        /// <summary>
        /// The new instance's Init-made DAB and FRMAB children are discarded and replaced by clones
        /// of this object's children, so the copy and the original share no child. A null child
        /// remains null. The version string is shared, which is harmless because strings are
        /// immutable.
        /// </summary>
        public override System.Object Clone()
        {
            CAFB tmpObj = new CAFB(_elementName);
            tmpObj.m_Version = m_Version;
            tmpObj.m_DA = null;
            if((m_DA != null))
            {
                    tmpObj.m_DA = (DAB)m_DA.Clone();
            }
            tmpObj.m_FRMA = null;
            if((m_FRMA != null))
            {
                    tmpObj.m_FRMA = (FRMAB)m_FRMA.Clone();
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
            // Only the stored value is accepted. Writing "1.0" does nothing, while "2.0" or null
            // throws LtInvalidStateException quoting "1.0".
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
        protected DAB m_DA;
        [ElementInfoSeqClsMnd("DA", "http://www.sii.cl/SiiDte", XmlElementType.normal, typeof(DAB), true)]
        //C# version of element DA. XmlType=SiiDte:DAB SchemaType=DAB ActualType=SiiDte:DAB IsArray=False IsOptional=False IsNillable=False HasDefaultValue=False IsAttribute=False IsTypeSubstituted=False IsIgnored=False IsComplexType=True IsAbstract=False IsFixed=False {DAB}
        public DAB DA
        {
            set
            {
                // Throw_IfPropertyIsNull receives the value first. The following null test only
                // protects the call to SetElementName with the tag "DA".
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
        protected FRMAB m_FRMA;
        [ElementInfoSeqClsMnd("FRMA", "http://www.sii.cl/SiiDte", XmlElementType.normal, typeof(FRMAB), false)]
        //C# version of element FRMA. XmlType=SiiDte:FRMAB SchemaType=FRMAB ActualType=SiiDte:FRMAB IsArray=False IsOptional=False IsNillable=False HasDefaultValue=False IsAttribute=False IsTypeSubstituted=False IsIgnored=False IsComplexType=True IsAbstract=False IsFixed=False {FRMAB}
        public FRMAB FRMA
        {
            set
            {
                // Same sequence as the DA setter, with the tag "FRMA".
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
            // This must match TargetNamespace, which returns the same string.
            get { return "http://www.sii.cl/SiiDte"; }
        }

        /// <summary>
        /// The object is its own base, so GetBase returns this instance.
        /// </summary>
        public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
        {
            return this;
        }

    }
}
