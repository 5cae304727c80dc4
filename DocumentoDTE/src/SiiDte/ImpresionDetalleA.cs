/*
 * Holds one print-detail line for a tax document as XML-bound data: a mandatory line number, then
 * six optional text values, six optional integers, six optional decimals and two optional dates,
 * all in one namespace. Each optional value is stored in a pair of fields, the value and a bool
 * flag, and its flag decides whether the element exists. The value setters run
 * CheckElementRestriction with the element's position index and then set the flag to true. The
 * getters throw LtInvalidStateException while the flag is false. The IsValid setters reset the
 * value through its own setter and then write the flag, so clearing an element also wipes its old
 * value.
 */
using DocumentoDTE.EnvioDTE_v10Lib;
using System;
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte {

    /// <summary>
    /// The class is declared as a Sequence group of Element children, so the child elements are
    /// matched in the order in which the properties below declare them, from PersonNroLinDet down
    /// to DetPersonFEC_02. The element name and namespace given here are the same ones the default
    /// constructor and the Namespace properties use.
    /// </summary>
    [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "ImpresionDetalle", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]

    public class ImpresionDetalleA : XmlCommonBase {
    
        /// <summary>
        /// The line number has no companion flag. It is always present and reads as 0 until it is
        /// set, and its getter never throws.
        /// </summary>
        protected BigInteger m_PersonNroLinDet;
        /// <summary>
        /// Each optional element below uses the same pair of fields: a flag that says whether the
        /// element is present, followed by its value. The flag is declared before the value it
        /// guards.
        /// </summary>
        protected bool m_IsValidDetPersonAFN_01;
        protected string m_DetPersonAFN_01;
        protected bool m_IsValidDetPersonAFN_02;
        protected string m_DetPersonAFN_02;
        protected bool m_IsValidDetPersonAFN_03;
        protected string m_DetPersonAFN_03;
        protected bool m_IsValidDetPersonAFN_04;
        protected string m_DetPersonAFN_04;
        protected bool m_IsValidDetPersonAFN_05;
        protected string m_DetPersonAFN_05;
        protected bool m_IsValidDetPersonAFN_06;
        protected string m_DetPersonAFN_06;
        protected bool m_IsValidDetPersonNUE_01;
        /// <summary>
        /// The integer elements use the runtime's BigInteger type, not a fixed-width integer, and
        /// start at 0 with their flags cleared.
        /// </summary>
        protected BigInteger m_DetPersonNUE_01;
        protected bool m_IsValidDetPersonNUE_02;
        protected BigInteger m_DetPersonNUE_02;
        protected bool m_IsValidDetPersonNUE_03;
        protected BigInteger m_DetPersonNUE_03;
        protected bool m_IsValidDetPersonNUE_04;
        protected BigInteger m_DetPersonNUE_04;
        protected bool m_IsValidDetPersonNUE_05;
        protected BigInteger m_DetPersonNUE_05;
        protected bool m_IsValidDetPersonNUE_06;
        protected BigInteger m_DetPersonNUE_06;
        protected bool m_IsValidDetPersonNUD_01;
        /// <summary>
        /// The decimal elements start at default(decimal), which is zero, with their flags cleared.
        /// </summary>
        protected decimal m_DetPersonNUD_01;
        protected bool m_IsValidDetPersonNUD_02;
        protected decimal m_DetPersonNUD_02;
        protected bool m_IsValidDetPersonNUD_03;
        protected decimal m_DetPersonNUD_03;
        protected bool m_IsValidDetPersonNUD_04;
        protected decimal m_DetPersonNUD_04;
        protected bool m_IsValidDetPersonNUD_05;
        protected decimal m_DetPersonNUD_05;
        protected bool m_IsValidDetPersonNUD_06;
        protected decimal m_DetPersonNUD_06;
        protected bool m_IsValidDetPersonFEC_01;
        /// <summary>
        /// The date elements are always kept as non-null XmlDateTime instances of date type. Their
        /// value setters write into these instances and never replace them.
        /// </summary>
        protected XmlDateTime m_DetPersonFEC_01;
        protected bool m_IsValidDetPersonFEC_02;
        protected XmlDateTime m_DetPersonFEC_02;

        #region Constructors

        /// <summary>
        /// Uses the element name from the class attribute, then calls Init so that every element
        /// starts out absent.
        /// </summary>
        public ImpresionDetalleA() 
        {
            _elementName = "ImpresionDetalle";
            Init();
        }

        /// <summary>
        /// Stores the caller's element name in place of the default one. Init still resets every
        /// value, so only the name differs from the parameterless constructor.
        /// </summary>
        public ImpresionDetalleA(string elementName) : base() 
        {
            _elementName = elementName;
            Init();
        }

        /// <summary>
        /// Puts every field back to its empty state. Text becomes "", integers 0, decimals zero,
        /// and dates fresh date-type instances, and every optional flag is set to false. The
        /// constructors and Clone depend on this to start from a known state.
        /// </summary>
        protected override void Init() 
        {
            Registration.iRegistrationIndicator = 0;
            // The mandatory line number also goes back to 0, even though it has no flag to clear.
            m_PersonNroLinDet = (BigInteger)0;
            m_DetPersonAFN_01 = "";
            m_IsValidDetPersonAFN_01 = false;
            m_DetPersonAFN_02 = "";
            m_IsValidDetPersonAFN_02 = false;
            m_DetPersonAFN_03 = "";
            m_IsValidDetPersonAFN_03 = false;
            m_DetPersonAFN_04 = "";
            m_IsValidDetPersonAFN_04 = false;
            m_DetPersonAFN_05 = "";
            m_IsValidDetPersonAFN_05 = false;
            m_DetPersonAFN_06 = "";
            m_IsValidDetPersonAFN_06 = false;
            m_DetPersonNUE_01 = (BigInteger)0;
            m_IsValidDetPersonNUE_01 = false;
            m_DetPersonNUE_02 = (BigInteger)0;
            m_IsValidDetPersonNUE_02 = false;
            m_DetPersonNUE_03 = (BigInteger)0;
            m_IsValidDetPersonNUE_03 = false;
            m_DetPersonNUE_04 = (BigInteger)0;
            m_IsValidDetPersonNUE_04 = false;
            m_DetPersonNUE_05 = (BigInteger)0;
            m_IsValidDetPersonNUE_05 = false;
            m_DetPersonNUE_06 = (BigInteger)0;
            m_IsValidDetPersonNUE_06 = false;
            m_DetPersonNUD_01 = default(decimal);
            m_IsValidDetPersonNUD_01 = false;
            m_DetPersonNUD_02 = default(decimal);
            m_IsValidDetPersonNUD_02 = false;
            m_DetPersonNUD_03 = default(decimal);
            m_IsValidDetPersonNUD_03 = false;
            m_DetPersonNUD_04 = default(decimal);
            m_IsValidDetPersonNUD_04 = false;
            m_DetPersonNUD_05 = default(decimal);
            m_IsValidDetPersonNUD_05 = false;
            m_DetPersonNUD_06 = default(decimal);
            m_IsValidDetPersonNUD_06 = false;
            // A date-type instance is created here, not null, because the date setters later call
            // SetDateTime on this field. A null field would make them fail.
            m_DetPersonFEC_01 = new XmlDateTime(XmlDateTime.DateType.XmlDate);
            m_IsValidDetPersonFEC_01 = false;
            m_DetPersonFEC_02 = new XmlDateTime(XmlDateTime.DateType.XmlDate);
            m_IsValidDetPersonFEC_02 = false;
        }
        #endregion

        /// <summary>
        /// Builds a new object under the same element name. Its constructor runs Init first, and
        /// then every value and flag is copied over that reset state. An absent element therefore
        /// stays absent in the copy, and its stored default travels with it.
        /// </summary>
        public override object Clone() 
        {
            ImpresionDetalleA newObj = new ImpresionDetalleA(_elementName);
            // The line number is copied even when it was never set, so the copy keeps the 0.
            newObj.m_PersonNroLinDet = this.m_PersonNroLinDet;
            newObj.m_DetPersonAFN_01 = this.m_DetPersonAFN_01;
            newObj.m_IsValidDetPersonAFN_01 = this.m_IsValidDetPersonAFN_01;
            newObj.m_DetPersonAFN_02 = this.m_DetPersonAFN_02;
            newObj.m_IsValidDetPersonAFN_02 = this.m_IsValidDetPersonAFN_02;
            newObj.m_DetPersonAFN_03 = this.m_DetPersonAFN_03;
            newObj.m_IsValidDetPersonAFN_03 = this.m_IsValidDetPersonAFN_03;
            newObj.m_DetPersonAFN_04 = this.m_DetPersonAFN_04;
            newObj.m_IsValidDetPersonAFN_04 = this.m_IsValidDetPersonAFN_04;
            newObj.m_DetPersonAFN_05 = this.m_DetPersonAFN_05;
            newObj.m_IsValidDetPersonAFN_05 = this.m_IsValidDetPersonAFN_05;
            newObj.m_DetPersonAFN_06 = this.m_DetPersonAFN_06;
            newObj.m_IsValidDetPersonAFN_06 = this.m_IsValidDetPersonAFN_06;
            newObj.m_DetPersonNUE_01 = this.m_DetPersonNUE_01;
            newObj.m_IsValidDetPersonNUE_01 = this.m_IsValidDetPersonNUE_01;
            newObj.m_DetPersonNUE_02 = this.m_DetPersonNUE_02;
            newObj.m_IsValidDetPersonNUE_02 = this.m_IsValidDetPersonNUE_02;
            newObj.m_DetPersonNUE_03 = this.m_DetPersonNUE_03;
            newObj.m_IsValidDetPersonNUE_03 = this.m_IsValidDetPersonNUE_03;
            newObj.m_DetPersonNUE_04 = this.m_DetPersonNUE_04;
            newObj.m_IsValidDetPersonNUE_04 = this.m_IsValidDetPersonNUE_04;
            newObj.m_DetPersonNUE_05 = this.m_DetPersonNUE_05;
            newObj.m_IsValidDetPersonNUE_05 = this.m_IsValidDetPersonNUE_05;
            newObj.m_DetPersonNUE_06 = this.m_DetPersonNUE_06;
            newObj.m_IsValidDetPersonNUE_06 = this.m_IsValidDetPersonNUE_06;
            newObj.m_DetPersonNUD_01 = this.m_DetPersonNUD_01;
            newObj.m_IsValidDetPersonNUD_01 = this.m_IsValidDetPersonNUD_01;
            newObj.m_DetPersonNUD_02 = this.m_DetPersonNUD_02;
            newObj.m_IsValidDetPersonNUD_02 = this.m_IsValidDetPersonNUD_02;
            newObj.m_DetPersonNUD_03 = this.m_DetPersonNUD_03;
            newObj.m_IsValidDetPersonNUD_03 = this.m_IsValidDetPersonNUD_03;
            newObj.m_DetPersonNUD_04 = this.m_DetPersonNUD_04;
            newObj.m_IsValidDetPersonNUD_04 = this.m_IsValidDetPersonNUD_04;
            newObj.m_DetPersonNUD_05 = this.m_DetPersonNUD_05;
            newObj.m_IsValidDetPersonNUD_05 = this.m_IsValidDetPersonNUD_05;
            newObj.m_DetPersonNUD_06 = this.m_DetPersonNUD_06;
            newObj.m_IsValidDetPersonNUD_06 = this.m_IsValidDetPersonNUD_06;
            // The dates are copied with Clone and not by assigning the reference, so the copy gets
            // its own date instance. A later SetDateTime on one object then does not reach the
            // other.
            newObj.m_DetPersonFEC_01 = (XmlDateTime)this.m_DetPersonFEC_01.Clone();
            newObj.m_IsValidDetPersonFEC_01 = this.m_IsValidDetPersonFEC_01;
            newObj.m_DetPersonFEC_02 = (XmlDateTime)this.m_DetPersonFEC_02.Clone();
            newObj.m_IsValidDetPersonFEC_02 = this.m_IsValidDetPersonFEC_02;
            // The result is typed as object, as the override requires. Callers cast it back to
            // ImpresionDetalleA.
            return newObj;
        }

        /// <summary>
        /// This returns the same namespace string as the class attribute and the Namespace
        /// property. If the namespace ever changes, all three places must change together.
        /// </summary>
        protected override string TargetNamespace 
        {
            get { return "http://www.sii.cl/SiiDte"; }
        }


        /// <summary>
        /// PrimMnd marks the line number as a mandatory element. It has no flag-property name,
        /// unlike the PrimOpt attributes below, because it is always written.
        /// </summary>
        [ElementInfoSeqPrimMnd("PersonNroLinDet", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.Integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
        public BigInteger PersonNroLinDet {
            get { return m_PersonNroLinDet; }
            set {
                // Index 0 is the first element in declaration order. The check runs before the
                // assignment, so if it throws, the old value is kept.
                CheckElementRestriction(0, value );
                m_PersonNroLinDet = value; 
            }
        }

        /// <summary>
        /// The third argument names the flag property as a string. The serializer uses it to decide
        /// whether the element is present, so renaming IsValidDetPersonAFN_01 also means updating
        /// this string.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonAFN_01", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_01", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string DetPersonAFN_01 {
            get { 
                // Reading an element that was never set, or that was cleared, throws instead of
                // returning "". Callers should test IsValidDetPersonAFN_01 first.
                if (!m_IsValidDetPersonAFN_01)
                    throw new LtInvalidStateException("The Property DetPersonAFN_01 is not valid. Set DetPersonAFN_01Valid = true");
                return m_DetPersonAFN_01; 
            }
            set {
                // Index 1 is this element's place in the sequence. The check runs before the flag
                // or value is touched, so if it throws, the element keeps its previous state.
                CheckElementRestriction(1, value );
                // The text passes through WhitespaceUtils.Preserve before it is stored, which
                // matches the Preserve rule in the attribute above.
                value = WhitespaceUtils.Preserve(value);
                // Any assignment, even of "", marks the element as present, so an empty string is
                // still written as an element.
                m_IsValidDetPersonAFN_01 = true;
                m_DetPersonAFN_01 = value; 
            }
        }

        /// <summary>
        /// Writing the same value the flag already holds does nothing, and the stored text is kept.
        /// Only an actual change resets the text.
        /// </summary>
        public bool IsValidDetPersonAFN_01  { 
            get { return m_IsValidDetPersonAFN_01; }
            set {
                if (value != m_IsValidDetPersonAFN_01) 
                {
                    // The reset goes through the property setter, which runs the check, stores ""
                    // and sets the flag to true. The next line then writes the requested flag. For
                    // example, with "abc" stored and the flag true, assigning false leaves ""
                    // stored and the flag false. With the flag false, assigning true leaves ""
                    // stored and the flag true.
                    DetPersonAFN_01 = "";
                    // This has to come after the reset, because the setter above always leaves the
                    // flag true. Swapping the two lines would make assigning false have no effect.
                    m_IsValidDetPersonAFN_01 = value;
                }
            }
        }


        /// <summary>
        /// Same pattern as DetPersonAFN_01, bound to IsValidDetPersonAFN_02 by name.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonAFN_02", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_02", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string DetPersonAFN_02 {
            get { 
                if (!m_IsValidDetPersonAFN_02)
                    throw new LtInvalidStateException("The Property DetPersonAFN_02 is not valid. Set DetPersonAFN_02Valid = true");
                return m_DetPersonAFN_02; 
            }
            set {
                // Index 2: second text element in the sequence.
                CheckElementRestriction(2, value );
                value = WhitespaceUtils.Preserve(value);
                m_IsValidDetPersonAFN_02 = true;
                m_DetPersonAFN_02 = value; 
            }
        }

        /// <summary>
        /// A change of flag wipes the text to "" before the new flag is stored, and an unchanged
        /// flag leaves the text alone.
        /// </summary>
        public bool IsValidDetPersonAFN_02  { 
            get { return m_IsValidDetPersonAFN_02; }
            set {
                if (value != m_IsValidDetPersonAFN_02) 
                {
                    DetPersonAFN_02 = "";
                    m_IsValidDetPersonAFN_02 = value;
                }
            }
        }


        /// <summary>
        /// Third text element, bound to IsValidDetPersonAFN_03.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonAFN_03", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_03", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string DetPersonAFN_03 {
            get { 
                if (!m_IsValidDetPersonAFN_03)
                    throw new LtInvalidStateException("The Property DetPersonAFN_03 is not valid. Set DetPersonAFN_03Valid = true");
                return m_DetPersonAFN_03; 
            }
            set {
                // Index 3 follows the declaration order of the elements.
                CheckElementRestriction(3, value );
                value = WhitespaceUtils.Preserve(value);
                m_IsValidDetPersonAFN_03 = true;
                m_DetPersonAFN_03 = value; 
            }
        }

        public bool IsValidDetPersonAFN_03  { 
            get { return m_IsValidDetPersonAFN_03; }
            set {
                if (value != m_IsValidDetPersonAFN_03) 
                {
                    // This reset sets the flag to true, and the next line then writes the
                    // requested value.
                    DetPersonAFN_03 = "";
                    m_IsValidDetPersonAFN_03 = value;
                }
            }
        }


        /// <summary>
        /// Fourth text element, bound to IsValidDetPersonAFN_04.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonAFN_04", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_04", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string DetPersonAFN_04 {
            get { 
                if (!m_IsValidDetPersonAFN_04)
                    throw new LtInvalidStateException("The Property DetPersonAFN_04 is not valid. Set DetPersonAFN_04Valid = true");
                return m_DetPersonAFN_04; 
            }
            set {
                // Index 4; the check runs before the flag is set, so a rejected value leaves the
                // element as it was.
                CheckElementRestriction(4, value );
                value = WhitespaceUtils.Preserve(value);
                m_IsValidDetPersonAFN_04 = true;
                m_DetPersonAFN_04 = value; 
            }
        }

        public bool IsValidDetPersonAFN_04  { 
            get { return m_IsValidDetPersonAFN_04; }
            set {
                if (value != m_IsValidDetPersonAFN_04) 
                {
                    DetPersonAFN_04 = "";
                    m_IsValidDetPersonAFN_04 = value;
                }
            }
        }


        /// <summary>
        /// Fifth text element, bound to IsValidDetPersonAFN_05.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonAFN_05", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_05", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string DetPersonAFN_05 {
            get { 
                if (!m_IsValidDetPersonAFN_05)
                    throw new LtInvalidStateException("The Property DetPersonAFN_05 is not valid. Set DetPersonAFN_05Valid = true");
                return m_DetPersonAFN_05; 
            }
            set {
                // Index 5 for the fifth text element.
                CheckElementRestriction(5, value );
                value = WhitespaceUtils.Preserve(value);
                m_IsValidDetPersonAFN_05 = true;
                m_DetPersonAFN_05 = value; 
            }
        }

        public bool IsValidDetPersonAFN_05  { 
            get { return m_IsValidDetPersonAFN_05; }
            set {
                if (value != m_IsValidDetPersonAFN_05) 
                {
                    DetPersonAFN_05 = "";
                    m_IsValidDetPersonAFN_05 = value;
                }
            }
        }


        /// <summary>
        /// Last text element, bound to IsValidDetPersonAFN_06.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonAFN_06", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_06", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string DetPersonAFN_06 {
            get { 
                if (!m_IsValidDetPersonAFN_06)
                    throw new LtInvalidStateException("The Property DetPersonAFN_06 is not valid. Set DetPersonAFN_06Valid = true");
                return m_DetPersonAFN_06; 
            }
            set {
                // Index 6 ends the text group. The integer elements continue from 7.
                CheckElementRestriction(6, value );
                value = WhitespaceUtils.Preserve(value);
                m_IsValidDetPersonAFN_06 = true;
                m_DetPersonAFN_06 = value; 
            }
        }

        public bool IsValidDetPersonAFN_06  { 
            get { return m_IsValidDetPersonAFN_06; }
            set {
                if (value != m_IsValidDetPersonAFN_06) 
                {
                    // Clearing and re-enabling this element both start it from "", never from the
                    // text it held before.
                    DetPersonAFN_06 = "";
                    m_IsValidDetPersonAFN_06 = value;
                }
            }
        }


        /// <summary>
        /// The integer elements declare Integer conversion with the Collapse whitespace rule. Their
        /// setters, unlike the text setters, call no whitespace helper.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonNUE_01", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_01", null, Conversions.ConversionType.Integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger DetPersonNUE_01 {
            get { 
                // Throws while the element is absent. A stored 0 and a missing element are told
                // apart only by the flag.
                if (!m_IsValidDetPersonNUE_01)
                    throw new LtInvalidStateException("The Property DetPersonNUE_01 is not valid. Set DetPersonNUE_01Valid = true");
                return m_DetPersonNUE_01; 
            }
            set {
                // Index 7 is the first integer element, right after the six text elements.
                CheckElementRestriction(7, value );
                // Assigning 0 still marks the element as present, so 0 is written out and not
                // treated as absent.
                m_IsValidDetPersonNUE_01 = true;
                m_DetPersonNUE_01 = value; 
            }
        }

        public bool IsValidDetPersonNUE_01  { 
            get { return m_IsValidDetPersonNUE_01; }
            set {
                if (value != m_IsValidDetPersonNUE_01) 
                {
                    // Resetting goes through the setter with 0, which runs the index 7 check and
                    // sets the flag true before the next line stores the requested flag.
                    DetPersonNUE_01 = (BigInteger)0;
                    m_IsValidDetPersonNUE_01 = value;
                }
            }
        }


        /// <summary>
        /// Second integer element, bound to IsValidDetPersonNUE_02.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonNUE_02", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_02", null, Conversions.ConversionType.Integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger DetPersonNUE_02 {
            get { 
                if (!m_IsValidDetPersonNUE_02)
                    throw new LtInvalidStateException("The Property DetPersonNUE_02 is not valid. Set DetPersonNUE_02Valid = true");
                return m_DetPersonNUE_02; 
            }
            set {
                // Index 8 for the second integer element.
                CheckElementRestriction(8, value );
                m_IsValidDetPersonNUE_02 = true;
                m_DetPersonNUE_02 = value; 
            }
        }

        public bool IsValidDetPersonNUE_02  { 
            get { return m_IsValidDetPersonNUE_02; }
            set {
                if (value != m_IsValidDetPersonNUE_02) 
                {
                    // The value is reset to 0 on any change of flag, so turning the element back
                    // on yields 0 and not its earlier number.
                    DetPersonNUE_02 = (BigInteger)0;
                    m_IsValidDetPersonNUE_02 = value;
                }
            }
        }


        /// <summary>
        /// Third integer element, bound to IsValidDetPersonNUE_03.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonNUE_03", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_03", null, Conversions.ConversionType.Integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger DetPersonNUE_03 {
            get { 
                if (!m_IsValidDetPersonNUE_03)
                    throw new LtInvalidStateException("The Property DetPersonNUE_03 is not valid. Set DetPersonNUE_03Valid = true");
                return m_DetPersonNUE_03; 
            }
            set {
                // Index 9 for the third integer element.
                CheckElementRestriction(9, value );
                m_IsValidDetPersonNUE_03 = true;
                m_DetPersonNUE_03 = value; 
            }
        }

        public bool IsValidDetPersonNUE_03  { 
            get { return m_IsValidDetPersonNUE_03; }
            set {
                if (value != m_IsValidDetPersonNUE_03) 
                {
                    DetPersonNUE_03 = (BigInteger)0;
                    m_IsValidDetPersonNUE_03 = value;
                }
            }
        }


        /// <summary>
        /// Fourth integer element, bound to IsValidDetPersonNUE_04.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonNUE_04", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_04", null, Conversions.ConversionType.Integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger DetPersonNUE_04 {
            get { 
                if (!m_IsValidDetPersonNUE_04)
                    throw new LtInvalidStateException("The Property DetPersonNUE_04 is not valid. Set DetPersonNUE_04Valid = true");
                return m_DetPersonNUE_04; 
            }
            set {
                // Index 10 for the fourth integer element.
                CheckElementRestriction(10, value );
                m_IsValidDetPersonNUE_04 = true;
                m_DetPersonNUE_04 = value; 
            }
        }

        public bool IsValidDetPersonNUE_04  { 
            get { return m_IsValidDetPersonNUE_04; }
            set {
                if (value != m_IsValidDetPersonNUE_04) 
                {
                    DetPersonNUE_04 = (BigInteger)0;
                    m_IsValidDetPersonNUE_04 = value;
                }
            }
        }


        /// <summary>
        /// Fifth integer element, bound to IsValidDetPersonNUE_05.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonNUE_05", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_05", null, Conversions.ConversionType.Integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger DetPersonNUE_05 {
            get { 
                if (!m_IsValidDetPersonNUE_05)
                    throw new LtInvalidStateException("The Property DetPersonNUE_05 is not valid. Set DetPersonNUE_05Valid = true");
                return m_DetPersonNUE_05; 
            }
            set {
                // Index 11 for the fifth integer element.
                CheckElementRestriction(11, value );
                m_IsValidDetPersonNUE_05 = true;
                m_DetPersonNUE_05 = value; 
            }
        }

        public bool IsValidDetPersonNUE_05  { 
            get { return m_IsValidDetPersonNUE_05; }
            set {
                if (value != m_IsValidDetPersonNUE_05) 
                {
                    DetPersonNUE_05 = (BigInteger)0;
                    m_IsValidDetPersonNUE_05 = value;
                }
            }
        }


        /// <summary>
        /// Last integer element, bound to IsValidDetPersonNUE_06.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonNUE_06", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_06", null, Conversions.ConversionType.Integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public BigInteger DetPersonNUE_06 {
            get { 
                if (!m_IsValidDetPersonNUE_06)
                    throw new LtInvalidStateException("The Property DetPersonNUE_06 is not valid. Set DetPersonNUE_06Valid = true");
                return m_DetPersonNUE_06; 
            }
            set {
                // Index 12 ends the integer group. The decimal elements continue from 13.
                CheckElementRestriction(12, value );
                m_IsValidDetPersonNUE_06 = true;
                m_DetPersonNUE_06 = value; 
            }
        }

        public bool IsValidDetPersonNUE_06  { 
            get { return m_IsValidDetPersonNUE_06; }
            set {
                if (value != m_IsValidDetPersonNUE_06) 
                {
                    DetPersonNUE_06 = (BigInteger)0;
                    m_IsValidDetPersonNUE_06 = value;
                }
            }
        }


        /// <summary>
        /// The decimal elements declare Decimal conversion with the Collapse rule and follow the
        /// same flag pattern as the integers.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonNUD_01", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_01", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public decimal DetPersonNUD_01 {
            get { 
                if (!m_IsValidDetPersonNUD_01)
                    throw new LtInvalidStateException("The Property DetPersonNUD_01 is not valid. Set DetPersonNUD_01Valid = true");
                return m_DetPersonNUD_01; 
            }
            set {
                // Index 13 is the first decimal element.
                CheckElementRestriction(13, value );
                // A zero amount assigned here counts as present, just as 0 does for the integers.
                m_IsValidDetPersonNUD_01 = true;
                m_DetPersonNUD_01 = value; 
            }
        }

        public bool IsValidDetPersonNUD_01  { 
            get { return m_IsValidDetPersonNUD_01; }
            set {
                if (value != m_IsValidDetPersonNUD_01) 
                {
                    // default(decimal) is zero, so clearing and re-enabling the element both leave
                    // zero stored.
                    DetPersonNUD_01 = default(decimal);
                    m_IsValidDetPersonNUD_01 = value;
                }
            }
        }


        /// <summary>
        /// Second decimal element, bound to IsValidDetPersonNUD_02.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonNUD_02", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_02", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public decimal DetPersonNUD_02 {
            get { 
                if (!m_IsValidDetPersonNUD_02)
                    throw new LtInvalidStateException("The Property DetPersonNUD_02 is not valid. Set DetPersonNUD_02Valid = true");
                return m_DetPersonNUD_02; 
            }
            set {
                // Index 14 for the second decimal element.
                CheckElementRestriction(14, value );
                m_IsValidDetPersonNUD_02 = true;
                m_DetPersonNUD_02 = value; 
            }
        }

        public bool IsValidDetPersonNUD_02  { 
            get { return m_IsValidDetPersonNUD_02; }
            set {
                if (value != m_IsValidDetPersonNUD_02) 
                {
                    DetPersonNUD_02 = default(decimal);
                    m_IsValidDetPersonNUD_02 = value;
                }
            }
        }


        /// <summary>
        /// Third decimal element, bound to IsValidDetPersonNUD_03.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonNUD_03", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_03", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public decimal DetPersonNUD_03 {
            get { 
                if (!m_IsValidDetPersonNUD_03)
                    throw new LtInvalidStateException("The Property DetPersonNUD_03 is not valid. Set DetPersonNUD_03Valid = true");
                return m_DetPersonNUD_03; 
            }
            set {
                // Index 15 for the third decimal element.
                CheckElementRestriction(15, value );
                m_IsValidDetPersonNUD_03 = true;
                m_DetPersonNUD_03 = value; 
            }
        }

        public bool IsValidDetPersonNUD_03  { 
            get { return m_IsValidDetPersonNUD_03; }
            set {
                if (value != m_IsValidDetPersonNUD_03) 
                {
                    DetPersonNUD_03 = default(decimal);
                    m_IsValidDetPersonNUD_03 = value;
                }
            }
        }


        /// <summary>
        /// Fourth decimal element, bound to IsValidDetPersonNUD_04.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonNUD_04", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_04", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public decimal DetPersonNUD_04 {
            get { 
                if (!m_IsValidDetPersonNUD_04)
                    throw new LtInvalidStateException("The Property DetPersonNUD_04 is not valid. Set DetPersonNUD_04Valid = true");
                return m_DetPersonNUD_04; 
            }
            set {
                // Index 16 for the fourth decimal element.
                CheckElementRestriction(16, value );
                m_IsValidDetPersonNUD_04 = true;
                m_DetPersonNUD_04 = value; 
            }
        }

        public bool IsValidDetPersonNUD_04  { 
            get { return m_IsValidDetPersonNUD_04; }
            set {
                if (value != m_IsValidDetPersonNUD_04) 
                {
                    DetPersonNUD_04 = default(decimal);
                    m_IsValidDetPersonNUD_04 = value;
                }
            }
        }


        /// <summary>
        /// Fifth decimal element, bound to IsValidDetPersonNUD_05.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonNUD_05", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_05", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public decimal DetPersonNUD_05 {
            get { 
                if (!m_IsValidDetPersonNUD_05)
                    throw new LtInvalidStateException("The Property DetPersonNUD_05 is not valid. Set DetPersonNUD_05Valid = true");
                return m_DetPersonNUD_05; 
            }
            set {
                // Index 17 for the fifth decimal element.
                CheckElementRestriction(17, value );
                m_IsValidDetPersonNUD_05 = true;
                m_DetPersonNUD_05 = value; 
            }
        }

        public bool IsValidDetPersonNUD_05  { 
            get { return m_IsValidDetPersonNUD_05; }
            set {
                if (value != m_IsValidDetPersonNUD_05) 
                {
                    DetPersonNUD_05 = default(decimal);
                    m_IsValidDetPersonNUD_05 = value;
                }
            }
        }


        /// <summary>
        /// Last decimal element, bound to IsValidDetPersonNUD_06.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonNUD_06", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_06", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public decimal DetPersonNUD_06 {
            get { 
                if (!m_IsValidDetPersonNUD_06)
                    throw new LtInvalidStateException("The Property DetPersonNUD_06 is not valid. Set DetPersonNUD_06Valid = true");
                return m_DetPersonNUD_06; 
            }
            set {
                // Index 18 ends the decimal group. The dates use 19 and 20.
                CheckElementRestriction(18, value );
                m_IsValidDetPersonNUD_06 = true;
                m_DetPersonNUD_06 = value; 
            }
        }

        public bool IsValidDetPersonNUD_06  { 
            get { return m_IsValidDetPersonNUD_06; }
            set {
                if (value != m_IsValidDetPersonNUD_06) 
                {
                    DetPersonNUD_06 = default(decimal);
                    m_IsValidDetPersonNUD_06 = value;
                }
            }
        }


        /// <summary>
        /// The date elements declare Date conversion. Unlike every other element here, their
        /// attribute carries 2000-01-01 and 2050-12-31 in the positions that the other elements
        /// leave empty.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonFEC_01", "http://www.sii.cl/SiiDte", "IsValidDetPersonFEC_01", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
        public XmlDateTime DetPersonFEC_01 {
            get { 
                if (!m_IsValidDetPersonFEC_01)
                    throw new LtInvalidStateException("The Property DetPersonFEC_01 is not valid. Set DetPersonFEC_01Valid = true");
                // This returns the held instance itself, the same one the setter writes into, and
                // not a new copy.
                return m_DetPersonFEC_01; 
            }
            set {
                // Index 19 is the first date element. The check runs before SetDateTime, so a
                // rejected date leaves both the instance and the flag unchanged.
                CheckElementRestriction(19, value );
                m_IsValidDetPersonFEC_01 = true;
                // The date is written into the held instance with that instance's own Type. The
                // field therefore keeps its date type, whatever type the assigned value carries.
                m_DetPersonFEC_01.SetDateTime( value, m_DetPersonFEC_01.Type ); 
            }
        }

        public bool IsValidDetPersonFEC_01  { 
            get { return m_IsValidDetPersonFEC_01; }
            set {
                if (value != m_IsValidDetPersonFEC_01) 
                {
                    // The reset stores a fresh date-type instance straight in the field, without
                    // the index 19 check and without touching the flag. The next line then stores
                    // the requested flag.
                    m_DetPersonFEC_01 = new XmlDateTime(XmlDateTime.DateType.XmlDate);
                    m_IsValidDetPersonFEC_01 = value;
                }
            }
        }


        /// <summary>
        /// Second date element, bound to IsValidDetPersonFEC_02 and carrying the same two date
        /// strings as the first.
        /// </summary>
        [ElementInfoSeqPrimOpt("DetPersonFEC_02", "http://www.sii.cl/SiiDte", "IsValidDetPersonFEC_02", null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
        public XmlDateTime DetPersonFEC_02 {
            get { 
                if (!m_IsValidDetPersonFEC_02)
                    throw new LtInvalidStateException("The Property DetPersonFEC_02 is not valid. Set DetPersonFEC_02Valid = true");
                return m_DetPersonFEC_02; 
            }
            set {
                // Index 20 is the last element in the sequence.
                CheckElementRestriction(20, value );
                m_IsValidDetPersonFEC_02 = true;
                // As with the first date, the value goes into the existing instance and not by
                // replacing the reference. This keeps the instance that Clone copies separate from
                // any caller's object.
                m_DetPersonFEC_02.SetDateTime( value, m_DetPersonFEC_02.Type ); 
            }
        }

        public bool IsValidDetPersonFEC_02  { 
            get { return m_IsValidDetPersonFEC_02; }
            set {
                if (value != m_IsValidDetPersonFEC_02) 
                {
                    // Turning this element off or on always leaves a fresh date-type value stored,
                    // never the previous date.
                    m_DetPersonFEC_02 = new XmlDateTime(XmlDateTime.DateType.XmlDate);
                    m_IsValidDetPersonFEC_02 = value;
                }
            }
        }


        /// <summary>
        /// Returns the same namespace as TargetNamespace and the class attribute.
        /// </summary>
        public override string Namespace
        {
            get { return "http://www.sii.cl/SiiDte"; }
        }

        /// <summary>
        /// Returns this object itself, since the class serves as its own XmlObjectBase.
        /// </summary>
        public override XmlObjectBase GetBase()
        {
            return this;
        }
    }
}
