/*
 * Holds one XML element made of a line number, a movement type, optional text, a value type, an
 * amount, an optional second amount and an optional indicator, each property carrying its element
 * name and rules in its attribute. Both constructors run Init for defaults, and Clone rebuilds a
 * copy field by field. Optional values pair with an IsValid flag: setting the value turns the flag
 * on, reading it while the flag is off throws LtInvalidStateException, and changing the flag
 * resets the value to its default.
 */
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte
{
	[XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.ExplicitGroup,XmlObjectBase.XmlElementType.Complex,"DscRcgGlobal","http://www.sii.cl/SiiDte", true, false, default(Conversions.ConversionType), null, false)]


	public class DscRcgGlobal : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
	{

		#region Property Data
		protected BigInteger m_NroLinDR;
		protected Enumerations.DscRcgGlobal_TpoMov m_TpoMov;
		/// <summary>
		/// Each m_IsValid flag marks whether the optional element it sits beside is present; only
		/// GlosaDR, ValorDROtrMnda and IndExeDR have one, the other elements are always present.
		/// </summary>
		protected bool m_IsValidGlosaDR;
		protected string m_GlosaDR;
		protected Enumerations.DineroPorcentajeType m_TpoValor;
		protected decimal m_ValorDR;
		protected bool m_IsValidValorDROtrMnda;
		protected decimal m_ValorDROtrMnda;
		protected Enumerations.DscRcgGlobal_IndExeDR m_IndExeDR;
		protected bool m_IsValidIndExeDR;
		#endregion

		#region Constructors
		public DscRcgGlobal()
		{
			_elementName = "DscRcgGlobal";
			Init();
		}

		public DscRcgGlobal(string elementName)
		{
			_elementName = elementName;
			Init();
		}
		#endregion

		#region Help Methods
		/// <summary>
		/// Resets every field and clears all three presence flags, so a new object starts with no
		/// optional element present; it also writes 0 to Registration.iRegistrationIndicator, a
		/// static value shared across instances.
		/// </summary>
		protected override void Init()
		{
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			m_NroLinDR = 0;
			m_TpoMov = Enumerations.DscRcgGlobal_TpoMov.D;
			m_GlosaDR = "";
			m_IsValidGlosaDR = false;
			m_TpoValor = Enumerations.DineroPorcentajeType.Percent;
			m_ValorDR = 0M;
			m_ValorDROtrMnda = 0M;
			m_IsValidValorDROtrMnda = false;
			m_IndExeDR = Enumerations.DscRcgGlobal_IndExeDR.n1;
			m_IsValidIndExeDR = false;
		}

		/// <summary>
		/// Going through the elementName constructor runs Init first, then every field, flags
		/// included, is overwritten, so the copy has the same present and absent elements as the
		/// source.
		/// </summary>
		public override object Clone()
		{
			DscRcgGlobal anotherobject;
			anotherobject = new DscRcgGlobal(_elementName);
			anotherobject.m_NroLinDR = m_NroLinDR;
			anotherobject.m_TpoMov = m_TpoMov;
			anotherobject.m_GlosaDR = m_GlosaDR;
			anotherobject.m_IsValidGlosaDR = m_IsValidGlosaDR;
			anotherobject.m_TpoValor = m_TpoValor;
			anotherobject.m_ValorDR = m_ValorDR;
			anotherobject.m_ValorDROtrMnda = m_ValorDROtrMnda;
			anotherobject.m_IsValidValorDROtrMnda = m_IsValidValorDROtrMnda;
			anotherobject.m_IndExeDR = m_IndExeDR;
			anotherobject.m_IsValidIndExeDR = m_IsValidIndExeDR;
			return anotherobject;
		}
		#endregion

		#region Property Accessors
		protected override string TargetNamespace { get { return "http://www.sii.cl/SiiDte"; } }

		[ElementInfoSeqPrimMndAttribute("NroLinDR","http://www.sii.cl/SiiDte", null
				,Conversions.ConversionType.BigInteger, null
				, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1","-1", "1", "", "", "","-1")]
		public BigInteger NroLinDR
		{
			get { return m_NroLinDR;  }
			// The first argument to CheckElementRestriction is the element's position in this
			// class's sequence: NroLinDR 0, TpoMov 1, GlosaDR 2, TpoValor 3, ValorDR 4,
			// ValorDROtrMnda 5; adding or reordering elements shifts these numbers.
			set { CheckElementRestriction(0, value); m_NroLinDR = value;	}
		}


		[ElementInfoSeqEnumMndAttribute("TpoMov","http://www.sii.cl/SiiDte", null
		,typeof(DocumentoDTE.SiiDte.Enumerations), "DscRcgGlobal_TpoMovFromString", "DscRcgGlobal_TpoMovToString")]
		public Enumerations.DscRcgGlobal_TpoMov TpoMov
		{
			get { return m_TpoMov;  }
			set { m_TpoMov = value;	}
		}


		[ElementInfoSeqPrimOptAttribute("GlosaDR", "http://www.sii.cl/SiiDte", "IsValidGlosaDR", null
				,Conversions.ConversionType.StaticString, null
				, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1","45", "", "", "", "","-1")]
		public string GlosaDR
		{
			get
			{
				if (m_IsValidGlosaDR == false)
					throw new LtInvalidStateException("The Property GlosaDR is not valid. Set GlosaDRValid = true");
				return m_GlosaDR;
			}
			// The check sees the value before Preserve runs, and the flag and field change only
			// after it, so if the check throws the old value and flag stay as they were.
			set { CheckElementRestriction(2, value);  value = WhitespaceUtils.Preserve(value); m_IsValidGlosaDR = true; m_GlosaDR = value; }
		}

		public bool IsValidGlosaDR
		{
			get {return m_IsValidGlosaDR;}
			set
			{
				// Acts only on a real change; assigning an empty string through the GlosaDR setter
				// turns the flag on as a side effect, so the flag is written last. Turning it off
				// on a present GlosaDR ends with an empty value and false.
				if(value != m_IsValidGlosaDR)
				{
					GlosaDR = ""; m_IsValidGlosaDR = value;
				}
			}
		}

		[ElementInfoSeqEnumMndAttribute("TpoValor","http://www.sii.cl/SiiDte", null
		,typeof(DocumentoDTE.SiiDte.Enumerations), "DineroPorcentajeTypeFromString", "DineroPorcentajeTypeToString")]
		public Enumerations.DineroPorcentajeType TpoValor
		{
			get { return m_TpoValor;  }
			set { m_TpoValor = value;	}
		}


		[ElementInfoSeqPrimMndAttribute("ValorDR","http://www.sii.cl/SiiDte", null
				,Conversions.ConversionType.Money, null
				, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1","-1", "0.01", "9999999999999999.99", "", "","-1")]
		public decimal ValorDR
		{
			get { return m_ValorDR;  }
			set { CheckElementRestriction(4, value); m_ValorDR = value;	}
		}


		[ElementInfoSeqPrimOptAttribute("ValorDROtrMnda", "http://www.sii.cl/SiiDte", "IsValidValorDROtrMnda", null
				,Conversions.ConversionType.Money, null
				, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1","-1", "0.0001", "99999999999999.9999", "", "","-1")]
		public decimal ValorDROtrMnda
		{
			get
			{
				if (m_IsValidValorDROtrMnda == false)
					throw new LtInvalidStateException("The Property ValorDROtrMnda is not valid. Set ValorDROtrMndaValid = true");
				return m_ValorDROtrMnda;
			}
			set { CheckElementRestriction(5, value);  m_IsValidValorDROtrMnda = true; m_ValorDROtrMnda = value; }
		}

		public bool IsValidValorDROtrMnda
		{
			get {return m_IsValidValorDROtrMnda;}
			set
			{
				// The reset writes the field straight to 0M rather than through the setter, so
				// CheckElementRestriction is never run on the zero.
				if(value != m_IsValidValorDROtrMnda)
				{
					m_ValorDROtrMnda = 0M; m_IsValidValorDROtrMnda = value;
				}
			}
		}

		[ElementInfoSeqEnumOptAttribute("IndExeDR", "http://www.sii.cl/SiiDte", "IsValidIndExeDR", null
		,typeof(DocumentoDTE.SiiDte.Enumerations), "DscRcgGlobal_IndExeDRFromString", "DscRcgGlobal_IndExeDRToString")]
		public Enumerations.DscRcgGlobal_IndExeDR IndExeDR
		{
			get { if(m_IsValidIndExeDR == false)
					throw new LtInvalidStateException("The Property IndExeDR is not valid. Set IndExeDRValid = true");
			
				return m_IndExeDR;
			}
			// No restriction check runs here; assigning any value, n1 included, marks IndExeDR
			// present.
			set { m_IndExeDR = value;	m_IsValidIndExeDR= true;}
		}

		public bool IsValidIndExeDR
		{
			get {return m_IsValidIndExeDR;}
			set
			{
				// The IndExeDR setter forces the flag to true, so m_IsValidIndExeDR is assigned
				// afterwards for a change to false to stick.
				if(value != m_IsValidIndExeDR)
				{
					IndExeDR = Enumerations.DscRcgGlobal_IndExeDR.n1; m_IsValidIndExeDR= value;
				}
			}
		}

		public override string Namespace { get { return "http://www.sii.cl/SiiDte"; } }
		#endregion

		public override XmlObjectBase GetBase()
		{
			return this;
		}
	}
}
