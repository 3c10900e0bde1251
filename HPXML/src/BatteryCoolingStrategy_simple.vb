' How a battery is cooled: passive, active air cooling or liquid cooling, with XmlEnumAttribute
' supplying the two spaced forms.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum BatteryCoolingStrategy_simple
    
    passive
    
    <System.Xml.Serialization.XmlEnumAttribute("active air cooling")> _
    activeaircooling
    
    <System.Xml.Serialization.XmlEnumAttribute("liquid cooling")> _
    liquidcooling
End Enum
