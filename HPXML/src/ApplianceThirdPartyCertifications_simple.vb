' Third-party certification labels for appliances, each written to XML as the spaced label in its
' attribute.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum ApplianceThirdPartyCertifications_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("Energy Star")> _
    EnergyStar
    
    ''' <summary>
    ''' This is a separate member from EnergyStar. An enum field stores only one member, so
    ''' recording both labels takes two values.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("Energy Star Most Efficient")> _
    EnergyStarMostEfficient
    
    <System.Xml.Serialization.XmlEnumAttribute("CEE Tier 1")> _
    CEETier1
    
    <System.Xml.Serialization.XmlEnumAttribute("CEE Tier 2")> _
    CEETier2
    
    <System.Xml.Serialization.XmlEnumAttribute("CEE Tier 3")> _
    CEETier3
End Enum
