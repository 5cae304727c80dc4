/*
 * Holds the cover element of an envelope: a fixed version, three RUT identifiers, a resolution
 * date and number, a signing timestamp and a collection of 1 to 20 subtotal children. Both
 * constructors record the element name and call Init, which resets every field to its default. The
 * setters check each value against the restriction in the matching attribute before storing it.
 * Clone builds a fresh instance and deep-copies the dates and subtotals into it.
 */
#pragma warning disable 1591
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;
namespace DocumentoDTE.SiiDte
{
		[XmlObjectInfo(XmlObjectBase.XmlElementGroupType.Sequence, XmlObjectBase.XmlElementType.Element, "Caratula", "http://www.sii.cl/SiiDte", true, false, default(Conversions.ConversionType), null, false)]
		public class Caratula : XmlCommonBase
		{
		
			/// <summary>
			/// Init sets this to 1.0, and the Version setter only accepts that same value.
			/// </summary>
			protected decimal m_Version;
			protected string m_RutEmisor;
			protected string m_RutEnvia;
			protected string m_RutReceptor;
			protected XmlDateTime m_FchResol;
			protected BigInteger m_NroResol;
			protected XmlDateTime m_TmstFirmaEnv;
			protected XmlObjectCollection<SubTotDTE> m_SubTotDTE;
		

			public Caratula() : base()
			{
				_elementName = "Caratula";
				Init();
			}
		
			public Caratula(string elementName)
				: base()
			{
				_elementName = elementName;
				Init();
			}
		
			protected override void Init() {
				Registration.iRegistrationIndicator = 0;
				// Parses "1.0" with whitespace collapsing, so the version starts as the decimal
				// 1.0.
				m_Version = Conversions.decimalFromString("1.0", WhitespaceUtils.WhitespaceRule.Collapse);
				m_RutEmisor = "";
				m_RutEnvia = "";
				m_RutReceptor = "";
				// FchResol is date-only and TmstFirmaEnv is date-time; the setters keep these
				// types.
				m_FchResol = new XmlDateTime(XmlDateTime.DateType.Date);
				m_NroResol = 0;
				m_TmstFirmaEnv = new XmlDateTime(XmlDateTime.DateType.DateTime);
				// The arguments give the child element name, its namespace, a minimum of 1 item
				// and a maximum of 20.
				m_SubTotDTE = new XmlObjectCollection<SubTotDTE>("SubTotDTE", "http://www.sii.cl/SiiDte", 1, 20, false);
			}

			public override object Clone() {
				// The constructor runs Init, so the clone starts with an empty subtotal collection
				// before the copies below are added.
				Caratula objClone = new Caratula(_elementName);
				objClone.m_Version = m_Version;
				objClone.m_RutEmisor = m_RutEmisor;
				objClone.m_RutEnvia = m_RutEnvia;
				objClone.m_RutReceptor = m_RutReceptor;
				// Cloning the mutable dates keeps the copy from sharing them with the original.
				// Strings and numbers can be assigned directly.
				objClone.m_FchResol = (XmlDateTime)m_FchResol.Clone();
				objClone.m_NroResol = m_NroResol;
				objClone.m_TmstFirmaEnv = (XmlDateTime)m_TmstFirmaEnv.Clone();
				foreach(SubTotDTE obj in m_SubTotDTE) objClone.m_SubTotDTE.Add((SubTotDTE)obj.Clone());
				return objClone;
			}

			protected override string TargetNamespace {
				get { return "http://www.sii.cl/SiiDte";}
			}
		
			#region Attribute Properties
			[AttributeInfoPrimitive("version", "", Conversions.ConversionType.Decimal, null, WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1")]
			public decimal Version {
				set
				{
					// Assigning the current value does nothing. Assigning any other value, such as
					// 2.0 when the field holds 1.0, throws with a message that quotes 1.0.
					if (m_Version != value) throw new LtInvalidStateException("The Property version is marked as read only and may only have the value '" + m_Version.ToString() + "'");
				}
				get { return m_Version; }
			}
		
			#endregion
			#region Element Properties
			[ElementInfoSeqPrimMnd("RutEmisor", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
			public string RutEmisor {
				set {
					value = WhitespaceUtils.Preserve(value);
					// Index 0 is this element's position in the sequence; RutEnvia and RutReceptor
					// use 1 and 2. A value like "12345678-K" is 10 characters and fits the
					// attribute's pattern and its 3 to 10 length.
					CheckElementRestriction(0, value);
					m_RutEmisor = value;
				}
				get { return m_RutEmisor; }
			}
		
			[ElementInfoSeqPrimMnd("RutEnvia", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
			public string RutEnvia {
				set {
					value = WhitespaceUtils.Preserve(value);
					CheckElementRestriction(1, value);
					m_RutEnvia = value;
				}
				get { return m_RutEnvia; }
			}
		
			[ElementInfoSeqPrimMnd("RutReceptor", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.String, null, WhitespaceUtils.WhitespaceRule.Preserve, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
			public string RutReceptor {
				set {
					value = WhitespaceUtils.Preserve(value);
					CheckElementRestriction(2, value);
					m_RutReceptor = value;
				}
				get { return m_RutReceptor; }
			}
		
			[ElementInfoSeqPrimMnd("FchResol", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_dateTime, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
			public XmlDateTime FchResol {
				set {
					CheckElementRestriction(3, value);
					// Copies the value into the existing object, keeping its date-only type,
					// instead of replacing the reference.
					m_FchResol.SetDateTime(value, m_FchResol.Type);
				}
				get { return m_FchResol; }
			}
		
			/// <summary>
			/// The attribute sets a minimum of "0" for this number.
			/// </summary>
			[ElementInfoSeqPrimMnd("NroResol", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_integer, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "0", "", "", "", "-1")]
			public BigInteger NroResol {
				set {
					CheckElementRestriction(4, value);
					m_NroResol = value;
				}
				get { return m_NroResol; }
			}
		
			/// <summary>
			/// The attribute converts this value as UTC and limits it to the years 2000 through
			/// 2050.
			/// </summary>
			[ElementInfoSeqPrimMnd("TmstFirmaEnv", "http://www.sii.cl/SiiDte", null, Conversions.ConversionType.type_dateTime, null, WhitespaceUtils.WhitespaceRule.Collapse, "", "-1", "-1", "2000-01-01T00:00:00", "2050-12-31T23:59:59", "", "", "-1")]
			public XmlDateTime TmstFirmaEnv {
				set {
					CheckElementRestriction(5, value);
					m_TmstFirmaEnv.SetDateTime(value, m_TmstFirmaEnv.Type);
				}
				get { return m_TmstFirmaEnv; }
			}
		
			[ElementInfoSeqClsCol("SubTotDTE", "http://www.sii.cl/SiiDte", XmlObjectBase.XmlElementType.Element)]
			public XmlObjectCollection<SubTotDTE> SubTotDTE {
				// There is no setter; callers fill the returned collection, which must end up with
				// 1 to 20 items.
				get { return m_SubTotDTE; }
			}

			#endregion
		
			public override string Namespace {
				get { return "http://www.sii.cl/SiiDte";}
			}

			public override XmlObjectBase GetBase() {
				return this;
			}
		}
}
#pragma warning restore 1591
