' Fuels and energy carriers a consumption record may name, mapped to XML text from their
' attributes or names. The generic fueloil sits beside the numbered grades, so "fuel oil" and
' "fuel oil 2" are distinct values, and code that sums oil use must handle both.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum ConsumptionType_simple
    
    electricity
    
    <System.Xml.Serialization.XmlEnumAttribute("renewable electricity")> _
    renewableelectricity
    
    <System.Xml.Serialization.XmlEnumAttribute("natural gas")> _
    naturalgas
    
    <System.Xml.Serialization.XmlEnumAttribute("renewable natural gas")> _
    renewablenaturalgas
    
    <System.Xml.Serialization.XmlEnumAttribute("fuel oil")> _
    fueloil
    
    <System.Xml.Serialization.XmlEnumAttribute("fuel oil 1")> _
    fueloil1
    
    <System.Xml.Serialization.XmlEnumAttribute("fuel oil 2")> _
    fueloil2
    
    <System.Xml.Serialization.XmlEnumAttribute("fuel oil 4")> _
    fueloil4
    
    ''' <summary>
    ''' The slash is dropped from the name but kept in the text, so fueloil56 reads and writes as
    ''' "fuel oil 5/6".
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("fuel oil 5/6")> _
    fueloil56
    
    <System.Xml.Serialization.XmlEnumAttribute("district steam")> _
    districtsteam
    
    <System.Xml.Serialization.XmlEnumAttribute("district hot water")> _
    districthotwater
    
    <System.Xml.Serialization.XmlEnumAttribute("district chilled water")> _
    districtchilledwater
    
    <System.Xml.Serialization.XmlEnumAttribute("solar hot water")> _
    solarhotwater
    
    propane
    
    kerosene
    
    diesel
    
    <System.Xml.Serialization.XmlEnumAttribute("anthracite coal")> _
    anthracitecoal
    
    <System.Xml.Serialization.XmlEnumAttribute("bituminous coal")> _
    bituminouscoal
    
    coke
    
    wood
    
    <System.Xml.Serialization.XmlEnumAttribute("wood pellets")> _
    woodpellets
    
    ''' <summary>
    ''' combination is a single value, not a set of fuels, because an enum field holds one member at
    ''' a time.
    ''' </summary>
    combination
    
    water
    
    other
End Enum
