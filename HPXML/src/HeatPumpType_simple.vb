' Lists heat pump kinds for XML. Each member carries an XmlEnum string because the XML text has
' hyphens or spaces that an identifier cannot hold, so mini-split is read into minisplit.
Imports System.Xml.Serialization

''' <summary>
''' Text matching is exact and case-sensitive. An element holding Mini-Split or minisplit matches no
''' member, and deserialization throws an InvalidOperationException.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum HeatPumpType_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("water-to-air")>  _
    watertoair
    
    <System.Xml.Serialization.XmlEnumAttribute("water-to-water")>  _
    watertowater
    
    <System.Xml.Serialization.XmlEnumAttribute("air-to-air")>  _
    airtoair
    
    <System.Xml.Serialization.XmlEnumAttribute("air-to-water")>  _
    airtowater
    
    <System.Xml.Serialization.XmlEnumAttribute("mini-split")>  _
    minisplit
    
    <System.Xml.Serialization.XmlEnumAttribute("ground-to-air")>  _
    groundtoair
    
    <System.Xml.Serialization.XmlEnumAttribute("ground-to-water")>  _
    groundtowater
    
    <System.Xml.Serialization.XmlEnumAttribute("water-loop-to-air")>  _
    waterlooptoair
    
    <System.Xml.Serialization.XmlEnumAttribute("variable refrigerant flow")>  _
    variablerefrigerantflow
    
    <System.Xml.Serialization.XmlEnumAttribute("packaged terminal heat pump")>  _
    packagedterminalheatpump
    
    <System.Xml.Serialization.XmlEnumAttribute("room air conditioner with reverse cycle")>  _
    roomairconditionerwithreversecycle
    
End Enum
