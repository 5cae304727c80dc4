using System;
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;
using LibCV.LibroCV_v10Lib;


namespace LibCV.SiiDte
{
    /// <summary>
    /// Element "ResumenSegmento" of type "http://www.sii.cl/SiiDte:ResumenSegmento"
    /// </summary>
    [XmlObjectInfo(XmlElementGroupType.None, XmlElementType.Element, "ResumenSegmento", "http://www.sii.cl/SiiDte", true, false, ConversionType.None, null, false)]
    public class ResumenSegmento : XmlCommonBase
    {
        #region Fields - Internal use only
        protected XmlObjectCollection<TotalesSegmento> m_TotalesSegmento;
        #endregion
        #region Construction
        /// <summary>
        /// Initialises a new 'ResumenSegmento' with the name elementName
        /// </summary>
        public ResumenSegmento()
        {
            _elementName = "ResumenSegmento";
            Init();
        }
        /// <summary>
        /// Initialises a new 'ResumenSegmento' with the local name and namespace
        /// </summary>
        public ResumenSegmento(string elementName)
        {
            _elementName = elementName;
            Init();
        }
        #endregion
        #region Initialization and Cloning - Internal use only
        protected override void Init()
        {
            Registration.iRegistrationIndicator = 0;  //Used to register all classes to this library.

            m_TotalesSegmento = new XmlObjectCollection<TotalesSegmento>("TotalesSegmento", "http://www.sii.cl/SiiDte", 1, 40, false);
        }

        /// <summary>
        /// Clones 'this' and returns the result
        /// </summary>
        public override Object Clone()
        {
            ResumenSegmento result = new ResumenSegmento(_elementName);
            foreach (TotalesSegmento item in m_TotalesSegmento)
            {
                result.m_TotalesSegmento.Add((TotalesSegmento)item.Clone());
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
        /// The property TotalesSegmento
        /// 
        /// Is an element of type collection of TotalesSegmento
        /// 
        /// Definition:
        /// <para>
        /// An element of the type: http://libCV.org/XMLSchema:t_LibCV
        /// </para>
        /// <example>
        /// Some examples of the use of the element are:
        /// <code><TotalesSegmento>...</TotalesSegmento></code>
        /// <code><TotalesSegmento xsi:nil="true"/></code>
        /// </example>
        /// </summary>
        [ElementInfoSeqClsCol("TotalesSegmento", @"http://www.sii.cl/SiiDte", XmlElementType.Element)]
        public XmlObjectCollection<TotalesSegmento> TotalesSegmento
        {
            get { return m_TotalesSegmento; }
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
