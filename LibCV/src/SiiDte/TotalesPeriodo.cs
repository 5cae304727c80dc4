/*
 * Holds the totals for one period as an XML element in the SiiDte target namespace, with
 * LiquidTechnologies attributes that describe each property as a child element. Both constructors
 * store the element name and then call Init, which sets every numeric value to zero and every
 * validity flag to false. Init also sets the two enums to fixed members, creates the two child
 * collections empty and leaves TotLiquidaciones null. Mandatory values can be read at any time,
 * but each optional value is paired with an m_IsValid flag, and its getter throws
 * LtInvalidStateException until a setter or its IsValid property turns that flag on. Numeric
 * setters pass the value to CheckElementRestriction with a per-element index before storing it,
 * and Clone rebuilds the whole state in a new instance, cloning the child objects rather than
 * sharing them.
 */
using System;
using System.Text;
using System.Xml;
using LiquidTechnologies.Runtime.Net20;
using IO = System.IO;
using UniCodeEncoding = System.Text.UnicodeEncoding;
using UTF8Encoding = System.Text.UTF8Encoding;
using LibCV.LibroCV_v10Lib;
using LibCV.SiiDte;
namespace LibCV.SiiDte
{
	/// <summary>
	/// Maps the class to an element named TotalesPeriodo in the SiiDte namespace; the parameterless
	/// constructor hard-codes the same name, so the two strings match only if both are edited
	/// together.
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Element, "TotalesPeriodo", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class TotalesPeriodo: XmlCommonBase
	{
		/// <summary>
		/// Builds an instance under the default element name; because Init runs here, TpoDoc starts
		/// at n29 and both collections exist, instead of holding the language defaults of the first
		/// enum member and null.
		/// </summary>
		public TotalesPeriodo()
		{
			_elementName = "TotalesPeriodo";
			Init();
		}
		/// <summary>
		/// Lets the same type stand under another element name; Clone calls this with the source's
		/// _elementName, so a copy keeps whatever name the source was built with.
		/// </summary>
		public TotalesPeriodo(string elementName)
		{
			_elementName = elementName;
			Init();
		}
		#region Code for Working with the Xml Schema and the Xml Document
		/// <summary>
		/// This function initializes the object.
		/// </summary>
		protected override void Init()
		{
			Registration.iRegistrationIndicator = 0;
			 // TpoDoc is mandatory and has no validity flag, so right after Init it reads back as
			 // n29 without throwing.
			 m_TpoDoc = Enumerations.DoctoType.n29;
			 // TpoImp gets n1 only as a placeholder; its flag is false, so the TpoImp getter
			 // throws until a caller sets it, and the IsValidTpoImp setter falls back to the same
			 // n1.
			 m_TpoImp = Enumerations.TotalesPeriodo_TpoImp.n1;
			 m_IsValidTpoImp = false;
			 // Mandatory counts such as TotDoc start at 0 and are readable at once; the optional
			 // ones below also start at 0, but only as a placeholder behind a false flag.
			 m_TotDoc = (BigInteger)0;
			 m_TotAnulado = (BigInteger)0;
			 m_IsValidTotAnulado = false;
			 m_TotOpExe = (BigInteger)0;
			 m_IsValidTotOpExe = false;
			 m_TotMntExe = (BigInteger)0;
			 m_TotMntNeto = (BigInteger)0;
			 m_TotOpIVARec = (BigInteger)0;
			 m_IsValidTotOpIVARec = false;
			 m_TotMntIVA = (BigInteger)0;
			 m_TotOpActivoFijo = (BigInteger)0;
			 m_IsValidTotOpActivoFijo = false;
			 m_TotMntActivoFijo = (BigInteger)0;
			 m_IsValidTotMntActivoFijo = false;
			 m_TotMntIVAActivoFijo = (BigInteger)0;
			 m_IsValidTotMntIVAActivoFijo = false;
			 // Each Init builds a new, empty collection, and Clone depends on that: the copy's Add
			 // calls start from zero items, so a source holding two entries yields a copy holding
			 // exactly two.
			 m_TotIVANoRec = new XmlObjectCollection<TotIVANoRecA>("TotIVANoRec", "http://www.sii.cl/SiiDte", 0, 5, false);
			 m_TotOpIVAUsoComun = (BigInteger)0;
			 m_IsValidTotOpIVAUsoComun = false;
			 m_TotIVAUsoComun = (BigInteger)0;
			 m_IsValidTotIVAUsoComun = false;
			 // FctProp is the only decimal value in the class; the zero here is a placeholder that
			 // stays unreadable while its flag is false.
			 m_FctProp = (decimal)0;
			 m_IsValidFctProp = false;
			 m_TotCredIVAUsoComun = (BigInteger)0;
			 m_IsValidTotCredIVAUsoComun = false;
			 m_TotIVAFueraPlazo = (BigInteger)0;
			 m_IsValidTotIVAFueraPlazo = false;
			 m_TotIVAPropio = (BigInteger)0;
			 m_IsValidTotIVAPropio = false;
			 m_TotIVATerceros = (BigInteger)0;
			 m_IsValidTotIVATerceros = false;
			 m_TotLey18211 = (BigInteger)0;
			 m_IsValidTotLey18211 = false;
			 // TotOtrosImp also starts as a fresh empty collection, so Clone can fill it item by
			 // item without clearing it first.
			 m_TotOtrosImp = new XmlObjectCollection<TotOtrosImpA>("TotOtrosImp", "http://www.sii.cl/SiiDte", 0, 20, false);
			 m_TotImpSinCredito = (BigInteger)0;
			 m_IsValidTotImpSinCredito = false;
			 m_TotOpIVARetTotal = (BigInteger)0;
			 m_IsValidTotOpIVARetTotal = false;
			 m_TotIVARetTotal = (BigInteger)0;
			 m_IsValidTotIVARetTotal = false;
			 m_TotOpIVARetParcial = (BigInteger)0;
			 m_IsValidTotOpIVARetParcial = false;
			 m_TotIVARetParcial = (BigInteger)0;
			 m_IsValidTotIVARetParcial = false;
			 m_TotCredEC = (BigInteger)0;
			 m_IsValidTotCredEC = false;
			 m_TotDepEnvase = (BigInteger)0;
			 m_IsValidTotDepEnvase = false;
			 // TotLiquidaciones has no validity flag; null is how its absence is recorded, and
			 // both its setter and Clone test for null.
			 m_TotLiquidaciones = null;
			 m_TotMntTotal = (BigInteger)0;
			 m_TotOpIVANoRetenido = (BigInteger)0;
			 m_IsValidTotOpIVANoRetenido = false;
			 m_TotIVANoRetenido = (BigInteger)0;
			 m_IsValidTotIVANoRetenido = false;
			 m_TotMntNoFact = (BigInteger)0;
			 m_IsValidTotMntNoFact = false;
			 m_TotMntPeriodo = (BigInteger)0;
			 m_IsValidTotMntPeriodo = false;
			 m_TotPsjNac = (BigInteger)0;
			 m_IsValidTotPsjNac = false;
			 m_TotPsjInt = (BigInteger)0;
			 m_IsValidTotPsjInt = false;
			 m_TotTabPuros = (BigInteger)0;
			 m_IsValidTotTabPuros = false;
			 m_TotTabCigarrillos = (BigInteger)0;
			 m_IsValidTotTabCigarrillos = false;
			 m_TotTabElaborado = (BigInteger)0;
			 m_IsValidTotTabElaborado = false;
			 m_TotImpVehiculo = (BigInteger)0;
			 m_IsValidTotImpVehiculo = false;
		}
		/// <summary>
		/// This function returns a deep copy of the current Xml Object
		/// </summary>
		/// <returns>object</returns>
		public override object Clone()
		{
			// Building the copy through the element-name constructor runs Init on it first, so it
			// starts with empty collections and a null TotLiquidaciones before the source's values
			// are written over the defaults.
			TotalesPeriodo cloneObject  = new TotalesPeriodo(_elementName);
			 // Each value is assigned together with its flag, so an optional value the source
			 // never set is just as unreadable in the copy.
			 cloneObject.m_TpoDoc = m_TpoDoc;
			 cloneObject.m_TpoImp = m_TpoImp;
			 cloneObject.m_IsValidTpoImp = m_IsValidTpoImp;
			 cloneObject.m_TotDoc = m_TotDoc;
			 cloneObject.m_TotAnulado = m_TotAnulado;
			 cloneObject.m_IsValidTotAnulado = m_IsValidTotAnulado;
			 cloneObject.m_TotOpExe = m_TotOpExe;
			 cloneObject.m_IsValidTotOpExe = m_IsValidTotOpExe;
			 cloneObject.m_TotMntExe = m_TotMntExe;
			 cloneObject.m_TotMntNeto = m_TotMntNeto;
			 cloneObject.m_TotOpIVARec = m_TotOpIVARec;
			 cloneObject.m_IsValidTotOpIVARec = m_IsValidTotOpIVARec;
			 cloneObject.m_TotMntIVA = m_TotMntIVA;
			 cloneObject.m_TotOpActivoFijo = m_TotOpActivoFijo;
			 cloneObject.m_IsValidTotOpActivoFijo = m_IsValidTotOpActivoFijo;
			 cloneObject.m_TotMntActivoFijo = m_TotMntActivoFijo;
			 cloneObject.m_IsValidTotMntActivoFijo = m_IsValidTotMntActivoFijo;
			 cloneObject.m_TotMntIVAActivoFijo = m_TotMntIVAActivoFijo;
			 cloneObject.m_IsValidTotMntIVAActivoFijo = m_IsValidTotMntIVAActivoFijo;
			// Each child item is cloned before it is added, so editing an item in the copy never
			// touches the source's item; with an empty source collection the loop adds nothing and
			// the copy's list stays empty.
			foreach (TotIVANoRecA totIVANoRecItem in m_TotIVANoRec)
			{
			cloneObject.m_TotIVANoRec.Add((TotIVANoRecA)totIVANoRecItem.Clone());
			}
			 cloneObject.m_TotOpIVAUsoComun = m_TotOpIVAUsoComun;
			 cloneObject.m_IsValidTotOpIVAUsoComun = m_IsValidTotOpIVAUsoComun;
			 cloneObject.m_TotIVAUsoComun = m_TotIVAUsoComun;
			 cloneObject.m_IsValidTotIVAUsoComun = m_IsValidTotIVAUsoComun;
			 cloneObject.m_FctProp = m_FctProp;
			 cloneObject.m_IsValidFctProp = m_IsValidFctProp;
			 cloneObject.m_TotCredIVAUsoComun = m_TotCredIVAUsoComun;
			 cloneObject.m_IsValidTotCredIVAUsoComun = m_IsValidTotCredIVAUsoComun;
			 cloneObject.m_TotIVAFueraPlazo = m_TotIVAFueraPlazo;
			 cloneObject.m_IsValidTotIVAFueraPlazo = m_IsValidTotIVAFueraPlazo;
			 cloneObject.m_TotIVAPropio = m_TotIVAPropio;
			 cloneObject.m_IsValidTotIVAPropio = m_IsValidTotIVAPropio;
			 cloneObject.m_TotIVATerceros = m_TotIVATerceros;
			 cloneObject.m_IsValidTotIVATerceros = m_IsValidTotIVATerceros;
			 cloneObject.m_TotLey18211 = m_TotLey18211;
			 cloneObject.m_IsValidTotLey18211 = m_IsValidTotLey18211;
			// TotOtrosImp gets the same item-by-item cloning, so the source and the copy do not
			// share any item objects.
			foreach (TotOtrosImpA totOtrosImpItem in m_TotOtrosImp)
			{
			cloneObject.m_TotOtrosImp.Add((TotOtrosImpA)totOtrosImpItem.Clone());
			}
			 cloneObject.m_TotImpSinCredito = m_TotImpSinCredito;
			 cloneObject.m_IsValidTotImpSinCredito = m_IsValidTotImpSinCredito;
			 cloneObject.m_TotOpIVARetTotal = m_TotOpIVARetTotal;
			 cloneObject.m_IsValidTotOpIVARetTotal = m_IsValidTotOpIVARetTotal;
			 cloneObject.m_TotIVARetTotal = m_TotIVARetTotal;
			 cloneObject.m_IsValidTotIVARetTotal = m_IsValidTotIVARetTotal;
			 cloneObject.m_TotOpIVARetParcial = m_TotOpIVARetParcial;
			 cloneObject.m_IsValidTotOpIVARetParcial = m_IsValidTotOpIVARetParcial;
			 cloneObject.m_TotIVARetParcial = m_TotIVARetParcial;
			 cloneObject.m_IsValidTotIVARetParcial = m_IsValidTotIVARetParcial;
			 cloneObject.m_TotCredEC = m_TotCredEC;
			 cloneObject.m_IsValidTotCredEC = m_IsValidTotCredEC;
			 cloneObject.m_TotDepEnvase = m_TotDepEnvase;
			 cloneObject.m_IsValidTotDepEnvase = m_IsValidTotDepEnvase;
			 // Starting from null means that a source without TotLiquidaciones yields a copy
			 // without one.
			 cloneObject.m_TotLiquidaciones = null;
			// default(TotLiquidacionesA) is null for this reference type, so Clone is called only
			// on an object that exists; calling it through a null field would throw
			// NullReferenceException.
			if (default(TotLiquidacionesA) !=  m_TotLiquidaciones)
			cloneObject.m_TotLiquidaciones = (TotLiquidacionesA)m_TotLiquidaciones.Clone();
			 cloneObject.m_TotMntTotal = m_TotMntTotal;
			 cloneObject.m_TotOpIVANoRetenido = m_TotOpIVANoRetenido;
			 cloneObject.m_IsValidTotOpIVANoRetenido = m_IsValidTotOpIVANoRetenido;
			 cloneObject.m_TotIVANoRetenido = m_TotIVANoRetenido;
			 cloneObject.m_IsValidTotIVANoRetenido = m_IsValidTotIVANoRetenido;
			 cloneObject.m_TotMntNoFact = m_TotMntNoFact;
			 cloneObject.m_IsValidTotMntNoFact = m_IsValidTotMntNoFact;
			 cloneObject.m_TotMntPeriodo = m_TotMntPeriodo;
			 cloneObject.m_IsValidTotMntPeriodo = m_IsValidTotMntPeriodo;
			 cloneObject.m_TotPsjNac = m_TotPsjNac;
			 cloneObject.m_IsValidTotPsjNac = m_IsValidTotPsjNac;
			 cloneObject.m_TotPsjInt = m_TotPsjInt;
			 cloneObject.m_IsValidTotPsjInt = m_IsValidTotPsjInt;
			 cloneObject.m_TotTabPuros = m_TotTabPuros;
			 cloneObject.m_IsValidTotTabPuros = m_IsValidTotTabPuros;
			 cloneObject.m_TotTabCigarrillos = m_TotTabCigarrillos;
			 cloneObject.m_IsValidTotTabCigarrillos = m_IsValidTotTabCigarrillos;
			 cloneObject.m_TotTabElaborado = m_TotTabElaborado;
			 cloneObject.m_IsValidTotTabElaborado = m_IsValidTotTabElaborado;
			 cloneObject.m_TotImpVehiculo = m_TotImpVehiculo;
			 cloneObject.m_IsValidTotImpVehiculo = m_IsValidTotImpVehiculo;
			// The copy is detached from the source, so later edits to either one's collections or
			// TotLiquidaciones do not reach the other.
			return cloneObject;
		}
		/// <summary>
		/// Returns the same namespace string that the attributes use and that the Namespace
		/// property returns.
		/// </summary>
		protected override string TargetNamespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}
		
		/// <summary>
		/// A mandatory enum element with no validity property; the attribute gives the Enumerations
		/// type and the names of two of its methods, which convert between the enum and its text
		/// form.
		/// </summary>
		[ElementInfoSeqEnumMnd("TpoDoc", "http://www.sii.cl/SiiDte", null, typeof(Enumerations), "DoctoTypeFromString", "DoctoTypeToString")]
		public Enumerations.DoctoType TpoDoc
		{
			get
			{
				return m_TpoDoc;
			}
			set
			{
				// Stores any DoctoType member without a restriction check, unlike the numeric
				// setters further down.
				m_TpoDoc = value;
			}
		}
		
	
		/// <summary>
		/// An optional enum element; the attribute names IsValidTpoImp as the property that records
		/// whether the element is present.
		/// </summary>
		[ElementInfoSeqEnumOpt("TpoImp", "http://www.sii.cl/SiiDte", "IsValidTpoImp", null, typeof(Enumerations), "TotalesPeriodo_TpoImpFromString", "TotalesPeriodo_TpoImpToString")]
		public Enumerations.TotalesPeriodo_TpoImp TpoImp
		{
			get
			{
				// Reading before any value is set throws, instead of handing back the n1
				// placeholder as if it were real data.
				if (m_IsValidTpoImp == false)
				{
					throw new LtInvalidStateException("The Property TpoImp is not valid. Set TpoImpValid = true");
				}
				return m_TpoImp;
			}
			set
			{
				// Assigning a value is enough to mark the element as present; no separate call to
				// IsValidTpoImp is needed.
				m_TpoImp = value;
				m_IsValidTpoImp = true;
			}
		}
		/// <summary>
		/// Validity property for TpoImp
		/// </summary>
		public bool IsValidTpoImp
		{
			get
			{
				return m_IsValidTpoImp;
			}
			set
			{
				// Nothing happens when the flag already holds the requested value, so setting true
				// on a TpoImp that is already set keeps its current member.
				if (value != m_IsValidTpoImp)
				{
					// Going through the TpoImp setter puts the value back to n1 and turns the flag
					// on, and the next statement then settles the flag: turning it on yields n1
					// and true, while turning it off yields n1 and false.
					TpoImp = Enumerations.TotalesPeriodo_TpoImp.n1;
					m_IsValidTpoImp = value;
				}
			}
		}
		
		/// <summary>
		/// A mandatory integer element with no validity property; its getter never throws and
		/// returns 0 until something is stored.
		/// </summary>
		[ElementInfoSeqPrimMnd("TotDoc", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotDoc
		{
			get
			{
				return m_TotDoc;
			}
			set
			{
				// The restriction check runs before the store, so if it throws, the previous
				// TotDoc stays in place.
				base.CheckElementRestriction(0x02, value);
				m_TotDoc = value;
			}
		}
		
	
		/// <summary>
		/// An optional integer element; the attribute names IsValidTotAnulado as the property that
		/// records its presence.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotAnulado", "http://www.sii.cl/SiiDte", "IsValidTotAnulado", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
		public BigInteger TotAnulado
		{
			get
			{
				// Guards against reading the placeholder 0 when TotAnulado was never set, or was
				// set and then turned off.
				if (m_IsValidTotAnulado == false)
				{
					throw new LtInvalidStateException("The Property TotAnulado is not valid. Set TotAnuladoValid = true");
				}
				return m_TotAnulado;
			}
			set
			{
				// The order is check, then flag, then value, so a check that throws leaves both
				// the flag and the old value exactly as they were.
				base.CheckElementRestriction(0x03, value);
				m_IsValidTotAnulado = true;
				m_TotAnulado = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotAnulado
		/// </summary>
		public bool IsValidTotAnulado
		{
			get
			{
				return m_IsValidTotAnulado;
			}
			set
			{
				// Only a change of state resets the value: setting true on a TotAnulado that
				// already holds 5 keeps 5, and setting false on an unset one does nothing.
				if (value != m_IsValidTotAnulado)
				{
					// This reset writes the field directly, so CheckElementRestriction never sees
					// the 0; turning the flag on from false leaves TotAnulado readable as 0.
					m_TotAnulado = (BigInteger)0;
					m_IsValidTotAnulado = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element with IsValidTotOpExe as its presence property, guarded the
		/// same way as TotAnulado.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotOpExe", "http://www.sii.cl/SiiDte", "IsValidTotOpExe", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
		public BigInteger TotOpExe
		{
			get
			{
				if (m_IsValidTotOpExe == false)
				{
					throw new LtInvalidStateException("The Property TotOpExe is not valid. Set TotOpExeValid = true");
				}
				return m_TotOpExe;
			}
			set
			{
				// Index 0x04 follows the 0x03 that TotAnulado passes; each numeric setter passes
				// its own index, and the indexes rise in declaration order through the class.
				base.CheckElementRestriction(0x04, value);
				m_IsValidTotOpExe = true;
				m_TotOpExe = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotOpExe
		/// </summary>
		public bool IsValidTotOpExe
		{
			get
			{
				return m_IsValidTotOpExe;
			}
			set
			{
				if (value != m_IsValidTotOpExe)
				{
					// A field-level reset like the one for TotAnulado, which also skips the
					// restriction check on the zero.
					m_TotOpExe = (BigInteger)0;
					m_IsValidTotOpExe = value;
				}
			}
		}
		
		/// <summary>
		/// Mandatory like TotDoc: it has no flag, can always be read, and holds 0 after Init.
		/// </summary>
		[ElementInfoSeqPrimMnd("TotMntExe", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public BigInteger TotMntExe
		{
			get
			{
				return m_TotMntExe;
			}
			set
			{
				// The check comes before the store, so a value the check rejects leaves TotMntExe
				// unchanged.
				base.CheckElementRestriction(0x05, value);
				m_TotMntExe = value;
			}
		}
		
		/// <summary>
		/// Another mandatory integer total that is readable at any time and starts at 0.
		/// </summary>
		[ElementInfoSeqPrimMnd("TotMntNeto", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public BigInteger TotMntNeto
		{
			get
			{
				return m_TotMntNeto;
			}
			set
			{
				base.CheckElementRestriction(0x06, value);
				m_TotMntNeto = value;
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotOpIVARec.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotOpIVARec", "http://www.sii.cl/SiiDte", "IsValidTotOpIVARec", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
		public BigInteger TotOpIVARec
		{
			get
			{
				if (m_IsValidTotOpIVARec == false)
				{
					throw new LtInvalidStateException("The Property TotOpIVARec is not valid. Set TotOpIVARecValid = true");
				}
				return m_TotOpIVARec;
			}
			set
			{
				// Checked under 0x07 before the flag and the value change, so a rejected value
				// leaves the element as it was.
				base.CheckElementRestriction(0x07, value);
				m_IsValidTotOpIVARec = true;
				m_TotOpIVARec = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotOpIVARec
		/// </summary>
		public bool IsValidTotOpIVARec
		{
			get
			{
				return m_IsValidTotOpIVARec;
			}
			set
			{
				if (value != m_IsValidTotOpIVARec)
				{
					// Clearing or enabling through the flag writes 0 straight to the field, so no
					// restriction check runs.
					m_TotOpIVARec = (BigInteger)0;
					m_IsValidTotOpIVARec = value;
				}
			}
		}
		
		/// <summary>
		/// Mandatory, with no flag; a caller that never sets it still reads 0.
		/// </summary>
		[ElementInfoSeqPrimMnd("TotMntIVA", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public BigInteger TotMntIVA
		{
			get
			{
				return m_TotMntIVA;
			}
			set
			{
				base.CheckElementRestriction(0x08, value);
				m_TotMntIVA = value;
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotOpActivoFijo.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotOpActivoFijo", "http://www.sii.cl/SiiDte", "IsValidTotOpActivoFijo", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
		public BigInteger TotOpActivoFijo
		{
			get
			{
				if (m_IsValidTotOpActivoFijo == false)
				{
					throw new LtInvalidStateException("The Property TotOpActivoFijo is not valid. Set TotOpActivoFijoValid = true");
				}
				return m_TotOpActivoFijo;
			}
			set
			{
				// Storing any checked value also turns the flag on, so the getter stops throwing
				// after the first successful set.
				base.CheckElementRestriction(0x09, value);
				m_IsValidTotOpActivoFijo = true;
				m_TotOpActivoFijo = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotOpActivoFijo
		/// </summary>
		public bool IsValidTotOpActivoFijo
		{
			get
			{
				return m_IsValidTotOpActivoFijo;
			}
			set
			{
				if (value != m_IsValidTotOpActivoFijo)
				{
					// A direct field reset: turning the flag off discards the stored value, and
					// turning it back on later yields 0.
					m_TotOpActivoFijo = (BigInteger)0;
					m_IsValidTotOpActivoFijo = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotMntActivoFijo.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotMntActivoFijo", "http://www.sii.cl/SiiDte", "IsValidTotMntActivoFijo", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotMntActivoFijo
		{
			get
			{
				if (m_IsValidTotMntActivoFijo == false)
				{
					throw new LtInvalidStateException("The Property TotMntActivoFijo is not valid. Set TotMntActivoFijoValid = true");
				}
				return m_TotMntActivoFijo;
			}
			set
			{
				// Index 0x0A is passed to the check before the flag and the value change.
				base.CheckElementRestriction(0x0A, value);
				m_IsValidTotMntActivoFijo = true;
				m_TotMntActivoFijo = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotMntActivoFijo
		/// </summary>
		public bool IsValidTotMntActivoFijo
		{
			get
			{
				return m_IsValidTotMntActivoFijo;
			}
			set
			{
				if (value != m_IsValidTotMntActivoFijo)
				{
					// Unlike the direct field resets above, this reset goes through the
					// TotMntActivoFijo setter, so CheckElementRestriction(0x0A, 0) runs and the
					// flag briefly turns true before the next statement sets it to the requested
					// value; a check that throws here leaves the flag unchanged.
					TotMntActivoFijo = (BigInteger)0;
					m_IsValidTotMntActivoFijo = value;
				}
			}
		}
		
	
		[ElementInfoSeqPrimOpt("TotMntIVAActivoFijo", "http://www.sii.cl/SiiDte", "IsValidTotMntIVAActivoFijo", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotMntIVAActivoFijo
		{
			get
			{
				if (m_IsValidTotMntIVAActivoFijo == false)
				{
					throw new LtInvalidStateException("The Property TotMntIVAActivoFijo is not valid. Set TotMntIVAActivoFijoValid = true");
				}
				return m_TotMntIVAActivoFijo;
			}
			set
			{
				// Index 0x0B is the last one before the TotIVANoRec collection in declaration
				// order.
				base.CheckElementRestriction(0x0B, value);
				m_IsValidTotMntIVAActivoFijo = true;
				m_TotMntIVAActivoFijo = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotMntIVAActivoFijo
		/// </summary>
		public bool IsValidTotMntIVAActivoFijo
		{
			get
			{
				return m_IsValidTotMntIVAActivoFijo;
			}
			set
			{
				if (value != m_IsValidTotMntIVAActivoFijo)
				{
					// Resets through the public setter, so the zero goes through the check under
					// 0x0B; for example, turning a present value of 300 off ends with 0 and false.
					TotMntIVAActivoFijo = (BigInteger)0;
					m_IsValidTotMntIVAActivoFijo = value;
				}
			}
		}
		
		/// <summary>
		/// The collection has only a getter, so callers add and remove items on this instance
		/// rather than replacing it; Init and Clone are what create and fill it.
		/// </summary>
		[ElementInfoSeqClsCol("TotIVANoRec", "http://www.sii.cl/SiiDte", XmlElementType.Element)]
		public XmlObjectCollection<TotIVANoRecA> TotIVANoRec
		{
			get
			{
				return m_TotIVANoRec;
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotOpIVAUsoComun.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotOpIVAUsoComun", "http://www.sii.cl/SiiDte", "IsValidTotOpIVAUsoComun", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
		public BigInteger TotOpIVAUsoComun
		{
			get
			{
				if (m_IsValidTotOpIVAUsoComun == false)
				{
					throw new LtInvalidStateException("The Property TotOpIVAUsoComun is not valid. Set TotOpIVAUsoComunValid = true");
				}
				return m_TotOpIVAUsoComun;
			}
			set
			{
				// 0x0D follows 0x0B; no setter passes 0x0C, which falls where the TotIVANoRec
				// collection, which has no setter, is declared between the two.
				base.CheckElementRestriction(0x0D, value);
				m_IsValidTotOpIVAUsoComun = true;
				m_TotOpIVAUsoComun = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotOpIVAUsoComun
		/// </summary>
		public bool IsValidTotOpIVAUsoComun
		{
			get
			{
				return m_IsValidTotOpIVAUsoComun;
			}
			set
			{
				if (value != m_IsValidTotOpIVAUsoComun)
				{
					// A direct field reset with no restriction check on the zero.
					m_TotOpIVAUsoComun = (BigInteger)0;
					m_IsValidTotOpIVAUsoComun = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotIVAUsoComun.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotIVAUsoComun", "http://www.sii.cl/SiiDte", "IsValidTotIVAUsoComun", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotIVAUsoComun
		{
			get
			{
				if (m_IsValidTotIVAUsoComun == false)
				{
					throw new LtInvalidStateException("The Property TotIVAUsoComun is not valid. Set TotIVAUsoComunValid = true");
				}
				return m_TotIVAUsoComun;
			}
			set
			{
				// Checked under 0x0E; if the check throws, neither the flag nor the value changes.
				base.CheckElementRestriction(0x0E, value);
				m_IsValidTotIVAUsoComun = true;
				m_TotIVAUsoComun = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotIVAUsoComun
		/// </summary>
		public bool IsValidTotIVAUsoComun
		{
			get
			{
				return m_IsValidTotIVAUsoComun;
			}
			set
			{
				if (value != m_IsValidTotIVAUsoComun)
				{
					// The reset passes through the setter and its check, then the next statement
					// puts the flag at the requested value.
					TotIVAUsoComun = (BigInteger)0;
					m_IsValidTotIVAUsoComun = value;
				}
			}
		}
		
	
		/// <summary>
		/// The only decimal element: unlike the integer totals, its attribute uses the Decimal
		/// conversion and carries the strings 00.001 and 99.999 in the slots where the integer
		/// elements carry a single value or nothing.
		/// </summary>
		[ElementInfoSeqPrimOpt("FctProp", "http://www.sii.cl/SiiDte", "IsValidFctProp", null, Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "00.001", "99.999", "", "", "-1")]
		public decimal FctProp
		{
			get
			{
				if (m_IsValidFctProp == false)
				{
					throw new LtInvalidStateException("The Property FctProp is not valid. Set FctPropValid = true");
				}
				return m_FctProp;
			}
			set
			{
				// The decimal value goes through the same check as the integers, under index 0x0F.
				base.CheckElementRestriction(0x0F, value);
				m_IsValidFctProp = true;
				m_FctProp = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for FctProp
		/// </summary>
		public bool IsValidFctProp
		{
			get
			{
				return m_IsValidFctProp;
			}
			set
			{
				if (value != m_IsValidFctProp)
				{
					// The reset writes a decimal zero straight to the field, so no check runs on
					// it; enabling the flag from false leaves FctProp readable as 0.
					m_FctProp = (decimal)0;
					m_IsValidFctProp = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotCredIVAUsoComun.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotCredIVAUsoComun", "http://www.sii.cl/SiiDte", "IsValidTotCredIVAUsoComun", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotCredIVAUsoComun
		{
			get
			{
				if (m_IsValidTotCredIVAUsoComun == false)
				{
					throw new LtInvalidStateException("The Property TotCredIVAUsoComun is not valid. Set TotCredIVAUsoComunValid = true");
				}
				return m_TotCredIVAUsoComun;
			}
			set
			{
				// Checked under 0x10 before the flag turns on and the value is stored.
				base.CheckElementRestriction(0x10, value);
				m_IsValidTotCredIVAUsoComun = true;
				m_TotCredIVAUsoComun = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotCredIVAUsoComun
		/// </summary>
		public bool IsValidTotCredIVAUsoComun
		{
			get
			{
				return m_IsValidTotCredIVAUsoComun;
			}
			set
			{
				if (value != m_IsValidTotCredIVAUsoComun)
				{
					// This reset goes through the setter, so the zero is checked under 0x10 before
					// the flag is settled.
					TotCredIVAUsoComun = (BigInteger)0;
					m_IsValidTotCredIVAUsoComun = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotIVAFueraPlazo.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotIVAFueraPlazo", "http://www.sii.cl/SiiDte", "IsValidTotIVAFueraPlazo", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotIVAFueraPlazo
		{
			get
			{
				if (m_IsValidTotIVAFueraPlazo == false)
				{
					throw new LtInvalidStateException("The Property TotIVAFueraPlazo is not valid. Set TotIVAFueraPlazoValid = true");
				}
				return m_TotIVAFueraPlazo;
			}
			set
			{
				// Checked under 0x11; a value the check rejects leaves the element absent if it
				// was absent before.
				base.CheckElementRestriction(0x11, value);
				m_IsValidTotIVAFueraPlazo = true;
				m_TotIVAFueraPlazo = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotIVAFueraPlazo
		/// </summary>
		public bool IsValidTotIVAFueraPlazo
		{
			get
			{
				return m_IsValidTotIVAFueraPlazo;
			}
			set
			{
				if (value != m_IsValidTotIVAFueraPlazo)
				{
					// The reset goes through the setter and the 0x11 check, then the flag takes
					// the requested value.
					TotIVAFueraPlazo = (BigInteger)0;
					m_IsValidTotIVAFueraPlazo = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotIVAPropio; its
		/// attribute leaves empty the slot where many of the other totals carry 0 or 1.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotIVAPropio", "http://www.sii.cl/SiiDte", "IsValidTotIVAPropio", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public BigInteger TotIVAPropio
		{
			get
			{
				if (m_IsValidTotIVAPropio == false)
				{
					throw new LtInvalidStateException("The Property TotIVAPropio is not valid. Set TotIVAPropioValid = true");
				}
				return m_TotIVAPropio;
			}
			set
			{
				// Checked under 0x12 before any state changes.
				base.CheckElementRestriction(0x12, value);
				m_IsValidTotIVAPropio = true;
				m_TotIVAPropio = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotIVAPropio
		/// </summary>
		public bool IsValidTotIVAPropio
		{
			get
			{
				return m_IsValidTotIVAPropio;
			}
			set
			{
				if (value != m_IsValidTotIVAPropio)
				{
					// The reset goes through the setter; turning the flag on from false ends with
					// the value 0 readable.
					TotIVAPropio = (BigInteger)0;
					m_IsValidTotIVAPropio = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotIVATerceros.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotIVATerceros", "http://www.sii.cl/SiiDte", "IsValidTotIVATerceros", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public BigInteger TotIVATerceros
		{
			get
			{
				if (m_IsValidTotIVATerceros == false)
				{
					throw new LtInvalidStateException("The Property TotIVATerceros is not valid. Set TotIVATercerosValid = true");
				}
				return m_TotIVATerceros;
			}
			set
			{
				// Checked under 0x13, then the flag is set and the value stored.
				base.CheckElementRestriction(0x13, value);
				m_IsValidTotIVATerceros = true;
				m_TotIVATerceros = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotIVATerceros
		/// </summary>
		public bool IsValidTotIVATerceros
		{
			get
			{
				return m_IsValidTotIVATerceros;
			}
			set
			{
				if (value != m_IsValidTotIVATerceros)
				{
					// The reset goes through the setter, so the zero is checked under 0x13.
					TotIVATerceros = (BigInteger)0;
					m_IsValidTotIVATerceros = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotLey18211.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotLey18211", "http://www.sii.cl/SiiDte", "IsValidTotLey18211", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotLey18211
		{
			get
			{
				if (m_IsValidTotLey18211 == false)
				{
					throw new LtInvalidStateException("The Property TotLey18211 is not valid. Set TotLey18211Valid = true");
				}
				return m_TotLey18211;
			}
			set
			{
				// Index 0x14 is the last one before the TotOtrosImp collection in declaration
				// order.
				base.CheckElementRestriction(0x14, value);
				m_IsValidTotLey18211 = true;
				m_TotLey18211 = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotLey18211
		/// </summary>
		public bool IsValidTotLey18211
		{
			get
			{
				return m_IsValidTotLey18211;
			}
			set
			{
				if (value != m_IsValidTotLey18211)
				{
					// The reset goes through the setter and its check, then the flag is settled to
					// the requested value.
					TotLey18211 = (BigInteger)0;
					m_IsValidTotLey18211 = value;
				}
			}
		}
		
		/// <summary>
		/// A getter-only collection like TotIVANoRec; items are added to this one instance, and
		/// Clone copies them one by one.
		/// </summary>
		[ElementInfoSeqClsCol("TotOtrosImp", "http://www.sii.cl/SiiDte", XmlElementType.Element)]
		public XmlObjectCollection<TotOtrosImpA> TotOtrosImp
		{
			get
			{
				return m_TotOtrosImp;
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotImpSinCredito.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotImpSinCredito", "http://www.sii.cl/SiiDte", "IsValidTotImpSinCredito", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotImpSinCredito
		{
			get
			{
				if (m_IsValidTotImpSinCredito == false)
				{
					throw new LtInvalidStateException("The Property TotImpSinCredito is not valid. Set TotImpSinCreditoValid = true");
				}
				return m_TotImpSinCredito;
			}
			set
			{
				// 0x16 follows 0x14; no setter passes 0x15, which falls where the TotOtrosImp
				// collection is declared.
				base.CheckElementRestriction(0x16, value);
				m_IsValidTotImpSinCredito = true;
				m_TotImpSinCredito = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotImpSinCredito
		/// </summary>
		public bool IsValidTotImpSinCredito
		{
			get
			{
				return m_IsValidTotImpSinCredito;
			}
			set
			{
				if (value != m_IsValidTotImpSinCredito)
				{
					// The reset goes through the setter, so the zero is checked under 0x16 before
					// the flag takes the requested value.
					TotImpSinCredito = (BigInteger)0;
					m_IsValidTotImpSinCredito = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotOpIVARetTotal.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotOpIVARetTotal", "http://www.sii.cl/SiiDte", "IsValidTotOpIVARetTotal", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
		public BigInteger TotOpIVARetTotal
		{
			get
			{
				if (m_IsValidTotOpIVARetTotal == false)
				{
					throw new LtInvalidStateException("The Property TotOpIVARetTotal is not valid. Set TotOpIVARetTotalValid = true");
				}
				return m_TotOpIVARetTotal;
			}
			set
			{
				// Checked under 0x17 before the flag and the value are written.
				base.CheckElementRestriction(0x17, value);
				m_IsValidTotOpIVARetTotal = true;
				m_TotOpIVARetTotal = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotOpIVARetTotal
		/// </summary>
		public bool IsValidTotOpIVARetTotal
		{
			get
			{
				return m_IsValidTotOpIVARetTotal;
			}
			set
			{
				if (value != m_IsValidTotOpIVARetTotal)
				{
					// A direct field reset, so no check runs on the zero.
					m_TotOpIVARetTotal = (BigInteger)0;
					m_IsValidTotOpIVARetTotal = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotIVARetTotal.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotIVARetTotal", "http://www.sii.cl/SiiDte", "IsValidTotIVARetTotal", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotIVARetTotal
		{
			get
			{
				if (m_IsValidTotIVARetTotal == false)
				{
					throw new LtInvalidStateException("The Property TotIVARetTotal is not valid. Set TotIVARetTotalValid = true");
				}
				return m_TotIVARetTotal;
			}
			set
			{
				// Checked under 0x18; a check that throws leaves the previous state intact.
				base.CheckElementRestriction(0x18, value);
				m_IsValidTotIVARetTotal = true;
				m_TotIVARetTotal = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotIVARetTotal
		/// </summary>
		public bool IsValidTotIVARetTotal
		{
			get
			{
				return m_IsValidTotIVARetTotal;
			}
			set
			{
				if (value != m_IsValidTotIVARetTotal)
				{
					// The reset goes through the setter and the 0x18 check before the flag is
					// settled.
					TotIVARetTotal = (BigInteger)0;
					m_IsValidTotIVARetTotal = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotOpIVARetParcial.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotOpIVARetParcial", "http://www.sii.cl/SiiDte", "IsValidTotOpIVARetParcial", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
		public BigInteger TotOpIVARetParcial
		{
			get
			{
				if (m_IsValidTotOpIVARetParcial == false)
				{
					throw new LtInvalidStateException("The Property TotOpIVARetParcial is not valid. Set TotOpIVARetParcialValid = true");
				}
				return m_TotOpIVARetParcial;
			}
			set
			{
				// Checked under 0x19 before any state changes.
				base.CheckElementRestriction(0x19, value);
				m_IsValidTotOpIVARetParcial = true;
				m_TotOpIVARetParcial = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotOpIVARetParcial
		/// </summary>
		public bool IsValidTotOpIVARetParcial
		{
			get
			{
				return m_IsValidTotOpIVARetParcial;
			}
			set
			{
				if (value != m_IsValidTotOpIVARetParcial)
				{
					// A direct field reset with no restriction check.
					m_TotOpIVARetParcial = (BigInteger)0;
					m_IsValidTotOpIVARetParcial = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotIVARetParcial.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotIVARetParcial", "http://www.sii.cl/SiiDte", "IsValidTotIVARetParcial", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotIVARetParcial
		{
			get
			{
				if (m_IsValidTotIVARetParcial == false)
				{
					throw new LtInvalidStateException("The Property TotIVARetParcial is not valid. Set TotIVARetParcialValid = true");
				}
				return m_TotIVARetParcial;
			}
			set
			{
				// Checked under 0x1A, then the flag turns on and the value is stored.
				base.CheckElementRestriction(0x1A, value);
				m_IsValidTotIVARetParcial = true;
				m_TotIVARetParcial = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotIVARetParcial
		/// </summary>
		public bool IsValidTotIVARetParcial
		{
			get
			{
				return m_IsValidTotIVARetParcial;
			}
			set
			{
				if (value != m_IsValidTotIVARetParcial)
				{
					// The reset goes through the setter, so the zero is checked under 0x1A.
					TotIVARetParcial = (BigInteger)0;
					m_IsValidTotIVARetParcial = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotCredEC.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotCredEC", "http://www.sii.cl/SiiDte", "IsValidTotCredEC", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotCredEC
		{
			get
			{
				if (m_IsValidTotCredEC == false)
				{
					throw new LtInvalidStateException("The Property TotCredEC is not valid. Set TotCredECValid = true");
				}
				return m_TotCredEC;
			}
			set
			{
				// Checked under 0x1B before the flag and the value change.
				base.CheckElementRestriction(0x1B, value);
				m_IsValidTotCredEC = true;
				m_TotCredEC = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotCredEC
		/// </summary>
		public bool IsValidTotCredEC
		{
			get
			{
				return m_IsValidTotCredEC;
			}
			set
			{
				if (value != m_IsValidTotCredEC)
				{
					// The reset goes through the setter and its check; turning a present value of
					// 50 off ends with 0 and false.
					TotCredEC = (BigInteger)0;
					m_IsValidTotCredEC = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotDepEnvase.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotDepEnvase", "http://www.sii.cl/SiiDte", "IsValidTotDepEnvase", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotDepEnvase
		{
			get
			{
				if (m_IsValidTotDepEnvase == false)
				{
					throw new LtInvalidStateException("The Property TotDepEnvase is not valid. Set TotDepEnvaseValid = true");
				}
				return m_TotDepEnvase;
			}
			set
			{
				// Index 0x1C is the last one before TotLiquidaciones in declaration order.
				base.CheckElementRestriction(0x1C, value);
				m_IsValidTotDepEnvase = true;
				m_TotDepEnvase = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotDepEnvase
		/// </summary>
		public bool IsValidTotDepEnvase
		{
			get
			{
				return m_IsValidTotDepEnvase;
			}
			set
			{
				if (value != m_IsValidTotDepEnvase)
				{
					// The reset goes through the setter, so the zero is checked under 0x1C before
					// the flag is settled.
					TotDepEnvase = (BigInteger)0;
					m_IsValidTotDepEnvase = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional child object whose presence is a non-null reference rather than a flag, so
		/// the getter returns null instead of throwing when the element is absent.
		/// </summary>
		[ElementInfoSeqClsOpt("TotLiquidaciones", "http://www.sii.cl/SiiDte", XmlElementType.Element, typeof(TotLiquidacionesA))]
		public TotLiquidacionesA TotLiquidaciones
		{
			get
			{
				return m_TotLiquidaciones;
			}
			set
			{
				// Passing null clears the element and returns before SetElementName, so that
				// method is never handed a null object.
				if (default(TotLiquidacionesA) ==  value)
				{
					m_TotLiquidaciones = null;
					return;
				}
				// The caller's object is passed to SetElementName with the name TotLiquidaciones
				// and then stored as that same instance, so later edits made through the caller's
				// reference show up here.
				SetElementName(value, "TotLiquidaciones");
				m_TotLiquidaciones = value;
			}
		}
		
	
		/// <summary>
		/// A mandatory integer total with no flag, readable at any time and 0 after Init.
		/// </summary>
		[ElementInfoSeqPrimMnd("TotMntTotal", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public BigInteger TotMntTotal
		{
			get
			{
				return m_TotMntTotal;
			}
			set
			{
				// 0x1E follows 0x1C; 0x1D falls where TotLiquidaciones is declared, and that
				// setter does no restriction check.
				base.CheckElementRestriction(0x1E, value);
				m_TotMntTotal = value;
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotOpIVANoRetenido.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotOpIVANoRetenido", "http://www.sii.cl/SiiDte", "IsValidTotOpIVANoRetenido", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "1", "", "", "", "-1")]
		public BigInteger TotOpIVANoRetenido
		{
			get
			{
				if (m_IsValidTotOpIVANoRetenido == false)
				{
					throw new LtInvalidStateException("The Property TotOpIVANoRetenido is not valid. Set TotOpIVANoRetenidoValid = true");
				}
				return m_TotOpIVANoRetenido;
			}
			set
			{
				// Checked under 0x1F before the flag and the value are written.
				base.CheckElementRestriction(0x1F, value);
				m_IsValidTotOpIVANoRetenido = true;
				m_TotOpIVANoRetenido = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotOpIVANoRetenido
		/// </summary>
		public bool IsValidTotOpIVANoRetenido
		{
			get
			{
				return m_IsValidTotOpIVANoRetenido;
			}
			set
			{
				if (value != m_IsValidTotOpIVANoRetenido)
				{
					// A direct field reset, so the zero bypasses the check.
					m_TotOpIVANoRetenido = (BigInteger)0;
					m_IsValidTotOpIVANoRetenido = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotIVANoRetenido.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotIVANoRetenido", "http://www.sii.cl/SiiDte", "IsValidTotIVANoRetenido", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotIVANoRetenido
		{
			get
			{
				if (m_IsValidTotIVANoRetenido == false)
				{
					throw new LtInvalidStateException("The Property TotIVANoRetenido is not valid. Set TotIVANoRetenidoValid = true");
				}
				return m_TotIVANoRetenido;
			}
			set
			{
				// Checked under 0x20; a rejected value leaves the flag and the old value
				// unchanged.
				base.CheckElementRestriction(0x20, value);
				m_IsValidTotIVANoRetenido = true;
				m_TotIVANoRetenido = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotIVANoRetenido
		/// </summary>
		public bool IsValidTotIVANoRetenido
		{
			get
			{
				return m_IsValidTotIVANoRetenido;
			}
			set
			{
				if (value != m_IsValidTotIVANoRetenido)
				{
					// The reset goes through the setter and the 0x20 check before the flag takes
					// the requested value.
					TotIVANoRetenido = (BigInteger)0;
					m_IsValidTotIVANoRetenido = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotMntNoFact; its
		/// attribute leaves empty the slot where many of the other totals carry 0 or 1.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotMntNoFact", "http://www.sii.cl/SiiDte", "IsValidTotMntNoFact", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public BigInteger TotMntNoFact
		{
			get
			{
				if (m_IsValidTotMntNoFact == false)
				{
					throw new LtInvalidStateException("The Property TotMntNoFact is not valid. Set TotMntNoFactValid = true");
				}
				return m_TotMntNoFact;
			}
			set
			{
				// Checked under 0x21 before any state changes.
				base.CheckElementRestriction(0x21, value);
				m_IsValidTotMntNoFact = true;
				m_TotMntNoFact = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotMntNoFact
		/// </summary>
		public bool IsValidTotMntNoFact
		{
			get
			{
				return m_IsValidTotMntNoFact;
			}
			set
			{
				if (value != m_IsValidTotMntNoFact)
				{
					// The reset goes through the setter; enabling from false yields a readable 0.
					TotMntNoFact = (BigInteger)0;
					m_IsValidTotMntNoFact = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotMntPeriodo, with the
		/// same empty slot in its attribute as TotMntNoFact.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotMntPeriodo", "http://www.sii.cl/SiiDte", "IsValidTotMntPeriodo", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "", "", "", "", "-1")]
		public BigInteger TotMntPeriodo
		{
			get
			{
				if (m_IsValidTotMntPeriodo == false)
				{
					throw new LtInvalidStateException("The Property TotMntPeriodo is not valid. Set TotMntPeriodoValid = true");
				}
				return m_TotMntPeriodo;
			}
			set
			{
				// Checked under 0x22, then the flag is set and the value stored.
				base.CheckElementRestriction(0x22, value);
				m_IsValidTotMntPeriodo = true;
				m_TotMntPeriodo = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotMntPeriodo
		/// </summary>
		public bool IsValidTotMntPeriodo
		{
			get
			{
				return m_IsValidTotMntPeriodo;
			}
			set
			{
				if (value != m_IsValidTotMntPeriodo)
				{
					// The reset goes through the setter, so the zero is checked under 0x22.
					TotMntPeriodo = (BigInteger)0;
					m_IsValidTotMntPeriodo = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotPsjNac.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotPsjNac", "http://www.sii.cl/SiiDte", "IsValidTotPsjNac", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotPsjNac
		{
			get
			{
				if (m_IsValidTotPsjNac == false)
				{
					throw new LtInvalidStateException("The Property TotPsjNac is not valid. Set TotPsjNacValid = true");
				}
				return m_TotPsjNac;
			}
			set
			{
				// Checked under 0x23 before the flag and the value change.
				base.CheckElementRestriction(0x23, value);
				m_IsValidTotPsjNac = true;
				m_TotPsjNac = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotPsjNac
		/// </summary>
		public bool IsValidTotPsjNac
		{
			get
			{
				return m_IsValidTotPsjNac;
			}
			set
			{
				if (value != m_IsValidTotPsjNac)
				{
					// The reset goes through the setter and its check, then the flag takes the
					// requested value.
					TotPsjNac = (BigInteger)0;
					m_IsValidTotPsjNac = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotPsjInt.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotPsjInt", "http://www.sii.cl/SiiDte", "IsValidTotPsjInt", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotPsjInt
		{
			get
			{
				if (m_IsValidTotPsjInt == false)
				{
					throw new LtInvalidStateException("The Property TotPsjInt is not valid. Set TotPsjIntValid = true");
				}
				return m_TotPsjInt;
			}
			set
			{
				// Checked under 0x24; a check that throws leaves the element as it was.
				base.CheckElementRestriction(0x24, value);
				m_IsValidTotPsjInt = true;
				m_TotPsjInt = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotPsjInt
		/// </summary>
		public bool IsValidTotPsjInt
		{
			get
			{
				return m_IsValidTotPsjInt;
			}
			set
			{
				if (value != m_IsValidTotPsjInt)
				{
					// The reset goes through the setter, so the zero is checked under 0x24.
					TotPsjInt = (BigInteger)0;
					m_IsValidTotPsjInt = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotTabPuros.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotTabPuros", "http://www.sii.cl/SiiDte", "IsValidTotTabPuros", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotTabPuros
		{
			get
			{
				if (m_IsValidTotTabPuros == false)
				{
					throw new LtInvalidStateException("The Property TotTabPuros is not valid. Set TotTabPurosValid = true");
				}
				return m_TotTabPuros;
			}
			set
			{
				// Checked under 0x25 before any state changes.
				base.CheckElementRestriction(0x25, value);
				m_IsValidTotTabPuros = true;
				m_TotTabPuros = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotTabPuros
		/// </summary>
		public bool IsValidTotTabPuros
		{
			get
			{
				return m_IsValidTotTabPuros;
			}
			set
			{
				if (value != m_IsValidTotTabPuros)
				{
					// The reset goes through the setter and the 0x25 check before the flag is
					// settled.
					TotTabPuros = (BigInteger)0;
					m_IsValidTotTabPuros = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotTabCigarrillos.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotTabCigarrillos", "http://www.sii.cl/SiiDte", "IsValidTotTabCigarrillos", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotTabCigarrillos
		{
			get
			{
				if (m_IsValidTotTabCigarrillos == false)
				{
					throw new LtInvalidStateException("The Property TotTabCigarrillos is not valid. Set TotTabCigarrillosValid = true");
				}
				return m_TotTabCigarrillos;
			}
			set
			{
				// Checked under 0x26, then the flag turns on and the value is stored.
				base.CheckElementRestriction(0x26, value);
				m_IsValidTotTabCigarrillos = true;
				m_TotTabCigarrillos = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotTabCigarrillos
		/// </summary>
		public bool IsValidTotTabCigarrillos
		{
			get
			{
				return m_IsValidTotTabCigarrillos;
			}
			set
			{
				if (value != m_IsValidTotTabCigarrillos)
				{
					// The reset goes through the setter, so the zero is checked under 0x26.
					TotTabCigarrillos = (BigInteger)0;
					m_IsValidTotTabCigarrillos = value;
				}
			}
		}
		
	
		/// <summary>
		/// An optional integer element whose presence is tracked by IsValidTotTabElaborado.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotTabElaborado", "http://www.sii.cl/SiiDte", "IsValidTotTabElaborado", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotTabElaborado
		{
			get
			{
				if (m_IsValidTotTabElaborado == false)
				{
					throw new LtInvalidStateException("The Property TotTabElaborado is not valid. Set TotTabElaboradoValid = true");
				}
				return m_TotTabElaborado;
			}
			set
			{
				// Checked under 0x27 before the flag and the value change.
				base.CheckElementRestriction(0x27, value);
				m_IsValidTotTabElaborado = true;
				m_TotTabElaborado = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotTabElaborado
		/// </summary>
		public bool IsValidTotTabElaborado
		{
			get
			{
				return m_IsValidTotTabElaborado;
			}
			set
			{
				if (value != m_IsValidTotTabElaborado)
				{
					// The reset goes through the setter and its check, then the flag takes the
					// requested value.
					TotTabElaborado = (BigInteger)0;
					m_IsValidTotTabElaborado = value;
				}
			}
		}
		
	
		/// <summary>
		/// The last optional integer element in the class, with its presence tracked by
		/// IsValidTotImpVehiculo.
		/// </summary>
		[ElementInfoSeqPrimOpt("TotImpVehiculo", "http://www.sii.cl/SiiDte", "IsValidTotImpVehiculo", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
		public BigInteger TotImpVehiculo
		{
			get
			{
				if (m_IsValidTotImpVehiculo == false)
				{
					throw new LtInvalidStateException("The Property TotImpVehiculo is not valid. Set TotImpVehiculoValid = true");
				}
				return m_TotImpVehiculo;
			}
			set
			{
				// 0x28 is the highest index passed by any setter here.
				base.CheckElementRestriction(0x28, value);
				m_IsValidTotImpVehiculo = true;
				m_TotImpVehiculo = value;
				
			}
		}
		
		/// <summary>
		/// Validity property for TotImpVehiculo
		/// </summary>
		public bool IsValidTotImpVehiculo
		{
			get
			{
				return m_IsValidTotImpVehiculo;
			}
			set
			{
				// As with every validity property, only a real change of state resets the value;
				// setting false on an element that is already absent does nothing.
				if (value != m_IsValidTotImpVehiculo)
				{
					// The reset goes through the setter, so the zero is checked under 0x28, and
					// the flag briefly turns true before the next statement settles it.
					TotImpVehiculo = (BigInteger)0;
					m_IsValidTotImpVehiculo = value;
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
		/// Returns this object itself rather than a separate wrapper.
		/// </summary>
		public override XmlObjectBase GetBase()
		{
			return this;
		}
		#endregion
		#region Private Members for the class
		
			/// <summary>
			/// Private member for TpoDoc
			/// </summary>
 			protected Enumerations.DoctoType m_TpoDoc;
		
		
		
			/// <summary>
			/// Private member for TpoImp
			/// </summary>
 			protected Enumerations.TotalesPeriodo_TpoImp m_TpoImp;
			/// <summary>
			/// Private member for TpoImp
			/// </summary>
 			protected bool m_IsValidTpoImp;
		
		
		
			/// <summary>
			/// Private member for TotDoc
			/// </summary>
 			protected BigInteger m_TotDoc;
		
		
		
			/// <summary>
			/// Private member for TotAnulado
			/// </summary>
 			protected BigInteger m_TotAnulado;
			/// <summary>
			/// Private member for TotAnulado
			/// </summary>
 			protected bool m_IsValidTotAnulado;
		
		
		
			/// <summary>
			/// Private member for TotOpExe
			/// </summary>
 			protected BigInteger m_TotOpExe;
			/// <summary>
			/// Private member for TotOpExe
			/// </summary>
 			protected bool m_IsValidTotOpExe;
		
		
		
			/// <summary>
			/// Private member for TotMntExe
			/// </summary>
 			protected BigInteger m_TotMntExe;
		
		
		
			/// <summary>
			/// Private member for TotMntNeto
			/// </summary>
 			protected BigInteger m_TotMntNeto;
		
		
		
			/// <summary>
			/// Private member for TotOpIVARec
			/// </summary>
 			protected BigInteger m_TotOpIVARec;
			/// <summary>
			/// Private member for TotOpIVARec
			/// </summary>
 			protected bool m_IsValidTotOpIVARec;
		
		
		
			/// <summary>
			/// Private member for TotMntIVA
			/// </summary>
 			protected BigInteger m_TotMntIVA;
		
		
		
			/// <summary>
			/// Private member for TotOpActivoFijo
			/// </summary>
 			protected BigInteger m_TotOpActivoFijo;
			/// <summary>
			/// Private member for TotOpActivoFijo
			/// </summary>
 			protected bool m_IsValidTotOpActivoFijo;
		
		
		
			/// <summary>
			/// Private member for TotMntActivoFijo
			/// </summary>
 			protected BigInteger m_TotMntActivoFijo;
			/// <summary>
			/// Private member for TotMntActivoFijo
			/// </summary>
 			protected bool m_IsValidTotMntActivoFijo;
		
		
		
			/// <summary>
			/// Private member for TotMntIVAActivoFijo
			/// </summary>
 			protected BigInteger m_TotMntIVAActivoFijo;
			/// <summary>
			/// Private member for TotMntIVAActivoFijo
			/// </summary>
 			protected bool m_IsValidTotMntIVAActivoFijo;
		
		
		
			/// <summary>
			/// Private member for TotIVANoRec
			/// </summary>
 			protected XmlObjectCollection<TotIVANoRecA> m_TotIVANoRec;
		
		
		
			/// <summary>
			/// Private member for TotOpIVAUsoComun
			/// </summary>
 			protected BigInteger m_TotOpIVAUsoComun;
			/// <summary>
			/// Private member for TotOpIVAUsoComun
			/// </summary>
 			protected bool m_IsValidTotOpIVAUsoComun;
		
		
		
			/// <summary>
			/// Private member for TotIVAUsoComun
			/// </summary>
 			protected BigInteger m_TotIVAUsoComun;
			/// <summary>
			/// Private member for TotIVAUsoComun
			/// </summary>
 			protected bool m_IsValidTotIVAUsoComun;
		
		
		
			/// <summary>
			/// Private member for FctProp
			/// </summary>
 			protected decimal m_FctProp;
			/// <summary>
			/// Private member for FctProp
			/// </summary>
 			protected bool m_IsValidFctProp;
		
		
		
			/// <summary>
			/// Private member for TotCredIVAUsoComun
			/// </summary>
 			protected BigInteger m_TotCredIVAUsoComun;
			/// <summary>
			/// Private member for TotCredIVAUsoComun
			/// </summary>
 			protected bool m_IsValidTotCredIVAUsoComun;
		
		
		
			/// <summary>
			/// Private member for TotIVAFueraPlazo
			/// </summary>
 			protected BigInteger m_TotIVAFueraPlazo;
			/// <summary>
			/// Private member for TotIVAFueraPlazo
			/// </summary>
 			protected bool m_IsValidTotIVAFueraPlazo;
		
		
		
			/// <summary>
			/// Private member for TotIVAPropio
			/// </summary>
 			protected BigInteger m_TotIVAPropio;
			/// <summary>
			/// Private member for TotIVAPropio
			/// </summary>
 			protected bool m_IsValidTotIVAPropio;
		
		
		
			/// <summary>
			/// Private member for TotIVATerceros
			/// </summary>
 			protected BigInteger m_TotIVATerceros;
			/// <summary>
			/// Private member for TotIVATerceros
			/// </summary>
 			protected bool m_IsValidTotIVATerceros;
		
		
		
			/// <summary>
			/// Private member for TotLey18211
			/// </summary>
 			protected BigInteger m_TotLey18211;
			/// <summary>
			/// Private member for TotLey18211
			/// </summary>
 			protected bool m_IsValidTotLey18211;
		
		
		
			/// <summary>
			/// Private member for TotOtrosImp
			/// </summary>
 			protected XmlObjectCollection<TotOtrosImpA> m_TotOtrosImp;
		
		
		
			/// <summary>
			/// Private member for TotImpSinCredito
			/// </summary>
 			protected BigInteger m_TotImpSinCredito;
			/// <summary>
			/// Private member for TotImpSinCredito
			/// </summary>
 			protected bool m_IsValidTotImpSinCredito;
		
		
		
			/// <summary>
			/// Private member for TotOpIVARetTotal
			/// </summary>
 			protected BigInteger m_TotOpIVARetTotal;
			/// <summary>
			/// Private member for TotOpIVARetTotal
			/// </summary>
 			protected bool m_IsValidTotOpIVARetTotal;
		
		
		
			/// <summary>
			/// Private member for TotIVARetTotal
			/// </summary>
 			protected BigInteger m_TotIVARetTotal;
			/// <summary>
			/// Private member for TotIVARetTotal
			/// </summary>
 			protected bool m_IsValidTotIVARetTotal;
		
		
		
			/// <summary>
			/// Private member for TotOpIVARetParcial
			/// </summary>
 			protected BigInteger m_TotOpIVARetParcial;
			/// <summary>
			/// Private member for TotOpIVARetParcial
			/// </summary>
 			protected bool m_IsValidTotOpIVARetParcial;
		
		
		
			/// <summary>
			/// Private member for TotIVARetParcial
			/// </summary>
 			protected BigInteger m_TotIVARetParcial;
			/// <summary>
			/// Private member for TotIVARetParcial
			/// </summary>
 			protected bool m_IsValidTotIVARetParcial;
		
		
		
			/// <summary>
			/// Private member for TotCredEC
			/// </summary>
 			protected BigInteger m_TotCredEC;
			/// <summary>
			/// Private member for TotCredEC
			/// </summary>
 			protected bool m_IsValidTotCredEC;
		
		
		
			/// <summary>
			/// Private member for TotDepEnvase
			/// </summary>
 			protected BigInteger m_TotDepEnvase;
			/// <summary>
			/// Private member for TotDepEnvase
			/// </summary>
 			protected bool m_IsValidTotDepEnvase;
		
		
		
			/// <summary>
			/// Private member for TotLiquidaciones
			/// </summary>
 			protected TotLiquidacionesA m_TotLiquidaciones;
		
		
		
			/// <summary>
			/// Private member for TotMntTotal
			/// </summary>
 			protected BigInteger m_TotMntTotal;
		
		
		
			/// <summary>
			/// Private member for TotOpIVANoRetenido
			/// </summary>
 			protected BigInteger m_TotOpIVANoRetenido;
			/// <summary>
			/// Private member for TotOpIVANoRetenido
			/// </summary>
 			protected bool m_IsValidTotOpIVANoRetenido;
		
		
		
			/// <summary>
			/// Private member for TotIVANoRetenido
			/// </summary>
 			protected BigInteger m_TotIVANoRetenido;
			/// <summary>
			/// Private member for TotIVANoRetenido
			/// </summary>
 			protected bool m_IsValidTotIVANoRetenido;
		
		
		
			/// <summary>
			/// Private member for TotMntNoFact
			/// </summary>
 			protected BigInteger m_TotMntNoFact;
			/// <summary>
			/// Private member for TotMntNoFact
			/// </summary>
 			protected bool m_IsValidTotMntNoFact;
		
		
		
			/// <summary>
			/// Private member for TotMntPeriodo
			/// </summary>
 			protected BigInteger m_TotMntPeriodo;
			/// <summary>
			/// Private member for TotMntPeriodo
			/// </summary>
 			protected bool m_IsValidTotMntPeriodo;
		
		
		
			/// <summary>
			/// Private member for TotPsjNac
			/// </summary>
 			protected BigInteger m_TotPsjNac;
			/// <summary>
			/// Private member for TotPsjNac
			/// </summary>
 			protected bool m_IsValidTotPsjNac;
		
		
		
			/// <summary>
			/// Private member for TotPsjInt
			/// </summary>
 			protected BigInteger m_TotPsjInt;
			/// <summary>
			/// Private member for TotPsjInt
			/// </summary>
 			protected bool m_IsValidTotPsjInt;
		
		
		
			/// <summary>
			/// Private member for TotTabPuros
			/// </summary>
 			protected BigInteger m_TotTabPuros;
			/// <summary>
			/// Private member for TotTabPuros
			/// </summary>
 			protected bool m_IsValidTotTabPuros;
		
		
		
			/// <summary>
			/// Private member for TotTabCigarrillos
			/// </summary>
 			protected BigInteger m_TotTabCigarrillos;
			/// <summary>
			/// Private member for TotTabCigarrillos
			/// </summary>
 			protected bool m_IsValidTotTabCigarrillos;
		
		
		
			/// <summary>
			/// Private member for TotTabElaborado
			/// </summary>
 			protected BigInteger m_TotTabElaborado;
			/// <summary>
			/// Private member for TotTabElaborado
			/// </summary>
 			protected bool m_IsValidTotTabElaborado;
		
		
		
			/// <summary>
			/// Private member for TotImpVehiculo
			/// </summary>
 			protected BigInteger m_TotImpVehiculo;
			/// <summary>
			/// Private member for TotImpVehiculo
			/// </summary>
 			protected bool m_IsValidTotImpVehiculo;
		#endregion
	}
}
