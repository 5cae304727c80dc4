using System;
using System.Xml.Serialization;
using LiquidTechnologies.Runtime.Net20;
using DocumentoDTE.EnvioDTE_v10Lib;
namespace DocumentoDTE.SiiDte
{
[ XmlObjectInfo(  XmlObjectBase.XmlElementGroupType.Sequence , XmlObjectBase.XmlElementType.Element , "DTE" , "http://www.sii.cl/SiiDte" , false , false , Conversions.ConversionType.None , null , false)] 
	public class	DTE : XmlCommonBase
	{
		protected	decimal	m_Version ;
		protected	DTE_Choice m_DTE_Choice ;
		protected	Personalizados m_Personalizados ;
		protected	DocumentoDTE.ds.Signature m_Signature ;
		 public	 DTE()
		 { 
			  _elementName = "DTE"; 
			  Init();
		 }
		 public	 DTE( string elementName)
		 {
			 _elementName = elementName;
			 Init();
		 }
		protected	override void Init()
		{ 
			 Registration.iRegistrationIndicator = 0;
			 // Version starts at 1.0, parsed with whitespace collapsed, and the Version setter
			 // accepts only this value.
			 m_Version = Conversions.decimalFromString("1.0", WhitespaceUtils.WhitespaceRule.Collapse);
			 // The mandatory body exists from construction, so DTE_Choice never reads as null on a
			 // new instance.
			 m_DTE_Choice = new DTE_Choice( "DTE_Choice");
			 m_Personalizados = null; 
			 m_Signature = null; 
		}
		public	override object Clone()
		{ 
			// The copy starts from a fresh instance with the same element name. Each child is then
			// replaced by a clone of the source's child, so no child objects are shared, and null
			// children stay null.
			DTE obj = new DTE(_elementName);
			 obj.m_Version = m_Version;
			 obj.m_DTE_Choice = null;
			 if(m_DTE_Choice != null ) obj.m_DTE_Choice = (DTE_Choice)m_DTE_Choice.Clone();
			 obj.m_Personalizados = null;
			 if(m_Personalizados != null ) obj.m_Personalizados = (Personalizados)m_Personalizados.Clone();
			 obj.m_Signature = null;
			 if(m_Signature != null ) obj.m_Signature = (DocumentoDTE.ds.Signature)m_Signature.Clone();
			return obj;
		}
		protected	override string TargetNamespace{ get { return "http://www.sii.cl/SiiDte" ; } }
		[AttributeInfoPrimitive("version" , "" , Conversions.ConversionType.Decimal , null , WhitespaceUtils.WhitespaceRule.Collapse , null , "" , "-1" , "-1" , "" , "" , "" , "" , "-1")] 
		 public	 decimal	Version
		{   //member-start
			get{ return m_Version ; }
			// Assigning the current value does nothing, while any other value, such as 2.0 when
			// the version is 1.0, throws LtInvalidStateException.
			set{ if (m_Version != value)
				   throw new LtInvalidStateException("The Property version is marked as read only and may only have the value '" +m_Version.ToString()+ "'");
				 }  
			}   //member-end
		[ElementInfoSeqClsMndAttribute("DTE_Choice" , "" , XmlObjectBase.XmlElementType.PseudoElement ,typeof(DTE_Choice), false)]
		 public	 DTE_Choice DTE_Choice
		{   //member-start
			get{ return m_DTE_Choice ; }
			// Null is rejected here because the body is required.
			set{ Throw_IfPropertyIsNull(value , "DTE_Choice"); 
				m_DTE_Choice = value; }
			}   //member-end
		[ElementInfoSeqClsOptAttribute("Personalizados" , "http://www.sii.cl/SiiDte" , XmlObjectBase.XmlElementType.Element ,typeof(Personalizados))]
		 public	 Personalizados Personalizados
		{   //member-start
			get{ return m_Personalizados ; }
			set{ if ( value == null ) m_Personalizados = null;
				else
				{
					// An assigned Personalizados is renamed to "Personalizados", so it serialises
					// under that tag whatever name it was created with.
					SetElementName(value , "Personalizados");
					m_Personalizados = value; 
				}  }
			}   //member-end
		[ElementInfoSeqClsOptAttribute("Signature" , "http://www.w3.org/2000/09/xmldsig#" , XmlObjectBase.XmlElementType.Element ,typeof(DocumentoDTE.ds.Signature))]
		 public	 DocumentoDTE.ds.Signature Signature
		{   //member-start
			get{ return m_Signature ; }
			set{ if ( value == null ) m_Signature = null;
				else
				{
					// Unlike Personalizados, an assigned signature keeps its own element name.
					m_Signature = value; 
				}  }
			}   //member-end
		 public	 override string Namespace
		{   //member-start
			get{ return "http://www.sii.cl/SiiDte";} 
		}   //member-end
		 public	 override XmlObjectBase GetBase()
		{   //member-start
			return this;
		}   //member-end
	}
}
