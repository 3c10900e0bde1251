' Same nine members and mapped strings as LightingFixtureThirdPartyCertification_simple, but a
' separate type, so values must be converted between the two.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum LightingThirdPartyCertification_simple
    
    ''' <summary>
    ''' EnergyStar is value zero and the default for an unset field.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("Energy Star")>  _
    EnergyStar
    
    <System.Xml.Serialization.XmlEnumAttribute("Energy Star Most Efficient")>  _
    EnergyStarMostEfficient
    
    <System.Xml.Serialization.XmlEnumAttribute("CEE Tier 1")>  _
    CEETier1
    
    <System.Xml.Serialization.XmlEnumAttribute("CEE Tier 2")>  _
    CEETier2
    
    <System.Xml.Serialization.XmlEnumAttribute("CEE Tier 3")>  _
    CEETier3
    
    <System.Xml.Serialization.XmlEnumAttribute("ERI Tier I")>  _
    ERITierI
    
    <System.Xml.Serialization.XmlEnumAttribute("ERI Tier II")>  _
    ERITierII
    
    other
    
    unknown
    
End Enum
