' Air-sealed spots, mostly mapped to spaced text through XmlEnum. Baseboards, cantilevers and
' other serialize as their names.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum LivingSpaceComponentsAirSealed_simple
    
    ''' <summary>
    ''' Homegarageconnection is value zero and the default when unset, and its text keeps the
    ''' hyphen: home-garage connection.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("home-garage connection")>  _
    homegarageconnection
    
    <System.Xml.Serialization.XmlEnumAttribute("rim joists")>  _
    rimjoists
    
    baseboards
    
    <System.Xml.Serialization.XmlEnumAttribute("windows and door")>  _
    windowsanddoor
    
    <System.Xml.Serialization.XmlEnumAttribute("plumbing penetrations")>  _
    plumbingpenetrations
    
    <System.Xml.Serialization.XmlEnumAttribute("hvac registers")>  _
    hvacregisters
    
    <System.Xml.Serialization.XmlEnumAttribute("interior sheating voids")>  _
    interiorsheatingvoids
    
    cantilevers
    
    other
    
End Enum
