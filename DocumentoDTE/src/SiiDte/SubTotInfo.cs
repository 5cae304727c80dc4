/*
 * Holds the values of one subtotal element of a tax document and keeps them within the limits
 * declared in each property's attribute. Every setter runs CheckElementRestriction with the
 * property's index before storing anything. The six single values after GlosaSTI are optional.
 * Each has an m_IsValid flag: assigning a value sets the flag, reading while it is false throws,
 * and toggling the IsValid property resets the value. LineasDeta is a collection that callers fill
 * in place, and Clone copies every field and item into a fresh instance.
 */
#pragma warning disable 1591

namespace DocumentoDTE.SiiDte
{
	using DocumentoDTE.EnvioDTE_v10Lib;
	using LiquidTechnologies.Runtime.Net20;
	using static LiquidTechnologies.Runtime.Net20.Conversions;
	
	
	/// <summary>
	/// There are no comments for SubTotInfo in the schema.
	/// </summary>
	[XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "SubTotInfo", "http://www.sii.cl/SiiDte", true, false, ConversionType.None, null, false)]
	public class SubTotInfo : XmlCommonBase
	{
		
		/// <summary>
		/// There are no comments for NroSTI in the schema.
		/// </summary>
		protected BigInteger m_NroSTI;
		
		/// <summary>
		/// There are no comments for GlosaSTI in the schema.
		/// </summary>
		protected string m_GlosaSTI;
		
		/// <summary>
		/// There are no comments for OrdenSTI in the schema.
		/// </summary>
		protected bool m_IsValidOrdenSTI;
		/// <summary>
		/// Only meaningful while m_IsValidOrdenSTI is true. Clone copies value and flag together so
		/// the pair stays consistent.
		/// </summary>
		protected BigInteger m_OrdenSTI;
		
		/// <summary>
		/// There are no comments for SubTotNetoSTI in the schema.
		/// </summary>
		protected bool m_IsValidSubTotNetoSTI;
		protected decimal m_SubTotNetoSTI;
		
		/// <summary>
		/// There are no comments for SubTotIVASTI in the schema.
		/// </summary>
		protected bool m_IsValidSubTotIVASTI;
		protected decimal m_SubTotIVASTI;
		
		/// <summary>
		/// There are no comments for SubTotAdicSTI in the schema.
		/// </summary>
		protected bool m_IsValidSubTotAdicSTI;
		protected decimal m_SubTotAdicSTI;
		
		/// <summary>
		/// There are no comments for SubTotExeSTI in the schema.
		/// </summary>
		protected bool m_IsValidSubTotExeSTI;
		protected decimal m_SubTotExeSTI;
		
		/// <summary>
		/// There are no comments for ValSubtotSTI in the schema.
		/// </summary>
		protected bool m_IsValidValSubtotSTI;
		protected decimal m_ValSubtotSTI;
		
		/// <summary>
		/// There are no comments for LineasDeta in the schema.
		/// </summary>
		protected XmlSimpleTypeCollection<BigInteger> m_LineasDeta;
		
		/// <summary>
		/// Default constructor used when the element is named SubTotInfo. Init must run here
		/// because the fields and the collection are only created there.
		/// </summary>
		public SubTotInfo()
		{
			_elementName = "SubTotInfo";
			Init();
		}
		
		/// <summary>
		/// Lets the same structure be written under another element name. Clone uses this
		/// constructor so a copy keeps the name of its source.
		/// </summary>
		public SubTotInfo(string elementName)
		{
			_elementName = elementName;
			Init();
		}
		
		/// <summary>
		/// Resets every field to its empty state. Optional values go back to zero with their flags
		/// cleared, so a fresh object reads as having none of them.
		/// </summary>
		protected override void Init()
		{
			// Resets the Registration indicator on every Init, before any field is touched.
			Registration.iRegistrationIndicator = 0;
			m_NroSTI = 0;
			// GlosaSTI starts as an empty string rather than null, so the getter never returns
			// null on a new object.
			m_GlosaSTI = "";
			m_OrdenSTI = 0; m_IsValidOrdenSTI = false;
			m_SubTotNetoSTI = 0; m_IsValidSubTotNetoSTI = false;
			m_SubTotIVASTI = 0; m_IsValidSubTotIVASTI = false;
			m_SubTotAdicSTI = 0; m_IsValidSubTotAdicSTI = false;
			m_SubTotExeSTI = 0; m_IsValidSubTotExeSTI = false;
			m_ValSubtotSTI = 0; m_IsValidValSubtotSTI = false;
			// A new collection is built on each Init, so earlier line numbers are discarded. It is
			// constructed with the bounds 0 and 60 and collapses whitespace when values are read
			// as text.
			m_LineasDeta = new XmlSimpleTypeCollection<BigInteger>("LineasDeta", "http://www.sii.cl/SiiDte", ConversionType.type_integer, 0, 60, null, WhitespaceUtils.WhitespaceRule.Collapse, new PrimitiveRestrictions("", "-1", "-1", "1", "", "", "", "-1"));
		}
		
		/// <summary>
		/// Support for the ICloneable interface.
		/// </summary>
		public override object Clone()
		{
			// The constructor has already run Init, so the clone owns a separate, empty LineasDeta
			// before the items are added.
			SubTotInfo ret = new SubTotInfo(_elementName);
			ret.m_NroSTI = this.m_NroSTI;
			ret.m_GlosaSTI = this.m_GlosaSTI;
			ret.m_OrdenSTI = this.m_OrdenSTI; ret.m_IsValidOrdenSTI = this.m_IsValidOrdenSTI;
			ret.m_SubTotNetoSTI = this.m_SubTotNetoSTI; ret.m_IsValidSubTotNetoSTI = this.m_IsValidSubTotNetoSTI;
			ret.m_SubTotIVASTI = this.m_SubTotIVASTI; ret.m_IsValidSubTotIVASTI = this.m_IsValidSubTotIVASTI;
			ret.m_SubTotAdicSTI = this.m_SubTotAdicSTI; ret.m_IsValidSubTotAdicSTI = this.m_IsValidSubTotAdicSTI;
			ret.m_SubTotExeSTI = this.m_SubTotExeSTI; ret.m_IsValidSubTotExeSTI = this.m_IsValidSubTotExeSTI;
			ret.m_ValSubtotSTI = this.m_ValSubtotSTI; ret.m_IsValidValSubtotSTI = this.m_IsValidValSubtotSTI;
			// Items are added one by one into the clone's own collection. Adding or removing lines
			// on either object afterwards does not affect the other's list.
			foreach(BigInteger item in m_LineasDeta) {ret.m_LineasDeta.Add(item);}
			return ret;
		}

		/// <summary>
		/// Support for accessing the current version of the properties and methods generated from the schema.
		/// </summary>
		protected override string TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}

		/// <summary>
		/// There are no comments for property NroSTI in the schema.
		/// </summary>
		[ElementInfoSeqPrimMnd("NroSTI", "http://www.sii.cl/SiiDte", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "99", "", "", "-1")]
		public BigInteger NroSTI
		{
			get
			{
				return this.m_NroSTI;
			}
			set
			{
				// Index 0 matches NroSTI's position in the sequence. The field is assigned only
				// after the check returns, so a rejected value leaves the old one in place. NroSTI
				// is mandatory and has no validity flag.
				CheckElementRestriction(0, value);
				m_NroSTI = value;
			}
		}

		/// <summary>
		/// There are no comments for property GlosaSTI in the schema.
		/// </summary>
		[ElementInfoSeqPrimMnd("GlosaSTI", "http://www.sii.cl/SiiDte", null, ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "40", "", "", "", "", "-1")]
		public string GlosaSTI
		{
			get
			{
				return this.m_GlosaSTI;
			}
			set
			{
				// Whitespace handling runs before the check, so the restriction sees exactly the
				// string that will be stored, up to the 40-character limit in the attribute.
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(1, value);
				m_GlosaSTI = value;
			}
		}

		/// <summary>
		/// There are no comments for property OrdenSTI in the schema.
		/// </summary>
		[ElementInfoSeqPrimOpt("OrdenSTI", "http://www.sii.cl/SiiDte", "IsValidOrdenSTI", null, ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "99", "", "", "-1")]
		public BigInteger OrdenSTI
		{
			get
			{
				// Reading an unset optional value throws instead of returning the zero left by
				// Init. For example, on a new object, reading OrdenSTI throws until it is assigned
				// or IsValidOrdenSTI is set.
				if (!this.m_IsValidOrdenSTI) throw new LtInvalidStateException("The Property OrdenSTI is not valid. Set OrdenSTIValid = true");
				return this.m_OrdenSTI;
			}
			set
			{
				CheckElementRestriction(2, value);
				// The flag is raised only after the check succeeds, so a failed assignment leaves
				// the element absent if it was absent before.
				m_IsValidOrdenSTI = true;
				m_OrdenSTI = value;
			}
		}
		
		/// <summary>
		/// Set this property to true to indicate the OrdenSTI property is valid.
		/// </summary>
		public bool IsValidOrdenSTI
		{
			get
			{
				return this.m_IsValidOrdenSTI;
			}
			set
			{
				if (value != m_IsValidOrdenSTI)
				{
					m_OrdenSTI = 0;
					m_IsValidOrdenSTI = value;
				}
			}
		}

		/// <summary>
		/// There are no comments for property SubTotNetoSTI in the schema.
		/// </summary>
		[ElementInfoSeqPrimOpt("SubTotNetoSTI", "http://www.sii.cl/SiiDte", "IsValidSubTotNetoSTI", null, ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public decimal SubTotNetoSTI
		{
			get
			{
				// Same guard as OrdenSTI. The decimal limits in the attribute run from 0.01 up to
				// 9999999999999999.99.
				if (!this.m_IsValidSubTotNetoSTI) throw new LtInvalidStateException("The Property SubTotNetoSTI is not valid. Set SubTotNetoSTIValid = true");
				return this.m_SubTotNetoSTI;
			}
			set
			{
				CheckElementRestriction(3, value);
				m_IsValidSubTotNetoSTI = true;
				m_SubTotNetoSTI = value;
			}
		}
		
		/// <summary>
		/// Set this property to true to indicate the SubTotNetoSTI property is valid.
		/// </summary>
		public bool IsValidSubTotNetoSTI
		{
			get
			{
				return this.m_IsValidSubTotNetoSTI;
			}
			set
			{
				if (value != m_IsValidSubTotNetoSTI)
				{
					// Writing the field directly zeroes the amount. The next line sets the
					// flag, so turning the flag on yields 0 and turning it off hides the
					// value again.
					m_SubTotNetoSTI = 0m;
					m_IsValidSubTotNetoSTI = value;
				}
			}
		}

		/// <summary>
		/// There are no comments for property SubTotIVASTI in the schema.
		/// </summary>
		[ElementInfoSeqPrimOpt("SubTotIVASTI", "http://www.sii.cl/SiiDte", "IsValidSubTotIVASTI", null, ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public decimal SubTotIVASTI
		{
			get
			{
				// An absent IVA subtotal throws on read. Callers should test IsValidSubTotIVASTI
				// first.
				if (!this.m_IsValidSubTotIVASTI) throw new LtInvalidStateException("The Property SubTotIVASTI is not valid. Set SubTotIVASTIValid = true");
				return this.m_SubTotIVASTI;
			}
			set
			{
				CheckElementRestriction(4, value);
				m_IsValidSubTotIVASTI = true;
				m_SubTotIVASTI = value;
			}
		}
		
		/// <summary>
		/// Set this property to true to indicate the SubTotIVASTI property is valid.
		/// </summary>
		public bool IsValidSubTotIVASTI
		{
			get
			{
				return this.m_IsValidSubTotIVASTI;
			}
			set
			{
				if (value != m_IsValidSubTotIVASTI)
				{
					// Only a change of state resets the value, so setting the flag to its current
					// value keeps the stored amount.
					m_SubTotIVASTI = 0m;
					m_IsValidSubTotIVASTI = value;
				}
			}
		}

		/// <summary>
		/// There are no comments for property SubTotAdicSTI in the schema.
		/// </summary>
		[ElementInfoSeqPrimOpt("SubTotAdicSTI", "http://www.sii.cl/SiiDte", "IsValidSubTotAdicSTI", null, ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public decimal SubTotAdicSTI
		{
			get
			{
				if (!this.m_IsValidSubTotAdicSTI) throw new LtInvalidStateException("The Property SubTotAdicSTI is not valid. Set SubTotAdicSTIValid = true");
				return this.m_SubTotAdicSTI;
			}
			set
			{
				CheckElementRestriction(5, value);
				// Index 5 corresponds to SubTotAdicSTI, the sixth element property in this class.
				m_IsValidSubTotAdicSTI = true;
				m_SubTotAdicSTI = value;
			}
		}
		
		/// <summary>
		/// Set this property to true to indicate the SubTotAdicSTI property is valid.
		/// </summary>
		public bool IsValidSubTotAdicSTI
		{
			get
			{
				return this.m_IsValidSubTotAdicSTI;
			}
			set
			{
				if (value != m_IsValidSubTotAdicSTI)
				{
					// As with the other flags, the value is cleared in the field directly, then
					// the flag is written.
					m_SubTotAdicSTI = 0m;
					m_IsValidSubTotAdicSTI = value;
				}
			}
		}

		/// <summary>
		/// There are no comments for property SubTotExeSTI in the schema.
		/// </summary>
		[ElementInfoSeqPrimOpt("SubTotExeSTI", "http://www.sii.cl/SiiDte", "IsValidSubTotExeSTI", null, ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public decimal SubTotExeSTI
		{
			get
			{
				if (!this.m_IsValidSubTotExeSTI) throw new LtInvalidStateException("The Property SubTotExeSTI is not valid. Set SubTotExeSTIValid = true");
				return this.m_SubTotExeSTI;
			}
			set
			{
				// Index 6 is passed for SubTotExeSTI. The indexes 0 to 7 follow the order in which
				// the element properties are declared here.
				CheckElementRestriction(6, value);
				m_IsValidSubTotExeSTI = true;
				m_SubTotExeSTI = value;
			}
		}
		
		/// <summary>
		/// Set this property to true to indicate the SubTotExeSTI property is valid.
		/// </summary>
		public bool IsValidSubTotExeSTI
		{
			get
			{
				return this.m_IsValidSubTotExeSTI;
			}
			set
			{
				if (value != m_IsValidSubTotExeSTI)
				{
					// The reset writes only the field and leaves the flag alone; the next line sets
					// the flag.
					m_SubTotExeSTI = 0m;
					m_IsValidSubTotExeSTI = value;
				}
			}
		}

		/// <summary>
		/// There are no comments for property ValSubtotSTI in the schema.
		/// </summary>
		[ElementInfoSeqPrimOpt("ValSubtotSTI", "http://www.sii.cl/SiiDte", "IsValidValSubtotSTI", null, ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public decimal ValSubtotSTI
		{
			get
			{
				if (!this.m_IsValidValSubtotSTI) throw new LtInvalidStateException("The Property ValSubtotSTI is not valid. Set ValSubtotSTIValid = true");
				return this.m_ValSubtotSTI;
			}
			set
			{
				// Index 7 is passed for ValSubtotSTI, the last single-value element before
				// LineasDeta.
				CheckElementRestriction(7, value);
				m_IsValidValSubtotSTI = true;
				m_ValSubtotSTI = value;
			}
		}
		
		/// <summary>
		/// Set this property to true to indicate the ValSubtotSTI property is valid.
		/// </summary>
		public bool IsValidValSubtotSTI
		{
			get
			{
				return this.m_IsValidValSubtotSTI;
			}
			set
			{
				if (value != m_IsValidValSubtotSTI)
				{
					// Same reset-then-flag order as the other optional amounts.
					m_ValSubtotSTI = 0m;
					m_IsValidValSubtotSTI = value;
				}
			}
		}

		/// <summary>
		/// There are no comments for property LineasDeta in the schema.
		/// </summary>
		[ElementInfoSeqPrimCol("LineasDeta", "http://www.sii.cl/SiiDte")]
		public XmlSimpleTypeCollection<BigInteger> LineasDeta
		{
			// There is no setter, so the collection instance created in Init is the only one.
			// Callers add or remove line numbers on the returned object.
			get
			{
				return this.m_LineasDeta;
			}
		}
		
		/// <summary>
		/// Support for the IXmlBase interface.
		/// </summary>
		public override string Namespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		/// <summary>
		/// Support for the IXmlBase interface.
		/// </summary>
		public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
		{
			// Returns the object itself, since it is already the XmlObjectBase the runtime works
			// with.
			return this;
		}
	}
}

#pragma warning restore 1591
