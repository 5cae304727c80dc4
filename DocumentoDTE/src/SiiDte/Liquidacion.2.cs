/*
 * Maps a settlement document element in the SiiDte XML namespace onto an object model that the XML
 * runtime reads and writes as an ordered sequence. Construction sets the element name and then
 * calls Init, which puts an empty child object or collection in every field, so a fresh instance
 * never holds null children. Callers fill the single children through setters that refuse null and
 * fill the repeating children by adding to the collections. The element order is Encabezado,
 * Detalle, SubTotInfo, Referencia, Comisiones, TED and TmstFirma, and ID is carried as an
 * attribute. Clone builds a deep copy of the whole tree.
 */
namespace DocumentoDTE.SiiDte
{
    [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.SEQUENCE, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.ELEMENT, "Liquidacion", "http://www.sii.cl/SiiDte", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.NONE, null, false)]
    public class Liquidacion : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {
        #region Protected Members
        /// <summary>
        /// Attribute value; the ID setter collapses whitespace before storing it, and Init starts
        /// it as an empty string.
        /// </summary>
        protected string m_ID;
        protected DocumentoDTE.SiiDte.EncabezadoA m_Encabezado;
        /// <summary>
        /// Each collection is created once in Init and has no setter, so callers change its
        /// contents and never replace it.
        /// </summary>
        protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DocumentoDTE.SiiDte.DetalleA> m_Detalle;
        protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DocumentoDTE.SiiDte.SubTotInfoA> m_SubTotInfo;
        protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DocumentoDTE.SiiDte.ReferenciaA> m_Referencia;
        protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DocumentoDTE.SiiDte.ComisionesA> m_Comisiones;
        protected DocumentoDTE.SiiDte.TEDA m_TED;
        /// <summary>
        /// This instance stays in place for the object's lifetime, because the TmstFirma setter
        /// copies a value into it instead of swapping the reference.
        /// </summary>
        protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_TmstFirma;
        #endregion

        #region Public Constructors
        /// <summary>
        /// Uses the default element name; the overload below lets a parent give the same type a
        /// different tag.
        /// </summary>
        public Liquidacion() 
        {
            _elementName = "Liquidacion";
            Init();
        }

        public Liquidacion(string elementName)
        {
            // The name must be set before Init, which leaves _elementName alone and only rebuilds
            // the child fields.
            _elementName = elementName;
            Init();
        }
        #endregion

        #region Protected Methods
        /// <summary>
        /// Also runs from Clone through the constructor, so every copy starts from these empty
        /// defaults before its fields are overwritten.
        /// </summary>
        protected override void Init()
        {
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            this.m_ID = "";
            // Each single child gets its own tag name here, so it serialises under that name
            // without a later SetElementName call.
            this.m_Encabezado = new DocumentoDTE.SiiDte.EncabezadoA("Encabezado");
            // Detalle is built with the numbers 1 and 60, while the other collections use 0 with a
            // higher figure; these are passed to the collection together with the shared
            // namespace.
            this.m_Detalle = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DocumentoDTE.SiiDte.DetalleA>("Detalle", "http://www.sii.cl/SiiDte", 1, 60, false);
            this.m_SubTotInfo = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DocumentoDTE.SiiDte.SubTotInfoA>("SubTotInfo", "http://www.sii.cl/SiiDte", 0, 20, false);
            this.m_Referencia = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DocumentoDTE.SiiDte.ReferenciaA>("Referencia", "http://www.sii.cl/SiiDte", 0, 40, false);
            this.m_Comisiones = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DocumentoDTE.SiiDte.ComisionesA>("Comisiones", "http://www.sii.cl/SiiDte", 0, 20, false);
            this.m_TED = new DocumentoDTE.SiiDte.TEDA("TED");
            // The DATETIME type chosen here is kept by later assignments, since the setter passes
            // m_TmstFirma.Type back in.
            this.m_TmstFirma = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.DATETIME);
        }
        #endregion

        #region ICloneable Members
        public override object Clone()
        {
            // The copy keeps the source's element name, and its constructor has already filled it
            // with empty collections that the loops below add to.
            DocumentoDTE.SiiDte.Liquidacion m = new DocumentoDTE.SiiDte.Liquidacion(this._elementName);
            m.m_ID = m_ID;
            // Cleared first so that a null Encabezado in the source stays null in the copy instead
            // of keeping the fresh default from Init.
            m.m_Encabezado = null;
            if(m_Encabezado != null)
            {
                m.m_Encabezado = (DocumentoDTE.SiiDte.EncabezadoA)m_Encabezado.Clone();
            }

            // Each item is cloned one by one, so editing a child in the copy leaves the source
            // untouched.
            foreach(DocumentoDTE.SiiDte.DetalleA item in this.m_Detalle)
            {
                m.m_Detalle.Add((DocumentoDTE.SiiDte.DetalleA)item.Clone());
            }
            
            foreach(DocumentoDTE.SiiDte.SubTotInfoA item in this.m_SubTotInfo)
            {
                m.m_SubTotInfo.Add((DocumentoDTE.SiiDte.SubTotInfoA)item.Clone());
            }
            
            foreach(DocumentoDTE.SiiDte.ReferenciaA item in this.m_Referencia)
            {
                m.m_Referencia.Add((DocumentoDTE.SiiDte.ReferenciaA)item.Clone());
            }
            
            foreach(DocumentoDTE.SiiDte.ComisionesA item in this.m_Comisiones)
            {
                m.m_Comisiones.Add((DocumentoDTE.SiiDte.ComisionesA)item.Clone());
            }
            
            m.m_TED = null;
            if(m_TED != null)
            {
                m.m_TED = (DocumentoDTE.SiiDte.TEDA)m_TED.Clone();
            }

            // No null check here, because Init always creates m_TmstFirma and the setter never
            // replaces it.
            m.m_TmstFirma = (LiquidTechnologies.Runtime.Net20.XmlDateTime) m_TmstFirma.Clone();
            return m;
        }
        #endregion

        #region Properties
        protected override string TargetNamespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }

        [LiquidTechnologies.Runtime.Net20.AttributeInfoPrimitiveAttribute("ID", "", LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.ID, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.COLLAPSE, null, "", "-1", "-1", "", "", "", "", "-1")]
        public string ID
        {
            get
            {
                return m_ID;
            }
            set
            {
                // No need to check return type, only used for strings
                value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(value);
                // Index 0 selects the restriction for this attribute, and it is checked after
                // collapsing, so surrounding or repeated spaces cannot make a value fail.
                this.CheckAttributeRestriction(0, value);
                m_ID = value;
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMndAttribute("Encabezado", "http://www.sii.cl/SiiDte", DocumentoDTE.SiiDte.EncabezadoA.XmlElementType.ELEMENT, typeof(DocumentoDTE.SiiDte.EncabezadoA), true)]
        public DocumentoDTE.SiiDte.EncabezadoA Encabezado
        {
            get
            {
                return m_Encabezado;
            }
            set
            {
                // A null value is rejected here; the later null test only stops SetElementName
                // from running on null.
                Throw_IfPropertyIsNull(value, "Encabezado");
                
                if(value != null)
                {
                    // Renames the assigned object to "Encabezado" so it is written under the right
                    // tag, whatever name it was built with.
                    this.SetElementName(value, "Encabezado");
                }
                
                m_Encabezado = value;
            }
        }

        /// <summary>
        /// Read-only: add or remove DetalleA items through the returned collection.
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsColAttribute("Detalle", "http://www.sii.cl/SiiDte", DocumentoDTE.SiiDte.DetalleA.XmlElementType.ELEMENT)]
        public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DocumentoDTE.SiiDte.DetalleA> Detalle
        {
            get
            {
                return m_Detalle;
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsColAttribute("SubTotInfo", "http://www.sii.cl/SiiDte", DocumentoDTE.SiiDte.SubTotInfoA.XmlElementType.ELEMENT)]
        public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DocumentoDTE.SiiDte.SubTotInfoA> SubTotInfo
        {
            get
            {
                return m_SubTotInfo;
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsColAttribute("Referencia", "http://www.sii.cl/SiiDte", DocumentoDTE.SiiDte.ReferenciaA.XmlElementType.ELEMENT)]
        public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DocumentoDTE.SiiDte.ReferenciaA> Referencia
        {
            get
            {
                return m_Referencia;
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsColAttribute("Comisiones", "http://www.sii.cl/SiiDte", DocumentoDTE.SiiDte.ComisionesA.XmlElementType.ELEMENT)]
        public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<DocumentoDTE.SiiDte.ComisionesA> Comisiones
        {
            get
            {
                return m_Comisiones;
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMndAttribute("TED", "http://www.sii.cl/SiiDte", DocumentoDTE.SiiDte.TEDA.XmlElementType.ELEMENT, typeof(DocumentoDTE.SiiDte.TEDA), true)]
        public DocumentoDTE.SiiDte.TEDA TED
        {
            get
            {
                return m_TED;
            }
            set
            {
                // Same rule as Encabezado: null is rejected and the assigned object is renamed to
                // "TED".
                Throw_IfPropertyIsNull(value, "TED");
                
                if(value != null)
                {
                    this.SetElementName(value, "TED");
                }
                
                m_TED = value;
            }
        }

        [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("TmstFirma", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.TDT, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.COLLAPSE, "", "-1", "-1", "2000-01-01T00:00:00", "2050-12-31T23:59:59", "", "", "-1")]
        public LiquidTechnologies.Runtime.Net20.XmlDateTime TmstFirma
        {
            get
            {
                return m_TmstFirma;
            }
            set 
            {
                // The value is checked before it is stored; 6 is TmstFirma's zero-based place
                // among the seven child elements, and the allowed range is the one given in the
                // attribute above.
                this.CheckElementRestriction(6, value);
                // The value is copied into the existing instance and keeps its type, so a caller
                // that read TmstFirma earlier still holds the live object.
                m_TmstFirma.SetDateTime(value, m_TmstFirma.Type); 
            }
        }

        public override string Namespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte" ;
            }
        }

        /// <summary>
        /// Returns the object itself, because it is already the runtime base type.
        /// </summary>
        public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
        {
            return this;
        }
        
        #endregion
    }
}
