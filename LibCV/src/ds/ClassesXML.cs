/*
 * Two XML-bound classes map elements in the XML Signature namespace: Transform carries one
 * Algorithm attribute, and Transforms holds one Transform child. Each constructor sets the element
 * name and then calls Init, which resets a static registration field and gives the fields their
 * defaults. Clone builds a new instance with the same element name and copies the fields, cloning
 * the child too. The Liquid Technologies attributes on the classes and properties describe how
 * each member is bound to XML.
 */
#pragma warning disable 1591
using System;
using LiquidTechnologies.Runtime.Net20;
using static LiquidTechnologies.Runtime.Net20.Conversions;
using LibCV.LibroCV_v10Lib; 
namespace LibCV.ds
{
#region Class Transform
[LiquidTechnologies.Runtime.Net20.XmlObjectInfo( LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.None, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, "Transform", "http://www.w3.org/2000/09/xmldsig#", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null, false)]
public class Transform : LibCV.LibroCV_v10Lib.XmlCommonBase
{
#region Fields

/// <summary>
/// Backing value of the Algorithm attribute; Init sets it to an empty string, and the setter stores
/// it only after whitespace handling and the restriction check.
/// </summary>
protected string m_Algorithm;
#endregion //Fields

#region Constructors
public Transform()
   {
      _elementName = "Transform";
      // Init runs after _elementName is set, so both constructors end with the same defaults.
      Init();
   }

public Transform( string elementName )
   {
      _elementName = elementName;
      Init();
   }
#endregion //Constructors

#region Init
protected override void Init()
   {
// Writes a static field shared by every instance, so each construction or clone resets it to 0.
LibCV.LibroCV_v10Lib.Registration.iRegistrationIndicator = 0;
      
      
      m_Algorithm = "";   
   }
#endregion //Init

#region CloneMethod
public override object Clone()
   {
      // Passing _elementName keeps a custom element name on the copy.
      Transform reClone = new Transform( _elementName );
      
      
      // Strings are immutable, so sharing the reference gives an independent copy.
      reClone.m_Algorithm = m_Algorithm;
      
      
      return reClone;
   }
#endregion //CloneMethod

#region TargetNamespace
protected override string TargetNamespace
   {
      get
      {
         return "http://www.w3.org/2000/09/xmldsig#";
      }
   }
#endregion //TargetNamespace 

#region AttributeProperty

#region Algorithm
[LiquidTechnologies.Runtime.Net20.AttributeInfoPrimitive( "Algorithm", "", LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.String, null, LiquidTechnologies.Runtime.Net20.WhitespaceUtils.WhitespaceRule.Collapse, null, "", "-1", "-1", "", "", "", "", "-1" )]
public string Algorithm {
      get
      {
         return m_Algorithm;
      }
      set
      {
         // Whitespace is normalised under the Collapse rule before anything else, matching the
         // rule declared in the attribute above.
         value = (System.String)LiquidTechnologies.Runtime.Net20.WhitespaceUtils.Collapse(value);
// The restriction check sees the collapsed value, not the raw input.
CheckAttributeRestriction(0, value);
         m_Algorithm = value;
      }
   }
#endregion //Algorithm

#endregion //AttributeProperty

#region ElementProperty
#endregion ElementProperty

#region NamespaceProperty
public override string Namespace
   {
      get
      {
         return "http://www.w3.org/2000/09/xmldsig#";
      }
   }
#endregion //NamespaceProperty

#region GetBase
/// <summary>
/// The object serves as its own XmlObjectBase.
/// </summary>
public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
   {
      return this;
   }
#endregion //GetBase

}
#endregion //Class Transform
#region Class Transforms
[LiquidTechnologies.Runtime.Net20.XmlObjectInfo( LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementGroupType.None, LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, "Transforms", "http://www.w3.org/2000/09/xmldsig#", true, false, LiquidTechnologies.Runtime.Net20.Conversions.ConversionType.None, null, false)]
public class Transforms : LibCV.LibroCV_v10Lib.XmlCommonBase
{
#region Fields

/// <summary>
/// Init assigns a fresh Transform here, so a new Transforms starts with a child element already
/// present.
/// </summary>
protected LibCV.ds.Transform m_Transform;
#endregion //Fields

#region Constructors
public Transforms()
   {
      _elementName = "Transforms";
      Init();
   }

public Transforms( string elementName )
   {
      _elementName = elementName;
      Init();
   }
#endregion //Constructors

#region Init
protected override void Init()
   {
LibCV.LibroCV_v10Lib.Registration.iRegistrationIndicator = 0;
      
      
      // The child is constructed with the element name "Transform", the same name the property
      // setter assigns.
      m_Transform = new LibCV.ds.Transform( "Transform" );
   }
#endregion //Init

#region CloneMethod
public override object Clone()
   {
      Transforms reClone = new Transforms( _elementName );
      // Starts from null so that a null child stays null on the copy instead of keeping the
      // default child Init created.
      reClone.m_Transform = null;
      if( m_Transform != null )
      {
            // Deep copy: the clone gets its own Transform, so edits to one tree do not show in the
            // other.
            reClone.m_Transform = (LibCV.ds.Transform)m_Transform.Clone();
      }
      
      
      
      return reClone;
   }
#endregion //CloneMethod

#region TargetNamespace
protected override string TargetNamespace
   {
      get
      {
         return "http://www.w3.org/2000/09/xmldsig#";
      }
   }
#endregion //TargetNamespace 

#region ElementProperty

#region Transform
[LiquidTechnologies.Runtime.Net20.ElementInfoSeqClsMnd("Transform", "http://www.w3.org/2000/09/xmldsig#", LiquidTechnologies.Runtime.Net20.XmlObjectBase.XmlElementType.Element, typeof(LibCV.ds.Transform), false)]
public LibCV.ds.Transform Transform {
      get
      {
         return m_Transform;
      }
      set
      {
         // The null check comes first; only a non-null value has its element name forced to
         // "Transform", whatever name it was built with.
         Throw_IfPropertyIsNull(value, "Transform");
        
        if (value != null)
            SetElementName(value, "Transform");
              
         m_Transform = value;   
      }
   }
#endregion //Transform

#endregion ElementProperty

#region NamespaceProperty

public override string Namespace
   {
      get
      {
         return "http://www.w3.org/2000/09/xmldsig#";
      }
   }
#endregion //NamespaceProperty

#region GetBase
/// <summary>
/// Returns the object itself, as Transform.GetBase does.
/// </summary>
public override LiquidTechnologies.Runtime.Net20.XmlObjectBase GetBase()
   {
      return this;
   }
#endregion //GetBase

}
#endregion //Class Transforms
}
#pragma warning restore 1591
