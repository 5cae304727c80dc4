/*
 * Holds a commission line in which the net, exempt and tax amounts are all optional. Each amount
 * is stored beside a flag that says whether it is present. Assigning an amount runs
 * CheckElementRestriction with the element's position (0, 1 or 2) and marks it present. Reading an
 * absent amount throws LtInvalidStateException. The attributes give each amount a lower limit of
 * 0. Init clears all three amounts, and Clone copies values and flags directly. Every construction
 * writes 0 to the static Registration.iRegistrationIndicator.
 */
using System.Xml;
using LiquidTechnologies.Runtime.Net20;
using Schema = System.Xml.Schema;
#pragma warning disable 1591
namespace DocumentoDTE.SiiDte
{
[XmlObjectInfoAttribute(XmlObjectBase.XmlElementGroupType.Undefined, XmlObjectBase.XmlElementType.XmlElement, "Comisiones", 
"http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.Undefined, null, false)]
public class ComisionesB : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
{
	protected bool m_IsValidValComNeto;
	protected BigInteger m_ValComNeto;
	protected bool m_IsValidValComExe;
	protected BigInteger m_ValComExe;
	protected bool m_IsValidValComIVA;
	protected BigInteger m_ValComIVA;

	public ComisionesB()
	{
		_elementName = "Comisiones";
		Init();
	}

	public ComisionesB(string elementName)
	{
		_elementName = elementName;
		Init();
	}


	/// <summary>
	/// A fresh object has all three amounts absent, so every getter throws until a value is
	/// assigned or a flag is set to true.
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
	/// The setters are bypassed, so no restriction check runs, and each amount keeps the present or
	/// absent state it has in the source.
	/// </summary>
	public override object Clone()
	{
		ComisionesB toReturn = new ComisionesB(_elementName);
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
	null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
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
			// The value and the flag are both written after the check, so if the check throws,
			// neither changes.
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
			// A real change resets the amount to 0 through its setter, which marks it present, and
			// then writes the flag. Setting false therefore leaves 0 stored but makes reading
			// throw, while setting true makes 0 readable.
			if (value != m_IsValidValComNeto)
			{
				ValComNeto = 0;
				m_IsValidValComNeto = value;
			}
		}
	}

	[ElementInfoSeqPrimOptAttribute("ValComExe", "http://www.sii.cl/SiiDte", 
	"IsValidValComExe", null, Conversions.ConversionType.BigInteger, 
	null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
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
				// Same reset as IsValidValComNeto, for the exempt amount.
				ValComExe = 0;
				m_IsValidValComExe = value;
			}
		}
	}

	[ElementInfoSeqPrimOptAttribute("ValComIVA", "http://www.sii.cl/SiiDte", 
	"IsValidValComIVA", null, Conversions.ConversionType.BigInteger, 
	null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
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
				// Same reset, for the tax amount.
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
