using System;
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte {

	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Encabezado", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class EncabezadoB : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {

		/* Constructs */
		public EncabezadoB() : base() {
			_elementName = "Encabezado";
			Init();
		}

		public EncabezadoB(string elementName) : base() {
			_elementName = elementName;
			Init();
		}

		protected override void Init() {
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			m_IdDoc = new DocumentoDTE.SiiDte.IdDocB("IdDoc");
			m_Emisor = new DocumentoDTE.SiiDte.EmisorB("Emisor");
			m_Receptor = new DocumentoDTE.SiiDte.ReceptorB("Receptor");
			m_Transporte = null;
			m_Totales = new DocumentoDTE.SiiDte.TotalesB("Totales");
			m_OtraMoneda = null;
		}

		/* Clone */
		public override object Clone() {
			EncabezadoB duplicate = new EncabezadoB(_elementName);
			duplicate.m_IdDoc = null;
			if(m_IdDoc != null) {
				duplicate.m_IdDoc = (DocumentoDTE.SiiDte.IdDocB)m_IdDoc.Clone();
			}

			duplicate.m_Emisor = null;
			if(m_Emisor != null) {
				duplicate.m_Emisor = (DocumentoDTE.SiiDte.EmisorB)m_Emisor.Clone();
			}

			duplicate.m_Receptor = null;
			if(m_Receptor != null) {
				duplicate.m_Receptor = (DocumentoDTE.SiiDte.ReceptorB)m_Receptor.Clone();
			}

			duplicate.m_Transporte = null;
			if(m_Transporte != null) {
				duplicate.m_Transporte = (DocumentoDTE.SiiDte.TransporteA)m_Transporte.Clone();
			}

			duplicate.m_Totales = null;
			if(m_Totales != null) {
				duplicate.m_Totales = (DocumentoDTE.SiiDte.TotalesB)m_Totales.Clone();
			}

			duplicate.m_OtraMoneda = null;
			if(m_OtraMoneda != null) {
				duplicate.m_OtraMoneda = (DocumentoDTE.SiiDte.OtraMonedaA)m_OtraMoneda.Clone();
			}

			return duplicate;
		}

		/* Target Namespace */
		protected override string TargetNamespace {
			get {
				return "http://www.sii.cl/SiiDte";
			}
		}

		/* IdDoc */
		[ElementInfoSeqClsMnd("IdDoc", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof (DocumentoDTE.SiiDte.IdDocB), true)]
		public DocumentoDTE.SiiDte.IdDocB IdDoc {
			get {
				return m_IdDoc;
			}
			set {
				Throw_IfPropertyIsNull(value, "IdDoc");
				if (value != null) {
					// Contain the value within a named object. Get derived types to use their base type name by default ...
					SetElementName (value, "IdDoc");
				}

				m_IdDoc = value;
			}
		}

		/* Emisor */
		[ElementInfoSeqClsMnd("Emisor", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof (DocumentoDTE.SiiDte.EmisorB), true)]
		public DocumentoDTE.SiiDte.EmisorB Emisor {
			get {
				return m_Emisor;
			}
			set {
				Throw_IfPropertyIsNull(value, "Emisor");
				if (value != null) {
					// Contain the value within a named object. Get derived types to use their base type name by default ...
					SetElementName (value, "Emisor");
				}

				m_Emisor = value;
			}
		}

		/* Receptor */
		[ElementInfoSeqClsMnd("Receptor", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof (DocumentoDTE.SiiDte.ReceptorB), true)]
		public DocumentoDTE.SiiDte.ReceptorB Receptor {
			get {
				return m_Receptor;
			}
			set {
				Throw_IfPropertyIsNull(value, "Receptor");
				if (value != null) {
					// Contain the value within a named object. Get derived types to use their base type name by default ...
					SetElementName (value, "Receptor");
				}

				m_Receptor = value;
			}
		}

		/* Transporte */
		[ElementInfoSeqClsOpt("Transporte", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof (DocumentoDTE.SiiDte.TransporteA))]
		public DocumentoDTE.SiiDte.TransporteA Transporte {
			get {
				return m_Transporte;
			}
			set {
				if (value == null) {
					//Avoid NullReferenceException: Object reference not set to ....
					m_Transporte = null;
					return;
				}
				// Contain the value within a named object. Get derived types to use their base type name by default ...
				SetElementName (value, "Transporte");

				m_Transporte = value;
			}
		}

		/* Totales */
		[ElementInfoSeqClsMnd("Totales", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof (DocumentoDTE.SiiDte.TotalesB), true)]
		public DocumentoDTE.SiiDte.TotalesB Totales {
			get {
				return m_Totales;
			}
			set {
				Throw_IfPropertyIsNull(value, "Totales");
				if (value != null) {
					// Contain the value within a named object. Get derived types to use their base type name by default ...
					SetElementName (value, "Totales");
				}

				m_Totales = value;
			}
		}

		/* OtraMoneda */
		[ElementInfoSeqClsOpt("OtraMoneda", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof (DocumentoDTE.SiiDte.OtraMonedaA))]
		public DocumentoDTE.SiiDte.OtraMonedaA OtraMoneda {
			get {
				return m_OtraMoneda;
			}
			set {
				if (value == null) {
					//Avoid NullReferenceException: Object reference not set to ....
					m_OtraMoneda = null;
					return;
				}
				// Contain the value within a named object. Get derived types to use their base type name by default ...
				SetElementName (value, "OtraMoneda");

				m_OtraMoneda = value;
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
		protected DocumentoDTE.SiiDte.IdDocB m_IdDoc;
		protected DocumentoDTE.SiiDte.EmisorB m_Emisor;
		protected DocumentoDTE.SiiDte.ReceptorB m_Receptor;
		protected DocumentoDTE.SiiDte.TransporteA m_Transporte;
		protected DocumentoDTE.SiiDte.TotalesB m_Totales;
		protected DocumentoDTE.SiiDte.OtraMonedaA m_OtraMoneda;
	}
}
