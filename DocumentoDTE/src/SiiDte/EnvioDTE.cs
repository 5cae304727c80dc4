/*
 * Represents the outer envelope: a fixed version attribute, one mandatory document set and an
 * optional digital signature from the xmldsig namespace. Init fixes the version at 1.0, creates an
 * empty SetDTE and leaves the signature null until one is assigned. Clone copies the version value
 * and clones the set and any signature present.
 */
namespace DocumentoDTE.SiiDte
{
	using LiquidTechnologies.Runtime.Net20;

	[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, XmlObjectBase.XmlElementType.Element, "EnvioDTE", "http://www.sii.cl/SiiDte", true, false, Conversions.ConversionType.None, null, false)]
	public class EnvioDTE : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase
	{


		protected decimal m_Version;
		protected SetDTE m_SetDTE;
		protected DocumentoDTE.ds.Signature m_Signature;

		public EnvioDTE()
		{
			_elementName = "EnvioDTE";
			Init();
		}

		public EnvioDTE(string elementName)
		{
			_elementName = elementName;
			Init();
		}

		protected override void Init()
		{
			DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;

			// The version is parsed from "1.0" under the collapse whitespace rule and never
			// changes afterwards, because the setter below rejects every other value.
			m_Version = Conversions.decimalFromString("1.0" , WhitespaceUtils.WhitespaceRule.Collapse);
			m_SetDTE = new SetDTE("SetDTE");
			m_Signature = null;
		}

		public override System.Object Clone()
		{
			EnvioDTE clone = new EnvioDTE(this._elementName);
			clone.m_Version = m_Version;
			// A null set or signature stays null in the copy, and any other value is cloned so the
			// two envelopes share no child.
			clone.m_SetDTE = (m_SetDTE == null) ? null : (SetDTE)m_SetDTE.Clone();
			clone.m_Signature = (m_Signature == null) ? null : (DocumentoDTE.ds.Signature)m_Signature.Clone();

			return clone;
		}

		protected override string TargetNamespace
		{
			get { return "http://www.sii.cl/SiiDte"; }
		}
	
		[AttributeInfoPrimitive("version", "", Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
		public decimal Version
		{
			get
			{
				return this.m_Version;
			}
			set
			{
				// Read-only by comparison. Assigning 1.0, or 1 (decimal 1 equals 1.0), passes and
				// leaves the field untouched. Assigning 2 throws LtInvalidStateException, and the
				// message quotes the stored value.
				if (m_Version != value)
				{
				    throw new LtInvalidStateException("The Property version is marked as read only and may only have the value '" + m_Version.ToString() + "'");
				}
			}
		}


		[ElementInfoSeqClsMnd("SetDTE", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.SiiDte.SetDTE), true)]
		public DocumentoDTE.SiiDte.SetDTE SetDTE
		{
			get
			{
				return this.m_SetDTE;
			}
			set
			{
				Throw_IfPropertyIsNull(value , "SetDTE");
				if (value != null) SetElementName(value, "SetDTE");
				m_SetDTE = value;
			}
		}


		[ElementInfoSeqClsOpt("Signature", "http://www.w3.org/2000/09/xmldsig#", XmlObjectBase.XmlElementType.Element, typeof(DocumentoDTE.ds.Signature))]
		public DocumentoDTE.ds.Signature Signature
		{
			get
			{
				return this.m_Signature;
			}
			set
			{
				// Unlike the other element setters, this one stores the value without calling
				// SetElementName, and both branches simply assign, so null drops the signature.
				if (value == null) m_Signature = null;
				else
				{
					m_Signature = value;
				}
			}
		}

		public override string Namespace
		{
			get { return @"http://www.sii.cl/SiiDte"; }
		}

		public override XmlObjectBase GetBase()
		{
			return this;
		}
	}
}
