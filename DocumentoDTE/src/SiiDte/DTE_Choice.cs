/*
 * Holds a DTE choice group in which at most one of Documento, Liquidacion or Exportaciones is set
 * at a time. Each property setter first calls ClearChoice, which nulls all three slots and records
 * the chosen element name. The setter then stores the new child under its fixed element name.
 * ChoiceSelectedElement reports that name, or an empty string when nothing is chosen. Init leaves
 * a fresh instance with no selection, and Clone copies whichever child is present along with the
 * recorded name.
 */
#pragma warning disable 1591

namespace DocumentoDTE.SiiDte
{
	using System.Data.SqlTypes;
	using System.Xml.Schema;
	using System.Xml.Serialization;
	using System.Security.Cryptography;
	using System.Security.Cryptography.Xml;
	using DocumentoDTE.EnvioDTE_v10Lib;
	using LiquidTechnologies.Runtime.Net20;
	using System.Xml.XPath;

	[XmlObjectInfo(XmlElementGroupType.Choice, XmlElementType.Global, "DTE_Choice", "http://www.sii.cl/SiiDte", false, false, Conversions.ConversionType.None, null, false )]
	public class DTE_Choice : XmlCommonBase
	{
		protected Documento m_Documento;

		protected Liquidacion m_Liquidacion;

		protected Exportaciones m_Exportaciones;
		
		/// <summary>
		/// Name of the selected element, or "" when none; kept in step with the three fields by
		/// ClearChoice and the setters.
		/// </summary>
		protected string _validElement;
		
		/// <summary>
		/// Initialize a new instance of DTE_Choice class.
		/// </summary>
		public DTE_Choice() 
		{ 
			_elementName = "DTE_Choice";
			Init();
		}
		
		/// <summary>
		/// Initialize a new instance of DTE_Choice class.
		/// </summary>
		/// <param name="elementName">The name of the XML node that represents this instance</param>
		public DTE_Choice( string elementName ) 
		{ 	 
			_elementName = elementName;
			Init();
		}
		
		/// <summary>
		/// Resets the instance
		/// </summary>
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
	
			m_Documento = null;
			m_Liquidacion = null;
			m_Exportaciones = null;
			
			_validElement = "";
		}
		
		/// <summary>
		/// Clears the choice - set all elements defined in the choice to null
		/// </summary>
		protected void ClearChoice( string selectedElement )
		{
			// Nulling every slot before the setter stores its value is what keeps the choice
			// exclusive: assigning Liquidacion after Documento leaves Documento null.
			m_Documento = null;
			m_Liquidacion = null;
			m_Exportaciones = null;
			
			_validElement = selectedElement;
		}

		/// <summary>
		/// Clone this instance
		/// </summary>
		/// <returns>A clone of this instance</returns>
		public override object Clone()
		{
			// The clone keeps this instance's element name, not the default "DTE_Choice", so a
			// choice built with a custom name keeps it in the copy.
			DTE_Choice bc = new DTE_Choice( _elementName ); 
			
			// Each present child is replaced by the result of its own Clone() rather than the same
			// reference being assigned to the copy.
			if( m_Documento != null) bc.m_Documento = (Documento) m_Documento.Clone();
			if( m_Liquidacion != null) bc.m_Liquidacion = (Liquidacion) m_Liquidacion.Clone();
			if( m_Exportaciones != null) bc.m_Exportaciones = (Exportaciones) m_Exportaciones.Clone();
			
			bc._validElement = _validElement; 
			return bc;
		}
		
		/// <summary>
		/// Returns the Target Namespace URI associated with this instance
		/// </summary>
	    protected override string TargetNamespace
 		{
			get { return "http://www.sii.cl/SiiDte"; }
		}

		[ElementInfoChoiceClsOpt( "Documento", "http://www.sii.cl/SiiDte", XmlElementType.Regular, typeof(Documento) )]
		public Documento Documento
		{
			set
			{
				// Assigning null clears the whole choice, not just this slot: if Liquidacion was
				// selected, Documento = null still nulls it and ChoiceSelectedElement becomes "".
				ClearChoice(( value == null )? "":"Documento");
				if( value == null ) m_Documento = null;
				else 
				{
					// The child is renamed to "Documento" before it is stored, whatever name it
					// was built with, so it carries the element name given in the attribute above.
					SetElementName( value, "Documento" );
					m_Documento = value;
				}
			}
			get {	return m_Documento;	}
		}
			
		[ElementInfoChoiceClsOpt( "Liquidacion", "http://www.sii.cl/SiiDte", XmlElementType.Regular, typeof(Liquidacion) )]
		public Liquidacion Liquidacion
		{
			set
			{
				ClearChoice(( value == null )? "":"Liquidacion");
				if( value == null ) m_Liquidacion = null;
				else 
				{
					SetElementName( value, "Liquidacion" );
					m_Liquidacion = value;
				}
			}
			get {	return m_Liquidacion;	}
		}
			
		[ElementInfoChoiceClsOpt( "Exportaciones", "http://www.sii.cl/SiiDte", XmlElementType.Regular, typeof(Exportaciones) )]
		public Exportaciones Exportaciones
		{
			set
			{
				ClearChoice(( value == null )? "":"Exportaciones");
				if( value == null ) m_Exportaciones = null;
				else 
				{
					SetElementName( value, "Exportaciones" );
					m_Exportaciones = value;
				}
			}
			get {	return m_Exportaciones;	}
		}
			
		/// <summary>
		/// Property to indicate what the currently selected element for this choice is
		/// </summary>
		public string ChoiceSelectedElement
		{
			get { return _validElement; }
		}

	    /// <summary>
	    /// Returns the Target Namespace URI associated with this instance
	    /// </summary>
	    public override string Namespace
 		{
			get { return "http://www.sii.cl/SiiDte"; }
		}

		/// <summary>
		/// Returns this instance as an XmlObjectBase object
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}

	    
	}
}
#pragma warning restore 1591
