using System;
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;
using LibCV.LibroCV_v10Lib;


namespace LibCV.SiiDte
{
    /// <summary>
    /// Element "ResumenPeriodo" of type "http://www.sii.cl/SiiDte:ResumenPeriodo"
    /// </summary>
    [XmlObjectInfo(XmlElementGroupType.None, XmlElementType.Element, "ResumenPeriodo", "http://www.sii.cl/SiiDte", true, false, ConversionType.None, null, false)]
    public class ResumenPeriodo : XmlCommonBase
    {
        #region Fields - Internal use only
        protected XmlObjectCollection<TotalesPeriodo> m_TotalesPeriodo;
        #endregion
        #region Construction
        /// <summary>
        /// Initialises a new 'ResumenPeriodo' with the name elementName
        /// </summary>
        public ResumenPeriodo()
        {
            _elementName = "ResumenPeriodo";
            Init();
        }
        /// <summary>
        /// Initialises a new 'ResumenPeriodo' with the local name and namespace
        /// </summary>
        public ResumenPeriodo(string elementName)
        {
            _elementName = elementName;
            Init();
        }
        #endregion
        #region Initialization and Cloning - Internal use only
        protected override void Init()
        {
            Registration.iRegistrationIndicator = 0;  //Used to register all classes to this library.

            m_TotalesPeriodo = new XmlObjectCollection<TotalesPeriodo>("TotalesPeriodo", "http://www.sii.cl/SiiDte", 1, 40, false);
        }

        /// <summary>
        /// Clones 'this' and returns the result
        /// </summary>
        public override Object Clone()
        {
            ResumenPeriodo result = new ResumenPeriodo(_elementName);
            foreach (TotalesPeriodo item in m_TotalesPeriodo)
            {
                result.m_TotalesPeriodo.Add((TotalesPeriodo)item.Clone());
            }
            return result;
        }

        protected override string TargetNamespace
        {
            get { return @"http://www.sii.cl/SiiDte"; }
        }
        #endregion
        #region Public properties.
        /// <summary>
        /// The property TotalesPeriodo
        /// 
        /// Is an element of type collection of TotalesPeriodo
        /// 
        /// Definition:
        /// <para>
        /// An element of the type: http://libCV.org/XMLSchema:t_LibCV
        /// </para>
        /// <example>
        /// Some examples of the use of the element are:
        /// <code><TotalesPeriodo>...</TotalesPeriodo></code>
        /// <code><TotalesPeriodo xsi:nil="true"/></code>
        /// </example>
        /// </summary>
        [ElementInfoSeqClsCol("TotalesPeriodo", @"http://www.sii.cl/SiiDte", XmlElementType.Element)]
        public XmlObjectCollection<TotalesPeriodo> TotalesPeriodo
        {
            get { return m_TotalesPeriodo; }
        }

        public override string Namespace
            { get { return this.TargetNamespace; } }

        public override XmlObjectBase GetBase()
        {
            return this;
        }
        #endregion
    }
}
