#pragma warning disable 1591

namespace DocumentoDTE.SiiDte
{
	using DocumentoDTE.EnvioDTE_v10Lib;
	using LiquidTechnologies.Runtime.Net20;
	using System;

	#region	Code for Class TransporteA
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Transporte", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class TransporteA : XmlCommonBase
	{
		protected bool	m_IsValidPatente;
		protected string	m_Patente;
		protected bool	m_IsValidRUTTrans;
		protected string	m_RUTTrans;
		protected DocumentoDTE.SiiDte.ChoferA	m_Chofer;
		protected bool	m_IsValidDirDest;
		protected string	m_DirDest;
		protected bool	m_IsValidCmnaDest;
		protected string	m_CmnaDest;
		protected bool	m_IsValidCiudadDest;
		protected string	m_CiudadDest;
		protected DocumentoDTE.SiiDte.AduanaA	m_Aduana;

		/// <summary>
		/// Default Constructor for TransporteA class.
		/// </summary>
		public TransporteA() : base()
		{
			_elementName = "Transporte";	// default element name for this type
			Init(); // initialise this instance
		}

		/// <summary>
		/// Constructor for TransporteA class with an alternative element name.
		/// </summary>
		/// <param name="elementName">: Alternative element name</param>
		public TransporteA(string elementName) : base()
		{
			_elementName = elementName;
			Init(); // initialise this instance
		}

		///<exclude/>
		protected override void			Init() // empty or initialise this instance
		{
			Registration.iRegistrationIndicator = 0;

			m_Patente					= "";      
			m_IsValidPatente			= false;
			m_RUTTrans					= "";      
			m_IsValidRUTTrans			= false;
			m_Chofer					= null;    
			m_DirDest					= "";      
			m_IsValidDirDest			= false;
			m_CmnaDest					= "";      
			m_IsValidCmnaDest			= false;
			m_CiudadDest				= "";      
			m_IsValidCiudadDest			= false;
			m_Aduana					= null;    		}

		// Object copy
		public override object		Clone()
		{
			TransporteA copyObj = new TransporteA(_elementName);
			copyObj.m_Patente					= m_Patente;
			copyObj.m_IsValidPatente			= m_IsValidPatente;
			copyObj.m_RUTTrans					= m_RUTTrans;
			copyObj.m_IsValidRUTTrans			= m_IsValidRUTTrans;
			copyObj.m_Chofer					= null;
			if(m_Chofer != null) copyObj.m_Chofer = (DocumentoDTE.SiiDte.ChoferA)m_Chofer.Clone();
			copyObj.m_DirDest					= m_DirDest;
			copyObj.m_IsValidDirDest			= m_IsValidDirDest;
			copyObj.m_CmnaDest					= m_CmnaDest;
			copyObj.m_IsValidCmnaDest			= m_IsValidCmnaDest;
			copyObj.m_CiudadDest				= m_CiudadDest;
			copyObj.m_IsValidCiudadDest			= m_IsValidCiudadDest;
			copyObj.m_Aduana					= null;
			if(m_Aduana != null) copyObj.m_Aduana = (DocumentoDTE.SiiDte.AduanaA)m_Aduana.Clone();
			return copyObj;
		}

		///<exclude/>
		protected override string TargetNamespace { get { return "http://www.sii.cl/SiiDte"; } } 

		#region Code for property Patente
		[ElementInfoSeqPrimOpt("Patente", "http://www.sii.cl/SiiDte", "IsValidPatente", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "8", "", "", "", "", "-1")]
		public string Patente
		{
			get 
			{ 
				if(!m_IsValidPatente) throw new LtInvalidStateException("The Property Patente is not valid. Set PatenteValid = true"); 
				return m_Patente;
			}
			set 
			{ 
				CheckElementRestriction(0, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPatente = true;
				m_Patente = value;
			}
		}

		 /// <summary>
		 /// Bool that indicates if property Patente is valid according to its element restrictions.
		 /// Set to true is data for this property is valid and can be read.
		 /// Set to false to indicate that this property should not be included when the parent
		 /// object is written - for example this sets a optional element to not exist.
		 ///</summary>
		public bool IsValidPatente
		{
			get{return m_IsValidPatente;}
			set
			{
				if(value != m_IsValidPatente)
				{
					Patente = "";
					m_IsValidPatente = value;
				}
			}		
		}
		#endregion
		#region Code for property RUTTrans
		[ElementInfoSeqPrimOpt("RUTTrans", "http://www.sii.cl/SiiDte", "IsValidRUTTrans", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
		public string RUTTrans
		{
			get 
			{ 
				if(!m_IsValidRUTTrans) throw new LtInvalidStateException("The Property RUTTrans is not valid. Set RUTTransValid = true"); 
				return m_RUTTrans;
			}
			set 
			{ 
				CheckElementRestriction(1, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidRUTTrans = true;
				m_RUTTrans = value;
			}
		}

		 /// <summary>
		 /// Bool that indicates if property RUTTrans is present; changing it checks no restrictions.
		 /// Set to true is data for this property is valid and can be read.
		 /// Set to false to indicate that this property should not be included when the parent
		 /// object is written - for example this sets a optional element to not exist.
		 ///</summary>
		public bool IsValidRUTTrans
		{
			get{return m_IsValidRUTTrans;}
			set
			{
				if(value != m_IsValidRUTTrans)
				{
					m_RUTTrans = "";
					m_IsValidRUTTrans = value;
				}
			}		
		}
		#endregion
		#region Code for property Chofer
		[ElementInfoSeqClsOpt("Chofer", "http://www.sii.cl/SiiDte", (XmlObjectBase.XmlElementType)(XmlObjectBase.XmlElementType.Element), typeof(DocumentoDTE.SiiDte.ChoferA))]
		public DocumentoDTE.SiiDte.ChoferA Chofer
		{
			get{return m_Chofer;}
			set
			{
				if(value == null)
				{
					m_Chofer = null;
                    return;
                }                
                SetElementName(value, "Chofer");
				m_Chofer = value;
			}
		}
		#endregion
		#region Code for property DirDest
		[ElementInfoSeqPrimOpt("DirDest", "http://www.sii.cl/SiiDte", "IsValidDirDest", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "70", "", "", "", "", "-1")]
		public string DirDest
		{
			get 
			{ 
				if(!m_IsValidDirDest) throw new LtInvalidStateException("The Property DirDest is not valid. Set DirDestValid = true"); 
				return m_DirDest;
			}
			set 
			{ 
				CheckElementRestriction(3, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidDirDest = true;
				m_DirDest = value;
			}
		}

		 /// <summary>
		 /// Bool that indicates if property DirDest is valid according to its element restrictions.
		 /// Set to true is data for this property is valid and can be read.
		 /// Set to false to indicate that this property should not be included when the parent
		 /// object is written - for example this sets a optional element to not exist.
		 ///</summary>
		public bool IsValidDirDest
		{
			get{return m_IsValidDirDest;}
			set
			{
				if(value != m_IsValidDirDest)
				{
					DirDest = "";
					m_IsValidDirDest = value;
				}
			}		
		}
		#endregion
		#region Code for property CmnaDest
		[ElementInfoSeqPrimOpt("CmnaDest", "http://www.sii.cl/SiiDte", "IsValidCmnaDest", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
		public string CmnaDest
		{
			get 
			{ 
				if(!m_IsValidCmnaDest) throw new LtInvalidStateException("The Property CmnaDest is not valid. Set CmnaDestValid = true"); 
				return m_CmnaDest;
			}
			set 
			{ 
				CheckElementRestriction(4, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidCmnaDest = true;
				m_CmnaDest = value;
			}
		}

		 /// <summary>
		 /// Bool that indicates if property CmnaDest is valid according to its element restrictions.
		 /// Set to true is data for this property is valid and can be read.
		 /// Set to false to indicate that this property should not be included when the parent
		 /// object is written - for example this sets a optional element to not exist.
		 ///</summary>
		public bool IsValidCmnaDest
		{
			get{return m_IsValidCmnaDest;}
			set
			{
				if(value != m_IsValidCmnaDest)
				{
					CmnaDest = "";
					m_IsValidCmnaDest = value;
				}
			}		
		}
		#endregion
		#region Code for property CiudadDest
		[ElementInfoSeqPrimOpt("CiudadDest", "http://www.sii.cl/SiiDte", "IsValidCiudadDest", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
		public string CiudadDest
		{
			get 
			{ 
				if(!m_IsValidCiudadDest) throw new LtInvalidStateException("The Property CiudadDest is not valid. Set CiudadDestValid = true"); 
				return m_CiudadDest;
			}
			set 
			{ 
				CheckElementRestriction(5, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidCiudadDest = true;
				m_CiudadDest = value;
			}
		}

		 /// <summary>
		 /// Bool that indicates if property CiudadDest is valid according to its element restrictions.
		 /// Set to true is data for this property is valid and can be read.
		 /// Set to false to indicate that this property should not be included when the parent
		 /// object is written - for example this sets a optional element to not exist.
		 ///</summary>
		public bool IsValidCiudadDest
		{
			get{return m_IsValidCiudadDest;}
			set
			{
				if(value != m_IsValidCiudadDest)
				{
					CiudadDest = "";
					m_IsValidCiudadDest = value;
				}
			}		
		}
		#endregion
		#region Code for property Aduana
		[ElementInfoSeqClsOpt("Aduana", "http://www.sii.cl/SiiDte", (XmlObjectBase.XmlElementType)(XmlObjectBase.XmlElementType.Element), typeof(DocumentoDTE.SiiDte.AduanaA))]
		public DocumentoDTE.SiiDte.AduanaA Aduana
		{
			get{return m_Aduana;}
			set
			{
				if(value == null)
				{
					m_Aduana = null;
                    return;
                }                
                SetElementName(value, "Aduana");
				m_Aduana = value;
			}
		}
		#endregion
	
		#region XmlCommonBase overrides
		public override string Namespace {get{return "http://www.sii.cl/SiiDte";}}
	    public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
		{ 
			return this;
		}
		#endregion
		
	}	
	#endregion
}
#pragma warning restore 1591
