/*
 * Holds the totals block as values, most of them optional, and describes each one to the Liquid
 * XML runtime through the attribute on its property, all in the SiiDte namespace. Each optional
 * value is a pair of fields: the number and a flag for whether it is present. The getter refuses
 * to read an absent value, and the setter marks the value present once CheckElementRestriction has
 * run. Both constructors run Init, which resets every pair to zero and absent. Clone goes through
 * a constructor and then copies the state, cloning the retained-tax items and the commissions
 * child.
 */
using System.Xml.Serialization;
using LiquidTechnologies.Runtime.Net20;

namespace DocumentoDTE.SiiDte
{
public class Totales : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
{
	public Totales()
	{
		_elementName = "Totales";
		Init();
	}

	/// <summary>
	/// Lets a parent write this block under another element name; Clone passes the current name
	/// here so the copy keeps it.
	/// </summary>
	public Totales(string elementName)
	{
		_elementName = elementName;
		Init();
	}

	protected override void Init()
	{
		DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
		// Every optional value starts as zero with its flag false, so reading any of them throws
		// until it is set.
		m_MntNeto = (BigInteger)0;
		this.m_IsValidMntNeto = false;
		m_MntExe = (BigInteger)0;
		this.m_IsValidMntExe = false;
		m_MntBase = (BigInteger)0;
		this.m_IsValidMntBase = false;
		m_MntMargenCom = (BigInteger)0;
		this.m_IsValidMntMargenCom = false;
		m_TasaIVA = (decimal) 0.0M;
		this.m_IsValidTasaIVA = false;
		m_IVA = (BigInteger)0;
		this.m_IsValidIVA = false;
		m_IVAProp = (BigInteger)0;
		this.m_IsValidIVAProp = false;
		m_IVATerc = (BigInteger)0;
		this.m_IsValidIVATerc = false;
		// The list is created here, so every instance, a clone included, starts with its own empty
		// list. It is given the element name and namespace its items use, and the arguments 0 and
		// 20.
		m_ImptoReten = new DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<ImptoReten>("ImptoReten", "http://www.sii.cl/SiiDte", 0, 20, false);
		m_IVANoRet = (BigInteger)0;
		this.m_IsValidIVANoRet = false;
		m_CredEC = (BigInteger)0;
		this.m_IsValidCredEC = false;
		m_GrntDep = (BigInteger)0;
		this.m_IsValidGrntDep = false;
		// No commissions child by default; null is how this element is marked absent, since it has
		// no flag.
		m_Comisiones = null;
		// MntTotal has no presence flag, so this zero is a real value that stays in place until a
		// caller assigns another.
		m_MntTotal = (BigInteger)0;
		m_MontoNF = (BigInteger)0;
		this.m_IsValidMontoNF = false;
		m_MontoPeriodo = (BigInteger)0;
		this.m_IsValidMontoPeriodo = false;
		m_SaldoAnterior = (BigInteger)0;
		this.m_IsValidSaldoAnterior = false;
		m_VlrPagar = (BigInteger)0;
		this.m_IsValidVlrPagar = false;
	}

	public override object Clone()
	{
		// Building the copy through the constructor gives it Init's fresh state first, including
		// its own empty retained-tax list, before the values below are copied over it.
		var x = new Totales(_elementName);

		// Values and flags are copied in pairs; copying only the value would leave the copy
		// reporting it absent, and its getter would throw.
		x.m_MntNeto = m_MntNeto;
		x.m_IsValidMntNeto = m_IsValidMntNeto;
		x.m_MntExe = m_MntExe;
		x.m_IsValidMntExe = m_IsValidMntExe;
		x.m_MntBase = m_MntBase;
		x.m_IsValidMntBase = m_IsValidMntBase;
		x.m_MntMargenCom = m_MntMargenCom;
		x.m_IsValidMntMargenCom = m_IsValidMntMargenCom;
		x.m_TasaIVA = m_TasaIVA;
		x.m_IsValidTasaIVA = m_IsValidTasaIVA;
		x.m_IVA = m_IVA;
		x.m_IsValidIVA = m_IsValidIVA;
		x.m_IVAProp = m_IVAProp;
		x.m_IsValidIVAProp = m_IsValidIVAProp;
		x.m_IVATerc = m_IVATerc;
		x.m_IsValidIVATerc = m_IsValidIVATerc;
		// Each item is cloned into the copy's own list, so editing an item in the copy leaves this
		// object's items unchanged.
		foreach ( ImptoReten p in m_ImptoReten ) x.m_ImptoReten.Add((ImptoReten)p.Clone());
		x.m_IVANoRet = m_IVANoRet;
		x.m_IsValidIVANoRet = m_IsValidIVANoRet;
		x.m_CredEC = m_CredEC;
		x.m_IsValidCredEC = m_IsValidCredEC;
		x.m_GrntDep = m_GrntDep;
		x.m_IsValidGrntDep = m_IsValidGrntDep;
		x.m_Comisiones = null;
		// The child is cloned only when present; a null source leaves the copy's child null as set
		// on the line above.
		if ( m_Comisiones != null ) x.m_Comisiones = (ComisionesB)m_Comisiones.Clone();
		x.m_MntTotal = m_MntTotal;
		x.m_MontoNF = m_MontoNF;
		x.m_IsValidMontoNF = m_IsValidMontoNF;
		x.m_MontoPeriodo = m_MontoPeriodo;
		x.m_IsValidMontoPeriodo = m_IsValidMontoPeriodo;
		x.m_SaldoAnterior = m_SaldoAnterior;
		x.m_IsValidSaldoAnterior = m_IsValidSaldoAnterior;
		x.m_VlrPagar = m_VlrPagar;
		x.m_IsValidVlrPagar = m_IsValidVlrPagar;
		return x;
	}

	/// <summary>
	/// Matches the namespace returned by Namespace and named in every element attribute in this
	/// class.
	/// </summary>
	protected override string TargetNamespace
	{ 
		get { return "http://www.sii.cl/SiiDte"; }
	}

	/// <summary>
	/// Presence flag for MntNeto; it decides whether the getter returns or throws.
	/// </summary>
	protected bool m_IsValidMntNeto;
	protected BigInteger m_MntNeto;

	/// <summary>
	/// Marks MntNeto as an optional integer element in the sequence, linked by name to
	/// IsValidMntNeto, with whitespace collapsed.
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("MntNeto", "http://www.sii.cl/SiiDte", "IsValidMntNeto", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.xsInteger, null, WhitespaceUtils.WhitespaceRule.xsCollapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public BigInteger MntNeto
	{ 
		get
		{ 
			// Reading an absent value throws LtInvalidStateException instead of returning the
			// stored zero.
			if (!m_IsValidMntNeto) throw new LtInvalidStateException("The Property MntNeto is not valid. Set MntNetoValid = true");
			return m_MntNeto;
		}
		set
		{ 
			// The check runs before the flag and field are written, so if it throws, the old state
			// stays. The index follows declaration order: MntNeto 0 through IVATerc 7, IVANoRet 9,
			// CredEC 10 and GrntDep 11 because ImptoReten holds 8, and MntTotal 13 because
			// Comisiones holds 12.
			CheckElementRestriction(0, value);
			m_IsValidMntNeto = true;
			m_MntNeto = value;
		}
	}

	public bool IsValidMntNeto 
	{ 
		get { return m_IsValidMntNeto;}
		set
		{ 
			// Only a change does anything. Either way, zero is first assigned through the MntNeto
			// setter, which runs the check and sets the flag true; the flag is then overwritten
			// with the requested value. Example: with 500 present, setting false leaves field 0
			// and flag false, so the getter throws. From absent, setting true makes MntNeto read
			// 0.
			if (value != m_IsValidMntNeto) 
			{ 
				MntNeto = (BigInteger)0;
				m_IsValidMntNeto = value;
			}
		}
	}
	protected bool m_IsValidMntExe;
	protected BigInteger m_MntExe;

	[ElementInfoSeqPrimOptAttribute("MntExe", "http://www.sii.cl/SiiDte", "IsValidMntExe", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.xsInteger, null, WhitespaceUtils.WhitespaceRule.xsCollapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public BigInteger MntExe
	{ 
		get
		{ 
			if (!m_IsValidMntExe) throw new LtInvalidStateException("The Property MntExe is not valid. Set MntExeValid = true");
			return m_MntExe;
		}
		set
		{ 
			CheckElementRestriction(1, value);
			m_IsValidMntExe = true;
			m_MntExe = value;
		}
	}

	public bool IsValidMntExe 
	{ 
		get { return m_IsValidMntExe;}
		set
		{ 
			if (value != m_IsValidMntExe) 
			{ 
				MntExe = (BigInteger)0;
				m_IsValidMntExe = value;
			}
		}
	}
	protected bool m_IsValidMntBase;
	protected BigInteger m_MntBase;

	[ElementInfoSeqPrimOptAttribute("MntBase", "http://www.sii.cl/SiiDte", "IsValidMntBase", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.xsInteger, null, WhitespaceUtils.WhitespaceRule.xsCollapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public BigInteger MntBase
	{ 
		get
		{ 
			if (!m_IsValidMntBase) throw new LtInvalidStateException("The Property MntBase is not valid. Set MntBaseValid = true");
			return m_MntBase;
		}
		set
		{ 
			CheckElementRestriction(2, value);
			m_IsValidMntBase = true;
			m_MntBase = value;
		}
	}

	public bool IsValidMntBase 
	{ 
		get { return m_IsValidMntBase;}
		set
		{ 
			if (value != m_IsValidMntBase) 
			{ 
				MntBase = (BigInteger)0;
				m_IsValidMntBase = value;
			}
		}
	}
	protected bool m_IsValidMntMargenCom;
	protected BigInteger m_MntMargenCom;

	[ElementInfoSeqPrimOptAttribute("MntMargenCom", "http://www.sii.cl/SiiDte", "IsValidMntMargenCom", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.xsInteger, null, WhitespaceUtils.WhitespaceRule.xsCollapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public BigInteger MntMargenCom
	{ 
		get
		{ 
			if (!m_IsValidMntMargenCom) throw new LtInvalidStateException("The Property MntMargenCom is not valid. Set MntMargenComValid = true");
			return m_MntMargenCom;
		}
		set
		{ 
			CheckElementRestriction(3, value);
			m_IsValidMntMargenCom = true;
			m_MntMargenCom = value;
		}
	}

	public bool IsValidMntMargenCom 
	{ 
		get { return m_IsValidMntMargenCom;}
		set
		{ 
			if (value != m_IsValidMntMargenCom) 
			{ 
				MntMargenCom = (BigInteger)0;
				m_IsValidMntMargenCom = value;
			}
		}
	}
	protected bool m_IsValidTasaIVA;
	protected decimal m_TasaIVA;

	/// <summary>
	/// Unlike the integer amounts, TasaIVA is a decimal, and its attribute holds 0.01 and 999.99
	/// where the amounts hold "0" and an empty string.
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("TasaIVA", "http://www.sii.cl/SiiDte", "IsValidTasaIVA", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.xsDecimal, null, WhitespaceUtils.WhitespaceRule.xsCollapse, "", "-1", "-1", "0.01", "999.99", "", "", "-1")]
	public decimal TasaIVA
	{ 
		get
		{ 
			if (!m_IsValidTasaIVA) throw new LtInvalidStateException("The Property TasaIVA is not valid. Set TasaIVAValid = true");
			return m_TasaIVA;
		}
		set
		{ 
			CheckElementRestriction(4, value);
			m_IsValidTasaIVA = true;
			m_TasaIVA = value;
		}
	}

	public bool IsValidTasaIVA 
	{ 
		get { return m_IsValidTasaIVA;}
		set
		{ 
			if (value != m_IsValidTasaIVA) 
			{ 
				// Resets with a decimal zero written straight to the field, skipping the index 4
				// check that any value a caller assigns goes through.
				m_TasaIVA = 0.0M;
				m_IsValidTasaIVA = value;
			}
		}
	}
	protected bool m_IsValidIVA;
	protected BigInteger m_IVA;

	[ElementInfoSeqPrimOptAttribute("IVA", "http://www.sii.cl/SiiDte", "IsValidIVA", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.xsInteger, null, WhitespaceUtils.WhitespaceRule.xsCollapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public BigInteger IVA
	{ 
		get
		{ 
			if (!m_IsValidIVA) throw new LtInvalidStateException("The Property IVA is not valid. Set IVAValid = true");
			return m_IVA;
		}
		set
		{ 
			CheckElementRestriction(5, value);
			m_IsValidIVA = true;
			m_IVA = value;
		}
	}

	public bool IsValidIVA 
	{ 
		get { return m_IsValidIVA;}
		set
		{ 
			if (value != m_IsValidIVA) 
			{ 
				IVA = (BigInteger)0;
				m_IsValidIVA = value;
			}
		}
	}
	protected bool m_IsValidIVAProp;
	protected BigInteger m_IVAProp;

	[ElementInfoSeqPrimOptAttribute("IVAProp", "http://www.sii.cl/SiiDte", "IsValidIVAProp", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.xsInteger, null, WhitespaceUtils.WhitespaceRule.xsCollapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public BigInteger IVAProp
	{ 
		get
		{ 
			if (!m_IsValidIVAProp) throw new LtInvalidStateException("The Property IVAProp is not valid. Set IVAPropValid = true");
			return m_IVAProp;
		}
		set
		{ 
			CheckElementRestriction(6, value);
			m_IsValidIVAProp = true;
			m_IVAProp = value;
		}
	}

	public bool IsValidIVAProp 
	{ 
		get { return m_IsValidIVAProp;}
		set
		{ 
			if (value != m_IsValidIVAProp)
			{ 
				IVAProp = (BigInteger)0;
				m_IsValidIVAProp = value;
			}
		}
	}
	protected bool m_IsValidIVATerc;
	protected BigInteger m_IVATerc;

	[ElementInfoSeqPrimOptAttribute("IVATerc", "http://www.sii.cl/SiiDte", "IsValidIVATerc", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.xsInteger, null, WhitespaceUtils.WhitespaceRule.xsCollapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public BigInteger IVATerc
	{ 
		get
		{ 
			if (!m_IsValidIVATerc) throw new LtInvalidStateException("The Property IVATerc is not valid. Set IVATercValid = true");
			return m_IVATerc;
		}
		set
		{ 
			CheckElementRestriction(7, value);
			m_IsValidIVATerc = true;
			m_IVATerc = value;
		}
	}

	public bool IsValidIVATerc 
	{ 
		get { return m_IsValidIVATerc;}
		set
		{ 
			if (value != m_IsValidIVATerc)
			{ 
				IVATerc = (BigInteger)0;
				m_IsValidIVATerc = value;
			}
		}
	}
	/// <summary>
	/// Set once in Init and exposed read-only, so callers add or remove retained-tax items on this
	/// list rather than replacing it.
	/// </summary>
	protected DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<ImptoReten> m_ImptoReten;

	/// <summary>
	/// Declared as a class collection in the sequence, so each list item is its own ImptoReten
	/// element.
	/// </summary>
	[ElementInfoSeqClsColAttribute("ImptoReten", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
	public DocumentoDTE.EnvioDTE_v10Lib.XmlObjectCollection<ImptoReten> ImptoReten 
	{ 
		get { return m_ImptoReten; }
	}
	protected bool m_IsValidIVANoRet;
	protected BigInteger m_IVANoRet;

	/// <summary>
	/// Its attribute holds "1" where the amounts declared before it hold "0".
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("IVANoRet", "http://www.sii.cl/SiiDte", "IsValidIVANoRet", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.xsInteger, null, WhitespaceUtils.WhitespaceRule.xsCollapse, "", "-1", "-1", "1", "", "", "", "-1")]
	public BigInteger IVANoRet
	{ 
		get
		{ 
			if (!m_IsValidIVANoRet) throw new LtInvalidStateException("The Property IVANoRet is not valid. Set IVANoRetValid = true");
			return m_IVANoRet;
		}
		set
		{ 
			CheckElementRestriction(9, value);
			m_IsValidIVANoRet = true;
			m_IVANoRet = value;
		}
	}

	public bool IsValidIVANoRet 
	{ 
		get { return m_IsValidIVANoRet;}
		set
		{ 
			if (value != m_IsValidIVANoRet)
			{ 
				m_IVANoRet = (BigInteger)0;
				m_IsValidIVANoRet = value;
			}
		}
	}
	protected bool m_IsValidCredEC;
	protected BigInteger m_CredEC;

	[ElementInfoSeqPrimOptAttribute("CredEC", "http://www.sii.cl/SiiDte", "IsValidCredEC", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.xsInteger, null, WhitespaceUtils.WhitespaceRule.xsCollapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public BigInteger CredEC
	{ 
		get
		{ 
			if (!m_IsValidCredEC) throw new LtInvalidStateException("The Property CredEC is not valid. Set CredECValid = true");
			return m_CredEC;
		}
		set
		{ 
			CheckElementRestriction(10, value);
			m_IsValidCredEC = true;
			m_CredEC = value;
		}
	}

	public bool IsValidCredEC 
	{ 
		get { return m_IsValidCredEC;}
		set
		{ 
			if (value != m_IsValidCredEC)
			{ 
				CredEC = (BigInteger)0;
				m_IsValidCredEC = value;
			}
		}
	}
	protected bool m_IsValidGrntDep;
	protected BigInteger m_GrntDep;

	[ElementInfoSeqPrimOptAttribute("GrntDep", "http://www.sii.cl/SiiDte", "IsValidGrntDep", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.xsInteger, null, WhitespaceUtils.WhitespaceRule.xsCollapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public BigInteger GrntDep
	{ 
		get
		{ 
			if (!m_IsValidGrntDep) throw new LtInvalidStateException("The Property GrntDep is not valid. Set GrntDepValid = true");
			return m_GrntDep;
		}
		set
		{ 
			CheckElementRestriction(11, value);
			m_IsValidGrntDep = true;
			m_GrntDep = value;
		}
	}

	public bool IsValidGrntDep 
	{ 
		get { return m_IsValidGrntDep;}
		set
		{ 
			if (value != m_IsValidGrntDep)
			{ 
				GrntDep = (BigInteger)0;
				m_IsValidGrntDep = value;
			}
		}
	}
	/// <summary>
	/// Optional child object whose presence is its non-null reference, not a flag.
	/// </summary>
	protected ComisionesB m_Comisiones;

	[ElementInfoSeqClsOptAttribute("Comisiones", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(ComisionesB))]
	public ComisionesB Comisiones
	{ 
		get { return m_Comisiones; }
		set
		{ 
			// Null just clears the child and skips the renaming step.
			if ( value == null )
			{ 
				m_Comisiones = null;
				return;
			}
			// The assigned object is renamed to Comisiones and stored by reference. An instance
			// that is also held elsewhere therefore carries that name there too.
			SetElementName(value,"Comisiones");
			m_Comisiones = value;
		}
	}
	protected BigInteger m_MntTotal;

	/// <summary>
	/// A mandatory element, so its attribute has no flag name, unlike the optional amounts.
	/// </summary>
	[ElementInfoSeqPrimMndAttribute("MntTotal", "http://www.sii.cl/SiiDte", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.xsInteger, null, WhitespaceUtils.WhitespaceRule.xsCollapse, "", "-1", "-1", "0", "", "", "", "-1")]
	public BigInteger MntTotal
	{ 
		// Never throws, because the value is always set, from Init onward.
		get
		{ 
			return m_MntTotal;
		}
		set
		{ 
			// Checked with index 13 like any other element, but no flag is set because presence is
			// not tracked.
			CheckElementRestriction(13, value);
			m_MntTotal = value;
		}
	}
	protected bool m_IsValidMontoNF;
	protected BigInteger m_MontoNF;

	/// <summary>
	/// MontoNF, MontoPeriodo, SaldoAnterior and VlrPagar leave empty the attribute position where
	/// the amounts above hold "0".
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("MontoNF", "http://www.sii.cl/SiiDte", "IsValidMontoNF", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.xsInteger, null, WhitespaceUtils.WhitespaceRule.xsCollapse, "", "-1", "-1", "", "", "", "", "-1")]
	public BigInteger MontoNF
	{ 
		get
		{ 
			if (!m_IsValidMontoNF) throw new LtInvalidStateException("The Property MontoNF is not valid. Set MontoNFValid = true");
			return m_MontoNF;
		}
		set
		{ 
			CheckElementRestriction(14, value);
			m_IsValidMontoNF = true;
			m_MontoNF = value;
		}
	}

	public bool IsValidMontoNF 
	{ 
		get { return m_IsValidMontoNF;}
		set
		{ 
			if (value != m_IsValidMontoNF)
			{ 
				MontoNF = (BigInteger)0;
				m_IsValidMontoNF = value;
			}
		}
	}
	protected bool m_IsValidMontoPeriodo;
	protected BigInteger m_MontoPeriodo;

	[ElementInfoSeqPrimOptAttribute("MontoPeriodo", "http://www.sii.cl/SiiDte", "IsValidMontoPeriodo", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.xsInteger, null, WhitespaceUtils.WhitespaceRule.xsCollapse, "", "-1", "-1", "", "", "", "", "-1")]
	public BigInteger MontoPeriodo
	{ 
		get
		{ 
			if (!m_IsValidMontoPeriodo) throw new LtInvalidStateException("The Property MontoPeriodo is not valid. Set MontoPeriodoValid = true");
			return m_MontoPeriodo;
		}
		set
		{ 
			CheckElementRestriction(15, value);
			m_IsValidMontoPeriodo = true;
			m_MontoPeriodo = value;
		}
	}

	public bool IsValidMontoPeriodo 
	{ 
		get { return m_IsValidMontoPeriodo;}
		set
		{ 
			if (value != m_IsValidMontoPeriodo)
			{ 
				MontoPeriodo = (BigInteger)0;
				m_IsValidMontoPeriodo = value;
			}
		}
	}
	protected bool m_IsValidSaldoAnterior;
	protected BigInteger m_SaldoAnterior;

	[ElementInfoSeqPrimOptAttribute("SaldoAnterior", "http://www.sii.cl/SiiDte", "IsValidSaldoAnterior", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.xsInteger, null, WhitespaceUtils.WhitespaceRule.xsCollapse, "", "-1", "-1", "", "", "", "", "-1")]
	public BigInteger SaldoAnterior
	{ 
		get
		{ 
			if (!m_IsValidSaldoAnterior) throw new LtInvalidStateException("The Property SaldoAnterior is not valid. Set SaldoAnteriorValid = true");
			return m_SaldoAnterior;
		}
		set
		{ 
			CheckElementRestriction(16, value);
			m_IsValidSaldoAnterior = true;
			m_SaldoAnterior = value;
		}
	}

	public bool IsValidSaldoAnterior 
	{ 
		get { return m_IsValidSaldoAnterior;}
		set
		{ 
			if (value != m_IsValidSaldoAnterior)
			{ 
				SaldoAnterior = (BigInteger)0;
				m_IsValidSaldoAnterior = value;
			}
		}
	}
	protected bool m_IsValidVlrPagar;
	protected BigInteger m_VlrPagar;

	[ElementInfoSeqPrimOptAttribute("VlrPagar", "http://www.sii.cl/SiiDte", "IsValidVlrPagar", null, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.xsInteger, null, WhitespaceUtils.WhitespaceRule.xsCollapse, "", "-1", "-1", "", "", "", "", "-1")]
	public BigInteger VlrPagar
	{ 
		get
		{ 
			if (!m_IsValidVlrPagar) throw new LtInvalidStateException("The Property VlrPagar is not valid. Set VlrPagarValid = true");
			return m_VlrPagar;
		}
		set
		{ 
			// Index 17 is the highest, matching VlrPagar's place as the last element declared.
			CheckElementRestriction(17, value);
			m_IsValidVlrPagar = true;
			m_VlrPagar = value;
		}
	}

	public bool IsValidVlrPagar 
	{ 
		get { return m_IsValidVlrPagar;}
		set
		{ 
			if (value != m_IsValidVlrPagar)
			{ 
				VlrPagar = (BigInteger)0;
				m_IsValidVlrPagar = value;
			}
		}
	}
	/// <summary>
	/// Returns the same namespace string as TargetNamespace.
	/// </summary>
	public override string Namespace 
	{ 
		get { return "http://www.sii.cl/SiiDte"; }
	}
	/// <summary>
	/// Returns the instance itself, so base-class work on the result acts on this object and not on
	/// a copy.
	/// </summary>
	public override XmlObjectBase GetBase() 
	{ 
		return this; 
	}
}
}
