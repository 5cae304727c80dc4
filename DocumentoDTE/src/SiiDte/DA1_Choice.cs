/*
 * Holds at most one of two public-key elements, RSAPK or DSAPK, built from the B-side key types
 * RSAPKB and DSAPKB, and records which one is present. Every setter goes through ClearChoice,
 * which empties both slots and stores the chosen name, so assigning one element discards the
 * other. ChoiceSelectedElement returns that name, and Clone deep-copies the held element along
 * with it.
 */
using LiquidTechnologies.Runtime.Net20;
using Utiles = DocumentoDTE.EnvioDTE_v10Lib.Utiles;

namespace DocumentoDTE.SiiDte
{
	/// <summary>
	/// This is a choice class that can contain one and only one of the following elements:
	///    - RSAPK
	///    - DSAPK
	///
	/// The following PROPERTIES are provided to access individual elements:
	///    RSAPK
	///    DSAPK
	///    ChoiceSelectedElement	
	///
	/// If you need to know which element the choice contains then use the ChoiceSelectedElement property to return 
	/// a string name that matches the XML element name or an empty string if no valid element is selected. 
	/// For example:
	///
	///		switch (myDA1_Choice.ChoiceSelectedElement)
	///		{
	///			case "RSAPK":		[do something]	break;
	///			case "DSAPK":		[do something]	break;
	///			case "":			[do something]	break;
	///		}
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Choice, XmlObjectBase.XmlElementType.PseudoElement, "DA1_Choice", "http://www.sii.cl/SiiDte", false, false, Conversions.ConversionType.None, null, false)]
	public class DA1_Choice : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
	{

		#region Constructor

		public DA1_Choice()
		{
			_elementName = "DA1_Choice";
			Init();
		}

		public DA1_Choice(string elementName)
		{
			_elementName = elementName;
			Init();
		}

		/// <summary>
		/// Both constructors call this. It empties the choice and also resets the shared static
		/// registration indicator, which therefore happens on every construction, Clone included.
		/// </summary>
		protected override void Init()
		{
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;			
			m_RSAPK = null;
			m_DSAPK = null;
			_validElement = "";

		}

		/// <summary>
		/// Nulling both slots first keeps only one element present. For example, after DSAPK = d
		/// then RSAPK = r, DSAPK is null and the selected name is RSAPK.
		/// </summary>
		protected void ClearChoice(string selectedElement)
		{
			m_RSAPK = null;
			m_DSAPK = null;
			_validElement = selectedElement;
		}

		#endregion

		#region Public properties

		[ElementInfoChoiceClsOpt("RSAPK", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(RSAPKB))]
		public RSAPKB RSAPK
		{
			set
			{
				// With a null value the selected name becomes empty, so assigning null here also
				// discards a held DSAPK.
				ClearChoice(value == null ? "" : "RSAPK");

				if (value == null)
				{
					m_RSAPK = null;
				}
				else
				{
					// The object is renamed to RSAPK so it serializes under that element name
					// regardless of how it was constructed.
					SetElementName(value, "RSAPK");
					m_RSAPK = value;
				}
			}
			get{ return m_RSAPK; }
		}

		[ElementInfoChoiceClsOpt("DSAPK", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(DSAPKB))]
		public DSAPKB DSAPK
		{
			set
			{
				ClearChoice(value == null ? "" : "DSAPK");

				if (value == null)
				{
					m_DSAPK = null;
				}
				else
				{
					SetElementName(value, "DSAPK");
					m_DSAPK = value;
				}
			}
			get{ return m_DSAPK; }
		}


		public string ChoiceSelectedElement
		{
			get{ return _validElement; }
		}

		#endregion

		#region Virtual properties

		public override string Namespace
		{
			get{ return "http://www.sii.cl/SiiDte";}
		}

		protected override string TargetNamespace
		{
			get { return "http://www.sii.cl/SiiDte";}
		}

		#endregion

		#region Clone

		public override object Clone()
		{
			DA1_Choice c = new DA1_Choice(_elementName);
			c.m_RSAPK = null;
			if (m_RSAPK != null)
				c.m_RSAPK = (RSAPKB) m_RSAPK.Clone();
			c.m_DSAPK = null;
			if (m_DSAPK != null)
				c.m_DSAPK = (DSAPKB) m_DSAPK.Clone();
			// Copying the name keeps the clone's ChoiceSelectedElement consistent with its cloned
			// slot.
			c._validElement = _validElement;
			return c;
		}

		#endregion

		#region Non public members

		public override XmlObjectBase GetBase()
		{
			return this;
		}

		protected RSAPKB m_RSAPK;

		protected DSAPKB m_DSAPK;

		protected string _validElement;

		#endregion
	}
}
