' Kinds of air distribution; the spaced members carry an XmlEnumAttribute, so the XML holds
' "regular velocity" and "fan coil" rather than the member names.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum AirDistributionType_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("regular velocity")> _
    regularvelocity
    
    <System.Xml.Serialization.XmlEnumAttribute("high velocity")> _
    highvelocity
    
    gravity
    
    <System.Xml.Serialization.XmlEnumAttribute("fan coil")> _
    fancoil
End Enum
