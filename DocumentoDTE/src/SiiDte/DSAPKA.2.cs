using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte
{
	[XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.ExplicitGroup,XmlObjectBase.XmlElementType.Complex,"DSAPK","http://www.sii.cl/SiiDte", true, false, default(Conversions.ConversionType), null, false)]
	public class DSAPKA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
	{
		#region Property Data
		protected BinaryData m_P;
		protected BinaryData m_Q;
		protected BinaryData m_G;
		protected BinaryData m_Y;
		#endregion

		#region Constructors
		public DSAPKA()
		{
			_elementName = "DSAPK";
			Init();
		}

		/// <summary>
		/// Lets a parent store this element under another name; Clone passes the current name on
		/// through this constructor.
		/// </summary>
		public DSAPKA(string elementName)
		{
			_elementName = elementName;
			Init();
		}
		#endregion

		#region Help Methods
		protected override void Init()
		{
			// Every construction writes 0 to this shared static field, so creating any instance
			// resets it for all code that reads it.
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
			m_P = BinaryData.Empty;
			m_Q = BinaryData.Empty;
			m_G = BinaryData.Empty;
			m_Y = BinaryData.Empty;
		}

		public override object Clone()
		{
			DSAPKA anotherobject;
			anotherobject = new DSAPKA(_elementName);
			// Fields are assigned directly, so CheckElementRestriction does not run again and the
			// clone holds the same BinaryData values as this object.
			anotherobject.m_P = m_P;
			anotherobject.m_Q = m_Q;
			anotherobject.m_G = m_G;
			anotherobject.m_Y = m_Y;
			return anotherobject;
		}
		#endregion

		#region Property Accessors
		protected override string TargetNamespace { get { return "http://www.sii.cl/SiiDte"; } }

		[ElementInfoSeqPrimMndAttribute("P","http://www.sii.cl/SiiDte", null
				,Conversions.ConversionType.Base64, null
				, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1","-1", "", "", "", "","-1")]
		public BinaryData P
		{
			get { return m_P;  }
			// The index given to CheckElementRestriction is the element's position in the P, Q, G,
			// Y sequence (0 to 3). The check runs before the store, so if it throws, the field
			// keeps its old value.
			set { CheckElementRestriction(0, value); m_P = value;	}
		}


		[ElementInfoSeqPrimMndAttribute("Q","http://www.sii.cl/SiiDte", null
				,Conversions.ConversionType.Base64, null
				, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1","-1", "", "", "", "","-1")]
		public BinaryData Q
		{
			get { return m_Q;  }
			set { CheckElementRestriction(1, value); m_Q = value;	}
		}


		[ElementInfoSeqPrimMndAttribute("G","http://www.sii.cl/SiiDte", null
				,Conversions.ConversionType.Base64, null
				, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1","-1", "", "", "", "","-1")]
		public BinaryData G
		{
			get { return m_G;  }
			set { CheckElementRestriction(2, value); m_G = value;	}
		}


		[ElementInfoSeqPrimMndAttribute("Y","http://www.sii.cl/SiiDte", null
				,Conversions.ConversionType.Base64, null
				, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1","-1", "", "", "", "","-1")]
		public BinaryData Y
		{
			get { return m_Y;  }
			set { CheckElementRestriction(3, value); m_Y = value;	}
		}

		public override string Namespace { get { return "http://www.sii.cl/SiiDte"; } }
		#endregion

		public override XmlObjectBase GetBase()
		{
			return this;
		}
	}
}
