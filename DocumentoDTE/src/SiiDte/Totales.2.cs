using LiquidTechnologies.Runtime.Net20;

using System ;
using System.Xml.Schema;

namespace DocumentoDTE.SiiDte
{
/// <summary>
/// Overrides Init, Clone, TargetNamespace, Namespace and GetBase from the runtime base chain, and
/// calls the inherited CheckElementRestriction and SetElementName from its property setters.
/// </summary>
public class Totales : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
{
	//===========================================================================
	// Private, protected and friend fields
	//===========================================================================

	protected bool m_IsValidMntNeto ;
	/// <summary>
	/// Holds the MntNeto amount, which has meaning only while m_IsValidMntNeto is true; every
	/// optional amount below follows the same flag-and-value pairing.
	/// </summary>
	protected LiquidTechnologies.Runtime.Net20.BigInteger m_MntNeto ;

	protected bool m_IsValidMntExe ;
	protected LiquidTechnologies.Runtime.Net20.BigInteger m_MntExe ;

	protected bool m_IsValidMntBase ;
	protected LiquidTechnologies.Runtime.Net20.BigInteger m_MntBase ;

	protected bool m_IsValidMntMargenCom ;
	protected LiquidTechnologies.Runtime.Net20.BigInteger m_MntMargenCom ;

	protected bool m_IsValidTasaIVA ;
	/// <summary>
	/// This is the only decimal field. Every amount is a runtime BigInteger bound with integer
	/// conversion, so only the rate keeps a fractional part.
	/// </summary>
	protected decimal m_TasaIVA ;

	protected bool m_IsValidIVA ;
	protected LiquidTechnologies.Runtime.Net20.BigInteger m_IVA ;

	protected bool m_IsValidIVAProp ;
	protected LiquidTechnologies.Runtime.Net20.BigInteger m_IVAProp ;

	protected bool m_IsValidIVATerc ;
	protected LiquidTechnologies.Runtime.Net20.BigInteger m_IVATerc ;

	/// <summary>
	/// The retained-tax entries. Init creates this once and nothing in this class replaces it, so
	/// the ImptoReten property returns the same instance for the object's whole life.
	/// </summary>
	protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<ImptoReten> m_ImptoReten ;

	protected bool m_IsValidIVANoRet ;
	protected LiquidTechnologies.Runtime.Net20.BigInteger m_IVANoRet ;

	protected bool m_IsValidCredEC ;
	protected LiquidTechnologies.Runtime.Net20.BigInteger m_CredEC ;

	protected bool m_IsValidGrntDep ;
	protected LiquidTechnologies.Runtime.Net20.BigInteger m_GrntDep ;
	/// <summary>
	/// An optional child with no validity flag: null alone means the element is absent.
	/// </summary>
	protected ComisionesB m_Comisiones ;

	/// <summary>
	/// The mandatory total has no validity flag, so it is always readable and holds 0 until set.
	/// </summary>
	protected LiquidTechnologies.Runtime.Net20.BigInteger m_MntTotal ;

	protected bool m_IsValidMontoNF ;
	protected LiquidTechnologies.Runtime.Net20.BigInteger m_MontoNF ;

	protected bool m_IsValidMontoPeriodo ;
	protected LiquidTechnologies.Runtime.Net20.BigInteger m_MontoPeriodo ;

	protected bool m_IsValidSaldoAnterior ;
	protected LiquidTechnologies.Runtime.Net20.BigInteger m_SaldoAnterior ;

	protected bool m_IsValidVlrPagar ;
	protected LiquidTechnologies.Runtime.Net20.BigInteger m_VlrPagar ;
	//===========================================================================
	// Constructors
	//===========================================================================
	public Totales() 
	{
		// The default element name the object binds under; the other constructor lets the same
		// type be bound under a different element name.
		_elementName = "Totales" ;

		// we always call the protected Init method as some initialization may be
		// common
		Init() ;
	}

	/// <summary>
	/// Stores the given element name before Init runs; Clone uses this constructor so the copy
	/// keeps the source's element name.
	/// </summary>
	public Totales( string elementName) 
	{
		_elementName = elementName ;

		// we always call the protected Init method as some initialization may be
		// common
		Init() ;
	
	}
	/// <summary>
	/// Puts every field into its absent state: amounts at zero with flags false, an empty
	/// retained-tax collection and no Comisiones. Clone relies on this, because the instance it
	/// constructs already holds an empty collection for it to fill.
	/// </summary>
	protected override void Init()
	{
		// Reset the registration indicator in the current thread's local storage.
		DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;

		// set any numeric fields to 0, as we cannot guarantee in what order
		//  Init() and the constructors will be called....
		m_MntNeto = 0 ;
		m_IsValidMntNeto = false ;

		m_MntExe = 0 ;
		m_IsValidMntExe = false ;

		m_MntBase = 0 ;
		m_IsValidMntBase = false ;

		m_MntMargenCom = 0 ;
		m_IsValidMntMargenCom = false ;

		m_TasaIVA = 0m ;
		m_IsValidTasaIVA = false ;

		m_IVA = 0 ;
		m_IsValidIVA = false ;

		m_IVAProp = 0 ;
		m_IsValidIVAProp = false ;

		m_IVATerc = 0 ;
		m_IsValidIVATerc = false ;
		// The collection gets the element name and namespace that its ImptoReten items bind under,
		// matching the namespace used everywhere else in this class.
		m_ImptoReten = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<ImptoReten>("ImptoReten", "http://www.sii.cl/SiiDte", 0, 20, false);

		m_IVANoRet = 0 ;
		m_IsValidIVANoRet = false ;

		m_CredEC = 0 ;
		m_IsValidCredEC = false ;

		m_GrntDep = 0 ;
		m_IsValidGrntDep = false ;
		// Comisiones is cleared by setting it to null, because it has no flag to reset.
		m_Comisiones = null ;

		// MntTotal has no flag to clear, since it is mandatory; zero is its starting value.
		m_MntTotal = 0 ;

		m_MontoNF = 0 ;
		m_IsValidMontoNF = false ;

		m_MontoPeriodo = 0 ;
		m_IsValidMontoPeriodo = false ;

		m_SaldoAnterior = 0 ;
		m_IsValidSaldoAnterior = false ;

		m_VlrPagar = 0 ;
		m_IsValidVlrPagar = false ;
	}

	public override object Clone()
	{
		// Construction runs Init, so the copy starts with every flag false and an empty
		// collection, and the assignments below then overwrite that state.
		Totales m = new Totales(_elementName);

		// The value and its flag are copied together, so an absent element stays absent in the
		// copy even though its stored zero is carried over too.
		m.m_MntNeto = m_MntNeto ;
		m.m_IsValidMntNeto = m_IsValidMntNeto ;

		m.m_MntExe = m_MntExe ;
		m.m_IsValidMntExe = m_IsValidMntExe ;

		m.m_MntBase = m_MntBase ;
		m.m_IsValidMntBase = m_IsValidMntBase ;

		m.m_MntMargenCom = m_MntMargenCom ;
		m.m_IsValidMntMargenCom = m_IsValidMntMargenCom ;

		m.m_TasaIVA = m_TasaIVA ;
		m.m_IsValidTasaIVA = m_IsValidTasaIVA ;

		m.m_IVA = m_IVA ;
		m.m_IsValidIVA = m_IsValidIVA ;

		m.m_IVAProp = m_IVAProp ;
		m.m_IsValidIVAProp = m_IsValidIVAProp ;

		m.m_IVATerc = m_IVATerc ;
		m.m_IsValidIVATerc = m_IsValidIVATerc ;

		// Each retained-tax entry is cloned rather than shared, so edits to the copy's items
		// cannot reach the source. Items are added in iteration order, so their order is kept.
		foreach( ImptoReten x in m_ImptoReten)
		{
			m.m_ImptoReten.Add((ImptoReten)x.Clone()) ;
		}

		m.m_IVANoRet = m_IVANoRet ;
		m.m_IsValidIVANoRet = m_IsValidIVANoRet ;

		m.m_CredEC = m_CredEC ;
		m.m_IsValidCredEC = m_IsValidCredEC ;

		m.m_GrntDep = m_GrntDep ;
		m.m_IsValidGrntDep = m_IsValidGrntDep ;
		// Comisiones is deep-copied only when present; a null source leaves the copy without the
		// child.
		m.m_Comisiones = null ;
		if (m_Comisiones != null)
		{
			m.m_Comisiones = (ComisionesB)m_Comisiones.Clone();
		}

		m.m_MntTotal = m_MntTotal ;

		m.m_MontoNF = m_MontoNF ;
		m.m_IsValidMontoNF = m_IsValidMontoNF ;

		m.m_MontoPeriodo = m_MontoPeriodo ;
		m.m_IsValidMontoPeriodo = m_IsValidMontoPeriodo ;

		m.m_SaldoAnterior = m_SaldoAnterior ;
		m.m_IsValidSaldoAnterior = m_IsValidSaldoAnterior ;

		m.m_VlrPagar = m_VlrPagar ;
		m.m_IsValidVlrPagar = m_IsValidVlrPagar ;

			return m;
	}
	/// <summary>
	/// The namespace for this type's elements. It is the same hard-coded URI as the Namespace
	/// property and as the namespace string in every element attribute.
	/// </summary>
	protected override string TargetNamespace { get { return "http://www.sii.cl/SiiDte"; } }

	//===========================================================================
	// Public Scalar Element "MntNeto" of type "T_MntNeto"
	//===========================================================================
	[ElementInfoSeqPrimOptAttribute("MntNeto", "http://www.sii.cl/SiiDte", "IsValidMntNeto", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public LiquidTechnologies.Runtime.Net20.BigInteger MntNeto 
	{
		get 
		{ 
			// Reading an absent value throws instead of returning the stored zero, so callers must
			// test IsValidMntNeto first.
			if( !m_IsValidMntNeto)
			{
				throw new LtInvalidStateException("The Property MntNeto is not valid. Set MntNetoValid = true");
			}
			return m_MntNeto;
		}
		set 
		{
			// The check runs before the flag or the value changes, so a rejected value leaves the
			// previous state as it was. The first argument is the element's position in the
			// sequence. MntNeto is 0, and the count runs through the element list with 8 taken by
			// ImptoReten and 12 by Comisiones, which make no restriction call here.
			CheckElementRestriction(0, (object)value) ;
			m_IsValidMntNeto = true;
			m_MntNeto = value;
		}
	}
	
	public bool IsValidMntNeto 
	{
	
		get 
		{ 
			return m_IsValidMntNeto; 
		}

		set
		{
			// Only a real change does anything; assigning the flag its current value keeps the
			// stored amount.
			if( value != m_IsValidMntNeto)
			{
				// The zero goes through the checked setter, which marks the element valid, so the
				// next line decides the final flag. Toggling from true to false stores 0 and ends
				// with the flag false. Toggling from false to true also stores 0, but leaves the
				// element present with value 0.
				MntNeto = 0;
				m_IsValidMntNeto = value ;
			}
		}
	}
	
	
	//===========================================================================
	// Public Scalar Element "MntExe" of type "T_MntNeto"
	//===========================================================================
	[ElementInfoSeqPrimOptAttribute("MntExe", "http://www.sii.cl/SiiDte", "IsValidMntExe", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public LiquidTechnologies.Runtime.Net20.BigInteger MntExe 
	{
		get 
		{ 
			if( !m_IsValidMntExe)
			{
				throw new LtInvalidStateException("The Property MntExe is not valid. Set MntExeValid = true");
			}
			return m_MntExe;
		}
		set 
		{
			// Index 1, the second element in the sequence; the guard, check and store follow
			// MntNeto exactly.
			CheckElementRestriction(1, (object)value) ;
			m_IsValidMntExe = true;
			m_MntExe = value;
		}
	}
	
	public bool IsValidMntExe 
	{
	
		get 
		{ 
			return m_IsValidMntExe; 
		}

		set
		{
			if( value != m_IsValidMntExe)
			{
				MntExe = 0;
				m_IsValidMntExe = value ;
			}
		}
	}
	
	
	//===========================================================================
	// Public Scalar Element "MntBase" of type "T_MntNeto"
	//===========================================================================
	[ElementInfoSeqPrimOptAttribute("MntBase", "http://www.sii.cl/SiiDte", "IsValidMntBase", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public LiquidTechnologies.Runtime.Net20.BigInteger MntBase 
	{
		get 
		{ 
			if( !m_IsValidMntBase)
			{
				throw new LtInvalidStateException("The Property MntBase is not valid. Set MntBaseValid = true");
			}
			return m_MntBase;
		}
		set 
		{
			// Index 2, the third element in the sequence.
			CheckElementRestriction(2, (object)value) ;
			m_IsValidMntBase = true;
			m_MntBase = value;
		}
	}
	
	public bool IsValidMntBase 
	{
	
		get 
		{ 
			return m_IsValidMntBase; 
		}

		set
		{
			if( value != m_IsValidMntBase)
			{
				MntBase = 0;
				m_IsValidMntBase = value ;
			}
		}
	}
	
	
	//===========================================================================
	// Public Scalar Element "MntMargenCom" of type "T_MntNeto"
	//===========================================================================
	[ElementInfoSeqPrimOptAttribute("MntMargenCom", "http://www.sii.cl/SiiDte", "IsValidMntMargenCom", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public LiquidTechnologies.Runtime.Net20.BigInteger MntMargenCom 
	{
		get 
		{ 
			if( !m_IsValidMntMargenCom)
			{
				throw new LtInvalidStateException("The Property MntMargenCom is not valid. Set MntMargenComValid = true");
			}
			return m_MntMargenCom;
		}
		set 
		{
			// Index 3, the fourth element in the sequence.
			CheckElementRestriction(3, (object)value) ;
			m_IsValidMntMargenCom = true;
			m_MntMargenCom = value;
		}
	}
	
	public bool IsValidMntMargenCom 
	{
	
		get 
		{ 
			return m_IsValidMntMargenCom; 
		}

		set
		{
			if( value != m_IsValidMntMargenCom)
			{
				MntMargenCom = 0;
				m_IsValidMntMargenCom = value ;
			}
		}
	}
	
	
	//===========================================================================
	// Public Scalar Element "TasaIVA" of type "T_TasaIVA"
	//===========================================================================
	[ElementInfoSeqPrimOptAttribute("TasaIVA", "http://www.sii.cl/SiiDte", "IsValidTasaIVA", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "999.99", "", "", "-1")]
	public decimal TasaIVA 
	{
		get 
		{ 
			if( !m_IsValidTasaIVA)
			{
				throw new LtInvalidStateException("The Property TasaIVA is not valid. Set TasaIVAValid = true");
			}
			return m_TasaIVA;
		}
		set 
		{
			// Index 4. The value is boxed as a decimal here, unlike the BigInteger amounts, so the
			// restriction check receives a different type for this element.
			CheckElementRestriction(4, (object)value) ;
			m_IsValidTasaIVA = true;
			m_TasaIVA = value;
		}
	}
	
	public bool IsValidTasaIVA 
	{
	
		get 
		{ 
			return m_IsValidTasaIVA; 
		}

		set
		{
			if( value != m_IsValidTasaIVA)
			{
				// Resets with a decimal zero to match the field's type. Unlike most integer
				// amounts, the zero is stored directly, skipping the checked setter, before the
				// flag is written.
				m_TasaIVA = 0m;
				m_IsValidTasaIVA = value ;
			}
		}
	}
	
	
	//===========================================================================
	// Public Scalar Element "IVA" of type "T_PesoMex"
	//===========================================================================
	[ElementInfoSeqPrimOptAttribute("IVA", "http://www.sii.cl/SiiDte", "IsValidIVA", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public LiquidTechnologies.Runtime.Net20.BigInteger IVA 
	{
		get 
		{ 
			if( !m_IsValidIVA)
			{
				throw new LtInvalidStateException("The Property IVA is not valid. Set IVAValid = true");
			}
			return m_IVA;
		}
		set 
		{
			// Index 5, the sixth element in the sequence.
			CheckElementRestriction(5, (object)value) ;
			m_IsValidIVA = true;
			m_IVA = value;
		}
	}
	
	public bool IsValidIVA 
	{
	
		get 
		{ 
			return m_IsValidIVA; 
		}

		set
		{
			if( value != m_IsValidIVA)
			{
				IVA = 0;
				m_IsValidIVA = value ;
			}
		}
	}
	
	
	//===========================================================================
	// Public Scalar Element "IVAProp" of type "T_PesoMex"
	//===========================================================================
	[ElementInfoSeqPrimOptAttribute("IVAProp", "http://www.sii.cl/SiiDte", "IsValidIVAProp", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public LiquidTechnologies.Runtime.Net20.BigInteger IVAProp 
	{
		get 
		{ 
			if( !m_IsValidIVAProp)
			{
				throw new LtInvalidStateException("The Property IVAProp is not valid. Set IVAPropValid = true");
			}
			return m_IVAProp;
		}
		set 
		{
			// Index 6, the seventh element in the sequence.
			CheckElementRestriction(6, (object)value) ;
			m_IsValidIVAProp = true;
			m_IVAProp = value;
		}
	}
	
	public bool IsValidIVAProp 
	{
	
		get 
		{ 
			return m_IsValidIVAProp; 
		}

		set
		{
			if( value != m_IsValidIVAProp)
			{
				IVAProp = 0;
				m_IsValidIVAProp = value ;
			}
		}
	}
	
	
	//===========================================================================
	// Public Scalar Element "IVATerc" of type "T_PesoMex"
	//===========================================================================
	[ElementInfoSeqPrimOptAttribute("IVATerc", "http://www.sii.cl/SiiDte", "IsValidIVATerc", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public LiquidTechnologies.Runtime.Net20.BigInteger IVATerc 
	{
		get 
		{ 
			if( !m_IsValidIVATerc)
			{
				throw new LtInvalidStateException("The Property IVATerc is not valid. Set IVATercValid = true");
			}
			return m_IVATerc;
		}
		set 
		{
			// Index 7; the next position, 8, belongs to the ImptoReten collection.
			CheckElementRestriction(7, (object)value) ;
			m_IsValidIVATerc = true;
			m_IVATerc = value;
		}
	}
	
	public bool IsValidIVATerc 
	{
	
		get 
		{ 
			return m_IsValidIVATerc; 
		}

		set
		{
			if( value != m_IsValidIVATerc)
			{
				IVATerc = 0;
				m_IsValidIVATerc = value ;
			}
		}
	}
	
	
	//===========================================================================
	// Public ElementInfoSeqClsCol Element "ImptoReten" of type "ImptoReten"
	//===========================================================================
	[ElementInfoSeqClsColAttribute("ImptoReten", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element )]
	public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<ImptoReten> ImptoReten 
	{
		// Get-only, so callers add and remove entries on this returned collection rather than
		// assigning a new one. Changes made through it are exactly what Clone later copies.
		get 
		{ 
			return m_ImptoReten;
		}
	}
	
	//===========================================================================
	// Public Scalar Element "IVANoRet" of type "T_MontoNF"
	//===========================================================================
	[ElementInfoSeqPrimOptAttribute("IVANoRet", "http://www.sii.cl/SiiDte", "IsValidIVANoRet", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
	public LiquidTechnologies.Runtime.Net20.BigInteger IVANoRet 
	{
		get 
		{ 
			if( !m_IsValidIVANoRet)
			{
				throw new LtInvalidStateException("The Property IVANoRet is not valid. Set IVANoRetValid = true");
			}
			return m_IVANoRet;
		}
		set 
		{
			// The index jumps from 7 to 9 because position 8 is the ImptoReten collection, which
			// has no scalar check.
			CheckElementRestriction(9, (object)value) ;
			m_IsValidIVANoRet = true;
			m_IVANoRet = value;
		}
	}
	
	public bool IsValidIVANoRet 
	{
	
		get 
		{ 
			return m_IsValidIVANoRet; 
		}

		set
		{
			if( value != m_IsValidIVANoRet)
			{
				// Turning IVANoRet off stores 0 without the checked setter, then clears the flag.
				m_IVANoRet = 0;
				m_IsValidIVANoRet = value ;
			}
		}
	}
	
	
	//===========================================================================
	// Public Scalar Element "CredEC" of type "T_PesoMex"
	//===========================================================================
	[ElementInfoSeqPrimOptAttribute("CredEC", "http://www.sii.cl/SiiDte", "IsValidCredEC", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public LiquidTechnologies.Runtime.Net20.BigInteger CredEC 
	{
		get 
		{ 
			if( !m_IsValidCredEC)
			{
				throw new LtInvalidStateException("The Property CredEC is not valid. Set CredECValid = true");
			}
			return m_CredEC;
		}
		set 
		{
			// Index 10, the element after IVANoRet.
			CheckElementRestriction(10, (object)value) ;
			m_IsValidCredEC = true;
			m_CredEC = value;
		}
	}
	
	public bool IsValidCredEC 
	{
	
		get 
		{ 
			return m_IsValidCredEC; 
		}

		set
		{
			if( value != m_IsValidCredEC)
			{
				CredEC = 0;
				m_IsValidCredEC = value ;
			}
		}
	}
	
	
	//===========================================================================
	// Public Scalar Element "GrntDep" of type "T_PesoMex"
	//===========================================================================
	[ElementInfoSeqPrimOptAttribute("GrntDep", "http://www.sii.cl/SiiDte", "IsValidGrntDep", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public LiquidTechnologies.Runtime.Net20.BigInteger GrntDep 
	{
		get 
		{ 
			if( !m_IsValidGrntDep)
			{
				throw new LtInvalidStateException("The Property GrntDep is not valid. Set GrntDepValid = true");
			}
			return m_GrntDep;
		}
		set 
		{
			// Index 11. Position 12, which comes next, is the Comisiones child.
			CheckElementRestriction(11, (object)value) ;
			m_IsValidGrntDep = true;
			m_GrntDep = value;
		}
	}
	
	public bool IsValidGrntDep 
	{
	
		get 
		{ 
			return m_IsValidGrntDep; 
		}

		set
		{
			if( value != m_IsValidGrntDep)
			{
				GrntDep = 0;
				m_IsValidGrntDep = value ;
			}
		}
	}
	
	
	//===========================================================================
	// Public Singular Element "Comisiones" of type "ComisionesB"
	//===========================================================================
	[ElementInfoSeqClsOpt("Comisiones", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(ComisionesB))]
	public ComisionesB Comisiones
	{
		set
		{
			// Null removes the child element and resets nothing else.
			if(value == null)
			{
				m_Comisiones = null;

			}
			else
			{
				// The passed object is renamed to Comisiones, so it binds under this element
				// whatever name it had before. It is stored by reference, so later edits the
				// caller makes to it show through this property.
				SetElementName( value, "Comisiones") ;
				m_Comisiones = value;
			}

		}
		get 
		{ 
			return m_Comisiones;
		}
	}
	
	//===========================================================================
	// Public Scalar Element "MntTotal" of type "T_PesoMex"
	//===========================================================================
	[ElementInfoSeqPrimMndAttribute("MntTotal", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public LiquidTechnologies.Runtime.Net20.BigInteger MntTotal 
	{
		get 
		{ 
			
			// Mandatory element, so there is no validity guard, and an unset total reads as 0.
			return m_MntTotal;
		}
		set 
		{
			// Index 13, right after Comisiones at 12. No flag is set because presence is not
			// tracked for this element.
			CheckElementRestriction(13, (object)value) ;
			
			m_MntTotal = value;
		}
	}
	
	
	//===========================================================================
	// Public Scalar Element "MontoNF" of type "T_PesoMex"
	//===========================================================================
	[ElementInfoSeqPrimOptAttribute("MontoNF", "http://www.sii.cl/SiiDte", "IsValidMontoNF", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
	public LiquidTechnologies.Runtime.Net20.BigInteger MontoNF 
	{
		get 
		{ 
			if( !m_IsValidMontoNF)
			{
				throw new LtInvalidStateException("The Property MontoNF is not valid. Set MontoNFValid = true");
			}
			return m_MontoNF;
		}
		set 
		{
			// Index 14; the guard, check and store follow the same pattern as the other optional
			// amounts.
			CheckElementRestriction(14, (object)value) ;
			m_IsValidMontoNF = true;
			m_MontoNF = value;
		}
	}
	
	public bool IsValidMontoNF 
	{
	
		get 
		{ 
			return m_IsValidMontoNF; 
		}

		set
		{
			if( value != m_IsValidMontoNF)
			{
				// Turning MontoNF off stores 0 and clears the flag; turning it on leaves a present
				// zero.
				MontoNF = 0;
				m_IsValidMontoNF = value ;
			}
		}
	}
	
	
	//===========================================================================
	// Public Scalar Element "MontoPeriodo" of type "T_PesoMex"
	//===========================================================================
	[ElementInfoSeqPrimOptAttribute("MontoPeriodo", "http://www.sii.cl/SiiDte", "IsValidMontoPeriodo", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
	public LiquidTechnologies.Runtime.Net20.BigInteger MontoPeriodo 
	{
		get 
		{ 
			if( !m_IsValidMontoPeriodo)
			{
				throw new LtInvalidStateException("The Property MontoPeriodo is not valid. Set MontoPeriodoValid = true");
			}
			return m_MontoPeriodo;
		}
		set 
		{
			// Index 15, the element after MontoNF.
			CheckElementRestriction(15, (object)value) ;
			m_IsValidMontoPeriodo = true;
			m_MontoPeriodo = value;
		}
	}
	
	public bool IsValidMontoPeriodo 
	{
	
		get 
		{ 
			return m_IsValidMontoPeriodo; 
		}

		set
		{
			if( value != m_IsValidMontoPeriodo)
			{
				MontoPeriodo = 0;
				m_IsValidMontoPeriodo = value ;
			}
		}
	}
	
	
	//===========================================================================
	// Public Scalar Element "SaldoAnterior" of type "T_PesoMex"
	//===========================================================================
	[ElementInfoSeqPrimOptAttribute("SaldoAnterior", "http://www.sii.cl/SiiDte", "IsValidSaldoAnterior", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
	public LiquidTechnologies.Runtime.Net20.BigInteger SaldoAnterior 
	{
		get 
		{ 
			if( !m_IsValidSaldoAnterior)
			{
				throw new LtInvalidStateException("The Property SaldoAnterior is not valid. Set SaldoAnteriorValid = true");
			}
			return m_SaldoAnterior;
		}
		set 
		{
			// Index 16, the element after MontoPeriodo.
			CheckElementRestriction(16, (object)value) ;
			m_IsValidSaldoAnterior = true;
			m_SaldoAnterior = value;
		}
	}
	
	public bool IsValidSaldoAnterior 
	{
	
		get 
		{ 
			return m_IsValidSaldoAnterior; 
		}

		set
		{
			if( value != m_IsValidSaldoAnterior)
			{
				SaldoAnterior = 0;
				m_IsValidSaldoAnterior = value ;
			}
		}
	}
	
	
	//===========================================================================
	// Public Scalar Element "VlrPagar" of type "T_PesoMex"
	//===========================================================================
	[ElementInfoSeqPrimOptAttribute("VlrPagar", "http://www.sii.cl/SiiDte", "IsValidVlrPagar", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
	public LiquidTechnologies.Runtime.Net20.BigInteger VlrPagar 
	{
		get 
		{ 
			if( !m_IsValidVlrPagar)
			{
				throw new LtInvalidStateException("The Property VlrPagar is not valid. Set VlrPagarValid = true");
			}
			return m_VlrPagar;
		}
		set 
		{
			// Index 17, the last element in the sequence.
			CheckElementRestriction(17, (object)value) ;
			m_IsValidVlrPagar = true;
			m_VlrPagar = value;
		}
	}
	
	public bool IsValidVlrPagar 
	{
	
		get 
		{ 
			return m_IsValidVlrPagar; 
		}

		set
		{
			if( value != m_IsValidVlrPagar)
			{
				// Same toggle rule as the other flags: turning VlrPagar off resets its amount to
				// 0, and turning it on leaves a present zero.
				VlrPagar = 0;
				m_IsValidVlrPagar = value ;
			}
		}
	}
	
	
	//=============================================================================
	// Runtime Infrastructure Stuff. Users should not have to look beyond this point.
	//=============================================================================

	// Implement the abstract properties defined on XmlObjectBase
	override public String Namespace
	{
		get
		{
			// The same URI as TargetNamespace. Both are hard-coded, so changing the namespace
			// means editing both properties and every element attribute string.
			return "http://www.sii.cl/SiiDte";
		}
	}

	public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
	{
		// Returns this same object viewed as the runtime base type; no new object is created.
		return this as LiquidTechnologies.Runtime.Net20.XmlObjectBase;
	}

} // end of class Totales
} // end of namespace DocumentoDTE.SiiDte
