/*
 * Holds the optional transport details of a shipment in the SiiDte namespace: plate, carrier tax
 * ID, driver, destination address, commune, city and customs. Each string element is paired with
 * an IsValid flag. Assigning the string runs the base restriction check for that element's index
 * and sets the flag, and reading it while the flag is clear throws LtInvalidStateException. Driver
 * and customs are nested ChoferA and AduanaA objects, where null means the element is absent. Init
 * puts every element in the absent state, and Clone rebuilds the same state with deep copies of
 * the nested objects.
 */
using System;
using DocumentoDTE.EnvioDTE_v10Lib;
using LiquidTechnologies.Runtime.Net20;




namespace DocumentoDTE.SiiDte
{
	
	
	[XmlObjectInfoAttribute(XmlElementGroupType.NoElementGroup, XmlElementType.ElementLocalNoNamespace, "Transporte", "http://www.sii.cl/SiiDte", true, false, ConversionType.None, null, false)]
	public class TransporteA : XmlCommonBase
	{
		
		
		/// <summary>
		/// True once Patente has been assigned; the getter refuses to return m_Patente while this
		/// is false. Each m_IsValid field below pairs with its string the same way.
		/// </summary>
		protected bool m_IsValidPatente;
		
		protected string m_Patente;
		
		protected bool m_IsValidRUTTrans;
		
		protected string m_RUTTrans;
		
		/// <summary>
		/// Null means the Chofer element is absent; class elements have no separate flag.
		/// </summary>
		protected ChoferA m_Chofer;
		
		protected bool m_IsValidDirDest;
		
		protected string m_DirDest;
		
		protected bool m_IsValidCmnaDest;
		
		protected string m_CmnaDest;
		
		protected bool m_IsValidCiudadDest;
		
		protected string m_CiudadDest;
		
		protected AduanaA m_Aduana;
		
		
		
		public TransporteA()
		{
			_elementName = "Transporte";
			Init();
		}
		
		
		/// <summary>
		/// Lets a parent give the element another name; Init still runs, so every instance starts
		/// with all elements absent.
		/// </summary>
		public TransporteA(string elementName)
		{
			_elementName = elementName;
			Init();
		}
		
		
		/// <summary>
		/// Empties every string, clears its flag and sets both nested objects to null, so a fresh
		/// object reads as having no transport elements.
		/// </summary>
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
			m_Patente = "";
			m_IsValidPatente = false;
			m_RUTTrans = "";
			m_IsValidRUTTrans = false;
			m_Chofer = null;
			m_DirDest = "";
			m_IsValidDirDest = false;
			m_CmnaDest = "";
			m_IsValidCmnaDest = false;
			m_CiudadDest = "";
			m_IsValidCiudadDest = false;
			m_Aduana = null;
		}
		
		
		/// <summary>
		/// Builds the copy with the name-taking constructor so it keeps this element name. Strings
		/// and flags are copied as they are, and ChoferA and AduanaA are cloned so the copy owns
		/// its own nested objects.
		/// </summary>
		public override object Clone()
		{
			TransporteA tmp = new TransporteA(_elementName);
			tmp.m_Patente = m_Patente;
			tmp.m_IsValidPatente = m_IsValidPatente;
			tmp.m_RUTTrans = m_RUTTrans;
			tmp.m_IsValidRUTTrans = m_IsValidRUTTrans;
			tmp.m_Chofer = null;
			if ((null != m_Chofer))
				tmp.m_Chofer = (ChoferA)(m_Chofer.Clone());
			tmp.m_DirDest = m_DirDest;
			tmp.m_IsValidDirDest = m_IsValidDirDest;
			tmp.m_CmnaDest = m_CmnaDest;
			tmp.m_IsValidCmnaDest = m_IsValidCmnaDest;
			tmp.m_CiudadDest = m_CiudadDest;
			tmp.m_IsValidCiudadDest = m_IsValidCiudadDest;
			tmp.m_Aduana = null;
			if ((null != m_Aduana))
				tmp.m_Aduana = (AduanaA)(m_Aduana.Clone());
			return tmp;
		}
		
		
		/// <summary>
		/// TargetNamespace and Namespace both return the SiiDte namespace.
		/// </summary>
		protected override string TargetNamespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		
		
		/// <summary>
		/// Optional element
		/// </summary>
		[ElementInfoSeqPrimOpt("Patente", "http://www.sii.cl/SiiDte", "IsValidPatente", null, ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "8", "", "", "", "", "-1")]
		public string Patente
		{
			get
			{
				// Reading before a value is set throws; for example new TransporteA().Patente
				// throws until Patente is assigned or IsValidPatente is set to true.
				if (!(m_IsValidPatente))
					throw new LtInvalidStateException("The Property Patente is not valid. Set PatenteValid = true");
				return m_Patente;
			}
			set
			{
				// The index is the element's position in the sequence: Patente 0, RUTTrans 1,
				// Chofer 2, DirDest 3, CmnaDest 4, CiudadDest 5, Aduana 6, and the class elements
				// are not checked here. The check runs before the whitespace step, so it sees the
				// value exactly as passed.
				base.CheckElementRestriction(0, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidPatente = true;
				m_Patente = value;
				return;
			}
		}
		
		
		/// <summary>
		/// IsValid indicator for optional element: Patente
		/// </summary>
		public bool IsValidPatente
		{
			get
			{
				return m_IsValidPatente;
			}
			set
			{
				// Only a change has any effect. The assignment goes through the Patente setter,
				// which empties the value and sets the flag to true, so the next line is needed to
				// store the requested flag. For example, setting false on "AB1234" leaves an empty
				// value with a false flag, and setting true leaves an empty but readable value.
				if ((value != m_IsValidPatente))
				{
					Patente = "";
					m_IsValidPatente = value;
				}
			}
		}
		
		
		/// <summary>
		/// Optional element
		/// </summary>
		[ElementInfoSeqPrimOpt("RUTTrans", "http://www.sii.cl/SiiDte", "IsValidRUTTrans", null, ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
		public string RUTTrans
		{
			get
			{
				if (!(m_IsValidRUTTrans))
					throw new LtInvalidStateException("The Property RUTTrans is not valid. Set RUTTransValid = true");
				return m_RUTTrans;
			}
			set
			{
				base.CheckElementRestriction(1, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidRUTTrans = true;
				m_RUTTrans = value;
				return;
			}
		}
		
		
		/// <summary>
		/// IsValid indicator for optional element: RUTTrans
		/// </summary>
		public bool IsValidRUTTrans
		{
			get
			{
				return m_IsValidRUTTrans;
			}
			set
			{
				// Same toggle as IsValidPatente, but the empty string is written to the field
				// directly, skipping the RUTTrans restriction check at index 1.
				if ((value != m_IsValidRUTTrans))
				{
					m_RUTTrans = "";
					m_IsValidRUTTrans = value;
				}
			}
		}
		
		
		/// <summary>
		/// Optional element
		/// </summary>
		[ElementInfoSeqClsOpt("Chofer", "http://www.sii.cl/SiiDte", XmlElementType.ElementLocalNoNamespace, typeof(ChoferA))]
		public ChoferA Chofer
		{
			get
			{
				return m_Chofer;
			}
			set
			{
				// Null removes the driver; any other object is stamped with the element name
				// Chofer, whatever name it was built with, and kept by reference.
				if ((null == value))
					m_Chofer = null;
				else
				{
					SetElementName(value, "Chofer");
					m_Chofer = value;
				}
			}
		}
		
		
		/// <summary>
		/// Optional element
		/// </summary>
		[ElementInfoSeqPrimOpt("DirDest", "http://www.sii.cl/SiiDte", "IsValidDirDest", null, ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "70", "", "", "", "", "-1")]
		public string DirDest
		{
			get
			{
				if (!(m_IsValidDirDest))
					throw new LtInvalidStateException("The Property DirDest is not valid. Set DirDestValid = true");
				return m_DirDest;
			}
			set
			{
				// Index 3, because Chofer occupies position 2 of the sequence.
				base.CheckElementRestriction(3, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidDirDest = true;
				m_DirDest = value;
				return;
			}
		}
		
		
		/// <summary>
		/// IsValid indicator for optional element: DirDest
		/// </summary>
		public bool IsValidDirDest
		{
			get
			{
				return m_IsValidDirDest;
			}
			set
			{
				if ((value != m_IsValidDirDest))
				{
					DirDest = "";
					m_IsValidDirDest = value;
				}
			}
		}
		
		
		/// <summary>
		/// Optional element
		/// </summary>
		[ElementInfoSeqPrimOpt("CmnaDest", "http://www.sii.cl/SiiDte", "IsValidCmnaDest", null, ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
		public string CmnaDest
		{
			get
			{
				if (!(m_IsValidCmnaDest))
					throw new LtInvalidStateException("The Property CmnaDest is not valid. Set CmnaDestValid = true");
				return m_CmnaDest;
			}
			set
			{
				base.CheckElementRestriction(4, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidCmnaDest = true;
				m_CmnaDest = value;
				return;
			}
		}
		
		
		/// <summary>
		/// IsValid indicator for optional element: CmnaDest
		/// </summary>
		public bool IsValidCmnaDest
		{
			get
			{
				return m_IsValidCmnaDest;
			}
			set
			{
				if ((value != m_IsValidCmnaDest))
				{
					CmnaDest = "";
					m_IsValidCmnaDest = value;
				}
			}
		}
		
		
		/// <summary>
		/// Optional element
		/// </summary>
		[ElementInfoSeqPrimOpt("CiudadDest", "http://www.sii.cl/SiiDte", "IsValidCiudadDest", null, ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "", "-1", "20", "", "", "", "", "-1")]
		public string CiudadDest
		{
			get
			{
				if (!(m_IsValidCiudadDest))
					throw new LtInvalidStateException("The Property CiudadDest is not valid. Set CiudadDestValid = true");
				return m_CiudadDest;
			}
			set
			{
				base.CheckElementRestriction(5, value);
				value = WhitespaceUtils.Preserve(value);
				m_IsValidCiudadDest = true;
				m_CiudadDest = value;
				return;
			}
		}
		
		
		/// <summary>
		/// IsValid indicator for optional element: CiudadDest
		/// </summary>
		public bool IsValidCiudadDest
		{
			get
			{
				return m_IsValidCiudadDest;
			}
			set
			{
				if ((value != m_IsValidCiudadDest))
				{
					CiudadDest = "";
					m_IsValidCiudadDest = value;
				}
			}
		}
		
		
		/// <summary>
		/// Optional element
		/// </summary>
		[ElementInfoSeqClsOpt("Aduana", "http://www.sii.cl/SiiDte", XmlElementType.ElementLocalNoNamespace, typeof(AduanaA))]
		public AduanaA Aduana
		{
			get
			{
				return m_Aduana;
			}
			set
			{
				// Same handling as Chofer: null removes the element, and otherwise the object is
				// renamed Aduana and kept by reference, so later changes to it show through this
				// object.
				if ((null == value))
					m_Aduana = null;
				else
				{
					SetElementName(value, "Aduana");
					m_Aduana = value;
				}
			}
		}
		
		
		public override string Namespace
		{
			get
			{
				return "http://www.sii.cl/SiiDte";
			}
		}
		
		
		/// <summary>
		/// Returns this object itself as its serialization base.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}
	}
}
