using LibCV.LibroCV_v10Lib;
using LibCV.SiiDte;
using LiquidTechnologies.Runtime.Net20;

namespace LibCV.SiiDte
{
	#region Class TotIVANoRec Declaration
	
	/// <summary>
	/// Definition of class TotIVANoRec.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,XmlObjectBase.XmlElementType.Element,"TotIVANoRec","http://www.sii.cl/SiiDte",true,false,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None,null,false)]
	public class TotIVANoRec : LibCV.LibroCV_v10Lib.XmlCommonBase
	{
	
		#region Constructors
	
		/// <summary>
		/// Constructor with default element name "TotIVANoRec".
		/// </summary>
		public TotIVANoRec()
		{
		
			// Assign default element name and initialize all members to default.
			this._elementName = "TotIVANoRec";
			this.Init();
		}	
	
		/// <summary>
		/// Constructor with element name.
		/// </summary>
		/// <param name="elementName">Name of the element.</param>
		public TotIVANoRec(string elementName)
		{
		
			// Assign element name and initialize all members to default.
			this._elementName = elementName;
			this.Init();
		}	
		#endregion

		/// <summary>
		/// Initialise all members to their default value.
		/// </summary>
		protected override void Init()
		{
		
			// Set the initial state
			Registration.iRegistrationIndicator = 0;
	
			// Initialize all class members
			
				this.m_CodIVANoRec = Enumerations.TotIVANoRec_CodIVANoRec.n1;
			
			this.m_TotOpIVANoRec = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
			this.m_IsValidTotOpIVANoRec = false;
				this.m_TotMntIVANoRec = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
			
		}
		
		/// <summary>
		/// Returns a complete copy of this object.
		/// </summary>
		/// <returns>A complete copy of the current instance.</returns>
		public override object Clone()
		{		
			TotIVANoRec ouT = new TotIVANoRec(this._elementName);
			
				ouT.m_CodIVANoRec = this.m_CodIVANoRec;
								ouT.m_TotOpIVANoRec = this.m_TotOpIVANoRec;
			ouT.m_IsValidTotOpIVANoRec = this.m_IsValidTotOpIVANoRec;
						ouT.m_TotMntIVANoRec = this.m_TotMntIVANoRec;
							
			return ouT;		
		}
		
		/// <summary>
		/// Base property implementation.
		/// </summary>
		protected override string  TargetNamespace
		{
			get
			{
			 	return "http://www.sii.cl/SiiDte";
			}
		}
		

		#region properties declaration

		[ElementInfoSeqEnumMnd("CodIVANoRec", "http://www.sii.cl/SiiDte", null, typeof(Enumerations),"TotIVANoRec_CodIVANoRecFromString","TotIVANoRec_CodIVANoRecToString")]
		public LibCV.SiiDte.Enumerations.TotIVANoRec_CodIVANoRec CodIVANoRec
		{
			get
			{			
				return this.m_CodIVANoRec;
			}
			set
			{
				this.m_CodIVANoRec = value;
			}
		} 
		
		[ElementInfoSeqPrimOpt("TotOpIVANoRec", "http://www.sii.cl/SiiDte", "IsValidTotOpIVANoRec", null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer,null,LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","","","","","-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger TotOpIVANoRec
		{
			get
			{	
				if (!this.m_IsValidTotOpIVANoRec)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TotOpIVANoRec is not valid. Set TotOpIVANoRecValid = true");
				}
				return this.m_TotOpIVANoRec;
			}
			set
			{
				CheckElementRestriction(1, value);
		
				this.m_IsValidTotOpIVANoRec = true;
				this.m_TotOpIVANoRec = value;
			}
		} 
		
		public bool IsValidTotOpIVANoRec
		{
			get
			{
				return this.m_IsValidTotOpIVANoRec;
			}
			set
			{
				if (value != this.m_IsValidTotOpIVANoRec)
				{
					this.TotOpIVANoRec = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
					this.m_IsValidTotOpIVANoRec = value;
				}
			}
		}
		
		[ElementInfoSeqPrimMnd("TotMntIVANoRec", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer,null,LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","","","","","-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger TotMntIVANoRec
		{
			
			get
			{			
				return this.m_TotMntIVANoRec;
			}
			set
			{
				CheckElementRestriction(2, value);
		
				this.m_TotMntIVANoRec = value;
			}
		} 
		#endregion

		#region accessors	
		/// <summary>
		/// Returns the namespace of the class.
		/// </summary>
		public override string Namespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
			
		/// <summary>
		/// Gets a reference to the XmlObjectBase instance of the class.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}
	
		#endregion

		#region member variables
		
		protected LibCV.SiiDte.Enumerations.TotIVANoRec_CodIVANoRec m_CodIVANoRec;
		
		protected bool m_IsValidTotOpIVANoRec;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_TotOpIVANoRec;
		
				protected LiquidTechnologies.Runtime.Net20.BigInteger m_TotMntIVANoRec;
		#endregion
	}
	#endregion

	#region Class TotIVANoRecA Declaration
	
	/// <summary>
	/// Definition of class TotIVANoRecA.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,XmlObjectBase.XmlElementType.Element,"TotIVANoRec","http://www.sii.cl/SiiDte",true,false,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None,null,false)]
	public class TotIVANoRecA : LibCV.LibroCV_v10Lib.XmlCommonBase
	{
	
		#region Constructors
	
		/// <summary>
		/// Constructor with default element name "TotIVANoRec".
		/// </summary>
		public TotIVANoRecA()
		{
		
			// Assign default element name and initialize all members to default.
			this._elementName = "TotIVANoRec";
			this.Init();
		}	
	
		/// <summary>
		/// Constructor with element name.
		/// </summary>
		/// <param name="elementName">Name of the element.</param>
		public TotIVANoRecA(string elementName)
		{
		
			// Assign element name and initialize all members to default.
			this._elementName = elementName;
			this.Init();
		}	
		#endregion

		/// <summary>
		/// Initialise all members to their default value.
		/// </summary>
		protected override void Init()
		{
		
			// Set the initial state
			Registration.iRegistrationIndicator = 0;
	
			// Initialize all class members
			
				this.m_CodIVANoRec = Enumerations.TotIVANoRecA_CodIVANoRec.n1;
			
			this.m_TotOpIVANoRec = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
			this.m_IsValidTotOpIVANoRec = false;
				this.m_TotMntIVANoRec = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
			
		}
		
		/// <summary>
		/// Returns a complete copy of this object.
		/// </summary>
		/// <returns>A complete copy of the current instance.</returns>
		public override object Clone()
		{		
			TotIVANoRecA ouT = new TotIVANoRecA(this._elementName);
			
				ouT.m_CodIVANoRec = this.m_CodIVANoRec;
								ouT.m_TotOpIVANoRec = this.m_TotOpIVANoRec;
			ouT.m_IsValidTotOpIVANoRec = this.m_IsValidTotOpIVANoRec;
						ouT.m_TotMntIVANoRec = this.m_TotMntIVANoRec;
							
			return ouT;		
		}
		
		/// <summary>
		/// Base property implementation.
		/// </summary>
		protected override string  TargetNamespace
		{
			get
			{
			 	return "http://www.sii.cl/SiiDte";
			}
		}
		

		#region properties declaration

		[ElementInfoSeqEnumMnd("CodIVANoRec", "http://www.sii.cl/SiiDte", null, typeof(Enumerations),"TotIVANoRecA_CodIVANoRecFromString","TotIVANoRecA_CodIVANoRecToString")]
		public LibCV.SiiDte.Enumerations.TotIVANoRecA_CodIVANoRec CodIVANoRec
		{
			get
			{			
				return this.m_CodIVANoRec;
			}
			set
			{
				this.m_CodIVANoRec = value;
			}
		} 
		
		[ElementInfoSeqPrimOpt("TotOpIVANoRec", "http://www.sii.cl/SiiDte", "IsValidTotOpIVANoRec", null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer,null,LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","1","","","","-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger TotOpIVANoRec
		{
			get
			{	
				if (!this.m_IsValidTotOpIVANoRec)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TotOpIVANoRec is not valid. Set TotOpIVANoRecValid = true");
				}
				return this.m_TotOpIVANoRec;
			}
			set
			{
				CheckElementRestriction(1, value);
		
				this.m_IsValidTotOpIVANoRec = true;
				this.m_TotOpIVANoRec = value;
			}
		} 
		
		public bool IsValidTotOpIVANoRec
		{
			get
			{
				return this.m_IsValidTotOpIVANoRec;
			}
			set
			{
				if (value != this.m_IsValidTotOpIVANoRec)
				{
					this.m_TotOpIVANoRec = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
					this.m_IsValidTotOpIVANoRec = value;
				}
			}
		}
		
		[ElementInfoSeqPrimMnd("TotMntIVANoRec", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer,null,LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","0","","","","-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger TotMntIVANoRec
		{
			
			get
			{			
				return this.m_TotMntIVANoRec;
			}
			set
			{
				CheckElementRestriction(2, value);
		
				this.m_TotMntIVANoRec = value;
			}
		} 
		#endregion

		#region accessors	
		/// <summary>
		/// Returns the namespace of the class.
		/// </summary>
		public override string Namespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
			
		/// <summary>
		/// Gets a reference to the XmlObjectBase instance of the class.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}
	
		#endregion

		#region member variables
		
		protected LibCV.SiiDte.Enumerations.TotIVANoRecA_CodIVANoRec m_CodIVANoRec;
		
		protected bool m_IsValidTotOpIVANoRec;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_TotOpIVANoRec;
		
				protected LiquidTechnologies.Runtime.Net20.BigInteger m_TotMntIVANoRec;
		#endregion
	}
	#endregion

	#region Class TotLiquidaciones Declaration
	
	/// <summary>
	/// Definition of class TotLiquidaciones.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,XmlObjectBase.XmlElementType.Element,"TotLiquidaciones","http://www.sii.cl/SiiDte",true,false,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None,null,false)]
	public class TotLiquidaciones : LibCV.LibroCV_v10Lib.XmlCommonBase
	{
	
		#region Constructors
	
		/// <summary>
		/// Constructor with default element name "TotLiquidaciones".
		/// </summary>
		public TotLiquidaciones()
		{
		
			// Assign default element name and initialize all members to default.
			this._elementName = "TotLiquidaciones";
			this.Init();
		}	
	
		/// <summary>
		/// Constructor with element name.
		/// </summary>
		/// <param name="elementName">Name of the element.</param>
		public TotLiquidaciones(string elementName)
		{
		
			// Assign element name and initialize all members to default.
			this._elementName = elementName;
			this.Init();
		}	
		#endregion

		/// <summary>
		/// Initialise all members to their default value.
		/// </summary>
		protected override void Init()
		{
		
			// Set the initial state
			Registration.iRegistrationIndicator = 0;
	
			// Initialize all class members
			
			this.m_TotValComNeto = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
			this.m_IsValidTotValComNeto = false;
			this.m_TotValComExe = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
			this.m_IsValidTotValComExe = false;
			this.m_TotValComIVA = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
			this.m_IsValidTotValComIVA = false;
			
		}
		
		/// <summary>
		/// Returns a complete copy of this object.
		/// </summary>
		/// <returns>A complete copy of the current instance.</returns>
		public override object Clone()
		{		
			TotLiquidaciones ouT = new TotLiquidaciones(this._elementName);
			
					ouT.m_TotValComNeto = this.m_TotValComNeto;
			ouT.m_IsValidTotValComNeto = this.m_IsValidTotValComNeto;
						ouT.m_TotValComExe = this.m_TotValComExe;
			ouT.m_IsValidTotValComExe = this.m_IsValidTotValComExe;
						ouT.m_TotValComIVA = this.m_TotValComIVA;
			ouT.m_IsValidTotValComIVA = this.m_IsValidTotValComIVA;
													
			return ouT;		
		}
		
		/// <summary>
		/// Base property implementation.
		/// </summary>
		protected override string  TargetNamespace
		{
			get
			{
			 	return "http://www.sii.cl/SiiDte";
			}
		}
		

		#region properties declaration

		[ElementInfoSeqPrimOpt("TotValComNeto", "http://www.sii.cl/SiiDte", "IsValidTotValComNeto", null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer,null,LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","","","","","-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger TotValComNeto
		{
			get
			{	
				if (!this.m_IsValidTotValComNeto)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TotValComNeto is not valid. Set TotValComNetoValid = true");
				}
				return this.m_TotValComNeto;
			}
			set
			{
				CheckElementRestriction(0, value);
		
				this.m_IsValidTotValComNeto = true;
				this.m_TotValComNeto = value;
			}
		} 
		
		public bool IsValidTotValComNeto
		{
			get
			{
				return this.m_IsValidTotValComNeto;
			}
			set
			{
				if (value != this.m_IsValidTotValComNeto)
				{
					this.TotValComNeto = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
					this.m_IsValidTotValComNeto = value;
				}
			}
		}
		
		[ElementInfoSeqPrimOpt("TotValComExe", "http://www.sii.cl/SiiDte", "IsValidTotValComExe", null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer,null,LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","","","","","-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger TotValComExe
		{
			get
			{	
				if (!this.m_IsValidTotValComExe)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TotValComExe is not valid. Set TotValComExeValid = true");
				}
				return this.m_TotValComExe;
			}
			set
			{
				CheckElementRestriction(1, value);
		
				this.m_IsValidTotValComExe = true;
				this.m_TotValComExe = value;
			}
		} 
		
		public bool IsValidTotValComExe
		{
			get
			{
				return this.m_IsValidTotValComExe;
			}
			set
			{
				if (value != this.m_IsValidTotValComExe)
				{
					this.TotValComExe = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
					this.m_IsValidTotValComExe = value;
				}
			}
		}
		
		[ElementInfoSeqPrimOpt("TotValComIVA", "http://www.sii.cl/SiiDte", "IsValidTotValComIVA", null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer,null,LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","","","","","-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger TotValComIVA
		{
			get
			{	
				if (!this.m_IsValidTotValComIVA)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TotValComIVA is not valid. Set TotValComIVAValid = true");
				}
				return this.m_TotValComIVA;
			}
			set
			{
				CheckElementRestriction(2, value);
		
				this.m_IsValidTotValComIVA = true;
				this.m_TotValComIVA = value;
			}
		} 
		
		public bool IsValidTotValComIVA
		{
			get
			{
				return this.m_IsValidTotValComIVA;
			}
			set
			{
				if (value != this.m_IsValidTotValComIVA)
				{
					this.TotValComIVA = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
					this.m_IsValidTotValComIVA = value;
				}
			}
		}
		#endregion

		#region accessors	
		/// <summary>
		/// Returns the namespace of the class.
		/// </summary>
		public override string Namespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
			
		/// <summary>
		/// Gets a reference to the XmlObjectBase instance of the class.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}
	
		#endregion

		#region member variables
		
		protected bool m_IsValidTotValComNeto;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_TotValComNeto;
		protected bool m_IsValidTotValComExe;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_TotValComExe;
		protected bool m_IsValidTotValComIVA;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_TotValComIVA;
								#endregion
	}
	#endregion

	#region Class TotLiquidacionesA Declaration
	
	/// <summary>
	/// Definition of class TotLiquidacionesA.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,XmlObjectBase.XmlElementType.Element,"TotLiquidaciones","http://www.sii.cl/SiiDte",true,false,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None,null,false)]
	public class TotLiquidacionesA : LibCV.LibroCV_v10Lib.XmlCommonBase
	{
	
		#region Constructors
	
		/// <summary>
		/// Constructor with default element name "TotLiquidaciones".
		/// </summary>
		public TotLiquidacionesA()
		{
		
			// Assign default element name and initialize all members to default.
			this._elementName = "TotLiquidaciones";
			this.Init();
		}	
	
		/// <summary>
		/// Constructor with element name.
		/// </summary>
		/// <param name="elementName">Name of the element.</param>
		public TotLiquidacionesA(string elementName)
		{
		
			// Assign element name and initialize all members to default.
			this._elementName = elementName;
			this.Init();
		}	
		#endregion

		/// <summary>
		/// Initialise all members to their default value.
		/// </summary>
		protected override void Init()
		{
		
			// Set the initial state
			Registration.iRegistrationIndicator = 0;
	
			// Initialize all class members
			
			this.m_TotValComNeto = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
			this.m_IsValidTotValComNeto = false;
			this.m_TotValComExe = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
			this.m_IsValidTotValComExe = false;
			this.m_TotValComIVA = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
			this.m_IsValidTotValComIVA = false;
			
		}
		
		/// <summary>
		/// Returns a complete copy of this object.
		/// </summary>
		/// <returns>A complete copy of the current instance.</returns>
		public override object Clone()
		{		
			TotLiquidacionesA ouT = new TotLiquidacionesA(this._elementName);
			
					ouT.m_TotValComNeto = this.m_TotValComNeto;
			ouT.m_IsValidTotValComNeto = this.m_IsValidTotValComNeto;
						ouT.m_TotValComExe = this.m_TotValComExe;
			ouT.m_IsValidTotValComExe = this.m_IsValidTotValComExe;
						ouT.m_TotValComIVA = this.m_TotValComIVA;
			ouT.m_IsValidTotValComIVA = this.m_IsValidTotValComIVA;
													
			return ouT;		
		}
		
		/// <summary>
		/// Base property implementation.
		/// </summary>
		protected override string  TargetNamespace
		{
			get
			{
			 	return "http://www.sii.cl/SiiDte";
			}
		}
		

		#region properties declaration

		[ElementInfoSeqPrimOpt("TotValComNeto", "http://www.sii.cl/SiiDte", "IsValidTotValComNeto", null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer,null,LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","","","","","-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger TotValComNeto
		{
			get
			{	
				if (!this.m_IsValidTotValComNeto)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TotValComNeto is not valid. Set TotValComNetoValid = true");
				}
				return this.m_TotValComNeto;
			}
			set
			{
				CheckElementRestriction(0, value);
		
				this.m_IsValidTotValComNeto = true;
				this.m_TotValComNeto = value;
			}
		} 
		
		public bool IsValidTotValComNeto
		{
			get
			{
				return this.m_IsValidTotValComNeto;
			}
			set
			{
				if (value != this.m_IsValidTotValComNeto)
				{
					this.TotValComNeto = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
					this.m_IsValidTotValComNeto = value;
				}
			}
		}
		
		[ElementInfoSeqPrimOpt("TotValComExe", "http://www.sii.cl/SiiDte", "IsValidTotValComExe", null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer,null,LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","","","","","-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger TotValComExe
		{
			get
			{	
				if (!this.m_IsValidTotValComExe)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TotValComExe is not valid. Set TotValComExeValid = true");
				}
				return this.m_TotValComExe;
			}
			set
			{
				CheckElementRestriction(1, value);
		
				this.m_IsValidTotValComExe = true;
				this.m_TotValComExe = value;
			}
		} 
		
		public bool IsValidTotValComExe
		{
			get
			{
				return this.m_IsValidTotValComExe;
			}
			set
			{
				if (value != this.m_IsValidTotValComExe)
				{
					this.TotValComExe = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
					this.m_IsValidTotValComExe = value;
				}
			}
		}
		
		[ElementInfoSeqPrimOpt("TotValComIVA", "http://www.sii.cl/SiiDte", "IsValidTotValComIVA", null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer,null,LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","","","","","-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger TotValComIVA
		{
			get
			{	
				if (!this.m_IsValidTotValComIVA)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TotValComIVA is not valid. Set TotValComIVAValid = true");
				}
				return this.m_TotValComIVA;
			}
			set
			{
				CheckElementRestriction(2, value);
		
				this.m_IsValidTotValComIVA = true;
				this.m_TotValComIVA = value;
			}
		} 
		
		public bool IsValidTotValComIVA
		{
			get
			{
				return this.m_IsValidTotValComIVA;
			}
			set
			{
				if (value != this.m_IsValidTotValComIVA)
				{
					this.TotValComIVA = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
					this.m_IsValidTotValComIVA = value;
				}
			}
		}
		#endregion

		#region accessors	
		/// <summary>
		/// Returns the namespace of the class.
		/// </summary>
		public override string Namespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
			
		/// <summary>
		/// Gets a reference to the XmlObjectBase instance of the class.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}
	
		#endregion

		#region member variables
		
		protected bool m_IsValidTotValComNeto;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_TotValComNeto;
		protected bool m_IsValidTotValComExe;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_TotValComExe;
		protected bool m_IsValidTotValComIVA;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_TotValComIVA;
								#endregion
	}
	#endregion

	#region Class TotOtrosImp Declaration
	
	/// <summary>
	/// Definition of class TotOtrosImp.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,XmlObjectBase.XmlElementType.Element,"TotOtrosImp","http://www.sii.cl/SiiDte",true,false,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None,null,false)]
	public class TotOtrosImp : LibCV.LibroCV_v10Lib.XmlCommonBase
	{
	
		#region Constructors
	
		/// <summary>
		/// Constructor with default element name "TotOtrosImp".
		/// </summary>
		public TotOtrosImp()
		{
		
			// Assign default element name and initialize all members to default.
			this._elementName = "TotOtrosImp";
			this.Init();
		}	
	
		/// <summary>
		/// Constructor with element name.
		/// </summary>
		/// <param name="elementName">Name of the element.</param>
		public TotOtrosImp(string elementName)
		{
		
			// Assign element name and initialize all members to default.
			this._elementName = elementName;
			this.Init();
		}	
		#endregion

		/// <summary>
		/// Initialise all members to their default value.
		/// </summary>
		protected override void Init()
		{
		
			// Set the initial state
			Registration.iRegistrationIndicator = 0;
	
			// Initialize all class members
			
				this.m_CodImp = Enumerations.ImptoType.n14;
			
				this.m_TotMntImp = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
			
		}
		
		/// <summary>
		/// Returns a complete copy of this object.
		/// </summary>
		/// <returns>A complete copy of the current instance.</returns>
		public override object Clone()
		{		
			TotOtrosImp ouT = new TotOtrosImp(this._elementName);
			
				ouT.m_CodImp = this.m_CodImp;
								ouT.m_TotMntImp = this.m_TotMntImp;
							
			return ouT;		
		}
		
		/// <summary>
		/// Base property implementation.
		/// </summary>
		protected override string  TargetNamespace
		{
			get
			{
			 	return "http://www.sii.cl/SiiDte";
			}
		}
		

		#region properties declaration

		[ElementInfoSeqEnumMnd("CodImp", "http://www.sii.cl/SiiDte", null, typeof(Enumerations),"ImptoTypeFromString","ImptoTypeToString")]
		public LibCV.SiiDte.Enumerations.ImptoType CodImp
		{
			get
			{			
				return this.m_CodImp;
			}
			set
			{
				this.m_CodImp = value;
			}
		} 
		
		[ElementInfoSeqPrimMnd("TotMntImp", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer,null,LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","","","","","-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger TotMntImp
		{
			
			get
			{			
				return this.m_TotMntImp;
			}
			set
			{
				CheckElementRestriction(1, value);
		
				this.m_TotMntImp = value;
			}
		} 
		#endregion

		#region accessors	
		/// <summary>
		/// Returns the namespace of the class.
		/// </summary>
		public override string Namespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
			
		/// <summary>
		/// Gets a reference to the XmlObjectBase instance of the class.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}
	
		#endregion

		#region member variables
		
		protected LibCV.SiiDte.Enumerations.ImptoType m_CodImp;
		
				protected LiquidTechnologies.Runtime.Net20.BigInteger m_TotMntImp;
		#endregion
	}
	#endregion

	#region Class TotOtrosImpA Declaration
	
	/// <summary>
	/// Definition of class TotOtrosImpA.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,XmlObjectBase.XmlElementType.Element,"TotOtrosImp","http://www.sii.cl/SiiDte",true,false,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None,null,false)]
	public class TotOtrosImpA : LibCV.LibroCV_v10Lib.XmlCommonBase
	{
	
		#region Constructors
	
		/// <summary>
		/// Constructor with default element name "TotOtrosImp".
		/// </summary>
		public TotOtrosImpA()
		{
		
			// Assign default element name and initialize all members to default.
			this._elementName = "TotOtrosImp";
			this.Init();
		}	
	
		/// <summary>
		/// Constructor with element name.
		/// </summary>
		/// <param name="elementName">Name of the element.</param>
		public TotOtrosImpA(string elementName)
		{
		
			// Assign element name and initialize all members to default.
			this._elementName = elementName;
			this.Init();
		}	
		#endregion

		/// <summary>
		/// Initialise all members to their default value.
		/// </summary>
		protected override void Init()
		{
		
			// Set the initial state
			Registration.iRegistrationIndicator = 0;
	
			// Initialize all class members
			
				this.m_CodImp = Enumerations.ImptoType.n14;
			
				this.m_TotMntImp = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
			
			this.m_FctImpAdic = 0;
			this.m_IsValidFctImpAdic = false;
			this.m_TotCredImp = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
			this.m_IsValidTotCredImp = false;
			
		}
		
		/// <summary>
		/// Returns a complete copy of this object.
		/// </summary>
		/// <returns>A complete copy of the current instance.</returns>
		public override object Clone()
		{		
			TotOtrosImpA ouT = new TotOtrosImpA(this._elementName);
			
				ouT.m_CodImp = this.m_CodImp;
								ouT.m_TotMntImp = this.m_TotMntImp;
							ouT.m_FctImpAdic = this.m_FctImpAdic;
			ouT.m_IsValidFctImpAdic = this.m_IsValidFctImpAdic;
						ouT.m_TotCredImp = this.m_TotCredImp;
			ouT.m_IsValidTotCredImp = this.m_IsValidTotCredImp;
								
			return ouT;		
		}
		
		/// <summary>
		/// Base property implementation.
		/// </summary>
		protected override string  TargetNamespace
		{
			get
			{
			 	return "http://www.sii.cl/SiiDte";
			}
		}
		

		#region properties declaration

		[ElementInfoSeqEnumMnd("CodImp", "http://www.sii.cl/SiiDte", null, typeof(Enumerations),"ImptoTypeFromString","ImptoTypeToString")]
		public LibCV.SiiDte.Enumerations.ImptoType CodImp
		{
			get
			{			
				return this.m_CodImp;
			}
			set
			{
				this.m_CodImp = value;
			}
		} 
		
		[ElementInfoSeqPrimMnd("TotMntImp", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer,null,LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","","","","","-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger TotMntImp
		{
			
			get
			{			
				return this.m_TotMntImp;
			}
			set
			{
				CheckElementRestriction(1, value);
		
				this.m_TotMntImp = value;
			}
		} 
		
		[ElementInfoSeqPrimOpt("FctImpAdic", "http://www.sii.cl/SiiDte", "IsValidFctImpAdic", null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.Decimal,null,LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","0.001","1.000","","","-1")]
		public decimal FctImpAdic
		{
			get
			{	
				if (!this.m_IsValidFctImpAdic)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property FctImpAdic is not valid. Set FctImpAdicValid = true");
				}
				return this.m_FctImpAdic;
			}
			set
			{
				CheckElementRestriction(2, value);
		
				this.m_IsValidFctImpAdic = true;
				this.m_FctImpAdic = value;
			}
		} 
		
		public bool IsValidFctImpAdic
		{
			get
			{
				return this.m_IsValidFctImpAdic;
			}
			set
			{
				if (value != this.m_IsValidFctImpAdic)
				{
					this.m_FctImpAdic = new decimal();
					this.m_IsValidFctImpAdic = value;
				}
			}
		}
		
		[ElementInfoSeqPrimOpt("TotCredImp", "http://www.sii.cl/SiiDte", "IsValidTotCredImp", null,LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.type_integer,null,LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","0","","","","-1")]
		public LiquidTechnologies.Runtime.Net20.BigInteger TotCredImp
		{
			get
			{	
				if (!this.m_IsValidTotCredImp)
				{
					throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property TotCredImp is not valid. Set TotCredImpValid = true");
				}
				return this.m_TotCredImp;
			}
			set
			{
				CheckElementRestriction(3, value);
		
				this.m_IsValidTotCredImp = true;
				this.m_TotCredImp = value;
			}
		} 
		
		public bool IsValidTotCredImp
		{
			get
			{
				return this.m_IsValidTotCredImp;
			}
			set
			{
				if (value != this.m_IsValidTotCredImp)
				{
					this.TotCredImp = (LiquidTechnologies.Runtime.Net20.BigInteger)0;
					this.m_IsValidTotCredImp = value;
				}
			}
		}
		#endregion

		#region accessors	
		/// <summary>
		/// Returns the namespace of the class.
		/// </summary>
		public override string Namespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
			
		/// <summary>
		/// Gets a reference to the XmlObjectBase instance of the class.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}
	
		#endregion

		#region member variables
		
		protected LibCV.SiiDte.Enumerations.ImptoType m_CodImp;
		
						protected LiquidTechnologies.Runtime.Net20.BigInteger m_TotMntImp;
				
		protected bool m_IsValidFctImpAdic;
		protected decimal m_FctImpAdic;
		
		protected bool m_IsValidTotCredImp;
		protected LiquidTechnologies.Runtime.Net20.BigInteger m_TotCredImp;
		#endregion
	}
	#endregion
}
