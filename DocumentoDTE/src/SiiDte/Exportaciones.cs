/*
 * Models the body of an export document. It has an ID attribute, a mandatory header, four
 * repeating lists (lines, subtotals, global discounts or surcharges, references), a mandatory TED
 * element and a signing timestamp. Init creates every collection and a fresh timestamp, so the
 * lists are never null, and callers add items through the getters because the lists have no
 * setters. Clone relies on that: the copy's empty collections come from its own Init and are
 * filled with clones of each item in order. The ID is whitespace-collapsed before it is checked,
 * and the timestamp is checked before being written into the instance already held.
 */
namespace DocumentoDTE.SiiDte
{
	using LiquidTechnologies.Runtime.Net20;

	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Element, "Exportaciones", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class Exportaciones : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
	{


		protected string m_ID;
		protected EncabezadoB m_Encabezado;
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DetalleB> m_Detalle;
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubTotInfoB> m_SubTotInfo;
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DscRcgGlobalA> m_DscRcgGlobal;
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<ReferenciaB> m_Referencia;
		protected TEDB m_TED;
		protected XmlDateTime m_TmstFirma;

		public Exportaciones()
		{
			_elementName = "Exportaciones";
			Init();
		}

		public Exportaciones(string elementName)
		{
			_elementName = elementName;
			Init();
		}

		protected override void Init()
		{
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;

			m_ID = "";
			m_Encabezado = new EncabezadoB("Encabezado");
			// Each collection is given its element name, namespace and two counts, the lower and
			// upper sizes for that list: Detalle 1 and 60, SubTotInfo and DscRcgGlobal 0 and 20,
			// Referencia 0 and 40.
			m_Detalle = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DetalleB>("Detalle", "http://www.sii.cl/SiiDte" , 1 , 60 , false);
			m_SubTotInfo = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubTotInfoB>("SubTotInfo", "http://www.sii.cl/SiiDte" , 0 , 20 , false);
			m_DscRcgGlobal = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DscRcgGlobalA>("DscRcgGlobal", "http://www.sii.cl/SiiDte" , 0 , 20 , false);
			m_Referencia = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<ReferenciaB>("Referencia", "http://www.sii.cl/SiiDte" , 0 , 40 , false);
			m_TED = new TEDB("TED");
			// The timestamp object is created once here with the DateTime type and kept for the
			// life of the object; the setter writes into it rather than replacing it.
			m_TmstFirma = new XmlDateTime(XmlDateTime.DateType.DateTime);
		}

		public override System.Object Clone()
		{
			Exportaciones clone = new Exportaciones(this._elementName);
			clone.m_ID = m_ID;
			// The header is cloned like the other complex children; a null header is copied as
			// null.
			clone.m_Encabezado = (m_Encabezado == null) ? null : (EncabezadoB)m_Encabezado.Clone();

			// Items are cloned one by one and appended in their original order, so the copy's
			// lists share no item with the original; each of the four loops follows this pattern.
			foreach (DetalleB item in m_Detalle)
			{
				clone.m_Detalle.Add((DetalleB)item.Clone());
			}

			foreach (SubTotInfoB item in m_SubTotInfo)
			{
				clone.m_SubTotInfo.Add((SubTotInfoB)item.Clone());
			}

			foreach (DscRcgGlobalA item in m_DscRcgGlobal)
			{
				clone.m_DscRcgGlobal.Add((DscRcgGlobalA)item.Clone());
			}

			foreach (ReferenciaB item in m_Referencia)
			{
				clone.m_Referencia.Add((ReferenciaB)item.Clone());
			}

			clone.m_TED = (m_TED == null) ? null : (TEDB)m_TED.Clone();
			// No null check here: m_TmstFirma is assigned only in Init, so it always holds an
			// object.
			clone.m_TmstFirma = (XmlDateTime)m_TmstFirma.Clone();

			return clone;
		}

		protected override string TargetNamespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}
	
		[AttributeInfoPrimitive("ID", "", Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
		public string ID
		{
			get
			{
				return this.m_ID;
			}
			set
			{
				// Collapse runs before the restriction check, so "  A   B " is checked and stored
				// as "A B".
				value = WhitespaceUtils.Collapse(value);
				CheckAttributeRestriction(0, value);
				m_ID = value;
			}
		}


		[ElementInfoSeqClsMnd("Encabezado", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.SiiDte.EncabezadoB), true)]
		public DocumentoDTE.SiiDte.EncabezadoB Encabezado
		{
			get
			{
				return this.m_Encabezado;
			}
			set
			{
				// The mandatory header goes through the same null check and renaming as the
				// mandatory children of the header classes.
				Throw_IfPropertyIsNull(value , "Encabezado");
				if (value != null) SetElementName(value, "Encabezado");
				m_Encabezado = value;
			}
		}


		[ElementInfoSeqClsCol("Detalle", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DetalleB> Detalle
		{
			get
			{
				return this.m_Detalle;
			}
		}

		[ElementInfoSeqClsCol("SubTotInfo", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubTotInfoB> SubTotInfo
		{
			get
			{
				return this.m_SubTotInfo;
			}
		}

		[ElementInfoSeqClsCol("DscRcgGlobal", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DscRcgGlobalA> DscRcgGlobal
		{
			get
			{
				return this.m_DscRcgGlobal;
			}
		}

		[ElementInfoSeqClsCol("Referencia", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<ReferenciaB> Referencia
		{
			get
			{
				return this.m_Referencia;
			}
		}

		[ElementInfoSeqClsMnd("TED", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.SiiDte.TEDB), true)]
		public DocumentoDTE.SiiDte.TEDB TED
		{
			get
			{
				return this.m_TED;
			}
			set
			{
				Throw_IfPropertyIsNull(value , "TED");
				if (value != null) SetElementName(value, "TED");
				m_TED = value;
			}
		}


		[ElementInfoSeqPrimMnd("TmstFirma", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_dateTime, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01T00:00:00", "2050-12-31T23:59:59", "", "", "-1")]
		public XmlDateTime TmstFirma
		{
			get
			{
				return this.m_TmstFirma;
			}
			set
			{
				// The check runs on the incoming value before anything is written, so if it
				// throws, the stored timestamp is unchanged. The attribute gives the range
				// 2000-01-01T00:00:00 to 2050-12-31T23:59:59.
				CheckElementRestriction(6, value);
				// Writes into the instance created by Init, keeping that instance's DateTime type,
				// instead of storing the caller's object.
				m_TmstFirma.SetDateTime(value, m_TmstFirma.Type);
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
