/*
 * Holds twenty-nine optional elements of one XML element, each kept as a value field paired with a
 * flag that records whether the element is present. Every value enters through a typed setter that
 * first passes the value and its zero-based position to the inherited CheckElementRestriction,
 * then stores it and marks it present. A getter throws LtInvalidStateException while its flag is
 * false. The IsValid properties switch presence and send a default value through that same setter,
 * so the two halves of each pair always change together. Init gives every pair its empty default,
 * Clone copies the pairs into a new instance under the same element name, and the attributes carry
 * the element names, conversion types and whitespace rules used for XML.
 */
namespace DocumentoDTE.SiiDte
{
	/// <summary>
	/// Marks the class as the element named Impresion, in the same namespace string that
	/// TargetNamespace and Namespace return. The default constructor uses this element name; the
	/// string-argument constructor can give an instance a different one.
	/// </summary>
	[LiquidTechnologies.Runtime.Net20.XmlObjectInfo(LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.Sequence, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element,"Impresion", "http://www.sii.cl/SiiDte", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null, false)]
	[System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1724:TypeNamesShouldNotMatchNamespaces", MessageId="Impresion")]
	public class Impresion : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
	{
		/// <summary>
		/// Each element is a protected pair: a flag, then the value it guards. The value means
		/// something only while its flag is true. The flag alone decides presence, so an empty
		/// string or a zero with a false flag still counts as absent. Derived classes can write
		/// either field directly, which skips the setter's restriction check, so any such write
		/// must keep the pair consistent.
		/// </summary>
		protected bool m_IsValidPersonalizado_01 = false;
		protected string m_Personalizado_01;
		protected bool m_IsValidPersonalizado_02 = false;
		protected string m_Personalizado_02;
		protected bool m_IsValidPersonalizado_03 = false;
		protected string m_Personalizado_03;
		protected bool m_IsValidPersonalizado_04 = false;
		protected string m_Personalizado_04;
		protected bool m_IsValidPersonalizado_05 = false;
		protected string m_Personalizado_05;
		protected bool m_IsValidPersonalizado_06 = false;
		protected string m_Personalizado_06;
		protected bool m_IsValidPersonalizado_07 = false;
		protected string m_Personalizado_07;
		protected bool m_IsValidPersonalizado_08 = false;
		protected string m_Personalizado_08;
		protected bool m_IsValidPersonalizado_09 = false;
		protected string m_Personalizado_09;
		protected bool m_IsValidPersonalizado_10 = false;
		protected string m_Personalizado_10;
		protected bool m_IsValidPersonalizado_11 = false;
		protected string m_Personalizado_11;
		protected bool m_IsValidPersonalizado_12 = false;
		protected string m_Personalizado_12;
		protected bool m_IsValidPersonalizado_13 = false;
		protected string m_Personalizado_13;
		protected bool m_IsValidPersonalizado_14 = false;
		protected string m_Personalizado_14;
		protected bool m_IsValidPersonalizado_15 = false;
		protected string m_Personalizado_15;
		protected bool m_IsValidPersonalizado_16 = false;
		protected string m_Personalizado_16;
		protected bool m_IsValidPersonalizado_17 = false;
		protected string m_Personalizado_17;
		protected bool m_IsValidPersonalizado_18 = false;
		protected string m_Personalizado_18;
		protected bool m_IsValidPersonalizado_19 = false;
		protected string m_Personalizado_19;
		protected bool m_IsValidPersonalizado_20 = false;
		protected string m_Personalizado_20;
		/// <summary>
		/// Fields 21 to 23 move from text to the runtime's BigInteger type. Their setters skip the
		/// whitespace step that the text setters apply. Their defaults are written as the int
		/// literal 0, which relies on the implicit conversion these assignments compile against.
		/// </summary>
		protected bool m_IsValidPersonalizado_21 = false;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_Personalizado_21;
		protected bool m_IsValidPersonalizado_22 = false;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_Personalizado_22;
		protected bool m_IsValidPersonalizado_23 = false;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_Personalizado_23;
		/// <summary>
		/// Fields 24 to 26 are decimals. Init resets them to zero, written as 0 for the first two
		/// and 0M for the last, which give the same decimal value.
		/// </summary>
		protected bool m_IsValidPersonalizado_24 = false;
		protected decimal m_Personalizado_24;
		protected bool m_IsValidPersonalizado_25 = false;
		protected decimal m_Personalizado_25;
		protected bool m_IsValidPersonalizado_26 = false;
		protected decimal m_Personalizado_26;
		/// <summary>
		/// Fields 27 to 29 hold XmlDateTime objects that only Init, Clone and the IsValid setters
		/// replace. The value setters update the stored object in place through SetDateTime.
		/// </summary>
		protected bool m_IsValidPersonalizado_27 = false;
		protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_Personalizado_27;
		protected bool m_IsValidPersonalizado_28 = false;
		protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_Personalizado_28;
		protected bool m_IsValidPersonalizado_29 = false;
		protected LiquidTechnologies.Runtime.Net20.XmlDateTime m_Personalizado_29;

		/// <summary>
		/// Builds an instance under the schema's element name and runs Init, so every pair starts
		/// absent with its default value. Reading any value property before it is set throws.
		/// </summary>
		public Impresion()
		{
			_elementName = @"Impresion";
			Init();
		}

		/// <summary>
		/// Same as the default constructor but with an element name chosen by the caller; Clone
		/// relies on this to keep a copy under the original's name. The name is stored as given,
		/// without any check.
		/// </summary>
		public Impresion(string elementName)
		{
			_elementName = elementName;
			Init();
		}

		/// <summary>
		/// Returns the object to its empty state. Every text field becomes the empty string, every
		/// number zero, every date a fresh XmlDateTime of type cNoneSet, and every flag false.
		/// Fields are written directly, not through properties, so neither the restriction check
		/// nor the whitespace step runs here.
		/// </summary>
		protected override void Init()
		{
			// Writes a static member of the Registration class before the instance fields are set.
			// Because the member is static, every Init call on any instance writes the same shared
			// value, not only the first call.
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;

			// Text defaults are empty strings rather than null, so after Init no text field holds
			// null.
			m_Personalizado_01 = "";
			m_IsValidPersonalizado_01 = false;
			m_Personalizado_02 = "";
			m_IsValidPersonalizado_02 = false;
			m_Personalizado_03 = "";
			m_IsValidPersonalizado_03 = false;
			m_Personalizado_04 = "";
			m_IsValidPersonalizado_04 = false;
			m_Personalizado_05 = "";
			m_IsValidPersonalizado_05 = false;
			m_Personalizado_06 = "";
			m_IsValidPersonalizado_06 = false;
			m_Personalizado_07 = "";
			m_IsValidPersonalizado_07 = false;
			m_Personalizado_08 = "";
			m_IsValidPersonalizado_08 = false;
			m_Personalizado_09 = "";
			m_IsValidPersonalizado_09 = false;
			m_Personalizado_10 = "";
			m_IsValidPersonalizado_10 = false;
			m_Personalizado_11 = "";
			m_IsValidPersonalizado_11 = false;
			m_Personalizado_12 = "";
			m_IsValidPersonalizado_12 = false;
			m_Personalizado_13 = "";
			m_IsValidPersonalizado_13 = false;
			m_Personalizado_14 = "";
			m_IsValidPersonalizado_14 = false;
			m_Personalizado_15 = "";
			m_IsValidPersonalizado_15 = false;
			m_Personalizado_16 = "";
			m_IsValidPersonalizado_16 = false;
			m_Personalizado_17 = "";
			m_IsValidPersonalizado_17 = false;
			m_Personalizado_18 = "";
			m_IsValidPersonalizado_18 = false;
			m_Personalizado_19 = "";
			m_IsValidPersonalizado_19 = false;
			m_Personalizado_20 = "";
			m_IsValidPersonalizado_20 = false;
			m_Personalizado_21 = 0;
			m_IsValidPersonalizado_21 = false;
			m_Personalizado_22 = 0;
			m_IsValidPersonalizado_22 = false;
			m_Personalizado_23 = 0;
			m_IsValidPersonalizado_23 = false;
			m_Personalizado_24 = 0;
			m_IsValidPersonalizado_24 = false;
			m_Personalizado_25 = 0;
			m_IsValidPersonalizado_25 = false;
			m_Personalizado_26 = 0M;
			m_IsValidPersonalizado_26 = false;
			// Each date field gets its own new object rather than a shared one. The setters later
			// change these objects in place, so a shared instance would tie the dates together.
			m_Personalizado_27 = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
			m_IsValidPersonalizado_27 = false;
			m_Personalizado_28 = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
			m_IsValidPersonalizado_28 = false;
			m_Personalizado_29 = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
			m_IsValidPersonalizado_29 = false;
		}

		/// <summary>
		/// Creates a separate instance with the same element name and copies every pair field by
		/// field. Because the fields are written directly, absent elements are copied without
		/// triggering the getters' LtInvalidStateException. Present values are also not passed
		/// through CheckElementRestriction or whitespace handling a second time.
		/// </summary>
		public override object Clone()
		{
			// The constructor first runs Init on the new object. Every field Init sets is then
			// overwritten below, so the copy ends with the source's values and flags, not the
			// defaults.
			DocumentoDTE.SiiDte.Impresion newObj = new DocumentoDTE.SiiDte.Impresion(_elementName);
			// Strings are immutable, so the original and the copy can share one reference. A
			// setter on either one stores a new reference and leaves the other untouched.
			newObj.m_Personalizado_01 = this.m_Personalizado_01;
			newObj.m_IsValidPersonalizado_01 = this.m_IsValidPersonalizado_01;
			newObj.m_Personalizado_02 = this.m_Personalizado_02;
			newObj.m_IsValidPersonalizado_02 = this.m_IsValidPersonalizado_02;
			newObj.m_Personalizado_03 = this.m_Personalizado_03;
			newObj.m_IsValidPersonalizado_03 = this.m_IsValidPersonalizado_03;
			newObj.m_Personalizado_04 = this.m_Personalizado_04;
			newObj.m_IsValidPersonalizado_04 = this.m_IsValidPersonalizado_04;
			newObj.m_Personalizado_05 = this.m_Personalizado_05;
			newObj.m_IsValidPersonalizado_05 = this.m_IsValidPersonalizado_05;
			newObj.m_Personalizado_06 = this.m_Personalizado_06;
			newObj.m_IsValidPersonalizado_06 = this.m_IsValidPersonalizado_06;
			newObj.m_Personalizado_07 = this.m_Personalizado_07;
			newObj.m_IsValidPersonalizado_07 = this.m_IsValidPersonalizado_07;
			newObj.m_Personalizado_08 = this.m_Personalizado_08;
			newObj.m_IsValidPersonalizado_08 = this.m_IsValidPersonalizado_08;
			newObj.m_Personalizado_09 = this.m_Personalizado_09;
			newObj.m_IsValidPersonalizado_09 = this.m_IsValidPersonalizado_09;
			newObj.m_Personalizado_10 = this.m_Personalizado_10;
			newObj.m_IsValidPersonalizado_10 = this.m_IsValidPersonalizado_10;
			newObj.m_Personalizado_11 = this.m_Personalizado_11;
			newObj.m_IsValidPersonalizado_11 = this.m_IsValidPersonalizado_11;
			newObj.m_Personalizado_12 = this.m_Personalizado_12;
			newObj.m_IsValidPersonalizado_12 = this.m_IsValidPersonalizado_12;
			newObj.m_Personalizado_13 = this.m_Personalizado_13;
			newObj.m_IsValidPersonalizado_13 = this.m_IsValidPersonalizado_13;
			newObj.m_Personalizado_14 = this.m_Personalizado_14;
			newObj.m_IsValidPersonalizado_14 = this.m_IsValidPersonalizado_14;
			newObj.m_Personalizado_15 = this.m_Personalizado_15;
			newObj.m_IsValidPersonalizado_15 = this.m_IsValidPersonalizado_15;
			newObj.m_Personalizado_16 = this.m_Personalizado_16;
			newObj.m_IsValidPersonalizado_16 = this.m_IsValidPersonalizado_16;
			newObj.m_Personalizado_17 = this.m_Personalizado_17;
			newObj.m_IsValidPersonalizado_17 = this.m_IsValidPersonalizado_17;
			newObj.m_Personalizado_18 = this.m_Personalizado_18;
			newObj.m_IsValidPersonalizado_18 = this.m_IsValidPersonalizado_18;
			newObj.m_Personalizado_19 = this.m_Personalizado_19;
			newObj.m_IsValidPersonalizado_19 = this.m_IsValidPersonalizado_19;
			newObj.m_Personalizado_20 = this.m_Personalizado_20;
			newObj.m_IsValidPersonalizado_20 = this.m_IsValidPersonalizado_20;
			newObj.m_Personalizado_21 = this.m_Personalizado_21;
			newObj.m_IsValidPersonalizado_21 = this.m_IsValidPersonalizado_21;
			newObj.m_Personalizado_22 = this.m_Personalizado_22;
			newObj.m_IsValidPersonalizado_22 = this.m_IsValidPersonalizado_22;
			newObj.m_Personalizado_23 = this.m_Personalizado_23;
			newObj.m_IsValidPersonalizado_23 = this.m_IsValidPersonalizado_23;
			newObj.m_Personalizado_24 = this.m_Personalizado_24;
			newObj.m_IsValidPersonalizado_24 = this.m_IsValidPersonalizado_24;
			newObj.m_Personalizado_25 = this.m_Personalizado_25;
			newObj.m_IsValidPersonalizado_25 = this.m_IsValidPersonalizado_25;
			newObj.m_Personalizado_26 = this.m_Personalizado_26;
			newObj.m_IsValidPersonalizado_26 = this.m_IsValidPersonalizado_26;
			// The date objects are cloned rather than assigned because the setters call
			// SetDateTime on the stored object. If the object were shared, a later assignment on
			// the copy could alter the original's date as well.
			newObj.m_Personalizado_27 = (LiquidTechnologies.Runtime.Net20.XmlDateTime) this.m_Personalizado_27.Clone();
			newObj.m_IsValidPersonalizado_27 = this.m_IsValidPersonalizado_27;
			newObj.m_Personalizado_28 = (LiquidTechnologies.Runtime.Net20.XmlDateTime) this.m_Personalizado_28.Clone();
			newObj.m_IsValidPersonalizado_28 = this.m_IsValidPersonalizado_28;
			newObj.m_Personalizado_29 = (LiquidTechnologies.Runtime.Net20.XmlDateTime) this.m_Personalizado_29.Clone();
			newObj.m_IsValidPersonalizado_29 = this.m_IsValidPersonalizado_29;
			return newObj;
		}

		/// <summary>
		/// Returns the same namespace literal as the Namespace property and the class attribute.
		/// Nothing links the three, so a change to one has to be made to the others by hand.
		/// </summary>
		protected override string TargetNamespace
		{	
			get	
			{
				return @"http://www.sii.cl/SiiDte";
			}
		}

		/// <summary>
		/// The attribute names the element and its namespace, refers by string to the
		/// IsValidPersonalizado_01 property as the presence flag, and gives the cString conversion
		/// and the cPreserve whitespace rule. The compiler does not check that string, so renaming
		/// the IsValid property without editing this argument breaks the link.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_01", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_01", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_01
		{
			get 
			{ 
				// Reading an absent element is an error; it does not return the empty default.
				// Callers should test IsValidPersonalizado_01 first. After Init, this throws until
				// the setter or the IsValid property marks the element present.
				if (m_IsValidPersonalizado_01 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_01 is not valid. Set Personalizado_01Valid = true");
				return m_Personalizado_01; 
			}

			set 
			{ 
				// The value and its zero-based position, 0 for field 01, go to the inherited
				// restriction check before anything is stored. If that call throws, neither the
				// value nor the flag changes, so a rejected value leaves the previous state
				// intact.
				this.CheckElementRestriction(0, value);
				// Runs the value through the Preserve rule, matching the cPreserve rule named in
				// the attribute. Only the text setters have this step.
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				// Any successful assignment marks the element present, even the empty string. This
				// setter cannot store a value and leave the element absent.
				m_IsValidPersonalizado_01 = true;
				m_Personalizado_01 = value; 
			}
		}

		/// <summary>
		/// Reads or changes presence. Setting the value it already holds does nothing, so an
		/// existing value survives setting true twice. A real change always resets the value to its
		/// default first.
		/// </summary>
		public bool IsValidPersonalizado_01
		{
			get 
			{ 
				return m_IsValidPersonalizado_01; 
			}

			set 
			{ 
				// Worked case: the flag is false and the value empty. Setting true calls the
				// Personalizado_01 setter with the empty string, which checks position 0, stores
				// the empty string and sets the flag true; the line below then stores true again.
				// Going from true to false follows the same path but ends with the flag false and
				// the text reset to empty.
				if (value != m_IsValidPersonalizado_01)
				{ 
					// Force new default value to be set
					Personalizado_01 = "";
					// This write must follow the default assignment, because that setter always
					// leaves the flag true. Without it, switching presence off would leave the
					// element marked present.
					m_IsValidPersonalizado_01 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_02", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_02", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_02
		{
			get 
			{ 
				if (m_IsValidPersonalizado_02 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_02 is not valid. Set Personalizado_02Valid = true");
				return m_Personalizado_02; 
			}

			set 
			{ 
				// Positions run one below the field number, so Personalizado_02 passes 1. Each
				// setter's index must stay matched to its own field, or the check would receive
				// another element's position.
				this.CheckElementRestriction(1, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_02 = true;
				m_Personalizado_02 = value; 
			}
		}

		public bool IsValidPersonalizado_02
		{
			get 
			{ 
				return m_IsValidPersonalizado_02; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_02)
				{ 
					// Force new default value to be set
					Personalizado_02 = "";
					m_IsValidPersonalizado_02 = value;
				}
			}
		}
		/// <summary>
		/// Personalizado_03 through Personalizado_20 repeat the pattern of Personalizado_01
		/// exactly. Only the element name, the flag name in the attribute and the check position
		/// change.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_03", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_03", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_03
		{
			get 
			{ 
				if (m_IsValidPersonalizado_03 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_03 is not valid. Set Personalizado_03Valid = true");
				return m_Personalizado_03; 
			}

			set 
			{ 
				this.CheckElementRestriction(2, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_03 = true;
				m_Personalizado_03 = value; 
			}
		}

		public bool IsValidPersonalizado_03
		{
			get 
			{ 
				return m_IsValidPersonalizado_03; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_03)
				{ 
					// Force new default value to be set
					Personalizado_03 = "";
					m_IsValidPersonalizado_03 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_04", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_04", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_04
		{
			get 
			{ 
				if (m_IsValidPersonalizado_04 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_04 is not valid. Set Personalizado_04Valid = true");
				return m_Personalizado_04; 
			}

			set 
			{ 
				this.CheckElementRestriction(3, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_04 = true;
				m_Personalizado_04 = value; 
			}
		}

		public bool IsValidPersonalizado_04
		{
			get 
			{ 
				return m_IsValidPersonalizado_04; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_04)
				{ 
					// Force new default value to be set
					Personalizado_04 = "";
					m_IsValidPersonalizado_04 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_05", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_05", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_05
		{
			get 
			{ 
				if (m_IsValidPersonalizado_05 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_05 is not valid. Set Personalizado_05Valid = true");
				return m_Personalizado_05; 
			}

			set 
			{ 
				this.CheckElementRestriction(4, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_05 = true;
				m_Personalizado_05 = value; 
			}
		}

		public bool IsValidPersonalizado_05
		{
			get 
			{ 
				return m_IsValidPersonalizado_05; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_05)
				{ 
					// Force new default value to be set
					Personalizado_05 = "";
					m_IsValidPersonalizado_05 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_06", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_06", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_06
		{
			get 
			{ 
				if (m_IsValidPersonalizado_06 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_06 is not valid. Set Personalizado_06Valid = true");
				return m_Personalizado_06; 
			}

			set 
			{ 
				this.CheckElementRestriction(5, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_06 = true;
				m_Personalizado_06 = value; 
			}
		}

		public bool IsValidPersonalizado_06
		{
			get 
			{ 
				return m_IsValidPersonalizado_06; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_06)
				{ 
					// Force new default value to be set
					Personalizado_06 = "";
					m_IsValidPersonalizado_06 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_07", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_07", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_07
		{
			get 
			{ 
				if (m_IsValidPersonalizado_07 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_07 is not valid. Set Personalizado_07Valid = true");
				return m_Personalizado_07; 
			}

			set 
			{ 
				this.CheckElementRestriction(6, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_07 = true;
				m_Personalizado_07 = value; 
			}
		}

		public bool IsValidPersonalizado_07
		{
			get 
			{ 
				return m_IsValidPersonalizado_07; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_07)
				{ 
					// Force new default value to be set
					Personalizado_07 = "";
					m_IsValidPersonalizado_07 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_08", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_08", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_08
		{
			get 
			{ 
				if (m_IsValidPersonalizado_08 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_08 is not valid. Set Personalizado_08Valid = true");
				return m_Personalizado_08; 
			}

			set 
			{ 
				this.CheckElementRestriction(7, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_08 = true;
				m_Personalizado_08 = value; 
			}
		}

		public bool IsValidPersonalizado_08
		{
			get 
			{ 
				return m_IsValidPersonalizado_08; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_08)
				{ 
					// Force new default value to be set
					Personalizado_08 = "";
					m_IsValidPersonalizado_08 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_09", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_09", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_09
		{
			get 
			{ 
				if (m_IsValidPersonalizado_09 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_09 is not valid. Set Personalizado_09Valid = true");
				return m_Personalizado_09; 
			}

			set 
			{ 
				this.CheckElementRestriction(8, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_09 = true;
				m_Personalizado_09 = value; 
			}
		}

		public bool IsValidPersonalizado_09
		{
			get 
			{ 
				return m_IsValidPersonalizado_09; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_09)
				{ 
					// Force new default value to be set
					Personalizado_09 = "";
					m_IsValidPersonalizado_09 = value;
				}
			}
		}
		/// <summary>
		/// Personalizado_10 passes position 9, in keeping with the one-below-the-number rule.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_10", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_10", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_10
		{
			get 
			{ 
				if (m_IsValidPersonalizado_10 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_10 is not valid. Set Personalizado_10Valid = true");
				return m_Personalizado_10; 
			}

			set 
			{ 
				this.CheckElementRestriction(9, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_10 = true;
				m_Personalizado_10 = value; 
			}
		}

		public bool IsValidPersonalizado_10
		{
			get 
			{ 
				return m_IsValidPersonalizado_10; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_10)
				{ 
					// Force new default value to be set
					Personalizado_10 = "";
					m_IsValidPersonalizado_10 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_11", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_11", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_11
		{
			get 
			{ 
				if (m_IsValidPersonalizado_11 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_11 is not valid. Set Personalizado_11Valid = true");
				return m_Personalizado_11; 
			}

			set 
			{ 
				this.CheckElementRestriction(10, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_11 = true;
				m_Personalizado_11 = value; 
			}
		}

		public bool IsValidPersonalizado_11
		{
			get 
			{ 
				return m_IsValidPersonalizado_11; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_11)
				{ 
					// Force new default value to be set
					Personalizado_11 = "";
					m_IsValidPersonalizado_11 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_12", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_12", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_12
		{
			get 
			{ 
				if (m_IsValidPersonalizado_12 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_12 is not valid. Set Personalizado_12Valid = true");
				return m_Personalizado_12; 
			}

			set 
			{ 
				this.CheckElementRestriction(11, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_12 = true;
				m_Personalizado_12 = value; 
			}
		}

		public bool IsValidPersonalizado_12
		{
			get 
			{ 
				return m_IsValidPersonalizado_12; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_12)
				{ 
					// Force new default value to be set
					Personalizado_12 = "";
					m_IsValidPersonalizado_12 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_13", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_13", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_13
		{
			get 
			{ 
				if (m_IsValidPersonalizado_13 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_13 is not valid. Set Personalizado_13Valid = true");
				return m_Personalizado_13; 
			}

			set 
			{ 
				this.CheckElementRestriction(12, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_13 = true;
				m_Personalizado_13 = value; 
			}
		}

		public bool IsValidPersonalizado_13
		{
			get 
			{ 
				return m_IsValidPersonalizado_13; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_13)
				{ 
					// Force new default value to be set
					Personalizado_13 = "";
					m_IsValidPersonalizado_13 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_14", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_14", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_14
		{
			get 
			{ 
				if (m_IsValidPersonalizado_14 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_14 is not valid. Set Personalizado_14Valid = true");
				return m_Personalizado_14; 
			}

			set 
			{ 
				this.CheckElementRestriction(13, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_14 = true;
				m_Personalizado_14 = value; 
			}
		}

		public bool IsValidPersonalizado_14
		{
			get 
			{ 
				return m_IsValidPersonalizado_14; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_14)
				{ 
					// Force new default value to be set
					Personalizado_14 = "";
					m_IsValidPersonalizado_14 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_15", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_15", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_15
		{
			get 
			{ 
				if (m_IsValidPersonalizado_15 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_15 is not valid. Set Personalizado_15Valid = true");
				return m_Personalizado_15; 
			}

			set 
			{ 
				this.CheckElementRestriction(14, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_15 = true;
				m_Personalizado_15 = value; 
			}
		}

		public bool IsValidPersonalizado_15
		{
			get 
			{ 
				return m_IsValidPersonalizado_15; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_15)
				{ 
					// Force new default value to be set
					Personalizado_15 = "";
					m_IsValidPersonalizado_15 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_16", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_16", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_16
		{
			get 
			{ 
				if (m_IsValidPersonalizado_16 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_16 is not valid. Set Personalizado_16Valid = true");
				return m_Personalizado_16; 
			}

			set 
			{ 
				this.CheckElementRestriction(15, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_16 = true;
				m_Personalizado_16 = value; 
			}
		}

		public bool IsValidPersonalizado_16
		{
			get 
			{ 
				return m_IsValidPersonalizado_16; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_16)
				{ 
					// Force new default value to be set
					Personalizado_16 = "";
					m_IsValidPersonalizado_16 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_17", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_17", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_17
		{
			get 
			{ 
				if (m_IsValidPersonalizado_17 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_17 is not valid. Set Personalizado_17Valid = true");
				return m_Personalizado_17; 
			}

			set 
			{ 
				this.CheckElementRestriction(16, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_17 = true;
				m_Personalizado_17 = value; 
			}
		}

		public bool IsValidPersonalizado_17
		{
			get 
			{ 
				return m_IsValidPersonalizado_17; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_17)
				{ 
					// Force new default value to be set
					Personalizado_17 = "";
					m_IsValidPersonalizado_17 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_18", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_18", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_18
		{
			get 
			{ 
				if (m_IsValidPersonalizado_18 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_18 is not valid. Set Personalizado_18Valid = true");
				return m_Personalizado_18; 
			}

			set 
			{ 
				this.CheckElementRestriction(17, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_18 = true;
				m_Personalizado_18 = value; 
			}
		}

		public bool IsValidPersonalizado_18
		{
			get 
			{ 
				return m_IsValidPersonalizado_18; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_18)
				{ 
					// Force new default value to be set
					Personalizado_18 = "";
					m_IsValidPersonalizado_18 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_19", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_19", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_19
		{
			get 
			{ 
				if (m_IsValidPersonalizado_19 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_19 is not valid. Set Personalizado_19Valid = true");
				return m_Personalizado_19; 
			}

			set 
			{ 
				this.CheckElementRestriction(18, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_19 = true;
				m_Personalizado_19 = value; 
			}
		}

		public bool IsValidPersonalizado_19
		{
			get 
			{ 
				return m_IsValidPersonalizado_19; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_19)
				{ 
					// Force new default value to be set
					Personalizado_19 = "";
					m_IsValidPersonalizado_19 = value;
				}
			}
		}
		/// <summary>
		/// Personalizado_20 is the last text element and passes position 19. The numeric elements
		/// that follow continue the same sequence from 20.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_20", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_20", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "-1", "", "", "", "", "-1")]
		public string Personalizado_20
		{
			get 
			{ 
				if (m_IsValidPersonalizado_20 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_20 is not valid. Set Personalizado_20Valid = true");
				return m_Personalizado_20; 
			}

			set 
			{ 
				this.CheckElementRestriction(19, value);
				value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
				m_IsValidPersonalizado_20 = true;
				m_Personalizado_20 = value; 
			}
		}

		public bool IsValidPersonalizado_20
		{
			get 
			{ 
				return m_IsValidPersonalizado_20; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_20)
				{ 
					// Force new default value to be set
					Personalizado_20 = "";
					m_IsValidPersonalizado_20 = value;
				}
			}
		}
		/// <summary>
		/// The integer elements use the cInteger conversion and the cCollapse whitespace rule.
		/// Unlike the text setters, their setters call no WhitespaceUtils method, so no whitespace
		/// step runs on assignment.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_21", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_21", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger Personalizado_21
		{
			get 
			{ 
				if (m_IsValidPersonalizado_21 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_21 is not valid. Set Personalizado_21Valid = true");
				return m_Personalizado_21; 
			}

			set 
			{ 
				// Personalizado_21 passes position 20. The BigInteger is stored as given once the
				// check returns.
				this.CheckElementRestriction(20, value);
				m_IsValidPersonalizado_21 = true;
				m_Personalizado_21 = value; 
			}
		}

		public bool IsValidPersonalizado_21
		{
			get 
			{ 
				return m_IsValidPersonalizado_21; 
			}

			set 
			{ 
				// Same toggle as the text elements, but the default is zero, converted from the
				// int literal. Switching presence on therefore shows zero, never an earlier value.
				if (value != m_IsValidPersonalizado_21)
				{ 
					// Force new default value to be set
					Personalizado_21 = 0;
					m_IsValidPersonalizado_21 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_22", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_22", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger Personalizado_22
		{
			get 
			{ 
				if (m_IsValidPersonalizado_22 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_22 is not valid. Set Personalizado_22Valid = true");
				return m_Personalizado_22; 
			}

			set 
			{ 
				this.CheckElementRestriction(21, value);
				m_IsValidPersonalizado_22 = true;
				m_Personalizado_22 = value; 
			}
		}

		public bool IsValidPersonalizado_22
		{
			get 
			{ 
				return m_IsValidPersonalizado_22; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_22)
				{ 
					// Force new default value to be set
					Personalizado_22 = 0;
					m_IsValidPersonalizado_22 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_23", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_23", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger Personalizado_23
		{
			get 
			{ 
				if (m_IsValidPersonalizado_23 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_23 is not valid. Set Personalizado_23Valid = true");
				return m_Personalizado_23; 
			}

			set 
			{ 
				this.CheckElementRestriction(22, value);
				m_IsValidPersonalizado_23 = true;
				m_Personalizado_23 = value; 
			}
		}

		public bool IsValidPersonalizado_23
		{
			get 
			{ 
				return m_IsValidPersonalizado_23; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_23)
				{ 
					// Force new default value to be set
					Personalizado_23 = 0;
					m_IsValidPersonalizado_23 = value;
				}
			}
		}
		/// <summary>
		/// The decimal elements use the cDecimal conversion with the cCollapse rule. As with the
		/// integers, the setter stores the value with no whitespace step.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_24", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_24", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public decimal Personalizado_24
		{
			get 
			{ 
				if (m_IsValidPersonalizado_24 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_24 is not valid. Set Personalizado_24Valid = true");
				return m_Personalizado_24; 
			}

			set 
			{ 
				// Position 23 for Personalizado_24. The decimal is stored as given, scale
				// included, so 1.50 and 1.5 keep their distinct representations even though they
				// compare equal.
				this.CheckElementRestriction(23, value);
				m_IsValidPersonalizado_24 = true;
				m_Personalizado_24 = value; 
			}
		}

		public bool IsValidPersonalizado_24
		{
			get 
			{ 
				return m_IsValidPersonalizado_24; 
			}

			set 
			{ 
				// Worked case: Personalizado_24 holds 12.5 with the flag true. Setting false calls
				// the setter with zero, which checks position 23, stores 0 and sets the flag true;
				// the flag is then set false. The 12.5 is gone, so switching presence back on
				// shows 0.
				if (value != m_IsValidPersonalizado_24)
				{ 
					// Force new default value to be set
					Personalizado_24 = 0;
					m_IsValidPersonalizado_24 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_25", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_25", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public decimal Personalizado_25
		{
			get 
			{ 
				if (m_IsValidPersonalizado_25 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_25 is not valid. Set Personalizado_25Valid = true");
				return m_Personalizado_25; 
			}

			set 
			{ 
				// Position 24 for Personalizado_25, under the same store-as-given rule as
				// Personalizado_24.
				this.CheckElementRestriction(24, value);
				m_IsValidPersonalizado_25 = true;
				m_Personalizado_25 = value; 
			}
		}

		public bool IsValidPersonalizado_25
		{
			get 
			{ 
				return m_IsValidPersonalizado_25; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_25)
				{ 
					// Force new default value to be set
					Personalizado_25 = 0;
					m_IsValidPersonalizado_25 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_26", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_26", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public decimal Personalizado_26
		{
			get 
			{ 
				if (m_IsValidPersonalizado_26 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_26 is not valid. Set Personalizado_26Valid = true");
				return m_Personalizado_26; 
			}

			set 
			{ 
				// Position 25 for Personalizado_26, the last numeric element.
				this.CheckElementRestriction(25, value);
				m_IsValidPersonalizado_26 = true;
				m_Personalizado_26 = value; 
			}
		}

		public bool IsValidPersonalizado_26
		{
			get 
			{ 
				return m_IsValidPersonalizado_26; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_26)
				{ 
					// Force new default value to be set
					Personalizado_26 = 0;
					m_IsValidPersonalizado_26 = value;
				}
			}
		}
		/// <summary>
		/// The date elements use the cDate conversion with the cCollapse rule. Their attributes
		/// also fill two arguments that every other element leaves empty; these are the only
		/// metadata differences between the date elements and the rest.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_27", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_27", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Date, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.XmlDateTime Personalizado_27
		{
			get 
			{ 
				// Throws while the element is absent, even though Init has already created the
				// object. The empty cNoneSet object is therefore never handed out before a value
				// or a toggle sets the flag.
				if (m_IsValidPersonalizado_27 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_27 is not valid. Set Personalizado_27Valid = true");
				return m_Personalizado_27; 
			}

			set 
			{ 
				// Position 26. The check receives the caller's object, not the stored one.
				this.CheckElementRestriction(26, value);
				m_IsValidPersonalizado_27 = true;
				// The stored object is kept and updated through SetDateTime rather than replaced
				// by the caller's object. The second argument is the stored object's own Type,
				// read before the update.
				m_Personalizado_27.SetDateTime(value, m_Personalizado_27.Type);
			}
		}

		public bool IsValidPersonalizado_27
		{
			get 
			{ 
				return m_IsValidPersonalizado_27; 
			}

			set 
			{ 
				// A real change stores a fresh empty Date object straight in the field, replacing
				// the old one without the setter's check, and the flag is then set to the
				// requested value.
				if (value != m_IsValidPersonalizado_27)
				{ 
					// Force new default value to be set
					m_Personalizado_27 = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
					// The field write above leaves the flag as it was. Without this write,
					// switching presence off would not take effect.
					m_IsValidPersonalizado_27 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_28", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_28", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Date, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.XmlDateTime Personalizado_28
		{
			get 
			{ 
				if (m_IsValidPersonalizado_28 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_28 is not valid. Set Personalizado_28Valid = true");
				return m_Personalizado_28; 
			}

			set 
			{ 
				// Position 27. The in-place update works the same way as for Personalizado_27, on
				// this field's own object.
				this.CheckElementRestriction(27, value);
				m_IsValidPersonalizado_28 = true;
				m_Personalizado_28.SetDateTime(value, m_Personalizado_28.Type);
			}
		}

		public bool IsValidPersonalizado_28
		{
			get 
			{ 
				return m_IsValidPersonalizado_28; 
			}

			set 
			{ 
				if (value != m_IsValidPersonalizado_28)
				{ 
					// Force new default value to be set
					m_Personalizado_28 = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
					m_IsValidPersonalizado_28 = value;
				}
			}
		}
		[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Personalizado_29", "http://www.sii.cl/SiiDte", "IsValidPersonalizado_29", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Date, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
		public LiquidTechnologies.Runtime.Net20.XmlDateTime Personalizado_29
		{
			get 
			{ 
				if (m_IsValidPersonalizado_29 == false) throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Personalizado_29 is not valid. Set Personalizado_29Valid = true");
				return m_Personalizado_29; 
			}

			set 
			{ 
				// Position 28 is the last one used, so the positions cover 0 through 28 for the
				// twenty-nine elements.
				this.CheckElementRestriction(28, value);
				m_IsValidPersonalizado_29 = true;
				m_Personalizado_29.SetDateTime(value, m_Personalizado_29.Type);
			}
		}

		public bool IsValidPersonalizado_29
		{
			get 
			{ 
				return m_IsValidPersonalizado_29; 
			}

			set 
			{ 
				// As with the other date toggles, this runs only on a real change, so setting true
				// while already true keeps the existing date.
				if (value != m_IsValidPersonalizado_29)
				{ 
					// Force new default value to be set
					m_Personalizado_29 = new LiquidTechnologies.Runtime.Net20.XmlDateTime(LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType.Date);
					m_IsValidPersonalizado_29 = value;
				}
			}
		}

		/// <summary>
		/// Public counterpart of the protected TargetNamespace; both return the identical literal.
		/// </summary>
		public override string Namespace
		{
			get
			{
				return @"http://www.sii.cl/SiiDte";
			}
		}

		/// <summary>
		/// Returns the instance itself, not a copy. Changes made through the result affect this
		/// same object.
		/// </summary>
		public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
		{
			return this;
		}
	}

}
