namespace DocumentoDTE.SiiDte
{
    using System;
    using LiquidTechnologies.Runtime.Net20;

    /// <summary>
    /// The attribute binds this class to the element "MntPagos" in the SiiDte namespace. MntPagosA
    /// and MntPagosB carry the same attribute, so all three use the same element name and content.
    /// </summary>
    [global::LiquidTechnologies.Runtime.Net20.XmlObjectInfo(global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.eGroupElement, global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.eGeneric, "MntPagos", "http://www.sii.cl/SiiDte", true, false, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eNone, null, false)]
    public class MntPagos : global::DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {
        /// <summary>
        /// The default element name is "MntPagos". The overload below lets the same content be
        /// bound to another element name, and Clone uses it so that a copy keeps the source's name.
        /// </summary>
        public MntPagos()
        {
            this._elementName = "MntPagos";
            this.Init();
        }

        public MntPagos(string elementName)
        {
            this._elementName = elementName;
            this.Init();
        }

        /// <summary>
        /// Puts the object into its empty state. FchPago becomes a new date-only XmlDateTime,
        /// MntPago becomes 0, and GlosaPagos becomes "" with its flag down, so reading GlosaPagos
        /// right after construction throws. Init also writes 0 to the static
        /// Registration.iRegistrationIndicator, a single field that every instance of these classes
        /// shares.
        /// </summary>
        protected override void Init()
        {
            global::DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            this.m_FchPago = new global::LiquidTechnologies.Runtime.Net20.XmlDateTime(global::LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.eDate);
            this.m_MntPago = (global::LiquidTechnologies.Runtime.Net20.BigInteger)0;
            this.m_GlosaPagos = "";
            this.m_IsValidGlosaPagos = false;
        }

        /// <summary>
        /// The copy is created through the elementName constructor, so its Init runs first and then
        /// each field is overwritten. FchPago is duplicated through its own Clone rather than
        /// assigned, so the copy does not hold the source's XmlDateTime object. The GlosaPagos flag
        /// is copied along with its text, so a copy's getter throws exactly when the source's
        /// would.
        /// </summary>
        public override object Clone()
        {
            MntPagos retVal = new MntPagos(this._elementName);
            retVal.m_FchPago = (global::LiquidTechnologies.Runtime.Net20.XmlDateTime)this.m_FchPago.Clone();
            retVal.m_MntPago = this.m_MntPago;
            retVal.m_GlosaPagos = this.m_GlosaPagos;
            retVal.m_IsValidGlosaPagos = this.m_IsValidGlosaPagos;
            return retVal;
        }

        /// <summary>
        /// Returns the same URI as Namespace below and as the class attribute.
        /// </summary>
        protected override string TargetNamespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// Created once in Init and kept for the object's life, because the FchPago setter writes
        /// into this object instead of replacing it.
        /// </summary>
        protected global::LiquidTechnologies.Runtime.Net20.XmlDateTime m_FchPago;

        /// <summary>
        /// The attribute marks FchPago as a mandatory date element and lists the dates 2000-01-01
        /// and 2050-12-31 among its restriction arguments.
        /// </summary>
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd("FchPago", "http://www.sii.cl/SiiDte", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eDate, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.eCollapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
        public global::LiquidTechnologies.Runtime.Net20.XmlDateTime FchPago
        {
            get
            {
                return this.m_FchPago;
            }

            // Index 0 is FchPago's position in the element sequence. After the check, the value is
            // written into the existing object with the field's own Type, which Init set to eDate.
            // The getter therefore keeps returning the same instance.
            set
            {
                this.CheckElementRestriction(0, value);
                this.m_FchPago.SetDateTime(value, this.m_FchPago.Type);
            }
        }

        /// <summary>
        /// Mandatory, so it has no IsValid flag. Init starts it at 0.
        /// </summary>
        protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_MntPago;

        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd("MntPago", "http://www.sii.cl/SiiDte", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eInteger, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.eCollapse, "", "-1", "-1", "0", "", "", "", "-1")]
        public global::LiquidTechnologies.Runtime.Net20.BigInteger MntPago
        {
            get
            {
                return this.m_MntPago;
            }

            // Index 1 is MntPago's position. The check runs before the assignment, so a value that
            // the check rejects by throwing is never stored.
            set
            {
                this.CheckElementRestriction(1, value);
                this.m_MntPago = value;
            }
        }

        /// <summary>
        /// Tells whether GlosaPagos holds a value. It is false after Init, and any assignment
        /// through the GlosaPagos setter raises it.
        /// </summary>
        protected bool m_IsValidGlosaPagos;

        protected string m_GlosaPagos;

        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("GlosaPagos", "http://www.sii.cl/SiiDte", "IsValidGlosaPagos", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eString, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.ePreserve, "", "-1", "40", "", "", "", "", "-1")]
        public string GlosaPagos
        {
            get
            {
                // The field always holds a string, "" after Init, but the getter refuses to return
                // it until the flag is raised.
                if (!this.m_IsValidGlosaPagos)
                {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property GlosaPagos is not valid. Set GlosaPagosValid = true");
                }

                return this.m_GlosaPagos;
            }

            // Index 2 is GlosaPagos' position. WhitespaceUtils.Preserve is applied after the check
            // and before storing. The flag is raised for any value, so assigning "" still counts
            // as a value.
            set
            {
                this.CheckElementRestriction(2, value);
                value = WhitespaceUtils.Preserve(value);
                this.m_IsValidGlosaPagos = true;
                this.m_GlosaPagos = value;
            }
        }

        public bool IsValidGlosaPagos
        {
            get
            {
                return this.m_IsValidGlosaPagos;
            }

            set
            {
                // Nothing happens when the flag already equals value, so an existing text is kept.
                // On a change, the write goes through the GlosaPagos setter: it checks "", stores
                // "" and raises the flag, and then the flag is set to value. For example, after
                // GlosaPagos = "abc", setting IsValidGlosaPagos = false leaves the text "" and the
                // flag false. Setting it true from false leaves the text "" and the flag true.
                if (value != this.m_IsValidGlosaPagos)
                {
                    this.GlosaPagos = "";
                    this.m_IsValidGlosaPagos = value;
                }
            }
        }

        public override string Namespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// Hands back this object itself as its XmlObjectBase.
        /// </summary>
        public override global::LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
        {
            return this;
        }
    }

    /// <summary>
    /// Same element binding as MntPagos, so an instance of this class and a MntPagos instance read
    /// and write the same "MntPagos" element.
    /// </summary>
    [global::LiquidTechnologies.Runtime.Net20.XmlObjectInfo(global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.eGroupElement, global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.eGeneric, "MntPagos", "http://www.sii.cl/SiiDte", true, false, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eNone, null, false)]
    public class MntPagosA : global::DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {
        /// <summary>
        /// Defaults to the element name "MntPagos". A different name can be passed through the
        /// overload.
        /// </summary>
        public MntPagosA()
        {
            this._elementName = "MntPagos";
            this.Init();
        }

        public MntPagosA(string elementName)
        {
            this._elementName = elementName;
            this.Init();
        }

        /// <summary>
        /// Same reset as in MntPagos: FchPago is date-only, MntPago is 0, GlosaPagos is "" and
        /// absent, and the shared static registration indicator is set to 0.
        /// </summary>
        protected override void Init()
        {
            global::DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            this.m_FchPago = new global::LiquidTechnologies.Runtime.Net20.XmlDateTime(global::LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.eDate);
            this.m_MntPago = (global::LiquidTechnologies.Runtime.Net20.BigInteger)0;
            this.m_GlosaPagos = "";
            this.m_IsValidGlosaPagos = false;
        }

        /// <summary>
        /// Returns a MntPagosA built with this instance's element name. The date object is cloned,
        /// and the other fields and the GlosaPagos flag are assigned.
        /// </summary>
        public override object Clone()
        {
            MntPagosA retVal = new MntPagosA(this._elementName);
            retVal.m_FchPago = (global::LiquidTechnologies.Runtime.Net20.XmlDateTime)this.m_FchPago.Clone();
            retVal.m_MntPago = this.m_MntPago;
            retVal.m_GlosaPagos = this.m_GlosaPagos;
            retVal.m_IsValidGlosaPagos = this.m_IsValidGlosaPagos;
            return retVal;
        }

        protected override string TargetNamespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// The same XmlDateTime instance lives here from Init onward. The setter updates it in
        /// place.
        /// </summary>
        protected global::LiquidTechnologies.Runtime.Net20.XmlDateTime m_FchPago;

        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd("FchPago", "http://www.sii.cl/SiiDte", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eDate, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.eCollapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
        public global::LiquidTechnologies.Runtime.Net20.XmlDateTime FchPago
        {
            get
            {
                return this.m_FchPago;
            }

            // Index 0 is checked first, and then the value is written into the existing date
            // object, using the eDate type chosen in Init.
            set
            {
                this.CheckElementRestriction(0, value);
                this.m_FchPago.SetDateTime(value, this.m_FchPago.Type);
            }
        }

        /// <summary>
        /// Required amount with no presence flag. It is 0 until set.
        /// </summary>
        protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_MntPago;

        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd("MntPago", "http://www.sii.cl/SiiDte", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eInteger, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.eCollapse, "", "-1", "-1", "0", "", "", "", "-1")]
        public global::LiquidTechnologies.Runtime.Net20.BigInteger MntPago
        {
            get
            {
                return this.m_MntPago;
            }

            // The value is checked against element index 1 before it replaces the stored amount.
            set
            {
                this.CheckElementRestriction(1, value);
                this.m_MntPago = value;
            }
        }

        /// <summary>
        /// Presence flag for GlosaPagos. It starts false.
        /// </summary>
        protected bool m_IsValidGlosaPagos;

        protected string m_GlosaPagos;

        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("GlosaPagos", "http://www.sii.cl/SiiDte", "IsValidGlosaPagos", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eString, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.ePreserve, "", "-1", "40", "", "", "", "", "-1")]
        public string GlosaPagos
        {
            get
            {
                // Throws while the flag is down, so callers should test IsValidGlosaPagos before
                // reading.
                if (!this.m_IsValidGlosaPagos)
                {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property GlosaPagos is not valid. Set GlosaPagosValid = true");
                }

                return this.m_GlosaPagos;
            }

            // The value is checked at index 2, passed through WhitespaceUtils.Preserve and stored,
            // and the flag is raised even for an empty string.
            set
            {
                this.CheckElementRestriction(2, value);
                value = WhitespaceUtils.Preserve(value);
                this.m_IsValidGlosaPagos = true;
                this.m_GlosaPagos = value;
            }
        }

        public bool IsValidGlosaPagos
        {
            get
            {
                return this.m_IsValidGlosaPagos;
            }

            set
            {
                // A change of flag resets the text to "" through the GlosaPagos setter, which also
                // runs the index 2 check. The flag then takes the requested value.
                if (value != this.m_IsValidGlosaPagos)
                {
                    this.GlosaPagos = "";
                    this.m_IsValidGlosaPagos = value;
                }
            }
        }

        public override string Namespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// Returns this same instance.
        /// </summary>
        public override global::LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
        {
            return this;
        }
    }

    /// <summary>
    /// Bound to the element "MntPagos" like the two classes above, with identical members.
    /// </summary>
    [global::LiquidTechnologies.Runtime.Net20.XmlObjectInfo(global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.eGroupElement, global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.eGeneric, "MntPagos", "http://www.sii.cl/SiiDte", true, false, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eNone, null, false)]
    public class MntPagosB : global::DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {
        /// <summary>
        /// Uses "MntPagos" as the element name unless the other constructor is used.
        /// </summary>
        public MntPagosB()
        {
            this._elementName = "MntPagos";
            this.Init();
        }

        public MntPagosB(string elementName)
        {
            this._elementName = elementName;
            this.Init();
        }

        /// <summary>
        /// Resets to the empty state: a fresh date-only XmlDateTime, an amount of 0, and empty,
        /// absent text. It also zeroes the shared static registration indicator.
        /// </summary>
        protected override void Init()
        {
            global::DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            this.m_FchPago = new global::LiquidTechnologies.Runtime.Net20.XmlDateTime(global::LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.eDate);
            this.m_MntPago = (global::LiquidTechnologies.Runtime.Net20.BigInteger)0;
            this.m_GlosaPagos = "";
            this.m_IsValidGlosaPagos = false;
        }

        /// <summary>
        /// Builds a MntPagosB under the same element name. Only FchPago needs its own Clone call;
        /// the other three fields are assigned directly.
        /// </summary>
        public override object Clone()
        {
            MntPagosB retVal = new MntPagosB(this._elementName);
            retVal.m_FchPago = (global::LiquidTechnologies.Runtime.Net20.XmlDateTime)this.m_FchPago.Clone();
            retVal.m_MntPago = this.m_MntPago;
            retVal.m_GlosaPagos = this.m_GlosaPagos;
            retVal.m_IsValidGlosaPagos = this.m_IsValidGlosaPagos;
            return retVal;
        }

        protected override string TargetNamespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// Allocated by Init. The setter never reassigns this field.
        /// </summary>
        protected global::LiquidTechnologies.Runtime.Net20.XmlDateTime m_FchPago;

        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd("FchPago", "http://www.sii.cl/SiiDte", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eDate, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.eCollapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
        public global::LiquidTechnologies.Runtime.Net20.XmlDateTime FchPago
        {
            get
            {
                return this.m_FchPago;
            }

            // The check uses index 0, and then the value is copied into the existing date object
            // with its eDate type.
            set
            {
                this.CheckElementRestriction(0, value);
                this.m_FchPago.SetDateTime(value, this.m_FchPago.Type);
            }
        }

        /// <summary>
        /// Mandatory integer amount. It is 0 after Init.
        /// </summary>
        protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_MntPago;

        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd("MntPago", "http://www.sii.cl/SiiDte", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eInteger, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.eCollapse, "", "-1", "-1", "0", "", "", "", "-1")]
        public global::LiquidTechnologies.Runtime.Net20.BigInteger MntPago
        {
            get
            {
                return this.m_MntPago;
            }

            // Position 1 is validated before the assignment.
            set
            {
                this.CheckElementRestriction(1, value);
                this.m_MntPago = value;
            }
        }

        /// <summary>
        /// False until GlosaPagos is assigned, or until IsValidGlosaPagos is set to true.
        /// </summary>
        protected bool m_IsValidGlosaPagos;

        protected string m_GlosaPagos;

        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("GlosaPagos", "http://www.sii.cl/SiiDte", "IsValidGlosaPagos", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eString, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.ePreserve, "", "-1", "40", "", "", "", "", "-1")]
        public string GlosaPagos
        {
            get
            {
                // The getter throws instead of returning the "" that Init stored.
                if (!this.m_IsValidGlosaPagos)
                {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property GlosaPagos is not valid. Set GlosaPagosValid = true");
                }

                return this.m_GlosaPagos;
            }

            // The value is checked at position 2 and whitespace-preserved, and then the flag and
            // the text are set together.
            set
            {
                this.CheckElementRestriction(2, value);
                value = WhitespaceUtils.Preserve(value);
                this.m_IsValidGlosaPagos = true;
                this.m_GlosaPagos = value;
            }
        }

        public bool IsValidGlosaPagos
        {
            get
            {
                return this.m_IsValidGlosaPagos;
            }

            set
            {
                // Setting the current value changes nothing. A different value empties the text
                // through the GlosaPagos setter and then stores the requested flag.
                if (value != this.m_IsValidGlosaPagos)
                {
                    this.GlosaPagos = "";
                    this.m_IsValidGlosaPagos = value;
                }
            }
        }

        public override string Namespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// The object is its own XmlObjectBase.
        /// </summary>
        public override global::LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
        {
            return this;
        }
    }

    /// <summary>
    /// Binds this class to the element "OtraMoneda" in the SiiDte namespace.
    /// </summary>
    [global::LiquidTechnologies.Runtime.Net20.XmlObjectInfo(global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.eGroupElement, global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.eGeneric, "OtraMoneda", "http://www.sii.cl/SiiDte", true, false, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eNone, null, false)]
    public class OtraMoneda : global::DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
    {
        /// <summary>
        /// Uses the element name "OtraMoneda". Clone calls the overload to keep whichever name the
        /// source was given.
        /// </summary>
        public OtraMoneda()
        {
            this._elementName = "OtraMoneda";
            this.Init();
        }

        public OtraMoneda(string elementName)
        {
            this._elementName = elementName;
            this.Init();
        }

        /// <summary>
        /// TpoMoneda has no presence flag, so it starts at TipMonType.BOLIVAR rather than being
        /// absent. Every optional decimal starts at 0M with its flag false, so each of their
        /// getters throws until a value is set. MntTotOtrMnda also starts at 0M, and a new empty
        /// ImpRetOtrMnda collection is created.
        /// </summary>
        protected override void Init()
        {
            global::DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
            this.m_TpoMoneda = Enumerations.TipMonType.BOLIVAR;
            this.m_TpoCambio = 0M;
            this.m_IsValidTpoCambio = false;
            this.m_MntNetoOtrMnda = 0M;
            this.m_IsValidMntNetoOtrMnda = false;
            this.m_MntExeOtrMnda = 0M;
            this.m_IsValidMntExeOtrMnda = false;
            this.m_MntFaeCarneOtrMnda = 0M;
            this.m_IsValidMntFaeCarneOtrMnda = false;
            this.m_MntMargComOtrMnda = 0M;
            this.m_IsValidMntMargComOtrMnda = false;
            this.m_IVAOtrMnda = 0M;
            this.m_IsValidIVAOtrMnda = false;
            // The collection is constructed with the element name, the namespace and the arguments
            // 0, 20 and false. Because Init runs in every constructor, each instance, including
            // one made by Clone, gets its own collection object.
            this.m_ImpRetOtrMnda = new global::DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<ImpRetOtrMnda>("ImpRetOtrMnda", "http://www.sii.cl/SiiDte", 0, 20, false);
            this.m_IVANoRetOtrMnda = 0M;
            this.m_IsValidIVANoRetOtrMnda = false;
            this.m_MntTotOtrMnda = 0M;
        }

        /// <summary>
        /// Flags are copied together with their values, so each optional amount keeps its present
        /// or absent state in the copy. ImpRetOtrMnda items are not shared with the source.
        /// </summary>
        public override object Clone()
        {
            OtraMoneda retVal = new OtraMoneda(this._elementName);
            retVal.m_TpoMoneda = this.m_TpoMoneda;
            retVal.m_TpoCambio = this.m_TpoCambio;
            retVal.m_IsValidTpoCambio = this.m_IsValidTpoCambio;
            retVal.m_MntNetoOtrMnda = this.m_MntNetoOtrMnda;
            retVal.m_IsValidMntNetoOtrMnda = this.m_IsValidMntNetoOtrMnda;
            retVal.m_MntExeOtrMnda = this.m_MntExeOtrMnda;
            retVal.m_IsValidMntExeOtrMnda = this.m_IsValidMntExeOtrMnda;
            retVal.m_MntFaeCarneOtrMnda = this.m_MntFaeCarneOtrMnda;
            retVal.m_IsValidMntFaeCarneOtrMnda = this.m_IsValidMntFaeCarneOtrMnda;
            retVal.m_MntMargComOtrMnda = this.m_MntMargComOtrMnda;
            retVal.m_IsValidMntMargComOtrMnda = this.m_IsValidMntMargComOtrMnda;
            retVal.m_IVAOtrMnda = this.m_IVAOtrMnda;
            retVal.m_IsValidIVAOtrMnda = this.m_IsValidIVAOtrMnda;
            // The copy's collection already exists, because its constructor ran Init. Each item is
            // cloned through XmlObjectBase.Clone and added in the source's order.
            foreach (ImpRetOtrMnda val in this.m_ImpRetOtrMnda)
            {
                retVal.m_ImpRetOtrMnda.Add((ImpRetOtrMnda)((XmlObjectBase)val).Clone());
            }

            retVal.m_IVANoRetOtrMnda = this.m_IVANoRetOtrMnda;
            retVal.m_IsValidIVANoRetOtrMnda = this.m_IsValidIVANoRetOtrMnda;
            retVal.m_MntTotOtrMnda = this.m_MntTotOtrMnda;
            return retVal;
        }

        protected override string TargetNamespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// Mandatory enum with no IsValid flag. It holds BOLIVAR until it is assigned.
        /// </summary>
        protected Enumerations.TipMonType m_TpoMoneda;

        /// <summary>
        /// The attribute names the Enumerations methods TipMonTypeFromString and TipMonTypeToString
        /// for converting between text and the enum.
        /// </summary>
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumMnd("TpoMoneda", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "TipMonTypeFromString", "TipMonTypeToString")]
        public Enumerations.TipMonType TpoMoneda
        {
            get
            {
                return this.m_TpoMoneda;
            }

            // Unlike the other setters, this one stores the value without calling
            // CheckElementRestriction. Its sequence position is 0, which is why TpoCambio uses
            // index 1.
            set
            {
                this.m_TpoMoneda = value;
            }
        }

        /// <summary>
        /// Presence flag for TpoCambio. Its getter and the IsValidTpoCambio setter both depend on
        /// it.
        /// </summary>
        protected bool m_IsValidTpoCambio;

        protected decimal m_TpoCambio;

        /// <summary>
        /// The attribute lists 0.0001 and 999999.9999 among its restriction arguments.
        /// </summary>
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("TpoCambio", "http://www.sii.cl/SiiDte", "IsValidTpoCambio", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eDecimal, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.eCollapse, "", "-1", "-1", "0.0001", "999999.9999", "", "", "-1")]
        public decimal TpoCambio
        {
            get
            {
                // Throws while the flag is down, even though the field holds 0M.
                if (!this.m_IsValidTpoCambio)
                {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TpoCambio is not valid. Set TpoCambioValid = true");
                }

                return this.m_TpoCambio;
            }

            // Checked at index 1 before the flag is raised and the value is stored.
            set
            {
                this.CheckElementRestriction(1, value);
                this.m_IsValidTpoCambio = true;
                this.m_TpoCambio = value;
            }
        }

        public bool IsValidTpoCambio
        {
            get
            {
                return this.m_IsValidTpoCambio;
            }

            set
            {
                // Only a change of flag does anything. For example, after TpoCambio = 12.5M,
                // setting IsValidTpoCambio = false stores 0M with the flag false. Setting it true
                // again makes the getter return 0M. That write goes straight to the field and
                // skips CheckElementRestriction.
                if (value != this.m_IsValidTpoCambio)
                {
                    this.m_TpoCambio = 0M;
                    this.m_IsValidTpoCambio = value;
                }
            }
        }

        /// <summary>
        /// Presence flag for MntNetoOtrMnda. It is false after Init.
        /// </summary>
        protected bool m_IsValidMntNetoOtrMnda;

        protected decimal m_MntNetoOtrMnda;

        /// <summary>
        /// Lists 0.0001 and 99999999999999.9999 among its restriction arguments. The later decimal
        /// amounts list the same pair.
        /// </summary>
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("MntNetoOtrMnda", "http://www.sii.cl/SiiDte", "IsValidMntNetoOtrMnda", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eDecimal, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.eCollapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
        public decimal MntNetoOtrMnda
        {
            get
            {
                if (!this.m_IsValidMntNetoOtrMnda)
                {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MntNetoOtrMnda is not valid. Set MntNetoOtrMndaValid = true");
                }

                return this.m_MntNetoOtrMnda;
            }

            // Index 2 is this amount's position, after TpoMoneda and TpoCambio.
            set
            {
                this.CheckElementRestriction(2, value);
                this.m_IsValidMntNetoOtrMnda = true;
                this.m_MntNetoOtrMnda = value;
            }
        }

        public bool IsValidMntNetoOtrMnda
        {
            get
            {
                return this.m_IsValidMntNetoOtrMnda;
            }

            set
            {
                // On a change of flag, the amount is zeroed directly in the field and the flag
                // takes the requested value. No restriction check runs.
                if (value != this.m_IsValidMntNetoOtrMnda)
                {
                    this.m_MntNetoOtrMnda = 0M;
                    this.m_IsValidMntNetoOtrMnda = value;
                }
            }
        }

        protected bool m_IsValidMntExeOtrMnda;

        protected decimal m_MntExeOtrMnda;

        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("MntExeOtrMnda", "http://www.sii.cl/SiiDte", "IsValidMntExeOtrMnda", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eDecimal, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.eCollapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
        public decimal MntExeOtrMnda
        {
            get
            {
                if (!this.m_IsValidMntExeOtrMnda)
                {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MntExeOtrMnda is not valid. Set MntExeOtrMndaValid = true");
                }

                return this.m_MntExeOtrMnda;
            }

            // Checked as element 3, and then marked present.
            set
            {
                this.CheckElementRestriction(3, value);
                this.m_IsValidMntExeOtrMnda = true;
                this.m_MntExeOtrMnda = value;
            }
        }

        public bool IsValidMntExeOtrMnda
        {
            get
            {
                return this.m_IsValidMntExeOtrMnda;
            }

            set
            {
                // A flag change resets the amount to 0M. Setting the same flag value keeps the
                // current amount.
                if (value != this.m_IsValidMntExeOtrMnda)
                {
                    this.m_MntExeOtrMnda = 0M;
                    this.m_IsValidMntExeOtrMnda = value;
                }
            }
        }

        protected bool m_IsValidMntFaeCarneOtrMnda;

        protected decimal m_MntFaeCarneOtrMnda;

        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("MntFaeCarneOtrMnda", "http://www.sii.cl/SiiDte", "IsValidMntFaeCarneOtrMnda", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eDecimal, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.eCollapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
        public decimal MntFaeCarneOtrMnda
        {
            get
            {
                if (!this.m_IsValidMntFaeCarneOtrMnda)
                {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MntFaeCarneOtrMnda is not valid. Set MntFaeCarneOtrMndaValid = true");
                }

                return this.m_MntFaeCarneOtrMnda;
            }

            // Element position 4 is checked before the value is stored and marked present.
            set
            {
                this.CheckElementRestriction(4, value);
                this.m_IsValidMntFaeCarneOtrMnda = true;
                this.m_MntFaeCarneOtrMnda = value;
            }
        }

        public bool IsValidMntFaeCarneOtrMnda
        {
            get
            {
                return this.m_IsValidMntFaeCarneOtrMnda;
            }

            set
            {
                // Toggling the flag zeroes the stored amount. The getter then returns 0M only if
                // the flag ends up true.
                if (value != this.m_IsValidMntFaeCarneOtrMnda)
                {
                    this.m_MntFaeCarneOtrMnda = 0M;
                    this.m_IsValidMntFaeCarneOtrMnda = value;
                }
            }
        }

        protected bool m_IsValidMntMargComOtrMnda;

        protected decimal m_MntMargComOtrMnda;

        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("MntMargComOtrMnda", "http://www.sii.cl/SiiDte", "IsValidMntMargComOtrMnda", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eDecimal, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.eCollapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
        public decimal MntMargComOtrMnda
        {
            get
            {
                if (!this.m_IsValidMntMargComOtrMnda)
                {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property MntMargComOtrMnda is not valid. Set MntMargComOtrMndaValid = true");
                }

                return this.m_MntMargComOtrMnda;
            }

            // Validated at position 5, and then the flag is raised.
            set
            {
                this.CheckElementRestriction(5, value);
                this.m_IsValidMntMargComOtrMnda = true;
                this.m_MntMargComOtrMnda = value;
            }
        }

        public bool IsValidMntMargComOtrMnda
        {
            get
            {
                return this.m_IsValidMntMargComOtrMnda;
            }

            set
            {
                // Same reset rule as the other optional amounts: a change of flag stores 0M and
                // the new flag.
                if (value != this.m_IsValidMntMargComOtrMnda)
                {
                    this.m_MntMargComOtrMnda = 0M;
                    this.m_IsValidMntMargComOtrMnda = value;
                }
            }
        }

        protected bool m_IsValidIVAOtrMnda;

        protected decimal m_IVAOtrMnda;

        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("IVAOtrMnda", "http://www.sii.cl/SiiDte", "IsValidIVAOtrMnda", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eDecimal, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.eCollapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
        public decimal IVAOtrMnda
        {
            get
            {
                if (!this.m_IsValidIVAOtrMnda)
                {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IVAOtrMnda is not valid. Set IVAOtrMndaValid = true");
                }

                return this.m_IVAOtrMnda;
            }

            // Checked at index 6, the last decimal position before the collection.
            set
            {
                this.CheckElementRestriction(6, value);
                this.m_IsValidIVAOtrMnda = true;
                this.m_IVAOtrMnda = value;
            }
        }

        public bool IsValidIVAOtrMnda
        {
            get
            {
                return this.m_IsValidIVAOtrMnda;
            }

            set
            {
                // A change zeroes the field without validation and records the new flag.
                if (value != this.m_IsValidIVAOtrMnda)
                {
                    this.m_IVAOtrMnda = 0M;
                    this.m_IsValidIVAOtrMnda = value;
                }
            }
        }

        /// <summary>
        /// Created in Init and never replaced. Callers add and remove items through the returned
        /// collection.
        /// </summary>
        protected global::DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<ImpRetOtrMnda> m_ImpRetOtrMnda;

        /// <summary>
        /// Occupies sequence position 7, which is why the next setter passes index 8.
        /// </summary>
        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsCol("ImpRetOtrMnda", "http://www.sii.cl/SiiDte", global::LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.eGeneric)]
        public global::DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<ImpRetOtrMnda> ImpRetOtrMnda
        {
            // Getter only, so the collection can be modified but not swapped for another instance.
            get
            {
                return this.m_ImpRetOtrMnda;
            }
        }

        protected bool m_IsValidIVANoRetOtrMnda;

        protected decimal m_IVANoRetOtrMnda;

        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOpt("IVANoRetOtrMnda", "http://www.sii.cl/SiiDte", "IsValidIVANoRetOtrMnda", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eDecimal, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.eCollapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
        public decimal IVANoRetOtrMnda
        {
            get
            {
                // Throws LtInvalidStateException until a value is set or the flag is raised.
                if (!this.m_IsValidIVANoRetOtrMnda)
                {
                    throw new global::LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IVANoRetOtrMnda is not valid. Set IVANoRetOtrMndaValid = true");
                }

                return this.m_IVANoRetOtrMnda;
            }

            // Index 8 is used because position 7 belongs to the ImpRetOtrMnda collection.
            set
            {
                this.CheckElementRestriction(8, value);
                this.m_IsValidIVANoRetOtrMnda = true;
                this.m_IVANoRetOtrMnda = value;
            }
        }

        public bool IsValidIVANoRetOtrMnda
        {
            get
            {
                return this.m_IsValidIVANoRetOtrMnda;
            }

            set
            {
                // If the flag changes, the amount becomes 0M and the flag takes the given value.
                if (value != this.m_IsValidIVANoRetOtrMnda)
                {
                    this.m_IVANoRetOtrMnda = 0M;
                    this.m_IsValidIVANoRetOtrMnda = value;
                }
            }
        }

        /// <summary>
        /// Mandatory total with no presence flag. It reads as 0M until set.
        /// </summary>
        protected decimal m_MntTotOtrMnda;

        [global::LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMnd("MntTotOtrMnda", "http://www.sii.cl/SiiDte", null, global::LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.eDecimal, null, global::LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.eCollapse, "", "-1", "-1", "0.0001", "99999999999999.9999", "", "", "-1")]
        public decimal MntTotOtrMnda
        {
            get
            {
                return this.m_MntTotOtrMnda;
            }

            // Index 9 makes this the last element in the sequence. The check runs before the value
            // replaces the current total.
            set
            {
                this.CheckElementRestriction(9, value);
                this.m_MntTotOtrMnda = value;
            }
        }

        /// <summary>
        /// Returns the same namespace URI as TargetNamespace and the class attribute.
        /// </summary>
        public override string Namespace
        {
            get
            {
                return "http://www.sii.cl/SiiDte";
            }
        }

        /// <summary>
        /// This instance serves as its own XmlObjectBase.
        /// </summary>
        public override global::LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
        {
            return this;
        }
    }
}
