/*
 * Holds the stamp variant for the authorization holder: a fixed version attribute, a DDB child and
 * an FRMTB child, all in the SiiDte namespace. As with the other variants, the default tag is TED
 * and Init fills in the version and children after the name is set. Clone makes a copy with copied
 * children, and the setters rename any child they receive to DD or FRMT.
 */
using DocumentoDTE.EnvioDTE_v10Lib;
using System;
using System.Xml.Serialization;
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte
{
	/// <summary>
	/// Documento Timbre Electrónico - Concesionario de autorizaciones
	/// </summary>
	public class TEDB : XmlCommonBase
	{
		// Version of the document
		protected string m_Version;
		// The embedded document to be signed
		protected DDB m_DD;
		// Printed representation image
		protected FRMTB m_FRMT;


		#region Constructors

		/// <summary>
		///  Creates an instance of DocumentoDTE.SiiDte.TEDB with the element name TED.
		/// </summary>
		public TEDB() : base() {
			// The default tag is TED here as well, so the class name never appears in the output.
			_elementName="TED";
			Init();
		}

		/// <summary>
		///  Creates an instance of DocumentoDTE.SiiDte.TEDB
		/// </summary>
		/// <param name="elementName">The element name used when the TEDB is serialized</param>
		public TEDB(string elementName) : base() {
			// The name is stored before Init runs. Init itself never touches it.
			_elementName=elementName;
			Init();
		}

		protected override void Init() {
			Registration.iRegistrationIndicator = 0;
			// The fixed version is stored with whitespace preserved.
			m_Version=Conversions.stringFromString("1.0", WhitespaceUtils.WhitespaceRule.Preserve);
			// Both children exist from the start, so the DD and FRMT getters return a value until
			// they are explicitly replaced.
			m_DD = new DDB("DD");
			m_FRMT = new FRMTB("FRMT");
		}

		/// <summary>
		/// Creates a deep copy of this TEDB.
		/// </summary>
		/// <returns>The new clone</returns>
		public override object Clone() {
			
			// The constructor's Init builds throwaway children. The two null-then-copy steps below
			// make the copy's children mirror the source, including null.
			TEDB c=new TEDB(_elementName);
			c.m_Version = m_Version;
			c.m_DD = null;
			// The DDB child is copied through its own Clone rather than shared with the source.
			if(m_DD != null) c.m_DD = (DDB)m_DD.Clone();
			c.m_FRMT = null;
			if(m_FRMT != null) c.m_FRMT = (FRMTB)m_FRMT.Clone();
			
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
				// Any value other than the current one throws. The matching value is accepted but
				// nothing is stored.
				if (m_Version != value)
					throw new LtInvalidStateException("The Property version is marked as read only and may only have the value '" + m_Version + "'");
			}
		}

		#endregion // Attributes

		#region Elements

		/// <summary>
		/// The embedded document to be signed
		/// </summary>
		[ElementInfoSeqClsMnd("DD", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(DDB), true)]
		public DDB DD {
			get { return m_DD; }
			set {
				Throw_IfPropertyIsNull(value, "DD");	
				// The DDB's tag is reset to DD, so a child built under another element name still
				// serializes correctly here.
				if (value != null)
					SetElementName(value, "DD");
				m_DD = value; 
			}
		}
		/// <summary>
		/// Printed representation image
		/// </summary>
		[ElementInfoSeqClsMnd("FRMT", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(FRMTB), false)]
		public FRMTB FRMT {
			get { return m_FRMT; }
			set {
				Throw_IfPropertyIsNull(value, "FRMT");	
				// The FRMTB child's tag is reset to FRMT in the same way.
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
