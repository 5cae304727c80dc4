/*
 * Holds the header of an export document: four mandatory children plus optional transport and
 * other-currency data, in the order the sequence attributes declare. Init creates only the
 * mandatory children and leaves the optional ones null, so a null Transporte or OtraMoneda means
 * the element is absent. Mandatory setters go through Throw_IfPropertyIsNull and set the element
 * name. Optional setters accept null to drop the element. Clone copies each slot in turn, cloning
 * non-null children and keeping null for absent optional ones.
 */
namespace DocumentoDTE.SiiDte
{
	using LiquidTechnologies.Runtime.Net20;

	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Element, XmlObjectBase.XmlElementType.Complex, "Encabezado", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class EncabezadoB : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
	{


		protected IdDocB m_IdDoc;
		protected EmisorB m_Emisor;
		protected ReceptorB m_Receptor;
		protected TransporteA m_Transporte;
		protected TotalesB m_Totales;
		protected OtraMonedaA m_OtraMoneda;

		public EncabezadoB()
		{
			_elementName = "Encabezado";
			Init();
		}

		public EncabezadoB(string elementName)
		{
			_elementName = elementName;
			Init();
		}

		/// <summary>
		/// Only IdDoc, Emisor, Receptor and Totales get default objects. Transporte and OtraMoneda
		/// start null, so a new header carries no optional element until one is assigned.
		/// </summary>
		protected override void Init()
		{
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;

			m_IdDoc = new IdDocB("IdDoc");
			m_Emisor = new EmisorB("Emisor");
			m_Receptor = new ReceptorB("Receptor");
			m_Transporte = null;
			m_Totales = new TotalesB("Totales");
			m_OtraMoneda = null;
		}

		public override System.Object Clone()
		{
			// Built with this instance's element name. Every default child that Init makes in the
			// copy is overwritten by the lines that follow.
			EncabezadoB clone = new EncabezadoB(this._elementName);
			clone.m_IdDoc = (m_IdDoc == null) ? null : (IdDocB)m_IdDoc.Clone();
			clone.m_Emisor = (m_Emisor == null) ? null : (EmisorB)m_Emisor.Clone();
			clone.m_Receptor = (m_Receptor == null) ? null : (ReceptorB)m_Receptor.Clone();
			// Optional slots are often null here, and the conditional keeps them null in the copy
			// instead of calling Clone on a null reference.
			clone.m_Transporte = (m_Transporte == null) ? null : (TransporteA)m_Transporte.Clone();
			clone.m_Totales = (m_Totales == null) ? null : (TotalesB)m_Totales.Clone();
			clone.m_OtraMoneda = (m_OtraMoneda == null) ? null : (OtraMonedaA)m_OtraMoneda.Clone();

			return clone;
		}

		protected override string TargetNamespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}
	
		[ElementInfoSeqClsMnd("IdDoc", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Complex, typeof(DocumentoDTE.SiiDte.IdDocB), true)]
		public DocumentoDTE.SiiDte.IdDocB IdDoc
		{
			get
			{
				return this.m_IdDoc;
			}
			set
			{
				// Same pattern as the other mandatory setters: the null check goes to
				// Throw_IfPropertyIsNull, and only a non-null value is renamed before it is
				// stored.
				Throw_IfPropertyIsNull(value , "IdDoc");
				if (value != null) SetElementName(value, "IdDoc");
				m_IdDoc = value;
			}
		}


		[ElementInfoSeqClsMnd("Emisor", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Complex, typeof(DocumentoDTE.SiiDte.EmisorB), true)]
		public DocumentoDTE.SiiDte.EmisorB Emisor
		{
			get
			{
				return this.m_Emisor;
			}
			set
			{
				Throw_IfPropertyIsNull(value , "Emisor");
				if (value != null) SetElementName(value, "Emisor");
				m_Emisor = value;
			}
		}


		[ElementInfoSeqClsMnd("Receptor", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Complex, typeof(DocumentoDTE.SiiDte.ReceptorB), true)]
		public DocumentoDTE.SiiDte.ReceptorB Receptor
		{
			get
			{
				return this.m_Receptor;
			}
			set
			{
				Throw_IfPropertyIsNull(value , "Receptor");
				if (value != null) SetElementName(value, "Receptor");
				m_Receptor = value;
			}
		}


		[ElementInfoSeqClsOpt("Transporte", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Complex, typeof(DocumentoDTE.SiiDte.TransporteA))]
		public DocumentoDTE.SiiDte.TransporteA Transporte
		{
			get
			{
				return this.m_Transporte;
			}
			set
			{
				// Assigning null removes the optional element; unlike the mandatory setters, no
				// null check applies here.
				if (value == null) m_Transporte = null;
				else
				{
					// A non-null value is given the element name Transporte before storage, so an
					// object created under another name is written under this one.
					SetElementName(value, "Transporte");
					m_Transporte = value;
				}
			}
		}


		[ElementInfoSeqClsMnd("Totales", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Complex, typeof(DocumentoDTE.SiiDte.TotalesB), true)]
		public DocumentoDTE.SiiDte.TotalesB Totales
		{
			get
			{
				return this.m_Totales;
			}
			set
			{
				Throw_IfPropertyIsNull(value , "Totales");
				if (value != null) SetElementName(value, "Totales");
				m_Totales = value;
			}
		}


		[ElementInfoSeqClsOpt("OtraMoneda", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Complex, typeof(DocumentoDTE.SiiDte.OtraMonedaA))]
		public DocumentoDTE.SiiDte.OtraMonedaA OtraMoneda
		{
			get
			{
				return this.m_OtraMoneda;
			}
			set
			{
				// Same rule as Transporte: null clears the slot, and any other value is given the
				// name OtraMoneda and stored.
				if (value == null) m_OtraMoneda = null;
				else
				{
					SetElementName(value, "OtraMoneda");
					m_OtraMoneda = value;
				}
			}
		}

		public override string Namespace
		{
			get { return @"http://www.sii.cl/SiiDte"; }
		}

		public override XmlObjectBase GetBase()
		{
			return this;
		}
	}
}
