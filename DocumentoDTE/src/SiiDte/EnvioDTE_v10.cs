/*
 * Two classes, SubTotInfoA and SubTotInfoB, have the same members and the same element attributes,
 * and each maps one "SubTotInfo" element in the SiiDte namespace to typed fields. Each required
 * value (NroSTI, GlosaSTI) is a plain field behind a setter that runs CheckElementRestriction
 * before storing. Each optional value pairs a field with an IsValid flag: the value setter raises
 * the flag, the getter throws while it is down, and the flag setter clears the value without the
 * value setter. Init resets every field and builds the LineasDeta collection, so both constructors
 * and Clone depend on it running first.
 */
using System;

using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;
using BigInteger = LiquidTechnologies.Runtime.Net20.BigInteger;

namespace DocumentoDTE.SiiDte
{
 //############################################################################
 //#### Classes for complex type "SubTotInfo"
	//############################################################################

	
	//============= XmlObject class for element SubTotInfo ==================      
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,
	               XmlObjectBase.XmlElementType.Element, "SubTotInfo",
	               "http://www.sii.cl/SiiDte",
	               true, false, 0, null, false)]
	public class SubTotInfoA : XmlCommonBase
	{
        
		/// <summary>
		/// Required integer; the setter checks it under restriction index 0, and Init starts it at
		/// 0 before any caller sets it.
		/// </summary>
		protected BigInteger m_NroSTI;
        
		/// <summary>
		/// Required text; it holds only values that went through WhitespaceUtils.Preserve and the
		/// index 1 check, or the empty string set by Init.
		/// </summary>
		protected string m_GlosaSTI;
        
		/// <summary>
		/// Presence flag for m_OrdenSTI; while it is false the OrdenSTI getter throws, whatever
		/// m_OrdenSTI holds.
		/// </summary>
		protected bool m_IsValidOrdenSTI;
        
		protected BigInteger m_OrdenSTI;
        
		protected bool m_IsValidSubTotNetoSTI;
        
		/// <summary>
		/// Each decimal amount below has a flag just above it, and a getter that reads the amount
		/// only while that flag is true.
		/// </summary>
		protected decimal m_SubTotNetoSTI;
        
		protected bool m_IsValidSubTotIVASTI;
        
		protected decimal m_SubTotIVASTI;
        
		protected bool m_IsValidSubTotAdicSTI;
        
		protected decimal m_SubTotAdicSTI;
        
		protected bool m_IsValidSubTotExeSTI;
        
		protected decimal m_SubTotExeSTI;
        
		protected bool m_IsValidValSubtotSTI;
        
		protected decimal m_ValSubtotSTI;

		/// <summary>
		/// List of BigInteger values exposed through LineasDeta; in this class only Init assigns
		/// the field, so callers change its contents rather than the reference.
		/// </summary>
		protected XmlSimpleTypeCollection< BigInteger > m_LineasDeta;
        
		//---- Default Constructor ----      
		public SubTotInfoA()
		{
			// The default constructor fixes the element name as "SubTotInfo" before Init runs.
			_elementName = "SubTotInfo";
			Init();
		}

		//---- Alternative Constructor with element name argument ----      
		public SubTotInfoA(string elementName)
		{
			// Lets a caller give another element name; Clone uses this constructor so that a copy
			// keeps the source's _elementName.
			_elementName = elementName;
			Init();
		}

		//------ Overriden Methods ------      
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
            // Every optional value is reset to zero and its flag to false, so a new or
            // re-initialised object reports all optional amounts as absent.
            m_NroSTI = (BigInteger)0;
            m_GlosaSTI = "";
            m_OrdenSTI = (BigInteger)0;
            m_IsValidOrdenSTI = false;
            m_SubTotNetoSTI = 0M;
            m_IsValidSubTotNetoSTI = false;
            m_SubTotIVASTI = 0M;
            m_IsValidSubTotIVASTI = false;
            m_SubTotAdicSTI = 0M;
            m_IsValidSubTotAdicSTI = false;
            m_SubTotExeSTI = 0M;
            m_IsValidSubTotExeSTI = false;
            m_ValSubtotSTI = 0M;
            m_IsValidValSubtotSTI = false;

            // Builds a new, empty collection on every Init, so a cloned object never shares a list
            // with its source; the numeric arguments are restriction settings passed to the
            // library as given.
            m_LineasDeta = new XmlSimpleTypeCollection<BigInteger>("LineasDeta","http://www.sii.cl/SiiDte" , (Conversions.ConversionType)26, 0, 60, null, (WhitespaceUtils.WhitespaceRule)3, new PrimitiveRestrictions("","-1","-1","1","","","","-1" ));
		}

/// <summary>
/// 		Returns a deep copy of this object                
/// </summary>
/// <returns></returns>
		public override object Clone()
		{
			// Going through the constructor runs Init, which gives the copy its own empty
			// LineasDeta before any field is written.
			SubTotInfoA _newObj = new SubTotInfoA(_elementName);
			// Fields are written directly and not through the property setters, so no restriction
			// check runs and each flag is copied exactly as it stands.
			_newObj.m_NroSTI = m_NroSTI; 
			_newObj.m_GlosaSTI = m_GlosaSTI; 
			_newObj.m_OrdenSTI = m_OrdenSTI;
			_newObj.m_IsValidOrdenSTI = m_IsValidOrdenSTI;
			_newObj.m_SubTotNetoSTI = m_SubTotNetoSTI;
			_newObj.m_IsValidSubTotNetoSTI = m_IsValidSubTotNetoSTI;
			_newObj.m_SubTotIVASTI = m_SubTotIVASTI;
			_newObj.m_IsValidSubTotIVASTI = m_IsValidSubTotIVASTI;
			_newObj.m_SubTotAdicSTI = m_SubTotAdicSTI;
			_newObj.m_IsValidSubTotAdicSTI = m_IsValidSubTotAdicSTI;
			_newObj.m_SubTotExeSTI = m_SubTotExeSTI;
			_newObj.m_IsValidSubTotExeSTI = m_IsValidSubTotExeSTI;
			_newObj.m_ValSubtotSTI = m_ValSubtotSTI;
			_newObj.m_IsValidValSubtotSTI = m_IsValidValSubtotSTI;

            // Each element is added one by one to the copy's own collection; afterwards, adding to
            // or removing from either list leaves the other unchanged.
            foreach ( LiquidTechnologies.Runtime.Net20.BigInteger _a in m_LineasDeta )
			{
				_newObj.m_LineasDeta.Add(_a); 
			}
			// Returned as object, so callers cast it back to SubTotInfoA.
			return _newObj;
		}

		//---- Public Object Model ----      
		//---- Current Target Namespace ----               
		protected override string TargetNamespace
		{
			get
			{
				// Same namespace string as Namespace below; both overrides return the same
				// constant.
				return "http://www.sii.cl/SiiDte";
			}
		}

/// <summary>
/// 		Qualified Name: NroSTI                
/// </summary>
/// <remarks>
/// 		Required: The property NroSTI <para /> Schema data type: integer <para /> type range: <para></para><para> from 1  to 99 </para>      
/// </remarks>
		[ElementInfoSeqPrimMnd("NroSTI", "http://www.sii.cl/SiiDte", null, (Conversions.ConversionType)26, null, (WhitespaceUtils.WhitespaceRule)3, "", "-1", "-1", "1", "99", "", "", "-1")]
		public BigInteger NroSTI
		{
			get
			{
				return m_NroSTI;
			}
			set
			{
				// The check runs before the store, so if it throws, m_NroSTI keeps its previous
				// value.
				CheckElementRestriction(0,(BigInteger)value);
				m_NroSTI = (BigInteger)value;
			}
		}

/// <summary>
/// 		Qualified Name: GlosaSTI                
/// </summary>
/// <remarks>
/// 		Required: The property GlosaSTI <para /> SchemaData type: string <para /> String length range:   to: 40      
/// </remarks>
		[ElementInfoSeqPrimMnd("GlosaSTI", "http://www.sii.cl/SiiDte", null, (Conversions.ConversionType)23, null, (WhitespaceUtils.WhitespaceRule)1, "", "-1", "40", "", "", "", "", "-1")]
		public string GlosaSTI
		{
			get
			{
				return m_GlosaSTI;
			}
			set
			{
				// Preserve runs first, so the value that is checked and stored is the one Preserve
				// returns, not the raw argument.
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				CheckElementRestriction(1,value);
				m_GlosaSTI = value;
			}
		}

/// <summary>
/// 		Qualified Name: OrdenSTI                
/// </summary>
/// <remarks>
/// 		Optional: The property OrdenSTI <para /> Schema data type: integer <para /> type range: <para></para><para> from 1  to 99 </para>      
/// </remarks>
		[ElementInfoSeqPrimOpt("OrdenSTI", "http://www.sii.cl/SiiDte", "IsValidOrdenSTI", null, (Conversions.ConversionType)26, null, (WhitespaceUtils.WhitespaceRule)3, "", "-1", "-1", "1", "99", "", "", "-1")]
		public BigInteger OrdenSTI
		{
			get
			{
				// Reading an absent optional value throws LtInvalidStateException instead of
				// returning the 0 left by Init; callers test IsValidOrdenSTI first.
				if ( m_IsValidOrdenSTI == false )
				{
					throw new LtInvalidStateException("The Property OrdenSTI is not valid. Set OrdenSTIValid = true");
				}
				return m_OrdenSTI;
			}
			set
			{
				// Restriction indices run from 0 to 7 in the order the properties are declared;
				// OrdenSTI uses 2.
				CheckElementRestriction(2,(BigInteger)value);
				// Setting a value is what marks it present; for example, OrdenSTI = 5 leaves the
				// flag true and the getter returning 5.
				m_IsValidOrdenSTI = true;
				m_OrdenSTI = (BigInteger)value;
			}
		}


		public bool IsValidOrdenSTI
		{
			get
			{
				return m_IsValidOrdenSTI;
			}
			set
			{
				// Only a real change does anything: setting false while already false writes
				// nothing, and the stored value stays as it is.
				if ( value != m_IsValidOrdenSTI )
				{
					// Writes 0 straight to the field, so the index 2 check does not run and the
					// flag is untouched until the next line stores the requested
					// value.
					m_OrdenSTI = (BigInteger)0;
					// Example: after OrdenSTI = 5, setting this to false writes 0 and then drops
					// the flag, so the getter throws; setting it to true on a new object leaves
					// the value at 0 and marks it present.
					m_IsValidOrdenSTI = value;
				}
			}
		}

/// <summary>
/// 		Qualified Name: SubTotNetoSTI                
/// </summary>
/// <remarks>
/// 		Optional: The property SubTotNetoSTI <para /> Schema data type: decimal <para /> type range: <para></para><para> from 0.01  to 9999999999999999.99 </para>      
/// </remarks>
		[ElementInfoSeqPrimOpt("SubTotNetoSTI", "http://www.sii.cl/SiiDte", "IsValidSubTotNetoSTI", null, (Conversions.ConversionType)25, null, (WhitespaceUtils.WhitespaceRule)3, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public decimal SubTotNetoSTI
		{
			get
			{
				// The same present-or-throw rule as OrdenSTI, applied to a decimal amount.
				if ( m_IsValidSubTotNetoSTI == false )
				{
					throw new LtInvalidStateException("The Property SubTotNetoSTI is not valid. Set SubTotNetoSTIValid = true");
				}
				return m_SubTotNetoSTI;
			}
			set
			{
				// Index 3; as an example, SubTotNetoSTI = 1500.50M stores 1500.50 and marks the
				// amount present, but only if the check returns without throwing.
				CheckElementRestriction(3,(decimal)value);
				m_IsValidSubTotNetoSTI = true;
				m_SubTotNetoSTI = (decimal)value;
			}
		}


		public bool IsValidSubTotNetoSTI
		{
			get
			{
				return m_IsValidSubTotNetoSTI;
			}
			set
			{
				if ( value != m_IsValidSubTotNetoSTI )
				{
					// As with OrdenSTI, clearing the amount skips the SubTotNetoSTI setter, so
					// the index 3 check does not run when this flag changes.
					m_SubTotNetoSTI = 0M;
					m_IsValidSubTotNetoSTI = value;
				}
			}
		}

/// <summary>
/// 		Qualified Name: SubTotIVASTI                
/// </summary>
/// <remarks>
/// 		Optional: The property SubTotIVASTI <para /> Schema data type: decimal <para /> type range: <para></para><para> from 0.01  to 9999999999999999.99 </para>      
/// </remarks>
		[ElementInfoSeqPrimOpt("SubTotIVASTI", "http://www.sii.cl/SiiDte", "IsValidSubTotIVASTI", null, (Conversions.ConversionType)25, null, (WhitespaceUtils.WhitespaceRule)3, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public decimal SubTotIVASTI
		{
			get
			{
				if ( m_IsValidSubTotIVASTI == false )
				{
					throw new LtInvalidStateException("The Property SubTotIVASTI is not valid. Set SubTotIVASTIValid = true");
				}
				return m_SubTotIVASTI;
			}
			set
			{
				// Index 4; the check comes first, so a value it rejects leaves both the amount and
				// its flag unchanged.
				CheckElementRestriction(4,(decimal)value);
				m_IsValidSubTotIVASTI = true;
				m_SubTotIVASTI = (decimal)value;
			}
		}


		public bool IsValidSubTotIVASTI
		{
			get
			{
				return m_IsValidSubTotIVASTI;
			}
			set
			{
				if ( value != m_IsValidSubTotIVASTI )
				{
					// Writes 0M straight to the field, leaving the flag alone, and
					// then the next line stores the requested state.
					m_SubTotIVASTI = 0M;
					m_IsValidSubTotIVASTI = value;
				}
			}
		}

/// <summary>
/// 		Qualified Name: SubTotAdicSTI                
/// </summary>
/// <remarks>
/// 		Optional: The property SubTotAdicSTI <para /> Schema data type: decimal <para /> type range: <para></para><para> from 0.01  to 9999999999999999.99 </para>      
/// </remarks>
		[ElementInfoSeqPrimOpt("SubTotAdicSTI", "http://www.sii.cl/SiiDte", "IsValidSubTotAdicSTI", null, (Conversions.ConversionType)25, null, (WhitespaceUtils.WhitespaceRule)3, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public decimal SubTotAdicSTI
		{
			get
			{
				if ( m_IsValidSubTotAdicSTI == false )
				{
					throw new LtInvalidStateException("The Property SubTotAdicSTI is not valid. Set SubTotAdicSTIValid = true");
				}
				return m_SubTotAdicSTI;
			}
			set
			{
				// Index 5; same order as the other amounts: check, then the flag, then the field.
				CheckElementRestriction(5,(decimal)value);
				m_IsValidSubTotAdicSTI = true;
				m_SubTotAdicSTI = (decimal)value;
			}
		}


		public bool IsValidSubTotAdicSTI
		{
			get
			{
				return m_IsValidSubTotAdicSTI;
			}
			set
			{
				if ( value != m_IsValidSubTotAdicSTI )
				{
					m_SubTotAdicSTI = 0M;
					m_IsValidSubTotAdicSTI = value;
				}
			}
		}

/// <summary>
/// 		Qualified Name: SubTotExeSTI                
/// </summary>
/// <remarks>
/// 		Optional: The property SubTotExeSTI <para /> Schema data type: decimal <para /> type range: <para></para><para> from 0.01  to 9999999999999999.99 </para>      
/// </remarks>
		[ElementInfoSeqPrimOpt("SubTotExeSTI", "http://www.sii.cl/SiiDte", "IsValidSubTotExeSTI", null, (Conversions.ConversionType)25, null, (WhitespaceUtils.WhitespaceRule)3, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public decimal SubTotExeSTI
		{
			get
			{
				if ( m_IsValidSubTotExeSTI == false )
				{
					throw new LtInvalidStateException("The Property SubTotExeSTI is not valid. Set SubTotExeSTIValid = true");
				}
				return m_SubTotExeSTI;
			}
			set
			{
				// Index 6; setting this amount never touches the other amounts or their flags.
				CheckElementRestriction(6,(decimal)value);
				m_IsValidSubTotExeSTI = true;
				m_SubTotExeSTI = (decimal)value;
			}
		}


		public bool IsValidSubTotExeSTI
		{
			get
			{
				return m_IsValidSubTotExeSTI;
			}
			set
			{
				if ( value != m_IsValidSubTotExeSTI )
				{
					m_SubTotExeSTI = 0M;
					m_IsValidSubTotExeSTI = value;
				}
			}
		}

/// <summary>
/// 		Qualified Name: ValSubtotSTI                
/// </summary>
/// <remarks>
/// 		Optional: The property ValSubtotSTI <para /> Schema data type: decimal <para /> type range: <para></para><para> from 0.01  to 9999999999999999.99 </para>      
/// </remarks>
		[ElementInfoSeqPrimOpt("ValSubtotSTI", "http://www.sii.cl/SiiDte", "IsValidValSubtotSTI", null, (Conversions.ConversionType)25, null, (WhitespaceUtils.WhitespaceRule)3, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public decimal ValSubtotSTI
		{
			get
			{
				if ( m_IsValidValSubtotSTI == false )
				{
					throw new LtInvalidStateException("The Property ValSubtotSTI is not valid. Set ValSubtotSTIValid = true");
				}
				return m_ValSubtotSTI;
			}
			set
			{
				// Index 7, the last one; LineasDeta takes no index because it has no setter that
				// runs a check.
				CheckElementRestriction(7,(decimal)value);
				m_IsValidValSubtotSTI = true;
				m_ValSubtotSTI = (decimal)value;
			}
		}


		public bool IsValidValSubtotSTI
		{
			get
			{
				return m_IsValidValSubtotSTI;
			}
			set
			{
				if ( value != m_IsValidValSubtotSTI )
				{
					// Clearing follows the same path as the other flags: this skips the index 7
					// check, then sets the flag to the requested value.
					m_ValSubtotSTI = 0M;
					m_IsValidValSubtotSTI = value;
				}
			}
		}

		/// <summary>
		/// Read-only property; callers fill the list through the returned collection, and its
		/// contents survive Clone as a separate list.
		/// </summary>
		[ElementInfoSeqPrimCol("LineasDeta", "http://www.sii.cl/SiiDte")]
		public XmlSimpleTypeCollection<BigInteger> LineasDeta
		{
			get
			{
				return m_LineasDeta;
			}
		}
		
		public override string Namespace
		{
			get
			{
				// Same constant as TargetNamespace; both overrides must be changed together so the
				// element stays in one namespace.
				return "http://www.sii.cl/SiiDte";
			}
		}
      

		public override XmlObjectBase GetBase()
		{
			// The object is its own base, so the runtime works on this instance directly.
			return this;
		}

	}
  
	
	//============= XmlObject class for element SubTotInfo ==================      
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,
	               XmlObjectBase.XmlElementType.Element, "SubTotInfo",
	               "http://www.sii.cl/SiiDte",
	               true, false, 0, null, false)]
	public class SubTotInfoB : XmlCommonBase
	{
        
		/// <summary>
		/// SubTotInfoB repeats SubTotInfoA member for member; a change to one class's rules does
		/// not carry over to the other.
		/// </summary>
		protected BigInteger m_NroSTI;
        
		protected string m_GlosaSTI;
        
		protected bool m_IsValidOrdenSTI;
        
		protected BigInteger m_OrdenSTI;
        
		protected bool m_IsValidSubTotNetoSTI;
        
		protected decimal m_SubTotNetoSTI;
        
		protected bool m_IsValidSubTotIVASTI;
        
		protected decimal m_SubTotIVASTI;
        
		protected bool m_IsValidSubTotAdicSTI;
        
		protected decimal m_SubTotAdicSTI;
        
		protected bool m_IsValidSubTotExeSTI;
        
		protected decimal m_SubTotExeSTI;
        
		protected bool m_IsValidValSubtotSTI;
        
		protected decimal m_ValSubtotSTI;

		/// <summary>
		/// Like SubTotInfoA's list, this is created in Init and never reassigned in this class.
		/// </summary>
		protected XmlSimpleTypeCollection< BigInteger > m_LineasDeta;
        
		//---- Default Constructor ----      
		public SubTotInfoB()
		{
			// Same default element name as SubTotInfoA.
			_elementName = "SubTotInfo";
			Init();
		}

		//---- Alternative Constructor with element name argument ----      
		public SubTotInfoB(string elementName)
		{
			// Clone depends on this overload to carry the source's element name over to the copy.
			_elementName = elementName;
			Init();
		}

		//------ Overriden Methods ------      
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
            m_NroSTI = (BigInteger)0;
            m_GlosaSTI = "";
            m_OrdenSTI = (BigInteger)0;
            m_IsValidOrdenSTI = false;
            m_SubTotNetoSTI = 0M;
            m_IsValidSubTotNetoSTI = false;
            m_SubTotIVASTI = 0M;
            m_IsValidSubTotIVASTI = false;
            m_SubTotAdicSTI = 0M;
            m_IsValidSubTotAdicSTI = false;
            m_SubTotExeSTI = 0M;
            m_IsValidSubTotExeSTI = false;
            m_ValSubtotSTI = 0M;
            m_IsValidValSubtotSTI = false;

            // Init must run before any use: without it this field is null, and both LineasDeta and
            // the foreach loop in Clone would fail.
            m_LineasDeta = new XmlSimpleTypeCollection<BigInteger>("LineasDeta","http://www.sii.cl/SiiDte" , (Conversions.ConversionType)26, 0, 60, null, (WhitespaceUtils.WhitespaceRule)3, new PrimitiveRestrictions("","-1","-1","1","","","","-1" ));
		}

/// <summary>
/// 		Returns a deep copy of this object                
/// </summary>
/// <returns></returns>
		public override object Clone()
		{
			// The copy is a SubTotInfoB, so Clone never turns one class into the other.
			SubTotInfoB _newObj = new SubTotInfoB(_elementName);
			_newObj.m_NroSTI = m_NroSTI; 
			_newObj.m_GlosaSTI = m_GlosaSTI; 
			_newObj.m_OrdenSTI = m_OrdenSTI;
			_newObj.m_IsValidOrdenSTI = m_IsValidOrdenSTI;
			_newObj.m_SubTotNetoSTI = m_SubTotNetoSTI;
			_newObj.m_IsValidSubTotNetoSTI = m_IsValidSubTotNetoSTI;
			_newObj.m_SubTotIVASTI = m_SubTotIVASTI;
			_newObj.m_IsValidSubTotIVASTI = m_IsValidSubTotIVASTI;
			_newObj.m_SubTotAdicSTI = m_SubTotAdicSTI;
			_newObj.m_IsValidSubTotAdicSTI = m_IsValidSubTotAdicSTI;
			_newObj.m_SubTotExeSTI = m_SubTotExeSTI;
			_newObj.m_IsValidSubTotExeSTI = m_IsValidSubTotExeSTI;
			_newObj.m_ValSubtotSTI = m_ValSubtotSTI;
			_newObj.m_IsValidValSubtotSTI = m_IsValidValSubtotSTI;

            // The copy receives the same elements in the same order, but in its own collection.
            foreach ( LiquidTechnologies.Runtime.Net20.BigInteger _a in m_LineasDeta )
			{
				_newObj.m_LineasDeta.Add(_a); 
			}
			return _newObj;
		}

		//---- Public Object Model ----      
		//---- Current Target Namespace ----               
		protected override string TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}

/// <summary>
/// 		Qualified Name: NroSTI                
/// </summary>
/// <remarks>
/// 		Required: The property NroSTI <para /> Schema data type: integer <para /> type range: <para></para><para> from 1  to 99 </para>      
/// </remarks>
		[ElementInfoSeqPrimMnd("NroSTI", "http://www.sii.cl/SiiDte", null, (Conversions.ConversionType)26, null, (WhitespaceUtils.WhitespaceRule)3, "", "-1", "-1", "1", "99", "", "", "-1")]
		public BigInteger NroSTI
		{
			get
			{
				return m_NroSTI;
			}
			set
			{
				// The same restriction indices as SubTotInfoA, 0 for this property, and the same
				// check-then-store order.
				CheckElementRestriction(0,(BigInteger)value);
				m_NroSTI = (BigInteger)value;
			}
		}

/// <summary>
/// 		Qualified Name: GlosaSTI                
/// </summary>
/// <remarks>
/// 		Required: The property GlosaSTI <para /> SchemaData type: string <para /> String length range:   to: 40      
/// </remarks>
		[ElementInfoSeqPrimMnd("GlosaSTI", "http://www.sii.cl/SiiDte", null, (Conversions.ConversionType)23, null, (WhitespaceUtils.WhitespaceRule)1, "", "-1", "40", "", "", "", "", "-1")]
		public string GlosaSTI
		{
			get
			{
				return m_GlosaSTI;
			}
			set
			{
				// Preserve and then the index 1 check, as in SubTotInfoA; the stored text is the
				// returned value.
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				CheckElementRestriction(1,value);
				m_GlosaSTI = value;
			}
		}

/// <summary>
/// 		Qualified Name: OrdenSTI                
/// </summary>
/// <remarks>
/// 		Optional: The property OrdenSTI <para /> Schema data type: integer <para /> type range: <para></para><para> from 1  to 99 </para>      
/// </remarks>
		[ElementInfoSeqPrimOpt("OrdenSTI", "http://www.sii.cl/SiiDte", "IsValidOrdenSTI", null, (Conversions.ConversionType)26, null, (WhitespaceUtils.WhitespaceRule)3, "", "-1", "-1", "1", "99", "", "", "-1")]
		public BigInteger OrdenSTI
		{
			get
			{
				// The flag governs reads only: a value set while the flag was true stays in the
				// field after the flag is cleared, but it is 0 because clearing writes 0.
				if ( m_IsValidOrdenSTI == false )
				{
					throw new LtInvalidStateException("The Property OrdenSTI is not valid. Set OrdenSTIValid = true");
				}
				return m_OrdenSTI;
			}
			set
			{
				// A successful set is the only way, apart from the flag setter and Clone, that
				// m_IsValidOrdenSTI becomes true.
				CheckElementRestriction(2,(BigInteger)value);
				m_IsValidOrdenSTI = true;
				m_OrdenSTI = (BigInteger)value;
			}
		}


		public bool IsValidOrdenSTI
		{
			get
			{
				return m_IsValidOrdenSTI;
			}
			set
			{
				// Setting the flag to its current value is a no-op, so turning it on twice does
				// not reset an existing value.
				if ( value != m_IsValidOrdenSTI )
				{
					// This direct field write is why changing the flag does not run
					// CheckElementRestriction for index 2.
					m_OrdenSTI = (BigInteger)0;
					m_IsValidOrdenSTI = value;
				}
			}
		}

/// <summary>
/// 		Qualified Name: SubTotNetoSTI                
/// </summary>
/// <remarks>
/// 		Optional: The property SubTotNetoSTI <para /> Schema data type: decimal <para /> type range: <para></para><para> from 0.01  to 9999999999999999.99 </para>      
/// </remarks>
		[ElementInfoSeqPrimOpt("SubTotNetoSTI", "http://www.sii.cl/SiiDte", "IsValidSubTotNetoSTI", null, (Conversions.ConversionType)25, null, (WhitespaceUtils.WhitespaceRule)3, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public decimal SubTotNetoSTI
		{
			get
			{
				if ( m_IsValidSubTotNetoSTI == false )
				{
					throw new LtInvalidStateException("The Property SubTotNetoSTI is not valid. Set SubTotNetoSTIValid = true");
				}
				return m_SubTotNetoSTI;
			}
			set
			{
				CheckElementRestriction(3,(decimal)value);
				m_IsValidSubTotNetoSTI = true;
				m_SubTotNetoSTI = (decimal)value;
			}
		}


		public bool IsValidSubTotNetoSTI
		{
			get
			{
				return m_IsValidSubTotNetoSTI;
			}
			set
			{
				if ( value != m_IsValidSubTotNetoSTI )
				{
					// Clearing or raising this flag always leaves SubTotNetoSTI at 0M; a real
					// amount must be set through SubTotNetoSTI.
					m_SubTotNetoSTI = 0M;
					m_IsValidSubTotNetoSTI = value;
				}
			}
		}

/// <summary>
/// 		Qualified Name: SubTotIVASTI                
/// </summary>
/// <remarks>
/// 		Optional: The property SubTotIVASTI <para /> Schema data type: decimal <para /> type range: <para></para><para> from 0.01  to 9999999999999999.99 </para>      
/// </remarks>
		[ElementInfoSeqPrimOpt("SubTotIVASTI", "http://www.sii.cl/SiiDte", "IsValidSubTotIVASTI", null, (Conversions.ConversionType)25, null, (WhitespaceUtils.WhitespaceRule)3, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public decimal SubTotIVASTI
		{
			get
			{
				if ( m_IsValidSubTotIVASTI == false )
				{
					throw new LtInvalidStateException("The Property SubTotIVASTI is not valid. Set SubTotIVASTIValid = true");
				}
				return m_SubTotIVASTI;
			}
			set
			{
				// Index 4, the same order as in SubTotInfoA: the check happens before any state
				// changes.
				CheckElementRestriction(4,(decimal)value);
				m_IsValidSubTotIVASTI = true;
				m_SubTotIVASTI = (decimal)value;
			}
		}


		public bool IsValidSubTotIVASTI
		{
			get
			{
				return m_IsValidSubTotIVASTI;
			}
			set
			{
				if ( value != m_IsValidSubTotIVASTI )
				{
					m_SubTotIVASTI = 0M;
					m_IsValidSubTotIVASTI = value;
				}
			}
		}

/// <summary>
/// 		Qualified Name: SubTotAdicSTI                
/// </summary>
/// <remarks>
/// 		Optional: The property SubTotAdicSTI <para /> Schema data type: decimal <para /> type range: <para></para><para> from 0.01  to 9999999999999999.99 </para>      
/// </remarks>
		[ElementInfoSeqPrimOpt("SubTotAdicSTI", "http://www.sii.cl/SiiDte", "IsValidSubTotAdicSTI", null, (Conversions.ConversionType)25, null, (WhitespaceUtils.WhitespaceRule)3, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public decimal SubTotAdicSTI
		{
			get
			{
				if ( m_IsValidSubTotAdicSTI == false )
				{
					throw new LtInvalidStateException("The Property SubTotAdicSTI is not valid. Set SubTotAdicSTIValid = true");
				}
				return m_SubTotAdicSTI;
			}
			set
			{
				CheckElementRestriction(5,(decimal)value);
				m_IsValidSubTotAdicSTI = true;
				m_SubTotAdicSTI = (decimal)value;
			}
		}


		public bool IsValidSubTotAdicSTI
		{
			get
			{
				return m_IsValidSubTotAdicSTI;
			}
			set
			{
				if ( value != m_IsValidSubTotAdicSTI )
				{
					// Writes 0M to the field, not through the setter, and then stores the
					// requested flag, as for the other amounts.
					m_SubTotAdicSTI = 0M;
					m_IsValidSubTotAdicSTI = value;
				}
			}
		}

/// <summary>
/// 		Qualified Name: SubTotExeSTI                
/// </summary>
/// <remarks>
/// 		Optional: The property SubTotExeSTI <para /> Schema data type: decimal <para /> type range: <para></para><para> from 0.01  to 9999999999999999.99 </para>      
/// </remarks>
		[ElementInfoSeqPrimOpt("SubTotExeSTI", "http://www.sii.cl/SiiDte", "IsValidSubTotExeSTI", null, (Conversions.ConversionType)25, null, (WhitespaceUtils.WhitespaceRule)3, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public decimal SubTotExeSTI
		{
			get
			{
				if ( m_IsValidSubTotExeSTI == false )
				{
					throw new LtInvalidStateException("The Property SubTotExeSTI is not valid. Set SubTotExeSTIValid = true");
				}
				return m_SubTotExeSTI;
			}
			set
			{
				CheckElementRestriction(6,(decimal)value);
				m_IsValidSubTotExeSTI = true;
				m_SubTotExeSTI = (decimal)value;
			}
		}


		public bool IsValidSubTotExeSTI
		{
			get
			{
				return m_IsValidSubTotExeSTI;
			}
			set
			{
				if ( value != m_IsValidSubTotExeSTI )
				{
					// The same clearing path as above, bypassing the SubTotExeSTI setter and its
					// index 6 check.
					m_SubTotExeSTI = 0M;
					m_IsValidSubTotExeSTI = value;
				}
			}
		}

/// <summary>
/// 		Qualified Name: ValSubtotSTI                
/// </summary>
/// <remarks>
/// 		Optional: The property ValSubtotSTI <para /> Schema data type: decimal <para /> type range: <para></para><para> from 0.01  to 9999999999999999.99 </para>      
/// </remarks>
		[ElementInfoSeqPrimOpt("ValSubtotSTI", "http://www.sii.cl/SiiDte", "IsValidValSubtotSTI", null, (Conversions.ConversionType)25, null, (WhitespaceUtils.WhitespaceRule)3, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public decimal ValSubtotSTI
		{
			get
			{
				if ( m_IsValidValSubtotSTI == false )
				{
					throw new LtInvalidStateException("The Property ValSubtotSTI is not valid. Set ValSubtotSTIValid = true");
				}
				return m_ValSubtotSTI;
			}
			set
			{
				CheckElementRestriction(7,(decimal)value);
				m_IsValidValSubtotSTI = true;
				m_ValSubtotSTI = (decimal)value;
			}
		}


		public bool IsValidValSubtotSTI
		{
			get
			{
				return m_IsValidValSubtotSTI;
			}
			set
			{
				if ( value != m_IsValidValSubtotSTI )
				{
					// After this write, reading ValSubtotSTI with the flag false throws, and with
					// the flag true it returns 0M.
					m_ValSubtotSTI = 0M;
					m_IsValidValSubtotSTI = value;
				}
			}
		}

		/// <summary>
		/// No setter, so the list reference stays the one Init created.
		/// </summary>
		[ElementInfoSeqPrimCol("LineasDeta", "http://www.sii.cl/SiiDte")]
		public XmlSimpleTypeCollection<BigInteger> LineasDeta
		{
			get
			{
				return m_LineasDeta;
			}
		}
		
		public override string Namespace
		{
			get
			{
				// Must match TargetNamespace in this class and the namespace passed to the
				// collection in Init.
				return "http://www.sii.cl/SiiDte";
			}
		}
      

		public override XmlObjectBase GetBase()
		{
			// As in SubTotInfoA, this instance serves as its own base object.
			return this;
		}

	}
  
}
