' Dryer configurations; dryer maps to its own name. The two combined forms use the same XML
' strings as ClothesWasherType_simple, slash and hyphen included.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum ClothesDryerType_simple
    
    dryer
    
    <System.Xml.Serialization.XmlEnumAttribute("all-in-one combination washer/dryer")> _
    allinonecombinationwasherdryer
    
    <System.Xml.Serialization.XmlEnumAttribute("unitized/stacked washer-dryer pair")> _
    unitizedstackedwasherdryerpair
End Enum
