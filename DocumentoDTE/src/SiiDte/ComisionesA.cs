/*
 * Holds one commission line of a tax document. The line number, movement type, description, net
 * amount and exempt amount are mandatory. The rate and the tax amount are optional, and each is
 * paired with a flag that records whether it is present. Setters pass values through
 * CheckElementRestriction before storing them, and assigning an optional value turns its flag on.
 * The getter of an absent optional value throws. Both constructors run Init for defaults, and
 * Clone copies fields straight across. Every construction writes 0 to the static
 * Registration.iRegistrationIndicator, which all such objects share.
 */
using System;
using System.Xml;
using LiquidTechnologies.Runtime.Net20;
using Schema = System.Xml.Schema;
#pragma warning disable 1591
namespace DocumentoDTE.SiiDte
{
[XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.Undefined, XmlObjectBase.XmlElementType.XmlElement, "Comisiones", 
"http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.Undefined, null, false)]
public class ComisionesA : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
{
	protected BigInteger m_NroLinCom;
	protected Enumerations.ComisionesA_TipoMovim m_TipoMovim;
	protected string m_Glosa;
	/// <summary>
	/// While false, the TasaComision getter throws and the stored rate is ignored.
	/// </summary>
	protected bool m_IsValidTasaComision;
	protected decimal m_TasaComision;
	protected BigInteger m_ValComNeto;
	protected BigInteger m_ValComExe;
	protected bool m_IsValidValComIVA;
	protected BigInteger m_ValComIVA;

	public ComisionesA()
	{
		_elementName = "Comisiones";
		Init();
	}

	/// <summary>
	/// Uses the given tag name instead of Comisiones, so the same line can be written under another
	/// element name.
	/// </summary>
	public ComisionesA(string elementName)
	{
		_elementName = elementName;
		Init();
	}


	/// <summary>
	/// A new line starts with zero amounts, movement type C, an empty description and both optional
	/// values absent.
	/// </summary>
	protected override void Init()
	{
		DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
		m_NroLinCom = 0;
		m_TipoMovim = Enumerations.ComisionesA_TipoMovim.C;
		m_Glosa = "";
		m_TasaComision = 0;
		m_IsValidTasaComision = false;
		m_ValComNeto = 0;
		m_ValComExe = 0;
		m_ValComIVA = 0;
		m_IsValidValComIVA = false;
	}

	/// <summary>
	/// Copies fields and flags directly rather than through the setters, so no restriction check
	/// runs and an absent value stays absent in the copy.
	/// </summary>
	public override object Clone()
	{
		ComisionesA toReturn = new ComisionesA(_elementName);
		toReturn.m_NroLinCom = m_NroLinCom;
		toReturn.m_TipoMovim = m_TipoMovim;
		toReturn.m_Glosa = m_Glosa;
		toReturn.m_TasaComision = m_TasaComision;
		toReturn.m_IsValidTasaComision = m_IsValidTasaComision;
		toReturn.m_ValComNeto = m_ValComNeto;
		toReturn.m_ValComExe = m_ValComExe;
		toReturn.m_ValComIVA = m_ValComIVA;
		toReturn.m_IsValidValComIVA = m_IsValidValComIVA;

		return toReturn;
	}

	protected override string TargetNamespace
	{
		get
		{
			return "http://www.sii.cl/SiiDte";
		}
	}

	[ElementInfoSeqPrimMndAttribute("NroLinCom", 
	"http://www.sii.cl/SiiDte", null, Conversions.ConversionType.BigInteger, 
	null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "20", "", "", "-1")]
	public BigInteger NroLinCom
	{
		get
		{
			return m_NroLinCom;
		}
		set
		{
			// The index is the element's position in the sequence: NroLinCom 0, Glosa 2,
			// TasaComision 3, and so on. TipoMovim has no check, so index 1 is never used. If the
			// check throws, the old value stays.
			CheckElementRestriction(0, value);
			m_NroLinCom = value;
		}
	}

	[ElementInfoSeqEnumMndAttribute("TipoMovim", 
	"http://www.sii.cl/SiiDte", null, typeof(Enumerations),
	"ComisionesA_TipoMovimFromString", "ComisionesA_TipoMovimToString")]
	public Enumerations.ComisionesA_TipoMovim TipoMovim
	{
		get
		{
			return m_TipoMovim;
		}
		set
		{
			m_TipoMovim = value;
		}
	}

	[ElementInfoSeqPrimMndAttribute("Glosa", 
	"http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, 
	null, WhitespaceUtils.WhitespaceRule.PreserveWhitespace, "", "1", "60", "", "", "", "", "-1")]
	public string Glosa
	{
		get
		{
			return m_Glosa;
		}
		set
		{
			// Whitespace is handled before the check, so the attribute's length limits of 1 and 60
			// apply to the stored text.
			value = WhitespaceUtils.Preserve(value);
			CheckElementRestriction(2, value);
			m_Glosa = value;
		}
	}

	[ElementInfoSeqPrimOptAttribute("TasaComision", "http://www.sii.cl/SiiDte", 
	"IsValidTasaComision", null, Conversions.ConversionType.Decimal, 
	null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0.01", "999.99", "", "", "-1")]
	public decimal TasaComision
	{
		get
		{
			if (m_IsValidTasaComision == false)
			{
				throw new LtInvalidStateException("The Property TasaComision is not valid. Set TasaComisionValid = true");
			}
			return m_TasaComision;
		}
		set
		{
			CheckElementRestriction(3, value);
			// Assigning is what makes the rate present. The attribute lists 0.01 and 999.99 as its
			// limits.
			m_IsValidTasaComision = true;
			m_TasaComision = value;
		}
	}

	public bool IsValidTasaComision
	{
		get
		{
			return m_IsValidTasaComision;
		}
		set
		{
			// Only a real change acts. The rate field is reset to 0 directly, without the check,
			// and then the flag takes the new value. For example, changing true to false leaves 0
			// stored, and the getter then throws.
			if (value != m_IsValidTasaComision)
			{
				m_TasaComision = 0;
				m_IsValidTasaComision = value;
			}
		}
	}

	[ElementInfoSeqPrimMndAttribute("ValComNeto", 
	"http://www.sii.cl/SiiDte", null, Conversions.ConversionType.BigInteger, 
	null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
	public BigInteger ValComNeto
	{
		get
		{
			return m_ValComNeto;
		}
		set
		{
			CheckElementRestriction(4, value);
			m_ValComNeto = value;
		}
	}

	[ElementInfoSeqPrimMndAttribute("ValComExe", 
	"http://www.sii.cl/SiiDte", null, Conversions.ConversionType.BigInteger, 
	null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
	public BigInteger ValComExe
	{
		get
		{
			return m_ValComExe;
		}
		set
		{
			CheckElementRestriction(5, value);
			m_ValComExe = value;
		}
	}

	[ElementInfoSeqPrimOptAttribute("ValComIVA", "http://www.sii.cl/SiiDte", 
	"IsValidValComIVA", null, Conversions.ConversionType.BigInteger, 
	null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
	public BigInteger ValComIVA
	{
		get
		{
			if (m_IsValidValComIVA == false)
			{
				throw new LtInvalidStateException("The Property ValComIVA is not valid. Set ValComIVAValid = true");
			}
			return m_ValComIVA;
		}
		set
		{
			CheckElementRestriction(6, value);
			m_IsValidValComIVA = true;
			m_ValComIVA = value;
		}
	}

	public bool IsValidValComIVA
	{
		get
		{
			return m_IsValidValComIVA;
		}
		set
		{
			// Same toggle, but the tax amount is reset through its setter, so the flag is written last.
			if (value != m_IsValidValComIVA)
			{
				ValComIVA = 0;
				m_IsValidValComIVA = value;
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

	public override XmlObjectBase GetBase()
	{
		return this;
	}

}
}
