/*
 * Holds one line-item element of a tax document as a typed object that a schema-driven XML runtime
 * can read, write and copy, with every child element kept in a protected field reached through a
 * property. Both constructors set the element name and then call Init, which puts every field at
 * its default, so a new object has zero or empty mandatory values and all optional values marked
 * absent. Each optional value is paired with an IsValid flag: setting the value turns the flag on,
 * reading it while the flag is off throws, and changing the flag resets the value. Setters of
 * checked values pass the value and a DetalleConstants index to CheckElementRestriction before
 * storing it. Clone builds a new instance with the same element name and copies every field,
 * cloning collection items and date objects one by one.
 */
using System;
using DocumentoDTE.EnvioDTE_v10Lib;
using LiquidTechnologies.Runtime.Net20;
using LiquidTechnologies;


namespace DocumentoDTE.SiiDte
{
	/// <summary>
	/// Class that represents &lt;Detalle&gt; element.
	/// </summary>
	public class DetalleA : XmlCommonBase 
	{
	
		/// <summary>
		/// Mandatory line number with no IsValid flag, so its getter never throws; it holds 0 from
		/// Init until a caller sets it.
		/// </summary>
		protected		LiquidTechnologies.Runtime.Net20.BigInteger				m_NroLinDet;
		/// <summary>
		/// Repeating child elements; the collection is created once in Init and never replaced, so
		/// callers add and remove items through the object the CdgItem getter returns.
		/// </summary>
		protected		XmlObjectCollection<CdgItemA>							m_CdgItem;
		protected		System.String											m_TpoDocLiq;
		protected		Enumerations.DetalleA_IndExe							m_IndExe;
		/// <summary>
		/// Each optional element from here on is a value field followed by an m_IsValid flag; the
		/// value field always holds something, so only the flag tells whether the element is
		/// present.
		/// </summary>
		protected		System.Boolean											m_IsValidIndExe;
		protected		System.String											m_NmbItem;
		protected		System.String											m_DscItem;
		protected		System.Boolean											m_IsValidDscItem;
		protected		System.Decimal											m_QtyRef;
		protected		System.Boolean											m_IsValidQtyRef;
		protected		System.String											m_UnmdRef;
		protected		System.Boolean											m_IsValidUnmdRef;
		protected		System.Decimal											m_PrcRef;
		protected		System.Boolean											m_IsValidPrcRef;
		protected		System.Decimal											m_QtyItem;
		protected		System.Boolean											m_IsValidQtyItem;
		protected		XmlObjectCollection<SubcantidadA>						m_Subcantidad;
		/// <summary>
		/// The same date object is kept for the life of the element and written in place by the
		/// FchElabor setter; only a change of IsValidFchElabor swaps in a new one.
		/// </summary>
		protected		LiquidTechnologies.Runtime.Net20.XmlDateTime			m_FchElabor;
		protected		System.Boolean											m_IsValidFchElabor;
		protected		LiquidTechnologies.Runtime.Net20.XmlDateTime			m_FchVencim;
		protected		System.Boolean											m_IsValidFchVencim;
		protected		System.String											m_UnmdItem;
		protected		System.Boolean											m_IsValidUnmdItem;
		protected		System.Decimal											m_PrcItem;
		protected		System.Boolean											m_IsValidPrcItem;
		/// <summary>
		/// Repeating element whose items are enum values rather than child objects, so Clone copies
		/// them without cloning.
		/// </summary>
		protected		XmlEnumTypeCollection<Enumerations.ImpAdicDTEType>		m_CodImpAdic;
		protected		LiquidTechnologies.Runtime.Net20.BigInteger				m_MontoItem;
	
		/// <summary>
		/// Constructor
		/// </summary>
		public DetalleA() 
		{
			// The parameterless constructor always names the element "Detalle"; the other
			// constructor lets the same content be used under a different element name.
			_elementName = "Detalle";
			
			Init();
			
		}
		
		public DetalleA(System.String elementName) 
		{
			_elementName = elementName;
			
			Init();
			
		}
		
		/// <summary>
		/// Called by both constructors, so every new instance, including each one Clone builds,
		/// starts from these defaults before any copying.
		/// </summary>
		protected override void Init() 
		{
			EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			
			m_NroLinDet = new LiquidTechnologies.Runtime.Net20.BigInteger(0);   
			m_CdgItem =	new XmlObjectCollection<CdgItemA>("CdgItem", "http://www.sii.cl/SiiDte", (int)0, (int)5, false);   
			m_TpoDocLiq = "";		
			// IndExe starts at n1 with its flag off, so reading IndExe on a new object throws even
			// though the field has a value.
			m_IndExe = Enumerations.DetalleA_IndExe.n1;   
			m_IsValidIndExe = false;
			m_NmbItem = "";		
			m_DscItem = "";		
			m_IsValidDscItem = false;
			m_QtyRef = new System.Decimal(0);		
			m_IsValidQtyRef = false;
			m_UnmdRef = "";		
			m_IsValidUnmdRef = false;
			m_PrcRef = new System.Decimal(0);		
			m_IsValidPrcRef = false;
			m_QtyItem = new System.Decimal(0);		
			m_IsValidQtyItem = false;
			m_Subcantidad =	new XmlObjectCollection<SubcantidadA>("Subcantidad", "http://www.sii.cl/SiiDte", (int)0, (int)5, false);   
			// Both dates are created date-only; the setters later keep this type because they pass
			// the stored object's own Type to SetDateTime.
			m_FchElabor = new LiquidTechnologies.Runtime.Net20.XmlDateTime(XmlDateTime.DateType.Date);   
			m_IsValidFchElabor = false;
			m_FchVencim = new LiquidTechnologies.Runtime.Net20.XmlDateTime(XmlDateTime.DateType.Date);   
			m_IsValidFchVencim = false;
			m_UnmdItem = "";		
			m_IsValidUnmdItem = false;
			m_PrcItem = new System.Decimal(0);		
			m_IsValidPrcItem = false;
			m_CodImpAdic =	new XmlEnumTypeCollection<Enumerations.ImpAdicDTEType>("CodImpAdic", "http://www.sii.cl/SiiDte", (int)0, (int)2, typeof(Enumerations), "ImpAdicDTETypeFromString", "ImpAdicDTETypeToString");   
			m_MontoItem = new LiquidTechnologies.Runtime.Net20.BigInteger(0);   
		}	
		
		/// <summary>
		/// Creates a  copy of the XML Object
		/// </summary>
		/// <returns>Object: which should be cast to DetalleA</returns>
		public override object Clone()
		{
			// Going through the name-taking constructor keeps the element name and runs Init, so
			// the clone's collections start empty before the loops below fill them.
			DetalleA retObj = new DetalleA(this._elementName);   
			retObj.m_NroLinDet = m_NroLinDet;   
			// Items are cloned one at a time, so changing a child of the copy does not change the
			// original's child.
			foreach (CdgItemA item in m_CdgItem) 
			{
				retObj.m_CdgItem.Add((CdgItemA)item.Clone());
			}
			retObj.m_TpoDocLiq = m_TpoDocLiq;   		
			retObj.m_IndExe = m_IndExe;   
			retObj.m_IsValidIndExe = m_IsValidIndExe;   
			retObj.m_NmbItem = m_NmbItem;   		
			retObj.m_DscItem = m_DscItem;   		
			retObj.m_IsValidDscItem = m_IsValidDscItem;   
			retObj.m_QtyRef = m_QtyRef;   		
			retObj.m_IsValidQtyRef = m_IsValidQtyRef;   
			retObj.m_UnmdRef = m_UnmdRef;   		
			retObj.m_IsValidUnmdRef = m_IsValidUnmdRef;   
			retObj.m_PrcRef = m_PrcRef;   		
			retObj.m_IsValidPrcRef = m_IsValidPrcRef;   
			retObj.m_QtyItem = m_QtyItem;   		
			retObj.m_IsValidQtyItem = m_IsValidQtyItem;   
			foreach (SubcantidadA item in m_Subcantidad) 
			{
				retObj.m_Subcantidad.Add((SubcantidadA)item.Clone());
			}
			// The date is cloned rather than shared because the setters write into the existing
			// date object; without the clone, setting FchElabor on one copy would change the
			// other.
			retObj.m_FchElabor = (LiquidTechnologies.Runtime.Net20.XmlDateTime)m_FchElabor.Clone();   
			retObj.m_IsValidFchElabor = m_IsValidFchElabor;   
			retObj.m_FchVencim = (LiquidTechnologies.Runtime.Net20.XmlDateTime)m_FchVencim.Clone();   
			retObj.m_IsValidFchVencim = m_IsValidFchVencim;   
			retObj.m_UnmdItem = m_UnmdItem;   		
			retObj.m_IsValidUnmdItem = m_IsValidUnmdItem;   
			retObj.m_PrcItem = m_PrcItem;   		
			retObj.m_IsValidPrcItem = m_IsValidPrcItem;   
			// Enum items are plain values, so adding them directly gives the copy its own entries.
			foreach (Enumerations.ImpAdicDTEType item in m_CodImpAdic) 
			{
				retObj.m_CodImpAdic.Add(item);
			}
			retObj.m_MontoItem = m_MontoItem;   
		
			return retObj;
		}

		protected override string TargetNamespace
		{
			get
			{ 
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		/// <summary>
		/// Gets or sets the &lt;NroLinDet&gt; property value
		/// </summary>	
		[ElementInfoSeqPrimMndAttribute("NroLinDet", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "99", "", "", "-1")]
		public  LiquidTechnologies.Runtime.Net20.BigInteger NroLinDet
		{
			get
			{
				return m_NroLinDet;
			}
			set
			{
				// The check runs before the store, so if it throws, m_NroLinDet keeps its previous
				// value.
				CheckElementRestriction((int)DetalleConstants.NroLinDet, value);
				m_NroLinDet = value;		
			}
		}

		/// <summary>
		/// Gets the &lt;CdgItem[]&gt; property collection
		/// </summary>	
		[ElementInfoSeqClsColAttribute("CdgItem", "http://www.sii.cl/SiiDte", XmlElementType.Element)]
		public  XmlObjectCollection<CdgItemA> CdgItem
		{
			get
			{
				return m_CdgItem;
			}
		}
		
		/// <summary>
		/// Gets or sets the &lt;TpoDocLiq&gt; property value
		/// </summary>	
		[ElementInfoSeqPrimMndAttribute("TpoDocLiq", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Replace, "", "1", "3", "", "", "", "", "-1")]
		public  System.String TpoDocLiq
		{
			get
			{
				return m_TpoDocLiq;
			}
			set
			{			
								   
				// For this element Preserve runs first, so CheckElementRestriction sees the
				// processed string.
				value		= WhitespaceUtils.Preserve(value);
				
				CheckElementRestriction((int) DetalleConstants.TpoDocLiq, value);
				m_TpoDocLiq = value;		
			}
		}

		/// <summary>
		/// Gets or sets the IndExe 	<IndExe> property value
		/// </summary>	
		[ElementInfoSeqEnumOptAttribute("IndExe", "http://www.sii.cl/SiiDte", "IsValidIndExe", null, typeof(Enumerations), "DetalleA_IndExeFromString", "DetalleA_IndExeToString")]
		public  Enumerations.DetalleA_IndExe IndExe
		{
			get
			{
				// Read IsValidIndExe before this getter when presence is unknown, since an absent
				// element throws here instead of returning the default.
				if (false == m_IsValidIndExe) 
					throw new LtInvalidStateException("The Property IndExe is not valid. Set IndExeValid = true");
				
				return m_IndExe;
			}
			set
			{		
				// Setting any value, even n1, marks the element present.
				m_IndExe = (Enumerations.DetalleA_IndExe)value;		
				m_IsValidIndExe = true;
			}
		}

		public System.Boolean IsValidIndExe
		{
			get
			{
				return m_IsValidIndExe;			
			}
			set
			{
				// Only a real change does anything; the reset goes through the IndExe setter,
				// which sets the flag to true, so the flag assignment has to come after it.
				// Example: flag true to false leaves IndExe n1 with the flag false.
				if (value != m_IsValidIndExe) 
				{
					IndExe = Enumerations.DetalleA_IndExe.n1;		
					m_IsValidIndExe = value;					
				}
			}
		}




		/// <summary>
		/// Gets or sets the &lt;NmbItem&gt; property value
		/// </summary>	
		[ElementInfoSeqPrimMndAttribute("NmbItem", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Replace, "", "-1", "80", "", "", "", "", "-1")]
		public  System.String NmbItem
		{
			get
			{
				return m_NmbItem;
			}
			set
			{			
								   
				value		= WhitespaceUtils.Preserve(value);
				
				CheckElementRestriction((int) DetalleConstants.NmbItem, value);
				m_NmbItem = value;		
			}
		}
		
		/// <summary>
		/// Gets or sets the DscItem 	<DscItem> property value
		/// </summary>	
		[ElementInfoSeqPrimOptAttribute("DscItem", "http://www.sii.cl/SiiDte", "IsValidDscItem", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Replace, "", "-1", "1000", "", "", "", "", "-1")]
		public  System.String DscItem
		{
			get
			{
				if (false == m_IsValidDscItem) 
					throw new LtInvalidStateException("The Property DscItem is not valid. Set DscItemValid = true");
				
				return m_DscItem;
			}
			set
			{
				// Unlike NmbItem, here the restriction check sees the string before Preserve is
				// applied.
				CheckElementRestriction((int) DetalleConstants.DscItem, value);
				value		= WhitespaceUtils.Preserve(value);
				
				m_IsValidDscItem = true;
				m_DscItem = value;
			}
		}

		public System.Boolean IsValidDscItem
		{
			get
			{
				return m_IsValidDscItem;			
			}
			set
			{
				if (value != m_IsValidDscItem) 
				{
					// The reset goes through the DscItem setter, so "" is also passed to
					// CheckElementRestriction; the setter turns the flag on, and the next line
					// then stores the requested flag value.
					DscItem = "";							
					m_IsValidDscItem = value;					
				}
			}
		}

		/// <summary>
		/// Gets or sets the QtyRef 	<QtyRef> property value
		/// </summary>	
		[ElementInfoSeqPrimOptAttribute("QtyRef", "http://www.sii.cl/SiiDte", "IsValidQtyRef", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public  System.Decimal QtyRef
		{
			get
			{
				if (false == m_IsValidQtyRef) 
					throw new LtInvalidStateException("The Property QtyRef is not valid. Set QtyRefValid = true");
				
				return m_QtyRef;
			}
			set
			{
				// Numeric optional values follow the same order: check first, then set the flag
				// and store, so a rejected value leaves both the flag and the old value unchanged.
				CheckElementRestriction((int) DetalleConstants.QtyRef, value);
				m_IsValidQtyRef = true;
				m_QtyRef = value;
			}
		}

		public System.Boolean IsValidQtyRef
		{
			get
			{
				return m_IsValidQtyRef;			
			}
			set
			{
				if (value != m_IsValidQtyRef) 
				{
					// Numeric resets write the field directly to 0, skipping
					// CheckElementRestriction.
					m_QtyRef = new System.Decimal(0);							
					m_IsValidQtyRef = value;					
				}
			}
		}

		/// <summary>
		/// Gets or sets the UnmdRef 	<UnmdRef> property value
		/// </summary>	
		[ElementInfoSeqPrimOptAttribute("UnmdRef", "http://www.sii.cl/SiiDte", "IsValidUnmdRef", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Replace, "", "-1", "4", "", "", "", "", "-1")]
		public  System.String UnmdRef
		{
			get
			{
				if (false == m_IsValidUnmdRef) 
					throw new LtInvalidStateException("The Property UnmdRef is not valid. Set UnmdRefValid = true");
				
				return m_UnmdRef;
			}
			set
			{
				CheckElementRestriction((int) DetalleConstants.UnmdRef, value);
				value		= WhitespaceUtils.Preserve(value);
				
				m_IsValidUnmdRef = true;
				m_UnmdRef = value;
			}
		}

		public System.Boolean IsValidUnmdRef
		{
			get
			{
				return m_IsValidUnmdRef;			
			}
			set
			{
				if (value != m_IsValidUnmdRef) 
				{
					// Like DscItem, this reset goes through the property setter and its check
					// before the flag is set to the requested value.
					UnmdRef = "";							
					m_IsValidUnmdRef = value;					
				}
			}
		}

		/// <summary>
		/// Gets or sets the PrcRef 	<PrcRef> property value
		/// </summary>	
		[ElementInfoSeqPrimOptAttribute("PrcRef", "http://www.sii.cl/SiiDte", "IsValidPrcRef", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public  System.Decimal PrcRef
		{
			get
			{
				if (false == m_IsValidPrcRef) 
					throw new LtInvalidStateException("The Property PrcRef is not valid. Set PrcRefValid = true");
				
				return m_PrcRef;
			}
			set
			{
				CheckElementRestriction((int) DetalleConstants.PrcRef, value);
				m_IsValidPrcRef = true;
				m_PrcRef = value;
			}
		}

		public System.Boolean IsValidPrcRef
		{
			get
			{
				return m_IsValidPrcRef;			
			}
			set
			{
				if (value != m_IsValidPrcRef) 
				{
					m_PrcRef = new System.Decimal(0);							
					m_IsValidPrcRef = value;					
				}
			}
		}

		/// <summary>
		/// Gets or sets the QtyItem 	<QtyItem> property value
		/// </summary>	
		[ElementInfoSeqPrimOptAttribute("QtyItem", "http://www.sii.cl/SiiDte", "IsValidQtyItem", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public  System.Decimal QtyItem
		{
			get
			{
				if (false == m_IsValidQtyItem) 
					throw new LtInvalidStateException("The Property QtyItem is not valid. Set QtyItemValid = true");
				
				return m_QtyItem;
			}
			set
			{
				// Setting QtyItem marks it present; clearing IsValidQtyItem later sets it back to
				// 0.
				CheckElementRestriction((int) DetalleConstants.QtyItem, value);
				m_IsValidQtyItem = true;
				m_QtyItem = value;
			}
		}

		public System.Boolean IsValidQtyItem
		{
			get
			{
				return m_IsValidQtyItem;			
			}
			set
			{
				if (value != m_IsValidQtyItem) 
				{
					m_QtyItem = new System.Decimal(0);							
					m_IsValidQtyItem = value;					
				}
			}
		}

		/// <summary>
		/// Gets the &lt;Subcantidad[]&gt; property collection
		/// </summary>	
		[ElementInfoSeqClsColAttribute("Subcantidad", "http://www.sii.cl/SiiDte", XmlElementType.Element)]
		public  XmlObjectCollection<SubcantidadA> Subcantidad
		{
			get
			{
				// The same collection instance is always returned; there is no setter, so its
				// contents are changed through this reference.
				return m_Subcantidad;
			}
		}

		/// <summary>
		/// Gets or sets the FchElabor 	<FchElabor> property value
		/// </summary>				
		[ElementInfoSeqPrimOptAttribute("FchElabor", "http://www.sii.cl/SiiDte", "IsValidFchElabor", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public  LiquidTechnologies.Runtime.Net20.XmlDateTime FchElabor
		{
			get
			{				
				if (false == m_IsValidFchElabor) 
					throw new LtInvalidStateException("The Property FchElabor is not valid. Set FchElaborValid = true");
				
				return m_FchElabor;
			}
			set
			{
				CheckElementRestriction((int) DetalleConstants.FchElabor, value);

				m_IsValidFchElabor = true;
				// The new date is copied into the existing object, keeping its date-only Type,
				// rather than replacing m_FchElabor, so a reference taken earlier from the getter
				// sees the new value.
				m_FchElabor.SetDateTime(value, m_FchElabor.Type);
			}
		}

		public System.Boolean IsValidFchElabor
		{
			get
			{
				return m_IsValidFchElabor;			
			}
			set
			{
				if (value != m_IsValidFchElabor) 
				{
					// A change of validity replaces the date object with a fresh date-only one, so
					// a reference returned earlier by the getter no longer follows this element.
					m_FchElabor = new LiquidTechnologies.Runtime.Net20.XmlDateTime(XmlDateTime.DateType.Date);							
					m_IsValidFchElabor = value;					
				}
			}
		}
		
		/// <summary>
		/// Gets or sets the FchVencim 	<FchVencim> property value
		/// </summary>				
		[ElementInfoSeqPrimOptAttribute("FchVencim", "http://www.sii.cl/SiiDte", "IsValidFchVencim", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public  LiquidTechnologies.Runtime.Net20.XmlDateTime FchVencim
		{
			get
			{				
				if (false == m_IsValidFchVencim) 
					throw new LtInvalidStateException("The Property FchVencim is not valid. Set FchVencimValid = true");
				
				return m_FchVencim;
			}
			set
			{
				CheckElementRestriction((int) DetalleConstants.FchVencim, value);

				m_IsValidFchVencim = true;
				// Same in-place write as FchElabor: the stored object stays the same and keeps its
				// own Type.
				m_FchVencim.SetDateTime(value, m_FchVencim.Type);
			}
		}

		public System.Boolean IsValidFchVencim
		{
			get
			{
				return m_IsValidFchVencim;			
			}
			set
			{
				if (value != m_IsValidFchVencim) 
				{
					// As with FchElabor, a change of validity replaces the stored date object
					// instead of resetting it.
					m_FchVencim = new LiquidTechnologies.Runtime.Net20.XmlDateTime(XmlDateTime.DateType.Date);							
					m_IsValidFchVencim = value;					
				}
			}
		}

		/// <summary>
		/// Gets or sets the UnmdItem 	<UnmdItem> property value
		/// </summary>	
		[ElementInfoSeqPrimOptAttribute("UnmdItem", "http://www.sii.cl/SiiDte", "IsValidUnmdItem", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Replace, "", "-1", "4", "", "", "", "", "-1")]
		public  System.String UnmdItem
		{
			get
			{
				if (false == m_IsValidUnmdItem) 
					throw new LtInvalidStateException("The Property UnmdItem is not valid. Set UnmdItemValid = true");
				
				return m_UnmdItem;
			}
			set
			{
				CheckElementRestriction((int) DetalleConstants.UnmdItem, value);
				value		= WhitespaceUtils.Preserve(value);
				
				m_IsValidUnmdItem = true;
				m_UnmdItem = value;
			}
		}

		public System.Boolean IsValidUnmdItem
		{
			get
			{
				return m_IsValidUnmdItem;			
			}
			set
			{
				if (value != m_IsValidUnmdItem) 
				{
					// The reset passes "" through the UnmdItem setter and its check, then stores
					// the requested flag value.
					UnmdItem = "";							
					m_IsValidUnmdItem = value;					
				}
			}
		}

		/// <summary>
		/// Gets or sets the PrcItem 	<PrcItem> property value
		/// </summary>	
		[ElementInfoSeqPrimOptAttribute("PrcItem", "http://www.sii.cl/SiiDte", "IsValidPrcItem", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public  System.Decimal PrcItem
		{
			get
			{
				if (false == m_IsValidPrcItem) 
					throw new LtInvalidStateException("The Property PrcItem is not valid. Set PrcItemValid = true");
				
				return m_PrcItem;
			}
			set
			{
				CheckElementRestriction((int) DetalleConstants.PrcItem, value);
				m_IsValidPrcItem = true;
				m_PrcItem = value;
			}
		}

		public System.Boolean IsValidPrcItem
		{
			get
			{
				return m_IsValidPrcItem;			
			}
			set
			{
				if (value != m_IsValidPrcItem) 
				{
					// The price is zeroed directly, with no restriction check, whichever way the
					// flag changes.
					m_PrcItem = new System.Decimal(0);							
					m_IsValidPrcItem = value;					
				}
			}
		}

		/// <summary>
		/// Gets the CodImpAdic 	<CodImpAdic> property collection
		/// </summary>	
		[ElementInfoSeqEnumColAttribute("CodImpAdic", "http://www.sii.cl/SiiDte")]
		public  XmlEnumTypeCollection<Enumerations.ImpAdicDTEType> CodImpAdic
		{
			get
			{
				// Like the other collections, this one is created in Init and only ever read
				// through this getter.
				return m_CodImpAdic;
			}
		}
		
		/// <summary>
		/// Gets or sets the &lt;MontoItem&gt; property value
		/// </summary>	
		[ElementInfoSeqPrimMndAttribute("MontoItem", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public  LiquidTechnologies.Runtime.Net20.BigInteger MontoItem
		{
			get
			{
				return m_MontoItem;
			}
			set
			{
				// Mandatory amount with no IsValid flag; it holds 0 from Init until set, and the
				// check runs before the store.
				CheckElementRestriction((int) DetalleConstants.MontoItem, value);
				m_MontoItem = value;		
			}
		}

		
#region Properties
		
		/// <summary>
		/// The setters cast these members to int for CheckElementRestriction, and their values
		/// follow declaration order from 0, so reordering or inserting members changes the index
		/// each setter passes.
		/// </summary>
		protected internal enum DetalleConstants
		{
			NroLinDet,
			CdgItem,
			TpoDocLiq,
			IndExe,
			NmbItem,
			DscItem,
			QtyRef,
			UnmdRef,
			PrcRef,
			QtyItem,
			Subcantidad,
			FchElabor,
			FchVencim,
			UnmdItem,
			PrcItem,
			CodImpAdic,
			MontoItem
		}

		/// <summary>
		/// The namespace URI of this class is &quot;http://www.sii.cl/SiiDte&quot;.
		/// </summary>
		public override System.String Namespace
		{
			get
			{
				// Returns the same string as TargetNamespace; the two have to be changed together
				// or the element reports two different namespaces.
				return "http://www.sii.cl/SiiDte";
			}
		}
		
#endregion Properties

#region Methods

		public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
		{
			// Returns this instance itself, not a copy.
			return this;
		}
	
#endregion Methods
	}
#pragma warning restore 1591
}
