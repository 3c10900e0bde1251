' Washer configurations mapped to spaced XML text such as "top loader".
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum ClothesWasherType_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("top loader")> _
    toploader
    
    <System.Xml.Serialization.XmlEnumAttribute("front loader")> _
    frontloader
    
    ''' <summary>
    ''' The text is the same as the ClothesDryerType_simple member, but the integer differs: 2 here
    ''' and 1 there.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("all-in-one combination washer/dryer")> _
    allinonecombinationwasherdryer
    
    <System.Xml.Serialization.XmlEnumAttribute("unitized/stacked washer-dryer pair")> _
    unitizedstackedwasherdryerpair
End Enum
