' Occupancy kinds with hyphenated XmlEnum text such as owner-and-renter-occupied. Other is written
' by name, and owneroccupied is value zero.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum Occupancy_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("owner-occupied")>  _
    owneroccupied
    
    <System.Xml.Serialization.XmlEnumAttribute("renter-occupied")>  _
    renteroccupied
    
    <System.Xml.Serialization.XmlEnumAttribute("owner-and-renter-occupied")>  _
    ownerandrenteroccupied
    
    other
    
End Enum
