/*
 * Three parallel XML-bound classes each hold one folio authorization record: a version attribute
 * fixed at "1.0", a DA child element and a FRMA child element. Each constructor sets the element
 * name, which defaults to "CAF", and then calls Init. Init fills in the version and creates empty
 * child objects, so every instance starts with both children present. The attributes on the
 * properties map the version attribute and the two children for the Liquid XML runtime, and CAF,
 * CAFA and CAFB differ only in their child types: DA/FRMA, DAA/FRMAA and DAB/FRMAB.
 */
using System;
using DocumentoDTE.EnvioDTE_v10Lib;

namespace DocumentoDTE.SiiDte
{
    public class CAF : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {
        /// <summary>
        /// Only Init and Clone assign this field, because the Version setter never stores a value.
        /// </summary>
        protected	 string m_Version;
        protected	 DA m_DA;
        protected	 FRMA m_FRMA;

        public CAF() 
        {
            _elementName = "CAF";	
            Init();
        }
        
        public CAF(string elementName)
        {
            // The element name must be set before Init runs, and Init never changes it.
            _elementName = elementName;
            Init();
        }

        protected override void Init() 
        {
            Registration.iRegistrationIndicator = 0;
            // The literal is passed through the runtime's Collapse whitespace conversion, the same
            // rule the version attribute is declared with.
            m_Version = LiquidTechnologies.Runtime.Net20.Conversions.stringFromString("1.0", LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse);
            // The default children get the element names "DA" and "FRMA", the same names the
            // property setters give to replacement objects.
            m_DA = new DA("DA"); 
            m_FRMA = new FRMA("FRMA"); 
        }
        
        public override object  Clone()
        {
            // The new instance runs its own Init, so for a moment it holds fresh empty children
            // that the lines below replace.
            CAF Clone = new CAF(_elementName);
            Clone.m_Version = this.m_Version;
            // Clearing first makes a null child in the source stay null in the clone, instead of
            // keeping the empty child from Init.
            Clone.m_DA = null;
            if ((m_DA != null ))
            {
              // The child comes from the child's own Clone, not the source reference, so editing
              // the clone's DA does not touch this instance's field.
              Clone.m_DA = (DA)m_DA.Clone();
              }
            Clone.m_FRMA = null;
            if ((m_FRMA != null ))
            {
              Clone.m_FRMA = (FRMA)m_FRMA.Clone();
              }
            return Clone;
        }


		protected override string TargetNamespace 
		{ 
			get { return "http://www.sii.cl/SiiDte";}
        }		


        [LiquidTechnologies.Runtime.Net20.AttributeInfoPrimitive("version", "", LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
        public  string Version
        {
            get { return m_Version; }
            set 
            {
                // Only the current value is accepted. Setting "1.0" does nothing, while "2.0" or
                // null throws LtInvalidStateException with a message naming '1.0'.
                if (m_Version != value)
                	throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property version is marked as read only and may only have the value '" + m_Version.ToString() + "'");
            }
        }
        
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMnd("DA", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(DA), true)]
        public  DocumentoDTE.SiiDte.DA DA
        {
	        get { return m_DA; }
            set 
            {
                // The null test below keeps a null value from reaching SetElementName. A non-null
                // value is given the name "DA" before it is stored.
                Throw_IfPropertyIsNull(value, "DA");
                if (value != null )
                {
                	SetElementName(value, "DA");
                }
                m_DA = value; 
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMnd("FRMA", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(FRMA), false)]
        public  DocumentoDTE.SiiDte.FRMA FRMA
        {
	        get { return m_FRMA; }
            set 
            {
                // This follows the same order as the DA setter: the null-property check, then
                // SetElementName with "FRMA" for a non-null value, then the store.
                Throw_IfPropertyIsNull(value, "FRMA");
                if (value != null )
                {
                	SetElementName(value, "FRMA");
                }
                m_FRMA = value; 
            }
        }

        /// <summary>
        /// This returns the same namespace string as TargetNamespace, so both report the SiiDte
        /// namespace.
        /// </summary>
        public override string Namespace { get { return "http://www.sii.cl/SiiDte"; } }

        /// <summary>
        /// The runtime gets this instance itself, not a wrapper.
        /// </summary>
        public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
        {
          return this;
        }
        
                      	
    }

    /// <summary>
    /// CAFA mirrors CAF member for member, holding DAA and FRMAA children. Its parameterless
    /// constructor also uses the element name "CAF".
    /// </summary>
    public class CAFA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {
        protected	 string m_Version;
        protected	 DAA m_DA;
        protected	 FRMAA m_FRMA;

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

        protected override void Init() 
        {
            Registration.iRegistrationIndicator = 0;
            m_Version = LiquidTechnologies.Runtime.Net20.Conversions.stringFromString("1.0", LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse);
            // The fields keep the names m_DA and m_FRMA even though their types here are DAA and
            // FRMAA.
            m_DA = new DAA("DA"); 
            m_FRMA = new FRMAA("FRMA"); 
        }
        
        public override object  Clone()
        {
            // As in CAF.Clone, the constructor's Init builds throwaway children before the copies
            // replace them.
            CAFA Clone = new CAFA(_elementName);
            Clone.m_Version = this.m_Version;
            Clone.m_DA = null;
            if ((m_DA != null ))
            {
              // The cast to DAA relies on the child's Clone returning its own type.
              Clone.m_DA = (DAA)m_DA.Clone();
              }
            Clone.m_FRMA = null;
            if ((m_FRMA != null ))
            {
              Clone.m_FRMA = (FRMAA)m_FRMA.Clone();
              }
            return Clone;
        }


		protected override string TargetNamespace 
		{ 
			get { return "http://www.sii.cl/SiiDte";}
        }		


        [LiquidTechnologies.Runtime.Net20.AttributeInfoPrimitive("version", "", LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
        public  string Version
        {
            get { return m_Version; }
            set 
            {
                // The rule is the same as in CAF: any value other than the stored "1.0" throws,
                // and nothing is assigned.
                if (m_Version != value)
                	throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property version is marked as read only and may only have the value '" + m_Version.ToString() + "'");
            }
        }
        
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMnd("DA", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(DAA), true)]
        public  DocumentoDTE.SiiDte.DAA DA
        {
	        get { return m_DA; }
            set 
            {
                // The value is tagged "DA" through SetElementName before storage, with the null
                // test guarding that call.
                Throw_IfPropertyIsNull(value, "DA");
                if (value != null )
                {
                	SetElementName(value, "DA");
                }
                m_DA = value; 
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMnd("FRMA", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(FRMAA), false)]
        public  DocumentoDTE.SiiDte.FRMAA FRMA
        {
	        get { return m_FRMA; }
            set 
            {
                Throw_IfPropertyIsNull(value, "FRMA");
                // As with DA, the null test keeps a null from reaching SetElementName, and a
                // non-null value is renamed "FRMA" before storage.
                if (value != null )
                {
                	SetElementName(value, "FRMA");
                }
                m_FRMA = value; 
            }
        }

        public override string Namespace { get { return "http://www.sii.cl/SiiDte"; } }

        public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
        {
          return this;
        }
        
                      	
    }

    /// <summary>
    /// CAFB is the third copy of the same shape, holding DAB and FRMAB children, and its default
    /// element name is again "CAF".
    /// </summary>
    public class CAFB : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {
        protected	 string m_Version;
        protected	 DAB m_DA;
        protected	 FRMAB m_FRMA;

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

        protected override void Init() 
        {
            Registration.iRegistrationIndicator = 0;
            m_Version = LiquidTechnologies.Runtime.Net20.Conversions.stringFromString("1.0", LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse);
            m_DA = new DAB("DA"); 
            m_FRMA = new FRMAB("FRMA"); 
        }
        
        public override object  Clone()
        {
            // The clone keeps this instance's element name, so a CAFB built with a custom name
            // clones under that name.
            CAFB Clone = new CAFB(_elementName);
            Clone.m_Version = this.m_Version;
            Clone.m_DA = null;
            if ((m_DA != null ))
            {
              Clone.m_DA = (DAB)m_DA.Clone();
              }
            Clone.m_FRMA = null;
            if ((m_FRMA != null ))
            {
              // The cast to FRMAB relies on the child's Clone returning its own type. A null
              // source child leaves the clone's field null.
              Clone.m_FRMA = (FRMAB)m_FRMA.Clone();
              }
            return Clone;
        }


		protected override string TargetNamespace 
		{ 
			get { return "http://www.sii.cl/SiiDte";}
        }		


        [LiquidTechnologies.Runtime.Net20.AttributeInfoPrimitive("version", "", LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
        public  string Version
        {
            get { return m_Version; }
            set 
            {
                // Reading m_Version.ToString() for the message works because Init always sets the
                // field to "1.0" before any setter can run.
                if (m_Version != value)
                	throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property version is marked as read only and may only have the value '" + m_Version.ToString() + "'");
            }
        }
        
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMnd("DA", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(DAB), true)]
        public  DocumentoDTE.SiiDte.DAB DA
        {
	        get { return m_DA; }
            set 
            {
                Throw_IfPropertyIsNull(value, "DA");
                if (value != null )
                {
                	SetElementName(value, "DA");
                }
                m_DA = value; 
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMnd("FRMA", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(FRMAB), false)]
        public  DocumentoDTE.SiiDte.FRMAB FRMA
        {
	        get { return m_FRMA; }
            set 
            {
                // The null test guards SetElementName, and a non-null value is renamed "FRMA"
                // before it replaces the current child.
                Throw_IfPropertyIsNull(value, "FRMA");
                if (value != null )
                {
                	SetElementName(value, "FRMA");
                }
                m_FRMA = value; 
            }
        }

        public override string Namespace { get { return "http://www.sii.cl/SiiDte"; } }

        /// <summary>
        /// The record returns itself, as its siblings do.
        /// </summary>
        public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
        {
          return this;
        }
        
                      	
    }
}
