/*
 * Holds at most one of two public-key elements, RSAPK or DSAPK, and records which one is present.
 * Every setter goes through ClearChoice, which empties both slots and stores the chosen name, so
 * assigning one element drops the other. ChoiceSelectedElement reads that stored name, and Clone
 * deep-copies whichever element is held together with the name.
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
	///		switch (myDA0_Choice.ChoiceSelectedElement)
	///		{
	///			case "RSAPK":		[do something]	break;
	///			case "DSAPK":		[do something]	break;
	///			case "":			[do something]	break;
	///		}
	/// </summary>
	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Choice, XmlObjectBase.XmlElementType.PseudoElement, "DA0_Choice", "http://www.sii.cl/SiiDte", false, false, Conversions.ConversionType.None, null, false)]
	public class DA0_Choice : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
	{

		#region Constructor

		public DA0_Choice()
		{
			_elementName = "DA0_Choice";
			Init();
		}

		public DA0_Choice(string elementName)
		{
			_elementName = elementName;
			Init();
		}

		/// <summary>
		/// Both constructors run this. Besides emptying the choice, it resets the shared static
		/// registration indicator, so every new instance writes that static, including each one
		/// Clone creates.
		/// </summary>
		protected override void Init()
		{
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;			
			m_RSAPK = null;
			m_DSAPK = null;
			_validElement = "";

		}

		/// <summary>
		/// Both slots are nulled before the new one is stored, which keeps only one element
		/// present. For example, after RSAPK = a then DSAPK = b, RSAPK is null and the selected
		/// name is DSAPK.
		/// </summary>
		protected void ClearChoice(string selectedElement)
		{
			m_RSAPK = null;
			m_DSAPK = null;
			_validElement = selectedElement;
		}

		#endregion

		#region Public properties

		[ElementInfoChoiceClsOpt("RSAPK", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(RSAPKA))]
		public RSAPKA RSAPK
		{
			set
			{
				// A null value selects nothing, so setting RSAPK to null also clears a DSAPK that
				// was held and leaves the selected name empty.
				ClearChoice(value == null ? "" : "RSAPK");

				if (value == null)
				{
					m_RSAPK = null;
				}
				else
				{
					// Renames the assigned object so it is written as RSAPK, whatever name it was
					// built with.
					SetElementName(value, "RSAPK");
					m_RSAPK = value;
				}
			}
			get{ return m_RSAPK; }
		}

		[ElementInfoChoiceClsOpt("DSAPK", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(DSAPKA))]
		public DSAPKA DSAPK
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
			DA0_Choice c = new DA0_Choice(_elementName);
			c.m_RSAPK = null;
			if (m_RSAPK != null)
				c.m_RSAPK = (RSAPKA) m_RSAPK.Clone();
			c.m_DSAPK = null;
			if (m_DSAPK != null)
				c.m_DSAPK = (DSAPKA) m_DSAPK.Clone();
			// Copying the name keeps the copy's ChoiceSelectedElement in step with the slot that
			// was cloned.
			c._validElement = _validElement;
			return c;
		}

		#endregion

		#region Non public members

		public override XmlObjectBase GetBase()
		{
			return this;
		}

		protected RSAPKA m_RSAPK;

		protected DSAPKA m_DSAPK;

		protected string _validElement;

		#endregion
	}
}
