/*
 * Models a settlement document: an ID attribute, a mandatory header, collections of detail lines,
 * subtotals, references and commissions, the TED signature stamp and the signing timestamp, all in
 * the SiiDte namespace. Init creates every child up front, so a new document already has a header,
 * empty collections, a TED and a date-time object ready to fill. The collection properties have no
 * setters, so callers add to the collections Init made. The header and TED can be replaced, but
 * their setters reject null and rename the assigned object to the expected element name. Clone
 * clones the header, TED and timestamp and fills the new document's own collections with clones of
 * each element, so the copy holds none of the child objects held here.
 */
using System;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;
using DocumentoDTE.SiiDte;

namespace DocumentoDTE.SiiDte
{
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,
		XmlObjectBase.XmlElementType.Element,
		"Liquidacion", "http://www.sii.cl/SiiDte", true, false,
		Conversions.ConversionType.None, null, false)]
	public class Liquidacion : XmlCommonBase
	{

		/// <summary>
		/// Written as an attribute. The value is whitespace-collapsed before it is checked, and it
		/// starts empty.
		/// </summary>
		protected String m_ID;
		protected EncabezadoA m_Encabezado;
		/// <summary>
		/// Created once in Init and exposed without a setter, so this collection object stays the
		/// same for the life of the document.
		/// </summary>
		protected XmlObjectCollection<DetalleA> m_Detalle;
		protected XmlObjectCollection<SubTotInfoA> m_SubTotInfo;
		protected XmlObjectCollection<ReferenciaA> m_Referencia;
        protected XmlObjectCollection<ComisionesA> m_Comisiones;
		protected TEDA m_TED;
		/// <summary>
		/// Stays the same object for the life of the document, because the TmstFirma setter copies
		/// into it instead of replacing it.
		/// </summary>
		protected XmlDateTime m_TmstFirma;

		public Liquidacion() : base()
		{
			this._elementName = "Liquidacion";
			Init();
		}

		public Liquidacion(String elementName) : base()
		{
			this._elementName = elementName;
			Init();
		}

		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
            // initalize the member variables     
			m_ID = "";
			// The names passed here match the names the setters enforce later, so default children
			// and assigned children are written the same way.
			m_Encabezado = new EncabezadoA("Encabezado");
			m_Detalle = new XmlObjectCollection<DetalleA>("Detalle", "http://www.sii.cl/SiiDte",1,60,false);
			m_SubTotInfo = new XmlObjectCollection<SubTotInfoA>("SubTotInfo", "http://www.sii.cl/SiiDte",0,20,false);
			m_Referencia = new XmlObjectCollection<ReferenciaA>("Referencia", "http://www.sii.cl/SiiDte",0,40,false);
			m_Comisiones = new XmlObjectCollection<ComisionesA>("Comisiones", "http://www.sii.cl/SiiDte", 0, 20, false);
			m_TED = new TEDA("TED");
            m_TmstFirma = new XmlDateTime(XmlDateTime.DateType.DateTime);
		}

		public override Object Clone()
		{
			Liquidacion NewThis = new Liquidacion(this._elementName);

            NewThis.m_ID = this.m_ID;
            // Reset first so that the copy gets null rather than the header its own Init made when
            // the source holds none. TED below follows the same pattern.
            NewThis.m_Encabezado = null;
            if (m_Encabezado != null) NewThis.m_Encabezado = (EncabezadoA)m_Encabezado.Clone();
			// NewThis already holds empty collections from its Init, so each source element is
			// cloned and added rather than the collection being shared.
			foreach(DetalleA element in m_Detalle) NewThis.m_Detalle.Add((DetalleA)element.Clone());
			foreach(SubTotInfoA element in m_SubTotInfo) NewThis.m_SubTotInfo.Add((SubTotInfoA)element.Clone());
			foreach(ReferenciaA element in m_Referencia) NewThis.m_Referencia.Add((ReferenciaA)element.Clone());
			foreach(ComisionesA element in m_Comisiones) NewThis.m_Comisiones.Add((ComisionesA)element.Clone());
            NewThis.m_TED = null;
            if (m_TED != null) NewThis.m_TED = (TEDA)m_TED.Clone();
            // Cloned without a null test, because Init always sets this field and the setter shown
            // only mutates it.
            NewThis.m_TmstFirma = (XmlDateTime)m_TmstFirma.Clone();
			return NewThis;
		}

		protected override String TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}

		/// ID
		[AttributeInfoPrimitive("ID", "", Conversions.ConversionType.String, null,
			WhitespaceUtils.WhitespaceRule.Collapse, null,
			"", "-1", "-1", "", "", "", "", "-1")]
		public String ID
		{
			get { return m_ID; }
			set 
			{ 
				// Collapse trims the ends and reduces inner runs of whitespace to one space, so "
				// A   B " is checked and stored as "A B".
				value = WhitespaceUtils.Collapse(value);
                CheckAttributeRestriction(0, value);
				this.m_ID= value; 
			}
		}

		/// Encabezado
		[ElementInfoSeqClsMnd("Encabezado", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(EncabezadoA), true)]
		public EncabezadoA Encabezado
		{
			get { return m_Encabezado; }
			set 
			{
               	// Rejects null, which keeps the mandatory header present. SetElementName then
               	// makes the object write as Encabezado whatever name it was built with.
               	Throw_IfPropertyIsNull(value, "Encabezado");
                if(value != null)
                    SetElementName(value, "Encabezado");
				this.m_Encabezado= value;
			}
		}

		/// Detalle
		[ElementInfoSeqClsCol("Detalle", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public XmlObjectCollection<DetalleA> Detalle
		{
			// Read-only. Callers add DetalleA items here, and Clone copies them item by item.
			get { return m_Detalle; }
		}

		/// SubTotInfo
		[ElementInfoSeqClsCol("SubTotInfo", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public XmlObjectCollection<SubTotInfoA> SubTotInfo
		{
			get { return m_SubTotInfo; }
		}

		/// Referencia
		[ElementInfoSeqClsCol("Referencia", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public XmlObjectCollection<ReferenciaA> Referencia
		{
			get { return m_Referencia; }
		}

		/// Comisiones
		[ElementInfoSeqClsCol("Comisiones", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public XmlObjectCollection<ComisionesA> Comisiones
		{
			get { return m_Comisiones; }
		}

		/// TED
		[ElementInfoSeqClsMnd("TED", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(TEDA), true)]
		public TEDA TED
		{
			get { return m_TED; }
			set 
			{
               	// Null is refused because TED is mandatory. The assigned object is renamed to TED
               	// before it is stored.
               	Throw_IfPropertyIsNull(value, "TED");
                if(value != null)
                    SetElementName(value, "TED");
				this.m_TED= value;
			}
		}

		/// TmstFirma
        [ElementInfoSeqPrimMnd("TmstFirma", "http://www.sii.cl/SiiDte", null,
			Conversions.ConversionType.type_dateTime, null, WhitespaceUtils.WhitespaceRule.Collapse,
			"", "-1", "-1", "2000-01-01T00:00:00", "2050-12-31T23:59:59", "", "", "-1")]
        public XmlDateTime TmstFirma
		{
			get { return m_TmstFirma; }
			set 
			{ 
                // Index 6 is TmstFirma's place after Encabezado, Detalle, SubTotInfo, Referencia,
                // Comisiones and TED. The attribute lists 2000-01-01T00:00:00 and
                // 2050-12-31T23:59:59 for it.
                CheckElementRestriction(6, value);
			    // Copies the given value into the existing object and passes that object's own
			    // Type, so the field stays a date-time and the caller's object is not stored.
			    m_TmstFirma.SetDateTime((XmlDateTime) value, m_TmstFirma.Type);
            }
		}

		public override String Namespace
		{
			get {return "http://www.sii.cl/SiiDte" ;}
		}

		public override XmlObjectBase GetBase()
		{
			return (XmlObjectBase)this; 
		}
	}
}
