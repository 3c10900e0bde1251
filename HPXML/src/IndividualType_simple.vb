' Relationship of a person to the property for XML. Hyphenated and two-word values map through
' XmlEnum text, while tenant and other use their names.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum IndividualType_simple
    
    ''' <summary>
    ''' Owneroccupant is value zero, the default for unset fields.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("owner-occupant")>  _
    owneroccupant
    
    <System.Xml.Serialization.XmlEnumAttribute("owner-non-occupant")>  _
    ownernonoccupant
    
    <System.Xml.Serialization.XmlEnumAttribute("property manager")>  _
    propertymanager
    
    <System.Xml.Serialization.XmlEnumAttribute("real estate agent")>  _
    realestateagent
    
    tenant
    
    other
    
End Enum
