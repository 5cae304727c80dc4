/*
 * Holds one subtotal block of an SII electronic tax document as an object the Liquid XML runtime
 * maps to the "SubTotInfo" element, using the attributes on the class and its properties. Both
 * constructors set the element name and then call Init to reset every field. Each setter checks
 * its value with CheckElementRestriction before storing it; the index passed is the element's
 * position in sequence order. Each optional amount is paired with an IsValid flag: setting the
 * value raises the flag, and reading the value while the flag is down throws. Clone builds a fresh
 * instance and copies fields and line numbers across.
 */
using System;
using LiquidTechnologies.Runtime.Net20;
using LiquidTechnologies.Runtime.Net20.Conversions;
using DocumentoDTE.EnvioDTE_v10Lib;
namespace DocumentoDTE.SiiDte
{
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.None, "SubTotInfo", "http://www.sii.cl/SiiDte", true, false, ConversionType.Ltrst, null, false)]
	public class SubTotInfoB : XmlCommonBase
	{
		/// <summary>
		/// Mandatory fields such as this one and m_GlosaSTI have no IsValid flag, so they always
		/// hold a value, starting at 0 or an empty string from Init.
		/// </summary>
		protected BigInteger m_NroSTI;
		protected String m_GlosaSTI;
		/// <summary>
		/// Each m_IsValid flag records whether the optional value after it is present, and the
		/// getter refuses to read the value while the flag is false.
		/// </summary>
		protected Boolean m_IsValidOrdenSTI;
		protected BigInteger m_OrdenSTI;
		protected Boolean m_IsValidSubTotNetoSTI;
		protected Decimal m_SubTotNetoSTI;
		protected Boolean m_IsValidSubTotIVASTI;
		protected Decimal m_SubTotIVASTI;
		protected Boolean m_IsValidSubTotAdicSTI;
		protected Decimal m_SubTotAdicSTI;
		protected Boolean m_IsValidSubTotExeSTI;
		protected Decimal m_SubTotExeSTI;
		protected Boolean m_IsValidValSubtotSTI;
		protected Decimal m_ValSubtotSTI;
		/// <summary>
		/// Detail line numbers covered by this subtotal; the collection is created only in Init and
		/// is exposed without a setter.
		/// </summary>
		protected XmlSimpleTypeCollection<BigInteger> m_LineasDeta;
		public SubTotInfoB () : base()
		{
			_elementName = "SubTotInfo";
			Init();
		}
		/// <summary>
		/// Lets the same type be written under another element name, which is stored before Init
		/// runs.
		/// </summary>
		public SubTotInfoB (string elementName) : base()
		{
			_elementName = elementName;
			Init();
		}
		/// <summary>
		/// Puts every optional field back to absent and zero, and gives LineasDeta a new empty
		/// collection, so nothing from before survives a call.
		/// </summary>
		protected override void Init ()
		{
			Registration.iRegistrationIndicator = 0;
			m_NroSTI = 0;
			m_GlosaSTI = "";
			m_OrdenSTI = 0;
			m_IsValidOrdenSTI = false;
			m_SubTotNetoSTI = new Decimal();
			m_IsValidSubTotNetoSTI = false;
			m_SubTotIVASTI = new Decimal();
			m_IsValidSubTotIVASTI = false;
			m_SubTotAdicSTI = new Decimal();
			m_IsValidSubTotAdicSTI = false;
			m_SubTotExeSTI = new Decimal();
			m_IsValidSubTotExeSTI = false;
			m_ValSubtotSTI = new Decimal();
			m_IsValidValSubtotSTI = false;
			// The collection carries its own element name, namespace and integer conversion, so
			// its items are checked and written apart from this object's scalar fields.
			m_LineasDeta = new XmlSimpleTypeCollection<BigInteger>("LineasDeta", "http://www.sii.cl/SiiDte", ConversionType.Integer, 0, 60, null, WhitespaceUtils.WhitespaceRule.PreserveCollapse, new PrimitiveRestrictions("", "-1", "-1", "1", "", "", "", "-1"));
		}
		/// <summary>
		/// The constructor calls Init, which gives the target its own empty LineasDeta, and the
		/// loop then fills it value by value, so changes to one object's list do not reach the
		/// other's.
		/// </summary>
		public override Object Clone()
		{
			// The element name is passed on so a copy of a renamed element keeps that name.
			SubTotInfoB target = new SubTotInfoB(this._elementName);
			target.m_NroSTI = this.m_NroSTI;
			target.m_GlosaSTI = this.m_GlosaSTI;
			target.m_OrdenSTI = this.m_OrdenSTI;
			target.m_IsValidOrdenSTI = this.m_IsValidOrdenSTI;
			target.m_SubTotNetoSTI = this.m_SubTotNetoSTI;
			target.m_IsValidSubTotNetoSTI = this.m_IsValidSubTotNetoSTI;
			target.m_SubTotIVASTI = this.m_SubTotIVASTI;
			target.m_IsValidSubTotIVASTI = this.m_IsValidSubTotIVASTI;
			target.m_SubTotAdicSTI = this.m_SubTotAdicSTI;
			target.m_IsValidSubTotAdicSTI = this.m_IsValidSubTotAdicSTI;
			target.m_SubTotExeSTI = this.m_SubTotExeSTI;
			target.m_IsValidSubTotExeSTI = this.m_IsValidSubTotExeSTI;
			target.m_ValSubtotSTI = this.m_ValSubtotSTI;
			target.m_IsValidValSubtotSTI = this.m_IsValidValSubtotSTI;
			foreach (BigInteger tempm_LineasDeta in this.m_LineasDeta)
			{
				target.m_LineasDeta.Add(tempm_LineasDeta);
			}
			return target;
		}
		protected override string TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
		/// <summary>
		/// Index 0 for CheckElementRestriction corresponds to this first element; the indexes run 0
		/// to 7 in the order the properties are declared.
		/// </summary>
		[ElementInfoSeqPrimMnd("NroSTI", "http://www.sii.cl/SiiDte", null, ConversionType.Integer, null, WhitespaceUtils.WhitespaceRule.PreserveCollapse, "", "-1", "-1", "1", "99", "", "", "-1")]
		public BigInteger NroSTI
		{
			get
			{
				return m_NroSTI;
			}
			set
			{
				CheckElementRestriction(0, value);
				m_NroSTI = value;
			}
		}
		[ElementInfoSeqPrimMnd("GlosaSTI", "http://www.sii.cl/SiiDte", null, ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "40", "", "", "", "", "-1")]
		public String GlosaSTI
		{
			get
			{
				return m_GlosaSTI;
			}
			set
			{
				// The whitespace rule is applied first, so the restriction check sees the exact
				// string that gets stored.
				value = WhitespaceUtils.Preserve(value);
				CheckElementRestriction(1, value);
				m_GlosaSTI = value;
			}
		}
		[ElementInfoSeqPrimOpt("OrdenSTI", "http://www.sii.cl/SiiDte", "IsValidOrdenSTI", null, ConversionType.Integer, null, WhitespaceUtils.WhitespaceRule.PreserveCollapse, "", "-1", "-1", "1", "99", "", "", "-1")]
		public BigInteger OrdenSTI
		{
			// Callers must check IsValidOrdenSTI before reading, or else set a value first; a
			// freshly built object throws here.
			get
			{
				if (!m_IsValidOrdenSTI)
					throw new LtInvalidStateException("The Property OrdenSTI is not valid. Set OrdenSTIValid = true");
				return m_OrdenSTI;
			}
			set
			{
				// The check runs before the flag is raised, so a rejected value leaves both the
				// flag and the old value as they were.
				CheckElementRestriction(2, value);
				m_IsValidOrdenSTI = true;
				m_OrdenSTI = value;
			}
		}
		public Boolean IsValidOrdenSTI
		{
			get
			{
				return m_IsValidOrdenSTI;
			}
			// Setting the flag to its current value does nothing and keeps the stored number.
			// Otherwise the stored value is reset to 0 directly in the field, without the setter's
			// check, and the flag is then set to the requested state.
			set
			{
				if (value != m_IsValidOrdenSTI)
				{
					m_OrdenSTI = 0;
					m_IsValidOrdenSTI = value;
				}
			}
		}
		[ElementInfoSeqPrimOpt("SubTotNetoSTI", "http://www.sii.cl/SiiDte", "IsValidSubTotNetoSTI", null, ConversionType.Currency, null, WhitespaceUtils.WhitespaceRule.PreserveCollapse, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public Decimal SubTotNetoSTI
		{
			get
			{
				if (!m_IsValidSubTotNetoSTI)
					throw new LtInvalidStateException("The Property SubTotNetoSTI is not valid. Set SubTotNetoSTIValid = true");
				return m_SubTotNetoSTI;
			}
			set
			{
				CheckElementRestriction(3, value);
				m_IsValidSubTotNetoSTI = true;
				m_SubTotNetoSTI = value;
			}
		}
		public Boolean IsValidSubTotNetoSTI
		{
			get
			{
				return m_IsValidSubTotNetoSTI;
			}
			// Same pattern as IsValidOrdenSTI: a real change writes 0.0M straight to the field, and
			// then the flag is set to the requested value.
			set
			{
				if (value != m_IsValidSubTotNetoSTI)
				{
					m_SubTotNetoSTI = 0.0M;
					m_IsValidSubTotNetoSTI = value;
				}
			}
		}
		[ElementInfoSeqPrimOpt("SubTotIVASTI", "http://www.sii.cl/SiiDte", "IsValidSubTotIVASTI", null, ConversionType.Currency, null, WhitespaceUtils.WhitespaceRule.PreserveCollapse, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public Decimal SubTotIVASTI
		{
			get
			{
				if (!m_IsValidSubTotIVASTI)
					throw new LtInvalidStateException("The Property SubTotIVASTI is not valid. Set SubTotIVASTIValid = true");
				return m_SubTotIVASTI;
			}
			set
			{
				CheckElementRestriction(4, value);
				m_IsValidSubTotIVASTI = true;
				m_SubTotIVASTI = value;
			}
		}
		public Boolean IsValidSubTotIVASTI
		{
			get
			{
				return m_IsValidSubTotIVASTI;
			}
			// A change of state resets the amount to 0.0M in the field, and only then is the
			// flag assigned, so the final flag is always the requested one.
			set
			{
				if (value != m_IsValidSubTotIVASTI)
				{
					m_SubTotIVASTI = 0.0M;
					m_IsValidSubTotIVASTI = value;
				}
			}
		}
		[ElementInfoSeqPrimOpt("SubTotAdicSTI", "http://www.sii.cl/SiiDte", "IsValidSubTotAdicSTI", null, ConversionType.Currency, null, WhitespaceUtils.WhitespaceRule.PreserveCollapse, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public Decimal SubTotAdicSTI
		{
			get
			{
				if (!m_IsValidSubTotAdicSTI)
					throw new LtInvalidStateException("The Property SubTotAdicSTI is not valid. Set SubTotAdicSTIValid = true");
				return m_SubTotAdicSTI;
			}
			set
			{
				CheckElementRestriction(5, value);
				m_IsValidSubTotAdicSTI = true;
				m_SubTotAdicSTI = value;
			}
		}
		public Boolean IsValidSubTotAdicSTI
		{
			get
			{
				return m_IsValidSubTotAdicSTI;
			}
			// Turning the flag on without a setter call leaves the amount at 0.0M, since the reset
			// runs before the assignment.
			set
			{
				if (value != m_IsValidSubTotAdicSTI)
				{
					m_SubTotAdicSTI = 0.0M;
					m_IsValidSubTotAdicSTI = value;
				}
			}
		}
		[ElementInfoSeqPrimOpt("SubTotExeSTI", "http://www.sii.cl/SiiDte", "IsValidSubTotExeSTI", null, ConversionType.Currency, null, WhitespaceUtils.WhitespaceRule.PreserveCollapse, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public Decimal SubTotExeSTI
		{
			get
			{
				if (!m_IsValidSubTotExeSTI)
					throw new LtInvalidStateException("The Property SubTotExeSTI is not valid. Set SubTotExeSTIValid = true");
				return m_SubTotExeSTI;
			}
			set
			{
				CheckElementRestriction(6, value);
				m_IsValidSubTotExeSTI = true;
				m_SubTotExeSTI = value;
			}
		}
		public Boolean IsValidSubTotExeSTI
		{
			get
			{
				return m_IsValidSubTotExeSTI;
			}
			// Clearing the flag resets the amount as well, so a later true does not bring back the
			// old value.
			set
			{
				if (value != m_IsValidSubTotExeSTI)
				{
					m_SubTotExeSTI = 0.0M;
					m_IsValidSubTotExeSTI = value;
				}
			}
		}
		[ElementInfoSeqPrimOpt("ValSubtotSTI", "http://www.sii.cl/SiiDte", "IsValidValSubtotSTI", null, ConversionType.Currency, null, WhitespaceUtils.WhitespaceRule.PreserveCollapse, "", "-1", "-1", "0.01", "9999999999999999.99", "", "", "-1")]
		public Decimal ValSubtotSTI
		{
			get
			{
				if (!m_IsValidValSubtotSTI)
					throw new LtInvalidStateException("The Property ValSubtotSTI is not valid. Set ValSubtotSTIValid = true");
				return m_ValSubtotSTI;
			}
			set
			{
				CheckElementRestriction(7, value);
				m_IsValidValSubtotSTI = true;
				m_ValSubtotSTI = value;
			}
		}
		public Boolean IsValidValSubtotSTI
		{
			get
			{
				return m_IsValidValSubtotSTI;
			}
			// Same reset-then-assign pattern as the other optional amounts, here for the total
			// amount.
			set
			{
				if (value != m_IsValidValSubtotSTI)
				{
					m_ValSubtotSTI = 0.0M;
					m_IsValidValSubtotSTI = value;
				}
			}
		}
		[ElementInfoSeqPrimCol("LineasDeta", "http://www.sii.cl/SiiDte")]
		public XmlSimpleTypeCollection<BigInteger> LineasDeta
		{
			get
			{
				return m_LineasDeta;
			}
		}
		/// <summary>
		/// Returns the same namespace as TargetNamespace and the class attribute.
		/// </summary>
		public override string Namespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
		/// <summary>
		/// The object is its own base, so the runtime works on this instance directly.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}
	} // end SubTotInfoB
} // end DocumentoDTE.SiiDte
