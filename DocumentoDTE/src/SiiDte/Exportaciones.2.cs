/*
 * Models one export document: an ID attribute, a mandatory header, four repeatable item groups, a
 * mandatory TED block and a signing timestamp. Init, run by both constructors, creates every child
 * and collection up front, so each getter returns an object right after construction. The four
 * collections have getters only, so callers change their contents rather than replace them. Clone
 * copies the ID, deep-copies each child and each collection item into the new instance's own
 * collections, and copies the timestamp, so the copy shares none of these objects with the source.
 */
using System;
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte {

	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Exportaciones", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class Exportaciones : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {

		/* Constructs */
		public Exportaciones() : base() {
			_elementName = "Exportaciones";
			Init();
		}

		public Exportaciones(string elementName) : base() {
			_elementName = elementName;
			Init();
		}

		protected override void Init() {
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			m_ID = "";
			m_Encabezado = new DocumentoDTE.SiiDte.EncabezadoB("Encabezado");
			m_Detalle = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DetalleB>("Detalle", "http://www.sii.cl/SiiDte", 1, 60, false);
			m_SubTotInfo = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubTotInfoB>("SubTotInfo", "http://www.sii.cl/SiiDte", 0, 20, false);
			m_DscRcgGlobal = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DscRcgGlobalA>("DscRcgGlobal", "http://www.sii.cl/SiiDte", 0, 20, false);
			m_Referencia = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DocumentoDTE.SiiDte.ReferenciaB>("Referencia", "http://www.sii.cl/SiiDte", 0, 40, false);
			m_TED = new DocumentoDTE.SiiDte.TEDB("TED");
			// This timestamp object is created here and never replaced later: the setter writes
			// into it, and Clone copies it without a null check, relying on it always existing.
			m_TmstFirma = new XmlDateTime(XmlDateTime.DateType.Unbounded);
		}

		/* Clone */
		public override object Clone() {
			Exportaciones duplicate = new Exportaciones(_elementName);
			duplicate.m_ID = m_ID;
			// Cleared first so that a source without a header does not leave the copy holding the
			// default header made by its own Init.
			duplicate.m_Encabezado = null;
			if(m_Encabezado != null) {
				duplicate.m_Encabezado = (DocumentoDTE.SiiDte.EncabezadoB)m_Encabezado.Clone();
			}

			// Items are appended in source order to the collections that the copy's Init created,
			// each as its own clone, so editing an item of one document never touches the other.
			foreach (DocumentoDTE.SiiDte.DetalleB src_Detalle in m_Detalle) {
				duplicate.m_Detalle.Add((DocumentoDTE.SiiDte.DetalleB)src_Detalle.Clone());
			}

			foreach (DocumentoDTE.SiiDte.SubTotInfoB src_SubTotInfo in m_SubTotInfo) {
				duplicate.m_SubTotInfo.Add((DocumentoDTE.SiiDte.SubTotInfoB)src_SubTotInfo.Clone());
			}

			foreach (DocumentoDTE.SiiDte.DscRcgGlobalA src_DscRcgGlobal in m_DscRcgGlobal) {
				duplicate.m_DscRcgGlobal.Add((DocumentoDTE.SiiDte.DscRcgGlobalA)src_DscRcgGlobal.Clone());
			}

			foreach (DocumentoDTE.SiiDte.ReferenciaB src_Referencia in m_Referencia) {
				duplicate.m_Referencia.Add((DocumentoDTE.SiiDte.ReferenciaB)src_Referencia.Clone());
			}

			duplicate.m_TED = null;
			if(m_TED != null) {
				duplicate.m_TED = (DocumentoDTE.SiiDte.TEDB)m_TED.Clone();
			}

			// There is no null test here, unlike the other children, because Init always sets this
			// field and the setter only mutates it.
			duplicate.m_TmstFirma = (XmlDateTime)m_TmstFirma.Clone();
			return duplicate;
		}

		/* Target Namespace */
		protected override string TargetNamespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}

		/* ID */
		[AttributeInfoPrimitive("ID", "", Conversions.ConversionType.XmlString, null, WhitespaceUtils.WhitespaceRule.WhitespaceCollapse, null, "", "-1", "-1", "", "", "", "", "-1")]
		public string ID {
			get {
				return m_ID;
			}
			set {
				// Collapsing comes before the restriction check, so both the check and the stored
				// value see the normalized form; for example "  E 33\t 1 " is stored as "E 33 1".
				value = WhitespaceUtils.Collapse(value);
				CheckAttributeRestriction(0, value);
				m_ID = value;
			}
		}

		/* Encabezado */
		[ElementInfoSeqClsMnd("Encabezado", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof (DocumentoDTE.SiiDte.EncabezadoB), true)]
		public DocumentoDTE.SiiDte.EncabezadoB Encabezado {
			get {
				return m_Encabezado;
			}
			set {
				Throw_IfPropertyIsNull(value, "Encabezado");
				if (value != null) {
					// Contain the value within a named object. Get derived types to use their base type name by default ...
					SetElementName (value, "Encabezado");
				}

				m_Encabezado = value;
			}
		}

		/* Detalle */
		[ElementInfoSeqClsCol("Detalle", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DetalleB> Detalle {
			// The collection returned is the one created in Init, so adding or removing items
			// through it changes what this document holds.
			get {
				return m_Detalle;
			}
		}

		/* SubTotInfo */
		[ElementInfoSeqClsCol("SubTotInfo", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubTotInfoB> SubTotInfo {
			get {
				return m_SubTotInfo;
			}
		}

		/* DscRcgGlobal */
		[ElementInfoSeqClsCol("DscRcgGlobal", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DscRcgGlobalA> DscRcgGlobal {
			get {
				return m_DscRcgGlobal;
			}
		}

		/* Referencia */
		[ElementInfoSeqClsCol("Referencia", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DocumentoDTE.SiiDte.ReferenciaB> Referencia {
			get {
				return m_Referencia;
			}
		}

		/* TED */
		[ElementInfoSeqClsMnd("TED", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof (DocumentoDTE.SiiDte.TEDB), true)]
		public DocumentoDTE.SiiDte.TEDB TED {
			get {
				return m_TED;
			}
			set {
				Throw_IfPropertyIsNull(value, "TED");
				if (value != null) {
					// Contain the value within a named object. Get derived types to use their base type name by default ...
					SetElementName (value, "TED");
				}

				m_TED = value;
			}
		}

		/* TmstFirma */
		[ElementInfoSeqPrimMnd("TmstFirma", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.XmlDateTimeDate, null, WhitespaceUtils.WhitespaceRule.WhitespaceCollapse, "", "-1", "-1", "2000-01-01T00:00:00", "2050-12-31T23:59:59", "", "", "-1")]
		public XmlDateTime TmstFirma {
			get {
				return m_TmstFirma;
			}
			set {
				// The check runs on the incoming value before anything is written. The stored
				// object is then updated in place with SetDateTime, keeping its own date type
				// (Unbounded from Init) rather than taking the type of the value passed in.
				CheckElementRestriction(6, value);
				m_TmstFirma.SetDateTime(value, m_TmstFirma.Type);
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
		protected string m_ID;
		protected DocumentoDTE.SiiDte.EncabezadoB m_Encabezado;
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DetalleB> m_Detalle;
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubTotInfoB> m_SubTotInfo;
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DscRcgGlobalA> m_DscRcgGlobal;
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DocumentoDTE.SiiDte.ReferenciaB> m_Referencia;
		protected DocumentoDTE.SiiDte.TEDB m_TED;
		protected XmlDateTime m_TmstFirma;
	}
}
