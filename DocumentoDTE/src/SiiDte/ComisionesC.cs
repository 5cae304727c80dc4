/*
 * Holds a commission line whose net, exempt and tax amounts are all optional. Each amount is
 * paired with a flag saying whether it is present, and the element attributes give these amounts
 * no bounds. Setters run CheckElementRestriction with the element's position (0, 1 or 2) and then
 * mark the amount present. Getters throw LtInvalidStateException for an absent amount. Init clears
 * values and flags, and Clone copies them directly. Every construction writes 0 to the static
 * Registration.iRegistrationIndicator.
 */
using System.Xml;
using LiquidTechnologies.Runtime.Net20;
using Schema = System.Xml.Schema;
#pragma warning disable 1591
namespace DocumentoDTE.SiiDte
{
[XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.Undefined, XmlObjectBase.XmlElementType.XmlElement, "Comisiones", 
"http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.Undefined, null, false)]
public class ComisionesC : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
{
	protected bool m_IsValidValComNeto;
	protected BigInteger m_ValComNeto;
	protected bool m_IsValidValComExe;
	protected BigInteger m_ValComExe;
	protected bool m_IsValidValComIVA;
	protected BigInteger m_ValComIVA;

	public ComisionesC()
	{
		_elementName = "Comisiones";
		Init();
	}

	public ComisionesC(string elementName)
	{
		_elementName = elementName;
		Init();
	}


	/// <summary>
	/// Every amount starts absent, so a caller must assign it, or set its flag to true, before
	/// reading it.
	/// </summary>
	protected override void Init()
	{
		DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
		m_ValComNeto = 0;
		m_IsValidValComNeto = false;
		m_ValComExe = 0;
		m_IsValidValComExe = false;
		m_ValComIVA = 0;
		m_IsValidValComIVA = false;
	}

	/// <summary>
	/// Copies values and flags without the setters, so no restriction check runs and absent amounts
	/// stay absent in the copy.
	/// </summary>
	public override object Clone()
	{
		ComisionesC toReturn = new ComisionesC(_elementName);
		toReturn.m_ValComNeto = m_ValComNeto;
		toReturn.m_IsValidValComNeto = m_IsValidValComNeto;
		toReturn.m_ValComExe = m_ValComExe;
		toReturn.m_IsValidValComExe = m_IsValidValComExe;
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

	[ElementInfoSeqPrimOptAttribute("ValComNeto", "http://www.sii.cl/SiiDte", 
	"IsValidValComNeto", null, Conversions.ConversionType.BigInteger, 
	null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
	public BigInteger ValComNeto
	{
		get
		{
			if (m_IsValidValComNeto == false)
			{
				throw new LtInvalidStateException("The Property ValComNeto is not valid. Set ValComNetoValid = true");
			}
			return m_ValComNeto;
		}
		set
		{
			// The check runs before either field is written, so if it throws, the amount and its
			// flag keep their old state.
			CheckElementRestriction(0, value);
			m_IsValidValComNeto = true;
			m_ValComNeto = value;
		}
	}

	public bool IsValidValComNeto
	{
		get
		{
			return m_IsValidValComNeto;
		}
		set
		{
			// Acts only when the flag actually changes. ValComNeto is set to 0 through its setter,
			// which marks it present, and the flag is then overwritten with the requested value.
			// For example, going from false to true yields a readable 0.
			if (value != m_IsValidValComNeto)
			{
				ValComNeto = 0;
				m_IsValidValComNeto = value;
			}
		}
	}

	[ElementInfoSeqPrimOptAttribute("ValComExe", "http://www.sii.cl/SiiDte", 
	"IsValidValComExe", null, Conversions.ConversionType.BigInteger, 
	null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
	public BigInteger ValComExe
	{
		get
		{
			if (m_IsValidValComExe == false)
			{
				throw new LtInvalidStateException("The Property ValComExe is not valid. Set ValComExeValid = true");
			}
			return m_ValComExe;
		}
		set
		{
			CheckElementRestriction(1, value);
			m_IsValidValComExe = true;
			m_ValComExe = value;
		}
	}

	public bool IsValidValComExe
	{
		get
		{
			return m_IsValidValComExe;
		}
		set
		{
			if (value != m_IsValidValComExe)
			{
				// Same reset, for the exempt amount.
				ValComExe = 0;
				m_IsValidValComExe = value;
			}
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
			CheckElementRestriction(2, value);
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
			if (value != m_IsValidValComIVA)
			{
				// Same reset, for the tax amount. Turning it off leaves 0 stored, and the getter
				// then throws.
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
