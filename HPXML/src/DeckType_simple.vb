' Deck materials written as their member names, with other covering anything unlisted.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum DeckType_simple
    
    concrete
    
    metal
    
    wood
    
    other
End Enum
