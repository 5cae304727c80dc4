/*
 * Holds the authorization variant of the stamp: a fixed version attribute, a DDA child and an
 * FRMTA child in the SiiDte namespace. The default tag is TED, so without a name argument it
 * serializes exactly like the document stamp and differs only in its child types. Init runs from
 * both constructors after the name is set. Clone copies the children, and the setters rename
 * assigned children to their fixed tags.
 */
using DocumentoDTE.EnvioDTE_v10Lib;
using System;
using System.Xml.Serialization;
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte
{
	/// <summary>
	/// Documento Timbre Electrónico - Autorizacion
	/// </summary>
	public class TEDA : XmlCommonBase
	{
		// Version of the document
		protected string m_Version;
		// The embedded document to be signed
		protected DDA m_DD;
		// Printed representation image
		protected FRMTA m_FRMT;


		#region Constructors

		/// <summary>
		///  Creates an instance of DocumentoDTE.SiiDte.TEDA with the element name TED.
		/// </summary>
		public TEDA() : base() {
			// The tag is TED, not TEDA. Callers that need a different element name must use the
			// other constructor.
			_elementName="TED";
			Init();
		}

		/// <summary>
		///  Creates an instance of DocumentoDTE.SiiDte.TEDA
		/// </summary>
		/// <param name="elementName">The element name used when the TEDA is serialized</param>
		public TEDA(string elementName) : base() {
			_elementName=elementName;
			Init();
		}

		protected override void Init() {
			Registration.iRegistrationIndicator = 0;
			// The version always starts at "1.0" and cannot be changed through the property.
			m_Version=Conversions.stringFromString("1.0", WhitespaceUtils.WhitespaceRule.Preserve);
			m_DD = new DDA("DD");
			// The FRMTA child starts with the tag FRMT, which matches what the FRMT setter
			// enforces.
			m_FRMT = new FRMTA("FRMT");
		}

		/// <summary>
		/// Creates a deep copy of this TEDA.
		/// </summary>
		/// <returns>The new clone</returns>
		public override object Clone() {
			
			// The copy keeps this instance's element name. Its Init children are discarded below,
			// so a missing child in the source is also missing in the copy.
			TEDA c=new TEDA(_elementName);
			c.m_Version = m_Version;
			c.m_DD = null;
			// The cast is required because Clone returns object.
			if(m_DD != null) c.m_DD = (DDA)m_DD.Clone();
			c.m_FRMT = null;
			if(m_FRMT != null) c.m_FRMT = (FRMTA)m_FRMT.Clone();
			
			return c;
		}

		#endregion // Constructors

		#region TargetNamespace

		protected override string TargetNamespace {
			get { return Namespace; }
		}

		#endregion // TargetNamespace

		#region Attributes

		[AttributeInfoPrimitive("version", "", Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, null, "", "-1", "-1", "", "", "", "", "-1")]
		public string Version {
			get { return m_Version; }
			set { 
				// The check compares string values, so setting an equal "1.0" passes. A different
				// value throws and leaves the version unchanged.
				if (m_Version != value)
					throw new LtInvalidStateException("The Property version is marked as read only and may only have the value '" + m_Version + "'");
			}
		}

		#endregion // Attributes

		#region Elements

		/// <summary>
		/// The embedded document to be signed
		/// </summary>
		[ElementInfoSeqClsMnd("DD", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(DDA), true)]
		public DDA DD {
			get { return m_DD; }
			set {
				Throw_IfPropertyIsNull(value, "DD");	
				// Whatever name the assigned DDA carried, it is renamed to DD, so the serialized
				// tag always matches the attribute above.
				if (value != null)
					SetElementName(value, "DD");
				m_DD = value; 
			}
		}
		/// <summary>
		/// Printed representation image
		/// </summary>
		[ElementInfoSeqClsMnd("FRMT", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(FRMTA), false)]
		public FRMTA FRMT {
			get { return m_FRMT; }
			set {
				Throw_IfPropertyIsNull(value, "FRMT");	
				// FRMTA is renamed to FRMT the same way before it is stored.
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
			return this;
		}
		#endregion // Namespace
	}
}
