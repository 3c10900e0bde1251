' Certification labels, with spaced text from the attributes. Unlike
' ApplianceThirdPartyCertifications_simple, this list has no EnergyStarMostEfficient but adds
' other, so the integers of the CEE tiers differ between the two enums.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum DHWThirdPartyCertification_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("Energy Star")> _
    EnergyStar
    
    <System.Xml.Serialization.XmlEnumAttribute("CEE Tier 1")> _
    CEETier1
    
    <System.Xml.Serialization.XmlEnumAttribute("CEE Tier 2")> _
    CEETier2
    
    <System.Xml.Serialization.XmlEnumAttribute("CEE Tier 3")> _
    CEETier3
    
    other
End Enum
