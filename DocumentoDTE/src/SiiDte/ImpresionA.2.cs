namespace DocumentoDTE.SiiDte {
    
    /// <summary>
    /// Machine generated representation of XmlSchemaComplexType 'ImpresionA'.
    /// </summary>
    [global::LiquidTechnologies.Runtime.Net20.XmlObjectInfo((global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.None), (global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element), "Impresion", "http://www.sii.cl/SiiDte", true, false, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null, false)]
    public class ImpresionA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {
        
        /// <summary>
        /// Used to check if the property value Personalizado_01 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_01 ;
        
        /// <summary>
        /// Value used for property Personalizado_01
        /// </summary>
        protected string m_Personalizado_01;
        
        /// <summary>
        /// Used to check if the property value Personalizado_02 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_02 ;
        
        /// <summary>
        /// Value used for property Personalizado_02
        /// </summary>
        protected string m_Personalizado_02;
        
        /// <summary>
        /// Used to check if the property value Personalizado_03 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_03 ;
        
        /// <summary>
        /// Value used for property Personalizado_03
        /// </summary>
        protected string m_Personalizado_03;
        
        /// <summary>
        /// Used to check if the property value Personalizado_04 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_04 ;
        
        /// <summary>
        /// Value used for property Personalizado_04
        /// </summary>
        protected string m_Personalizado_04;
        
        /// <summary>
        /// Used to check if the property value Personalizado_05 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_05 ;
        
        /// <summary>
        /// Value used for property Personalizado_05
        /// </summary>
        protected string m_Personalizado_05;
        
        /// <summary>
        /// Used to check if the property value Personalizado_06 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_06 ;
        
        /// <summary>
        /// Value used for property Personalizado_06
        /// </summary>
        protected string m_Personalizado_06;
        
        /// <summary>
        /// Used to check if the property value Personalizado_07 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_07 ;
        
        /// <summary>
        /// Value used for property Personalizado_07
        /// </summary>
        protected string m_Personalizado_07;
        
        /// <summary>
        /// Used to check if the property value Personalizado_08 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_08 ;
        
        /// <summary>
        /// Value used for property Personalizado_08
        /// </summary>
        protected string m_Personalizado_08;
        
        /// <summary>
        /// Used to check if the property value Personalizado_09 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_09 ;
        
        /// <summary>
        /// Value used for property Personalizado_09
        /// </summary>
        protected string m_Personalizado_09;
        
        /// <summary>
        /// Used to check if the property value Personalizado_10 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_10 ;
        
        /// <summary>
        /// Value used for property Personalizado_10
        /// </summary>
        protected string m_Personalizado_10;
        
        /// <summary>
        /// Used to check if the property value Personalizado_11 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_11 ;
        
        /// <summary>
        /// Value used for property Personalizado_11
        /// </summary>
        protected string m_Personalizado_11;
        
        /// <summary>
        /// Used to check if the property value Personalizado_12 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_12 ;
        
        /// <summary>
        /// Value used for property Personalizado_12
        /// </summary>
        protected string m_Personalizado_12;
        
        /// <summary>
        /// Used to check if the property value Personalizado_13 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_13 ;
        
        /// <summary>
        /// Value used for property Personalizado_13
        /// </summary>
        protected string m_Personalizado_13;
        
        /// <summary>
        /// Used to check if the property value Personalizado_14 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_14 ;
        
        /// <summary>
        /// Value used for property Personalizado_14
        /// </summary>
        protected string m_Personalizado_14;
        
        /// <summary>
        /// Used to check if the property value Personalizado_15 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_15 ;
        
        /// <summary>
        /// Value used for property Personalizado_15
        /// </summary>
        protected string m_Personalizado_15;
        
        /// <summary>
        /// Used to check if the property value Personalizado_16 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_16 ;
        
        /// <summary>
        /// Value used for property Personalizado_16
        /// </summary>
        protected string m_Personalizado_16;
        
        /// <summary>
        /// Used to check if the property value Personalizado_17 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_17 ;
        
        /// <summary>
        /// Value used for property Personalizado_17
        /// </summary>
        protected string m_Personalizado_17;
        
        /// <summary>
        /// Used to check if the property value Personalizado_18 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_18 ;
        
        /// <summary>
        /// Value used for property Personalizado_18
        /// </summary>
        protected string m_Personalizado_18;
        
        /// <summary>
        /// Used to check if the property value Personalizado_19 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_19 ;
        
        /// <summary>
        /// Value used for property Personalizado_19
        /// </summary>
        protected string m_Personalizado_19;
        
        /// <summary>
        /// Used to check if the property value Personalizado_20 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_20 ;
        
        /// <summary>
        /// Value used for property Personalizado_20
        /// </summary>
        protected string m_Personalizado_20;
        
        /// <summary>
        /// Used to check if the property value Personalizado_21 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_21 ;
        
        /// <summary>
        /// Value used for property Personalizado_21
        /// </summary>
        protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_Personalizado_21;
        
        /// <summary>
        /// Used to check if the property value Personalizado_22 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_22 ;
        
        /// <summary>
        /// Value used for property Personalizado_22
        /// </summary>
        protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_Personalizado_22;
        
        /// <summary>
        /// Used to check if the property value Personalizado_23 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_23 ;
        
        /// <summary>
        /// Value used for property Personalizado_23
        /// </summary>
        protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_Personalizado_23;
        
        /// <summary>
        /// Used to check if the property value Personalizado_24 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_24 ;
        
        /// <summary>
        /// Value used for property Personalizado_24
        /// </summary>
        protected decimal m_Personalizado_24;
        
        /// <summary>
        /// Used to check if the property value Personalizado_25 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_25 ;
        
        /// <summary>
        /// Value used for property Personalizado_25
        /// </summary>
        protected decimal m_Personalizado_25;
        
        /// <summary>
        /// Used to check if the property value Personalizado_26 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_26 ;
        
        /// <summary>
        /// Value used for property Personalizado_26
        /// </summary>
        protected decimal m_Personalizado_26;
        
        /// <summary>
        /// Used to check if the property value Personalizado_27 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_27 ;
        
        /// <summary>
        /// Value used for property Personalizado_27
        /// </summary>
        protected global::LiquidTechnologies.Runtime.Net20.XmlDateTime m_Personalizado_27;
        
        /// <summary>
        /// Used to check if the property value Personalizado_28 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_28 ;
        
        /// <summary>
        /// Value used for property Personalizado_28
        /// </summary>
        protected global::LiquidTechnologies.Runtime.Net20.XmlDateTime m_Personalizado_28;
        
        /// <summary>
        /// Used to check if the property value Personalizado_29 is valid
        /// </summary>
        protected bool m_IsValidPersonalizado_29 ;
        
        /// <summary>
        /// Value used for property Personalizado_29
        /// </summary>
        protected global::LiquidTechnologies.Runtime.Net20.XmlDateTime m_Personalizado_29;
        
/// <summary>
/// Initialises an object representing the element ImpresionA
/// </summary>    
        
        public ImpresionA() {                 
            _elementName = "Impresion";
            Init();
        }
/// <summary>
/// Initialises an object representing the element ImpresionA with the element name and specified namespace 
/// </summary>        
        
        /// <param name="elementName">Specify the name of the Xml element that this ImpresionA represents</param>        
        public ImpresionA(string elementName){         
            _elementName = elementName;
            Init();
        }

        protected override void Init(){

            DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            
            m_Personalizado_01 = "";
            m_IsValidPersonalizado_01  = false;
            m_Personalizado_02 = "";
            m_IsValidPersonalizado_02  = false;
            m_Personalizado_03 = "";
            m_IsValidPersonalizado_03  = false;
            m_Personalizado_04 = "";
            m_IsValidPersonalizado_04  = false;
            m_Personalizado_05 = "";
            m_IsValidPersonalizado_05  = false;
            m_Personalizado_06 = "";
            m_IsValidPersonalizado_06  = false;
            m_Personalizado_07 = "";
            m_IsValidPersonalizado_07  = false;
            m_Personalizado_08 = "";
            m_IsValidPersonalizado_08  = false;
            m_Personalizado_09 = "";
            m_IsValidPersonalizado_09  = false;
            m_Personalizado_10 = "";
            m_IsValidPersonalizado_10  = false;
            m_Personalizado_11 = "";
            m_IsValidPersonalizado_11  = false;
            m_Personalizado_12 = "";
            m_IsValidPersonalizado_12  = false;
            m_Personalizado_13 = "";
            m_IsValidPersonalizado_13  = false;
            m_Personalizado_14 = "";
            m_IsValidPersonalizado_14  = false;
            m_Personalizado_15 = "";
            m_IsValidPersonalizado_15  = false;
            m_Personalizado_16 = "";
            m_IsValidPersonalizado_16  = false;
            m_Personalizado_17 = "";
            m_IsValidPersonalizado_17  = false;
            m_Personalizado_18 = "";
            m_IsValidPersonalizado_18  = false;
            m_Personalizado_19 = "";
            m_IsValidPersonalizado_19  = false;
            m_Personalizado_20 = "";
            m_IsValidPersonalizado_20  = false;
            m_Personalizado_21 = (global::LiquidTechnologies.Runtime.Net20.BigInteger)0;
            m_IsValidPersonalizado_21  = false;
            m_Personalizado_22 = (global::LiquidTechnologies.Runtime.Net20.BigInteger)0;
            m_IsValidPersonalizado_22  = false;
            m_Personalizado_23 = (global::LiquidTechnologies.Runtime.Net20.BigInteger)0;
            m_IsValidPersonalizado_23  = false;
            m_Personalizado_24 = 0;
            m_IsValidPersonalizado_24  = false;
            m_Personalizado_25 = 0;
            m_IsValidPersonalizado_25  = false;
            m_Personalizado_26 = 0;
            m_IsValidPersonalizado_26  = false;
            m_Personalizado_27 = new global::LiquidTechnologies.Runtime.Net20.XmlDateTime(global::LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
            m_IsValidPersonalizado_27  = false;
            m_Personalizado_28 = new global::LiquidTechnologies.Runtime.Net20.XmlDateTime(global::LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
            m_IsValidPersonalizado_28  = false;
            m_Personalizado_29 = new global::LiquidTechnologies.Runtime.Net20.XmlDateTime(global::LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
            m_IsValidPersonalizado_29  = false;

        }
 
        #region ImpresionA Clone() Method
        
        
    /// <summary>
/// Clones an object of type ImpresionA
/// </summary>
/// <returns>A clone of this instance</returns>
        public override object Clone(){

            ImpresionA _ImpresionAType = new ImpresionA(_elementName);
            
                    
            _ImpresionAType.m_Personalizado_01 = m_Personalizado_01;
            _ImpresionAType.m_IsValidPersonalizado_01 = m_IsValidPersonalizado_01;

            _ImpresionAType.m_Personalizado_02 = m_Personalizado_02;
            _ImpresionAType.m_IsValidPersonalizado_02 = m_IsValidPersonalizado_02;

            _ImpresionAType.m_Personalizado_03 = m_Personalizado_03;
            _ImpresionAType.m_IsValidPersonalizado_03 = m_IsValidPersonalizado_03;

            _ImpresionAType.m_Personalizado_04 = m_Personalizado_04;
            _ImpresionAType.m_IsValidPersonalizado_04 = m_IsValidPersonalizado_04;

            _ImpresionAType.m_Personalizado_05 = m_Personalizado_05;
            _ImpresionAType.m_IsValidPersonalizado_05 = m_IsValidPersonalizado_05;

            _ImpresionAType.m_Personalizado_06 = m_Personalizado_06;
            _ImpresionAType.m_IsValidPersonalizado_06 = m_IsValidPersonalizado_06;

            _ImpresionAType.m_Personalizado_07 = m_Personalizado_07;
            _ImpresionAType.m_IsValidPersonalizado_07 = m_IsValidPersonalizado_07;

            _ImpresionAType.m_Personalizado_08 = m_Personalizado_08;
            _ImpresionAType.m_IsValidPersonalizado_08 = m_IsValidPersonalizado_08;

            _ImpresionAType.m_Personalizado_09 = m_Personalizado_09;
            _ImpresionAType.m_IsValidPersonalizado_09 = m_IsValidPersonalizado_09;

            _ImpresionAType.m_Personalizado_10 = m_Personalizado_10;
            _ImpresionAType.m_IsValidPersonalizado_10 = m_IsValidPersonalizado_10;

            _ImpresionAType.m_Personalizado_11 = m_Personalizado_11;
            _ImpresionAType.m_IsValidPersonalizado_11 = m_IsValidPersonalizado_11;

            _ImpresionAType.m_Personalizado_12 = m_Personalizado_12;
            _ImpresionAType.m_IsValidPersonalizado_12 = m_IsValidPersonalizado_12;

            _ImpresionAType.m_Personalizado_13 = m_Personalizado_13;
            _ImpresionAType.m_IsValidPersonalizado_13 = m_IsValidPersonalizado_13;

            _ImpresionAType.m_Personalizado_14 = m_Personalizado_14;
            _ImpresionAType.m_IsValidPersonalizado_14 = m_IsValidPersonalizado_14;

            _ImpresionAType.m_Personalizado_15 = m_Personalizado_15;
            _ImpresionAType.m_IsValidPersonalizado_15 = m_IsValidPersonalizado_15;

            _ImpresionAType.m_Personalizado_16 = m_Personalizado_16;
            _ImpresionAType.m_IsValidPersonalizado_16 = m_IsValidPersonalizado_16;

            _ImpresionAType.m_Personalizado_17 = m_Personalizado_17;
            _ImpresionAType.m_IsValidPersonalizado_17 = m_IsValidPersonalizado_17;

            _ImpresionAType.m_Personalizado_18 = m_Personalizado_18;
            _ImpresionAType.m_IsValidPersonalizado_18 = m_IsValidPersonalizado_18;

            _ImpresionAType.m_Personalizado_19 = m_Personalizado_19;
            _ImpresionAType.m_IsValidPersonalizado_19 = m_IsValidPersonalizado_19;

            _ImpresionAType.m_Personalizado_20 = m_Personalizado_20;
            _ImpresionAType.m_IsValidPersonalizado_20 = m_IsValidPersonalizado_20;

            _ImpresionAType.m_Personalizado_21 = m_Personalizado_21;
            _ImpresionAType.m_IsValidPersonalizado_21 = m_IsValidPersonalizado_21;

            _ImpresionAType.m_Personalizado_22 = m_Personalizado_22;
            _ImpresionAType.m_IsValidPersonalizado_22 = m_IsValidPersonalizado_22;

            _ImpresionAType.m_Personalizado_23 = m_Personalizado_23;
            _ImpresionAType.m_IsValidPersonalizado_23 = m_IsValidPersonalizado_23;

            _ImpresionAType.m_Personalizado_24 = m_Personalizado_24;
            _ImpresionAType.m_IsValidPersonalizado_24 = m_IsValidPersonalizado_24;

            _ImpresionAType.m_Personalizado_25 = m_Personalizado_25;
            _ImpresionAType.m_IsValidPersonalizado_25 = m_IsValidPersonalizado_25;

            _ImpresionAType.m_Personalizado_26 = m_Personalizado_26;
            _ImpresionAType.m_IsValidPersonalizado_26 = m_IsValidPersonalizado_26;

            _ImpresionAType.m_Personalizado_27 = (global::LiquidTechnologies.Runtime.Net20.XmlDateTime)m_Personalizado_27.Clone();
            _ImpresionAType.m_IsValidPersonalizado_27 = m_IsValidPersonalizado_27;

            _ImpresionAType.m_Personalizado_28 = (global::LiquidTechnologies.Runtime.Net20.XmlDateTime)m_Personalizado_28.Clone();
            _ImpresionAType.m_IsValidPersonalizado_28 = m_IsValidPersonalizado_28;
            
            _ImpresionAType.m_Personalizado_29 = (global::LiquidTechnologies.Runtime.Net20.XmlDateTime)m_Personalizado_29.Clone();
            _ImpresionAType.m_IsValidPersonalizado_29 = m_IsValidPersonalizado_29;
            
            
            return _ImpresionAType;
        }
        #endregion
        
        /// <summary>The target namespace of this Xml Object</summary>
        protected override string TargetNamespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_01'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_01", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_01", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_01 {
            get {
                if (m_IsValidPersonalizado_01 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_01 is not valid. Set Personalizado_01Valid = true");
                }
                return m_Personalizado_01;
            }
            set {
                CheckElementRestriction(0, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_01 = true;
                m_Personalizado_01 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_01 is valid
        /// </summary>  
        public bool IsValidPersonalizado_01 {
            get {
                return m_IsValidPersonalizado_01;
            }
            set {
                if (value != m_IsValidPersonalizado_01) {

                   Personalizado_01 = "";

                   m_IsValidPersonalizado_01  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_02'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_02", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_02", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_02 {
            get {
                if (m_IsValidPersonalizado_02 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_02 is not valid. Set Personalizado_02Valid = true");
                }
                return m_Personalizado_02;
            }
            set {
                CheckElementRestriction(1, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_02 = true;
                m_Personalizado_02 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_02 is valid
        /// </summary>  
        public bool IsValidPersonalizado_02 {
            get {
                return m_IsValidPersonalizado_02;
            }
            set {
                if (value != m_IsValidPersonalizado_02) {

                   Personalizado_02 = "";

                   m_IsValidPersonalizado_02  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_03'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_03", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_03", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_03 {
            get {
                if (m_IsValidPersonalizado_03 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_03 is not valid. Set Personalizado_03Valid = true");
                }
                return m_Personalizado_03;
            }
            set {
                CheckElementRestriction(2, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_03 = true;
                m_Personalizado_03 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_03 is valid
        /// </summary>  
        public bool IsValidPersonalizado_03 {
            get {
                return m_IsValidPersonalizado_03;
            }
            set {
                if (value != m_IsValidPersonalizado_03) {

                   Personalizado_03 = "";

                   m_IsValidPersonalizado_03  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_04'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_04", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_04", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_04 {
            get {
                if (m_IsValidPersonalizado_04 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_04 is not valid. Set Personalizado_04Valid = true");
                }
                return m_Personalizado_04;
            }
            set {
                CheckElementRestriction(3, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_04 = true;
                m_Personalizado_04 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_04 is valid
        /// </summary>  
        public bool IsValidPersonalizado_04 {
            get {
                return m_IsValidPersonalizado_04;
            }
            set {
                if (value != m_IsValidPersonalizado_04) {

                   Personalizado_04 = "";

                   m_IsValidPersonalizado_04  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_05'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_05", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_05", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_05 {
            get {
                if (m_IsValidPersonalizado_05 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_05 is not valid. Set Personalizado_05Valid = true");
                }
                return m_Personalizado_05;
            }
            set {
                CheckElementRestriction(4, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_05 = true;
                m_Personalizado_05 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_05 is valid
        /// </summary>  
        public bool IsValidPersonalizado_05 {
            get {
                return m_IsValidPersonalizado_05;
            }
            set {
                if (value != m_IsValidPersonalizado_05) {

                   Personalizado_05 = "";

                   m_IsValidPersonalizado_05  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_06'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_06", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_06", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_06 {
            get {
                if (m_IsValidPersonalizado_06 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_06 is not valid. Set Personalizado_06Valid = true");
                }
                return m_Personalizado_06;
            }
            set {
                CheckElementRestriction(5, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_06 = true;
                m_Personalizado_06 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_06 is valid
        /// </summary>  
        public bool IsValidPersonalizado_06 {
            get {
                return m_IsValidPersonalizado_06;
            }
            set {
                if (value != m_IsValidPersonalizado_06) {

                   Personalizado_06 = "";

                   m_IsValidPersonalizado_06  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_07'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_07", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_07", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_07 {
            get {
                if (m_IsValidPersonalizado_07 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_07 is not valid. Set Personalizado_07Valid = true");
                }
                return m_Personalizado_07;
            }
            set {
                CheckElementRestriction(6, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_07 = true;
                m_Personalizado_07 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_07 is valid
        /// </summary>  
        public bool IsValidPersonalizado_07 {
            get {
                return m_IsValidPersonalizado_07;
            }
            set {
                if (value != m_IsValidPersonalizado_07) {

                   Personalizado_07 = "";

                   m_IsValidPersonalizado_07  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_08'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_08", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_08", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_08 {
            get {
                if (m_IsValidPersonalizado_08 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_08 is not valid. Set Personalizado_08Valid = true");
                }
                return m_Personalizado_08;
            }
            set {
                CheckElementRestriction(7, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_08 = true;
                m_Personalizado_08 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_08 is valid
        /// </summary>  
        public bool IsValidPersonalizado_08 {
            get {
                return m_IsValidPersonalizado_08;
            }
            set {
                if (value != m_IsValidPersonalizado_08) {

                   Personalizado_08 = "";

                   m_IsValidPersonalizado_08  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_09'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_09", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_09", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_09 {
            get {
                if (m_IsValidPersonalizado_09 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_09 is not valid. Set Personalizado_09Valid = true");
                }
                return m_Personalizado_09;
            }
            set {
                CheckElementRestriction(8, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_09 = true;
                m_Personalizado_09 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_09 is valid
        /// </summary>  
        public bool IsValidPersonalizado_09 {
            get {
                return m_IsValidPersonalizado_09;
            }
            set {
                if (value != m_IsValidPersonalizado_09) {

                   Personalizado_09 = "";

                   m_IsValidPersonalizado_09  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_10'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_10", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_10", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_10 {
            get {
                if (m_IsValidPersonalizado_10 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_10 is not valid. Set Personalizado_10Valid = true");
                }
                return m_Personalizado_10;
            }
            set {
                CheckElementRestriction(9, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_10 = true;
                m_Personalizado_10 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_10 is valid
        /// </summary>  
        public bool IsValidPersonalizado_10 {
            get {
                return m_IsValidPersonalizado_10;
            }
            set {
                if (value != m_IsValidPersonalizado_10) {

                   Personalizado_10 = "";

                   m_IsValidPersonalizado_10  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_11'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_11", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_11", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_11 {
            get {
                if (m_IsValidPersonalizado_11 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_11 is not valid. Set Personalizado_11Valid = true");
                }
                return m_Personalizado_11;
            }
            set {
                CheckElementRestriction(10, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_11 = true;
                m_Personalizado_11 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_11 is valid
        /// </summary>  
        public bool IsValidPersonalizado_11 {
            get {
                return m_IsValidPersonalizado_11;
            }
            set {
                if (value != m_IsValidPersonalizado_11) {

                   Personalizado_11 = "";

                   m_IsValidPersonalizado_11  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_12'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_12", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_12", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_12 {
            get {
                if (m_IsValidPersonalizado_12 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_12 is not valid. Set Personalizado_12Valid = true");
                }
                return m_Personalizado_12;
            }
            set {
                CheckElementRestriction(11, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_12 = true;
                m_Personalizado_12 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_12 is valid
        /// </summary>  
        public bool IsValidPersonalizado_12 {
            get {
                return m_IsValidPersonalizado_12;
            }
            set {
                if (value != m_IsValidPersonalizado_12) {

                   Personalizado_12 = "";

                   m_IsValidPersonalizado_12  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_13'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_13", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_13", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_13 {
            get {
                if (m_IsValidPersonalizado_13 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_13 is not valid. Set Personalizado_13Valid = true");
                }
                return m_Personalizado_13;
            }
            set {
                CheckElementRestriction(12, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_13 = true;
                m_Personalizado_13 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_13 is valid
        /// </summary>  
        public bool IsValidPersonalizado_13 {
            get {
                return m_IsValidPersonalizado_13;
            }
            set {
                if (value != m_IsValidPersonalizado_13) {

                   Personalizado_13 = "";

                   m_IsValidPersonalizado_13  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_14'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_14", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_14", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_14 {
            get {
                if (m_IsValidPersonalizado_14 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_14 is not valid. Set Personalizado_14Valid = true");
                }
                return m_Personalizado_14;
            }
            set {
                CheckElementRestriction(13, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_14 = true;
                m_Personalizado_14 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_14 is valid
        /// </summary>  
        public bool IsValidPersonalizado_14 {
            get {
                return m_IsValidPersonalizado_14;
            }
            set {
                if (value != m_IsValidPersonalizado_14) {

                   Personalizado_14 = "";

                   m_IsValidPersonalizado_14  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_15'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_15", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_15", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_15 {
            get {
                if (m_IsValidPersonalizado_15 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_15 is not valid. Set Personalizado_15Valid = true");
                }
                return m_Personalizado_15;
            }
            set {
                CheckElementRestriction(14, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_15 = true;
                m_Personalizado_15 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_15 is valid
        /// </summary>  
        public bool IsValidPersonalizado_15 {
            get {
                return m_IsValidPersonalizado_15;
            }
            set {
                if (value != m_IsValidPersonalizado_15) {

                   Personalizado_15 = "";

                   m_IsValidPersonalizado_15  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_16'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_16", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_16", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_16 {
            get {
                if (m_IsValidPersonalizado_16 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_16 is not valid. Set Personalizado_16Valid = true");
                }
                return m_Personalizado_16;
            }
            set {
                CheckElementRestriction(15, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_16 = true;
                m_Personalizado_16 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_16 is valid
        /// </summary>  
        public bool IsValidPersonalizado_16 {
            get {
                return m_IsValidPersonalizado_16;
            }
            set {
                if (value != m_IsValidPersonalizado_16) {

                   Personalizado_16 = "";

                   m_IsValidPersonalizado_16  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_17'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_17", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_17", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_17 {
            get {
                if (m_IsValidPersonalizado_17 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_17 is not valid. Set Personalizado_17Valid = true");
                }
                return m_Personalizado_17;
            }
            set {
                CheckElementRestriction(16, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_17 = true;
                m_Personalizado_17 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_17 is valid
        /// </summary>  
        public bool IsValidPersonalizado_17 {
            get {
                return m_IsValidPersonalizado_17;
            }
            set {
                if (value != m_IsValidPersonalizado_17) {

                   Personalizado_17 = "";

                   m_IsValidPersonalizado_17  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_18'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_18", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_18", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_18 {
            get {
                if (m_IsValidPersonalizado_18 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_18 is not valid. Set Personalizado_18Valid = true");
                }
                return m_Personalizado_18;
            }
            set {
                CheckElementRestriction(17, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_18 = true;
                m_Personalizado_18 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_18 is valid
        /// </summary>  
        public bool IsValidPersonalizado_18 {
            get {
                return m_IsValidPersonalizado_18;
            }
            set {
                if (value != m_IsValidPersonalizado_18) {

                   Personalizado_18 = "";

                   m_IsValidPersonalizado_18  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_19'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_19", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_19", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_19 {
            get {
                if (m_IsValidPersonalizado_19 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_19 is not valid. Set Personalizado_19Valid = true");
                }
                return m_Personalizado_19;
            }
            set {
                CheckElementRestriction(18, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_19 = true;
                m_Personalizado_19 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_19 is valid
        /// </summary>  
        public bool IsValidPersonalizado_19 {
            get {
                return m_IsValidPersonalizado_19;
            }
            set {
                if (value != m_IsValidPersonalizado_19) {

                   Personalizado_19 = "";

                   m_IsValidPersonalizado_19  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_20'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_20", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_20", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
        public string Personalizado_20 {
            get {
                if (m_IsValidPersonalizado_20 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_20 is not valid. Set Personalizado_20Valid = true");
                }
                return m_Personalizado_20;
            }
            set {
                CheckElementRestriction(19, value);
 
                value = global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);

                m_IsValidPersonalizado_20 = true;
                m_Personalizado_20 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_20 is valid
        /// </summary>  
        public bool IsValidPersonalizado_20 {
            get {
                return m_IsValidPersonalizado_20;
            }
            set {
                if (value != m_IsValidPersonalizado_20) {

                   Personalizado_20 = "";

                   m_IsValidPersonalizado_20  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_21'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_21", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_21", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public global::LiquidTechnologies.Runtime.Net20.BigInteger Personalizado_21 {
            get {
                if (m_IsValidPersonalizado_21 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_21 is not valid. Set Personalizado_21Valid = true");
                }
                return m_Personalizado_21;
            }
            set {
                CheckElementRestriction(20, value);
 
                m_IsValidPersonalizado_21 = true;
                m_Personalizado_21 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_21 is valid
        /// </summary>  
        public bool IsValidPersonalizado_21 {
            get {
                return m_IsValidPersonalizado_21;
            }
            set {
                if (value != m_IsValidPersonalizado_21) {

                   Personalizado_21 = (global::LiquidTechnologies.Runtime.Net20.BigInteger)0;

                   m_IsValidPersonalizado_21  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_22'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_22", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_22", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public global::LiquidTechnologies.Runtime.Net20.BigInteger Personalizado_22 {
            get {
                if (m_IsValidPersonalizado_22 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_22 is not valid. Set Personalizado_22Valid = true");
                }
                return m_Personalizado_22;
            }
            set {
                CheckElementRestriction(21, value);
 
                m_IsValidPersonalizado_22 = true;
                m_Personalizado_22 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_22 is valid
        /// </summary>  
        public bool IsValidPersonalizado_22 {
            get {
                return m_IsValidPersonalizado_22;
            }
            set {
                if (value != m_IsValidPersonalizado_22) {

                   Personalizado_22 = (global::LiquidTechnologies.Runtime.Net20.BigInteger)0;

                   m_IsValidPersonalizado_22  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_23'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_23", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_23", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public global::LiquidTechnologies.Runtime.Net20.BigInteger Personalizado_23 {
            get {
                if (m_IsValidPersonalizado_23 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_23 is not valid. Set Personalizado_23Valid = true");
                }
                return m_Personalizado_23;
            }
            set {
                CheckElementRestriction(22, value);
 
                m_IsValidPersonalizado_23 = true;
                m_Personalizado_23 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_23 is valid
        /// </summary>  
        public bool IsValidPersonalizado_23 {
            get {
                return m_IsValidPersonalizado_23;
            }
            set {
                if (value != m_IsValidPersonalizado_23) {

                   Personalizado_23 = (global::LiquidTechnologies.Runtime.Net20.BigInteger)0;

                   m_IsValidPersonalizado_23  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_24'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_24", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_24", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public decimal Personalizado_24 {
            get {
                if (m_IsValidPersonalizado_24 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_24 is not valid. Set Personalizado_24Valid = true");
                }
                return m_Personalizado_24;
            }
            set {
                CheckElementRestriction(23, value);
 
                m_IsValidPersonalizado_24 = true;
                m_Personalizado_24 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_24 is valid
        /// </summary>  
        public bool IsValidPersonalizado_24 {
            get {
                return m_IsValidPersonalizado_24;
            }
            set {
                if (value != m_IsValidPersonalizado_24) {

                   Personalizado_24 = 0;

                   m_IsValidPersonalizado_24  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_25'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_25", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_25", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public decimal Personalizado_25 {
            get {
                if (m_IsValidPersonalizado_25 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_25 is not valid. Set Personalizado_25Valid = true");
                }
                return m_Personalizado_25;
            }
            set {
                CheckElementRestriction(24, value);
 
                m_IsValidPersonalizado_25 = true;
                m_Personalizado_25 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_25 is valid
        /// </summary>  
        public bool IsValidPersonalizado_25 {
            get {
                return m_IsValidPersonalizado_25;
            }
            set {
                if (value != m_IsValidPersonalizado_25) {

                   Personalizado_25 = 0;

                   m_IsValidPersonalizado_25  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_26'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_26", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_26", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
        public decimal Personalizado_26 {
            get {
                if (m_IsValidPersonalizado_26 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_26 is not valid. Set Personalizado_26Valid = true");
                }
                return m_Personalizado_26;
            }
            set {
                CheckElementRestriction(25, value);
 
                m_IsValidPersonalizado_26 = true;
                m_Personalizado_26 = value;
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_26 is valid
        /// </summary>  
        public bool IsValidPersonalizado_26 {
            get {
                return m_IsValidPersonalizado_26;
            }
            set {
                if (value != m_IsValidPersonalizado_26) {

                   Personalizado_26 = 0;

                   m_IsValidPersonalizado_26  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_27'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_27", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_27", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Date, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
        public global::LiquidTechnologies.Runtime.Net20.XmlDateTime Personalizado_27 {
            get {
                if (m_IsValidPersonalizado_27 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_27 is not valid. Set Personalizado_27Valid = true");
                }
                return m_Personalizado_27;
            }
            set {
                CheckElementRestriction(26, value);
 
                m_IsValidPersonalizado_27 = true;
                
                m_Personalizado_27.SetDateTime(value, m_Personalizado_27.Type);
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_27 is valid
        /// </summary>  
        public bool IsValidPersonalizado_27 {
            get {
                return m_IsValidPersonalizado_27;
            }
            set {
                if (value != m_IsValidPersonalizado_27) {

                   m_Personalizado_27 = new global::LiquidTechnologies.Runtime.Net20.XmlDateTime(global::LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);

                   m_IsValidPersonalizado_27  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_28'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_28", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_28", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Date, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
        public global::LiquidTechnologies.Runtime.Net20.XmlDateTime Personalizado_28 {
            get {
                if (m_IsValidPersonalizado_28 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_28 is not valid. Set Personalizado_28Valid = true");
                }
                return m_Personalizado_28;
            }
            set {
                CheckElementRestriction(27, value);
 
                m_IsValidPersonalizado_28 = true;
                
                m_Personalizado_28.SetDateTime(value, m_Personalizado_28.Type);
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_28 is valid
        /// </summary>  
        public bool IsValidPersonalizado_28 {
            get {
                return m_IsValidPersonalizado_28;
            }
            set {
                if (value != m_IsValidPersonalizado_28) {

                   m_Personalizado_28 = new global::LiquidTechnologies.Runtime.Net20.XmlDateTime(global::LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);

                   m_IsValidPersonalizado_28  = value;
                }
            }
        }

        /// <summary>
        /// Machine generated representation of the element named 'Personalizado_29'.
        /// </summary> 
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("Personalizado_29", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_29", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Date, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
        public global::LiquidTechnologies.Runtime.Net20.XmlDateTime Personalizado_29 {
            get {
                if (m_IsValidPersonalizado_29 == false) {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_29 is not valid. Set Personalizado_29Valid = true");
                }
                return m_Personalizado_29;
            }
            set {
                CheckElementRestriction(28, value);
 
                m_IsValidPersonalizado_29 = true;
                
                m_Personalizado_29.SetDateTime(value, m_Personalizado_29.Type);
            }
        }
        
        /// <summary>
        /// Gets or sets whether the value of the property Personalizado_29 is valid
        /// </summary>  
        public bool IsValidPersonalizado_29 {
            get {
                return m_IsValidPersonalizado_29;
            }
            set {
                if (value != m_IsValidPersonalizado_29) {

                   m_Personalizado_29 = new global::LiquidTechnologies.Runtime.Net20.XmlDateTime(global::LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);

                   m_IsValidPersonalizado_29  = value;
                }
            }
        }
        
        /// <summary>The target namespace of this Xml Object</summary>
        public override string Namespace {
            get {
                return "http://www.sii.cl/SiiDte";
            }
        }
        
        /// <summary>
        /// Returns a reference to this instance of the element.
        /// </summary>        
        /// <returns>A reference to this instance of the element</returns>
        public override global::LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase(){
            return this;
		}
    }
}
