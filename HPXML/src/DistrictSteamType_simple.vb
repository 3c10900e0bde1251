' Pipe layouts; the names gain an Item prefix because they cannot start with a digit, while the
' XML keeps "1-pipe" and "2-pipe".
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum DistrictSteamType_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("1-pipe")> _
    Item1pipe
    
    <System.Xml.Serialization.XmlEnumAttribute("2-pipe")> _
    Item2pipe
    
    other
End Enum
