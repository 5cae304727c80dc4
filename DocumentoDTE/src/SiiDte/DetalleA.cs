/*
 * Holds one invoice detail line as typed fields and checks each value through
 * CheckElementRestriction as it is assigned, using a field index that is shared with the list of
 * fields below. Required values are plain properties. Each optional value is paired with an
 * IsValid flag: its getter throws until the flag is set, and clearing the flag hides the stored
 * value. The item-code, sub-quantity and tax-code lists have getters only, so callers change their
 * contents but never replace them. Init builds the empty state that both constructors and Clone
 * start from, and Clone then deep-copies each field into a new instance.
 */
using System;
using System.CodeDom.Compiler;
using System.Diagnostics.CodeAnalysis;
using System.Xml.Serialization;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE;
using DocumentoDTE.EnvioDTE_v10Lib;
using DocumentoDTE.SiiDte;

namespace DocumentoDTE.SiiDte {
  ///<summary>
  /// There are no comments for .//Schema/DetalleA/TipoDTE/element[@name='Detalle']/complexType in the schema.
  ///</summary>
	public class DetalleA : XmlCommonBase
	{
		/// <summary>
		/// The trailing numbers are the element indexes passed to CheckElementRestriction by each
		/// setter, so a field's index must stay in step with the argument its setter uses.
		/// </summary>
		protected BigInteger m_NroLinDet; // 0
		/// <summary>
		/// Index 1 has no setter check, because the collection itself is fixed at construction and
		/// only its contents change.
		/// </summary>
		protected XmlObjectCollection<CdgItemA> m_CdgItem; // 1
		protected string m_TpoDocLiq; // 2
		protected Enumerations.DetalleA_IndExe m_IndExe; // 3
		/// <summary>
		/// Each m_IsValid flag records whether the optional element beside it is present; while it
		/// is false, the paired getter throws LtInvalidStateException.
		/// </summary>
		protected bool m_IsValidIndExe;
		protected string m_NmbItem; // 4
		protected string m_DscItem; // 5
		protected bool m_IsValidDscItem;
		protected decimal m_QtyRef; // 6
		protected bool m_IsValidQtyRef;
		protected string m_UnmdRef; // 7
		protected bool m_IsValidUnmdRef;
		protected decimal m_PrcRef; // 8
		protected bool m_IsValidPrcRef;
		protected decimal m_QtyItem; // 9
		protected bool m_IsValidQtyItem;
		protected XmlObjectCollection<SubcantidadA> m_Subcantidad; // 10
		protected XmlDateTime m_FchElabor; // 11
		protected bool m_IsValidFchElabor;
		protected XmlDateTime m_FchVencim; // 12
		protected bool m_IsValidFchVencim;
		protected string m_UnmdItem; // 13
		protected bool m_IsValidUnmdItem;
		protected decimal m_PrcItem; // 14
		protected bool m_IsValidPrcItem;
		/// <summary>
		/// Enum values are stored directly in this collection, not as objects, which is why Clone
		/// copies them without calling Clone on each one.
		/// </summary>
		protected XmlEnumTypeCollection<Enumerations.ImpAdicDTEType>	m_CodImpAdic; // 15
		protected BigInteger m_MontoItem; // 16
		/// <summary>
		/// Creates an instance of the DetalleA class.
		/// </summary>
		public DetalleA() : base() 
		{
			// _elementName has to be set before Init, and Clone reads it back so that a copy keeps
			// the same element name.
			_elementName = "Detalle";
			Init();
		}

		/// <summary>
    /// Creates an instance of the DetalleA class.
		/// </summary>
		/// <param name="elementName">The XML element name that should be used when this object is serialised</param>
		public DetalleA(string elementName) : base() 
		{
			// Lets the same line type be used under a different element name. Init still runs
			// afterwards, so every collection starts empty.
			_elementName = elementName;
			Init();
		}

		/// <summary>
		/// Resets every field to its empty state: strings to "", numbers to 0, all optional flags
		/// to false and the collections to new empty instances. Anything added before a later call
		/// is lost.
		/// </summary>
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
			m_NroLinDet = 0;
			// Both the namespace and the bounds given here (0 to 5 items) belong to the
			// collection. The namespace string must match TargetNamespace and Namespace.
			m_CdgItem = new XmlObjectCollection<CdgItemA>("CdgItem", "http://www.sii.cl/SiiDte", 0, 5, false);
			m_TpoDocLiq = "";
			m_IndExe = Enumerations.DetalleA_IndExe.n1;
			m_IsValidIndExe = false;
			m_NmbItem = "";
			m_DscItem = "";
			m_IsValidDscItem = false;
			m_QtyRef = 0;
			m_IsValidQtyRef = false;
			m_UnmdRef = "";
			m_IsValidUnmdRef = false;
			m_PrcRef = 0;
			m_IsValidPrcRef = false;
			m_QtyItem = 0;
			m_IsValidQtyItem = false;
			m_Subcantidad = new XmlObjectCollection<SubcantidadA>("Subcantidad", "http://www.sii.cl/SiiDte", 0, 5, false);
			// The date fields are created with the Date type, and the date setters reuse that type
			// through m_FchElabor.Type.
			m_FchElabor = new XmlDateTime(XmlDateTime.DateType.Date);
			m_IsValidFchElabor = false;
			m_FchVencim = new XmlDateTime(XmlDateTime.DateType.Date);
			m_IsValidFchVencim = false;
			m_UnmdItem = "";
			m_IsValidUnmdItem = false;
			m_PrcItem = 0;
			m_IsValidPrcItem = false;
			// Allows between 0 and 2 codes. The two method names are looked up on the Enumerations
			// type to turn each code to and from text.
			m_CodImpAdic = new XmlEnumTypeCollection<Enumerations.ImpAdicDTEType>("CodImpAdic", "http://www.sii.cl/SiiDte", 0, 2, typeof(Enumerations), "ImpAdicDTETypeFromString", "ImpAdicDTETypeToString");
			m_MontoItem = 0;
		}

		/// <summary>
		/// Builds a new instance through the name-taking constructor, so its collections are
		/// already empty, and then copies every field and flag. Because nested objects and dates
		/// are cloned, changing the copy does not touch this line.
		/// </summary>
		public override object Clone()
		{
			DetalleA cloneObject = new DetalleA(this._elementName);
			cloneObject.m_NroLinDet = this.m_NroLinDet;
			// Each CdgItemA is cloned rather than added by reference, so the original and the copy
			// never share item objects.
			foreach(CdgItemA tmp in this.m_CdgItem)
			{
				cloneObject.m_CdgItem.Add((CdgItemA)tmp.Clone());
			}
			cloneObject.m_TpoDocLiq = this.m_TpoDocLiq;
			cloneObject.m_IndExe = this.m_IndExe;
			// The flags have to be copied along with the values. Without them, the copy's getters
			// would throw even though the values are present.
			cloneObject.m_IsValidIndExe = this.m_IsValidIndExe;
			cloneObject.m_NmbItem = this.m_NmbItem;
			cloneObject.m_DscItem = this.m_DscItem;
			cloneObject.m_IsValidDscItem = this.m_IsValidDscItem;
			cloneObject.m_QtyRef = this.m_QtyRef;
			cloneObject.m_IsValidQtyRef = this.m_IsValidQtyRef;
			cloneObject.m_UnmdRef = this.m_UnmdRef;
			cloneObject.m_IsValidUnmdRef = this.m_IsValidUnmdRef;
			cloneObject.m_PrcRef = this.m_PrcRef;
			cloneObject.m_IsValidPrcRef = this.m_IsValidPrcRef;
			cloneObject.m_QtyItem = this.m_QtyItem;
			cloneObject.m_IsValidQtyItem = this.m_IsValidQtyItem;
			foreach(SubcantidadA tmp in this.m_Subcantidad)
			{
				cloneObject.m_Subcantidad.Add((SubcantidadA)tmp.Clone());
			}
			// The date objects are cloned so that a later SetDateTime on one instance does not
			// change the other.
			cloneObject.m_FchElabor = (XmlDateTime)this.m_FchElabor.Clone();
			cloneObject.m_IsValidFchElabor = this.m_IsValidFchElabor;
			cloneObject.m_FchVencim = (XmlDateTime)this.m_FchVencim.Clone();
			cloneObject.m_IsValidFchVencim = this.m_IsValidFchVencim;
			cloneObject.m_UnmdItem = this.m_UnmdItem;
			cloneObject.m_IsValidUnmdItem = this.m_IsValidUnmdItem;
			cloneObject.m_PrcItem = this.m_PrcItem;
			cloneObject.m_IsValidPrcItem = this.m_IsValidPrcItem;
			// Enum values are value types, so adding them directly already produces independent
			// copies.
			foreach (Enumerations.ImpAdicDTEType enumVal in this.m_CodImpAdic)
			{
				cloneObject.m_CodImpAdic.Add(enumVal);
			}
			cloneObject.m_MontoItem = this.m_MontoItem;
			return cloneObject;
		}
  
		/// <summary>
		/// Has to return the same namespace string as Namespace and the collection constructors in
		/// Init.
		/// </summary>
		protected override string TargetNamespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}

    ///<summary>
    /// There are no comments for NroLinDet in the schema.
    ///</summary>
    [ElementInfoSeqPrimMndAttribute("NroLinDet", "http://www.sii.cl/SiiDte", (string)null, Conversions.ConversionType.Int, null, WhitespaceUtils.WhitespaceRule.collapse, "", "-1", "-1", "1", "99", "", "", "-1")]
		public BigInteger NroLinDet
		{
			get{ return this.m_NroLinDet;}
			set{ 
        // Index 0 checks the value against the restriction declared in the attribute above. When
        // the check throws, m_NroLinDet keeps its old value, because the assignment comes after
        // it.
        CheckElementRestriction(0, value);
        this.m_NroLinDet = value;}
		}

    ///<summary>
    /// There are no comments for CdgItem in the schema.
    ///</summary>
    [ElementInfoSeqClsColAttribute("CdgItem", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Normal)]
		public XmlObjectCollection<CdgItemA> CdgItem
		{
			// No setter is defined. Callers add or remove CdgItemA entries on the returned
			// collection, which stays the same object for the life of the instance.
			get{ return this.m_CdgItem;}
		}

    ///<summary>
    /// There are no comments for TpoDocLiq in the schema.
    ///</summary>
    [ElementInfoSeqPrimMndAttribute("TpoDocLiq", "http://www.sii.cl/SiiDte", (string)null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.preserve, "", "1", "3", "", "", "", "", "-1")]
		public string TpoDocLiq
		{
			get{ return this.m_TpoDocLiq;}
			set{ 
        // The whitespace rule is applied before the check, so the restriction sees the processed
        // text.
        value = WhitespaceUtils.Preserve(value);
        CheckElementRestriction(2, value);
        this.m_TpoDocLiq = value;}
		}

    ///<summary>
    /// There are no comments for IndExe in the schema.
    ///</summary>
    [ElementInfoSeqEnumOptAttribute("IndExe", "http://www.sii.cl/SiiDte", "IsValidIndExe", (string)null, typeof(Enumerations), "DetalleA_IndExeFromString", "DetalleA_IndExeToString")]
		public Enumerations.DetalleA_IndExe IndExe
		{
			get
			{
				// The getter throws while the flag is false, even though m_IndExe always holds a
				// value (n1 after Init).
				if(!this.m_IsValidIndExe)
          throw new LtInvalidStateException("The Property IndExe is not valid. Set IndExeValid = true");
				return this.m_IndExe;
			}
			set
			{
				// Assigning a value also switches the element on, so no separate flag call is
				// needed.
				this.m_IndExe = value;
				this.m_IsValidIndExe = true;
			}
		}
		public bool IsValidIndExe
		{
			get
			{
				return this.m_IsValidIndExe;
			}
			set
			{
				// Only a change of state does anything, so setting the flag to its current value
				// keeps the stored value. When the state changes, the value is reset through the
				// IndExe setter, which sets the flag to true, and the next line then overwrites
				// the flag with the requested state.
				if(value != this.m_IsValidIndExe)
				{
					this.IndExe = Enumerations.DetalleA_IndExe.n1;
					this.m_IsValidIndExe = value;
				}
			}
		}

    ///<summary>
    /// There are no comments for NmbItem in the schema.
    ///</summary>
    [ElementInfoSeqPrimMndAttribute("NmbItem", "http://www.sii.cl/SiiDte", (string)null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.preserve, "", "-1", "80", "", "", "", "", "-1")]
		public string NmbItem
		{
			get{ return this.m_NmbItem;}
			set{ 
        value = WhitespaceUtils.Preserve(value);
        // Index 4 is mandatory, so there is no flag for it, and an empty name from Init is still
        // what gets written unless a caller sets one.
        CheckElementRestriction(4, value);
        this.m_NmbItem = value;}
		}

    ///<summary>
    /// There are no comments for DscItem in the schema.
    ///</summary>
    [ElementInfoSeqPrimOptAttribute("DscItem", "http://www.sii.cl/SiiDte", "IsValidDscItem", (string)null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.preserve, "", "-1", "1000", "", "", "", "", "-1")]
		public string DscItem
		{
			get
			{
				if(!this.m_IsValidDscItem)
          throw new LtInvalidStateException("The Property DscItem is not valid. Set DscItemValid = true");
				return this.m_DscItem;
			}
			set
			{
        // Unlike TpoDocLiq and NmbItem, the check here runs on the raw value and
        // WhitespaceUtils.Preserve runs afterwards.
        CheckElementRestriction(5, value);
        value = WhitespaceUtils.Preserve(value);
				this.m_IsValidDscItem = true;
				this.m_DscItem = value;
			}
		}
		public bool IsValidDscItem
		{
			get
			{
				return this.m_IsValidDscItem;
			}
			set
			{
				// Toggling either way resets the text to "" through the DscItem setter, and that
				// path includes its CheckElementRestriction call. Example: turning it on from
				// false stores "", so the getter returns "" until a real description is assigned.
				if(value != this.m_IsValidDscItem)
				{
					this.DscItem = "";
					this.m_IsValidDscItem = value;
				}
			}
		}

    ///<summary>
    /// There are no comments for QtyRef in the schema.
    ///</summary>
    [ElementInfoSeqPrimOptAttribute("QtyRef", "http://www.sii.cl/SiiDte", "IsValidQtyRef", (string)null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public decimal QtyRef
		{
			get
			{
				if(!this.m_IsValidQtyRef)
          throw new LtInvalidStateException("The Property QtyRef is not valid. Set QtyRefValid = true");
				return this.m_QtyRef;
			}
			set
			{
        // The check runs before the flag is set, so a rejected value leaves both the flag and the
        // old quantity unchanged.
        CheckElementRestriction(6, value);
				this.m_IsValidQtyRef = true;
				this.m_QtyRef = value;
			}
		}
		public bool IsValidQtyRef
		{
			get
			{
				return this.m_IsValidQtyRef;
			}
			set
			{
				if(value != this.m_IsValidQtyRef)
				{
					// The reset value 0 is written straight to the field, so it skips the QtyRef
					// setter and the CheckElementRestriction(6, ...) that caller values go through.
					this.m_QtyRef = 0;
					this.m_IsValidQtyRef = value;
				}
			}
		}

    ///<summary>
    /// There are no comments for UnmdRef in the schema.
    ///</summary>
    [ElementInfoSeqPrimOptAttribute("UnmdRef", "http://www.sii.cl/SiiDte", "IsValidUnmdRef", (string)null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.preserve, "", "-1", "4", "", "", "", "", "-1")]
		public string UnmdRef
		{
			get
			{
				if(!this.m_IsValidUnmdRef)
          throw new LtInvalidStateException("The Property UnmdRef is not valid. Set UnmdRefValid = true");
				return this.m_UnmdRef;
			}
			set
			{
        // Index 7. The check sees the value before the whitespace rule is applied.
        CheckElementRestriction(7, value);
        value = WhitespaceUtils.Preserve(value);
				this.m_IsValidUnmdRef = true;
				this.m_UnmdRef = value;
			}
		}
		public bool IsValidUnmdRef
		{
			get
			{
				return this.m_IsValidUnmdRef;
			}
			set
			{
				if(value != this.m_IsValidUnmdRef)
				{
					this.UnmdRef = "";
					this.m_IsValidUnmdRef = value;
				}
			}
		}

    ///<summary>
    /// There are no comments for PrcRef in the schema.
    ///</summary>
    [ElementInfoSeqPrimOptAttribute("PrcRef", "http://www.sii.cl/SiiDte", "IsValidPrcRef", (string)null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public decimal PrcRef
		{
			get
			{
				if(!this.m_IsValidPrcRef)
          throw new LtInvalidStateException("The Property PrcRef is not valid. Set PrcRefValid = true");
				return this.m_PrcRef;
			}
			set
			{
        // Index 8, with the decimal bounds given in the attribute above.
        CheckElementRestriction(8, value);
				this.m_IsValidPrcRef = true;
				this.m_PrcRef = value;
			}
		}
		public bool IsValidPrcRef
		{
			get
			{
				return this.m_IsValidPrcRef;
			}
			set
			{
				if(value != this.m_IsValidPrcRef)
				{
					this.m_PrcRef = 0;
					this.m_IsValidPrcRef = value;
				}
			}
		}

    ///<summary>
    /// There are no comments for QtyItem in the schema.
    ///</summary>
    [ElementInfoSeqPrimOptAttribute("QtyItem", "http://www.sii.cl/SiiDte", "IsValidQtyItem", (string)null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public decimal QtyItem
		{
			get
			{
				if(!this.m_IsValidQtyItem)
          throw new LtInvalidStateException("The Property QtyItem is not valid. Set QtyItemValid = true");
				return this.m_QtyItem;
			}
			set
			{
        // Index 9. A successful call sets the flag, so a later read of QtyItem returns this value
        // rather than throwing.
        CheckElementRestriction(9, value);
				this.m_IsValidQtyItem = true;
				this.m_QtyItem = value;
			}
		}
		public bool IsValidQtyItem
		{
			get
			{
				return this.m_IsValidQtyItem;
			}
			set
			{
				if(value != this.m_IsValidQtyItem)
				{
					this.m_QtyItem = 0;
					this.m_IsValidQtyItem = value;
				}
			}
		}

    ///<summary>
    /// There are no comments for Subcantidad in the schema.
    ///</summary>
    [ElementInfoSeqClsColAttribute("Subcantidad", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Normal)]
		public XmlObjectCollection<SubcantidadA> Subcantidad
		{
			// Has a getter only. Sub-quantities are added to this collection, which Init limits to
			// 0 to 5 entries.
			get{ return this.m_Subcantidad;}
		}

    ///<summary>
    /// There are no comments for FchElabor in the schema.
    ///</summary>
    [ElementInfoSeqPrimOptAttribute("FchElabor", "http://www.sii.cl/SiiDte", "IsValidFchElabor", (string)null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public XmlDateTime FchElabor
		{
			get
			{
				if(!this.m_IsValidFchElabor)
          throw new LtInvalidStateException("The Property FchElabor is not valid. Set FchElaborValid = true");
				return this.m_FchElabor;
			}
			set
			{
        // The value is checked first. The date is then written into the existing m_FchElabor with
        // SetDateTime, keeping the field's own instance and its Date type instead of storing the
        // caller's object.
        CheckElementRestriction(11, value);
				this.m_IsValidFchElabor = true;
				this.m_FchElabor.SetDateTime(value, this.m_FchElabor.Type);
			}
		}
		public bool IsValidFchElabor
		{
			get
			{
				return this.m_IsValidFchElabor;
			}
			set
			{
				if(value != this.m_IsValidFchElabor)
				{
					// A new Date-typed XmlDateTime is stored directly in the field, so after the
					// toggle the field holds that empty date and the flag holds the requested
					// state.
					this.m_FchElabor = new XmlDateTime(XmlDateTime.DateType.Date);
					this.m_IsValidFchElabor = value;
				}
			}
		}

    ///<summary>
    /// There are no comments for FchVencim in the schema.
    ///</summary>
    [ElementInfoSeqPrimOptAttribute("FchVencim", "http://www.sii.cl/SiiDte", "IsValidFchVencim", (string)null, Conversions.ConversionType.Date, null, WhitespaceUtils.WhitespaceRule.collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public XmlDateTime FchVencim
		{
			get
			{
				if(!this.m_IsValidFchVencim)
          throw new LtInvalidStateException("The Property FchVencim is not valid. Set FchVencimValid = true");
				return this.m_FchVencim;
			}
			set
			{
        // Same pattern as FchElabor, with index 12. The setter never replaces the field instance,
        // though IsValidFchVencim does, and Clone clones whichever one m_FchVencim holds.
        CheckElementRestriction(12, value);
				this.m_IsValidFchVencim = true;
				this.m_FchVencim.SetDateTime(value, this.m_FchVencim.Type);
			}
		}
		public bool IsValidFchVencim
		{
			get
			{
				return this.m_IsValidFchVencim;
			}
			set
			{
				if(value != this.m_IsValidFchVencim)
				{
					// Resets to an empty Date-typed value in the field itself, not through the
					// setter, before the requested flag state is stored.
					this.m_FchVencim = new XmlDateTime(XmlDateTime.DateType.Date);
					this.m_IsValidFchVencim = value;
				}
			}
		}

    ///<summary>
    /// There are no comments for UnmdItem in the schema.
    ///</summary>
    [ElementInfoSeqPrimOptAttribute("UnmdItem", "http://www.sii.cl/SiiDte", "IsValidUnmdItem", (string)null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.preserve, "", "-1", "4", "", "", "", "", "-1")]
		public string UnmdItem
		{
			get
			{
				if(!this.m_IsValidUnmdItem)
          throw new LtInvalidStateException("The Property UnmdItem is not valid. Set UnmdItemValid = true");
				return this.m_UnmdItem;
			}
			set
			{
        // Index 13, checked before the whitespace rule, the same as UnmdRef.
        CheckElementRestriction(13, value);
        value = WhitespaceUtils.Preserve(value);
				this.m_IsValidUnmdItem = true;
				this.m_UnmdItem = value;
			}
		}
		public bool IsValidUnmdItem
		{
			get
			{
				return this.m_IsValidUnmdItem;
			}
			set
			{
				if(value != this.m_IsValidUnmdItem)
				{
					this.UnmdItem = "";
					this.m_IsValidUnmdItem = value;
				}
			}
		}

    ///<summary>
    /// There are no comments for PrcItem in the schema.
    ///</summary>
    [ElementInfoSeqPrimOptAttribute("PrcItem", "http://www.sii.cl/SiiDte", "IsValidPrcItem", (string)null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.collapse, "", "-1", "-1", "0.000001", "999999999999.999999", "", "", "-1")]
		public decimal PrcItem
		{
			get
			{
				if(!this.m_IsValidPrcItem)
          throw new LtInvalidStateException("The Property PrcItem is not valid. Set PrcItemValid = true");
				return this.m_PrcItem;
			}
			set
			{
        // Index 14. Like the other decimal setters, it sets the flag only after the check has
        // passed.
        CheckElementRestriction(14, value);
				this.m_IsValidPrcItem = true;
				this.m_PrcItem = value;
			}
		}
		public bool IsValidPrcItem
		{
			get
			{
				return this.m_IsValidPrcItem;
			}
			set
			{
				if(value != this.m_IsValidPrcItem)
				{
					// The reset value 0 is written straight to the field, not through the PrcItem
					// setter or its check, and then the flag takes the requested state.
					this.m_PrcItem = 0;
					this.m_IsValidPrcItem = value;
				}
			}
		}

    ///<summary>
    /// There are no comments for CodImpAdic in the schema.
    ///</summary>
    [ElementInfoSeqEnumColAttribute("CodImpAdic", "http://www.sii.cl/SiiDte")]
    public XmlEnumTypeCollection<Enumerations.ImpAdicDTEType> CodImpAdic	    
		{
			// Has a getter only. Codes are added as enum values, and the collection converts them
			// to text using the method names given in Init.
			get{ return this.m_CodImpAdic;}
		}

    ///<summary>
    /// There are no comments for MontoItem in the schema.
    ///</summary>
    [ElementInfoSeqPrimMndAttribute("MontoItem", "http://www.sii.cl/SiiDte", (string)null, Conversions.ConversionType.Int, null, WhitespaceUtils.WhitespaceRule.collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public BigInteger MontoItem
		{
			get{ return this.m_MontoItem;}
			set{ 
        // Index 16. MontoItem is mandatory, so its value is always read directly and no flag is
        // involved.
        CheckElementRestriction(16, value);
        this.m_MontoItem = value;}
		}

		/// <summary>
		/// Has to stay identical to TargetNamespace and to the namespace used by the collections.
		/// </summary>
		public override string Namespace
		{
      get{  return "http://www.sii.cl/SiiDte";}
		}

		/// <summary>
		/// Returns this same instance rather than a copy, so changes made through the result affect
		/// this line.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}
	}

}
