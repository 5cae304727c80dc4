/*
 * Models a document header with four mandatory child elements: identification, issuer, receiver
 * and totals. Init builds a default object for every slot, so a new header never starts with a
 * null child. Each setter hands the null check to Throw_IfPropertyIsNull and gives the incoming
 * object this slot's element name before storing it. Clone walks the same four slots and clones
 * each child, so the copy shares no child object with the original.
 */
namespace DocumentoDTE.SiiDte
{
	using LiquidTechnologies.Runtime.Net20;

	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Element, XmlObjectBase.XmlElementType.Complex, "Encabezado", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class EncabezadoA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
	{


		protected IdDocA m_IdDoc;
		protected EmisorA m_Emisor;
		protected ReceptorA m_Receptor;
		protected TotalesA m_Totales;

		public EncabezadoA()
		{
			_elementName = "Encabezado";
			Init();
		}

		public EncabezadoA(string elementName)
		{
			_elementName = elementName;
			Init();
		}

		/// <summary>
		/// Both constructors set _elementName and then call Init. Init is also where the fresh
		/// instance made in Clone gets default children, which Clone then overwrites.
		/// </summary>
		protected override void Init()
		{
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;

			m_IdDoc = new IdDocA("IdDoc");
			m_Emisor = new EmisorA("Emisor");
			m_Receptor = new ReceptorA("Receptor");
			m_Totales = new TotalesA("Totales");
		}

		public override System.Object Clone()
		{
			// The copy is built through the name-taking constructor, so it keeps this instance's
			// element name even when that name isn't "Encabezado". The default children that Init
			// creates there are replaced by the lines below.
			EncabezadoA clone = new EncabezadoA(this._elementName);
			// A null child is copied as null rather than replaced by a default object.
			clone.m_IdDoc = (m_IdDoc == null) ? null : (IdDocA)m_IdDoc.Clone();
			clone.m_Emisor = (m_Emisor == null) ? null : (EmisorA)m_Emisor.Clone();
			clone.m_Receptor = (m_Receptor == null) ? null : (ReceptorA)m_Receptor.Clone();
			clone.m_Totales = (m_Totales == null) ? null : (TotalesA)m_Totales.Clone();

			return clone;
		}

		protected override string TargetNamespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}
	
		[ElementInfoSeqClsMnd("IdDoc", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Complex, typeof(DocumentoDTE.SiiDte.IdDocA), true)]
		public DocumentoDTE.SiiDte.IdDocA IdDoc
		{
			get
			{
				return this.m_IdDoc;
			}
			set
			{
				// The null check is left to Throw_IfPropertyIsNull. SetElementName runs only for a
				// non-null value, so an object built under another element name is stored under
				// IdDoc; the other three setters follow the same pattern.
				Throw_IfPropertyIsNull(value , "IdDoc");
				if (value != null) SetElementName(value, "IdDoc");
				m_IdDoc = value;
			}
		}


		[ElementInfoSeqClsMnd("Emisor", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Complex, typeof(DocumentoDTE.SiiDte.EmisorA), true)]
		public DocumentoDTE.SiiDte.EmisorA Emisor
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


		[ElementInfoSeqClsMnd("Receptor", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Complex, typeof(DocumentoDTE.SiiDte.ReceptorA), true)]
		public DocumentoDTE.SiiDte.ReceptorA Receptor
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


		[ElementInfoSeqClsMnd("Totales", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Complex, typeof(DocumentoDTE.SiiDte.TotalesA), true)]
		public DocumentoDTE.SiiDte.TotalesA Totales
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
