' Boiler kinds: hotwater serializes as "hot water" and steam as its own name, with hotwater at 0.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum BoilerType_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("hot water")> _
    hotwater
    
    steam
End Enum
