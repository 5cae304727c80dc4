/*
 * Models a version-fixed block with two required child objects, DA and FRMA. Init creates both
 * children on every construction, so a new instance never lacks either one. The Version setter
 * keeps the version fixed, and the child setters pass each new child to base-class helpers before
 * storing it. Clone builds a new instance and then swaps its fresh children for deep copies of
 * this one's.
 */
using System;

using System.Xml.Schema;
using LiquidTechnologies.Runtime.Net20;


namespace DocumentoDTE.SiiDte
{
    public class CAF : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {
        /// <summary>
        /// With no name given, the element tag is "CAF". The other constructor lets a parent put
        /// the same content under a different tag.
        /// </summary>
        public CAF()
        {
            _elementName = "CAF";
            Init();
        }
        public CAF(string elementName)
        {
            _elementName = elementName;
            Init();
        }
        /// <summary>
        /// Both constructors run this. It writes the shared static indicator on every construction,
        /// so creating any instance sets that field again for all code that reads it.
        /// </summary>
        protected override void Init()
        {

            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0x00;
            // The version is stored as "1.0" after whitespace collapsing. The Version setter
            // compares incoming values against this stored string.
            m_Version = Conversions.stringFromString("1.0", LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse);
            m_DA = new SiiDte.DA("DA");
            m_FRMA = new SiiDte.FRMA("FRMA");
        }
        /// <summary>
        /// The copy already holds fresh children from Init. They are dropped and replaced by clones
        /// of this object's children, so the copy shares no child with the original. A null child
        /// stays null. Sharing the version string is harmless because strings are immutable.
        /// </summary>
        public override System.Object Clone()
        {
            CAF tmpObj = new CAF(_elementName);
            tmpObj.m_Version = m_Version;
            tmpObj.m_DA = null;
            if((m_DA != null))
            {
                    tmpObj.m_DA = (DA)m_DA.Clone();
            }
            tmpObj.m_FRMA = null;
            if((m_FRMA != null))
            {
                    tmpObj.m_FRMA = (FRMA)m_FRMA.Clone();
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
            // Only the stored value is accepted. Assigning "1.0" changes nothing, while "2.0" or
            // null throws LtInvalidStateException quoting "1.0".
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
        protected DA m_DA;
        [ElementInfoSeqClsMnd("DA", "http://www.sii.cl/SiiDte", XmlElementType.normal, typeof(DA), true)]
        //C# version of element DA. XmlType=SiiDte:DA SchemaType=DA ActualType=SiiDte:DA IsArray=False IsOptional=False IsNillable=False HasDefaultValue=False IsAttribute=False IsTypeSubstituted=False IsIgnored=False IsComplexType=True IsAbstract=False IsFixed=False {DA}
        public DA DA
        {
            set
            {
                // Throw_IfPropertyIsNull sees the value first. The null test below only guards
                // SetElementName, which gets the tag "DA", the same name Init uses.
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
        protected FRMA m_FRMA;
        [ElementInfoSeqClsMnd("FRMA", "http://www.sii.cl/SiiDte", XmlElementType.normal, typeof(FRMA), false)]
        //C# version of element FRMA. XmlType=SiiDte:FRMA SchemaType=FRMA ActualType=SiiDte:FRMA IsArray=False IsOptional=False IsNillable=False HasDefaultValue=False IsAttribute=False IsTypeSubstituted=False IsIgnored=False IsComplexType=True IsAbstract=False IsFixed=False {FRMA}
        public FRMA FRMA
        {
            set
            {
                // Same order as the DA setter, with the tag "FRMA".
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
            // This is the same string as TargetNamespace, so change both together.
            get { return "http://www.sii.cl/SiiDte"; }
        }

        /// <summary>
        /// The object serves as its own base, so GetBase returns this instance.
        /// </summary>
        public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
        {
            return this;
        }

    }
}
