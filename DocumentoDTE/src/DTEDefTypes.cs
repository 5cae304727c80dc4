/*
 * Maps the receiver block and one reference line of an electronic tax document to objects that the
 * XML runtime reads and writes through the attribute on each property. Mandatory string fields
 * have no flag and start as "" from Init, so they are always present. Optional fields pair a value
 * with an IsValid flag. Reading an optional value while its flag is false throws, and assigning a
 * value sets the flag. Setters pass values through WhitespaceUtils.Preserve and
 * CheckElementRestriction before storing them. Clone copies the fields directly and duplicates the
 * nested objects, so a copy can be changed without touching the original.
 */
namespace DocumentoDTE
{
	namespace SiiDte
	{
		/// <summary>
		/// ReceptorB holds the receiver's identifier and name, an optional foreign-party child, and
		/// optional business, contact, mail and two address groups.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute((LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType)0, (LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType)0, "Receptor", "http://www.sii.cl/SiiDte", true, false, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)0, null, false)]
		public class ReceptorB : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {
			/// <summary>
			/// Mandatory field with no validity flag: it starts as "" from Init and is always part
			/// of the object's state.
			/// </summary>
			protected string m_RUTRecep;
			/// <summary>
			/// Paired with m_CdgIntRecep; false means the optional element is absent and its getter
			/// throws. Every m_IsValid field below pairs with the field after it in the same way.
			/// </summary>
			protected bool m_IsValidCdgIntRecep;
			protected string m_CdgIntRecep;
			protected string m_RznSocRecep;
			/// <summary>
			/// Optional child object; null stands for an absent element, so it needs no separate
			/// flag.
			/// </summary>
			protected global::DocumentoDTE.SiiDte.ExtranjeroA m_Extranjero;
			protected bool m_IsValidGiroRecep;
			protected string m_GiroRecep;
			protected bool m_IsValidContacto;
			protected string m_Contacto;
			protected bool m_IsValidCorreoRecep;
			protected string m_CorreoRecep;
			protected bool m_IsValidDirRecep;
			protected string m_DirRecep;
			protected bool m_IsValidCmnaRecep;
			protected string m_CmnaRecep;
			protected bool m_IsValidCiudadRecep;
			protected string m_CiudadRecep;
			protected bool m_IsValidDirPostal;
			protected string m_DirPostal;
			protected bool m_IsValidCmnaPostal;
			protected string m_CmnaPostal;
			protected bool m_IsValidCiudadPostal;
			protected string m_CiudadPostal;
			/// <summary>
			/// Uses the schema's element name. The overload below lets the same type be named
			/// differently. Both constructors run Init, so every field starts in a known state.
			/// </summary>
			public ReceptorB()
			{
				this._elementName = "Receptor";
				Init();
			}
			public ReceptorB(string elementName)
			{
				this._elementName = elementName;
				Init();
			}
			/// <summary>
			/// Resets every string to "", the child to null and every flag to false, so a new
			/// object has empty mandatory fields and no optional element set.
			/// </summary>
			protected override void Init()
			{
				DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
				m_RUTRecep = "";
				m_CdgIntRecep = "";
				m_IsValidCdgIntRecep = false;
				m_RznSocRecep = "";
				m_Extranjero = null;
				m_GiroRecep = "";
				m_IsValidGiroRecep = false;
				m_Contacto = "";
				m_IsValidContacto = false;
				m_CorreoRecep = "";
				m_IsValidCorreoRecep = false;
				m_DirRecep = "";
				m_IsValidDirRecep = false;
				m_CmnaRecep = "";
				m_IsValidCmnaRecep = false;
				m_CiudadRecep = "";
				m_IsValidCiudadRecep = false;
				m_DirPostal = "";
				m_IsValidDirPostal = false;
				m_CmnaPostal = "";
				m_IsValidCmnaPostal = false;
				m_CiudadPostal = "";
				m_IsValidCiudadPostal = false;
			}
			/// <summary>
			/// Copies the fields directly rather than through the setters, so no restriction check
			/// or whitespace step runs again. The flags come over exactly as they are, as do values
			/// left behind a false flag. Strings can be shared because .NET strings are immutable.
			/// </summary>
			public override object Clone()
			{
				// Passing the current element name keeps a copy made from the string constructor
				// under the same name.
				DocumentoDTE.SiiDte.ReceptorB retVal = new DocumentoDTE.SiiDte.ReceptorB(this._elementName);
				retVal.m_RUTRecep = this.m_RUTRecep;
				retVal.m_CdgIntRecep = this.m_CdgIntRecep;
				retVal.m_IsValidCdgIntRecep = this.m_IsValidCdgIntRecep;
				retVal.m_RznSocRecep = this.m_RznSocRecep;
				// The child is cloned rather than shared, so editing the copy's Extranjero leaves
				// the original's alone; a null child stays null.
				retVal.m_Extranjero = null;
				if (this.m_Extranjero != null)
					retVal.m_Extranjero = (global::DocumentoDTE.SiiDte.ExtranjeroA)((global::LiquidTechnologies.Runtime.Net20.XmlObjectBase)this.m_Extranjero).Clone();
				retVal.m_GiroRecep = this.m_GiroRecep;
				retVal.m_IsValidGiroRecep = this.m_IsValidGiroRecep;
				retVal.m_Contacto = this.m_Contacto;
				retVal.m_IsValidContacto = this.m_IsValidContacto;
				retVal.m_CorreoRecep = this.m_CorreoRecep;
				retVal.m_IsValidCorreoRecep = this.m_IsValidCorreoRecep;
				retVal.m_DirRecep = this.m_DirRecep;
				retVal.m_IsValidDirRecep = this.m_IsValidDirRecep;
				retVal.m_CmnaRecep = this.m_CmnaRecep;
				retVal.m_IsValidCmnaRecep = this.m_IsValidCmnaRecep;
				retVal.m_CiudadRecep = this.m_CiudadRecep;
				retVal.m_IsValidCiudadRecep = this.m_IsValidCiudadRecep;
				retVal.m_DirPostal = this.m_DirPostal;
				retVal.m_IsValidDirPostal = this.m_IsValidDirPostal;
				retVal.m_CmnaPostal = this.m_CmnaPostal;
				retVal.m_IsValidCmnaPostal = this.m_IsValidCmnaPostal;
				retVal.m_CiudadPostal = this.m_CiudadPostal;
				retVal.m_IsValidCiudadPostal = this.m_IsValidCiudadPostal;
				return retVal;
			}
			protected override string TargetNamespace
			{
				get
				{
					return "http://www.sii.cl/SiiDte";
				}
			}
			/// <summary>
			/// The pattern asks for digits, a hyphen, then one digit or an uppercase K: "1234567-K"
			/// fits, while "1234567-k" and "1234567K" do not.
			/// </summary>
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("RUTRecep", "http://www.sii.cl/SiiDte", null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)23, null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule)1, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
			public string RUTRecep
			{
				get
				{
					return m_RUTRecep;
				}
				set
				{
					// Whitespace handling runs before the check here, so the restriction sees the
					// value exactly as it will be stored.
					value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
					// The index follows element order in this class: 0 here, 1 for CdgIntRecep, 2
					// for RznSocRecep. Slot 3 belongs to Extranjero, which has no check, and then
					// GiroRecep takes 4. Inserting an element would shift the indices that follow
					// it.
					CheckElementRestriction(0, value);
					m_RUTRecep = value;
				}
			}
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CdgIntRecep", "http://www.sii.cl/SiiDte", "IsValidCdgIntRecep", null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)23, null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule)1, "", "-1", "20", "", "", "", "", "-1")]
			public string CdgIntRecep
			{
				get
				{
					// An unset optional value throws instead of returning "", so callers test
					// IsValidCdgIntRecep before reading.
					if (!m_IsValidCdgIntRecep)
						throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CdgIntRecep is not valid. Set CdgIntRecepValid = true");
					return m_CdgIntRecep;
				}
				set
				{
					// If the check throws, neither the flag nor the field has changed yet, so the
					// object keeps its previous state.
					CheckElementRestriction(1, value);
					value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
					// Any successful assignment, including "", marks the element present; only the
					// flag setter can mark it absent again.
					m_IsValidCdgIntRecep = true;
					m_CdgIntRecep = value;
				}
			}
			/// <summary>
			/// Acts only when the requested state differs from the current one. Going from false to
			/// true stores "" and marks the element present. Going from true to false clears the
			/// value to "" and marks it absent. Setting the current state again keeps the stored
			/// value untouched.
			/// </summary>
			public bool IsValidCdgIntRecep
			{
				get
				{
					return m_IsValidCdgIntRecep;
				}
				set
				{
					if (value != m_IsValidCdgIntRecep)
					{
						// This goes through the property setter, which sets the flag to true. The
						// next line then decides the final flag. Turning the flag off, for
						// example, runs the setter (flag true, value "") and then sets the flag to
						// false.
						CdgIntRecep = "";
						m_IsValidCdgIntRecep = value;
					}
				}
			}
			/// <summary>
			/// Mandatory like RUTRecep, with whitespace handled before the check at index 2, but
			/// with no pattern string.
			/// </summary>
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("RznSocRecep", "http://www.sii.cl/SiiDte", null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)23, null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule)1, "", "-1", "100", "", "", "", "", "-1")]
			public string RznSocRecep
			{
				get
				{
					return m_RznSocRecep;
				}
				set
				{
					value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
					CheckElementRestriction(2, value);
					m_RznSocRecep = value;
				}
			}
			/// <summary>
			/// The child has no restriction check; its own class handles its contents.
			/// </summary>
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsOptAttribute("Extranjero", "http://www.sii.cl/SiiDte", 0, typeof(global::DocumentoDTE.SiiDte.ExtranjeroA))]
			public global::DocumentoDTE.SiiDte.ExtranjeroA Extranjero
			{
				get
				{
					return this.m_Extranjero;
				}
				set
				{
					// Assigning null removes the optional element.
					if (value == null)
						this.m_Extranjero = null;
					else
					{
						// Renames the child so it carries the Extranjero element name whatever
						// name it was built with. The same instance is stored, not a copy, so
						// later changes the caller makes to it show up here.
						SetElementName(value, "Extranjero");
						this.m_Extranjero = value;
					}
				}
			}
			/// <summary>
			/// GiroRecep and the optional strings after it repeat CdgIntRecep's scheme: check,
			/// whitespace step, flag set on assignment, and a throw on reading while absent. Their
			/// restriction indices run from 4 to 12 in element order.
			/// </summary>
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("GiroRecep", "http://www.sii.cl/SiiDte", "IsValidGiroRecep", null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)23, null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule)1, "", "-1", "40", "", "", "", "", "-1")]
			public string GiroRecep
			{
				get
				{
					if (!m_IsValidGiroRecep)
						throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property GiroRecep is not valid. Set GiroRecepValid = true");
					return m_GiroRecep;
				}
				set
				{
					CheckElementRestriction(4, value);
					value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
					m_IsValidGiroRecep = true;
					m_GiroRecep = value;
				}
			}
			/// <summary>
			/// Same change-only behaviour as IsValidCdgIntRecep: switching state always leaves
			/// GiroRecep holding "".
			/// </summary>
			public bool IsValidGiroRecep
			{
				get
				{
					return m_IsValidGiroRecep;
				}
				set
				{
					if (value != m_IsValidGiroRecep)
					{
						GiroRecep = "";
						m_IsValidGiroRecep = value;
					}
				}
			}
			/// <summary>
			/// Contacto uses index 5; it is independent of CorreoRecep, so either can be present
			/// without the other.
			/// </summary>
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("Contacto", "http://www.sii.cl/SiiDte", "IsValidContacto", null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)23, null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule)1, "", "-1", "80", "", "", "", "", "-1")]
			public string Contacto
			{
				get
				{
					if (!m_IsValidContacto)
						throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property Contacto is not valid. Set ContactoValid = true");
					return m_Contacto;
				}
				set
				{
					CheckElementRestriction(5, value);
					value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
					m_IsValidContacto = true;
					m_Contacto = value;
				}
			}
			public bool IsValidContacto
			{
				get
				{
					return m_IsValidContacto;
				}
				set
				{
					if (value != m_IsValidContacto)
					{
						Contacto = "";
						m_IsValidContacto = value;
					}
				}
			}
			/// <summary>
			/// CorreoRecep, index 6, has no pattern string in its attribute, unlike the identifier
			/// fields.
			/// </summary>
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CorreoRecep", "http://www.sii.cl/SiiDte", "IsValidCorreoRecep", null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)23, null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule)1, "", "-1", "80", "", "", "", "", "-1")]
			public string CorreoRecep
			{
				get
				{
					if (!m_IsValidCorreoRecep)
						throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CorreoRecep is not valid. Set CorreoRecepValid = true");
					return m_CorreoRecep;
				}
				set
				{
					CheckElementRestriction(6, value);
					value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
					m_IsValidCorreoRecep = true;
					m_CorreoRecep = value;
				}
			}
			public bool IsValidCorreoRecep
			{
				get
				{
					return m_IsValidCorreoRecep;
				}
				set
				{
					if (value != m_IsValidCorreoRecep)
					{
						CorreoRecep = "";
						m_IsValidCorreoRecep = value;
					}
				}
			}
			/// <summary>
			/// DirRecep, CmnaRecep and CiudadRecep (indices 7 to 9) each carry their own flag, so
			/// an address may be partly filled.
			/// </summary>
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("DirRecep", "http://www.sii.cl/SiiDte", "IsValidDirRecep", null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)23, null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule)1, "", "-1", "70", "", "", "", "", "-1")]
			public string DirRecep
			{
				get
				{
					if (!m_IsValidDirRecep)
						throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property DirRecep is not valid. Set DirRecepValid = true");
					return m_DirRecep;
				}
				set
				{
					CheckElementRestriction(7, value);
					value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
					m_IsValidDirRecep = true;
					m_DirRecep = value;
				}
			}
			public bool IsValidDirRecep
			{
				get
				{
					return m_IsValidDirRecep;
				}
				set
				{
					if (value != m_IsValidDirRecep)
					{
						DirRecep = "";
						m_IsValidDirRecep = value;
					}
				}
			}
			/// <summary>
			/// Setting CmnaRecep does not touch DirRecep's or CiudadRecep's flags.
			/// </summary>
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CmnaRecep", "http://www.sii.cl/SiiDte", "IsValidCmnaRecep", null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)23, null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule)1, "", "-1", "20", "", "", "", "", "-1")]
			public string CmnaRecep
			{
				get
				{
					if (!m_IsValidCmnaRecep)
						throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CmnaRecep is not valid. Set CmnaRecepValid = true");
					return m_CmnaRecep;
				}
				set
				{
					CheckElementRestriction(8, value);
					value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
					m_IsValidCmnaRecep = true;
					m_CmnaRecep = value;
				}
			}
			public bool IsValidCmnaRecep
			{
				get
				{
					return m_IsValidCmnaRecep;
				}
				set
				{
					if (value != m_IsValidCmnaRecep)
					{
						CmnaRecep = "";
						m_IsValidCmnaRecep = value;
					}
				}
			}
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CiudadRecep", "http://www.sii.cl/SiiDte", "IsValidCiudadRecep", null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)23, null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule)1, "", "-1", "20", "", "", "", "", "-1")]
			public string CiudadRecep
			{
				get
				{
					if (!m_IsValidCiudadRecep)
						throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CiudadRecep is not valid. Set CiudadRecepValid = true");
					return m_CiudadRecep;
				}
				set
				{
					CheckElementRestriction(9, value);
					value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
					m_IsValidCiudadRecep = true;
					m_CiudadRecep = value;
				}
			}
			public bool IsValidCiudadRecep
			{
				get
				{
					return m_IsValidCiudadRecep;
				}
				set
				{
					if (value != m_IsValidCiudadRecep)
					{
						CiudadRecep = "";
						m_IsValidCiudadRecep = value;
					}
				}
			}
			/// <summary>
			/// DirPostal, CmnaPostal and CiudadPostal (indices 10 to 12) form a second address
			/// group with their own flags; nothing here links them to the DirRecep group.
			/// </summary>
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("DirPostal", "http://www.sii.cl/SiiDte", "IsValidDirPostal", null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)23, null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule)1, "", "-1", "70", "", "", "", "", "-1")]
			public string DirPostal
			{
				get
				{
					if (!m_IsValidDirPostal)
						throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property DirPostal is not valid. Set DirPostalValid = true");
					return m_DirPostal;
				}
				set
				{
					CheckElementRestriction(10, value);
					value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
					m_IsValidDirPostal = true;
					m_DirPostal = value;
				}
			}
			public bool IsValidDirPostal
			{
				get
				{
					return m_IsValidDirPostal;
				}
				set
				{
					if (value != m_IsValidDirPostal)
					{
						DirPostal = "";
						m_IsValidDirPostal = value;
					}
				}
			}
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CmnaPostal", "http://www.sii.cl/SiiDte", "IsValidCmnaPostal", null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)23, null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule)1, "", "-1", "20", "", "", "", "", "-1")]
			public string CmnaPostal
			{
				get
				{
					if (!m_IsValidCmnaPostal)
						throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CmnaPostal is not valid. Set CmnaPostalValid = true");
					return m_CmnaPostal;
				}
				set
				{
					CheckElementRestriction(11, value);
					value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
					m_IsValidCmnaPostal = true;
					m_CmnaPostal = value;
				}
			}
			public bool IsValidCmnaPostal
			{
				get
				{
					return m_IsValidCmnaPostal;
				}
				set
				{
					if (value != m_IsValidCmnaPostal)
					{
						CmnaPostal = "";
						m_IsValidCmnaPostal = value;
					}
				}
			}
			/// <summary>
			/// Last element of the sequence, so its index 12 is the highest one used in this class.
			/// </summary>
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("CiudadPostal", "http://www.sii.cl/SiiDte", "IsValidCiudadPostal", null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)23, null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule)1, "", "-1", "20", "", "", "", "", "-1")]
			public string CiudadPostal
			{
				get
				{
					if (!m_IsValidCiudadPostal)
						throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CiudadPostal is not valid. Set CiudadPostalValid = true");
					return m_CiudadPostal;
				}
				set
				{
					CheckElementRestriction(12, value);
					value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
					m_IsValidCiudadPostal = true;
					m_CiudadPostal = value;
				}
			}
			public bool IsValidCiudadPostal
			{
				get
				{
					return m_IsValidCiudadPostal;
				}
				set
				{
					if (value != m_IsValidCiudadPostal)
					{
						CiudadPostal = "";
						m_IsValidCiudadPostal = value;
					}
				}
			}
			/// <summary>
			/// Returns the same namespace string as TargetNamespace, so the type and its elements
			/// resolve to one namespace.
			/// </summary>
			public override string Namespace
			{
				get
				{
					return "http://www.sii.cl/SiiDte";
				}
			}
			/// <summary>
			/// The object is its own XmlObjectBase, so it returns itself.
			/// </summary>
			public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
			{
				return this;
			}
		}

		/// <summary>
		/// Referencia holds one reference line: a line number, the referenced document's type and
		/// folio, and a date. Optional fields add a global indicator, another identifier, a
		/// reference code and a reason.
		/// </summary>
		[LiquidTechnologies.Runtime.Net20.XmlObjectInfoAttribute((LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType)0, (LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType)0, "Referencia", "http://www.sii.cl/SiiDte", true, false, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)0, null, false)]
		public class Referencia : DocumentoDTE.EnvioDTE_v10Lib.XmlCommonBase {
			/// <summary>
			/// Starts at 0 from Init; being a BigInteger, it gets no whitespace step in its setter.
			/// </summary>
			protected global::LiquidTechnologies.Runtime.Net20.BigInteger m_NroLinRef;
			protected string m_TpoDocRef;
			/// <summary>
			/// An enum has no empty value, so a separate flag records whether IndGlobal is present.
			/// Init stores n1 here as a placeholder.
			/// </summary>
			protected global::DocumentoDTE.SiiDte.Enumerations.Referencia_IndGlobal m_IndGlobal;
			protected bool m_IsValidIndGlobal;
			protected string m_FolioRef;
			protected bool m_IsValidRUTOtr;
			protected string m_RUTOtr;
			/// <summary>
			/// One instance lasts for the whole life of the object: the FchRef setter copies into
			/// it rather than replacing it.
			/// </summary>
			protected global::LiquidTechnologies.Runtime.Net20.XmlDateTime m_FchRef;
			protected global::DocumentoDTE.SiiDte.Enumerations.Referencia_CodRef m_CodRef;
			protected bool m_IsValidCodRef;
			protected bool m_IsValidRazonRef;
			protected string m_RazonRef;
			public Referencia()
			{
				this._elementName = "Referencia";
				Init();
			}
			public Referencia(string elementName)
			{
				this._elementName = elementName;
				Init();
			}
			/// <summary>
			/// Leaves mandatory strings as "", NroLinRef at 0, and both enums at n1 with their
			/// flags false.
			/// </summary>
			protected override void Init()
			{
				DocumentoDTE.EnvioDTE_v10Lib.Registration.iRegistrationIndicator = 0;
				m_NroLinRef = (global::LiquidTechnologies.Runtime.Net20.BigInteger)0;
				m_TpoDocRef = "";
				m_IndGlobal = Enumerations.Referencia_IndGlobal.n1;
				m_IsValidIndGlobal = false;
				m_FolioRef = "";
				m_RUTOtr = "";
				m_IsValidRUTOtr = false;
				// The date type chosen here stays for the object's lifetime, because FchRef's
				// setter passes m_FchRef.Type back in.
				m_FchRef = new LiquidTechnologies.Runtime.Net20.XmlDateTime((global::LiquidTechnologies.Runtime.Net20.XmlDateTime.DateType)2);
				m_CodRef = Enumerations.Referencia_CodRef.n1;
				m_IsValidCodRef = false;
				m_RazonRef = "";
				m_IsValidRazonRef = false;
			}
			public override object Clone()
			{
				DocumentoDTE.SiiDte.Referencia retVal = new DocumentoDTE.SiiDte.Referencia(this._elementName);
				retVal.m_NroLinRef = this.m_NroLinRef;
				retVal.m_TpoDocRef = this.m_TpoDocRef;
				retVal.m_IndGlobal = this.m_IndGlobal;
				retVal.m_IsValidIndGlobal = this.m_IsValidIndGlobal;
				retVal.m_FolioRef = this.m_FolioRef;
				retVal.m_RUTOtr = this.m_RUTOtr;
				retVal.m_IsValidRUTOtr = this.m_IsValidRUTOtr;
				// Cloned because FchRef's setter changes this instance in place; a shared instance
				// would let a date set on the copy change the original.
				retVal.m_FchRef = (LiquidTechnologies.Runtime.Net20.XmlDateTime)this.m_FchRef.Clone();
				retVal.m_CodRef = this.m_CodRef;
				retVal.m_IsValidCodRef = this.m_IsValidCodRef;
				retVal.m_RazonRef = this.m_RazonRef;
				retVal.m_IsValidRazonRef = this.m_IsValidRazonRef;
				return retVal;
			}
			protected override string TargetNamespace
			{
				get
				{
					return "http://www.sii.cl/SiiDte";
				}
			}
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("NroLinRef", "http://www.sii.cl/SiiDte", null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)26, null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule)3, "", "-1", "-1", "1", "99", "", "", "-1")]
			public global::LiquidTechnologies.Runtime.Net20.BigInteger NroLinRef
			{
				get
				{
					return m_NroLinRef;
				}
				set
				{
					// Checked at index 0 and then stored; there is no string normalisation for a
					// numeric element.
					CheckElementRestriction(0, value);
					m_NroLinRef = value;
				}
			}
			/// <summary>
			/// TpoDocRef is mandatory; whitespace handling runs before its check at index 1.
			/// </summary>
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("TpoDocRef", "http://www.sii.cl/SiiDte", null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)23, null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule)1, "", "1", "3", "", "", "", "", "-1")]
			public string TpoDocRef
			{
				get
				{
					return m_TpoDocRef;
				}
				set
				{
					value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
					CheckElementRestriction(1, value);
					m_TpoDocRef = value;
				}
			}
			/// <summary>
			/// The attribute names the Enumerations methods that convert IndGlobal to and from its
			/// XML text.
			/// </summary>
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOptAttribute("IndGlobal", "http://www.sii.cl/SiiDte", "IsValidIndGlobal", null, typeof(DocumentoDTE.SiiDte.Enumerations), "Referencia_IndGlobalFromString", "Referencia_IndGlobalToString")]
			public global::DocumentoDTE.SiiDte.Enumerations.Referencia_IndGlobal IndGlobal
			{
				get
				{
					if (!m_IsValidIndGlobal)
						throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property IndGlobal is not valid. Set IndGlobalValid = true");
					return m_IndGlobal;
				}
				set
				{
					// No restriction check runs; any enum member is accepted, and assigning one
					// marks the element present.
					m_IndGlobal = value;
					m_IsValidIndGlobal = true;
				}
			}
			/// <summary>
			/// Switching the flag in either direction resets IndGlobal to n1; setting the current
			/// state again keeps the stored member.
			/// </summary>
			public bool IsValidIndGlobal
			{
				get
				{
					return m_IsValidIndGlobal;
				}
				set
				{
					if (value != m_IsValidIndGlobal)
					{
						// The property setter sets the flag to true, and the next line then
						// applies the requested state.
						IndGlobal = Enumerations.Referencia_IndGlobal.n1;
						m_IsValidIndGlobal = value;
					}
				}
			}
			/// <summary>
			/// FolioRef is a mandatory string checked at index 3; it has no pattern string.
			/// </summary>
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("FolioRef", "http://www.sii.cl/SiiDte", null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)23, null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule)1, "", "1", "18", "", "", "", "", "-1")]
			public string FolioRef
			{
				get
				{
					return m_FolioRef;
				}
				set
				{
					value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
					CheckElementRestriction(3, value);
					m_FolioRef = value;
				}
			}
			/// <summary>
			/// Uses the same pattern as RUTRecep but is optional, and here the check runs before
			/// the whitespace step.
			/// </summary>
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("RUTOtr", "http://www.sii.cl/SiiDte", "IsValidRUTOtr", null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)23, null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule)1, "[0-9]+-([0-9]|K)", "3", "10", "", "", "", "", "-1")]
			public string RUTOtr
			{
				get
				{
					if (!m_IsValidRUTOtr)
						throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property RUTOtr is not valid. Set RUTOtrValid = true");
					return m_RUTOtr;
				}
				set
				{
					CheckElementRestriction(4, value);
					value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
					m_IsValidRUTOtr = true;
					m_RUTOtr = value;
				}
			}
			public bool IsValidRUTOtr
			{
				get
				{
					return m_IsValidRUTOtr;
				}
				set
				{
					if (value != m_IsValidRUTOtr)
					{
						m_RUTOtr = "";
						m_IsValidRUTOtr = value;
					}
				}
			}
			/// <summary>
			/// Mandatory date with no flag, so it always holds whatever date Init or the setter
			/// left in m_FchRef.
			/// </summary>
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimMndAttribute("FchRef", "http://www.sii.cl/SiiDte", null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)19, null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule)3, "", "-1", "-1", "2000-01-01", "2050-12-31", "", "", "-1")]
			public global::LiquidTechnologies.Runtime.Net20.XmlDateTime FchRef
			{
				get
				{
					return m_FchRef;
				}
				set
				{
					// The value is checked at index 5 before m_FchRef changes.
					CheckElementRestriction(5, value);
					// Copies the value into the existing instance and keeps its date type, so the
					// caller's XmlDateTime is never held. Later changes the caller makes to that
					// object do not reach this field.
					m_FchRef.SetDateTime(value, m_FchRef.Type);
				}
			}
			/// <summary>
			/// CodRef, like IndGlobal, has no restriction check; its index slot 6 goes unused by
			/// any setter.
			/// </summary>
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqEnumOptAttribute("CodRef", "http://www.sii.cl/SiiDte", "IsValidCodRef", null, typeof(DocumentoDTE.SiiDte.Enumerations), "Referencia_CodRefFromString", "Referencia_CodRefToString")]
			public global::DocumentoDTE.SiiDte.Enumerations.Referencia_CodRef CodRef
			{
				get
				{
					if (!m_IsValidCodRef)
						throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property CodRef is not valid. Set CodRefValid = true");
					return m_CodRef;
				}
				set
				{
					m_CodRef = value;
					m_IsValidCodRef = true;
				}
			}
			/// <summary>
			/// Same change-only reset as IsValidIndGlobal, placing n1 in the field when the state
			/// switches.
			/// </summary>
			public bool IsValidCodRef
			{
				get
				{
					return m_IsValidCodRef;
				}
				set
				{
					if (value != m_IsValidCodRef)
					{
						CodRef = Enumerations.Referencia_CodRef.n1;
						m_IsValidCodRef = value;
					}
				}
			}
			/// <summary>
			/// RazonRef is the last element, with check index 7. It is written and cleared through
			/// its flag like the other optional strings.
			/// </summary>
			[LiquidTechnologies.Runtime.Net20.ElementInfoSeqPrimOptAttribute("RazonRef", "http://www.sii.cl/SiiDte", "IsValidRazonRef", null, (LiquidTechnologies.Runtime.Net20.Conversions.ConversionType)23, null, (LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule)1, "", "-1", "90", "", "", "", "", "-1")]
			public string RazonRef
			{
				get
				{
					if (!m_IsValidRazonRef)
						throw new LiquidTechnologies.Runtime.Net20.LtInvalidStateException("The Property RazonRef is not valid. Set RazonRefValid = true");
					return m_RazonRef;
				}
				set
				{
					CheckElementRestriction(7, value);
					value = LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Preserve(value);
					m_IsValidRazonRef = true;
					m_RazonRef = value;
				}
			}
			public bool IsValidRazonRef
			{
				get
				{
					return m_IsValidRazonRef;
				}
				set
				{
					if (value != m_IsValidRazonRef)
					{
						RazonRef = "";
						m_IsValidRazonRef = value;
					}
				}
			}
			/// <summary>
			/// Matches TargetNamespace, as in ReceptorB.
			/// </summary>
			public override string Namespace
			{
				get
				{
					return "http://www.sii.cl/SiiDte";
				}
			}
			/// <summary>
			/// Returns the object itself, since Referencia is its own XmlObjectBase.
			/// </summary>
			public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
			{
				return this;
			}
		}
	}
}
