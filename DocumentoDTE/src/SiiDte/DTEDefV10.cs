/*
 * Defines XML data-binding classes, built on the LiquidTechnologies runtime, for elements in the
 * SII DTE namespace and for the XML-DSig RSAKeyValue element. Each class keeps its child values in
 * protected fields. Init fills those fields with defaults (zero, BinaryData.Empty, an empty string
 * or newly built child objects) and writes to a static registration indicator that all the classes
 * share. Clone copies the fields into a new instance that has the same element name. Property
 * setters pass each value to CheckElementRestriction or CheckAttributeRestriction, with a facet
 * index, before they store it. Attributes on each property give the element name, namespace,
 * conversion and whitespace rule that the runtime uses to read and write XML.
 */
using System;
using System.Xml.Schema;
using LiquidTechnologies.Runtime.Net20;
using Conv = LiquidTechnologies.Runtime.Net20.Conversions;

namespace DocumentoDTE.SiiDte {
    /// <summary>
    /// Maps the SII element "Retenedor": a mandatory enumerated IndAgente, then three optional
    /// integer amounts. Each optional amount has a validity flag, so the runtime can tell an absent
    /// element apart from one that holds zero.
    /// </summary>
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Element, "Retenedor", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
    public class Retenedor : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {

        /// <summary>
        /// Mandatory agent indicator. Init sets it to Retenedor_IndAgente.R, so a new object has a
        /// value even if a caller never assigns one.
        /// </summary>
        protected DocumentoDTE.SiiDte.Enumerations.Retenedor_IndAgente m_IndAgente;
        /// <summary>
        /// Validity flag for m_MntBaseFaena. False means the element is absent, and the
        /// MntBaseFaena getter then throws. The other two flags below pair with their amounts in
        /// the same way.
        /// </summary>
        protected bool m_IsValidMntBaseFaena;
        protected BigInteger m_MntBaseFaena;
        protected bool m_IsValidMntMargComer;
        protected BigInteger m_MntMargComer;
        protected bool m_IsValidPrcConsFinal;
        protected BigInteger m_PrcConsFinal;

        /// <summary>
        /// The default constructor uses the element name "Retenedor". The overload lets a parent
        /// write the same content under a different element name.
        /// </summary>
        public Retenedor() {
            _elementName = "Retenedor";
            Init();
        }

        /// <summary>
        /// Stores the caller's name before Init runs, so Clone can later pass this same name on to
        /// the copy.
        /// </summary>
        public Retenedor(string elementName) {
            _elementName = elementName;
            Init();
        }

        /// <summary>
        /// Both constructors call Init. It sets every optional amount to 0 with its flag false, so
        /// a new object has IndAgente R and no optional amounts. It also writes 0 to the static
        /// Registration.iRegistrationIndicator, which every class here shares.
        /// </summary>
        protected override void Init() {
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            m_IndAgente = (DocumentoDTE.SiiDte.Enumerations.Retenedor_IndAgente)DocumentoDTE.SiiDte.Enumerations.Retenedor_IndAgente.R;
            // m_MntBaseFaena, field not set as nillable
            m_MntBaseFaena = 0;
            m_IsValidMntBaseFaena = false;
            // m_MntMargComer, field not set as nillable
            m_MntMargComer = 0;
            m_IsValidMntMargComer = false;
            // m_PrcConsFinal, field not set as nillable
            m_PrcConsFinal = 0;
            m_IsValidPrcConsFinal = false;
        }

        /// <summary>
        /// Builds a fresh Retenedor with the same element name, which runs Init, then overwrites
        /// every field, validity flags included. A copy of an object whose MntMargComer is unset
        /// therefore also throws when MntMargComer is read.
        /// </summary>
        public override object Clone() {
            Retenedor m = new Retenedor(_elementName);

            m.m_IndAgente = m_IndAgente;
            m.m_MntBaseFaena = m_MntBaseFaena;
            m.m_IsValidMntBaseFaena = m_IsValidMntBaseFaena;
            m.m_MntMargComer = m_MntMargComer;
            m.m_IsValidMntMargComer = m_IsValidMntMargComer;
            m.m_PrcConsFinal = m_PrcConsFinal;
            m.m_IsValidPrcConsFinal = m_IsValidPrcConsFinal;

            return m;
        }

        protected override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// The IndAgente setter stores the value with no facet check. The attribute names the
        /// Enumerations methods the runtime uses to convert the value to and from text.
        /// </summary>
        [ElementInfoSeqEnumMnd("IndAgente", "http://www.sii.cl/SiiDte", null, typeof(DocumentoDTE.SiiDte.Enumerations), "Retenedor_IndAgenteFromString", "Retenedor_IndAgenteToString")]
        public DocumentoDTE.SiiDte.Enumerations.Retenedor_IndAgente IndAgente {
            get {
                return m_IndAgente;
            }
            set {
                m_IndAgente = value;
            }
        }

        [ElementInfoSeqPrimOpt("MntBaseFaena", "http://www.sii.cl/SiiDte", "IsValidMntBaseFaena", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
        public BigInteger MntBaseFaena {
            // Refuses to return an unset amount rather than handing back the placeholder 0 stored
            // by Init.
            get {
                if (m_IsValidMntBaseFaena == false) {
                    throw new LtInvalidStateException("The Property MntBaseFaena is not valid. Set MntBaseFaenaValid = true");
                }
                return m_MntBaseFaena;
            }
            // CheckElementRestriction with index 1 runs before either field changes, so if it
            // throws, the old amount and flag stay as they were. When it succeeds, assigning any
            // value, 0 included, marks the element as present.
            set {
                // Check Element facet restriction on MntBaseFaena
                CheckElementRestriction(1, value);
                m_IsValidMntBaseFaena = true;
                m_MntBaseFaena = value;
            }
        }

        public bool IsValidMntBaseFaena {
            get {
                return m_IsValidMntBaseFaena;
            }
            // Acts only when the flag actually changes. It first assigns 0 through the
            // MntBaseFaena setter, which runs the facet check and marks the amount valid, then
            // stores the requested flag. Example: set MntBaseFaena = 500, then IsValidMntBaseFaena
            // = false; the amount becomes 0, the flag false, and the getter throws. Setting the
            // flag back to true gives a present amount of 0, not 500. Setting true while it is
            // already true keeps 500.
            set {
                if (value != m_IsValidMntBaseFaena) {
                    MntBaseFaena = 0;
                    m_IsValidMntBaseFaena = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("MntMargComer", "http://www.sii.cl/SiiDte", "IsValidMntMargComer", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
        public BigInteger MntMargComer {
            // Same guard as MntBaseFaena: reading an absent MntMargComer throws instead of
            // returning 0.
            get {
                if (m_IsValidMntMargComer == false) {
                    throw new LtInvalidStateException("The Property MntMargComer is not valid. Set MntMargComerValid = true");
                }
                return m_MntMargComer;
            }
            // Facet index 2 is checked before storing. A successful assignment marks MntMargComer
            // present.
            set {
                // Check Element facet restriction on MntMargComer
                CheckElementRestriction(2, value);
                m_IsValidMntMargComer = true;
                m_MntMargComer = value;
            }
        }

        public bool IsValidMntMargComer {
            get {
                return m_IsValidMntMargComer;
            }
            // Same reset-then-flag sequence as IsValidMntBaseFaena: any change of flag leaves the
            // amount at 0, so a stored amount does not survive being turned off and on again.
            set {
                if (value != m_IsValidMntMargComer) {
                    MntMargComer = 0;
                    m_IsValidMntMargComer = value;
                }
            }
        }

        [ElementInfoSeqPrimOpt("PrcConsFinal", "http://www.sii.cl/SiiDte", "IsValidPrcConsFinal", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
        public BigInteger PrcConsFinal {
            // Same guard for PrcConsFinal: no value is returned until it has been set.
            get {
                if (m_IsValidPrcConsFinal == false) {
                    throw new LtInvalidStateException("The Property PrcConsFinal is not valid. Set PrcConsFinalValid = true");
                }
                return m_PrcConsFinal;
            }
            // Facet index 3 is checked before either field changes, then the value is stored and
            // marked present.
            set {
                // Check Element facet restriction on PrcConsFinal
                CheckElementRestriction(3, value);
                m_IsValidPrcConsFinal = true;
                m_PrcConsFinal = value;
            }
        }

        public bool IsValidPrcConsFinal {
            get {
                return m_IsValidPrcConsFinal;
            }
            // Changing the flag goes through the PrcConsFinal setter with 0, which also runs the
            // facet check on 0, before the new flag is stored.
            set {
                if (value != m_IsValidPrcConsFinal) {
                    PrcConsFinal = 0;
                    m_IsValidPrcConsFinal = value;
                }
            }
        }

        /// <summary>
        /// Returns the same URI as TargetNamespace, so the element and its declared namespace
        /// agree.
        /// </summary>
        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// Returns the object itself; no separate base object is used.
        /// </summary>
        public override XmlObjectBase GetBase() {
            return this;
        }
    }

    /// <summary>
    /// Holds two mandatory integers, D and H, with no validity flags, so both are always present
    /// and default to 0. Unlike Retenedor, this class has no XmlObjectInfo attribute.
    /// </summary>
    public class RNG : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {

        protected BigInteger m_D;
        protected BigInteger m_H;

        public RNG() {
            _elementName = "RNG";
            Init();
        }

        public RNG(string elementName) {
            _elementName = elementName;
            Init();
        }

        /// <summary>
        /// Sets both integers to 0 and writes 0 to the shared registration indicator, as every Init
        /// here does.
        /// </summary>
        protected override void Init() {
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            // m_D, field not set as nillable
            m_D = 0;
            // m_H, field not set as nillable
            m_H = 0;
        }

        /// <summary>
        /// Copies both values into a new RNG that keeps this object's element name.
        /// </summary>
        public override object Clone() {
            RNG m = new RNG(_elementName);

            m.m_D = m_D;
            m.m_H = m_H;

            return m;
        }

        protected override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        [ElementInfoSeqPrimMnd("D", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger D {
            get {
                return m_D;
            }
            // Facet index 0 is checked before D is stored, so if the check throws, the old value
            // stays.
            set {
                // Check Element facet restriction on D
                CheckElementRestriction(0, value);
                m_D = value;
            }
        }

        [ElementInfoSeqPrimMnd("H", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger H {
            get {
                return m_H;
            }
            // Facet index 1 is checked before H is stored.
            set {
                // Check Element facet restriction on H
                CheckElementRestriction(1, value);
                m_H = value;
            }
        }

        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        public override XmlObjectBase GetBase() {
            return this;
        }
    }

    /// <summary>
    /// Matches RNG field for field. Its default constructor also uses the element name "RNG", so an
    /// RNGA built without a name is written under the same tag as RNG.
    /// </summary>
    public class RNGA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {

        protected BigInteger m_D;
        protected BigInteger m_H;

        public RNGA() {
            _elementName = "RNG";
            Init();
        }

        public RNGA(string elementName) {
            _elementName = elementName;
            Init();
        }

        /// <summary>
        /// Same defaults as RNG: both values 0, plus the shared registration indicator write.
        /// </summary>
        protected override void Init() {
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            // m_D, field not set as nillable
            m_D = 0;
            // m_H, field not set as nillable
            m_H = 0;
        }

        /// <summary>
        /// Creates an RNGA rather than an RNG, so the copy keeps both its type and its element
        /// name.
        /// </summary>
        public override object Clone() {
            RNGA m = new RNGA(_elementName);

            m.m_D = m_D;
            m.m_H = m_H;

            return m;
        }

        protected override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        [ElementInfoSeqPrimMnd("D", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger D {
            get {
                return m_D;
            }
            // Facet index 0 is checked before storing D, as in RNG.
            set {
                // Check Element facet restriction on D
                CheckElementRestriction(0, value);
                m_D = value;
            }
        }

        [ElementInfoSeqPrimMnd("H", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger H {
            get {
                return m_H;
            }
            // Facet index 1 is checked before storing H.
            set {
                // Check Element facet restriction on H
                CheckElementRestriction(1, value);
                m_H = value;
            }
        }

        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        public override XmlObjectBase GetBase() {
            return this;
        }
    }

    /// <summary>
    /// A third copy of the RNG shape. Its default element name is again "RNG".
    /// </summary>
    public class RNGB : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {

        protected BigInteger m_D;
        protected BigInteger m_H;

        public RNGB() {
            _elementName = "RNG";
            Init();
        }

        public RNGB(string elementName) {
            _elementName = elementName;
            Init();
        }

        protected override void Init() {
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            // m_D, field not set as nillable
            m_D = 0;
            // m_H, field not set as nillable
            m_H = 0;
        }

        /// <summary>
        /// Creates an RNGB, so the clone keeps this class and the element name it was given.
        /// </summary>
        public override object Clone() {
            RNGB m = new RNGB(_elementName);

            m.m_D = m_D;
            m.m_H = m_H;

            return m;
        }

        protected override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        [ElementInfoSeqPrimMnd("D", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger D {
            get {
                return m_D;
            }
            // Facet index 0 is checked on D before the field is replaced.
            set {
                // Check Element facet restriction on D
                CheckElementRestriction(0, value);
                m_D = value;
            }
        }

        [ElementInfoSeqPrimMnd("H", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger H {
            get {
                return m_H;
            }
            // Facet index 1 is checked on H before the field is replaced.
            set {
                // Check Element facet restriction on H
                CheckElementRestriction(1, value);
                m_H = value;
            }
        }

        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        public override XmlObjectBase GetBase() {
            return this;
        }
    }
}

namespace DocumentoDTE.ds {

    /// <summary>
    /// Maps the XML-DSig RSAKeyValue element. Its namespace is the W3C xmldsig URI rather than the
    /// SII one, and both of its children are Base64 binary values.
    /// </summary>
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Element, "RSAKeyValue", "http://www.w3.org/2000/09/xmldsig#", true, false, Conversions.ConversionType.None, null, false)]
    public class RSAKeyValue : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {

        protected BinaryData m_Modulus;
        protected BinaryData m_Exponent;

        public RSAKeyValue() {
            _elementName = "RSAKeyValue";
            Init();
        }

        public RSAKeyValue(string elementName) {
            _elementName = elementName;
            Init();
        }

        /// <summary>
        /// Starts both values as BinaryData.Empty instead of null, so a new object returns an empty
        /// value from Modulus and Exponent.
        /// </summary>
        protected override void Init() {
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            // m_Modulus, field not set as nillable
            m_Modulus = BinaryData.Empty;
            // m_Exponent, field not set as nillable
            m_Exponent = BinaryData.Empty;
        }

        /// <summary>
        /// Assigns both BinaryData values directly, without the Clone call that SetDTE uses for its
        /// child elements.
        /// </summary>
        public override object Clone() {
            RSAKeyValue m = new RSAKeyValue(_elementName);

            m.m_Modulus = m_Modulus;
            m.m_Exponent = m_Exponent;

            return m;
        }

        protected override string TargetNamespace {
            get {
                return "http://www.w3.org/2000/09/xmldsig#";
            }
        }

        /// <summary>
        /// ConversionType.Base64 tells the runtime to convert between the binary value and Base64
        /// text when reading or writing Modulus.
        /// </summary>
        [ElementInfoSeqPrimMnd("Modulus", "http://www.w3.org/2000/09/xmldsig#", null, Conversions.ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BinaryData Modulus {
            get {
                return m_Modulus;
            }
            // Facet index 0 is checked before Modulus is stored.
            set {
                // Check Element facet restriction on Modulus
                CheckElementRestriction(0, value);
                m_Modulus = value;
            }
        }

        [ElementInfoSeqPrimMnd("Exponent", "http://www.w3.org/2000/09/xmldsig#", null, Conversions.ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BinaryData Exponent {
            get {
                return m_Exponent;
            }
            // Facet index 1 is checked before Exponent is stored.
            set {
                // Check Element facet restriction on Exponent
                CheckElementRestriction(1, value);
                m_Exponent = value;
            }
        }

        /// <summary>
        /// Same xmldsig URI as TargetNamespace, unlike the SII classes in this file.
        /// </summary>
        public override string Namespace {
            get {
                return "http://www.w3.org/2000/09/xmldsig#";
            }
        }

        public override XmlObjectBase GetBase() {
            return this;
        }
    }
}

namespace DocumentoDTE.SiiDte {

    /// <summary>
    /// Same shape as RSAKeyValue, with two mandatory Base64 children, M and E, but in the SII
    /// namespace.
    /// </summary>
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Element, "RSAPK", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
    public class RSAPK : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {

        protected BinaryData m_M;
        protected BinaryData m_E;

        public RSAPK() {
            _elementName = "RSAPK";
            Init();
        }

        public RSAPK(string elementName) {
            _elementName = elementName;
            Init();
        }

        /// <summary>
        /// Both binaries start as BinaryData.Empty, so a new RSAPK reports empty values rather than
        /// null.
        /// </summary>
        protected override void Init() {
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            // m_M, field not set as nillable
            m_M = BinaryData.Empty;
            // m_E, field not set as nillable
            m_E = BinaryData.Empty;
        }

        /// <summary>
        /// Copies M and E by direct assignment into a new RSAPK with the same element name.
        /// </summary>
        public override object Clone() {
            RSAPK m = new RSAPK(_elementName);

            m.m_M = m_M;
            m.m_E = m_E;

            return m;
        }

        protected override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        [ElementInfoSeqPrimMnd("M", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BinaryData M {
            get {
                return m_M;
            }
            // Facet index 0 is checked before M is stored.
            set {
                // Check Element facet restriction on M
                CheckElementRestriction(0, value);
                m_M = value;
            }
        }

        [ElementInfoSeqPrimMnd("E", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BinaryData E {
            get {
                return m_E;
            }
            // Facet index 1 is checked before E is stored.
            set {
                // Check Element facet restriction on E
                CheckElementRestriction(1, value);
                m_E = value;
            }
        }

        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        public override XmlObjectBase GetBase() {
            return this;
        }
    }

    /// <summary>
    /// Matches RSAPK, including the element name "RSAPK" in its XmlObjectInfo attribute and in its
    /// default constructor, so it is written under the same tag.
    /// </summary>
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Element, "RSAPK", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
    public class RSAPKA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {

        protected BinaryData m_M;
        protected BinaryData m_E;

        public RSAPKA() {
            _elementName = "RSAPK";
            Init();
        }

        public RSAPKA(string elementName) {
            _elementName = elementName;
            Init();
        }

        protected override void Init() {
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            // m_M, field not set as nillable
            m_M = BinaryData.Empty;
            // m_E, field not set as nillable
            m_E = BinaryData.Empty;
        }

        /// <summary>
        /// Creates an RSAPKA, so the clone keeps this class rather than becoming an RSAPK.
        /// </summary>
        public override object Clone() {
            RSAPKA m = new RSAPKA(_elementName);

            m.m_M = m_M;
            m.m_E = m_E;

            return m;
        }

        protected override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        [ElementInfoSeqPrimMnd("M", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BinaryData M {
            get {
                return m_M;
            }
            // Facet index 0 is checked before M is stored.
            set {
                // Check Element facet restriction on M
                CheckElementRestriction(0, value);
                m_M = value;
            }
        }

        [ElementInfoSeqPrimMnd("E", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BinaryData E {
            get {
                return m_E;
            }
            // Facet index 1 is checked before E is stored.
            set {
                // Check Element facet restriction on E
                CheckElementRestriction(1, value);
                m_E = value;
            }
        }

        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        public override XmlObjectBase GetBase() {
            return this;
        }
    }

    /// <summary>
    /// A third copy of the RSAPK shape, again using the element name "RSAPK".
    /// </summary>
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Element, "RSAPK", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
    public class RSAPKB : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {

        protected BinaryData m_M;
        protected BinaryData m_E;

        public RSAPKB() {
            _elementName = "RSAPK";
            Init();
        }

        public RSAPKB(string elementName) {
            _elementName = elementName;
            Init();
        }

        protected override void Init() {
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            // m_M, field not set as nillable
            m_M = BinaryData.Empty;
            // m_E, field not set as nillable
            m_E = BinaryData.Empty;
        }

        /// <summary>
        /// Creates an RSAPKB and copies M and E into it directly.
        /// </summary>
        public override object Clone() {
            RSAPKB m = new RSAPKB(_elementName);

            m.m_M = m_M;
            m.m_E = m_E;

            return m;
        }

        protected override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        [ElementInfoSeqPrimMnd("M", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BinaryData M {
            get {
                return m_M;
            }
            // Facet index 0 is checked before M is stored.
            set {
                // Check Element facet restriction on M
                CheckElementRestriction(0, value);
                m_M = value;
            }
        }

        [ElementInfoSeqPrimMnd("E", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Base64, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BinaryData E {
            get {
                return m_E;
            }
            // Facet index 1 is checked before E is stored.
            set {
                // Check Element facet restriction on E
                CheckElementRestriction(1, value);
                m_E = value;
            }
        }

        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        public override XmlObjectBase GetBase() {
            return this;
        }
    }

    /// <summary>
    /// Maps the SII element "SetDTE": an ID attribute, a mandatory Caratula child, then a choice
    /// group. The choice group is held in a SetDTE_Choice object that the property attribute marks
    /// as a PseudoElement with no namespace.
    /// </summary>
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Element, "SetDTE", "http://www.sii.cl/SiiDte", false, false, Conversions.ConversionType.None, null, false)]
    public class SetDTE : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {

        /// <summary>
        /// The ID attribute value. Init sets it to an empty string, not null.
        /// </summary>
        protected string m_ID;
        protected Caratula m_Caratula;
        protected SetDTE_Choice m_SetDTE_Choice;

        public SetDTE() {
            _elementName = "SetDTE";
            Init();
        }

        public SetDTE(string elementName) {
            _elementName = elementName;
            Init();
        }

        /// <summary>
        /// Creates both children up front, so a new SetDTE already has a non-null Caratula and
        /// SetDTE_Choice that callers can fill in place.
        /// </summary>
        protected override void Init() {
            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            m_ID = "";
            // m_Caratula, field not set as nillable
            m_Caratula = new Caratula("Caratula");
            // m_SetDTE_Choice, field not set as nillable
            m_SetDTE_Choice = new SetDTE_Choice("SetDTE_Choice");
        }

        /// <summary>
        /// Deep-copies both children through their own Clone methods, so editing the copy's
        /// Caratula leaves the original unchanged. A null child stays null in the copy.
        /// </summary>
        public override object Clone() {
            SetDTE m = new SetDTE(_elementName);

            m.m_ID = m_ID;
            m.m_Caratula = null;
            if (m_Caratula != null) {
                m.m_Caratula = (Caratula)(m_Caratula.Clone());
            }
            m.m_SetDTE_Choice = null;
            if (m_SetDTE_Choice != null) {
                m.m_SetDTE_Choice = (SetDTE_Choice)(m_SetDTE_Choice.Clone());
            }

            return m;
        }

        protected override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// The attribute has no namespace, and whitespace collapse is its declared rule.
        /// </summary>
        [AttributeInfoPrimitive("ID", "", Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
        public string ID {
            get {
                return m_ID;
            }
            set {
                // Collapses whitespace before the restriction check, so the check and the stored
                // value both see the normalized text. For example, "  A   B " becomes "A B".
                value = WhitespaceUtils.Collapse(value);
                // Check Attribute has facet restriction on attribute ID
                CheckAttributeRestriction(0, value);
                m_ID = value;
            }
        }

        [ElementInfoSeqClsMnd("Caratula", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.SiiDte.Caratula), true)]
        public DocumentoDTE.SiiDte.Caratula Caratula {
            get {
                return m_Caratula;
            }
            // Throw_IfPropertyIsNull runs first. A non-null value is then renamed to "Caratula",
            // so an object built with another element name is still written under the correct tag.
            set {
                Throw_IfPropertyIsNull(value, "Caratula");
                if (value != null) {
                    SetElementName(value, "Caratula");
                }
                m_Caratula = value;
            }
        }

        [ElementInfoSeqClsMnd("SetDTE_Choice", "", XmlObjectBase.XmlElementType.PseudoElement, typeof(DocumentoDTE.SiiDte.SetDTE_Choice), true)]
        public DocumentoDTE.SiiDte.SetDTE_Choice SetDTE_Choice {
            get {
                return m_SetDTE_Choice;
            }
            // Only the null guard applies here. Unlike Caratula, no element name is set on the
            // assigned object.
            set {
                Throw_IfPropertyIsNull(value, "SetDTE_Choice");
                m_SetDTE_Choice = value;
            }
        }

        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// Returns the SetDTE itself as its base object.
        /// </summary>
        public override XmlObjectBase GetBase() {
            return this;
        }
    }
}
