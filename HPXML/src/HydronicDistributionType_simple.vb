' Hydronic emitter types. Single-word members serialize as their names, and the three two-word
' ones use XmlEnum text with a space, such as radiant floor.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum HydronicDistributionType_simple
    
    radiator
    
    baseboard
    
    <System.Xml.Serialization.XmlEnumAttribute("radiant floor")>  _
    radiantfloor
    
    <System.Xml.Serialization.XmlEnumAttribute("radiant ceiling")>  _
    radiantceiling
    
    <System.Xml.Serialization.XmlEnumAttribute("water loop")>  _
    waterloop
    
    other
    
End Enum
