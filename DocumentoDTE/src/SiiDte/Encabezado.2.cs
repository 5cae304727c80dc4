/*
 * Maps a document header element in the SiiDte namespace to an object with four mandatory child
 * objects (IdDoc, Emisor, Receptor, Totales), two optional children (Transporte, OtraMoneda) and
 * two optional RUT strings. Both constructors set the element name and then call Init, which
 * creates the mandatory children, leaves the optional ones null and marks both strings absent. The
 * child setters rename the assigned object to its fixed element name and then store it. Each
 * optional string pairs a value with an IsValid flag: setting the value raises the flag, reading
 * it while the flag is down throws, and toggling the flag blanks the value. Clone builds a new
 * header and replaces each child with that child's own Clone.
 */
using System;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;
using DocumentoDTE;
using DocumentoDTE.SiiDte;

#pragma warning disable 1591


namespace DocumentoDTE.SiiDte
{
	[XmlObjectInfo(XmlElementGroupType.CmplxRootElement, XmlElementType.IsComplex, "Encabezado", "http://www.sii.cl/SiiDte", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.NA, null, false)]
	public class Encabezado : XmlCommonBase
	{
		#region Constructors

		public Encabezado()
		{
			_elementName = "Encabezado";
			// The two constructors differ only in the element name; Init then gives every field
			// its starting state.
			Init();
		}

		public Encabezado(string elementName)
		{
			_elementName = elementName;
			Init();
		}

		protected override void Init()
		{
            Registration.iRegistrationIndicator = 0;

            // Mandatory children are created here already named, so a new header starts with all
            // four present.
            m_IdDoc = new IdDoc("IdDoc");

			m_Emisor = new Emisor("Emisor");

			m_RUTMandante = "";

			m_IsValidRUTMandante = false;

			m_Receptor = new Receptor("Receptor");

			m_RUTSolicita = "";

			m_IsValidRUTSolicita = false;

			// Optional children start null, and null is how this class represents the element
			// being absent.
			m_Transporte = null;

			m_Totales = new Totales("Totales");

			m_OtraMoneda = null;
		}
		#endregion

		#region Clone

		//Performs a deep copy of this object and all it's children
		public override System.Object Clone()
		{
			// The constructor runs Init, so the copy first holds fresh children that the lines
			// below replace or null out.
			Encabezado clone = new Encabezado(_elementName);
			// Nulling before the check means a child that is null in the source stays null in the
			// copy, rather than keeping the fresh object Init made.
			clone.m_IdDoc = null;
			if (m_IdDoc != null)
			{
				clone.m_IdDoc = (IdDoc) ((XmlObjectBase)m_IdDoc).Clone();
			}
			clone.m_Emisor = null;
			if (m_Emisor != null)
			{
				clone.m_Emisor = (Emisor) ((XmlObjectBase)m_Emisor).Clone();
			}
			// The string reference is shared and the flag is copied as it stands, so no
			// restriction check runs here.
			clone.m_RUTMandante = this.m_RUTMandante;
			clone.m_IsValidRUTMandante = this.m_IsValidRUTMandante;
			clone.m_Receptor = null;
			if (m_Receptor != null)
			{
				clone.m_Receptor = (Receptor) ((XmlObjectBase)m_Receptor).Clone();
			}
			clone.m_RUTSolicita = this.m_RUTSolicita;
			clone.m_IsValidRUTSolicita = this.m_IsValidRUTSolicita;
			clone.m_Transporte = null;
			if (m_Transporte != null)
			{
				clone.m_Transporte = (Transporte) ((XmlObjectBase)m_Transporte).Clone();
			}
			clone.m_Totales = null;
			if (m_Totales != null)
			{
				clone.m_Totales = (Totales) ((XmlObjectBase)m_Totales).Clone();
			}
			clone.m_OtraMoneda = null;
			if (m_OtraMoneda != null)
			{
				clone.m_OtraMoneda = (OtraMoneda) ((XmlObjectBase)m_OtraMoneda).Clone();
			}
			return clone;
		}
		#endregion

		#region TargetNamespace

		protected override string TargetNamespace { get { return "http://www.sii.cl/SiiDte";}}
		#endregion

		#region Member variables

		protected IdDoc m_IdDoc;
		protected Emisor m_Emisor;
		protected bool m_IsValidRUTMandante;
		protected string m_RUTMandante;
		protected Receptor m_Receptor;
		protected bool m_IsValidRUTSolicita;
		protected string m_RUTSolicita;
		protected Transporte m_Transporte;
		protected Totales m_Totales;
		protected OtraMoneda m_OtraMoneda;
		#endregion

		#region Properties

		[ElementInfoSeqClsMnd("IdDoc", "http://www.sii.cl/SiiDte", XmlElementType.IsComplex, typeof(IdDoc), true)]
		public IdDoc IdDoc
		{
			get {return m_IdDoc; }
			set 
			{
				// The instance passed in is renamed and stored itself, not copied, so later
				// changes through the caller's reference show up in this header.
				Throw_IfPropertyIsNull(value, "IdDoc");
				if (value != null)
				{
					SetElementName(value, "IdDoc");
				}
				m_IdDoc = value;
			}
		}

		[ElementInfoSeqClsMnd("Emisor", "http://www.sii.cl/SiiDte", XmlElementType.IsComplex, typeof(Emisor), true)]
		public Emisor Emisor
		{
			get {return m_Emisor; }
			set 
			{
				Throw_IfPropertyIsNull(value, "Emisor");
				if (value != null)
				{
					SetElementName(value, "Emisor");
				}
				m_Emisor = value;
			}
		}

		[ElementInfoSeqPrimOpt("RUTMandante", "http://www.sii.cl/SiiDte", "IsValidRUTMandante", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
		public string RUTMandante
		{
			get
			{
				// Reading while the flag is down throws instead of returning the empty string left
				// by Init or by a flag toggle.
				if (!m_IsValidRUTMandante)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property RUTMandante is not valid. Set RUTMandanteValid = true");
				}
				return m_RUTMandante;
			}
			set
			{
				// The check sees the raw argument before Preserve runs; if it throws, neither the
				// flag nor the stored value changes. Index 2 matches this property's position,
				// counting IdDoc as 0 and Emisor as 1.
				CheckElementRestriction(2, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidRUTMandante = true;
				m_RUTMandante = value;
			}
		}

		public bool IsValidRUTMandante
		{
			get { return m_IsValidRUTMandante; }
			set
			{
				// Only a real change acts, and it blanks the value in both directions, so turning
				// the flag on yields an empty string that reads back as present.
				if (value != m_IsValidRUTMandante)
				{
					m_RUTMandante = "";
					m_IsValidRUTMandante = value;
				}
			}
		}

		[ElementInfoSeqClsMnd("Receptor", "http://www.sii.cl/SiiDte", XmlElementType.IsComplex, typeof(Receptor), true)]
		public Receptor Receptor
		{
			get {return m_Receptor; }
			set 
			{
				Throw_IfPropertyIsNull(value, "Receptor");
				if (value != null)
				{
					SetElementName(value, "Receptor");
				}
				m_Receptor = value;
			}
		}

		[ElementInfoSeqPrimOpt("RUTSolicita", "http://www.sii.cl/SiiDte", "IsValidRUTSolicita", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
		public string RUTSolicita
		{
			get
			{
				if (!m_IsValidRUTSolicita)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property RUTSolicita is not valid. Set RUTSolicitaValid = true");
				}
				return m_RUTSolicita;
			}
			set
			{
				// This follows the same order as RUTMandante, with index 4 coming after Receptor
				// at 3.
				CheckElementRestriction(4, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidRUTSolicita = true;
				m_RUTSolicita = value;
			}
		}

		public bool IsValidRUTSolicita
		{
			get { return m_IsValidRUTSolicita; }
			set
			{
				if (value != m_IsValidRUTSolicita)
				{
					m_RUTSolicita = "";
					m_IsValidRUTSolicita = value;
				}
			}
		}

		[ElementInfoSeqClsOpt("Transporte", "http://www.sii.cl/SiiDte", XmlElementType.IsComplex, typeof(Transporte))]
		public Transporte Transporte
		{
			get {return m_Transporte; }
			set 
			{
				// Null removes the optional element; any other instance is renamed to Transporte
				// and stored as given.
				if (value == null)
				{
					m_Transporte = null;
				}
				else
				{
					SetElementName(value, "Transporte");
				}
				m_Transporte = value;
			}
		}

		[ElementInfoSeqClsMnd("Totales", "http://www.sii.cl/SiiDte", XmlElementType.IsComplex, typeof(Totales), true)]
		public Totales Totales
		{
			get {return m_Totales; }
			set 
			{
				Throw_IfPropertyIsNull(value, "Totales");
				if (value != null)
				{
					SetElementName(value, "Totales");
				}
				m_Totales = value;
			}
		}

		[ElementInfoSeqClsOpt("OtraMoneda", "http://www.sii.cl/SiiDte", XmlElementType.IsComplex, typeof(OtraMoneda))]
		public OtraMoneda OtraMoneda
		{
			get {return m_OtraMoneda; }
			set 
			{
				// This follows the same null-removes rule as Transporte, with the element name
				// OtraMoneda.
				if (value == null)
				{
					m_OtraMoneda = null;
				}
				else
				{
					SetElementName(value, "OtraMoneda");
				}
				m_OtraMoneda = value;
			}
		}
		#endregion

		#region GetBase

		/// <summary>
		/// Namespace of the component (defined in w3c schema)
		/// </summary>
		public override string Namespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}

		/// <summary>
		/// Get the base class.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return (XmlObjectBase) this;
		}
		#endregion
	}
} // End Namespace DocumentoDTE.SiiDte

#pragma warning restore 1591
