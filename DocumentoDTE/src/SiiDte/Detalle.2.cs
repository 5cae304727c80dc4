using System;

using DocumentoDTE.EnvioDTE_v10Lib;

using LiquidTechnologies.Runtime.Net20;



namespace DocumentoDTE.SiiDte
{
	// CLASS: DocumentoDTE.SiiDte.Detalle
	public class Detalle : XmlCommonBase
	{
		/// <summary>
		/// Uses "Detalle" as the element name; the other constructor lets the caller pick a
		/// different one.
		/// </summary>
		public Detalle():base() 
		{
			_elementName = "Detalle";
			Init();
		}


		/// <summary>
		/// Clone uses this overload so the copy keeps the source's element name, not the default.
		/// </summary>
		public Detalle(string elementName):base() 
		{
			_elementName = elementName;
			Init();
		}


		/// <summary>
		/// Puts every field in its empty state: mandatory values become 0 or "", optional values
		/// get their defaults with their IsValid flags false, complex children become null, and
		/// collections start empty.
		/// </summary>
		protected override void Init()
		{
			// This writes a static field, so every instance sets the same shared value each time
			// Init runs, not per-object state.
			EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			m_NroLinDet = (BigInteger)0;
			// Each collection gets its element name and namespace along with the other arguments
			// shown; the same pattern is used for Subcantidad, SubDscto and SubRecargo.
			m_CdgItem = new XmlObjectCollection<CdgItem>( "CdgItem","http://www.sii.cl/SiiDte",0,5,false);
			// The n1 value is only a placeholder, since the flag set false next makes the IndExe
			// getter throw until a value is assigned.
			m_IndExe = DocumentoDTE.SiiDte.Enumerations.Detalle_IndExe.n1;
			m_IsValidIndExe = false;
			// A null reference means the optional Retenedor child is absent; Clone and the
			// property setter both keep to that rule.
			m_Retenedor = null;
			m_NmbItem = "";
			m_DscItem = "";
			m_IsValidDscItem = false;
			m_QtyRef = (decimal)0;
			m_IsValidQtyRef = false;
			m_UnmdRef = "";
			m_IsValidUnmdRef = false;
			m_PrcRef = (decimal)0;
			m_IsValidPrcRef = false;
			m_QtyItem = (decimal)0;
			m_IsValidQtyItem = false;
			m_Subcantidad = new XmlObjectCollection<Subcantidad>( "Subcantidad","http://www.sii.cl/SiiDte",0,5,false);
			// Both dates start as new Date-typed XmlDateTime objects with their flags false, so
			// the field itself is never null.
			m_FchElabor = new XmlDateTime( XmlDateTime.DateType.Date);
			m_IsValidFchElabor = false;
			m_FchVencim = new XmlDateTime( XmlDateTime.DateType.Date);
			m_IsValidFchVencim = false;
			m_UnmdItem = "";
			m_IsValidUnmdItem = false;
			m_PrcItem = (decimal)0;
			m_IsValidPrcItem = false;
			m_OtrMnda = null;
			m_DescuentoPct = (decimal)0;
			m_IsValidDescuentoPct = false;
			m_DescuentoMonto = (BigInteger)0;
			m_IsValidDescuentoMonto = false;
			m_SubDscto = new XmlObjectCollection<SubDscto>( "SubDscto","http://www.sii.cl/SiiDte",0,5,false);
			m_RecargoPct = (decimal)0;
			m_IsValidRecargoPct = false;
			m_RecargoMonto = (BigInteger)0;
			m_IsValidRecargoMonto = false;
			m_SubRecargo = new XmlObjectCollection<SubRecargo>( "SubRecargo","http://www.sii.cl/SiiDte",0,5,false);
			// The enum collection receives the Enumerations type and the names of its two string
			// conversion methods, which it uses to turn ImpAdicDTEType values into text and back.
			m_CodImpAdic = new XmlEnumTypeCollection<DocumentoDTE.SiiDte.Enumerations.ImpAdicDTEType>( "CodImpAdic","http://www.sii.cl/SiiDte",0,2,typeof(DocumentoDTE.SiiDte.Enumerations),"ImpAdicDTETypeFromString",
"ImpAdicDTETypeToString");
			// MontoItem has no IsValid flag, so a fresh instance reports 0 until a value is set.
			m_MontoItem = (BigInteger)0;
		}


		/// <summary>
		/// Makes a deep copy: the collections, the optional complex children and the date objects
		/// are cloned element by element, while the scalars, strings and flags are assigned
		/// directly.
		/// </summary>
		public override Object Clone()
		{
    		// The constructor runs Init, so the copy starts with empty collections and false
    		// flags; the lines below only have to add items and overwrite fields.
    		Detalle p = new Detalle(_elementName);

			p.m_NroLinDet = m_NroLinDet;
			// Each CdgItem is cloned before it is added, so changing an item in the copy leaves
			// the source's item alone.
			foreach(CdgItem pm_CdgItem in m_CdgItem)
			{
				p.m_CdgItem.Add( (CdgItem)pm_CdgItem.Clone());
			}
	
			p.m_IndExe = m_IndExe;
			p.m_IsValidIndExe = m_IsValidIndExe;

			// The copy starts with no Retenedor and only gets a clone when the source has one,
			// which keeps null meaning absent.
			p.m_Retenedor = null;
			if (m_Retenedor != null)
			{
				p.m_Retenedor = (Retenedor)m_Retenedor.Clone();
			}
	
			// Strings are immutable, so assigning the same reference is enough here.
			p.m_NmbItem = m_NmbItem;
			p.m_DscItem = m_DscItem;
			p.m_IsValidDscItem = m_IsValidDscItem;
			p.m_QtyRef = m_QtyRef;
			p.m_IsValidQtyRef = m_IsValidQtyRef;
			p.m_UnmdRef = m_UnmdRef;
			p.m_IsValidUnmdRef = m_IsValidUnmdRef;
			p.m_PrcRef = m_PrcRef;
			p.m_IsValidPrcRef = m_IsValidPrcRef;
			p.m_QtyItem = m_QtyItem;
			p.m_IsValidQtyItem = m_IsValidQtyItem;
			foreach(Subcantidad pm_Subcantidad in m_Subcantidad)
			{
				p.m_Subcantidad.Add( (Subcantidad)pm_Subcantidad.Clone());
			}
	
			// Dates are cloned rather than assigned because the setters change these objects in
			// place through SetDateTime.
			p.m_FchElabor = (XmlDateTime)m_FchElabor.Clone();
			p.m_IsValidFchElabor = m_IsValidFchElabor;
			p.m_FchVencim = (XmlDateTime)m_FchVencim.Clone();
			p.m_IsValidFchVencim = m_IsValidFchVencim;
			p.m_UnmdItem = m_UnmdItem;
			p.m_IsValidUnmdItem = m_IsValidUnmdItem;
			p.m_PrcItem = m_PrcItem;
			p.m_IsValidPrcItem = m_IsValidPrcItem;

			// Same rule as Retenedor: a clone only when the source has a value, otherwise null.
			p.m_OtrMnda = null;
			if (m_OtrMnda != null)
			{
				p.m_OtrMnda = (OtrMnda)m_OtrMnda.Clone();
			}
	
			p.m_DescuentoPct = m_DescuentoPct;
			p.m_IsValidDescuentoPct = m_IsValidDescuentoPct;
			p.m_DescuentoMonto = m_DescuentoMonto;
			p.m_IsValidDescuentoMonto = m_IsValidDescuentoMonto;
			foreach(SubDscto pm_SubDscto in m_SubDscto)
			{
				p.m_SubDscto.Add( (SubDscto)pm_SubDscto.Clone());
			}
	
			p.m_RecargoPct = m_RecargoPct;
			p.m_IsValidRecargoPct = m_IsValidRecargoPct;
			p.m_RecargoMonto = m_RecargoMonto;
			p.m_IsValidRecargoMonto = m_IsValidRecargoMonto;
			foreach(SubRecargo pm_SubRecargo in m_SubRecargo)
			{
				p.m_SubRecargo.Add( (SubRecargo)pm_SubRecargo.Clone());
			}
	
			// ImpAdicDTEType is an enum, so its values are added as they are, with no Clone call.
			foreach(DocumentoDTE.SiiDte.Enumerations.ImpAdicDTEType v in m_CodImpAdic)
			{
				p.m_CodImpAdic.Add(v);
			}
	
			// The copy is finished only after every field has been assigned, so a new field added
			// to the class also needs a line here or the copy will keep Init's default.
			p.m_MontoItem = m_MontoItem;

			return p;
		}
		/// <summary>
		/// Returns the same namespace URI as the Namespace property and the collections created in
		/// Init.
		/// </summary>
		protected override string TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}

		// Property: NroLinDet

		[ElementInfoSeqPrimMndAttribute("NroLinDet","http://www.sii.cl/SiiDte",null,Conversions.ConversionType.BigInt,null,
			WhitespaceUtils.WhitespaceRule.collapse,"","-1","-1","1","99","","","-1")]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public BigInteger  NroLinDet
		{
			// NroLinDet is mandatory, so the getter never throws and returns 0 on a fresh
			// instance.
			get 
			{
				return m_NroLinDet;
			}
			set
			{
				// The first argument to CheckElementRestriction follows the order of the element
				// properties in this class, from 0 for NroLinDet up to 23 for MontoItem, so a new
				// property must keep these numbers in step.
				CheckElementRestriction( 0, value);
				m_NroLinDet = value;
	
			}
		}

		// Property: CdgItem

		[ElementInfoSeqClsColAttribute("CdgItem","http://www.sii.cl/SiiDte",XmlElementType.Null)]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public XmlObjectCollection<CdgItem> CdgItem
		{
			// The collection has no setter; callers add and remove items on the instance that Init
			// created.
			get 
			{
				return m_CdgItem;
			}
		}
		// Enum: IndExe


		// Property: IndExe

		[ElementInfoSeqEnumOptAttribute("IndExe","http://www.sii.cl/SiiDte","IsValidIndExe",null,typeof(DocumentoDTE.SiiDte.Enumerations), "Detalle_IndExeFromString", "Detalle_IndExeToString")]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "vals")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "newState")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public Enumerations.Detalle_IndExe  IndExe
		{
			// Reading the value before it has been set, or after IsValidIndExe was set to false,
			// throws instead of returning the n1 placeholder.
			get 
			{
				if (m_IsValidIndExe == false)
				{
					throw new LtInvalidStateException("The Property IndExe is not valid. Set IndExeValid = true");
				}

				return m_IndExe;
			}
			// Any assignment, even of n1, marks the value present.
			set
			{
				m_IndExe = value;
				m_IsValidIndExe = true;
			}
		}


		// Property: IndExeValid

		public bool IsValidIndExe
		{
		       get { return m_IsValidIndExe; }
		       // Only a change of state does anything, so setting the flag to its current value
		       // keeps the stored value.
		       set
		       {
		           if (value != m_IsValidIndExe)
		           {
		               // This goes through the IndExe setter, which forces the flag to true, so
		               // the flag has to be assigned on the next line afterward; in the other
		               // order, clearing validity would leave it true.
		               IndExe = DocumentoDTE.SiiDte.Enumerations.Detalle_IndExe.n1;
		               m_IsValidIndExe = value;
		           }
		       }
		}
		// Complex Type: Retenedor

		// Property: Retenedor

		[ElementInfoSeqClsOptAttribute("Retenedor", "http://www.sii.cl/SiiDte", XmlElementType.Null, typeof(DocumentoDTE.SiiDte.Retenedor))]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "state")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public Retenedor Retenedor
		{
			get 
			{
				return m_Retenedor;
			}
			// Passing null removes the child; any other value is kept by reference, not copied.
			set
			{
		
				if (value == null)
				{
					m_Retenedor = null;
					return;
				}

				// The passed object's element name is overwritten with "Retenedor" before it is
				// stored, which changes the caller's object too.
				SetElementName(value, "Retenedor");
    
				m_Retenedor = value;
			}
		}

		// Property: NmbItem
		// 80 (23.1)

		[ElementInfoSeqPrimMndAttribute("NmbItem","http://www.sii.cl/SiiDte",null,Conversions.ConversionType.String,null,
			WhitespaceUtils.WhitespaceRule.preserve,"","-1","80","","","","","-1")]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public string NmbItem
		{
			get 
			{
				return m_NmbItem;
			}
			// Whitespace is processed before the restriction check here, so the check sees the
			// value that will be stored.
			set
			{
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction( 4, value);
				m_NmbItem = value;
	
			}
		}

		// Property: DscItem
		// 1000 (23.1)

		[ElementInfoSeqPrimOptAttribute("DscItem","http://www.sii.cl/SiiDte","IsValidDscItem",null,Conversions.ConversionType.String,null,
			WhitespaceUtils.WhitespaceRule.preserve,"","-1","1000","","","","","-1")]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "value")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "vals")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "newState")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public string  DscItem
		{
			// Same guard as IndExe: a DscItem that is absent throws instead of returning "".
			get 
			{
				if (m_IsValidDscItem == false)
				{
					throw new LtInvalidStateException("The Property DscItem is not valid. Set DscItemValid = true");
				}

				return m_DscItem;
			}
			set
			{
				// Unlike NmbItem, the check here runs on the raw value, before
				// WhitespaceUtils.Preserve is applied.
				CheckElementRestriction( 5, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidDscItem = true;
				m_DscItem = value;
			}
		}


		// Property: DscItemValid

		public bool IsValidDscItem
		{
		       get { return m_IsValidDscItem; }
		       set
		       {
		           // Flipping the flag resets the text to "" through the DscItem setter, which
		           // also runs the restriction check on "".
		           if (value != m_IsValidDscItem)
		           {
		               // The setter just called sets the flag to true, so the line below must come
		               // after it to leave the flag as requested.
		               DscItem = "";
		               m_IsValidDscItem = value;
		           }
		       }
		}

		// Property: QtyRef
		// 999999999999.999999 (25)

		[ElementInfoSeqPrimOptAttribute("QtyRef","http://www.sii.cl/SiiDte","IsValidQtyRef",null,Conversions.ConversionType.Decimal,null,
			WhitespaceUtils.WhitespaceRule.collapse,"","-1","-1","0.000001","999999999999.999999","","","-1")]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1814:PreferJaggedArraysOverMultidimensional", MessageId = "TotalSize")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812:AvoidUninstantiatedInternalClasses", MessageId = "Band")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1814:PreferJaggedArraysOverMultidimensional", MessageId = "Gr")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public decimal  QtyRef
		{
			get 
			{
				if (m_IsValidQtyRef == false)
				{
					throw new LtInvalidStateException("The Property QtyRef is not valid. Set QtyRefValid = true");
				}

				return m_QtyRef;
			}
			// Example: QtyRef = 3.5 passes the check at index 6, sets the flag to true and stores
			// 3.5, so the getter then returns 3.5.
			set
			{
				CheckElementRestriction( 6, value);
				m_IsValidQtyRef = true;
				m_QtyRef = value;
			}
		}


		// Property: QtyRefValid

		public bool IsValidQtyRef
		{
		       get { return m_IsValidQtyRef; }
		       set
		       {
		           // Following on from that example, setting IsValidQtyRef to false stores 0 and
		           // lowers the flag, so the getter throws; setting it back to true gives a getter
		           // that returns 0.
		           if (value != m_IsValidQtyRef)
		           {
		               // The field is written directly, not through the QtyRef setter, so no
		               // restriction check runs on this 0.
		               m_QtyRef = (decimal)0;
		               m_IsValidQtyRef = value;
		           }
		       }
		}

		// Property: UnmdRef
		// 4 (23.1)

		[ElementInfoSeqPrimOptAttribute("UnmdRef","http://www.sii.cl/SiiDte","IsValidUnmdRef",null,Conversions.ConversionType.String,null,
			WhitespaceUtils.WhitespaceRule.preserve,"","-1","4","","","","","-1")]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "value")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "vals")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "newState")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public string  UnmdRef
		{
			get 
			{
				if (m_IsValidUnmdRef == false)
				{
					throw new LtInvalidStateException("The Property UnmdRef is not valid. Set UnmdRefValid = true");
				}

				return m_UnmdRef;
			}
			set
			{
				// Like DscItem, the check runs before whitespace processing.
				CheckElementRestriction( 7, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidUnmdRef = true;
				m_UnmdRef = value;
			}
		}


		// Property: UnmdRefValid

		public bool IsValidUnmdRef
		{
		       get { return m_IsValidUnmdRef; }
		       set
		       {
		           // Resets to "" through the property setter and then sets the flag, in the same
		           // order as IsValidDscItem.
		           if (value != m_IsValidUnmdRef)
		           {
		               UnmdRef = "";
		               m_IsValidUnmdRef = value;
		           }
		       }
		}

		// Property: PrcRef
		// 999999999999.999999 (25)

		[ElementInfoSeqPrimOptAttribute("PrcRef","http://www.sii.cl/SiiDte","IsValidPrcRef",null,Conversions.ConversionType.Decimal,null,
			WhitespaceUtils.WhitespaceRule.collapse,"","-1","-1","0.000001","999999999999.999999","","","-1")]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1814:PreferJaggedArraysOverMultidimensional", MessageId = "TotalSize")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812:AvoidUninstantiatedInternalClasses", MessageId = "Band")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1814:PreferJaggedArraysOverMultidimensional", MessageId = "Gr")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public decimal  PrcRef
		{
			get 
			{
				if (m_IsValidPrcRef == false)
				{
					throw new LtInvalidStateException("The Property PrcRef is not valid. Set PrcRefValid = true");
				}

				return m_PrcRef;
			}
			set
			{
				// Same pattern as QtyRef, with restriction index 8.
				CheckElementRestriction( 8, value);
				m_IsValidPrcRef = true;
				m_PrcRef = value;
			}
		}


		// Property: PrcRefValid

		public bool IsValidPrcRef
		{
		       get { return m_IsValidPrcRef; }
		       set
		       {
		           if (value != m_IsValidPrcRef)
		           {
		               // The field is zeroed directly, without going through the restriction
		               // check.
		               m_PrcRef = (decimal)0;
		               m_IsValidPrcRef = value;
		           }
		       }
		}

		// Property: QtyItem
		// 999999999999.999999 (25)

		[ElementInfoSeqPrimOptAttribute("QtyItem","http://www.sii.cl/SiiDte","IsValidQtyItem",null,Conversions.ConversionType.Decimal,null,
			WhitespaceUtils.WhitespaceRule.collapse,"","-1","-1","0.000001","999999999999.999999","","","-1")]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1814:PreferJaggedArraysOverMultidimensional", MessageId = "TotalSize")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812:AvoidUninstantiatedInternalClasses", MessageId = "Band")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1814:PreferJaggedArraysOverMultidimensional", MessageId = "Gr")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public decimal  QtyItem
		{
			get 
			{
				if (m_IsValidQtyItem == false)
				{
					throw new LtInvalidStateException("The Property QtyItem is not valid. Set QtyItemValid = true");
				}

				return m_QtyItem;
			}
			set
			{
				// Same pattern as QtyRef, with restriction index 9.
				CheckElementRestriction( 9, value);
				m_IsValidQtyItem = true;
				m_QtyItem = value;
			}
		}


		// Property: QtyItemValid

		public bool IsValidQtyItem
		{
		       get { return m_IsValidQtyItem; }
		       set
		       {
		           if (value != m_IsValidQtyItem)
		           {
		               // The field is zeroed directly, so enabling the flag this way gives a
		               // QtyItem of 0.
		               m_QtyItem = (decimal)0;
		               m_IsValidQtyItem = value;
		           }
		       }
		}

		// Property: Subcantidad

		[ElementInfoSeqClsColAttribute("Subcantidad","http://www.sii.cl/SiiDte",XmlElementType.Null)]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public XmlObjectCollection<Subcantidad> Subcantidad
		{
			// A live collection created by Init; items are managed through it and Clone copies it
			// item by item.
			get 
			{
				return m_Subcantidad;
			}
		}

		// Property: FchElabor
		// 2000-01-01 2050-12-31 (19)

		[ElementInfoSeqPrimOptAttribute("FchElabor","http://www.sii.cl/SiiDte","IsValidFchElabor",null,Conversions.ConversionType.Date,null,
			WhitespaceUtils.WhitespaceRule.collapse,"","-1","-1","2000-01-01","2050-12-31","","","-1")]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public XmlDateTime  FchElabor
		{
			get 
			{
				if (m_IsValidFchElabor == false)
				{
					throw new LtInvalidStateException("The Property FchElabor is not valid. Set FchElaborValid = true");
				}

				// The getter returns the stored XmlDateTime object itself, not a copy.
				return m_FchElabor;
			}
			set
			{
				// The passed date is checked against index 11 before it is stored.
				CheckElementRestriction( 11, value);
				m_IsValidFchElabor = true;
				// Keeps its own object and copies the passed date into it with the field's
				// existing Type, so the stored value stays Date-typed whatever type the argument
				// has.
				m_FchElabor.SetDateTime(value, m_FchElabor.Type);

			}
		}


		// Property: FchElaborValid

		public bool IsValidFchElabor
		{
		       get { return m_IsValidFchElabor; }
		       set
		       {
		           if (value != m_IsValidFchElabor)
		           {
		               // Turning the flag on or off puts in a new empty Date-typed object,
		               // discarding the old value.
		               m_FchElabor = new XmlDateTime( XmlDateTime.DateType.Date);
		               m_IsValidFchElabor = value;
		           }
		       }
		}

		// Property: FchVencim
		// 2000-01-01 2050-12-31 (19)

		[ElementInfoSeqPrimOptAttribute("FchVencim","http://www.sii.cl/SiiDte","IsValidFchVencim",null,Conversions.ConversionType.Date,null,
			WhitespaceUtils.WhitespaceRule.collapse,"","-1","-1","2000-01-01","2050-12-31","","","-1")]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public XmlDateTime  FchVencim
		{
			get 
			{
				if (m_IsValidFchVencim == false)
				{
					throw new LtInvalidStateException("The Property FchVencim is not valid. Set FchVencimValid = true");
				}

				return m_FchVencim;
			}
			set
			{
				// Same pattern as FchElabor, with restriction index 12.
				CheckElementRestriction( 12, value);
				m_IsValidFchVencim = true;
				m_FchVencim.SetDateTime(value, m_FchVencim.Type);

			}
		}


		// Property: FchVencimValid

		public bool IsValidFchVencim
		{
		       get { return m_IsValidFchVencim; }
		       set
		       {
		           if (value != m_IsValidFchVencim)
		           {
		               // The old date object is replaced, not cleared in place.
		               m_FchVencim = new XmlDateTime( XmlDateTime.DateType.Date);
		               m_IsValidFchVencim = value;
		           }
		       }
		}

		// Property: UnmdItem
		// 4 (23.1)

		[ElementInfoSeqPrimOptAttribute("UnmdItem","http://www.sii.cl/SiiDte","IsValidUnmdItem",null,Conversions.ConversionType.String,null,
			WhitespaceUtils.WhitespaceRule.preserve,"","-1","4","","","","","-1")]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "value")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "vals")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "newState")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public string  UnmdItem
		{
			get 
			{
				if (m_IsValidUnmdItem == false)
				{
					throw new LtInvalidStateException("The Property UnmdItem is not valid. Set UnmdItemValid = true");
				}

				return m_UnmdItem;
			}
			set
			{
				// Checked before whitespace processing, like UnmdRef.
				CheckElementRestriction( 13, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidUnmdItem = true;
				m_UnmdItem = value;
			}
		}


		// Property: UnmdItemValid

		public bool IsValidUnmdItem
		{
		       get { return m_IsValidUnmdItem; }
		       set
		       {
		           if (value != m_IsValidUnmdItem)
		           {
		               // Resets to "" through the UnmdItem setter, which sets the flag to true, so
		               // the flag is assigned afterward.
		               UnmdItem = "";
		               m_IsValidUnmdItem = value;
		           }
		       }
		}

		// Property: PrcItem
		// 999999999999.999999 (25)

		[ElementInfoSeqPrimOptAttribute("PrcItem","http://www.sii.cl/SiiDte","IsValidPrcItem",null,Conversions.ConversionType.Decimal,null,
			WhitespaceUtils.WhitespaceRule.collapse,"","-1","-1","0.000001","999999999999.999999","","","-1")]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1814:PreferJaggedArraysOverMultidimensional", MessageId = "TotalSize")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812:AvoidUninstantiatedInternalClasses", MessageId = "Band")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1814:PreferJaggedArraysOverMultidimensional", MessageId = "Gr")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public decimal  PrcItem
		{
			get 
			{
				if (m_IsValidPrcItem == false)
				{
					throw new LtInvalidStateException("The Property PrcItem is not valid. Set PrcItemValid = true");
				}

				return m_PrcItem;
			}
			set
			{
				// Same pattern as QtyRef, with restriction index 14.
				CheckElementRestriction( 14, value);
				m_IsValidPrcItem = true;
				m_PrcItem = value;
			}
		}


		// Property: PrcItemValid

		public bool IsValidPrcItem
		{
		       get { return m_IsValidPrcItem; }
		       set
		       {
		           if (value != m_IsValidPrcItem)
		           {
		               // The field is zeroed directly, with no restriction check.
		               m_PrcItem = (decimal)0;
		               m_IsValidPrcItem = value;
		           }
		       }
		}
		// Complex Type: OtrMnda

		// Property: OtrMnda

		[ElementInfoSeqClsOptAttribute("OtrMnda", "http://www.sii.cl/SiiDte", XmlElementType.Null, typeof(DocumentoDTE.SiiDte.OtrMnda))]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "state")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public OtrMnda OtrMnda
		{
			get 
			{
				return m_OtrMnda;
			}
			// Same rules as Retenedor: null removes the child, and a non-null value has its
			// element name set to "OtrMnda" and is stored by reference.
			set
			{
		
				if (value == null)
				{
					m_OtrMnda = null;
					return;
				}

				SetElementName(value, "OtrMnda");
    
				m_OtrMnda = value;
			}
		}

		// Property: DescuentoPct
		// 999.99 (25)

		[ElementInfoSeqPrimOptAttribute("DescuentoPct","http://www.sii.cl/SiiDte","IsValidDescuentoPct",null,Conversions.ConversionType.Decimal,null,
			WhitespaceUtils.WhitespaceRule.collapse,"","-1","-1","0.01","999.99","","","-1")]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1814:PreferJaggedArraysOverMultidimensional", MessageId = "TotalSize")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812:AvoidUninstantiatedInternalClasses", MessageId = "Band")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1814:PreferJaggedArraysOverMultidimensional", MessageId = "Gr")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public decimal  DescuentoPct
		{
			get 
			{
				if (m_IsValidDescuentoPct == false)
				{
					throw new LtInvalidStateException("The Property DescuentoPct is not valid. Set DescuentoPctValid = true");
				}

				return m_DescuentoPct;
			}
			set
			{
				// Same pattern as QtyRef, with restriction index 16.
				CheckElementRestriction( 16, value);
				m_IsValidDescuentoPct = true;
				m_DescuentoPct = value;
			}
		}


		// Property: DescuentoPctValid

		public bool IsValidDescuentoPct
		{
		       get { return m_IsValidDescuentoPct; }
		       set
		       {
		           if (value != m_IsValidDescuentoPct)
		           {
		               // The field is zeroed directly, so enabling the flag this way gives a
		               // DescuentoPct of 0.
		               m_DescuentoPct = (decimal)0;
		               m_IsValidDescuentoPct = value;
		           }
		       }
		}

		// Property: DescuentoMonto

		[ElementInfoSeqPrimOptAttribute("DescuentoMonto","http://www.sii.cl/SiiDte","IsValidDescuentoMonto",null,Conversions.ConversionType.BigInt,null,
			WhitespaceUtils.WhitespaceRule.collapse,"","-1","-1","1","","","","-1")]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "vals")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "newState")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public BigInteger  DescuentoMonto
		{
			get 
			{
				if (m_IsValidDescuentoMonto == false)
				{
					throw new LtInvalidStateException("The Property DescuentoMonto is not valid. Set DescuentoMontoValid = true");
				}

				return m_DescuentoMonto;
			}
			set
			{
				// An integer amount stored as BigInteger and checked at index 17; otherwise the
				// same flag pattern as the decimal fields.
				CheckElementRestriction( 17, value);
				m_IsValidDescuentoMonto = true;
				m_DescuentoMonto = value;
			}
		}


		// Property: DescuentoMontoValid

		public bool IsValidDescuentoMonto
		{
		       get { return m_IsValidDescuentoMonto; }
		       set
		       {
		           if (value != m_IsValidDescuentoMonto)
		           {
		               // The field is reset with a BigInteger zero, with no restriction check.
		               m_DescuentoMonto = (BigInteger)0;
		               m_IsValidDescuentoMonto = value;
		           }
		       }
		}

		// Property: SubDscto

		[ElementInfoSeqClsColAttribute("SubDscto","http://www.sii.cl/SiiDte",XmlElementType.Null)]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public XmlObjectCollection<SubDscto> SubDscto
		{
			get 
			{
				// A live collection created by Init; Clone copies it item by item.
				return m_SubDscto;
			}
		}

		// Property: RecargoPct
		// 999.99 (25)

		[ElementInfoSeqPrimOptAttribute("RecargoPct","http://www.sii.cl/SiiDte","IsValidRecargoPct",null,Conversions.ConversionType.Decimal,null,
			WhitespaceUtils.WhitespaceRule.collapse,"","-1","-1","0.01","999.99","","","-1")]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1814:PreferJaggedArraysOverMultidimensional", MessageId = "TotalSize")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812:AvoidUninstantiatedInternalClasses", MessageId = "Band")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1814:PreferJaggedArraysOverMultidimensional", MessageId = "Gr")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public decimal  RecargoPct
		{
			get 
			{
				if (m_IsValidRecargoPct == false)
				{
					throw new LtInvalidStateException("The Property RecargoPct is not valid. Set RecargoPctValid = true");
				}

				return m_RecargoPct;
			}
			set
			{
				// Same pattern as DescuentoPct, with restriction index 19.
				CheckElementRestriction( 19, value);
				m_IsValidRecargoPct = true;
				m_RecargoPct = value;
			}
		}


		// Property: RecargoPctValid

		public bool IsValidRecargoPct
		{
		       get { return m_IsValidRecargoPct; }
		       set
		       {
		           if (value != m_IsValidRecargoPct)
		           {
		               // The field is zeroed directly, with no restriction check.
		               m_RecargoPct = (decimal)0;
		               m_IsValidRecargoPct = value;
		           }
		       }
		}

		// Property: RecargoMonto

		[ElementInfoSeqPrimOptAttribute("RecargoMonto","http://www.sii.cl/SiiDte","IsValidRecargoMonto",null,Conversions.ConversionType.BigInt,null,
			WhitespaceUtils.WhitespaceRule.collapse,"","-1","-1","1","","","","-1")]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "vals")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "newState")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public BigInteger  RecargoMonto
		{
			get 
			{
				if (m_IsValidRecargoMonto == false)
				{
					throw new LtInvalidStateException("The Property RecargoMonto is not valid. Set RecargoMontoValid = true");
				}

				return m_RecargoMonto;
			}
			set
			{
				// Same pattern as DescuentoMonto, with restriction index 20.
				CheckElementRestriction( 20, value);
				m_IsValidRecargoMonto = true;
				m_RecargoMonto = value;
			}
		}


		// Property: RecargoMontoValid

		public bool IsValidRecargoMonto
		{
		       get { return m_IsValidRecargoMonto; }
		       set
		       {
		           if (value != m_IsValidRecargoMonto)
		           {
		               // The field is reset with a BigInteger zero, with no restriction check.
		               m_RecargoMonto = (BigInteger)0;
		               m_IsValidRecargoMonto = value;
		           }
		       }
		}

		// Property: SubRecargo

		[ElementInfoSeqClsColAttribute("SubRecargo","http://www.sii.cl/SiiDte",XmlElementType.Null)]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public XmlObjectCollection<SubRecargo> SubRecargo
		{
			get 
			{
				// A live collection created by Init; Clone copies it item by item.
				return m_SubRecargo;
			}
		}
		// Enum: ImpAdicDTE


		// Property: CodImpAdic

		[ElementInfoSeqEnumColAttribute("CodImpAdic","http://www.sii.cl/SiiDte")]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "out3")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public XmlEnumTypeCollection<DocumentoDTE.SiiDte.Enumerations.ImpAdicDTEType> CodImpAdic
		{
			get 
			{
				// Holds enum values, not objects; Init configured this collection with the two
				// conversion method names it uses.
				return m_CodImpAdic;
			}
		}

		// Property: MontoItem

		[ElementInfoSeqPrimMndAttribute("MontoItem","http://www.sii.cl/SiiDte",null,Conversions.ConversionType.BigInt,null,
			WhitespaceUtils.WhitespaceRule.collapse,"","-1","-1","0","","","","-1")]
		
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "xerces")]
		[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
		public BigInteger  MontoItem
		{
			get 
			{
				// Mandatory, like NroLinDet: no flag, and 0 on a fresh instance.
				return m_MontoItem;
			}
			set
			{
				// The last restriction index in the sequence, 23, matching this property's
				// position among the element properties.
				CheckElementRestriction( 23, value);
				m_MontoItem = value;
	
			}
		}

		public override string Namespace
		{
		   // The same URI that TargetNamespace returns.
		   get { return "http://www.sii.cl/SiiDte"; }
		}

		public override XmlObjectBase GetBase()
		{
			// This object is its own base, so callers asking for the underlying XmlObjectBase get
			// this instance.
			return(this);
		}

		/// <summary>
		/// The three mandatory scalars, NroLinDet, NmbItem and MontoItem, have no flag and are
		/// always readable.
		/// </summary>
		protected BigInteger m_NroLinDet;
		protected XmlObjectCollection<CdgItem> m_CdgItem;
		protected Enumerations.Detalle_IndExe m_IndExe;
		/// <summary>
		/// Each m_IsValid flag goes with the field next to it; while a flag is false, the matching
		/// getter throws and the stored value is only a default.
		/// </summary>
		protected bool m_IsValidIndExe;
		/// <summary>
		/// Null means the optional complex child is absent; the same holds for m_OtrMnda.
		/// </summary>
		protected Retenedor m_Retenedor;
		protected string m_NmbItem;
		protected bool m_IsValidDscItem;
		protected string m_DscItem;
		protected bool m_IsValidQtyRef;
		protected decimal m_QtyRef;
		protected bool m_IsValidUnmdRef;
		protected string m_UnmdRef;
		protected bool m_IsValidPrcRef;
		protected decimal m_PrcRef;
		protected bool m_IsValidQtyItem;
		protected decimal m_QtyItem;
		/// <summary>
		/// Collection fields are assigned only in Init and are then mutated in place, never
		/// replaced.
		/// </summary>
		protected XmlObjectCollection<Subcantidad> m_Subcantidad;
		protected bool m_IsValidFchElabor;
		/// <summary>
		/// The date fields are never null; the IsValid setters replace them with new objects, and
		/// the property setters update them in place.
		/// </summary>
		protected XmlDateTime m_FchElabor;
		protected bool m_IsValidFchVencim;
		protected XmlDateTime m_FchVencim;
		protected bool m_IsValidUnmdItem;
		protected string m_UnmdItem;
		protected bool m_IsValidPrcItem;
		protected decimal m_PrcItem;
		protected OtrMnda m_OtrMnda;
		protected bool m_IsValidDescuentoPct;
		protected decimal m_DescuentoPct;
		protected bool m_IsValidDescuentoMonto;
		protected BigInteger m_DescuentoMonto;
		protected XmlObjectCollection<SubDscto> m_SubDscto;
		protected bool m_IsValidRecargoPct;
		protected decimal m_RecargoPct;
		protected bool m_IsValidRecargoMonto;
		protected BigInteger m_RecargoMonto;
		protected XmlObjectCollection<SubRecargo> m_SubRecargo;
		/// <summary>
		/// Holds enum values, so Clone copies them directly instead of cloning them.
		/// </summary>
		protected XmlEnumTypeCollection<DocumentoDTE.SiiDte.Enumerations.ImpAdicDTEType> m_CodImpAdic;
		protected BigInteger m_MontoItem;

	}
}
