/*
 * Holds one electronic stamp element: a fixed version attribute plus a DD child and an FRMT child,
 * all in the SiiDte namespace. Each constructor sets the element name first and then calls Init,
 * so a new instance already has its version and empty children. Clone and the property setters
 * keep each child serialized under its fixed tag.
 */
using DocumentoDTE.EnvioDTE_v10Lib;
using System;
using System.Xml.Serialization;
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte
{
	/// <summary>
	/// Timbre Electronico DTE
	/// </summary>
	public class TED : XmlCommonBase
	{
		// Version of the document
		protected string m_Version;
		// The signed embedded document and signature
		protected DD m_DD;
		// Printed Representation Image
		protected FRMT m_FRMT;


		#region Constructors

		/// <summary>
		///  Creates an instance of DocumentoDTE.SiiDte.TED with the element name TED.
		/// </summary>
		public TED() : base() {
			// The default tag is TED. The other constructor lets a parent element serialize this
			// stamp under a different name.
			_elementName="TED";
			Init();
		}

		/// <summary>
		///  Creates an instance of DocumentoDTE.SiiDte.TED
		/// </summary>
		/// <param name="elementName">The element name used when the TED is serialized</param>
		public TED(string elementName) : base() {
			_elementName=elementName;
			Init();
		}

		protected override void Init() {
			Registration.iRegistrationIndicator = 0;
			// This is the only place the version is set, because the Version setter never stores a
			// value.
			m_Version=Conversions.stringFromString("1.0", WhitespaceUtils.WhitespaceRule.Preserve);
			// The children get their tag names here, so a freshly built TED already contains both
			// elements, ready to be filled.
			m_DD = new DD("DD");
			m_FRMT = new FRMT("FRMT");
		}

		/// <summary>
		/// Creates a deep copy of this TED.
		/// </summary>
		/// <returns>The new clone</returns>
		public override object Clone() {
			
			// This constructor runs Init, which creates default children. The lines below replace
			// them, so a null child in the source stays null in the copy instead of reverting to a
			// default.
			TED c=new TED(_elementName);
			c.m_Version = m_Version;
			c.m_DD = null;
			if(m_DD != null) c.m_DD = (DD)m_DD.Clone();
			c.m_FRMT = null;
			if(m_FRMT != null) c.m_FRMT = (FRMT)m_FRMT.Clone();
			
			return c;
		}

		#endregion // Constructors

		#region TargetNamespace

		protected override string TargetNamespace {
			// The target namespace is taken from Namespace, so the two can never disagree.
			get { return Namespace; }
		}

		#endregion // TargetNamespace

		#region Attributes

		[AttributeInfoPrimitive("version", "", Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, null, "", "-1", "-1", "", "", "", "", "-1")]
		public string Version {
			get { return m_Version; }
			set { 
				// Assigning the current value, for example writing back the "1.0" that was read,
				// is accepted silently. Any other value throws.
				if (m_Version != value)
					throw new LtInvalidStateException("The Property version is marked as read only and may only have the value '" + m_Version + "'");
			}
		}

		#endregion // Attributes

		#region Elements

		/// <summary>
		/// The signed embedded document and signature
		/// </summary>
		[ElementInfoSeqClsMnd("DD", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(DD), true)]
		public DD DD {
			get { return m_DD; }
			set {
				Throw_IfPropertyIsNull(value, "DD");	
				// Renaming forces the child's tag to DD even if the child was built with a
				// different element name.
				if (value != null)
					SetElementName(value, "DD");
				m_DD = value; 
			}
		}
		/// <summary>
		/// Printed Representation Image
		/// </summary>
		[ElementInfoSeqClsMnd("FRMT", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(FRMT), false)]
		public FRMT FRMT {
			get { return m_FRMT; }
			set {
				Throw_IfPropertyIsNull(value, "FRMT");	
				// The FRMT child gets the same renaming, so its tag is always FRMT whatever it was
				// built with.
				if (value != null)
					SetElementName(value, "FRMT");
				m_FRMT = value; 
			}
		}

		#endregion // Elements

		#region Namespace

		/// <summary>
		/// The target namespace of this element
		/// </summary>
		public override string Namespace {
			get { return "http://www.sii.cl/SiiDte"; }
		}

		public override XmlObjectBase GetBase() {
			// Returns the object itself, so the object that serves as the base is this instance.
			return this;
		}
		#endregion // Namespace
	}
}
