using System;
using LiquidTechnologies.Runtime.Net20;
using CS = LiquidTechnologies.Runtime.Net20.Conversions;
using Registration = DocumentoDTE.EnvioDTE_v10Lib.Registration;

namespace DocumentoDTE.SiiDte
{
#region Start ImpresionDetalle


/// <summary>
/// ImpresionDetalle class
/// </summary>	
[XmlObjectInfo (XmlElementGroupType.XmlNotApplicable, XmlElementType.Unspecified, "ImpresionDetalle", "http://www.sii.cl/SiiDte", true, false, CS.ConversionType.Object, null, false)]
public class ImpresionDetalle : EnvioDTE_v10Lib.XmlCommonBase
{
	///<summary> field for the mandatory value PersonNroLinDet </summary>
	protected BigInteger m_PersonNroLinDet;

	///<summary> field to validate the optional value DetPersonAFN_01 </summary>
	protected bool m_IsValidDetPersonAFN_01;
	///<summary> field to validate the optional value DetPersonAFN_01 </summary>
	protected string m_DetPersonAFN_01;

	///<summary> field to validate the optional value DetPersonAFN_02 </summary>
	protected bool m_IsValidDetPersonAFN_02;
	///<summary> field to validate the optional value DetPersonAFN_02 </summary>
	protected string m_DetPersonAFN_02;

	///<summary> field to validate the optional value DetPersonAFN_03 </summary>
	protected bool m_IsValidDetPersonAFN_03;
	///<summary> field to validate the optional value DetPersonAFN_03 </summary>
	protected string m_DetPersonAFN_03;

	///<summary> field to validate the optional value DetPersonAFN_04 </summary>
	protected bool m_IsValidDetPersonAFN_04;
	///<summary> field to validate the optional value DetPersonAFN_04 </summary>
	protected string m_DetPersonAFN_04;

	///<summary> field to validate the optional value DetPersonAFN_05 </summary>
	protected bool m_IsValidDetPersonAFN_05;
	///<summary> field to validate the optional value DetPersonAFN_05 </summary>
	protected string m_DetPersonAFN_05;

	///<summary> field to validate the optional value DetPersonAFN_06 </summary>
	protected bool m_IsValidDetPersonAFN_06;
	///<summary> field to validate the optional value DetPersonAFN_06 </summary>
	protected string m_DetPersonAFN_06;

	///<summary> field to validate the optional value DetPersonNUE_01 </summary>
	protected bool m_IsValidDetPersonNUE_01;
	///<summary> field to validate the optional value DetPersonNUE_01 </summary>
	protected BigInteger m_DetPersonNUE_01;

	///<summary> field to validate the optional value DetPersonNUE_02 </summary>
	protected bool m_IsValidDetPersonNUE_02;
	///<summary> field to validate the optional value DetPersonNUE_02 </summary>
	protected BigInteger m_DetPersonNUE_02;

	///<summary> field to validate the optional value DetPersonNUE_03 </summary>
	protected bool m_IsValidDetPersonNUE_03;
	///<summary> field to validate the optional value DetPersonNUE_03 </summary>
	protected BigInteger m_DetPersonNUE_03;

	///<summary> field to validate the optional value DetPersonNUE_04 </summary>
	protected bool m_IsValidDetPersonNUE_04;
	///<summary> field to validate the optional value DetPersonNUE_04 </summary>
	protected BigInteger m_DetPersonNUE_04;

	///<summary> field to validate the optional value DetPersonNUE_05 </summary>
	protected bool m_IsValidDetPersonNUE_05;
	///<summary> field to validate the optional value DetPersonNUE_05 </summary>
	protected BigInteger m_DetPersonNUE_05;

	///<summary> field to validate the optional value DetPersonNUE_06 </summary>
	protected bool m_IsValidDetPersonNUE_06;
	///<summary> field to validate the optional value DetPersonNUE_06 </summary>
	protected BigInteger m_DetPersonNUE_06;

	///<summary> field to validate the optional value DetPersonNUD_01 </summary>
	protected bool m_IsValidDetPersonNUD_01;
	///<summary> field to validate the optional value DetPersonNUD_01 </summary>
	protected decimal m_DetPersonNUD_01;

	///<summary> field to validate the optional value DetPersonNUD_02 </summary>
	protected bool m_IsValidDetPersonNUD_02;
	///<summary> field to validate the optional value DetPersonNUD_02 </summary>
	protected decimal m_DetPersonNUD_02;

	///<summary> field to validate the optional value DetPersonNUD_03 </summary>
	protected bool m_IsValidDetPersonNUD_03;
	///<summary> field to validate the optional value DetPersonNUD_03 </summary>
	protected decimal m_DetPersonNUD_03;

	///<summary> field to validate the optional value DetPersonNUD_04 </summary>
	protected bool m_IsValidDetPersonNUD_04;
	///<summary> field to validate the optional value DetPersonNUD_04 </summary>
	protected decimal m_DetPersonNUD_04;

	///<summary> field to validate the optional value DetPersonNUD_05 </summary>
	protected bool m_IsValidDetPersonNUD_05;
	///<summary> field to validate the optional value DetPersonNUD_05 </summary>
	protected decimal m_DetPersonNUD_05;

	///<summary> field to validate the optional value DetPersonNUD_06 </summary>
	protected bool m_IsValidDetPersonNUD_06;
	///<summary> field to validate the optional value DetPersonNUD_06 </summary>
	protected decimal m_DetPersonNUD_06;

	///<summary> field to validate the optional value DetPersonFEC_01 </summary>
	protected bool m_IsValidDetPersonFEC_01;
	///<summary> field to validate the optional value DetPersonFEC_01 </summary>
	protected XmlDateTime m_DetPersonFEC_01;

	///<summary> field to validate the optional value DetPersonFEC_02 </summary>
	protected bool m_IsValidDetPersonFEC_02;
	///<summary> field to validate the optional value DetPersonFEC_02 </summary>
	protected XmlDateTime m_DetPersonFEC_02;

	/// <summary>
	/// Initializes a new instance of the <see cref="ImpresionDetalle">ImpresionDetalle</see> class.
	/// </summary>
	public ImpresionDetalle()
	{
		_elementName 				= "ImpresionDetalle";
		Init();
	}

	/// <summary>
	/// Initializes a new instance of the <see cref="ImpresionDetalle">ImpresionDetalle</see> class.
	/// </summary>
	/// <param name="elementName">name for the Element</param>
	public ImpresionDetalle(string elementName)
	{
		_elementName 				= elementName;
		Init();
	}

	///<summary> Sets optional value types to invalid, and other initialisations </summary>
	protected override void Init()
	{
		Registration.iRegistrationIndicator 	= 0;
		m_PersonNroLinDet = (BigInteger) 0;
		m_DetPersonAFN_01 = "";
		m_IsValidDetPersonAFN_01 = false;

		m_DetPersonAFN_02 = "";
		m_IsValidDetPersonAFN_02 = false;

		m_DetPersonAFN_03 = "";
		m_IsValidDetPersonAFN_03 = false;

		m_DetPersonAFN_04 = "";
		m_IsValidDetPersonAFN_04 = false;

		m_DetPersonAFN_05 = "";
		m_IsValidDetPersonAFN_05 = false;

		m_DetPersonAFN_06 = "";
		m_IsValidDetPersonAFN_06 = false;

		m_DetPersonNUE_01 = (BigInteger) 0;
		m_IsValidDetPersonNUE_01 = false;

		m_DetPersonNUE_02 = (BigInteger) 0;
		m_IsValidDetPersonNUE_02 = false;

		m_DetPersonNUE_03 = (BigInteger) 0;
		m_IsValidDetPersonNUE_03 = false;

		m_DetPersonNUE_04 = (BigInteger) 0;
		m_IsValidDetPersonNUE_04 = false;

		m_DetPersonNUE_05 = (BigInteger) 0;
		m_IsValidDetPersonNUE_05 = false;

		m_DetPersonNUE_06 = (BigInteger) 0;
		m_IsValidDetPersonNUE_06 = false;

		m_DetPersonNUD_01 = (decimal) 0;
		m_IsValidDetPersonNUD_01 = false;

		m_DetPersonNUD_02 = (decimal) 0;
		m_IsValidDetPersonNUD_02 = false;

		m_DetPersonNUD_03 = (decimal) 0;
		m_IsValidDetPersonNUD_03 = false;

		m_DetPersonNUD_04 = (decimal) 0;
		m_IsValidDetPersonNUD_04 = false;

		m_DetPersonNUD_05 = (decimal) 0;
		m_IsValidDetPersonNUD_05 = false;

		m_DetPersonNUD_06 = (decimal) 0;
		m_IsValidDetPersonNUD_06 = false;

		m_DetPersonFEC_01 = new XmlDateTime(XmlDateTime.DateType.Date);
		m_IsValidDetPersonFEC_01 = false;

		m_DetPersonFEC_02 = new XmlDateTime(XmlDateTime.DateType.Date);
		m_IsValidDetPersonFEC_02 = false;

	}

  /// <summary>
  /// Clone
  /// </summary>
  /// <returns>ImpresionDetalle</returns>
  public override object Clone()
  {
    ImpresionDetalle x = new ImpresionDetalle(_elementName);
    x.m_PersonNroLinDet = m_PersonNroLinDet;
    x.m_DetPersonAFN_01 = m_DetPersonAFN_01;
    x.m_IsValidDetPersonAFN_01 = m_IsValidDetPersonAFN_01;
    x.m_DetPersonAFN_02 = m_DetPersonAFN_02;
    x.m_IsValidDetPersonAFN_02 = m_IsValidDetPersonAFN_02;
    x.m_DetPersonAFN_03 = m_DetPersonAFN_03;
    x.m_IsValidDetPersonAFN_03 = m_IsValidDetPersonAFN_03;
    x.m_DetPersonAFN_04 = m_DetPersonAFN_04;
    x.m_IsValidDetPersonAFN_04 = m_IsValidDetPersonAFN_04;
    x.m_DetPersonAFN_05 = m_DetPersonAFN_05;
    x.m_IsValidDetPersonAFN_05 = m_IsValidDetPersonAFN_05;
    x.m_DetPersonAFN_06 = m_DetPersonAFN_06;
    x.m_IsValidDetPersonAFN_06 = m_IsValidDetPersonAFN_06;
    x.m_DetPersonNUE_01 = m_DetPersonNUE_01;
    x.m_IsValidDetPersonNUE_01 = m_IsValidDetPersonNUE_01;
    x.m_DetPersonNUE_02 = m_DetPersonNUE_02;
    x.m_IsValidDetPersonNUE_02 = m_IsValidDetPersonNUE_02;
    x.m_DetPersonNUE_03 = m_DetPersonNUE_03;
    x.m_IsValidDetPersonNUE_03 = m_IsValidDetPersonNUE_03;
    x.m_DetPersonNUE_04 = m_DetPersonNUE_04;
    x.m_IsValidDetPersonNUE_04 = m_IsValidDetPersonNUE_04;
    x.m_DetPersonNUE_05 = m_DetPersonNUE_05;
    x.m_IsValidDetPersonNUE_05 = m_IsValidDetPersonNUE_05;
    x.m_DetPersonNUE_06 = m_DetPersonNUE_06;
    x.m_IsValidDetPersonNUE_06 = m_IsValidDetPersonNUE_06;
    x.m_DetPersonNUD_01 = m_DetPersonNUD_01;
    x.m_IsValidDetPersonNUD_01 = m_IsValidDetPersonNUD_01;
    x.m_DetPersonNUD_02 = m_DetPersonNUD_02;
    x.m_IsValidDetPersonNUD_02 = m_IsValidDetPersonNUD_02;
    x.m_DetPersonNUD_03 = m_DetPersonNUD_03;
    x.m_IsValidDetPersonNUD_03 = m_IsValidDetPersonNUD_03;
    x.m_DetPersonNUD_04 = m_DetPersonNUD_04;
    x.m_IsValidDetPersonNUD_04 = m_IsValidDetPersonNUD_04;
    x.m_DetPersonNUD_05 = m_DetPersonNUD_05;
    x.m_IsValidDetPersonNUD_05 = m_IsValidDetPersonNUD_05;
    x.m_DetPersonNUD_06 = m_DetPersonNUD_06;
    x.m_IsValidDetPersonNUD_06 = m_IsValidDetPersonNUD_06;
    x.m_DetPersonFEC_01 = (XmlDateTime)m_DetPersonFEC_01.Clone();
    x.m_IsValidDetPersonFEC_01 = m_IsValidDetPersonFEC_01;
    x.m_DetPersonFEC_02 = (XmlDateTime)m_DetPersonFEC_02.Clone();
    x.m_IsValidDetPersonFEC_02 = m_IsValidDetPersonFEC_02;
    return x;
  }

	protected override string TargetNamespace
	{
		get
		{
			return "http://www.sii.cl/SiiDte";
		}
	}
	/// <summary>
	/// PersonNroLinDet
	/// </summary>
	[ElementInfoSeqPrimMndAttribute("PersonNroLinDet", "http://www.sii.cl/SiiDte", null, CS.ConversionType.BigInteger, null, WhitespaceUtils.WhitespaceRule.Default, "", "-1", "-1", "1", "", "", "", "-1")]
	public BigInteger PersonNroLinDet
	{
		get
		{
			return this.m_PersonNroLinDet;
		}
		set
		{
			CheckElementRestriction(0, value);
			this.m_PersonNroLinDet = value;
		}
	}


	/// <summary>
	/// DetPersonAFN_01
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonAFN_01", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_01", null, CS.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.PreserveAll, "", "-1", "-1", "", "", "", "", "-1")]
	public string DetPersonAFN_01
	{
		get
		{
			if (this.m_IsValidDetPersonAFN_01 ==false) throw new LtInvalidStateException("The Property DetPersonAFN_01 is not valid. Set DetPersonAFN_01Valid = true");
			return this.m_DetPersonAFN_01;
		}
		set
		{
			CheckElementRestriction(1, value);
			value = WhitespaceUtils.Preserve(value);
			this.m_IsValidDetPersonAFN_01 = true;
			this.m_DetPersonAFN_01 = value;
		}
	}

	///<summary>
	///State property used for optional field DetPersonAFN_01
	///Set to true to enable the DetPersonAFN_01 property
	///Set to false to effectively remove the DetPersonAFN_01 property
	///</summary>
	public bool IsValidDetPersonAFN_01
	{
		get
		{
			return this.m_IsValidDetPersonAFN_01;
		}
		set
		{
			if (value != this.m_IsValidDetPersonAFN_01)
			{
				this.DetPersonAFN_01 = "";
				this.m_IsValidDetPersonAFN_01 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonAFN_02
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonAFN_02", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_02", null, CS.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.PreserveAll, "", "-1", "-1", "", "", "", "", "-1")]
	public string DetPersonAFN_02
	{
		get
		{
			if (this.m_IsValidDetPersonAFN_02 ==false) throw new LtInvalidStateException("The Property DetPersonAFN_02 is not valid. Set DetPersonAFN_02Valid = true");
			return this.m_DetPersonAFN_02;
		}
		set
		{
			CheckElementRestriction(2, value);
			value = WhitespaceUtils.Preserve(value);
			this.m_IsValidDetPersonAFN_02 = true;
			this.m_DetPersonAFN_02 = value;
		}
	}

	///<summary>
	///State property used for optional field DetPersonAFN_02
	///Set to true to enable the DetPersonAFN_02 property
	///Set to false to effectively remove the DetPersonAFN_02 property
	///</summary>
	public bool IsValidDetPersonAFN_02
	{
		get
		{
			return this.m_IsValidDetPersonAFN_02;
		}
		set
		{
			if (value != this.m_IsValidDetPersonAFN_02)
			{
				this.DetPersonAFN_02 = "";
				this.m_IsValidDetPersonAFN_02 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonAFN_03
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonAFN_03", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_03", null, CS.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.PreserveAll, "", "-1", "-1", "", "", "", "", "-1")]
	public string DetPersonAFN_03
	{
		get
		{
			if (this.m_IsValidDetPersonAFN_03 ==false) throw new LtInvalidStateException("The Property DetPersonAFN_03 is not valid. Set DetPersonAFN_03Valid = true");
			return this.m_DetPersonAFN_03;
		}
		set
		{
			CheckElementRestriction(3, value);
			value = WhitespaceUtils.Preserve(value);
			this.m_IsValidDetPersonAFN_03 = true;
			this.m_DetPersonAFN_03 = value;
		}
	}

	///<summary>
	///State property used for optional field DetPersonAFN_03
	///Set to true to enable the DetPersonAFN_03 property
	///Set to false to effectively remove the DetPersonAFN_03 property
	///</summary>
	public bool IsValidDetPersonAFN_03
	{
		get
		{
			return this.m_IsValidDetPersonAFN_03;
		}
		set
		{
			if (value != this.m_IsValidDetPersonAFN_03)
			{
				this.DetPersonAFN_03 = "";
				this.m_IsValidDetPersonAFN_03 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonAFN_04
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonAFN_04", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_04", null, CS.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.PreserveAll, "", "-1", "-1", "", "", "", "", "-1")]
	public string DetPersonAFN_04
	{
		get
		{
			if (this.m_IsValidDetPersonAFN_04 ==false) throw new LtInvalidStateException("The Property DetPersonAFN_04 is not valid. Set DetPersonAFN_04Valid = true");
			return this.m_DetPersonAFN_04;
		}
		set
		{
			CheckElementRestriction(4, value);
			value = WhitespaceUtils.Preserve(value);
			this.m_IsValidDetPersonAFN_04 = true;
			this.m_DetPersonAFN_04 = value;
		}
	}

	///<summary>
	///State property used for optional field DetPersonAFN_04
	///Set to true to enable the DetPersonAFN_04 property
	///Set to false to effectively remove the DetPersonAFN_04 property
	///</summary>
	public bool IsValidDetPersonAFN_04
	{
		get
		{
			return this.m_IsValidDetPersonAFN_04;
		}
		set
		{
			if (value != this.m_IsValidDetPersonAFN_04)
			{
				this.DetPersonAFN_04 = "";
				this.m_IsValidDetPersonAFN_04 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonAFN_05
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonAFN_05", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_05", null, CS.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.PreserveAll, "", "-1", "-1", "", "", "", "", "-1")]
	public string DetPersonAFN_05
	{
		get
		{
			if (this.m_IsValidDetPersonAFN_05 ==false) throw new LtInvalidStateException("The Property DetPersonAFN_05 is not valid. Set DetPersonAFN_05Valid = true");
			return this.m_DetPersonAFN_05;
		}
		set
		{
			CheckElementRestriction(5, value);
			value = WhitespaceUtils.Preserve(value);
			this.m_IsValidDetPersonAFN_05 = true;
			this.m_DetPersonAFN_05 = value;
		}
	}

	///<summary>
	///State property used for optional field DetPersonAFN_05
	///Set to true to enable the DetPersonAFN_05 property
	///Set to false to effectively remove the DetPersonAFN_05 property
	///</summary>
	public bool IsValidDetPersonAFN_05
	{
		get
		{
			return this.m_IsValidDetPersonAFN_05;
		}
		set
		{
			if (value != this.m_IsValidDetPersonAFN_05)
			{
				this.DetPersonAFN_05 = "";
				this.m_IsValidDetPersonAFN_05 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonAFN_06
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonAFN_06", "http://www.sii.cl/SiiDte", "IsValidDetPersonAFN_06", null, CS.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.PreserveAll, "", "-1", "-1", "", "", "", "", "-1")]
	public string DetPersonAFN_06
	{
		get
		{
			if (this.m_IsValidDetPersonAFN_06 ==false) throw new LtInvalidStateException("The Property DetPersonAFN_06 is not valid. Set DetPersonAFN_06Valid = true");
			return this.m_DetPersonAFN_06;
		}
		set
		{
			CheckElementRestriction(6, value);
			value = WhitespaceUtils.Preserve(value);
			this.m_IsValidDetPersonAFN_06 = true;
			this.m_DetPersonAFN_06 = value;
		}
	}

	///<summary>
	///State property used for optional field DetPersonAFN_06
	///Set to true to enable the DetPersonAFN_06 property
	///Set to false to effectively remove the DetPersonAFN_06 property
	///</summary>
	public bool IsValidDetPersonAFN_06
	{
		get
		{
			return this.m_IsValidDetPersonAFN_06;
		}
		set
		{
			if (value != this.m_IsValidDetPersonAFN_06)
			{
				this.DetPersonAFN_06 = "";
				this.m_IsValidDetPersonAFN_06 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonNUE_01
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonNUE_01", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_01", null, CS.ConversionType.BigInteger, null, WhitespaceUtils.WhitespaceRule.Default, "", "-1", "-1", "", "", "", "", "-1")]
	public BigInteger DetPersonNUE_01
	{
		get
		{
			if (this.m_IsValidDetPersonNUE_01==false) throw new LtInvalidStateException("The Property DetPersonNUE_01 is not valid. Set DetPersonNUE_01Valid = true");
			return this.m_DetPersonNUE_01;
		}
		set
		{
			CheckElementRestriction(7, value);
			this.m_IsValidDetPersonNUE_01 = true;
			this.m_DetPersonNUE_01 = value;
		}
	}

	///<summary>
	///State property used for optional field DetPersonNUE_01
	///Set to true to enable the DetPersonNUE_01 property
	///Set to false to effectively remove the DetPersonNUE_01 property
	///</summary>
	public bool IsValidDetPersonNUE_01
	{
		get
		{
			return this.m_IsValidDetPersonNUE_01;
		}
		set
		{
			if (value != this.m_IsValidDetPersonNUE_01)
			{
				this.DetPersonNUE_01 = (BigInteger)0;
				this.m_IsValidDetPersonNUE_01 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonNUE_02
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonNUE_02", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_02", null, CS.ConversionType.BigInteger, null, WhitespaceUtils.WhitespaceRule.Default, "", "-1", "-1", "", "", "", "", "-1")]
	public BigInteger DetPersonNUE_02
	{
		get
		{
			if (this.m_IsValidDetPersonNUE_02==false) throw new LtInvalidStateException("The Property DetPersonNUE_02 is not valid. Set DetPersonNUE_02Valid = true");
			return this.m_DetPersonNUE_02;
		}
		set
		{
			CheckElementRestriction(8, value);
			this.m_IsValidDetPersonNUE_02 = true;
			this.m_DetPersonNUE_02 = value;
		}
	}

	///<summary>
	///State property used for optional field DetPersonNUE_02
	///Set to true to enable the DetPersonNUE_02 property
	///Set to false to effectively remove the DetPersonNUE_02 property
	///</summary>
	public bool IsValidDetPersonNUE_02
	{
		get
		{
			return this.m_IsValidDetPersonNUE_02;
		}
		set
		{
			if (value != this.m_IsValidDetPersonNUE_02)
			{
				this.DetPersonNUE_02 = (BigInteger)0;
				this.m_IsValidDetPersonNUE_02 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonNUE_03
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonNUE_03", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_03", null, CS.ConversionType.BigInteger, null, WhitespaceUtils.WhitespaceRule.Default, "", "-1", "-1", "", "", "", "", "-1")]
	public BigInteger DetPersonNUE_03
	{
		get
		{
			if (this.m_IsValidDetPersonNUE_03==false) throw new LtInvalidStateException("The Property DetPersonNUE_03 is not valid. Set DetPersonNUE_03Valid = true");
			return this.m_DetPersonNUE_03;
		}
		set
		{
			CheckElementRestriction(9, value);
			this.m_IsValidDetPersonNUE_03 = true;
			this.m_DetPersonNUE_03 = value;
		}
	}

	///<summary>
	///State property used for optional field DetPersonNUE_03
	///Set to true to enable the DetPersonNUE_03 property
	///Set to false to effectively remove the DetPersonNUE_03 property
	///</summary>
	public bool IsValidDetPersonNUE_03
	{
		get
		{
			return this.m_IsValidDetPersonNUE_03;
		}
		set
		{
			if (value != this.m_IsValidDetPersonNUE_03)
			{
				this.DetPersonNUE_03 = (BigInteger)0;
				this.m_IsValidDetPersonNUE_03 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonNUE_04
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonNUE_04", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_04", null, CS.ConversionType.BigInteger, null, WhitespaceUtils.WhitespaceRule.Default, "", "-1", "-1", "", "", "", "", "-1")]
	public BigInteger DetPersonNUE_04
	{
		get
		{
			if (this.m_IsValidDetPersonNUE_04==false) throw new LtInvalidStateException("The Property DetPersonNUE_04 is not valid. Set DetPersonNUE_04Valid = true");
			return this.m_DetPersonNUE_04;
		}
		set
		{
			CheckElementRestriction(10, value);
			this.m_IsValidDetPersonNUE_04 = true;
			this.m_DetPersonNUE_04 = value;
		}
	}

	///<summary>
	///State property used for optional field DetPersonNUE_04
	///Set to true to enable the DetPersonNUE_04 property
	///Set to false to effectively remove the DetPersonNUE_04 property
	///</summary>
	public bool IsValidDetPersonNUE_04
	{
		get
		{
			return this.m_IsValidDetPersonNUE_04;
		}
		set
		{
			if (value != this.m_IsValidDetPersonNUE_04)
			{
				this.DetPersonNUE_04 = (BigInteger)0;
				this.m_IsValidDetPersonNUE_04 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonNUE_05
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonNUE_05", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_05", null, CS.ConversionType.BigInteger, null, WhitespaceUtils.WhitespaceRule.Default, "", "-1", "-1", "", "", "", "", "-1")]
	public BigInteger DetPersonNUE_05
	{
		get
		{
			if (this.m_IsValidDetPersonNUE_05==false) throw new LtInvalidStateException("The Property DetPersonNUE_05 is not valid. Set DetPersonNUE_05Valid = true");
			return this.m_DetPersonNUE_05;
		}
		set
		{
			CheckElementRestriction(11, value);
			this.m_IsValidDetPersonNUE_05 = true;
			this.m_DetPersonNUE_05 = value;
		}
	}

	///<summary>
	///State property used for optional field DetPersonNUE_05
	///Set to true to enable the DetPersonNUE_05 property
	///Set to false to effectively remove the DetPersonNUE_05 property
	///</summary>
	public bool IsValidDetPersonNUE_05
	{
		get
		{
			return this.m_IsValidDetPersonNUE_05;
		}
		set
		{
			if (value != this.m_IsValidDetPersonNUE_05)
			{
				this.DetPersonNUE_05 = (BigInteger)0;
				this.m_IsValidDetPersonNUE_05 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonNUE_06
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonNUE_06", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUE_06", null, CS.ConversionType.BigInteger, null, WhitespaceUtils.WhitespaceRule.Default, "", "-1", "-1", "", "", "", "", "-1")]
	public BigInteger DetPersonNUE_06
	{
		get
		{
			if (this.m_IsValidDetPersonNUE_06==false) throw new LtInvalidStateException("The Property DetPersonNUE_06 is not valid. Set DetPersonNUE_06Valid = true");
			return this.m_DetPersonNUE_06;
		}
		set
		{
			CheckElementRestriction(12, value);
			this.m_IsValidDetPersonNUE_06 = true;
			this.m_DetPersonNUE_06 = value;
		}
	}

	///<summary>
	///State property used for optional field DetPersonNUE_06
	///Set to true to enable the DetPersonNUE_06 property
	///Set to false to effectively remove the DetPersonNUE_06 property
	///</summary>
	public bool IsValidDetPersonNUE_06
	{
		get
		{
			return this.m_IsValidDetPersonNUE_06;
		}
		set
		{
			if (value != this.m_IsValidDetPersonNUE_06)
			{
				this.DetPersonNUE_06 = (BigInteger)0;
				this.m_IsValidDetPersonNUE_06 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonNUD_01
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonNUD_01", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_01", null, CS.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Default, "", "-1", "-1", "", "", "", "", "-1")]
	public decimal DetPersonNUD_01
	{
		get
		{
			if (this.m_IsValidDetPersonNUD_01==false) throw new LtInvalidStateException("The Property DetPersonNUD_01 is not valid. Set DetPersonNUD_01Valid = true");
			return this.m_DetPersonNUD_01;
		}
		set
		{
			CheckElementRestriction(13, value);
			this.m_IsValidDetPersonNUD_01 = true;
			this.m_DetPersonNUD_01 = value;
		}
	}

	///<summary>
	///State property used for optional field DetPersonNUD_01
	///Set to true to enable the DetPersonNUD_01 property
	///Set to false to effectively remove the DetPersonNUD_01 property
	///</summary>
	public bool IsValidDetPersonNUD_01
	{
		get
		{
			return this.m_IsValidDetPersonNUD_01;
		}
		set
		{
			if (value != this.m_IsValidDetPersonNUD_01)
			{
				this.DetPersonNUD_01 = (decimal)0;
				this.m_IsValidDetPersonNUD_01 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonNUD_02
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonNUD_02", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_02", null, CS.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Default, "", "-1", "-1", "", "", "", "", "-1")]
	public decimal DetPersonNUD_02
	{
		get
		{
			if (this.m_IsValidDetPersonNUD_02==false) throw new LtInvalidStateException("The Property DetPersonNUD_02 is not valid. Set DetPersonNUD_02Valid = true");
			return this.m_DetPersonNUD_02;
		}
		set
		{
			CheckElementRestriction(14, value);
			this.m_IsValidDetPersonNUD_02 = true;
			this.m_DetPersonNUD_02 = value;
		}
	}

	///<summary>
	///State property used for optional field DetPersonNUD_02
	///Set to true to enable the DetPersonNUD_02 property
	///Set to false to effectively remove the DetPersonNUD_02 property
	///</summary>
	public bool IsValidDetPersonNUD_02
	{
		get
		{
			return this.m_IsValidDetPersonNUD_02;
		}
		set
		{
			if (value != this.m_IsValidDetPersonNUD_02)
			{
				this.DetPersonNUD_02 = (decimal)0;
				this.m_IsValidDetPersonNUD_02 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonNUD_03
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonNUD_03", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_03", null, CS.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Default, "", "-1", "-1", "", "", "", "", "-1")]
	public decimal DetPersonNUD_03
	{
		get
		{
			if (this.m_IsValidDetPersonNUD_03==false) throw new LtInvalidStateException("The Property DetPersonNUD_03 is not valid. Set DetPersonNUD_03Valid = true");
			return this.m_DetPersonNUD_03;
		}
		set
		{
			CheckElementRestriction(15, value);
			this.m_IsValidDetPersonNUD_03 = true;
			this.m_DetPersonNUD_03 = value;
		}
	}

	///<summary>
	///State property used for optional field DetPersonNUD_03
	///Set to true to enable the DetPersonNUD_03 property
	///Set to false to effectively remove the DetPersonNUD_03 property
	///</summary>
	public bool IsValidDetPersonNUD_03
	{
		get
		{
			return this.m_IsValidDetPersonNUD_03;
		}
		set
		{
			if (value != this.m_IsValidDetPersonNUD_03)
			{
				this.DetPersonNUD_03 = (decimal)0;
				this.m_IsValidDetPersonNUD_03 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonNUD_04
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonNUD_04", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_04", null, CS.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Default, "", "-1", "-1", "", "", "", "", "-1")]
	public decimal DetPersonNUD_04
	{
		get
		{
			if (this.m_IsValidDetPersonNUD_04==false) throw new LtInvalidStateException("The Property DetPersonNUD_04 is not valid. Set DetPersonNUD_04Valid = true");
			return this.m_DetPersonNUD_04;
		}
		set
		{
			CheckElementRestriction(16, value);
			this.m_IsValidDetPersonNUD_04 = true;
			this.m_DetPersonNUD_04 = value;
		}
	}

	///<summary>
	///State property used for optional field DetPersonNUD_04
	///Set to true to enable the DetPersonNUD_04 property
	///Set to false to effectively remove the DetPersonNUD_04 property
	///</summary>
	public bool IsValidDetPersonNUD_04
	{
		get
		{
			return this.m_IsValidDetPersonNUD_04;
		}
		set
		{
			if (value != this.m_IsValidDetPersonNUD_04)
			{
				this.DetPersonNUD_04 = (decimal)0;
				this.m_IsValidDetPersonNUD_04 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonNUD_05
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonNUD_05", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_05", null, CS.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Default, "", "-1", "-1", "", "", "", "", "-1")]
	public decimal DetPersonNUD_05
	{
		get
		{
			if (this.m_IsValidDetPersonNUD_05==false) throw new LtInvalidStateException("The Property DetPersonNUD_05 is not valid. Set DetPersonNUD_05Valid = true");
			return this.m_DetPersonNUD_05;
		}
		set
		{
			CheckElementRestriction(17, value);
			this.m_IsValidDetPersonNUD_05 = true;
			this.m_DetPersonNUD_05 = value;
		}
	}

	///<summary>
	///State property used for optional field DetPersonNUD_05
	///Set to true to enable the DetPersonNUD_05 property
	///Set to false to effectively remove the DetPersonNUD_05 property
	///</summary>
	public bool IsValidDetPersonNUD_05
	{
		get
		{
			return this.m_IsValidDetPersonNUD_05;
		}
		set
		{
			if (value != this.m_IsValidDetPersonNUD_05)
			{
				this.DetPersonNUD_05 = (decimal)0;
				this.m_IsValidDetPersonNUD_05 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonNUD_06
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonNUD_06", "http://www.sii.cl/SiiDte", "IsValidDetPersonNUD_06", null, CS.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Default, "", "-1", "-1", "", "", "", "", "-1")]
	public decimal DetPersonNUD_06
	{
		get
		{
			if (this.m_IsValidDetPersonNUD_06==false) throw new LtInvalidStateException("The Property DetPersonNUD_06 is not valid. Set DetPersonNUD_06Valid = true");
			return this.m_DetPersonNUD_06;
		}
		set
		{
			CheckElementRestriction(18, value);
			this.m_IsValidDetPersonNUD_06 = true;
			this.m_DetPersonNUD_06 = value;
		}
	}

	///<summary>
	///State property used for optional field DetPersonNUD_06
	///Set to true to enable the DetPersonNUD_06 property
	///Set to false to effectively remove the DetPersonNUD_06 property
	///</summary>
	public bool IsValidDetPersonNUD_06
	{
		get
		{
			return this.m_IsValidDetPersonNUD_06;
		}
		set
		{
			if (value != this.m_IsValidDetPersonNUD_06)
			{
				this.DetPersonNUD_06 = (decimal)0;
				this.m_IsValidDetPersonNUD_06 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonFEC_01
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonFEC_01", "http://www.sii.cl/SiiDte", "IsValidDetPersonFEC_01", null, CS.ConversionType.XmlDateTimeObject, null, WhitespaceUtils.WhitespaceRule.Default, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
	public XmlDateTime DetPersonFEC_01
	{
		get
		{
			if (this.m_IsValidDetPersonFEC_01==false) throw new LtInvalidStateException("The Property DetPersonFEC_01 is not valid. Set DetPersonFEC_01Valid = true");
			return this.m_DetPersonFEC_01;
		}
		set
		{
			CheckElementRestriction(19, value);
			this.m_IsValidDetPersonFEC_01 = true;
			this.m_DetPersonFEC_01.SetDateTime(value, m_DetPersonFEC_01.Type);
		}
	}

	///<summary>
	///State property used for optional field DetPersonFEC_01
	///Set to true to enable the DetPersonFEC_01 property
	///Set to false to effectively remove the DetPersonFEC_01 property
	///</summary>
	public bool IsValidDetPersonFEC_01
	{
		get
		{
			return this.m_IsValidDetPersonFEC_01;
		}
		set
		{
			if (value != this.m_IsValidDetPersonFEC_01)
			{
				this.m_DetPersonFEC_01 = new XmlDateTime(XmlDateTime.DateType.Date);
				this.m_IsValidDetPersonFEC_01 = value;
			}
		}
	}

	/// <summary>
	/// DetPersonFEC_02
	/// </summary>
	[ElementInfoSeqPrimOptAttribute("DetPersonFEC_02", "http://www.sii.cl/SiiDte", "IsValidDetPersonFEC_02", null, CS.ConversionType.XmlDateTimeObject, null, WhitespaceUtils.WhitespaceRule.Default, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
	public XmlDateTime DetPersonFEC_02
	{
		get
		{
			if (this.m_IsValidDetPersonFEC_02==false) throw new LtInvalidStateException("The Property DetPersonFEC_02 is not valid. Set DetPersonFEC_02Valid = true");
			return this.m_DetPersonFEC_02;
		}
		set
		{
			CheckElementRestriction(20, value);
			this.m_IsValidDetPersonFEC_02 = true;
			this.m_DetPersonFEC_02.SetDateTime(value, m_DetPersonFEC_02.Type);
		}
	}

	///<summary>
	///State property used for optional field DetPersonFEC_02
	///Set to true to enable the DetPersonFEC_02 property
	///Set to false to effectively remove the DetPersonFEC_02 property
	///</summary>
	public bool IsValidDetPersonFEC_02
	{
		get
		{
			return this.m_IsValidDetPersonFEC_02;
		}
		set
		{
			if (value != this.m_IsValidDetPersonFEC_02)
			{
				this.m_DetPersonFEC_02 = new XmlDateTime(XmlDateTime.DateType.Date);
				this.m_IsValidDetPersonFEC_02 = value;
			}
		}
	}

	///<summary>
	/// Return the namespace
	///</summary>
	public override string Namespace
	{
		get
		{
			return "http://www.sii.cl/SiiDte";
		}
	}

	///<summary>
	/// Return the base object
	///</summary>
	public override XmlObjectBase GetBase()
	{
		return this;
	}

}



#endregion


}
