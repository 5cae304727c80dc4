/*
 * Four XML data-binding classes built on the LiquidTechnologies runtime: DigestMethod in the
 * xmldsig namespace, and DocPersonalizado, DocPersonalizadoA and Documento in the SiiDte
 * namespace. Each constructor sets the protected _elementName and then calls Init, which zeroes
 * the shared static Registration.iRegistrationIndicator and gives every field its starting value.
 * The attributes on classes and properties give the runtime the XML names, namespaces, conversion
 * types and whitespace rules it uses to serialize the object. Clone builds a fresh instance under
 * the same element name and deep-copies every child object and collection item into it.
 */
using System;
using System.Xml.Serialization;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE;



namespace DocumentoDTE.ds
{
	/// <summary>
	/// Maps the DigestMethod element. Its only attribute, Algorithm, is fixed at the sha1 URI that
	/// Init assigns.
	/// </summary>
	[XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Element, "DigestMethod", "http://www.w3.org/2000/09/xmldsig#", true, false, Conversions.ConversionType.None, null, false)]
	public  class DigestMethod : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase 
	{
		// ----------
		#region PrivateMembers



		
		protected string m_Algorithm;



		
		#endregion

		#region Constructors
		/// <summary>
		/// Default tag name is DigestMethod. The overload below lets a parent place the same type
		/// under another tag.
		/// </summary>
		public  DigestMethod()
		{
			_elementName = "DigestMethod";
			Init();
		}

		public  DigestMethod(string elementName)
		{
			_elementName = elementName;
			Init();
		}
		#endregion

		// ----------
		#region Framework

		protected override void Init()
		{
			// Every class in this document writes zero to this shared static field on each
			// construction, so any instance created anywhere resets it.
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			// This default is also the only value the Algorithm setter accepts.
			m_Algorithm = Conversions.stringFromString("http://www.w3.org/2000/09/xmldsig#sha1", WhitespaceUtils.WhitespaceRule.Collapse);
		}

		public override object Clone()
		{
			// The copy is built with the current element name so it serializes under the same tag.
			// Its own Init runs first, and then the fields are overwritten.
			DigestMethod duplicate = new DigestMethod(this._elementName);
			
			// Copying the string reference is enough, because .NET strings are immutable.
			duplicate.m_Algorithm = this.m_Algorithm;
			return duplicate;
		}

		/// <summary>
		/// TargetNamespace and Namespace both return the same constant, so the element and its
		/// attribute share one namespace.
		/// </summary>
		protected override string TargetNamespace { get { return _namespace; } }

		private const string _namespace = @"http://www.w3.org/2000/09/xmldsig#";

		#endregion

		// ----------
		#region Properties

		#region Attributes



		
		[AttributeInfoPrimitiveAttribute("Algorithm", "", Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
		public string Algorithm
		{
			get 
			{
				return m_Algorithm;
			}
			// The setter never changes the field. Assigning the current value is a no-op, and any
			// different value throws LtInvalidStateException. For example, assigning the sha1 URI
			// does nothing, while assigning "x" throws with a message naming the fixed value.
			set 
			{
				// If this member has a fixed value, check that is not allowed to change it
				if (m_Algorithm != value)
				{
				   throw new LtInvalidStateException("The Property Algorithm is marked as read only and may only have the value '" + m_Algorithm.ToString() + "'");
				}
			}
		}



		#endregion

		#region Elements



		#endregion
		#region InheritableProperties

		/// <summary>
		/// Overrides the base namespace with the xmldsig constant.
		/// </summary>
		public override string Namespace
		{
			get { return _namespace; }
		}

		#endregion

		#endregion


		// ----------
		#region Methods

		public override XmlObjectBase GetBase()
		{
				 // The object is its own base, so the runtime works on this instance directly.
				 return this;
		}

		#endregion







	}


} //namespace



namespace DocumentoDTE.SiiDte
{

	/// <summary>
	/// Maps DocPersonalizado: a dteID attribute, three field collections, an optional Impresion
	/// child and a collection of ImpresionDetalle children.
	/// </summary>
	[XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Element, "DocPersonalizado", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public  class DocPersonalizado : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase 
	{
		// ----------
		#region PrivateMembers



		
		protected string m_DteID;



		
		/// <summary>
		/// Each collection is created once in Init. The matching properties are get-only, so
		/// callers change the contents through the returned collection and never swap it out.
		/// </summary>
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CampoString> m_CampoString;



		
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CampoNumero> m_CampoNumero;



		
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CampoFecha> m_CampoFecha;



		
		/// <summary>
		/// Null means the optional Impresion element is absent.
		/// </summary>
		protected Impresion m_Impresion;



		
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<ImpresionDetalle> m_ImpresionDetalle;



		
		#endregion

		#region Constructors
		/// <summary>
		/// Default tag name is DocPersonalizado.
		/// </summary>
		public  DocPersonalizado()
		{
			_elementName = "DocPersonalizado";
			Init();
		}

		public  DocPersonalizado(string elementName)
		{
			_elementName = elementName;
			Init();
		}
		#endregion

		// ----------
		#region Framework

		protected override void Init()
		{
			// Resets the shared registration field, as every Init here does.
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			// DteID starts as an empty string, not null.
			m_DteID = "";
			// The collections are built with lower bound 0 and -1 as the upper bound. Their
			// lowercase tag names match the ElementInfo attributes on the properties.
			m_CampoString = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CampoString>("campoString", _namespace, 0, -1, false);
			m_CampoNumero = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CampoNumero>("campoNumero", _namespace, 0, -1, false);
			m_CampoFecha = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CampoFecha>("campoFecha", _namespace, 0, -1, false);
			m_Impresion = null;
			m_ImpresionDetalle = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<ImpresionDetalle>("ImpresionDetalle", _namespace, 0, -1, false);
		}

		public override object Clone()
		{
			// A deep copy: each collection item is cloned and added in enumeration order, so the
			// copy shares no child objects with the original.
			DocPersonalizado duplicate = new DocPersonalizado(this._elementName);
			
			duplicate.m_DteID = this.m_DteID;
			foreach ( CampoString x in this.m_CampoString)
			{
				duplicate.m_CampoString.Add((CampoString)x.Clone());
			}
			foreach ( CampoNumero x in this.m_CampoNumero)
			{
				duplicate.m_CampoNumero.Add((CampoNumero)x.Clone());
			}
			foreach ( CampoFecha x in this.m_CampoFecha)
			{
				duplicate.m_CampoFecha.Add((CampoFecha)x.Clone());
			}
			// An absent Impresion stays absent in the copy. A present one is cloned.
			duplicate.m_Impresion = (this.m_Impresion==null)? null : (Impresion)this.m_Impresion.Clone();
			foreach ( ImpresionDetalle x in this.m_ImpresionDetalle)
			{
				duplicate.m_ImpresionDetalle.Add((ImpresionDetalle)x.Clone());
			}
			return duplicate;
		}

		protected override string TargetNamespace { get { return _namespace; } }

		private const string _namespace = @"http://www.sii.cl/SiiDte";

		#endregion

		// ----------
		#region Properties

		#region Attributes



		
		[AttributeInfoPrimitiveAttribute("dteID", "", Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
		public string DteID
		{
			get 
			{
				return m_DteID;
			}
			set 
			{
				// The value is collapsed under the XML Schema whitespace rule before the check and
				// before storing. For example, "  F  1 " is stored as "F 1".
				value = WhitespaceUtils.Collapse(value);
				base.CheckAttributeRestriction(0, value);
				m_DteID = value;
			}
		}



		#endregion

		#region Elements



		/// <summary>
		/// Get-only. The collection instance from Init persists for the object's lifetime.
		/// </summary>
		[ElementInfoSeqClsColAttribute("campoString", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CampoString> CampoString
		{
			get 
			{
				return m_CampoString;
			}
		}



		[ElementInfoSeqClsColAttribute("campoNumero", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CampoNumero> CampoNumero
		{
			get 
			{
				return m_CampoNumero;
			}
		}



		[ElementInfoSeqClsColAttribute("campoFecha", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CampoFecha> CampoFecha
		{
			get 
			{
				return m_CampoFecha;
			}
		}



		/// <summary>
		/// The Opt attribute marks Impresion as optional, which matches the null default in Init.
		/// </summary>
		[ElementInfoSeqClsOptAttribute("Impresion", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(Impresion))]
		public Impresion Impresion
		{
			get 
			{
				return m_Impresion;
			}
			// Null clears the child. Otherwise SetElementName renames it to Impresion before
			// storing, so an object built under another tag still serializes with this one.
			set 
			{
				if (value == null)
				{
					m_Impresion = null;
				}
				else
				{
					SetElementName(value, "Impresion");
					m_Impresion = value;
				}
			}
		}



		[ElementInfoSeqClsColAttribute("ImpresionDetalle", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<ImpresionDetalle> ImpresionDetalle
		{
			get 
			{
				return m_ImpresionDetalle;
			}
		}



		#endregion
		#region InheritableProperties

		/// <summary>
		/// Overrides the base namespace with the SiiDte constant.
		/// </summary>
		public override string Namespace
		{
			get { return _namespace; }
		}

		#endregion

		#endregion


		// ----------
		#region Methods

		public override XmlObjectBase GetBase()
		{
				 // Returns this instance as its own base.
				 return this;
		}

		#endregion







	}


} //namespace



namespace DocumentoDTE.SiiDte
{

	/// <summary>
	/// Uses the same XML element name and namespace as DocPersonalizado, with an identical
	/// structure. The only difference is that it holds the A-suffixed child types.
	/// </summary>
	[XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Element, "DocPersonalizado", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public  class DocPersonalizadoA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase 
	{
		// ----------
		#region PrivateMembers



		
		protected string m_DteID;



		
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CampoStringA> m_CampoString;



		
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CampoNumeroA> m_CampoNumero;



		
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CampoFechaA> m_CampoFecha;



		
		protected ImpresionA m_Impresion;



		
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<ImpresionDetalleA> m_ImpresionDetalle;



		
		#endregion

		#region Constructors
		public  DocPersonalizadoA()
		{
			// The default tag is DocPersonalizado, not the class name, matching the class
			// attribute.
			_elementName = "DocPersonalizado";
			Init();
		}

		public  DocPersonalizadoA(string elementName)
		{
			_elementName = elementName;
			Init();
		}
		#endregion

		// ----------
		#region Framework

		protected override void Init()
		{
			// The same reset and defaults as DocPersonalizado.Init, but the collections are typed
			// to the A-suffixed classes.
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			m_DteID = "";
			m_CampoString = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CampoStringA>("campoString", _namespace, 0, -1, false);
			m_CampoNumero = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CampoNumeroA>("campoNumero", _namespace, 0, -1, false);
			m_CampoFecha = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CampoFechaA>("campoFecha", _namespace, 0, -1, false);
			m_Impresion = null;
			m_ImpresionDetalle = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<ImpresionDetalleA>("ImpresionDetalle", _namespace, 0, -1, false);
		}

		public override object Clone()
		{
			// Deep-copies the A-suffixed children in the same way as DocPersonalizado.Clone.
			DocPersonalizadoA duplicate = new DocPersonalizadoA(this._elementName);
			
			duplicate.m_DteID = this.m_DteID;
			foreach ( CampoStringA x in this.m_CampoString)
			{
				duplicate.m_CampoString.Add((CampoStringA)x.Clone());
			}
			foreach ( CampoNumeroA x in this.m_CampoNumero)
			{
				duplicate.m_CampoNumero.Add((CampoNumeroA)x.Clone());
			}
			foreach ( CampoFechaA x in this.m_CampoFecha)
			{
				duplicate.m_CampoFecha.Add((CampoFechaA)x.Clone());
			}
			// A null ImpresionA is kept as null in the copy.
			duplicate.m_Impresion = (this.m_Impresion==null)? null : (ImpresionA)this.m_Impresion.Clone();
			foreach ( ImpresionDetalleA x in this.m_ImpresionDetalle)
			{
				duplicate.m_ImpresionDetalle.Add((ImpresionDetalleA)x.Clone());
			}
			return duplicate;
		}

		protected override string TargetNamespace { get { return _namespace; } }

		private const string _namespace = @"http://www.sii.cl/SiiDte";

		#endregion

		// ----------
		#region Properties

		#region Attributes



		
		[AttributeInfoPrimitiveAttribute("dteID", "", Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
		public string DteID
		{
			get 
			{
				return m_DteID;
			}
			set 
			{
				// Collapses whitespace, checks restriction index 0, then stores the collapsed
				// value.
				value = WhitespaceUtils.Collapse(value);
				base.CheckAttributeRestriction(0, value);
				m_DteID = value;
			}
		}



		#endregion

		#region Elements



		/// <summary>
		/// Get-only access to the collection created in Init.
		/// </summary>
		[ElementInfoSeqClsColAttribute("campoString", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CampoStringA> CampoString
		{
			get 
			{
				return m_CampoString;
			}
		}



		[ElementInfoSeqClsColAttribute("campoNumero", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CampoNumeroA> CampoNumero
		{
			get 
			{
				return m_CampoNumero;
			}
		}



		[ElementInfoSeqClsColAttribute("campoFecha", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CampoFechaA> CampoFecha
		{
			get 
			{
				return m_CampoFecha;
			}
		}



		[ElementInfoSeqClsOptAttribute("Impresion", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(ImpresionA))]
		public ImpresionA Impresion
		{
			get 
			{
				return m_Impresion;
			}
			// Null clears the child. A non-null value is renamed to Impresion before it is stored.
			set 
			{
				if (value == null)
				{
					m_Impresion = null;
				}
				else
				{
					SetElementName(value, "Impresion");
					m_Impresion = value;
				}
			}
		}



		[ElementInfoSeqClsColAttribute("ImpresionDetalle", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<ImpresionDetalleA> ImpresionDetalle
		{
			get 
			{
				return m_ImpresionDetalle;
			}
		}



		#endregion
		#region InheritableProperties

		/// <summary>
		/// Overrides the base namespace with the SiiDte constant.
		/// </summary>
		public override string Namespace
		{
			get { return _namespace; }
		}

		#endregion

		#endregion


		// ----------
		#region Methods

		public override XmlObjectBase GetBase()
		{
				 // Returns this instance as its own base.
				 return this;
		}

		#endregion







	}


} //namespace



namespace DocumentoDTE.SiiDte
{

	/// <summary>
	/// Maps Documento: an ID attribute, mandatory Encabezado and TED children, several bounded
	/// collections and a mandatory TmstFirma timestamp.
	/// </summary>
	[XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Element, "Documento", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public  class Documento : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase 
	{
		// ----------
		#region PrivateMembers



		
		protected string m_ID;



		
		/// <summary>
		/// Created in Init, and the setter rejects null.
		/// </summary>
		protected Encabezado m_Encabezado;



		
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<Detalle> m_Detalle;



		
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubTotInfo> m_SubTotInfo;



		
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DscRcgGlobal> m_DscRcgGlobal;



		
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<Referencia> m_Referencia;



		
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<Comisiones> m_Comisiones;



		
		protected TED m_TED;



		
		/// <summary>
		/// Created once in Init. The setter updates this instance instead of replacing it.
		/// </summary>
		protected XmlDateTime m_TmstFirma;



		
		#endregion

		#region Constructors
		/// <summary>
		/// Default tag name is Documento.
		/// </summary>
		public  Documento()
		{
			_elementName = "Documento";
			Init();
		}

		public  Documento(string elementName)
		{
			_elementName = elementName;
			Init();
		}
		#endregion

		// ----------
		#region Framework

		protected override void Init()
		{
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			// ID starts as an empty string.
			m_ID = "";
			// The mandatory children are created up front under their own tag names, so a new
			// Documento already has both Encabezado and TED.
			m_Encabezado = new Encabezado("Encabezado");
			// Detalle is built with bounds 1 and 60. SubTotInfo, DscRcgGlobal and Comisiones use 0
			// and 20, and Referencia uses 0 and 40.
			m_Detalle = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<Detalle>("Detalle", _namespace, 1, 60, false);
			m_SubTotInfo = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubTotInfo>("SubTotInfo", _namespace, 0, 20, false);
			m_DscRcgGlobal = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DscRcgGlobal>("DscRcgGlobal", _namespace, 0, 20, false);
			m_Referencia = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<Referencia>("Referencia", _namespace, 0, 40, false);
			m_Comisiones = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<Comisiones>("Comisiones", _namespace, 0, 20, false);
			m_TED = new TED("TED");
			// The timestamp starts as an XmlDateTime of DateType.DateTime. The setter reuses this
			// Type.
			m_TmstFirma = new XmlDateTime(XmlDateTime.DateType.DateTime);
		}

		public override object Clone()
		{
			// Deep-copies the header, every collection item, the TED and the timestamp, in the
			// field order.
			Documento duplicate = new Documento(this._elementName);
			
			duplicate.m_ID = this.m_ID;
			// The null check handles a missing header, even though the setter itself refuses null.
			duplicate.m_Encabezado = (this.m_Encabezado==null)? null : (Encabezado)this.m_Encabezado.Clone();
			foreach ( Detalle x in this.m_Detalle)
			{
				duplicate.m_Detalle.Add((Detalle)x.Clone());
			}
			foreach ( SubTotInfo x in this.m_SubTotInfo)
			{
				duplicate.m_SubTotInfo.Add((SubTotInfo)x.Clone());
			}
			foreach ( DscRcgGlobal x in this.m_DscRcgGlobal)
			{
				duplicate.m_DscRcgGlobal.Add((DscRcgGlobal)x.Clone());
			}
			foreach ( Referencia x in this.m_Referencia)
			{
				duplicate.m_Referencia.Add((Referencia)x.Clone());
			}
			foreach ( Comisiones x in this.m_Comisiones)
			{
				duplicate.m_Comisiones.Add((Comisiones)x.Clone());
			}
			duplicate.m_TED = (this.m_TED==null)? null : (TED)this.m_TED.Clone();
			// No null check here. This relies on Init creating m_TmstFirma and on the setter never
			// replacing it.
			duplicate.m_TmstFirma = (XmlDateTime)this.m_TmstFirma.Clone();
			return duplicate;
		}

		protected override string TargetNamespace { get { return _namespace; } }

		private const string _namespace = @"http://www.sii.cl/SiiDte";

		#endregion

		// ----------
		#region Properties

		#region Attributes



		
		[AttributeInfoPrimitiveAttribute("ID", "", Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
		public string ID
		{
			get 
			{
				return m_ID;
			}
			set 
			{
				// Collapses whitespace, checks restriction index 0, then stores the result as the
				// ID.
				value = WhitespaceUtils.Collapse(value);
				base.CheckAttributeRestriction(0, value);
				m_ID = value;
			}
		}



		#endregion

		#region Elements



		/// <summary>
		/// The Mnd attribute marks Encabezado as mandatory, which matches the null rejection in the
		/// setter.
		/// </summary>
		[ElementInfoSeqClsMndAttribute("Encabezado", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(Encabezado), true)]
		public Encabezado Encabezado
		{
			get 
			{
				return m_Encabezado;
			}
			// Throw_IfPropertyIsNull runs first. The null test that follows only guards
			// SetElementName, which renames the child to Encabezado before it is stored.
			set 
			{
				base.Throw_IfPropertyIsNull(value, "Encabezado");
				if (value != null)
				{
					SetElementName(value, "Encabezado");
				}
				m_Encabezado = value;
			}
		}



		[ElementInfoSeqClsColAttribute("Detalle", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<Detalle> Detalle
		{
			get 
			{
				return m_Detalle;
			}
		}



		[ElementInfoSeqClsColAttribute("SubTotInfo", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubTotInfo> SubTotInfo
		{
			get 
			{
				return m_SubTotInfo;
			}
		}



		[ElementInfoSeqClsColAttribute("DscRcgGlobal", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DscRcgGlobal> DscRcgGlobal
		{
			get 
			{
				return m_DscRcgGlobal;
			}
		}



		[ElementInfoSeqClsColAttribute("Referencia", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<Referencia> Referencia
		{
			get 
			{
				return m_Referencia;
			}
		}



		[ElementInfoSeqClsColAttribute("Comisiones", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<Comisiones> Comisiones
		{
			get 
			{
				return m_Comisiones;
			}
		}



		/// <summary>
		/// Mandatory like Encabezado, with its own type and tag.
		/// </summary>
		[ElementInfoSeqClsMndAttribute("TED", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(TED), true)]
		public TED TED
		{
			get 
			{
				return m_TED;
			}
			// Same pattern as Encabezado: it rejects null, renames the value to TED, then stores
			// it.
			set 
			{
				base.Throw_IfPropertyIsNull(value, "TED");
				if (value != null)
				{
					SetElementName(value, "TED");
				}
				m_TED = value;
			}
		}



		/// <summary>
		/// The attribute gives this dateTime the bounds "2000-01-01T00:00:00" and
		/// "2050-12-31T23:59:59".
		/// </summary>
		[ElementInfoSeqPrimMndAttribute("TmstFirma", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_dateTime, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01T00:00:00", "2050-12-31T23:59:59", "", "", "-1")]
		public XmlDateTime TmstFirma
		{
			get 
			{
				return m_TmstFirma;
			}
			// The value is checked under restriction index 7. The existing XmlDateTime then
			// receives it with its current Type, so the caller's object reference is never stored.
			set 
			{
				base.CheckElementRestriction(7, value);
				m_TmstFirma.SetDateTime(value, m_TmstFirma.Type);
			}
		}



		#endregion
		#region InheritableProperties

		/// <summary>
		/// Overrides the base namespace with the SiiDte constant.
		/// </summary>
		public override string Namespace
		{
			get { return _namespace; }
		}

		#endregion

		#endregion


		// ----------
		#region Methods

		public override XmlObjectBase GetBase()
		{
				 // Returns this instance as its own base.
				 return this;
		}

		#endregion







	}


} //namespace
