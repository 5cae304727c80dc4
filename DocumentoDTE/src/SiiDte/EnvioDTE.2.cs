/*
 * Models the root element of a document send as an object tree: a fixed version attribute, one
 * mandatory SetDTE child and an optional Signature child in another namespace. Both constructors
 * set the element name and then run Init, so every instance starts with version 1.0, a fresh
 * SetDTE and no signature. Clone builds a new instance the same way and then replaces those
 * defaults with deep copies of this instance's children.
 */
using System;
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte {

	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "EnvioDTE", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class EnvioDTE : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {

		/* Constructs */
		public EnvioDTE() : base() {
			_elementName = "EnvioDTE";
			Init();
		}

		public EnvioDTE(string elementName) : base() {
			_elementName = elementName;
			Init();
		}

		protected override void Init() {
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			// The version is parsed once from text and cannot change afterwards, because the
			// Version setter accepts only the value already held.
			m_Version = Conversions.decimalFromString("1.0", WhitespaceUtils.WhitespaceRule.WhitespaceCollapse);
			m_SetDTE = new DocumentoDTE.SiiDte.SetDTE("SetDTE");
			m_Signature = null;
		}

		/* Clone */
		public override object Clone() {
			EnvioDTE duplicate = new EnvioDTE(_elementName);
			duplicate.m_Version = m_Version;
			// Cleared first so that, when this instance has no SetDTE, the copy does not keep the
			// fresh default made by its own Init.
			duplicate.m_SetDTE = null;
			if(m_SetDTE != null) {
				duplicate.m_SetDTE = (DocumentoDTE.SiiDte.SetDTE)m_SetDTE.Clone();
			}

			duplicate.m_Signature = null;
			if(m_Signature != null) {
				duplicate.m_Signature = (DocumentoDTE.ds.Signature)m_Signature.Clone();
			}

			return duplicate;
		}

		/* Target Namespace */
		protected override string TargetNamespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}

		/* Version */
		[AttributeInfoPrimitive("version", "", Conversions.ConversionType.XmlDecimal, null, WhitespaceUtils.WhitespaceRule.WhitespaceCollapse, null, "", "-1", "-1", "", "", "", "", "-1")]
		public decimal Version {
			get {
				return m_Version;
			}
			set {
				// Decimal equality ignores trailing zeros, so assigning 1.00m to a default
				// instance passes silently, while assigning 2.0m throws with a message quoting
				// 1.0.
				if (m_Version != value) {
					throw new LtInvalidStateException("The Property version is marked as read only and may only have the value '" + m_Version.ToString()+ "'");
				}

			}
		}

		/* SetDTE */
		[ElementInfoSeqClsMnd("SetDTE", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof (DocumentoDTE.SiiDte.SetDTE), true)]
		public DocumentoDTE.SiiDte.SetDTE SetDTE {
			get {
				return m_SetDTE;
			}
			set {
				Throw_IfPropertyIsNull(value, "SetDTE");
				if (value != null) {
					// Contain the value within a named object. Get derived types to use their base type name by default ...
					SetElementName (value, "SetDTE");
				}

				m_SetDTE = value;
			}
		}

		/* Signature */
		[ElementInfoSeqClsOpt("Signature", "http://www.w3.org/2000/09/xmldsig#", XmlObjectBase.XmlElementType.Element, typeof (DocumentoDTE.ds.Signature))]
		public DocumentoDTE.ds.Signature Signature {
			get {
				return m_Signature;
			}
			set {
				// Null clears the optional signature; unlike SetDTE, null is not rejected and a
				// non-null value is stored without renaming.
				if (value == null) {
					//Avoid NullReferenceException: Object reference not set to ....
					m_Signature = null;
					return;
				}
				m_Signature = value;
			}
		}

		/* Namespace */
		public override string Namespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}

		public override XmlObjectBase GetBase() {
			return this;
		}

		/* Private data */
		protected decimal m_Version;
		protected DocumentoDTE.SiiDte.SetDTE m_SetDTE;
		protected DocumentoDTE.ds.Signature m_Signature;
	}
}
