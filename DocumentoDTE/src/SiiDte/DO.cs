/*
 * Defines three XML binding classes for a TED element in the SiiDte target namespace, each holding
 * a fixed version attribute of "1.0" plus a DD child and a FRMT child. The classes differ only in
 * which child classes they hold: DD and FRMT, DDA and FRMTA, or DDB and FRMTB. Both constructors
 * of each class call Init, so a new object already has its version and default children before any
 * caller touches it. Clone deep-copies the children through their own Clone methods. The element
 * setters stamp the expected element name on whatever child is assigned.
 */
#pragma warning disable 1591

namespace DocumentoDTE.SiiDte
{
	using System;
	using System.Xml.Serialization;
	using System.Security.Cryptography;
	using System.Xml.Schema;
	using DocumentoDTE.EnvioDTE_v10Lib;
	using LiquidTechnologies.Runtime.Net20;
	
	/// <summary>
	/// Uses DD and FRMT as its children; the parameterless constructor names the element TED, and
	/// the other constructor accepts any element name.
	/// </summary>
	public class                             TED : XmlCommonBase
	{
		// Element Attributes
		protected                            string m_Version;
		
		// Sub-Elements
		protected                              DD m_DD;
		protected                            FRMT m_FRMT;
		
		// Default Constructor
		public TED() 
		{ 
			_elementName = "TED";
			Init();
		}

		public TED(string elementName) 
		{ 
			_elementName = elementName;
			Init();
		}

		/// <summary>
		/// Runs from both constructors, so every instance starts with version "1.0" and non-null DD
		/// and FRMT children built under the names DD and FRMT.
		/// </summary>
		protected override void Init() 
		{ 
			Registration.iRegistrationIndicator = 0;
	
			// Initialise Simple Members
			m_Version = Conversions.stringFromString("1.0", WhitespaceUtils.WhitespaceRule.COLLAPSE);
			
			// By Calling The Class Constructors we Create a Default TED
			m_DD = new DD("DD");
			m_FRMT = new FRMT("FRMT");
		}

		// Clone the TED Class
		public override object Clone()
		{
			// Constructing the copy runs Init, which creates default children; the steps below
			// replace them with clones of this object's children.
			TED newTED = new                             TED(_elementName);
			newTED.m_Version = m_Version;
			
			// Check For Null before Cloning
			newTED.m_DD = null;
			// Because the copy's child is cleared first, a null child in the source stays null in
			// the copy instead of keeping the default instance Init created.
			if (m_DD != null)
			{
				newTED.m_DD = (DD) m_DD.Clone();
			}
			
			// Check For Null before Cloning
			newTED.m_FRMT = null;
			if (m_FRMT != null)
			{
				newTED.m_FRMT = (FRMT) m_FRMT.Clone();
			}
			
			return newTED;
		}

		// Target Namespace
		protected override string TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}

		// Attribute Access
		[AttributeInfoPrimitive("version", "", Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.COLLAPSE, null, "", "-1", "-1", "", "", "", "", "-1")]
		public  string Version
		{
			get
			{
				return m_Version;
			}

			set
			{
				// The Property is Read Only
				if (m_Version != value)
				{
					// Version can only be set to its current value: assigning "1.0" again does
					// nothing, while any other value, including null, throws.
					throw new LtInvalidStateException("The Property version is marked as read only and may only have the value '" + m_Version.ToString()+"'");
				}
			}
		}
		// Element Access
		[ElementInfoSeqClsMnd("DD", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.ELEMENT, typeof(DD), true)]
		public DD DD
		{
			get
			{
				return m_DD;
			}

			set
			{
				Throw_IfPropertyIsNull(value, "DD");
				if ( value != null )
				{
					// SetElementName runs only for a non-null value and stamps the name DD on the
					// child; the field is assigned either way once Throw_IfPropertyIsNull returns.
					SetElementName(value, "DD");
				} 
				m_DD = value;
			}
		}
		
		// Element Access
		[ElementInfoSeqClsMnd("FRMT", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.ELEMENT, typeof(FRMT), false)]
		public FRMT FRMT
		{
			get
			{
				return m_FRMT;
			}

			set
			{
				Throw_IfPropertyIsNull(value, "FRMT");
				if ( value != null )
				{
					// Gives the assigned child the element name FRMT, whatever name it was
					// constructed with.
					SetElementName(value, "FRMT");
				} 
				m_FRMT = value;
			}
		}
		public override string Namespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}

		// Return Base
		public override XmlObjectBase GetBase()
		{
			return (XmlObjectBase) this;
		}
		
	}
	
	/// <summary>
	/// Same layout and behaviour as TED, but its children are DDA and FRMTA.
	/// </summary>
	public class                            TEDA : XmlCommonBase
	{
		// Element Attributes
		protected                            string m_Version;
		
		// Sub-Elements
		protected                             DDA m_DD;
		protected                           FRMTA m_FRMT;
		
		// Default Constructor
		public TEDA() 
		{ 
			// The default element name is TED, not TEDA, so this class uses the same tag as TED
			// unless the other constructor supplies a different name.
			_elementName = "TED";
			Init();
		}

		public TEDA(string elementName) 
		{ 
			_elementName = elementName;
			Init();
		}

		protected override void Init() 
		{ 
			// As in TED, this fills the default children, here a DDA named DD and a FRMTA named
			// FRMT.
			Registration.iRegistrationIndicator = 0;
	
			// Initialise Simple Members
			m_Version = Conversions.stringFromString("1.0", WhitespaceUtils.WhitespaceRule.COLLAPSE);
			
			// By Calling The Class Constructors we Create a Default TEDA
			m_DD = new DDA("DD");
			m_FRMT = new FRMTA("FRMT");
		}

		// Clone the TEDA Class
		public override object Clone()
		{
			// Init runs for the copy too, so the clear-then-clone steps below decide the final
			// children.
			TEDA newTEDA = new                            TEDA(_elementName);
			newTEDA.m_Version = m_Version;
			
			// Check For Null before Cloning
			newTEDA.m_DD = null;
			if (m_DD != null)
			{
				newTEDA.m_DD = (DDA) m_DD.Clone();
			}
			
			// Check For Null before Cloning
			newTEDA.m_FRMT = null;
			// Clearing first keeps a null FRMT null in the copy instead of leaving the default
			// FRMTA that Init created.
			if (m_FRMT != null)
			{
				newTEDA.m_FRMT = (FRMTA) m_FRMT.Clone();
			}
			
			return newTEDA;
		}

		// Target Namespace
		protected override string TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}

		// Attribute Access
		[AttributeInfoPrimitive("version", "", Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.COLLAPSE, null, "", "-1", "-1", "", "", "", "", "-1")]
		public  string Version
		{
			get
			{
				return m_Version;
			}

			set
			{
				// The Property is Read Only
				if (m_Version != value)
				{
					// Only reassigning the current value "1.0" passes; every other value,
					// including null, throws.
					throw new LtInvalidStateException("The Property version is marked as read only and may only have the value '" + m_Version.ToString()+"'");
				}
			}
		}
		// Element Access
		[ElementInfoSeqClsMnd("DD", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.ELEMENT, typeof(DDA), true)]
		public DDA DD
		{
			get
			{
				return m_DD;
			}

			set
			{
				Throw_IfPropertyIsNull(value, "DD");
				if ( value != null )
				{
					// Stamps the name DD on a non-null DDA before storing it.
					SetElementName(value, "DD");
				} 
				m_DD = value;
			}
		}
		
		// Element Access
		[ElementInfoSeqClsMnd("FRMT", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.ELEMENT, typeof(FRMTA), false)]
		public FRMTA FRMT
		{
			get
			{
				return m_FRMT;
			}

			set
			{
				Throw_IfPropertyIsNull(value, "FRMT");
				if ( value != null )
				{
					SetElementName(value, "FRMT");
				} 
				m_FRMT = value;
			}
		}
		public override string Namespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}

		// Return Base
		public override XmlObjectBase GetBase()
		{
			return (XmlObjectBase) this;
		}
		
	}
	
	/// <summary>
	/// Same layout and behaviour as TED, but its children are DDB and FRMTB.
	/// </summary>
	public class                            TEDB : XmlCommonBase
	{
		// Element Attributes
		protected                            string m_Version;
		
		// Sub-Elements
		protected                             DDB m_DD;
		protected                           FRMTB m_FRMT;
		
		// Default Constructor
		public TEDB() 
		{ 
			// This class also defaults to the element name TED.
			_elementName = "TED";
			Init();
		}

		public TEDB(string elementName) 
		{ 
			_elementName = elementName;
			Init();
		}

		protected override void Init() 
		{ 
			// Creates the default DDB and FRMTB children, so a new instance never starts with a
			// null child.
			Registration.iRegistrationIndicator = 0;
	
			// Initialise Simple Members
			m_Version = Conversions.stringFromString("1.0", WhitespaceUtils.WhitespaceRule.COLLAPSE);
			
			// By Calling The Class Constructors we Create a Default TEDB
			m_DD = new DDB("DD");
			m_FRMT = new FRMTB("FRMT");
		}

		// Clone the TEDB Class
		public override object Clone()
		{
			// The copy first gets default children from Init; the null assignments and clones
			// below overwrite them.
			TEDB newTEDB = new                            TEDB(_elementName);
			newTEDB.m_Version = m_Version;
			
			// Check For Null before Cloning
			newTEDB.m_DD = null;
			if (m_DD != null)
			{
				newTEDB.m_DD = (DDB) m_DD.Clone();
			}
			
			// Check For Null before Cloning
			newTEDB.m_FRMT = null;
			// A null FRMT in the source becomes null in the copy rather than the default FRMTB.
			if (m_FRMT != null)
			{
				newTEDB.m_FRMT = (FRMTB) m_FRMT.Clone();
			}
			
			return newTEDB;
		}

		// Target Namespace
		protected override string TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}

		// Attribute Access
		[AttributeInfoPrimitive("version", "", Conversions.ConversionType.type_string, null, WhitespaceUtils.WhitespaceRule.COLLAPSE, null, "", "-1", "-1", "", "", "", "", "-1")]
		public  string Version
		{
			get
			{
				return m_Version;
			}

			set
			{
				// The Property is Read Only
				if (m_Version != value)
				{
					// Throws for any value other than the current "1.0", so this attribute is
					// fixed for every instance.
					throw new LtInvalidStateException("The Property version is marked as read only and may only have the value '" + m_Version.ToString()+"'");
				}
			}
		}
		// Element Access
		[ElementInfoSeqClsMnd("DD", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.ELEMENT, typeof(DDB), true)]
		public DDB DD
		{
			get
			{
				return m_DD;
			}

			set
			{
				Throw_IfPropertyIsNull(value, "DD");
				if ( value != null )
				{
					SetElementName(value, "DD");
				} 
				m_DD = value;
			}
		}
		
		// Element Access
		[ElementInfoSeqClsMnd("FRMT", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.ELEMENT, typeof(FRMTB), false)]
		public FRMTB FRMT
		{
			get
			{
				return m_FRMT;
			}

			set
			{
				Throw_IfPropertyIsNull(value, "FRMT");
				if ( value != null )
				{
					// Stamps the name FRMT on a non-null FRMTB before storing it.
					SetElementName(value, "FRMT");
				} 
				m_FRMT = value;
			}
		}
		public override string Namespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}

		// Return Base
		public override XmlObjectBase GetBase()
		{
			return (XmlObjectBase) this;
		}
		
	}
}
#pragma warning restore 1591
