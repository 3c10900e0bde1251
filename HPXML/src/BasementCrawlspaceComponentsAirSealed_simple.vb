' Basement or crawlspace spots that can be air sealed, each tied to its XML text. The singular
' "chimney/flue chase" here differs from the plural form in the attic list, so the two enums
' cannot share that string.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum BasementCrawlspaceComponentsAirSealed_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("plumbing penetrations")> _
    plumbingpenetrations
    
    access
    
    <System.Xml.Serialization.XmlEnumAttribute("wiring penetrations")> _
    wiringpenetrations
    
    <System.Xml.Serialization.XmlEnumAttribute("chimney/flue chase")> _
    chimneyfluechase
    
    <System.Xml.Serialization.XmlEnumAttribute("mechanical chases")> _
    mechanicalchases
    
    <System.Xml.Serialization.XmlEnumAttribute("rim joists")> _
    rimjoists
    
    ''' <summary>
    ''' The text is "windows and door", with a singular door, and must match that spelling exactly.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("windows and door")> _
    windowsanddoor
    
    <System.Xml.Serialization.XmlEnumAttribute("foundation service penetrations")> _
    foundationservicepenetrations
    
    cantilevers
    
    other
End Enum
