using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte {
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Encabezado", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class EncabezadoA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {

		/* Constructs */
		public EncabezadoA() : base() {
			_elementName = "Encabezado";
			Init();
		}

		public EncabezadoA(string elementName) : base() {
			_elementName = elementName;
			Init();
		}

		protected override void Init() {
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			m_IdDoc = new DocumentoDTE.SiiDte.IdDocA("IdDoc");
			m_Emisor = new DocumentoDTE.SiiDte.EmisorA("Emisor");
			m_Receptor = new DocumentoDTE.SiiDte.ReceptorA("Receptor");
			m_Totales = new DocumentoDTE.SiiDte.TotalesA("Totales");
		}

		/* Clone */
		public override object Clone() {
			EncabezadoA duplicate = new EncabezadoA(_elementName);
			duplicate.m_IdDoc = null;
			if(m_IdDoc != null) {
				duplicate.m_IdDoc = (DocumentoDTE.SiiDte.IdDocA)m_IdDoc.Clone();
			}

			duplicate.m_Emisor = null;
			if(m_Emisor != null) {
				duplicate.m_Emisor = (DocumentoDTE.SiiDte.EmisorA)m_Emisor.Clone();
			}

			duplicate.m_Receptor = null;
			if(m_Receptor != null) {
				duplicate.m_Receptor = (DocumentoDTE.SiiDte.ReceptorA)m_Receptor.Clone();
			}

			duplicate.m_Totales = null;
			if(m_Totales != null) {
				duplicate.m_Totales = (DocumentoDTE.SiiDte.TotalesA)m_Totales.Clone();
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
		[ElementInfoSeqClsMnd("IdDoc", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof (DocumentoDTE.SiiDte.IdDocA), true)]
		public DocumentoDTE.SiiDte.IdDocA IdDoc {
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
		[ElementInfoSeqClsMnd("Emisor", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof (DocumentoDTE.SiiDte.EmisorA), true)]
		public DocumentoDTE.SiiDte.EmisorA Emisor {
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
		[ElementInfoSeqClsMnd("Receptor", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof (DocumentoDTE.SiiDte.ReceptorA), true)]
		public DocumentoDTE.SiiDte.ReceptorA Receptor {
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

		/* Totales */
		[ElementInfoSeqClsMnd("Totales", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof (DocumentoDTE.SiiDte.TotalesA), true)]
		public DocumentoDTE.SiiDte.TotalesA Totales {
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
		protected DocumentoDTE.SiiDte.IdDocA m_IdDoc;
		protected DocumentoDTE.SiiDte.EmisorA m_Emisor;
		protected DocumentoDTE.SiiDte.ReceptorA m_Receptor;
		protected DocumentoDTE.SiiDte.TotalesA m_Totales;
	}
}
