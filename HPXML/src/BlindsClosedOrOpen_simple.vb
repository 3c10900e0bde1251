' Blind position as stored in XML; only halfopen needs an attribute, so that it becomes "half
' open".
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum BlindsClosedOrOpen_simple
    
    closed
    
    open
    
    <System.Xml.Serialization.XmlEnumAttribute("half open")> _
    halfopen
End Enum
