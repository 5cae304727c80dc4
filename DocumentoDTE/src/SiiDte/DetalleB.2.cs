using System;
using System.CodeDom;
using System.CodeDom.Compiler;
using System.Security.Cryptography;
using System.Xml;
using System.Xml.Serialization;
using DocumentoDTE.EnvioDTE_v10Lib;
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte
{
	/// <summary>
	/// <para>XML Element &lt;Detalle&gt;. Defined by element _5D5BB180A6E2B44D2A816FB5F6D2D7C3</para>
	/// <para>XML Model    &lt;xs:element maxOccurs="1000" minOccurs="1" name="Detalle" type="DetalleBType" /&gt; inside tag &lt;DTE&gt; &lt;Documento&gt; </para>
	/// <para>XSD Source   &lt;xs:element maxOccurs="1000" minOccurs="1" name="Detalle" type="DetalleBType" /&gt; inside tag &lt;DTE&gt; &lt;Documento&gt; inside tag &lt;xs:complexType name="DTEDefType"&gt; inside tag &lt;xs:element name="DTE"&gt; </para>
	/// <para>Tag Information</para>
	/// <para>---------------</para>
	/// <para>NamespaceURI   : "http://www.sii.cl/SiiDte"</para>
	/// <para>Form           : instance element refer name qualified namespace attribute</para>
	/// <para>Element Name   : Detalle</para>
	/// <para>Type           : DetalleBType</para>
	/// <para>Root Element   : False</para>
	/// <para>Documentation  : Detalle.</para>
	/// </summary>
	[SerializableAttribute()]
	public class DetalleB : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase, System.ICloneable
	{
		#region Fields
		#region Member Sequence _62FA5D46ECBD48BA96BA05028D100DF7 : System.Xml.Schema.XmlSchemaSequence
		#region Member PrimitiveMandatory _38AD671FCF99451E81BD8B12E5E3983D : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// var LiquidTechnologies.Runtime.Net20.BigInteger m_NroLinDet
		/// <para>XML Element &lt;NroLinDet&gt;. Defined by element _38AD671FCF99451E81BD8B12E5E3983D</para> 
		/// </summary>
		protected BigInteger m_NroLinDet;
		#endregion
		/// <summary>
		/// var DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection <CdgItemB> m_CdgItem
		/// <para>XML Element &lt;CdgItem&gt;. Defined by element _20C90037E33F4294BB8F73C45479FCAE</para>
		/// </summary>
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CdgItemB> m_CdgItem;
		#region Member PrimitiveOptional _B5561EB590D745939482228BFBEC286E : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// var DocumentoDTE.SiiDte.Enumerations.DetalleB_IndExe m_IndExe
		/// <para>XML Element &lt;IndExe&gt;. Defined by element _B5561EB590D745939482228BFBEC286E</para>
		/// </summary>
		protected Enumerations.DetalleB_IndExe m_IndExe;
		protected bool m_IsValidIndExe;
		#endregion
		#region Member PrimitiveMandatory _AA1FDA3332AA4036BAD8DC5F805B0CE9 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// var string m_NmbItem
		/// <para>XML Element &lt;NmbItem&gt;. Defined by element _AA1FDA3332AA4036BAD8DC5F805B0CE9</para> 
		/// </summary>
		protected string m_NmbItem;
		#endregion
		#region Member PrimitiveOptional _6BF630FB85F44B56A751882DD08CD52D : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// var string m_DscItem
		/// <para>XML Element &lt;DscItem&gt;. Defined by element _6BF630FB85F44B56A751882DD08CD52D</para> 
		/// </summary>
		protected string m_DscItem;
		protected bool m_IsValidDscItem;
		#endregion
		#region Member PrimitiveOptional _CFEB2509F7364A2096C506E56A9A350D : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// var decimal m_QtyRef
		/// <para>XML Element &lt;QtyRef&gt;. Defined by element _CFEB2509F7364A2096C506E56A9A350D</para> 
		/// </summary>
		protected decimal m_QtyRef;
		protected bool m_IsValidQtyRef;
		#endregion
		#region Member PrimitiveOptional _87248EDBE950411F89B95D8C278E14B6 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// var string m_UnmdRef
		/// <para>XML Element &lt;UnmdRef&gt;. Defined by element _87248EDBE950411F89B95D8C278E14B6</para> 
		/// </summary>
		protected string m_UnmdRef;
		protected bool m_IsValidUnmdRef;
		#endregion
		#region Member PrimitiveOptional _A49A39EBC3304A139F4EB5F279A1630A : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// var decimal m_PrcRef
		/// <para>XML Element &lt;PrcRef&gt;. Defined by element _A49A39EBC3304A139F4EB5F279A1630A</para> 
		/// </summary>
		protected decimal m_PrcRef;
		protected bool m_IsValidPrcRef;
		#endregion
		#region Member PrimitiveOptional _144C0B01727248E7AD263AC408D721FD : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// var decimal m_QtyItem
		/// <para>XML Element &lt;QtyItem&gt;. Defined by element _144C0B01727248E7AD263AC408D721FD</para> 
		/// </summary>
		protected decimal m_QtyItem;
		protected bool m_IsValidQtyItem;
		#endregion
		/// <summary>
		/// var DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection <SubcantidadB> m_Subcantidad
		/// <para>XML Element &lt;Subcantidad&gt;. Defined by element CBBA56C3A7D2474D895ACA9E395DD2B4</para>
		/// </summary>
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubcantidadB> m_Subcantidad;
		#region Member PrimitiveOptional _C2345197C9484361AB61280CCB29F044 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// var LiquidTechnologies.Runtime.Net20.XmlDateTime m_FchElabor
		/// <para>XML Element &lt;FchElabor&gt;. Defined by element _C2345197C9484361AB61280CCB29F044</para> 
		/// </summary>
		protected XmlDateTime m_FchElabor;
		protected bool m_IsValidFchElabor;
		#endregion
		#region Member PrimitiveOptional _4EBEDBA16FBB4D028A064E6E2139C0DD : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// var LiquidTechnologies.Runtime.Net20.XmlDateTime m_FchVencim
		/// <para>XML Element &lt;FchVencim&gt;. Defined by element _4EBEDBA16FBB4D028A064E6E2139C0DD</para> 
		/// </summary>
		protected XmlDateTime m_FchVencim;
		protected bool m_IsValidFchVencim;
		#endregion
		#region Member PrimitiveOptional _E3FC0952E41C4E9EBE4619B60F06E6FD : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// var string m_UnmdItem
		/// <para>XML Element &lt;UnmdItem&gt;. Defined by element _E3FC0952E41C4E9EBE4619B60F06E6FD</para> 
		/// </summary>
		protected string m_UnmdItem;
		protected bool m_IsValidUnmdItem;
		#endregion
		#region Member PrimitiveOptional _74BEC01C6E8A4353B2AE02FAD2201073 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// var decimal m_PrcItem
		/// <para>XML Element &lt;PrcItem&gt;. Defined by element _74BEC01C6E8A4353B2AE02FAD2201073</para> 
		/// </summary>
		protected decimal m_PrcItem;
		protected bool m_IsValidPrcItem;
		#endregion
		#region Member Class _334782DC4AED490D8A40698B56D22F4F : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// var DocumentoDTE.SiiDte.OtrMndaA m_OtrMnda
		/// <para>XML Element &lt;OtrMnda&gt;. Defined by element _334782DC4AED490D8A40698B56D22F4F</para> 
		/// </summary>
		protected OtrMndaA m_OtrMnda;
		#endregion
		#region Member PrimitiveOptional _6D06C262AE7047C4B6CBDE5DC5CF3129 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// var decimal m_DescuentoPct
		/// <para>XML Element &lt;DescuentoPct&gt;. Defined by element _6D06C262AE7047C4B6CBDE5DC5CF3129</para> 
		/// </summary>
		protected decimal m_DescuentoPct;
		protected bool m_IsValidDescuentoPct;
		#endregion
		#region Member PrimitiveOptional _92FC2CAB5FA2408DAF86DCBA917E82F9 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// var LiquidTechnologies.Runtime.Net20.BigInteger m_DescuentoMonto
		/// <para>XML Element &lt;DescuentoMonto&gt;. Defined by element _92FC2CAB5FA2408DAF86DCBA917E82F9</para> 
		/// </summary>
		protected BigInteger m_DescuentoMonto;
		protected bool m_IsValidDescuentoMonto;
		#endregion
		/// <summary>
		/// var DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection <SubDsctoA> m_SubDscto
		/// <para>XML Element &lt;SubDscto&gt;. Defined by element _F42C9A242E90425C921F3DB2E829DACF</para>
		/// </summary>
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubDsctoA> m_SubDscto;
		#region Member PrimitiveOptional _D773D5244C164B1F88CF4901F0AAB3F2 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// var decimal m_RecargoPct
		/// <para>XML Element &lt;RecargoPct&gt;. Defined by element _D773D5244C164B1F88CF4901F0AAB3F2</para> 
		/// </summary>
		protected decimal m_RecargoPct;
		protected bool m_IsValidRecargoPct;
		#endregion
		#region Member PrimitiveOptional _D7C6A2F8E6F4463B8425291231195350 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// var LiquidTechnologies.Runtime.Net20.BigInteger m_RecargoMonto
		/// <para>XML Element &lt;RecargoMonto&gt;. Defined by element _D7C6A2F8E6F4463B8425291231195350</para> 
		/// </summary>
		protected BigInteger m_RecargoMonto;
		protected bool m_IsValidRecargoMonto;
		#endregion
		/// <summary>
		/// var DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection <SubRecargoA> m_SubRecargo
		/// <para>XML Element &lt;SubRecargo&gt;. Defined by element _91CC18AC6EFA4414B3F75B96B5575A63</para>
		/// </summary>
		protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubRecargoA> m_SubRecargo;
		#region Member PrimitiveMandatory _84C000ED868C4F6F96764A2E4A8F5F01 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// var decimal m_MontoItem
		/// <para>XML Element &lt;MontoItem&gt;. Defined by element _84C000ED868C4F6F96764A2E4A8F5F01</para> 
		/// </summary>
		protected decimal m_MontoItem;
		#endregion
		#endregion
		#endregion
		#region Constructor

		/// <summary>
		/// Instantiate an instance of the class DetalleB
		/// <para>
		/// You will find this element defined as XML Schema element _5D5BB180A6E2B44D2A816FB5F6D2D7C3. </para>
		/// <para>
		/// This element is found in the target namespace http://www.sii.cl/SiiDte.
		/// </para>
		/// <para>XSD snippet where defined:
		/// <xs:element maxOccurs="1000" minOccurs="1" name="Detalle" type="DetalleBType" /> 
		/// </para>
		/// </summary>
		public DetalleB()
		{
			_elementName="Detalle";
			Init();
		}
		/// <summary>
		/// Instantiate an instance of the class DetalleB
		/// <para>
		/// You will find this element defined as XML Schema element _5D5BB180A6E2B44D2A816FB5F6D2D7C3. </para> 
		/// <para>
		/// This element is found in the target namespace http://www.sii.cl/SiiDte.
		/// </para>
		/// <para>XSD snippet where defined:
		/// <xs:element maxOccurs="1000" minOccurs="1" name="Detalle" type="DetalleBType" /> 
		/// inside root node 
		/// </para>
		/// </summary>
		/// <param name="elementName">The name to give to this element when serialized.</param>
		public DetalleB(string elementName)
		{
			_elementName = elementName;
			Init();
		}
		#endregion

		#region Method Init

		protected override void Init()
		{
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator=0;
			//Initialise Sequence Content Model
			#region Init PrimitiveMandatory _38AD671FCF99451E81BD8B12E5E3983D : System.Xml.Schema.XmlSchemaElement
			m_NroLinDet=(BigInteger)0;
			#endregion
			#region Init Class _20C90037E33F4294BB8F73C45479FCAE : System.Xml.Schema.XmlSchemaElement
			m_CdgItem = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CdgItemB>("CdgItem", "http://www.sii.cl/SiiDte", 0, 5, false);
			#endregion
			#region Init PrimitiveOptional _B5561EB590D745939482228BFBEC286E : System.Xml.Schema.XmlSchemaElement
			m_IndExe = Enumerations.DetalleB_IndExe.n1;
			m_IsValidIndExe = false;
			#endregion
			#region Init PrimitiveMandatory _AA1FDA3332AA4036BAD8DC5F805B0CE9 : System.Xml.Schema.XmlSchemaElement
			m_NmbItem = "";
			#endregion
			#region Init PrimitiveOptional _6BF630FB85F44B56A751882DD08CD52D : System.Xml.Schema.XmlSchemaElement
			m_DscItem = "";
			m_IsValidDscItem = false;
			#endregion
			#region Init PrimitiveOptional _CFEB2509F7364A2096C506E56A9A350D : System.Xml.Schema.XmlSchemaElement
			m_QtyRef = (decimal)0;
			m_IsValidQtyRef = false;
			#endregion
			#region Init PrimitiveOptional _87248EDBE950411F89B95D8C278E14B6 : System.Xml.Schema.XmlSchemaElement
			m_UnmdRef = "";
			m_IsValidUnmdRef = false;
			#endregion
			#region Init PrimitiveOptional _A49A39EBC3304A139F4EB5F279A1630A : System.Xml.Schema.XmlSchemaElement
			m_PrcRef = (decimal)0;
			m_IsValidPrcRef = false;
			#endregion
			#region Init PrimitiveOptional _144C0B01727248E7AD263AC408D721FD : System.Xml.Schema.XmlSchemaElement
			m_QtyItem = (decimal)0;
			m_IsValidQtyItem = false;
			#endregion
			#region Init Class CBBA56C3A7D2474D895ACA9E395DD2B4 : System.Xml.Schema.XmlSchemaElement
			m_Subcantidad = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubcantidadB>("Subcantidad", "http://www.sii.cl/SiiDte", 0, 5, false);
			#endregion
			#region Init PrimitiveOptional _C2345197C9484361AB61280CCB29F044 : System.Xml.Schema.XmlSchemaElement
			m_FchElabor = new XmlDateTime((XmlDateTime.DateType)2);
			m_IsValidFchElabor = false;
			#endregion
			#region Init PrimitiveOptional _4EBEDBA16FBB4D028A064E6E2139C0DD : System.Xml.Schema.XmlSchemaElement
			m_FchVencim = new XmlDateTime((XmlDateTime.DateType)2);
			m_IsValidFchVencim = false;
			#endregion
			#region Init PrimitiveOptional _E3FC0952E41C4E9EBE4619B60F06E6FD : System.Xml.Schema.XmlSchemaElement
			m_UnmdItem = "";
			m_IsValidUnmdItem = false;
			#endregion
			#region Init PrimitiveOptional _74BEC01C6E8A4353B2AE02FAD2201073 : System.Xml.Schema.XmlSchemaElement
			m_PrcItem = (decimal)0;
			m_IsValidPrcItem = false;
			#endregion
			#region Init Class _334782DC4AED490D8A40698B56D22F4F : System.Xml.Schema.XmlSchemaElement
			m_OtrMnda = null;
			#endregion
			#region Init PrimitiveOptional _6D06C262AE7047C4B6CBDE5DC5CF3129 : System.Xml.Schema.XmlSchemaElement
			m_DescuentoPct = (decimal)0;
			m_IsValidDescuentoPct = false;
			#endregion
			#region Init PrimitiveOptional _92FC2CAB5FA2408DAF86DCBA917E82F9 : System.Xml.Schema.XmlSchemaElement
			m_DescuentoMonto = (BigInteger)0;
			m_IsValidDescuentoMonto = false;
			#endregion
			#region Init Class _F42C9A242E90425C921F3DB2E829DACF : System.Xml.Schema.XmlSchemaElement
			m_SubDscto = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubDsctoA>("SubDscto", "http://www.sii.cl/SiiDte", 0, 5, false);
			#endregion
			#region Init PrimitiveOptional _D773D5244C164B1F88CF4901F0AAB3F2 : System.Xml.Schema.XmlSchemaElement
			m_RecargoPct = (decimal)0;
			m_IsValidRecargoPct = false;
			#endregion
			#region Init PrimitiveOptional _D7C6A2F8E6F4463B8425291231195350 : System.Xml.Schema.XmlSchemaElement
			m_RecargoMonto = (BigInteger)0;
			m_IsValidRecargoMonto = false;
			#endregion
			#region Init Class _91CC18AC6EFA4414B3F75B96B5575A63 : System.Xml.Schema.XmlSchemaElement
			m_SubRecargo = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubRecargoA>("SubRecargo", "http://www.sii.cl/SiiDte", 0, 5, false);
			#endregion
			#region Init PrimitiveMandatory _84C000ED868C4F6F96764A2E4A8F5F01 : System.Xml.Schema.XmlSchemaElement
			m_MontoItem = (decimal)0;
			#endregion
		}
		#endregion

		#region Clone and ShallowClone
		/// <summary>
		/// Creates a deep copy of this object
		/// </summary>
		/// <returns>the cloned object</returns> 
		public override object Clone()
		{
			DetalleB obj = new DetalleB(this._elementName);
			#region Clone Member Sequence _62FA5D46ECBD48BA96BA05028D100DF7 : System.Xml.Schema.XmlSchemaSequence
			#region Clone Member PrimitiveMandatory _38AD671FCF99451E81BD8B12E5E3983D : System.Xml.Schema.XmlSchemaElement
			    #region Refer to cloned PrimitiveMandatory as value
			    obj.m_NroLinDet = this.m_NroLinDet;
			    #endregion
			#endregion
			    #region Clone Simple Type Member Class _20C90037E33F4294BB8F73C45479FCAE : System.Xml.Schema.XmlSchemaElement
			{
			    #region Refer to cloned Class instance
			    foreach (CdgItemB temp in this.m_CdgItem)
			        ((XmlTemplatedCollectionBase<CdgItemB>)obj.m_CdgItem).Add((CdgItemB)((XmlObjectBase)temp).Clone());
			    #endregion
			    
			}
			#endregion
			#region Clone Member PrimitiveOptional _B5561EB590D745939482228BFBEC286E : System.Xml.Schema.XmlSchemaElement
			    #region Refer to cloned PrimitiveOptional as value
			    obj.m_IndExe = this.m_IndExe;
			    obj.m_IsValidIndExe = this.m_IsValidIndExe;
			    #endregion
			#endregion
			#region Clone Member PrimitiveMandatory _AA1FDA3332AA4036BAD8DC5F805B0CE9 : System.Xml.Schema.XmlSchemaElement
			    #region Refer to cloned PrimitiveMandatory as value
			    obj.m_NmbItem = this.m_NmbItem;
			    #endregion
			#endregion
			#region Clone Member PrimitiveOptional _6BF630FB85F44B56A751882DD08CD52D : System.Xml.Schema.XmlSchemaElement
			    #region Refer to cloned PrimitiveOptional as value
			    obj.m_DscItem = this.m_DscItem;
			    obj.m_IsValidDscItem = this.m_IsValidDscItem;
			    #endregion
			#endregion
			#region Clone Member PrimitiveOptional _CFEB2509F7364A2096C506E56A9A350D : System.Xml.Schema.XmlSchemaElement
			    #region Refer to cloned PrimitiveOptional as value
			    obj.m_QtyRef = this.m_QtyRef;
			    obj.m_IsValidQtyRef = this.m_IsValidQtyRef;
			    #endregion
			#endregion
			#region Clone Member PrimitiveOptional _87248EDBE950411F89B95D8C278E14B6 : System.Xml.Schema.XmlSchemaElement
			    #region Refer to cloned PrimitiveOptional as value
			    obj.m_UnmdRef = this.m_UnmdRef;
			    obj.m_IsValidUnmdRef = this.m_IsValidUnmdRef;
			    #endregion
			#endregion
			#region Clone Member PrimitiveOptional _A49A39EBC3304A139F4EB5F279A1630A : System.Xml.Schema.XmlSchemaElement
			    #region Refer to cloned PrimitiveOptional as value
			    obj.m_PrcRef = this.m_PrcRef;
			    obj.m_IsValidPrcRef = this.m_IsValidPrcRef;
			    #endregion
			#endregion
			#region Clone Member PrimitiveOptional _144C0B01727248E7AD263AC408D721FD : System.Xml.Schema.XmlSchemaElement
			    #region Refer to cloned PrimitiveOptional as value
			    obj.m_QtyItem = this.m_QtyItem;
			    obj.m_IsValidQtyItem = this.m_IsValidQtyItem;
			    #endregion
			#endregion
			#region Clone Simple Type Member Class CBBA56C3A7D2474D895ACA9E395DD2B4 : System.Xml.Schema.XmlSchemaElement
			{
			    #region Refer to cloned Class instance
			    foreach (SubcantidadB temp in this.m_Subcantidad)
			        ((XmlTemplatedCollectionBase<SubcantidadB>)obj.m_Subcantidad).Add((SubcantidadB)((XmlObjectBase)temp).Clone());
			    #endregion
			    
			}
			#endregion
			#region Clone Member PrimitiveOptional _C2345197C9484361AB61280CCB29F044 : System.Xml.Schema.XmlSchemaElement
			    #region Refer to cloned PrimitiveOptional as value
			    obj.m_FchElabor = (XmlDateTime)this.m_FchElabor.Clone();
			    obj.m_IsValidFchElabor = this.m_IsValidFchElabor;
			    #endregion
			#endregion
			#region Clone Member PrimitiveOptional _4EBEDBA16FBB4D028A064E6E2139C0DD : System.Xml.Schema.XmlSchemaElement
			    #region Refer to cloned PrimitiveOptional as value
			    obj.m_FchVencim = (XmlDateTime)this.m_FchVencim.Clone();
			    obj.m_IsValidFchVencim = this.m_IsValidFchVencim;
			    #endregion
			#endregion
			#region Clone Member PrimitiveOptional _E3FC0952E41C4E9EBE4619B60F06E6FD : System.Xml.Schema.XmlSchemaElement
			    #region Refer to cloned PrimitiveOptional as value
			    obj.m_UnmdItem = this.m_UnmdItem;
			    obj.m_IsValidUnmdItem = this.m_IsValidUnmdItem;
			    #endregion
			#endregion
			#region Clone Member PrimitiveOptional _74BEC01C6E8A4353B2AE02FAD2201073 : System.Xml.Schema.XmlSchemaElement
			    #region Refer to cloned PrimitiveOptional as value
			    obj.m_PrcItem = this.m_PrcItem;
			    obj.m_IsValidPrcItem = this.m_IsValidPrcItem;
			    #endregion
			#endregion
			#region Clone Member Class _334782DC4AED490D8A40698B56D22F4F : System.Xml.Schema.XmlSchemaElement
			    obj.m_OtrMnda = null;
			if (this.m_OtrMnda != null)
			{
			    #region Refer to cloned Class as reference
			    obj.m_OtrMnda = (OtrMndaA)((XmlObjectBase)this.m_OtrMnda).Clone(); //recurse from base
			    #endregion
			}
			#endregion
			#region Clone Member PrimitiveOptional _6D06C262AE7047C4B6CBDE5DC5CF3129 : System.Xml.Schema.XmlSchemaElement
			    #region Refer to cloned PrimitiveOptional as value
			    obj.m_DescuentoPct = this.m_DescuentoPct;
			    obj.m_IsValidDescuentoPct = this.m_IsValidDescuentoPct;
			    #endregion
			#endregion
			#region Clone Member PrimitiveOptional _92FC2CAB5FA2408DAF86DCBA917E82F9 : System.Xml.Schema.XmlSchemaElement
			    #region Refer to cloned PrimitiveOptional as value
			    obj.m_DescuentoMonto = this.m_DescuentoMonto;
			    obj.m_IsValidDescuentoMonto = this.m_IsValidDescuentoMonto;
			    #endregion
			#endregion
			#region Clone Simple Type Member Class _F42C9A242E90425C921F3DB2E829DACF : System.Xml.Schema.XmlSchemaElement
			{
			    #region Refer to cloned Class instance
			    foreach (SubDsctoA temp in this.m_SubDscto)
			        ((XmlTemplatedCollectionBase<SubDsctoA>)obj.m_SubDscto).Add((SubDsctoA)((XmlObjectBase)temp).Clone());
			    #endregion
			    
			}
			#endregion
			#region Clone Member PrimitiveOptional _D773D5244C164B1F88CF4901F0AAB3F2 : System.Xml.Schema.XmlSchemaElement
			    #region Refer to cloned PrimitiveOptional as value
			    obj.m_RecargoPct = this.m_RecargoPct;
			    obj.m_IsValidRecargoPct = this.m_IsValidRecargoPct;
			    #endregion
			#endregion
			#region Clone Member PrimitiveOptional _D7C6A2F8E6F4463B8425291231195350 : System.Xml.Schema.XmlSchemaElement
			    #region Refer to cloned PrimitiveOptional as value
			    obj.m_RecargoMonto = this.m_RecargoMonto;
			    obj.m_IsValidRecargoMonto = this.m_IsValidRecargoMonto;
			    #endregion
			#endregion
			#region Clone Simple Type Member Class _91CC18AC6EFA4414B3F75B96B5575A63 : System.Xml.Schema.XmlSchemaElement
			{
			    #region Refer to cloned Class instance
			    foreach (SubRecargoA temp in this.m_SubRecargo)
			        ((XmlTemplatedCollectionBase<SubRecargoA>)obj.m_SubRecargo).Add((SubRecargoA)((XmlObjectBase)temp).Clone());
			    #endregion
			    
			}
			#endregion
			#region Clone Member PrimitiveMandatory _84C000ED868C4F6F96764A2E4A8F5F01 : System.Xml.Schema.XmlSchemaElement
			    #region Refer to cloned PrimitiveMandatory as value
			    obj.m_MontoItem = this.m_MontoItem;
			    #endregion
			#endregion
			#endregion
			return obj;
		}
		#endregion
		#region DataTree - Element properties of this type
		#region TARGET NAMESPACE
		/// <summary>
		/// The namespace of the element as per the Xml Schema
		/// <para>http://www.sii.cl/SiiDte</para>
		/// </summary>
		protected override string TargetNamespace 
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}
		#endregion
	
		#region Member PrimitiveMandatory _38AD671FCF99451E81BD8B12E5E3983D : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;NroLinDet&gt;. Defined by element _38AD671FCF99451E81BD8B12E5E3983D</para>
		/// <remarks>This member is mandatory and must be set before serialization</remarks> 
		/// </summary>
		[ElementInfoSeqPrimMnd("NroLinDet", "http://www.sii.cl/SiiDte", null, (Conversions.ConversionType)26, null, WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","1","99","","","-1")]
		public BigInteger NroLinDet
		{
			get 
			{ 
				return m_NroLinDet; 
			}
			set
			{
				CheckElementRestriction(0,value);
				m_NroLinDet = value;
			}
		}
		#endregion
		#region Member Class _20C90037E33F4294BB8F73C45479FCAE : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;CdgItem&gt;. Defined by element _20C90037E33F4294BB8F73C45479FCAE</para> 
		/// </summary>
		[ElementInfoSeqClsCol("CdgItem", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<CdgItemB> CdgItem
		{
			get 
			{ 
				return m_CdgItem; 
			}
		}
		#endregion
		#region Member PrimitiveOptional _B5561EB590D745939482228BFBEC286E : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;IndExe&gt;. Defined by element _B5561EB590D745939482228BFBEC286E</para>
		/// <remarks>Access is via the pair of elements IndExe and IsValidIndExe</remarks>
		/// </summary>
		[ElementInfoSeqEnumOpt("IndExe", "http://www.sii.cl/SiiDte", "IsValidIndExe", null, typeof(DocumentoDTE.SiiDte.Enumerations), 
			"DetalleB_IndExeFromString", "DetalleB_IndExeToString")]
		public DocumentoDTE.SiiDte.Enumerations.DetalleB_IndExe IndExe
		{
			get 
			{ 
				if (false == m_IsValidIndExe)
					throw new LtInvalidStateException("The Property IndExe is not valid. Set IndExeValid = true");
				return m_IndExe; 
			}
			set
			{
				m_IndExe=value;
				m_IsValidIndExe=true;
			}
		}
		/// <summary>
		/// <para>XML Element &lt;IndExe&gt;. Defined by element _B5561EB590D745939482228BFBEC286E</para>
		/// </summary>
		public bool IsValidIndExe
		{
			get { return m_IsValidIndExe; }
			set { 
			      if (value != m_IsValidIndExe)
			      { 
			        this.IndExe =DocumentoDTE.SiiDte.Enumerations.DetalleB_IndExe.n1;
			        m_IsValidIndExe = value;
			      }
			    }
		}
		#endregion
		#region Member PrimitiveMandatory _AA1FDA3332AA4036BAD8DC5F805B0CE9 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;NmbItem&gt;. Defined by element _AA1FDA3332AA4036BAD8DC5F805B0CE9</para>
		/// <remarks>This member is mandatory and must be set before serialization</remarks> 
		/// </summary>
		[ElementInfoSeqPrimMnd("NmbItem", "http://www.sii.cl/SiiDte", null, (Conversions.ConversionType)23, null, WhitespaceUtils.WhitespaceRule.Preserve,"","-1","80","","","","","-1")]
		public string NmbItem
		{
			get 
			{ 
				return m_NmbItem; 
			}
			set
			{
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(3,value);
				m_NmbItem = value;
			}
		}
		#endregion
		#region Member PrimitiveOptional _6BF630FB85F44B56A751882DD08CD52D : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;DscItem&gt;. Defined by element _6BF630FB85F44B56A751882DD08CD52D</para>
		/// <remarks>Access is via the pair of elements DscItem and IsValidDscItem</remarks>
		/// </summary>
		[ElementInfoSeqPrimOpt("DscItem", "http://www.sii.cl/SiiDte", "IsValidDscItem", null, (Conversions.ConversionType)23, 
			null, WhitespaceUtils.WhitespaceRule.Preserve,"","-1","1000","","","","","-1")]
		public string DscItem
		{
			get 
			{ 
				if (false == m_IsValidDscItem)
					throw new LtInvalidStateException("The Property DscItem is not valid. Set DscItemValid = true");
				return m_DscItem; 
			}
			set
			{
				CheckElementRestriction(4,value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidDscItem=true;
				m_DscItem=value;
			}
		}
		/// <summary>
		/// <para>XML Element &lt;DscItem&gt;. Defined by element _6BF630FB85F44B56A751882DD08CD52D</para>
		/// </summary>
		public bool IsValidDscItem
		{
			get { return m_IsValidDscItem; }
			set { 
			      if (value != m_IsValidDscItem)
			      { 
			        this.DscItem ="";
			        m_IsValidDscItem = value;
			      }
			    }
		}
		#endregion
		#region Member PrimitiveOptional _CFEB2509F7364A2096C506E56A9A350D : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;QtyRef&gt;. Defined by element _CFEB2509F7364A2096C506E56A9A350D</para>
		/// <remarks>Access is via the pair of elements QtyRef and IsValidQtyRef</remarks>
		/// </summary>
		[ElementInfoSeqPrimOpt("QtyRef", "http://www.sii.cl/SiiDte", "IsValidQtyRef", null, (Conversions.ConversionType)25, 
			null, WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","0.000001","999999999999.999999","","","-1")]
		public decimal QtyRef
		{
			get 
			{ 
				if (false == m_IsValidQtyRef)
					throw new LtInvalidStateException("The Property QtyRef is not valid. Set QtyRefValid = true");
				return m_QtyRef; 
			}
			set
			{
				CheckElementRestriction(5,value);
				m_IsValidQtyRef=true;
				m_QtyRef=value;
			}
		}
		/// <summary>
		/// <para>XML Element &lt;QtyRef&gt;. Defined by element _CFEB2509F7364A2096C506E56A9A350D</para>
		/// </summary>
		public bool IsValidQtyRef
		{
			get { return m_IsValidQtyRef; }
			set { 
			      if (value != m_IsValidQtyRef)
			      { 
			        this.m_QtyRef =0M;
			        m_IsValidQtyRef = value;
			      }
			    }
		}
		#endregion
		#region Member PrimitiveOptional _87248EDBE950411F89B95D8C278E14B6 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;UnmdRef&gt;. Defined by element _87248EDBE950411F89B95D8C278E14B6</para>
		/// <remarks>Access is via the pair of elements UnmdRef and IsValidUnmdRef</remarks>
		/// </summary>
		[ElementInfoSeqPrimOpt("UnmdRef", "http://www.sii.cl/SiiDte", "IsValidUnmdRef", null, (Conversions.ConversionType)23, 
			null, WhitespaceUtils.WhitespaceRule.Preserve,"","-1","4","","","","","-1")]
		public string UnmdRef
		{
			get 
			{ 
				if (false == m_IsValidUnmdRef)
					throw new LtInvalidStateException("The Property UnmdRef is not valid. Set UnmdRefValid = true");
				return m_UnmdRef; 
			}
			set
			{
				CheckElementRestriction(6,value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidUnmdRef=true;
				m_UnmdRef=value;
			}
		}
		/// <summary>
		/// <para>XML Element &lt;UnmdRef&gt;. Defined by element _87248EDBE950411F89B95D8C278E14B6</para>
		/// </summary>
		public bool IsValidUnmdRef
		{
			get { return m_IsValidUnmdRef; }
			set { 
			      if (value != m_IsValidUnmdRef)
			      { 
			        this.UnmdRef ="";
			        m_IsValidUnmdRef = value;
			      }
			    }
		}
		#endregion
		#region Member PrimitiveOptional _A49A39EBC3304A139F4EB5F279A1630A : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;PrcRef&gt;. Defined by element _A49A39EBC3304A139F4EB5F279A1630A</para>
		/// <remarks>Access is via the pair of elements PrcRef and IsValidPrcRef</remarks>
		/// </summary>
		[ElementInfoSeqPrimOpt("PrcRef", "http://www.sii.cl/SiiDte", "IsValidPrcRef", null, (Conversions.ConversionType)25, 
			null, WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","0.000001","999999999999.999999","","","-1")]
		public decimal PrcRef
		{
			get 
			{ 
				if (false == m_IsValidPrcRef)
					throw new LtInvalidStateException("The Property PrcRef is not valid. Set PrcRefValid = true");
				return m_PrcRef; 
			}
			set
			{
				CheckElementRestriction(7,value);
				m_IsValidPrcRef=true;
				m_PrcRef=value;
			}
		}
		/// <summary>
		/// <para>XML Element &lt;PrcRef&gt;. Defined by element _A49A39EBC3304A139F4EB5F279A1630A</para>
		/// </summary>
		public bool IsValidPrcRef
		{
			get { return m_IsValidPrcRef; }
			set { 
			      if (value != m_IsValidPrcRef)
			      { 
			        this.m_PrcRef =0M;
			        m_IsValidPrcRef = value;
			      }
			    }
		}
		#endregion
		#region Member PrimitiveOptional _144C0B01727248E7AD263AC408D721FD : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;QtyItem&gt;. Defined by element _144C0B01727248E7AD263AC408D721FD</para>
		/// <remarks>Access is via the pair of elements QtyItem and IsValidQtyItem</remarks>
		/// </summary>
		[ElementInfoSeqPrimOpt("QtyItem", "http://www.sii.cl/SiiDte", "IsValidQtyItem", null, (Conversions.ConversionType)25, 
			null, WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","0.000001","999999999999.999999","","","-1")]
		public decimal QtyItem
		{
			get 
			{ 
				if (false == m_IsValidQtyItem)
					throw new LtInvalidStateException("The Property QtyItem is not valid. Set QtyItemValid = true");
				return m_QtyItem; 
			}
			set
			{
				CheckElementRestriction(8,value);
				m_IsValidQtyItem=true;
				m_QtyItem=value;
			}
		}
		/// <summary>
		/// <para>XML Element &lt;QtyItem&gt;. Defined by element _144C0B01727248E7AD263AC408D721FD</para>
		/// </summary>
		public bool IsValidQtyItem
		{
			get { return m_IsValidQtyItem; }
			set { 
			      if (value != m_IsValidQtyItem)
			      { 
			        this.m_QtyItem =0M;
			        m_IsValidQtyItem = value;
			      }
			    }
		}
		#endregion
		#region Member Class CBBA56C3A7D2474D895ACA9E395DD2B4 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;Subcantidad&gt;. Defined by element CBBA56C3A7D2474D895ACA9E395DD2B4</para> 
		/// </summary>
		[ElementInfoSeqClsCol("Subcantidad", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubcantidadB> Subcantidad
		{
			get 
			{ 
				return m_Subcantidad; 
			}
		}
		#endregion
		#region Member PrimitiveOptional _C2345197C9484361AB61280CCB29F044 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;FchElabor&gt;. Defined by element _C2345197C9484361AB61280CCB29F044</para>
		/// <remarks>Access is via the pair of elements FchElabor and IsValidFchElabor</remarks>
		/// </summary>
		[ElementInfoSeqPrimOpt("FchElabor", "http://www.sii.cl/SiiDte", "IsValidFchElabor", null, (Conversions.ConversionType)19, 
			null, WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","2000-01-01","2050-12-31","","","-1")]
		public XmlDateTime FchElabor
		{
			get 
			{ 
				if (false == m_IsValidFchElabor)
					throw new LtInvalidStateException("The Property FchElabor is not valid. Set FchElaborValid = true");
				return m_FchElabor; 
			}
			set
			{
				CheckElementRestriction(10,value);
				m_IsValidFchElabor=true;
				m_FchElabor.SetDateTime(value, m_FchElabor.Type);
			}
		}
		/// <summary>
		/// <para>XML Element &lt;FchElabor&gt;. Defined by element _C2345197C9484361AB61280CCB29F044</para>
		/// </summary>
		public bool IsValidFchElabor
		{
			get { return m_IsValidFchElabor; }
			set { 
			      if (value != m_IsValidFchElabor)
			      { 
			        this.m_FchElabor =new XmlDateTime((XmlDateTime.DateType)2);
			        m_IsValidFchElabor = value;
			      }
			    }
		}
		#endregion
		#region Member PrimitiveOptional _4EBEDBA16FBB4D028A064E6E2139C0DD : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;FchVencim&gt;. Defined by element _4EBEDBA16FBB4D028A064E6E2139C0DD</para>
		/// <remarks>Access is via the pair of elements FchVencim and IsValidFchVencim</remarks>
		/// </summary>
		[ElementInfoSeqPrimOpt("FchVencim", "http://www.sii.cl/SiiDte", "IsValidFchVencim", null, (Conversions.ConversionType)19, 
			null, WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","2000-01-01","2050-12-31","","","-1")]
		public XmlDateTime FchVencim
		{
			get 
			{ 
				if (false == m_IsValidFchVencim)
					throw new LtInvalidStateException("The Property FchVencim is not valid. Set FchVencimValid = true");
				return m_FchVencim; 
			}
			set
			{
				CheckElementRestriction(11,value);
				m_IsValidFchVencim=true;
				m_FchVencim.SetDateTime(value, m_FchVencim.Type);
			}
		}
		/// <summary>
		/// <para>XML Element &lt;FchVencim&gt;. Defined by element _4EBEDBA16FBB4D028A064E6E2139C0DD</para>
		/// </summary>
		public bool IsValidFchVencim
		{
			get { return m_IsValidFchVencim; }
			set { 
			      if (value != m_IsValidFchVencim)
			      { 
			        this.m_FchVencim =new XmlDateTime((XmlDateTime.DateType)2);
			        m_IsValidFchVencim = value;
			      }
			    }
		}
		#endregion
		#region Member PrimitiveOptional _E3FC0952E41C4E9EBE4619B60F06E6FD : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;UnmdItem&gt;. Defined by element _E3FC0952E41C4E9EBE4619B60F06E6FD</para>
		/// <remarks>Access is via the pair of elements UnmdItem and IsValidUnmdItem</remarks>
		/// </summary>
		[ElementInfoSeqPrimOpt("UnmdItem", "http://www.sii.cl/SiiDte", "IsValidUnmdItem", null, (Conversions.ConversionType)23, 
			null, WhitespaceUtils.WhitespaceRule.Preserve,"","-1","4","","","","","-1")]
		public string UnmdItem
		{
			get 
			{ 
				if (false == m_IsValidUnmdItem)
					throw new LtInvalidStateException("The Property UnmdItem is not valid. Set UnmdItemValid = true");
				return m_UnmdItem; 
			}
			set
			{
				CheckElementRestriction(12,value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidUnmdItem=true;
				m_UnmdItem=value;
			}
		}
		/// <summary>
		/// <para>XML Element &lt;UnmdItem&gt;. Defined by element _E3FC0952E41C4E9EBE4619B60F06E6FD</para>
		/// </summary>
		public bool IsValidUnmdItem
		{
			get { return m_IsValidUnmdItem; }
			set { 
			      if (value != m_IsValidUnmdItem)
			      { 
			        this.UnmdItem ="";
			        m_IsValidUnmdItem = value;
			      }
			    }
		}
		#endregion
		#region Member PrimitiveOptional _74BEC01C6E8A4353B2AE02FAD2201073 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;PrcItem&gt;. Defined by element _74BEC01C6E8A4353B2AE02FAD2201073</para>
		/// <remarks>Access is via the pair of elements PrcItem and IsValidPrcItem</remarks>
		/// </summary>
		[ElementInfoSeqPrimOpt("PrcItem", "http://www.sii.cl/SiiDte", "IsValidPrcItem", null, (Conversions.ConversionType)25, 
			null, WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","0.000001","999999999999.999999","","","-1")]
		public decimal PrcItem
		{
			get 
			{ 
				if (false == m_IsValidPrcItem)
					throw new LtInvalidStateException("The Property PrcItem is not valid. Set PrcItemValid = true");
				return m_PrcItem; 
			}
			set
			{
				CheckElementRestriction(13,value);
				m_IsValidPrcItem=true;
				m_PrcItem=value;
			}
		}
		/// <summary>
		/// <para>XML Element &lt;PrcItem&gt;. Defined by element _74BEC01C6E8A4353B2AE02FAD2201073</para>
		/// </summary>
		public bool IsValidPrcItem
		{
			get { return m_IsValidPrcItem; }
			set { 
			      if (value != m_IsValidPrcItem)
			      { 
			        this.m_PrcItem =0M;
			        m_IsValidPrcItem = value;
			      }
			    }
		}
		#endregion
		#region Member Class _334782DC4AED490D8A40698B56D22F4F : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;OtrMnda&gt;. Defined by element _334782DC4AED490D8A40698B56D22F4F</para> 
		/// </summary>
		[ElementInfoSeqClsOpt("OtrMnda", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(OtrMndaA))]
		public OtrMndaA OtrMnda
		{
			get 
			{ 
				return m_OtrMnda; 
			}
			set
			{
				if(null==value)
				{
					m_OtrMnda=null;
					return;
				}
				SetElementName(value, "OtrMnda");
				m_OtrMnda=value;
			}
		}
		#endregion
		#region Member PrimitiveOptional _6D06C262AE7047C4B6CBDE5DC5CF3129 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;DescuentoPct&gt;. Defined by element _6D06C262AE7047C4B6CBDE5DC5CF3129</para>
		/// <remarks>Access is via the pair of elements DescuentoPct and IsValidDescuentoPct</remarks>
		/// </summary>
		[ElementInfoSeqPrimOpt("DescuentoPct", "http://www.sii.cl/SiiDte", "IsValidDescuentoPct", null, (Conversions.ConversionType)25, 
			null, WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","0.01","999.99","","","-1")]
		public decimal DescuentoPct
		{
			get 
			{ 
				if (false == m_IsValidDescuentoPct)
					throw new LtInvalidStateException("The Property DescuentoPct is not valid. Set DescuentoPctValid = true");
				return m_DescuentoPct; 
			}
			set
			{
				CheckElementRestriction(15,value);
				m_IsValidDescuentoPct=true;
				m_DescuentoPct=value;
			}
		}
		/// <summary>
		/// <para>XML Element &lt;DescuentoPct&gt;. Defined by element _6D06C262AE7047C4B6CBDE5DC5CF3129</para>
		/// </summary>
		public bool IsValidDescuentoPct
		{
			get { return m_IsValidDescuentoPct; }
			set { 
			      if (value != m_IsValidDescuentoPct)
			      { 
			        this.m_DescuentoPct =0M;
			        m_IsValidDescuentoPct = value;
			      }
			    }
		}
		#endregion
		#region Member PrimitiveOptional _92FC2CAB5FA2408DAF86DCBA917E82F9 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;DescuentoMonto&gt;. Defined by element _92FC2CAB5FA2408DAF86DCBA917E82F9</para>
		/// <remarks>Access is via the pair of elements DescuentoMonto and IsValidDescuentoMonto</remarks>
		/// </summary>
		[ElementInfoSeqPrimOpt("DescuentoMonto", "http://www.sii.cl/SiiDte", "IsValidDescuentoMonto", null, (Conversions.ConversionType)26, 
			null, WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","1","","","","-1")]
		public BigInteger DescuentoMonto
		{
			get 
			{ 
				if (false == m_IsValidDescuentoMonto)
					throw new LtInvalidStateException("The Property DescuentoMonto is not valid. Set DescuentoMontoValid = true");
				return m_DescuentoMonto; 
			}
			set
			{
				CheckElementRestriction(16,value);
				m_IsValidDescuentoMonto=true;
				m_DescuentoMonto=value;
			}
		}
		/// <summary>
		/// <para>XML Element &lt;DescuentoMonto&gt;. Defined by element _92FC2CAB5FA2408DAF86DCBA917E82F9</para>
		/// </summary>
		public bool IsValidDescuentoMonto
		{
			get { return m_IsValidDescuentoMonto; }
			set { 
			      if (value != m_IsValidDescuentoMonto)
			      { 
			        this.m_DescuentoMonto =(BigInteger)0;
			        m_IsValidDescuentoMonto = value;
			      }
			    }
		}
		#endregion
		#region Member Class _F42C9A242E90425C921F3DB2E829DACF : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;SubDscto&gt;. Defined by element _F42C9A242E90425C921F3DB2E829DACF</para> 
		/// </summary>
		[ElementInfoSeqClsCol("SubDscto", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubDsctoA> SubDscto
		{
			get 
			{ 
				return m_SubDscto; 
			}
		}
		#endregion
		#region Member PrimitiveOptional _D773D5244C164B1F88CF4901F0AAB3F2 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;RecargoPct&gt;. Defined by element _D773D5244C164B1F88CF4901F0AAB3F2</para>
		/// <remarks>Access is via the pair of elements RecargoPct and IsValidRecargoPct</remarks>
		/// </summary>
		[ElementInfoSeqPrimOpt("RecargoPct", "http://www.sii.cl/SiiDte", "IsValidRecargoPct", null, (Conversions.ConversionType)25, 
			null, WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","0.01","999.99","","","-1")]
		public decimal RecargoPct
		{
			get 
			{ 
				if (false == m_IsValidRecargoPct)
					throw new LtInvalidStateException("The Property RecargoPct is not valid. Set RecargoPctValid = true");
				return m_RecargoPct; 
			}
			set
			{
				CheckElementRestriction(18,value);
				m_IsValidRecargoPct=true;
				m_RecargoPct=value;
			}
		}
		/// <summary>
		/// <para>XML Element &lt;RecargoPct&gt;. Defined by element _D773D5244C164B1F88CF4901F0AAB3F2</para>
		/// </summary>
		public bool IsValidRecargoPct
		{
			get { return m_IsValidRecargoPct; }
			set { 
			      if (value != m_IsValidRecargoPct)
			      { 
			        this.m_RecargoPct =0M;
			        m_IsValidRecargoPct = value;
			      }
			    }
		}
		#endregion
		#region Member PrimitiveOptional _D7C6A2F8E6F4463B8425291231195350 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;RecargoMonto&gt;. Defined by element _D7C6A2F8E6F4463B8425291231195350</para>
		/// <remarks>Access is via the pair of elements RecargoMonto and IsValidRecargoMonto</remarks>
		/// </summary>
		[ElementInfoSeqPrimOpt("RecargoMonto", "http://www.sii.cl/SiiDte", "IsValidRecargoMonto", null, (Conversions.ConversionType)26, 
			null, WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","1","","","","-1")]
		public BigInteger RecargoMonto
		{
			get 
			{ 
				if (false == m_IsValidRecargoMonto)
					throw new LtInvalidStateException("The Property RecargoMonto is not valid. Set RecargoMontoValid = true");
				return m_RecargoMonto; 
			}
			set
			{
				CheckElementRestriction(19,value);
				m_IsValidRecargoMonto=true;
				m_RecargoMonto=value;
			}
		}
		/// <summary>
		/// <para>XML Element &lt;RecargoMonto&gt;. Defined by element _D7C6A2F8E6F4463B8425291231195350</para>
		/// </summary>
		public bool IsValidRecargoMonto
		{
			get { return m_IsValidRecargoMonto; }
			set { 
			      if (value != m_IsValidRecargoMonto)
			      { 
			        this.m_RecargoMonto =(BigInteger)0;
			        m_IsValidRecargoMonto = value;
			      }
			    }
		}
		#endregion
		#region Member Class _91CC18AC6EFA4414B3F75B96B5575A63 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;SubRecargo&gt;. Defined by element _91CC18AC6EFA4414B3F75B96B5575A63</para> 
		/// </summary>
		[ElementInfoSeqClsCol("SubRecargo", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
		public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<SubRecargoA> SubRecargo
		{
			get 
			{ 
				return m_SubRecargo; 
			}
		}
		#endregion
		#region Member PrimitiveMandatory _84C000ED868C4F6F96764A2E4A8F5F01 : System.Xml.Schema.XmlSchemaElement
		/// <summary>
		/// <para>XML Element &lt;MontoItem&gt;. Defined by element _84C000ED868C4F6F96764A2E4A8F5F01</para>
		/// <remarks>This member is mandatory and must be set before serialization</remarks> 
		/// </summary>
		[ElementInfoSeqPrimMnd("MontoItem", "http://www.sii.cl/SiiDte", null, (Conversions.ConversionType)25, null, WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","0.0000","99999999999999.9999","","","-1")]
		public decimal MontoItem
		{
			get 
			{ 
				return m_MontoItem; 
			}
			set
			{
				CheckElementRestriction(21,value);
				m_MontoItem = value;
			}
		}
		#endregion
		#endregion
		#region Infrastructure

		/// <summary>
		/// The namespace of the type as per the Xml Schema
		/// <para>http://www.sii.cl/SiiDte</para>
		/// </summary>
		public override string Namespace 
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}
		/// <summary>
		/// Returns this object
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}
		#endregion
	}
} //end of root namespace
