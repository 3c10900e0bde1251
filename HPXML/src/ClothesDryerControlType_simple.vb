' Dryer control types, each serialized as its own member name, with timer at 0.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum ClothesDryerControlType_simple
    
    timer
    
    moisture
    
    temperature
End Enum
