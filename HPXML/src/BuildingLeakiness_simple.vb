' Qualitative leakiness scale running from verytight at 0 to veryleaky at 4, so integer comparison
' follows that order.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum BuildingLeakiness_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("very tight")> _
    verytight
    
    tight
    
    average
    
    leaky
    
    <System.Xml.Serialization.XmlEnumAttribute("very leaky")> _
    veryleaky
End Enum
