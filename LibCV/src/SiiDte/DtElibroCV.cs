/*
 * Defines object wrappers for XML elements in three namespaces, all derived from XmlCommonBase: a
 * two-way choice between LceCal and LceCoCertif, the Extranjero and IVANoRec value sequences, the
 * KeyInfo and KeyValue signature-key types, and the LceCal, LceCoCertif and LibroCompraVenta
 * roots. Each of these roots carries a fixed version attribute, a mandatory body object and a
 * Signature. Every constructor stores the element name and then calls Init, which writes 0 to the
 * static Registration.iRegistrationIndicator and resets the fields to their defaults. Choice
 * classes keep at most one branch set and record which one in _validElement. Sequence classes hold
 * their children directly, and optional strings are paired with IsValid flags. Clone builds a new
 * instance under the same element name and calls Clone on each non-null child object.
 */
using System;

using LiquidTechnologies.Runtime.Net20;

namespace LibCV.SiiDte
{
	/// <summary>
	/// Declared as a choice pseudo-element in the SiiDte namespace, while both of its branches are
	/// elements from the SiiLce namespace.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Choice,XmlObjectBase.XmlElementType.PseudoElement,"EnvioLibro_Choice","http://www.sii.cl/SiiDte",false,false,Conversions.ConversionType.None,null,false)]				
	public  class EnvioLibro_Choice : LibCV.LibroCV_v10Lib.XmlCommonBase
	{
	    #region Constructors and Init
		
		public EnvioLibro_Choice()
		{
			_elementName = "EnvioLibro_Choice";
			Init();
		}
		
		/// <summary>
		/// The name passed here is used instead of the default, so a parent can hold this object
		/// under a different element name.
		/// </summary>
		public EnvioLibro_Choice(string elementName)
		{
			_elementName = elementName;
			Init();
		}  
		
		/// <summary>
		/// Writes to a static field shared by every class in this file, then starts with no branch
		/// chosen: both fields are null and the selection is "".
		/// </summary>
		protected override void Init()
		{	
			LibCV.LibroCV_v10Lib.Registration.iRegistrationIndicator = 0;

			m_LceCal = null;					
			m_LceCoCertif = null;					
			
			_validElement = "";		
		
		}				

        /// <summary>
        /// Each branch setter calls this before storing its value, so both branches are nulled
        /// first. For example, after setting LceCal and then LceCoCertif, LceCal reads null and
        /// ChoiceSelectedElement reads "LceCoCertif".
        /// </summary>
        protected void ClearChoice(string selectedElement)
        {
		
			m_LceCal = null;					
			m_LceCoCertif = null;					
			
			_validElement = selectedElement;		
		
        }
	
	    /// <summary>
	    /// The new instance starts empty from its constructor, and each branch is then cloned only
	    /// when it is set. The selection string is copied as is, so it still names the branch that
	    /// is present.
	    /// </summary>
	    public override object Clone()
		{		
			EnvioLibro_Choice	cloneObject = new EnvioLibro_Choice(_elementName);
									
			cloneObject.m_LceCal = null;
			if (m_LceCal != null) 
			{
				cloneObject.m_LceCal = (LibCV.SiiLce.LceCal)m_LceCal.Clone();
			}
			cloneObject.m_LceCoCertif = null;
			if (m_LceCoCertif != null) 
			{
				cloneObject.m_LceCoCertif = (LibCV.SiiLce.LceCoCertif)m_LceCoCertif.Clone();
			}
			cloneObject._validElement = _validElement;
			
			return cloneObject;							
		}				
	    #endregion
	    
	    #region Properties

	
        protected override string TargetNamespace { get {return "http://www.sii.cl/SiiDte"; } }
	    
	    /// <summary>
	    /// Assigning a non-null value makes this the only selected branch. Assigning null also
	    /// clears the other branch, because ClearChoice("") nulls both fields and resets the
	    /// selection.
	    /// </summary>
	    [ElementInfoChoiceClsOpt("LceCal","http://www.sii.cl/SiiLce",XmlObjectBase.XmlElementType.Element,typeof(LibCV.SiiLce.LceCal))]		
		public LibCV.SiiLce.LceCal LceCal
	    {
	        get
	        {
				return m_LceCal;
	        }
	        set
	        {
				// The selection is decided before the field is stored: null gives "", and any
				// other value gives this branch's name.
				ClearChoice((value == null) ? "" : "LceCal"); 
						
				if	(value == null)        
				{
				    m_LceCal = null;
				}
				else
				{
					m_LceCal = value;
				}			
			}				
	    }
	
			
	    [ElementInfoChoiceClsOpt("LceCoCertif","http://www.sii.cl/SiiLce",XmlObjectBase.XmlElementType.Element,typeof(LibCV.SiiLce.LceCoCertif))]		
		public LibCV.SiiLce.LceCoCertif LceCoCertif
	    {
	        get
	        {
				return m_LceCoCertif;
	        }
	        set
	        {
				ClearChoice((value == null) ? "" : "LceCoCertif"); 
						
				if	(value == null)        
				{
				    m_LceCoCertif = null;
				}
				else
				{
					m_LceCoCertif = value;
				}			
			}				
	    }
	

	    /// <summary>
	    /// Returns "" when no branch is set; otherwise it returns the name of whichever setter last
	    /// stored a non-null value.
	    /// </summary>
	    public string ChoiceSelectedElement 
	    { 
	        get 
	        { 
	            return _validElement;
	        } 
	    }	

		#endregion

		#region Base Overrides

		public override String Namespace { get {return "http://www.sii.cl/SiiDte";} }

				
		public override XmlObjectBase GetBase() 
		{
			return this;
		}
		#endregion

		#region Private Member Variables

		protected LibCV.SiiLce.LceCal m_LceCal;
				
		protected LibCV.SiiLce.LceCoCertif m_LceCoCertif;
				
		/// <summary>
		/// Holds "", "LceCal" or "LceCoCertif", and is kept in step with the two fields only
		/// through ClearChoice.
		/// </summary>
		protected string _validElement;

		#endregion

	}
}

namespace LibCV.SiiDte
{
	/// <summary>
	///Class 'Extranjero'. Maps To XML Element 
	///		     'Extranjero'		
	///		 ''. 
	/// </summary>

	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,XmlObjectBase.XmlElementType.Element,"Extranjero","http://www.sii.cl/SiiDte",true,false,Conversions.ConversionType.None,null,false)]				
	public  class Extranjero : LibCV.LibroCV_v10Lib.XmlCommonBase
	{
	    #region Constructors and Init
		
		public Extranjero()
		{
			_elementName = "Extranjero";
			Init();
		}
		
		public Extranjero(string elementName)
		{
			_elementName = elementName;
			Init();
		}  
		
		/// <summary>
		/// Both strings start as "" and are marked not valid, so reading either one before it is
		/// set throws.
		/// </summary>
		protected override void Init()
		{	
			LibCV.LibroCV_v10Lib.Registration.iRegistrationIndicator = 0;

			m_NumId = "";
			m_IsValidNumId = false;
			
			m_Nacionalidad = "";
			m_IsValidNacionalidad = false;
			
		}				
		
	
	    public override object Clone()
		{		
			Extranjero	cloneObject = new Extranjero(_elementName);
						
			cloneObject.m_NumId = m_NumId;			
			cloneObject.m_IsValidNumId = m_IsValidNumId;
						
			cloneObject.m_Nacionalidad = m_Nacionalidad;			
			cloneObject.m_IsValidNacionalidad = m_IsValidNacionalidad;
						

			return cloneObject;							
		}				
	    #endregion
	    
	    #region Properties

	
        protected override string TargetNamespace { get {return "http://www.sii.cl/SiiDte"; } }
	
		/// <summary>
		/// An optional string element. Its validity is tracked by IsValidNumId, and whitespace is
		/// preserved.
		/// </summary>
		[ElementInfoSeqPrimOpt("NumId","http://www.sii.cl/SiiDte","IsValidNumId",null,Conversions.ConversionType.String,null,WhitespaceUtils.WhitespaceRule.Preserve,"","1","20","","","","","-1")]				  
		public string NumId  
		{ 
			get
			{
				// An empty or unset value is told apart from a missing one by the flag, not by the
				// string, so the getter refuses to read when the flag is false.
				if	(m_IsValidNumId == false)
				{
	 	     		throw new LtInvalidStateException("The Property NumId is not valid. Set NumIdValid = true");		     
				} 
				
				  return m_NumId;
					
			} 

			set 
			{
		        // Index 0 matches NumId's place as the first element of this sequence. The check
		        // runs on the raw value before whitespace handling.
		        CheckElementRestriction(0,value);
				value = WhitespaceUtils.Preserve(value);
								

				// Any successful assignment marks the element present, including an assignment of
				// "".
				m_IsValidNumId = true;
				
				   m_NumId = value ;
				    
				 				

			}
		}



		public bool IsValidNumId 
		{ 
			get
			{
			     return m_IsValidNumId;					
			}	


			set 
			{
			    // Only a real change of the flag has an effect, and it wipes the stored value in
			    // both directions. Turning the flag on this way leaves NumId as "" without running
			    // the restriction check.
			    if	(value != m_IsValidNumId)
			    {
			        m_NumId ="";
			        m_IsValidNumId  = value;
			    }
			}
		}
		[ElementInfoSeqPrimOpt("Nacionalidad","http://www.sii.cl/SiiDte","IsValidNacionalidad",null,Conversions.ConversionType.String,null,WhitespaceUtils.WhitespaceRule.Preserve,"","1","3","","","","","-1")]				  
		public string Nacionalidad  
		{ 
			get
			{
				if	(m_IsValidNacionalidad == false)
				{
	 	     		throw new LtInvalidStateException("The Property Nacionalidad is not valid. Set NacionalidadValid = true");		     
				} 
				
				  return m_Nacionalidad;
					
			} 

			set 
			{
		        // Index 1 matches Nacionalidad's place as the second element of this sequence.
		        CheckElementRestriction(1,value);
				value = WhitespaceUtils.Preserve(value);
								

				m_IsValidNacionalidad = true;
				
				   m_Nacionalidad = value ;
				    
				 				

			}
		}



		public bool IsValidNacionalidad 
		{ 
			get
			{
			     return m_IsValidNacionalidad;					
			}	


			set 
			{
			    // As with IsValidNumId, flipping the flag resets the stored value to "", and
			    // setting the flag to its current value changes nothing.
			    if	(value != m_IsValidNacionalidad)
			    {
			        m_Nacionalidad ="";
			        m_IsValidNacionalidad  = value;
			    }
			}
		}
		#endregion

		#region Base Overrides

		public override String Namespace { get {return "http://www.sii.cl/SiiDte";} }

				
		public override XmlObjectBase GetBase() 
		{
			return this;
		}
		#endregion

		#region Private Member Variables
		
		protected bool m_IsValidNumId;
				
		protected string m_NumId;
		
		protected bool m_IsValidNacionalidad;
				
		protected string m_Nacionalidad;
		

		#endregion

	}
}

namespace LibCV.SiiDte
{
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,XmlObjectBase.XmlElementType.Element,"IVANoRec","http://www.sii.cl/SiiDte",true,false,Conversions.ConversionType.None,null,false)]				
	public  class IVANoRec : LibCV.LibroCV_v10Lib.XmlCommonBase
	{
	    #region Constructors and Init
		
		public IVANoRec()
		{
			_elementName = "IVANoRec";
			Init();
		}
		
		public IVANoRec(string elementName)
		{
			_elementName = elementName;
			Init();
		}  
		
		/// <summary>
		/// Both elements are mandatory, so they start with concrete defaults instead of validity
		/// flags: code n1 and amount 0.
		/// </summary>
		protected override void Init()
		{	
			LibCV.LibroCV_v10Lib.Registration.iRegistrationIndicator = 0;

			m_CodIVANoRec = Enumerations.IVANoRec_CodIVANoRec.n1;
			
			m_MntIVANoRec = (BigInteger) 0;
			
		}				
		
	
	    public override object Clone()
		{		
			IVANoRec	cloneObject = new IVANoRec(_elementName);
						
			cloneObject.m_CodIVANoRec = m_CodIVANoRec;			
			
			cloneObject.m_MntIVANoRec = m_MntIVANoRec;			
			

			return cloneObject;							
		}				
	    #endregion
	    
	    #region Properties

	
        protected override string TargetNamespace { get {return "http://www.sii.cl/SiiDte"; } }
	
		[ElementInfoSeqEnumMnd("CodIVANoRec","http://www.sii.cl/SiiDte",null,typeof(Enumerations),"IVANoRec_CodIVANoRecFromString","IVANoRec_CodIVANoRecToString")]				  
		public Enumerations.IVANoRec_CodIVANoRec CodIVANoRec 
		{ 
			get
			{
				return m_CodIVANoRec;
					
			} 
			
			// The code is stored without any restriction check, unlike the amount.
			set 
			{
				m_CodIVANoRec = value ;
								
			}
		}
		/// <summary>
		/// The amount is mapped as an integer whose text has its whitespace collapsed.
		/// </summary>
		[ElementInfoSeqPrimMnd("MntIVANoRec","http://www.sii.cl/SiiDte",null,Conversions.ConversionType.type_integer,null,WhitespaceUtils.WhitespaceRule.Collapse,"","-1","-1","0","","","","-1")]				  
		public BigInteger MntIVANoRec  
		{ 
			get
			{
				  return m_MntIVANoRec;
					
			} 

			set 
			{
		        // Index 1 matches the amount's place as the second element. The enum code at index
		        // 0 has no check of its own.
		        CheckElementRestriction(1,value);
				

				
				   m_MntIVANoRec = value ;
				    
				 				

			}
		}
		#endregion

		#region Base Overrides

		public override String Namespace { get {return "http://www.sii.cl/SiiDte";} }

				
		public override XmlObjectBase GetBase() 
		{
			return this;
		}
		#endregion

		#region Private Member Variables

		protected Enumerations.IVANoRec_CodIVANoRec m_CodIVANoRec;
				
		protected BigInteger m_MntIVANoRec;
		

		#endregion

	}
}

namespace LibCV.ds
{
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,XmlObjectBase.XmlElementType.Element,"KeyInfo","http://www.w3.org/2000/09/xmldsig#",true,false,Conversions.ConversionType.None,null,false)]
	public  class KeyInfo : LibCV.LibroCV_v10Lib.XmlCommonBase
	{
	    #region Constructors and Init
		
		public KeyInfo()
		{
			_elementName = "KeyInfo";
			Init();
		}
		
		public KeyInfo(string elementName)
		{
			_elementName = elementName;
			Init();
		}  
		
		/// <summary>
		/// Both mandatory children are created up front under their element names, so a new KeyInfo
		/// never holds null children.
		/// </summary>
		protected override void Init()
		{	
			LibCV.LibroCV_v10Lib.Registration.iRegistrationIndicator = 0;

			m_KeyValue = new KeyValue("KeyValue");
							
			m_X509Data = new X509Data("X509Data");
			
		}				
		
	
	    /// <summary>
	    /// The child fields are set to null first and replaced only when the source child exists,
	    /// which covers children that were nulled out.
	    /// </summary>
	    public override object Clone()
		{		
			KeyInfo	cloneObject = new KeyInfo(_elementName);
						
					
			cloneObject.m_KeyValue = null;
			if (m_KeyValue != null) 
			{
				cloneObject.m_KeyValue = (KeyValue)m_KeyValue.Clone();
			}
			
					
			cloneObject.m_X509Data = null;
			if (m_X509Data != null) 
			{
				cloneObject.m_X509Data = (X509Data)m_X509Data.Clone();
			}
			

			return cloneObject;							
		}				
	    #endregion
	    
	    #region Properties

	
        protected override string TargetNamespace { get {return "http://www.w3.org/2000/09/xmldsig#"; } }
	
		[ElementInfoSeqClsMnd("KeyValue","http://www.w3.org/2000/09/xmldsig#",XmlObjectBase.XmlElementType.Element,typeof(KeyValue),false)]		  
		public KeyValue KeyValue  
		{ 
			get
			{
				return m_KeyValue;
					
			} 
			
			set 
			{
				// The mandatory check runs before anything is stored. The value is renamed only
				// when it is non-null, and only then is it assigned.
				Throw_IfPropertyIsNull(value,"KeyValue"); 
				// Renames the assigned object to KeyValue, whatever name it was constructed with.
				if (value != null) { SetElementName(value,"KeyValue"); };
				m_KeyValue = value ;
								
			}
		}
					
		[ElementInfoSeqClsMnd("X509Data","http://www.w3.org/2000/09/xmldsig#",XmlObjectBase.XmlElementType.Element,typeof(X509Data),true)]		  
		public X509Data X509Data  
		{ 
			get
			{
				return m_X509Data;
					
			} 
			
			set 
			{
				Throw_IfPropertyIsNull(value,"X509Data"); 
				// Same order as the KeyValue setter: the null check, then renaming to X509Data,
				// then storing.
				if (value != null) { SetElementName(value,"X509Data"); };
				m_X509Data = value ;
								
			}
		}
		#endregion

		#region Base Overrides

		public override String Namespace { get {return "http://www.w3.org/2000/09/xmldsig#";} }

				
		public override XmlObjectBase GetBase() 
		{
			return this;
		}
		#endregion

		#region Private Member Variables
		
		protected KeyValue m_KeyValue;
				
		protected X509Data m_X509Data;
				

		#endregion

	}
}

namespace LibCV.ds
{
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Choice,XmlObjectBase.XmlElementType.Element,"KeyValue","http://www.w3.org/2000/09/xmldsig#",true,false,Conversions.ConversionType.None,null,false)]				
	public  class KeyValue : LibCV.LibroCV_v10Lib.XmlCommonBase
	{
	    #region Constructors and Init
		
		public KeyValue()
		{
			_elementName = "KeyValue";
			Init();
		}
		
		public KeyValue(string elementName)
		{
			_elementName = elementName;
			Init();
		}  
		
		/// <summary>
		/// KeyValue is a choice, so it starts with neither RSAKeyValue nor DSAKeyValue chosen and
		/// with an empty selection.
		/// </summary>
		protected override void Init()
		{	
			LibCV.LibroCV_v10Lib.Registration.iRegistrationIndicator = 0;

			m_RSAKeyValue = null;					
			m_DSAKeyValue = null;					
			
			_validElement = "";		
		
		}				

        /// <summary>
        /// Nulls both key branches before the setter stores one. Setting DSAKeyValue after
        /// RSAKeyValue therefore leaves RSAKeyValue null and the selection set to "DSAKeyValue".
        /// </summary>
        protected void ClearChoice(string selectedElement)
        {
		
			m_RSAKeyValue = null;					
			m_DSAKeyValue = null;					
			
			_validElement = selectedElement;		
		
        }
	
	    public override object Clone()
		{		
			KeyValue	cloneObject = new KeyValue(_elementName);
									
			cloneObject.m_RSAKeyValue = null;
			if (m_RSAKeyValue != null) 
			{
				cloneObject.m_RSAKeyValue = (RSAKeyValue)m_RSAKeyValue.Clone();
			}
			cloneObject.m_DSAKeyValue = null;
			if (m_DSAKeyValue != null) 
			{
				cloneObject.m_DSAKeyValue = (DSAKeyValue)m_DSAKeyValue.Clone();
			}
			cloneObject._validElement = _validElement;
			
			return cloneObject;							
		}				
	    #endregion
	    
	    #region Properties

	
        protected override string TargetNamespace { get {return "http://www.w3.org/2000/09/xmldsig#"; } }
	    
	    [ElementInfoChoiceClsOpt("RSAKeyValue","http://www.w3.org/2000/09/xmldsig#",XmlObjectBase.XmlElementType.Element,typeof(RSAKeyValue))]		
		public RSAKeyValue RSAKeyValue
	    {
	        get
	        {
				return m_RSAKeyValue;
	        }
	        set
	        {
				// A null assignment clears both key branches and sets the selection to "".
				ClearChoice((value == null) ? "" : "RSAKeyValue"); 
						
				if	(value == null)        
				{
				    m_RSAKeyValue = null;
				}
				else
				{
				    
				    // Unlike EnvioLibro_Choice, this choice renames the chosen child to its
				    // element name before storing it.
				    SetElementName(value,"RSAKeyValue");

					m_RSAKeyValue = value;
				}			
			}				
	    }
	
			
	    [ElementInfoChoiceClsOpt("DSAKeyValue","http://www.w3.org/2000/09/xmldsig#",XmlObjectBase.XmlElementType.Element,typeof(DSAKeyValue))]		
		public DSAKeyValue DSAKeyValue
	    {
	        get
	        {
				return m_DSAKeyValue;
	        }
	        set
	        {
				ClearChoice((value == null) ? "" : "DSAKeyValue"); 
						
				if	(value == null)        
				{
				    m_DSAKeyValue = null;
				}
				else
				{
				    
				    SetElementName(value,"DSAKeyValue");

					m_DSAKeyValue = value;
				}			
			}				
	    }
	

	    public string ChoiceSelectedElement 
	    { 
	        get 
	        { 
	            return _validElement;
	        } 
	    }	

		#endregion

		#region Base Overrides

		public override String Namespace { get {return "http://www.w3.org/2000/09/xmldsig#";} }

				
		public override XmlObjectBase GetBase() 
		{
			return this;
		}
		#endregion

		#region Private Member Variables

		protected RSAKeyValue m_RSAKeyValue;
				
		protected DSAKeyValue m_DSAKeyValue;
				
		/// <summary>
		/// Holds "", "RSAKeyValue" or "DSAKeyValue" and is reported through ChoiceSelectedElement.
		/// </summary>
		protected string _validElement;

		#endregion

	}
}

namespace LibCV.SiiLce
{
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,XmlObjectBase.XmlElementType.Element,"LceCal","http://www.sii.cl/SiiLce",true,false,Conversions.ConversionType.None,null,false)]				
	public  class LceCal : LibCV.LibroCV_v10Lib.XmlCommonBase
	{
	    #region Constructors and Init
		
		public LceCal()
		{
			_elementName = "LceCal";
			Init();
		}
		
		public LceCal(string elementName)
		{
			_elementName = elementName;
			Init();
		}  
		
		protected override void Init()
		{	
			LibCV.LibroCV_v10Lib.Registration.iRegistrationIndicator = 0;

			// The version is fixed at 1.0, parsed from text with whitespace collapsed, and Version
			// accepts no other value.
			m_Version = Conversions.decimalFromString("1.0", LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse);
			
			m_DocumentoCal = new DocumentoCal("DocumentoCal");
			
			// Signature is optional here, so it starts null, while the mandatory DocumentoCal is
			// created immediately.
			m_Signature = null;			
		}				
		
	
	    public override object Clone()
		{		
			LceCal	cloneObject = new LceCal(_elementName);
						
			// Version is a value type and is copied directly, while the document and the signature
			// are cloned only when present.
			cloneObject.m_Version = m_Version; 						
			
					
			cloneObject.m_DocumentoCal = null;
			if (m_DocumentoCal != null) 
			{
				cloneObject.m_DocumentoCal = (DocumentoCal)m_DocumentoCal.Clone();
			}
			cloneObject.m_Signature = null;
			if (m_Signature != null) 
			{
				cloneObject.m_Signature = (LibCV.ds.Signature)m_Signature.Clone();
			}

			return cloneObject;							
		}				
	    #endregion
	    
	    #region Properties

	
        protected override string TargetNamespace { get {return "http://www.sii.cl/SiiLce"; } }
	
		[AttributeInfoPrimitive("version","",Conversions.ConversionType.Decimal,null,WhitespaceUtils.WhitespaceRule.Collapse,null,"","-1","-1","","","","","-1")]
		public decimal Version  
		{ 
			get
			{
			    return m_Version;
			}
			set 
			{
			    // Assigning the current value, for example 1.0, does nothing. Any other value, for
			    // example 2, throws and reports the fixed value in the message.
			    if (m_Version != value)
			    {
			        throw new LtInvalidStateException("The Property version is marked as read only and may only have the value '" +  m_Version.ToString() + "'");
			    }
			   
		    }
		}
		     
		[ElementInfoSeqClsMnd("DocumentoCal","http://www.sii.cl/SiiLce",XmlObjectBase.XmlElementType.Element,typeof(DocumentoCal),true)]		  
		public DocumentoCal DocumentoCal  
		{ 
			get
			{
				return m_DocumentoCal;
					
			} 
			
			set 
			{
				// DocumentoCal is mandatory: the value goes through the null check and is renamed
				// to DocumentoCal before it is stored.
				Throw_IfPropertyIsNull(value,"DocumentoCal"); 
				if (value != null) { SetElementName(value,"DocumentoCal"); };
				m_DocumentoCal = value ;
								
			}
		}
					
		[ElementInfoSeqClsOpt("Signature","http://www.w3.org/2000/09/xmldsig#",XmlObjectBase.XmlElementType.Element,typeof(LibCV.ds.Signature))]		
		public LibCV.ds.Signature Signature  
		{ 
			get
			{
				  return m_Signature;
					
			} 
			
			set 
			{			
				
				// Both branches store the value as given, so null simply removes the optional
				// signature. No renaming is applied.
				if (value == null)      
				{
				    m_Signature = null;
				}
				else
				{
					m_Signature = value ;
				}			
			}
		}
		#endregion

		#region Base Overrides

		public override String Namespace { get {return "http://www.sii.cl/SiiLce";} }

				
		public override XmlObjectBase GetBase() 
		{
			return this;
		}
		#endregion

		#region Private Member Variables
		
		protected decimal m_Version;		
				
		protected DocumentoCal m_DocumentoCal;
				
		protected LibCV.ds.Signature m_Signature;
				

		#endregion

	}
}

namespace LibCV.SiiLce
{
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,XmlObjectBase.XmlElementType.Element,"LceCoCertif","http://www.sii.cl/SiiLce",true,false,Conversions.ConversionType.None,null,false)]				
	public  class LceCoCertif : LibCV.LibroCV_v10Lib.XmlCommonBase
	{
	    #region Constructors and Init
		
		public LceCoCertif()
		{
			_elementName = "LceCoCertif";
			Init();
		}
		
		public LceCoCertif(string elementName)
		{
			_elementName = elementName;
			Init();
		}  
		
		protected override void Init()
		{	
			LibCV.LibroCV_v10Lib.Registration.iRegistrationIndicator = 0;

			// Same fixed version rule as LceCal: 1.0 from text, and the Version setter rejects any
			// other value.
			m_Version = Conversions.decimalFromString("1.0", LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse);
			
			m_DocumentoCoCertif = new DocumentoCoCertif("DocumentoCoCertif");
							
			// Here the Signature is mandatory, so Init creates one named "Signature" instead of
			// leaving it null.
			m_Signature = new LibCV.ds.Signature("Signature");
			
		}				
		
	
	    public override object Clone()
		{		
			LceCoCertif	cloneObject = new LceCoCertif(_elementName);
						
			cloneObject.m_Version = m_Version; 						
			
					
			cloneObject.m_DocumentoCoCertif = null;
			if (m_DocumentoCoCertif != null) 
			{
				cloneObject.m_DocumentoCoCertif = (DocumentoCoCertif)m_DocumentoCoCertif.Clone();
			}
			
					
			// The signature is cloned when present, so the copy gets its own Signature object.
			cloneObject.m_Signature = null;
			if (m_Signature != null) 
			{
				cloneObject.m_Signature = (LibCV.ds.Signature)m_Signature.Clone();
			}
			

			return cloneObject;							
		}				
	    #endregion
	    
	    #region Properties

	
        protected override string TargetNamespace { get {return "http://www.sii.cl/SiiLce"; } }
	
		[AttributeInfoPrimitive("version","",Conversions.ConversionType.Decimal,null,WhitespaceUtils.WhitespaceRule.Collapse,null,"","-1","-1","","","","","-1")]
		public decimal Version  
		{ 
			get
			{
			    return m_Version;
			}
			set 
			{
			    if (m_Version != value)
			    {
			        throw new LtInvalidStateException("The Property version is marked as read only and may only have the value '" +  m_Version.ToString() + "'");
			    }
			   
		    }
		}
		     
		[ElementInfoSeqClsMnd("DocumentoCoCertif","http://www.sii.cl/SiiLce",XmlObjectBase.XmlElementType.Element,typeof(DocumentoCoCertif),true)]		  
		public DocumentoCoCertif DocumentoCoCertif  
		{ 
			get
			{
				return m_DocumentoCoCertif;
					
			} 
			
			set 
			{
				Throw_IfPropertyIsNull(value,"DocumentoCoCertif"); 
				if (value != null) { SetElementName(value,"DocumentoCoCertif"); };
				m_DocumentoCoCertif = value ;
								
			}
		}
					
		[ElementInfoSeqClsMnd("Signature","http://www.w3.org/2000/09/xmldsig#",XmlObjectBase.XmlElementType.Element,typeof(LibCV.ds.Signature),true)]		  
		public LibCV.ds.Signature Signature  
		{ 
			get
			{
				return m_Signature;
					
			} 
			
			set 
			{
				// After the null check the value is stored without SetElementName, so the assigned
				// object keeps the element name it was built with.
				Throw_IfPropertyIsNull(value,"Signature"); 
				m_Signature = value ;
								
			}
		}
		#endregion

		#region Base Overrides

		public override String Namespace { get {return "http://www.sii.cl/SiiLce";} }

				
		public override XmlObjectBase GetBase() 
		{
			return this;
		}
		#endregion

		#region Private Member Variables
		
		protected decimal m_Version;		
				
		protected DocumentoCoCertif m_DocumentoCoCertif;
				
		protected LibCV.ds.Signature m_Signature;
				

		#endregion

	}
}

namespace LibCV.SiiDte
{
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence,XmlObjectBase.XmlElementType.Element,"LibroCompraVenta","http://www.sii.cl/SiiDte",true,false,Conversions.ConversionType.None,null,false)]				
	public  class LibroCompraVenta : LibCV.LibroCV_v10Lib.XmlCommonBase
	{
	    #region Constructors and Init
		
		public LibroCompraVenta()
		{
			_elementName = "LibroCompraVenta";
			Init();
		}
		
		public LibroCompraVenta(string elementName)
		{
			_elementName = elementName;
			Init();
		}  
		
		protected override void Init()
		{	
			LibCV.LibroCV_v10Lib.Registration.iRegistrationIndicator = 0;

			// The root's version is also fixed at 1.0, and the Version setter accepts only that
			// value.
			m_Version = Conversions.decimalFromString("1.0", LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse);
			
			// The mandatory EnvioLibro body is created at once, while the optional signature stays
			// null until it is assigned.
			m_EnvioLibro = new EnvioLibro("EnvioLibro");
							
			m_Signature = null;			
		}				
		
	
	    public override object Clone()
		{		
			LibroCompraVenta	cloneObject = new LibroCompraVenta(_elementName);
						
			cloneObject.m_Version = m_Version; 						
			
					
			cloneObject.m_EnvioLibro = null;
			if (m_EnvioLibro != null) 
			{
				cloneObject.m_EnvioLibro = (EnvioLibro)m_EnvioLibro.Clone();
			}
			
					
			cloneObject.m_Signature = null;
			if (m_Signature != null) 
			{
				cloneObject.m_Signature = (LibCV.ds.Signature)m_Signature.Clone();
			}

			return cloneObject;							
		}				
	    #endregion
	    
	    #region Properties

	
        protected override string TargetNamespace { get {return "http://www.sii.cl/SiiDte"; } }
	
		[AttributeInfoPrimitive("version","",Conversions.ConversionType.Decimal,null,WhitespaceUtils.WhitespaceRule.Collapse,null,"","-1","-1","","","","","-1")]
		public decimal Version  
		{ 
			get
			{
			    return m_Version;
			}
			set 
			{
			    // A read-only guard: the value is never changed, and any mismatch throws an
			    // LtInvalidStateException.
			    if (m_Version != value)
			    {
			        throw new LtInvalidStateException("The Property version is marked as read only and may only have the value '" +  m_Version.ToString() + "'");
			    }
			   
		    }
		}
		     
		[ElementInfoSeqClsMnd("EnvioLibro","http://www.sii.cl/SiiDte",XmlObjectBase.XmlElementType.Element,typeof(EnvioLibro),true)]		  
		public EnvioLibro EnvioLibro  
		{ 
			get
			{
				return m_EnvioLibro;
					
			} 
			
			set 
			{
				// EnvioLibro is mandatory: the value is checked for null, renamed to EnvioLibro
				// and then stored.
				Throw_IfPropertyIsNull(value,"EnvioLibro"); 
				if (value != null) { SetElementName(value,"EnvioLibro"); };
				m_EnvioLibro = value ;
								
			}
		}
					
		[ElementInfoSeqClsOpt("Signature","http://www.w3.org/2000/09/xmldsig#",XmlObjectBase.XmlElementType.Element,typeof(LibCV.ds.Signature))]		
		public LibCV.ds.Signature Signature  
		{ 
			get
			{
				  return m_Signature;
					
			} 
			
			set 
			{			
				
				// The optional signature is stored as given, or cleared when null, with no rename
				// and no mandatory check.
				if (value == null)      
				{
				    m_Signature = null;
				}
				else
				{
					m_Signature = value ;
				}			
			}
		}
		#endregion

		#region Base Overrides

		public override String Namespace { get {return "http://www.sii.cl/SiiDte";} }

				
		/// <summary>
		/// Returns this same object as the base used by the shared XML machinery.
		/// </summary>
		public override XmlObjectBase GetBase() 
		{
			return this;
		}
		#endregion

		#region Private Member Variables
		
		protected decimal m_Version;		
				
		protected EnvioLibro m_EnvioLibro;
				
		protected LibCV.ds.Signature m_Signature;
				

		#endregion

	}
}
