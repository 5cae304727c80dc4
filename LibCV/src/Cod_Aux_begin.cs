/*
 * Maps a set of XML elements onto C# objects: two SiiLce documents, the SiiDte EnvioLibro element
 * with its header, optional summaries, detail list and choice group, and two XML Signature
 * children. Each class derives from XmlCommonBase, records its tag name in the constructor and
 * then calls Init, which gives every field an empty string, a default enum value, a fresh child
 * object or null before any property is set. Property attributes describe each child's tag,
 * namespace, conversion and whitespace rule, while setters normalise whitespace and then call the
 * base-class restriction check. That check is keyed by the child's zero-based position among the
 * element children. Clone builds a new instance under the same element name and calls Clone on
 * child objects and date values instead of sharing them.
 */
namespace LibCV
{
    namespace SiiLce
    {
        /// <summary>
        /// Child elements run RutContribuyente, FchEmision, LceCal, RutFirmanteDistribuidor,
        /// TmstFirma, with ID as an attribute; the setters pass restriction indexes 0, 1, 3 and 4
        /// in that order, leaving 2 to LceCal, whose setter runs no restriction check.
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.Sequence, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, "DocumentoCoCertif", "http://www.sii.cl/SiiLce", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null, false)]
        public class DocumentoCoCertif : LibroCV_v10Lib.XmlCommonBase
        {
            protected string m_ID;
            protected string m_RutContribuyente;
            /// <summary>
            /// Date-only value. Its kind is fixed in Init and never changes, because the setter
            /// feeds the current Type back into SetDateTime.
            /// </summary>
            protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_FchEmision;
            /// <summary>
            /// Mandatory child. Init creates an empty one so the field is not null after
            /// construction, and the setter refuses null.
            /// </summary>
            protected LceCal m_LceCal;
            protected string m_RutFirmanteDistribuidor;
            /// <summary>
            /// Date-and-time value whose kind, like FchEmision's, is chosen once in Init.
            /// </summary>
            protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_TmstFirma;

            /// <summary>
            /// Uses the element's own tag name. Every field is then reset by Init.
            /// </summary>
            public DocumentoCoCertif()
            {
                _elementName = "DocumentoCoCertif";
                Init();
            }

            /// <summary>
            /// Lets a parent hold this type under a different tag. Clone also uses this constructor
            /// to carry the source's name over to the copy.
            /// </summary>
            public DocumentoCoCertif(string elementName)
            {
                _elementName = elementName;
                Init();
            }

            /// <summary>
            /// Puts every field into a known starting state: strings empty, dates as fresh objects
            /// of the right kind, and LceCal as a new child named LceCal.
            /// </summary>
            protected override void Init()
            {
                // Writes a shared static on every construction. Every class in this file does the
                // same, so the value is process-wide and not tied to one object.
                LibCV.LibroCV_v10Lib.Registration.iRegistrationIndicator = 0;
                m_ID = "";
                m_RutContribuyente = "";
                // The Date kind set here is kept for the object's lifetime, because the FchEmision
                // setter passes m_FchEmision.Type back into SetDateTime.
                m_FchEmision = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
                m_LceCal = new LceCal("LceCal");
                m_RutFirmanteDistribuidor = "";
                m_TmstFirma = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.DateTime);
            }

            /// <summary>
            /// Starts from a fresh instance, which already has Init's defaults, and then overwrites
            /// each field. Strings are assigned directly because they are immutable. The dates and
            /// LceCal go through their own Clone, so the copy does not share those objects with the
            /// source.
            /// </summary>
            public override object Clone()
            {
                DocumentoCoCertif newObject = new DocumentoCoCertif(_elementName);
                newObject.m_ID = m_ID;
                newObject.m_RutContribuyente = m_RutContribuyente;
                newObject.m_FchEmision = (LiquidTechnologies.Runtime.Net20.XmlDateTime)m_FchEmision.Clone();
                // Cleared before the null test, so a source whose LceCal is null gives a copy with
                // null too, not the empty child Init made.
                newObject.m_LceCal = null;
                if (m_LceCal != null)
                    newObject.m_LceCal = (LceCal)m_LceCal.Clone();
                newObject.m_RutFirmanteDistribuidor = m_RutFirmanteDistribuidor;
                newObject.m_TmstFirma = (LiquidTechnologies.Runtime.Net20.XmlDateTime)m_TmstFirma.Clone();
                return newObject;
            }

            /// <summary>
            /// Same value as Namespace below. Both must change together if this element moves to
            /// another namespace.
            /// </summary>
            protected override string TargetNamespace
            {
                get { return "http://www.sii.cl/SiiLce"; }
            }

            /// <summary>
            /// ID is an attribute with no namespace. The setter collapses whitespace before
            /// checking, so a value such as "  A   B " is checked and stored as "A B".
            /// </summary>
            [LiquidTechnologies.Runtime.Net20.AttributeInfoPrimitiveAttribute("ID", "", LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
            public string ID
            {
                get { return m_ID; }
                set
                {
                    value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(value);
                    // Attribute restrictions have their own numbering, separate from the element
                    // indexes; ID is attribute 0.
                    base.CheckAttributeRestriction(0, value);
                    m_ID = value;
                }
            }

            /// <summary>
            /// The pattern in the attribute accepts one or more digits, a hyphen and a final digit
            /// or capital K, for example 12345678-9 or 7654321-K. The Preserve rule leaves spaces
            /// in place before the check.
            /// </summary>
            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("RutContribuyente", "http://www.sii.cl/SiiLce", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
            public string RutContribuyente
            {
                get { return m_RutContribuyente; }
                set
                {
                    value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
                    // Index 0, the first child element. The field is assigned only after this
                    // check returns.
                    base.CheckElementRestriction(0, value);
                    m_RutContribuyente = value;
                }
            }

            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("FchEmision", "http://www.sii.cl/SiiLce", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Date, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
            public LiquidTechnologies.Runtime.Net20.XmlDateTime FchEmision
            {
                get { return m_FchEmision; }
                set
                {
                    // Index 1. The stored object is kept and updated through SetDateTime with its
                    // own Type, so the field stays Date-only whatever kind the incoming value
                    // carries.
                    base.CheckElementRestriction(1, value);
                    m_FchEmision.SetDateTime(value, m_FchEmision.Type);
                }
            }

            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMndAttribute("LceCal", "http://www.sii.cl/SiiLce", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(LceCal), true)]
            public LceCal LceCal
            {
                get { return m_LceCal; }
                set
                {
                    // Null is rejected because LceCal is mandatory. Being a class-typed child, it
                    // has no restriction index to check.
                    base.Throw_IfPropertyIsNull(value, "LceCal");
                    m_LceCal = value;
                }
            }

            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("RutFirmanteDistribuidor", "http://www.sii.cl/SiiLce", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
            public string RutFirmanteDistribuidor
            {
                get { return m_RutFirmanteDistribuidor; }
                set
                {
                    value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
                    // Index 3, because LceCal takes position 2 between FchEmision and this
                    // element.
                    base.CheckElementRestriction(3, value);
                    m_RutFirmanteDistribuidor = value;
                }
            }

            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("TmstFirma", "http://www.sii.cl/SiiLce", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_dateTime, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
            public LiquidTechnologies.Runtime.Net20.XmlDateTime TmstFirma
            {
                get { return m_TmstFirma; }
                set
                {
                    // Index 4, the last child. As with FchEmision, the existing DateTime-kind
                    // object is updated rather than replaced.
                    base.CheckElementRestriction(4, value);
                    m_TmstFirma.SetDateTime(value, m_TmstFirma.Type);
                }
            }

            /// <summary>
            /// Public counterpart of TargetNamespace with the same value.
            /// </summary>
            public override string Namespace
            {
                get { return "http://www.sii.cl/SiiLce"; }
            }

            /// <summary>
            /// The object serves as its own base for the runtime.
            /// </summary>
            public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
            {
                return this;
            }
        }
        /// <summary>
        /// Child elements run RutDistribuidor, TipoCertificado, Clase, TipoLCE, FchEmision,
        /// PeriodoVigencia, TmstFirma at indexes 0 to 6. The three enum children at 1 to 3 are
        /// stored without a restriction check, so the date setters use 4, 5 and 6.
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.Sequence, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, "DocumentoCal", "http://www.sii.cl/SiiLce", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null, false)]
        public class DocumentoCal : LibroCV_v10Lib.XmlCommonBase
        {
            protected string m_ID;
            protected string m_RutDistribuidor;
            /// <summary>
            /// The enum fields are value types. Clone copies them by plain assignment, and Init
            /// gives each one a fixed starting member.
            /// </summary>
            protected LibCV.SiiLce.Enumerations.DocumentoCal_TipoCertificado m_TipoCertificado;
            protected LibCV.SiiLce.Enumerations.DocumentoCal_Clase m_Clase;
            protected LibCV.SiiLce.Enumerations.DocumentoCal_TipoLCE m_TipoLCE;
            protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_FchEmision;
            /// <summary>
            /// Holds only a year and a month. Its gYearMonth kind is set in Init and kept by the
            /// setter.
            /// </summary>
            protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_PeriodoVigencia;
            protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_TmstFirma;

            /// <summary>
            /// Default tag name is DocumentoCal. Init supplies every field value.
            /// </summary>
            public DocumentoCal()
            {
                _elementName = "DocumentoCal";
                Init();
            }

            /// <summary>
            /// Alternate tag name for reuse under a parent, also used by Clone.
            /// </summary>
            public DocumentoCal(string elementName)
            {
                _elementName = elementName;
                Init();
            }

            /// <summary>
            /// Gives the enums their first defaults (C, n1, n1) and creates the three date fields
            /// with three different kinds: Date, gYearMonth and DateTime.
            /// </summary>
            protected override void Init()
            {
                // Same shared static write as every other Init in this file.
                LibCV.LibroCV_v10Lib.Registration.iRegistrationIndicator = 0;
                m_ID = "";
                m_RutDistribuidor = "";
                m_TipoCertificado = LibCV.SiiLce.Enumerations.DocumentoCal_TipoCertificado.C;
                m_Clase = LibCV.SiiLce.Enumerations.DocumentoCal_Clase.n1;
                m_TipoLCE = LibCV.SiiLce.Enumerations.DocumentoCal_TipoLCE.n1;
                m_FchEmision = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
                m_PeriodoVigencia = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.gYearMonth);
                m_TmstFirma = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.DateTime);
            }

            /// <summary>
            /// Strings and enums are copied by assignment. The three dates are cloned so that
            /// changing a date on the copy leaves the source untouched.
            /// </summary>
            public override object Clone()
            {
                DocumentoCal newObject = new DocumentoCal(_elementName);
                newObject.m_ID = m_ID;
                newObject.m_RutDistribuidor = m_RutDistribuidor;
                newObject.m_TipoCertificado = m_TipoCertificado;
                newObject.m_Clase = m_Clase;
                newObject.m_TipoLCE = m_TipoLCE;
                newObject.m_FchEmision = (LiquidTechnologies.Runtime.Net20.XmlDateTime)m_FchEmision.Clone();
                newObject.m_PeriodoVigencia = (LiquidTechnologies.Runtime.Net20.XmlDateTime)m_PeriodoVigencia.Clone();
                newObject.m_TmstFirma = (LiquidTechnologies.Runtime.Net20.XmlDateTime)m_TmstFirma.Clone();
                return newObject;
            }

            /// <summary>
            /// Must match Namespace below.
            /// </summary>
            protected override string TargetNamespace
            {
                get { return "http://www.sii.cl/SiiLce"; }
            }

            [LiquidTechnologies.Runtime.Net20.AttributeInfoPrimitiveAttribute("ID", "", LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
            public string ID
            {
                get { return m_ID; }
                set
                {
                    // Whitespace is collapsed before the attribute check, exactly as in
                    // DocumentoCoCertif.ID.
                    value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(value);
                    base.CheckAttributeRestriction(0, value);
                    m_ID = value;
                }
            }

            /// <summary>
            /// Same digits-hyphen-digit-or-K pattern as the other Rut fields, with whitespace
            /// preserved.
            /// </summary>
            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("RutDistribuidor", "http://www.sii.cl/SiiLce", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
            public string RutDistribuidor
            {
                get { return m_RutDistribuidor; }
                set
                {
                    value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
                    // Index 0, the first child element.
                    base.CheckElementRestriction(0, value);
                    m_RutDistribuidor = value;
                }
            }

            /// <summary>
            /// The XML text is converted to and from this enum by the named static methods on
            /// Enumerations. The setter accepts any enum value without a check.
            /// </summary>
            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumMndAttribute("TipoCertificado", "http://www.sii.cl/SiiLce", null, typeof(LibCV.SiiLce.Enumerations), "DocumentoCal_TipoCertificadoFromString", "DocumentoCal_TipoCertificadoToString")]
            public LibCV.SiiLce.Enumerations.DocumentoCal_TipoCertificado TipoCertificado
            {
                get { return m_TipoCertificado; }
                set { m_TipoCertificado = value; }
            }

            /// <summary>
            /// Converted through the Clase methods on Enumerations. No restriction index is used,
            /// although Clase occupies position 2.
            /// </summary>
            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumMndAttribute("Clase", "http://www.sii.cl/SiiLce", null, typeof(LibCV.SiiLce.Enumerations), "DocumentoCal_ClaseFromString", "DocumentoCal_ClaseToString")]
            public LibCV.SiiLce.Enumerations.DocumentoCal_Clase Clase
            {
                get { return m_Clase; }
                set { m_Clase = value; }
            }

            /// <summary>
            /// Converted through the TipoLCE methods on Enumerations. Its position is 3, with no
            /// restriction check.
            /// </summary>
            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumMndAttribute("TipoLCE", "http://www.sii.cl/SiiLce", null, typeof(LibCV.SiiLce.Enumerations), "DocumentoCal_TipoLCEFromString", "DocumentoCal_TipoLCEToString")]
            public LibCV.SiiLce.Enumerations.DocumentoCal_TipoLCE TipoLCE
            {
                get { return m_TipoLCE; }
                set { m_TipoLCE = value; }
            }

            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("FchEmision", "http://www.sii.cl/SiiLce", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Date, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
            public LiquidTechnologies.Runtime.Net20.XmlDateTime FchEmision
            {
                get { return m_FchEmision; }
                set
                {
                    // Index 4, after the three enum children. The Date kind from Init is kept.
                    base.CheckElementRestriction(4, value);
                    m_FchEmision.SetDateTime(value, m_FchEmision.Type);
                }
            }

            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("PeriodoVigencia", "http://www.sii.cl/SiiLce", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_gYearMonth, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
            public LiquidTechnologies.Runtime.Net20.XmlDateTime PeriodoVigencia
            {
                get { return m_PeriodoVigencia; }
                set
                {
                    // Index 5. Passing m_PeriodoVigencia.Type keeps the value year-and-month only,
                    // even if a full date-time is assigned.
                    base.CheckElementRestriction(5, value);
                    m_PeriodoVigencia.SetDateTime(value, m_PeriodoVigencia.Type);
                }
            }

            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("TmstFirma", "http://www.sii.cl/SiiLce", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_dateTime, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
            public LiquidTechnologies.Runtime.Net20.XmlDateTime TmstFirma
            {
                get { return m_TmstFirma; }
                set
                {
                    // Index 6, the last child. The DateTime kind is kept.
                    base.CheckElementRestriction(6, value);
                    m_TmstFirma.SetDateTime(value, m_TmstFirma.Type);
                }
            }

            public override string Namespace
            {
                get { return "http://www.sii.cl/SiiLce"; }
            }

            /// <summary>
            /// The object is its own base, as in the other classes.
            /// </summary>
            public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
            {
                return this;
            }
        }
    }
}
namespace LibCV
{
    namespace ds
    {
        /// <summary>
        /// Models only the Algorithm attribute of the XML Signature DigestMethod element. That
        /// attribute is effectively fixed to a single value.
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.Sequence, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, "DigestMethod", "http://www.w3.org/2000/09/xmldsig#", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null, false)]
        public class DigestMethod : LibroCV_v10Lib.XmlCommonBase
        {
            protected string m_Algorithm;

            public DigestMethod()
            {
                _elementName = "DigestMethod";
                Init();
            }

            public DigestMethod(string elementName)
            {
                _elementName = elementName;
                Init();
            }

            protected override void Init()
            {
                LibCV.LibroCV_v10Lib.Registration.iRegistrationIndicator = 0;
                // Starts Algorithm at the XML Signature SHA-1 digest identifier. The value passes
                // through the same collapse rule that parsed attribute text would.
                m_Algorithm = LiquidTechnologies.Runtime.Net20.Conversions.stringFromString("http://www.w3.org/2000/09/xmldsig#sha1", LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse);
            }

            /// <summary>
            /// Only Algorithm is copied. Because Init already sets the same value, the assignment
            /// leaves the copy unchanged.
            /// </summary>
            public override object Clone()
            {
                DigestMethod newObject = new DigestMethod(_elementName);
                newObject.m_Algorithm = m_Algorithm;
                return newObject;
            }

            protected override string TargetNamespace
            {
                get { return "http://www.w3.org/2000/09/xmldsig#"; }
            }

            /// <summary>
            /// Attribute with no namespace. Its setter guards the value instead of storing it.
            /// </summary>
            [LiquidTechnologies.Runtime.Net20.AttributeInfoPrimitiveAttribute("Algorithm", "", LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
            public string Algorithm
            {
                get { return m_Algorithm; }
                set
                {
                    // Assigning the current value does nothing, and any other value throws
                    // LtInvalidStateException naming the required one. Since Init always sets the
                    // same value, the setter can never change it.
                    if (m_Algorithm != value)
                        throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Algorithm is marked as read only and may only have the value '" + m_Algorithm.ToString() + "'");
                }
            }

            public override string Namespace
            {
                get { return "http://www.w3.org/2000/09/xmldsig#"; }
            }

            /// <summary>
            /// The object is its own base.
            /// </summary>
            public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
            {
                return this;
            }
        }
    }
}
namespace LibCV
{
    namespace SiiDte
    {
        /// <summary>
        /// Child elements run Caratula, ResumenSegmento, ResumenPeriodo, the Detalle list, the
        /// EnvioLibro_Choice group and TmstFirma. That order explains why TmstFirma checks
        /// restriction index 5.
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.Sequence, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, "EnvioLibro", "http://www.sii.cl/SiiDte", false, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null, false)]
        public class EnvioLibro : LibroCV_v10Lib.XmlCommonBase
        {
            protected string m_ID;
            /// <summary>
            /// Mandatory header child. It is created in Init, and the setter refuses null.
            /// </summary>
            protected LibCV.SiiDte.Caratula m_Caratula;
            /// <summary>
            /// Optional. Null means the element is absent, and Init starts it as null.
            /// </summary>
            protected LibCV.SiiDte.ResumenSegmento m_ResumenSegmento;
            protected LibCV.SiiDte.ResumenPeriodo m_ResumenPeriodo;
            /// <summary>
            /// Repeating Detalle children. The list is created once in Init and exposed without a
            /// setter, so callers change its contents in place.
            /// </summary>
            protected LibCV.LibroCV_v10Lib.XmlObjectCollection<LibCV.SiiDte.Detalle> m_Detalle;
            /// <summary>
            /// Optional choice group held as a pseudo-element. Null means no branch is present.
            /// </summary>
            protected LibCV.SiiDte.EnvioLibro_Choice m_EnvioLibro_Choice;
            protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_TmstFirma;

            public EnvioLibro()
            {
                _elementName = "EnvioLibro";
                Init();
            }

            public EnvioLibro(string elementName)
            {
                _elementName = elementName;
                Init();
            }

            /// <summary>
            /// Creates the mandatory Caratula and an empty Detalle list, leaves the three optional
            /// children null, and gives TmstFirma the DateTime kind.
            /// </summary>
            protected override void Init()
            {
                LibCV.LibroCV_v10Lib.Registration.iRegistrationIndicator = 0;
                m_ID = "";
                m_Caratula = new LibCV.SiiDte.Caratula("Caratula");
                m_ResumenSegmento = null;
                m_ResumenPeriodo = null;
                // Built here and never reassigned, so each instance, clones included, owns a
                // separate list that starts empty.
                m_Detalle = new LibCV.LibroCV_v10Lib.XmlObjectCollection<LibCV.SiiDte.Detalle>("Detalle", "http://www.sii.cl/SiiDte", 0, -1, false);
                m_EnvioLibro_Choice = null;
                m_TmstFirma = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.DateTime);
            }

            /// <summary>
            /// Optional children that are null in the source stay null in the copy. Each Detalle
            /// item is cloned into the empty list Init made, so a source with three items gives a
            /// copy with three distinct items in the same order.
            /// </summary>
            public override object Clone()
            {
                EnvioLibro newObject = new EnvioLibro(_elementName);
                newObject.m_ID = m_ID;
                // Cleared before the null test so that a null source Caratula is not replaced by
                // Init's fresh one in the copy.
                newObject.m_Caratula = null;
                if (m_Caratula != null)
                    newObject.m_Caratula = (LibCV.SiiDte.Caratula)m_Caratula.Clone();
                newObject.m_ResumenSegmento = null;
                if (m_ResumenSegmento != null)
                    newObject.m_ResumenSegmento = (LibCV.SiiDte.ResumenSegmento)m_ResumenSegmento.Clone();
                newObject.m_ResumenPeriodo = null;
                if (m_ResumenPeriodo != null)
                    newObject.m_ResumenPeriodo = (LibCV.SiiDte.ResumenPeriodo)m_ResumenPeriodo.Clone();
                // Items are appended to the copy's own list rather than sharing the source list,
                // which Init has already replaced with a new one.
                foreach (LibCV.SiiDte.Detalle item in m_Detalle)
                    newObject.m_Detalle.Add((LibCV.SiiDte.Detalle)item.Clone());
                newObject.m_EnvioLibro_Choice = null;
                if (m_EnvioLibro_Choice != null)
                    newObject.m_EnvioLibro_Choice = (LibCV.SiiDte.EnvioLibro_Choice)m_EnvioLibro_Choice.Clone();
                // The date is cloned too, so the copy's timestamp can be changed on its own.
                newObject.m_TmstFirma = (LiquidTechnologies.Runtime.Net20.XmlDateTime)m_TmstFirma.Clone();
                return newObject;
            }

            protected override string TargetNamespace
            {
                get { return "http://www.sii.cl/SiiDte"; }
            }

            /// <summary>
            /// Attribute ID. Whitespace is collapsed before the check, as in the other classes.
            /// </summary>
            [LiquidTechnologies.Runtime.Net20.AttributeInfoPrimitiveAttribute("ID", "", LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
            public string ID
            {
                get { return m_ID; }
                set
                {
                    value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(value);
                    base.CheckAttributeRestriction(0, value);
                    m_ID = value;
                }
            }

            /// <summary>
            /// Mandatory class-typed child at position 0.
            /// </summary>
            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMndAttribute("Caratula", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(LibCV.SiiDte.Caratula), true)]
            public LibCV.SiiDte.Caratula Caratula
            {
                get { return m_Caratula; }
                set
                {
                    // Rejects null first. A non-null value is then passed to SetElementName with
                    // the tag Caratula before it is stored.
                    base.Throw_IfPropertyIsNull(value, "Caratula");
                    if (value != null)
                        base.SetElementName(value, "Caratula");
                    m_Caratula = value;
                }
            }

            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsOptAttribute("ResumenSegmento", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(LibCV.SiiDte.ResumenSegmento))]
            public LibCV.SiiDte.ResumenSegmento ResumenSegmento
            {
                get { return m_ResumenSegmento; }
                set
                {
                    // Null clears the optional child and returns before SetElementName, which is
                    // only called on a real object.
                    if (value == null)
                    {
                        m_ResumenSegmento = null;
                        return;
                    }
                    base.SetElementName(value, "ResumenSegmento");
                    m_ResumenSegmento = value;
                }
            }

            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsOptAttribute("ResumenPeriodo", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(LibCV.SiiDte.ResumenPeriodo))]
            public LibCV.SiiDte.ResumenPeriodo ResumenPeriodo
            {
                get { return m_ResumenPeriodo; }
                set
                {
                    // Same pattern as ResumenSegmento: null removes the child, and anything else
                    // is stored after SetElementName with the tag ResumenPeriodo.
                    if (value == null)
                    {
                        m_ResumenPeriodo = null;
                        return;
                    }
                    base.SetElementName(value, "ResumenPeriodo");
                    m_ResumenPeriodo = value;
                }
            }

            /// <summary>
            /// Exposes the list created in Init. There is no setter, so replacing the whole list is
            /// not possible.
            /// </summary>
            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsColAttribute("Detalle", "http://www.sii.cl/SiiDte", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element)]
            public LibCV.LibroCV_v10Lib.XmlObjectCollection<LibCV.SiiDte.Detalle> Detalle
            {
                get { return m_Detalle; }
            }

            /// <summary>
            /// Declared as a pseudo-element with an empty namespace. Unlike the other class-typed
            /// children, it is stored without a SetElementName call.
            /// </summary>
            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsOptAttribute("EnvioLibro_Choice", "", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.PseudoElement, typeof(LibCV.SiiDte.EnvioLibro_Choice))]
            public LibCV.SiiDte.EnvioLibro_Choice EnvioLibro_Choice
            {
                get { return m_EnvioLibro_Choice; }
                set
                {
                    // Both branches store the given value. Either way, null leaves the choice
                    // group absent.
                    if (value == null)
                    {
                        m_EnvioLibro_Choice = null;
                        return;
                    }
                    m_EnvioLibro_Choice = value;
                }
            }

            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("TmstFirma", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_dateTime, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
            public LiquidTechnologies.Runtime.Net20.XmlDateTime TmstFirma
            {
                get { return m_TmstFirma; }
                set
                {
                    // Index 5. The four class-typed children and the choice group take positions 0
                    // to 4.
                    base.CheckElementRestriction(5, value);
                    m_TmstFirma.SetDateTime(value, m_TmstFirma.Type);
                }
            }

            public override string Namespace
            {
                get { return "http://www.sii.cl/SiiDte"; }
            }

            /// <summary>
            /// The object is its own base.
            /// </summary>
            public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
            {
                return this;
            }
        }
    }
}
namespace LibCV
{
    namespace ds
    {
        /// <summary>
        /// Four mandatory base64 children, P, Q, G and Y, in that order at restriction indexes 0 to
        /// 3.
        /// </summary>
        [LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.Sequence, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, "DSAKeyValue", "http://www.w3.org/2000/09/xmldsig#", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null, false)]
        public class DSAKeyValue : LibroCV_v10Lib.XmlCommonBase
        {
            protected LiquidTechnologies.Runtime.Net20.BinaryData m_P;
            protected LiquidTechnologies.Runtime.Net20.BinaryData m_Q;
            protected LiquidTechnologies.Runtime.Net20.BinaryData m_G;
            protected LiquidTechnologies.Runtime.Net20.BinaryData m_Y;

            public DSAKeyValue()
            {
                _elementName = "DSAKeyValue";
                Init();
            }

            public DSAKeyValue(string elementName)
            {
                _elementName = elementName;
                Init();
            }

            protected override void Init()
            {
                LibCV.LibroCV_v10Lib.Registration.iRegistrationIndicator = 0;
                // Each field starts as BinaryData.Empty rather than null.
                m_P = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
                m_Q = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
                m_G = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
                m_Y = LiquidTechnologies.Runtime.Net20.BinaryData.Empty;
            }

            /// <summary>
            /// The four BinaryData values are assigned by reference without calling Clone, unlike
            /// the date and child-object fields in the other classes.
            /// </summary>
            public override object Clone()
            {
                DSAKeyValue newObject = new DSAKeyValue(_elementName);
                newObject.m_P = m_P;
                newObject.m_Q = m_Q;
                newObject.m_G = m_G;
                newObject.m_Y = m_Y;
                return newObject;
            }

            protected override string TargetNamespace
            {
                get { return "http://www.w3.org/2000/09/xmldsig#"; }
            }

            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("P", "http://www.w3.org/2000/09/xmldsig#", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Base64, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
            public LiquidTechnologies.Runtime.Net20.BinaryData P
            {
                get { return m_P; }
                set
                {
                    // Index 0. The value is stored as given once the check returns, with no
                    // whitespace step in the setter.
                    base.CheckElementRestriction(0, value);
                    m_P = value;
                }
            }

            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("Q", "http://www.w3.org/2000/09/xmldsig#", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Base64, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
            public LiquidTechnologies.Runtime.Net20.BinaryData Q
            {
                get { return m_Q; }
                set
                {
                    // Index 1, the second child.
                    base.CheckElementRestriction(1, value);
                    m_Q = value;
                }
            }

            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("G", "http://www.w3.org/2000/09/xmldsig#", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Base64, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
            public LiquidTechnologies.Runtime.Net20.BinaryData G
            {
                get { return m_G; }
                set
                {
                    // Index 2, the third child.
                    base.CheckElementRestriction(2, value);
                    m_G = value;
                }
            }

            [LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("Y", "http://www.w3.org/2000/09/xmldsig#", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Base64, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
            public LiquidTechnologies.Runtime.Net20.BinaryData Y
            {
                get { return m_Y; }
                set
                {
                    // Index 3, the last child.
                    base.CheckElementRestriction(3, value);
                    m_Y = value;
                }
            }

            /// <summary>
            /// Same XML Signature namespace as DigestMethod and as TargetNamespace above.
            /// </summary>
            public override string Namespace
            {
                get { return "http://www.w3.org/2000/09/xmldsig#"; }
            }

            public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
            {
                return this;
            }
        }
    }
}
