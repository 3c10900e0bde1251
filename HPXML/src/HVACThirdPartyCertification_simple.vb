' Maps heating and cooling certification labels to an enum for XML. Members with an XmlEnum
' attribute read and write the quoted text, and other is written as its own name.
Imports System.Xml.Serialization

''' <summary>
''' Underlying values count up from zero in declaration order. A field left unset therefore holds
''' EnergyStar, and reordering members changes any stored numbers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum HVACThirdPartyCertification_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("Energy Star")>  _
    EnergyStar
    
    <System.Xml.Serialization.XmlEnumAttribute("Energy Star Most Efficient")>  _
    EnergyStarMostEfficient
    
    <System.Xml.Serialization.XmlEnumAttribute("Energy Star Cold Climate Heat Pump")>  _
    EnergyStarColdClimateHeatPump
    
    <System.Xml.Serialization.XmlEnumAttribute("CEE Tier 1")>  _
    CEETier1
    
    <System.Xml.Serialization.XmlEnumAttribute("CEE Tier 2")>  _
    CEETier2
    
    <System.Xml.Serialization.XmlEnumAttribute("CEE Tier 3")>  _
    CEETier3
    
    <System.Xml.Serialization.XmlEnumAttribute("NEEP Cold-Climate Air-Source Heat Pump Specification")>  _
    NEEPColdClimateAirSourceHeatPumpSpecification
    
    other
    
End Enum
