' Attic wall kinds; only kneewall needs an attribute, which turns it into "knee wall" in XML.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum AtticWallType_simple
    
    gable
    
    <System.Xml.Serialization.XmlEnumAttribute("knee wall")> _
    kneewall
    
    other
End Enum
