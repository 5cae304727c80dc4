/*
 * Models the Transforms element of the W3C XML Signature namespace, which wraps a single Transform
 * child. Both constructors store the element name first and then call Init, which creates a
 * default child named "Transform". Clone rebuilds the object under the same element name and
 * copies the child through the child's own Clone.
 */
using System;
using DocumentoDTE.EnvioDTE_v10Lib;

namespace DocumentoDTE.ds
{
    [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.Sequence,LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, "Transforms","http://www.w3.org/2000/09/xmldsig#",true,false,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None,null,false)]
    public class Transforms : XmlCommonBase
    {
        /// <summary>Constructor</summary>
        public Transforms()
        {
            _elementName = "Transforms";
            Init();
        }

        /// <summary>Constructor that defines the class type</summary>
        public Transforms(System.String elementName)
        {
            // Clone uses this overload so that the copy keeps the source's element name rather
            // than the default.
            _elementName = elementName;
            Init();
        }

        protected override void Init()
        {
            Registration.iRegistrationIndicator = 0;
            // The child exists from construction, so Transform reads as non-null until someone
            // assigns a different value.
            m_Transform = new Transform("Transform");
        }

        /// <summary>This method clones this instance of the class</summary>
        /// <returns>This instance cloned</returns>
        public override System.Object Clone()
        {
            Transforms m = new Transforms(_elementName);
            // The constructor's Init already made a fresh child, so it is cleared here and the
            // copy mirrors a source whose child is null.
            m.m_Transform = null;
            if (m_Transform != null)
            {
                m.m_Transform = (Transform)m_Transform.Clone();
            }
            return m;
        }
        
        protected override System.String TargetNamespace
        {
            get 
                {
                    return "http://www.w3.org/2000/09/xmldsig#";
                }
        }
        
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMndAttribute("Transform","http://www.w3.org/2000/09/xmldsig#",LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element,typeof(Transform),false)]
        public Transform Transform
        {
            get{return m_Transform;}
            set
                {
                    // The value goes through the null check before it is renamed and stored.
                    Throw_IfPropertyIsNull(value, "Transform");
                    
                    if(value != null)
                        {
                            // The assigned object is given the element name "Transform" whatever
                            // name it was built with.
                            SetElementName(value, "Transform");
                        }
                    m_Transform = value;
                }
        }
        
        public override System.String Namespace
        {
            get
                {
                    return "http://www.w3.org/2000/09/xmldsig#";
                }
        }

        public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase() {return this;}

        protected Transform m_Transform;

    }
}
