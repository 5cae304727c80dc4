/*
 * Holds a document header as an XML-bound object whose parts are other generated types. IdDoc,
 * Emisor, Receptor and Totales are mandatory and are created in Init; Transporte and OtraMoneda
 * are optional and count as absent while null. RUTMandante and RUTSolicita are optional strings
 * guarded by validity flags. Child setters rename the assigned object to its fixed element name
 * and store it, and Clone deep-copies every child through that child's own Clone.
 */
#pragma warning disable 0108
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;

namespace DocumentoDTE.SiiDte {
	[LiquidTechnologies.Runtime.Net20.XmlObjectInfo(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.None, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, "Encabezado", "http://www.sii.cl/SiiDte", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null, false)]
	public class Encabezado : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {
		/// <summary>
		/// Optional child elements mark absence with null, while optional string elements use the
		/// m_IsValid flags.
		/// </summary>
		protected IdDoc		m_IdDoc;
		protected Emisor		m_Emisor;
		protected bool	m_IsValidRUTMandante;
		protected string	m_RUTMandante;
		protected Receptor		m_Receptor;
		protected bool	m_IsValidRUTSolicita;
		protected string	m_RUTSolicita;
		protected Transporte		m_Transporte;
		protected Totales		m_Totales;
		protected OtraMoneda		m_OtraMoneda;


		public Encabezado() { _elementName = "Encabezado"; Init(); }
		public Encabezado(string elementName) { _elementName = elementName; Init(); }

		/// <summary>
		/// Mandatory children start as fresh, empty objects already named for their element, so a
		/// new header always has them present; the optional children start null.
		/// </summary>
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
			m_IdDoc	= new IdDoc("IdDoc");
			m_Emisor	= new Emisor("Emisor");
			m_RUTMandante	= "";
			m_IsValidRUTMandante = false;
			m_Receptor	= new Receptor("Receptor");
			m_RUTSolicita	= "";
			m_IsValidRUTSolicita = false;
			m_Transporte	= null;
			m_Totales	= new Totales("Totales");
			m_OtraMoneda	= null;
		}


		/// <summary>
		/// Each child field is first set to null and then replaced by the child's own Clone only
		/// when present, so the copy shares no child objects and null optional children stay null.
		/// The two RUT strings and their flags are copied directly, without re-running the checks.
		/// </summary>
		public override object Clone()
		{
			Encabezado newObj = new Encabezado(this._elementName);
				newObj.m_IdDoc = null; if (m_IdDoc != null) newObj.m_IdDoc = (IdDoc)this.m_IdDoc.Clone();
				newObj.m_Emisor = null; if (m_Emisor != null) newObj.m_Emisor = (Emisor)this.m_Emisor.Clone();
				newObj.m_RUTMandante = m_RUTMandante;
				newObj.m_IsValidRUTMandante = m_IsValidRUTMandante;
				newObj.m_Receptor = null; if (m_Receptor != null) newObj.m_Receptor = (Receptor)this.m_Receptor.Clone();
				newObj.m_RUTSolicita = m_RUTSolicita;
				newObj.m_IsValidRUTSolicita = m_IsValidRUTSolicita;
				newObj.m_Transporte = null; if(m_Transporte != null)newObj.m_Transporte = (Transporte)this.m_Transporte.Clone();
				newObj.m_Totales = null; if (m_Totales != null) newObj.m_Totales = (Totales)this.m_Totales.Clone();
				newObj.m_OtraMoneda = null; if(m_OtraMoneda != null)newObj.m_OtraMoneda = (OtraMoneda)this.m_OtraMoneda.Clone();
				return newObj;
		}



		protected override string TargetNamespace { get { return  "http://www.sii.cl/SiiDte"; } }


		/// <summary>
		/// Mandatory child setter: Throw_IfPropertyIsNull guards against null, then SetElementName
		/// renames the passed object to IdDoc, and that same instance is stored rather than a copy.
		/// Later changes through the caller's reference therefore appear in this header, and one
		/// instance given to two headers is shared between them.
		/// </summary>
		[ElementInfoSeqClsMnd("IdDoc", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.SiiDte.IdDoc),true)]
		public IdDoc IdDoc { get { return m_IdDoc;} set { Throw_IfPropertyIsNull(value, "IdDoc"); if(value != null) SetElementName((XmlObjectBase)value, "IdDoc"); m_IdDoc = value; } }


		[ElementInfoSeqClsMnd("Emisor", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.SiiDte.Emisor),true)]
		public Emisor Emisor { get { return m_Emisor;} set { Throw_IfPropertyIsNull(value, "Emisor"); if(value != null) SetElementName((XmlObjectBase)value, "Emisor"); m_Emisor = value; } }


		/// <summary>
		/// Follows the check, whitespace and flag order of the other optional strings. Index 2 is
		/// its place after IdDoc 0 and Emisor 1, and the pattern asks for digits, a hyphen and one
		/// digit or K; reading the value while it is unset throws.
		/// </summary>
		[ElementInfoSeqPrimOpt("RUTMandante", "http://www.sii.cl/SiiDte", "IsValidRUTMandante", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
		public string RUTMandante {	get { if (!m_IsValidRUTMandante) throw new LtInvalidStateException("The Property RUTMandante is not valid. Set RUTMandanteValid = true"); return m_RUTMandante;}
			set { CheckElementRestriction(2, value);
			value = WhitespaceUtils.Preserve(value);
			m_IsValidRUTMandante = true;
			m_RUTMandante = (string)value; } }
		/// <summary>
		/// A toggle writes "" straight to the field before storing the new flag, so the
		/// value is cleared whichever way the flag moves.
		/// </summary>
		public bool IsValidRUTMandante {	get { return m_IsValidRUTMandante; }
			set { if (value != m_IsValidRUTMandante) { m_RUTMandante = ""; m_IsValidRUTMandante = value; } } }


		[ElementInfoSeqClsMnd("Receptor", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.SiiDte.Receptor),true)]
		public Receptor Receptor { get { return m_Receptor;} set { Throw_IfPropertyIsNull(value, "Receptor"); if(value != null) SetElementName((XmlObjectBase)value, "Receptor"); m_Receptor = value; } }


		[ElementInfoSeqPrimOpt("RUTSolicita", "http://www.sii.cl/SiiDte", "IsValidRUTSolicita", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
		public string RUTSolicita {	get { if (!m_IsValidRUTSolicita) throw new LtInvalidStateException("The Property RUTSolicita is not valid. Set RUTSolicitaValid = true"); return m_RUTSolicita;}
			// Index 4 comes from its place after Receptor at 3.
			set { CheckElementRestriction(4, value);
			value = WhitespaceUtils.Preserve(value);
			m_IsValidRUTSolicita = true;
			m_RUTSolicita = (string)value; } }
		public bool IsValidRUTSolicita {	get { return m_IsValidRUTSolicita; }
			set { if (value != m_IsValidRUTSolicita) { m_RUTSolicita = ""; m_IsValidRUTSolicita = value; } } }


		/// <summary>
		/// Optional child setter: null removes the element; any other object is renamed to
		/// Transporte and stored as given.
		/// </summary>
		[ElementInfoSeqClsOpt("Transporte", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.SiiDte.Transporte))]
		public Transporte Transporte { get { return m_Transporte;} set { if(value == null) m_Transporte = null; else { SetElementName((XmlObjectBase)value, "Transporte"); m_Transporte = value;} } }


		[ElementInfoSeqClsMnd("Totales", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.SiiDte.Totales),true)]
		public Totales Totales { get { return m_Totales;} set { Throw_IfPropertyIsNull(value, "Totales"); if(value != null) SetElementName((XmlObjectBase)value, "Totales"); m_Totales = value; } }


		[ElementInfoSeqClsOpt("OtraMoneda", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.SiiDte.OtraMoneda))]
		public OtraMoneda OtraMoneda { get { return m_OtraMoneda;} set { if(value == null) m_OtraMoneda = null; else { SetElementName((XmlObjectBase)value, "OtraMoneda"); m_OtraMoneda = value;} } }


									/// <summary>
									/// Both namespace properties return the same URI, and GetBase
									/// returns the header itself.
									/// </summary>
									public override string Namespace { get { return "http://www.sii.cl/SiiDte"; } }
									public override XmlObjectBase GetBase() { return this; }
									}






}
