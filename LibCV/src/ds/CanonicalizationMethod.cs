/*
 * Models the signature's canonicalization-method element, whose only content is an Algorithm
 * attribute fixed to one value: Init sets it, Clone copies it, and the setter refuses any other
 * value.
 */
using LiquidTechnologies.Runtime.Net20;
using LibCV.LibroCV_v10Lib;

namespace LibCV.ds
{
   [XmlObjectInfo(XmlObjectBase.XmlElementGroupType.None, 
		          XmlObjectBase.XmlElementType.Element,
                  "CanonicalizationMethod",
				  "http://www.w3.org/2000/09/xmldsig#",
				  true, false,
				  default(Conversions.ConversionType), null, false)]
	public class CanonicalizationMethod : XmlCommonBase
	{
		protected string  m_Algorithm;

		public CanonicalizationMethod()
		{
			_elementName = "CanonicalizationMethod";
			Init();
		}
		public CanonicalizationMethod( string elementName)
		{
			_elementName = elementName;
			Init();
		}
		  protected override void Init()
		{
			Registration.iRegistrationIndicator = 0x0;

			// The default passes through the collapse whitespace rule, the same rule the attribute
			// declares, so it is stored in normalised form.
			m_Algorithm = Conversions.stringFromString("http://www.w3.org/TR/2001/REC-xml-c14n-20010315",  WhitespaceUtils.WhitespaceRule.Collapse);
			}
		  public override object Clone()
		{
			CanonicalizationMethod obj = 
		   		  new CanonicalizationMethod( _elementName) ;

			// Copying the string is enough because the setter never changes it.
			obj.m_Algorithm = m_Algorithm;
			return obj;
		}
		protected override string TargetNamespace
		{
			get 
			{
				return "http://www.w3.org/2000/09/xmldsig#";
			}
		}

		[AttributeInfoPrimitive("Algorithm"
								    , "" 
							     , Conversions.ConversionType.String
							     , null
                                 , WhitespaceUtils.WhitespaceRule.Collapse 
							     , null
							     , "" , "-1" , "-1" , "" , "" , "" , "" , "-1" )]
		public string Algorithm
		{
			get
			{
				 return m_Algorithm;
			}
			set
			{
				// The setter never stores anything. Assigning the current value does nothing, and
				// any different value, including null, throws LtInvalidStateException naming the
				// allowed value.
				if(m_Algorithm != value)
			   	   throw new LtInvalidStateException("The Property Algorithm is marked as read only and may only have the value '" + m_Algorithm.ToString() + "'");
			}
		}


		 public override string Namespace
		{
		get
		{
			return "http://www.w3.org/2000/09/xmldsig#";
		}
		}
		public override XmlObjectBase GetBase()
		{
			return this;
		}
	};

} // LibCV.ds   
