' Lighting control kinds for XML. Timers and manual serialize as their names, and the rest map to
' spaced or hyphenated text through XmlEnum.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum LightingControls_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("daylight dimming")>  _
    daylightdimming
    
    <System.Xml.Serialization.XmlEnumAttribute("occupancy sensors")>  _
    occupancysensors
    
    <System.Xml.Serialization.XmlEnumAttribute("vacancy sensors")>  _
    vacancysensors
    
    <System.Xml.Serialization.XmlEnumAttribute("manual dimming")>  _
    manualdimming
    
    ''' <summary>
    ''' The hyphen belongs to the mapped text, so bi-level control matches and bilevel control does
    ''' not.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("bi-level control")>  _
    bilevelcontrol
    
    timers
    
    manual
    
    <System.Xml.Serialization.XmlEnumAttribute("advanced controls")>  _
    advancedcontrols
    
    ''' <summary>
    ''' Matching is case-sensitive, so emcs must stay lowercase in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("part of emcs")>  _
    partofemcs
    
End Enum
