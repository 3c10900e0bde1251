' Places where a battery may sit, mapped to and from XML text in the HPXML namespace. The set
' largely matches AdjacentTo_simple but adds exteriorwall and roofdeck. It drops ground,
' manufacturedhomeunderbelly, other, and the housing-unit above and below entries. Values
' therefore cannot be cast between the two enums by integer.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum BatteryLocation_simple
    
    attic
    
    <System.Xml.Serialization.XmlEnumAttribute("attic - conditioned")> _
    atticconditioned
    
    <System.Xml.Serialization.XmlEnumAttribute("attic - unconditioned")> _
    atticunconditioned
    
    <System.Xml.Serialization.XmlEnumAttribute("attic - unvented")> _
    atticunvented
    
    <System.Xml.Serialization.XmlEnumAttribute("attic - vented")> _
    atticvented
    
    basement
    
    <System.Xml.Serialization.XmlEnumAttribute("basement - conditioned")> _
    basementconditioned
    
    <System.Xml.Serialization.XmlEnumAttribute("basement - unconditioned")> _
    basementunconditioned
    
    <System.Xml.Serialization.XmlEnumAttribute("conditioned space")> _
    conditionedspace
    
    crawlspace
    
    <System.Xml.Serialization.XmlEnumAttribute("crawlspace - conditioned")> _
    crawlspaceconditioned
    
    <System.Xml.Serialization.XmlEnumAttribute("crawlspace - unconditioned")> _
    crawlspaceunconditioned
    
    <System.Xml.Serialization.XmlEnumAttribute("crawlspace - unvented")> _
    crawlspaceunvented
    
    <System.Xml.Serialization.XmlEnumAttribute("crawlspace - vented")> _
    crawlspacevented
    
    ''' <summary>
    ''' This member comes before garage, so garage is 15 here while AdjacentTo_simple.garage is 14.
    ''' Converting between the two by integer would mislabel every value from this point on.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("exterior wall")> _
    exteriorwall
    
    garage
    
    <System.Xml.Serialization.XmlEnumAttribute("garage - conditioned")> _
    garageconditioned
    
    <System.Xml.Serialization.XmlEnumAttribute("garage - unconditioned")> _
    garageunconditioned
    
    <System.Xml.Serialization.XmlEnumAttribute("living space")> _
    livingspace
    
    <System.Xml.Serialization.XmlEnumAttribute("other heated space")> _
    otherheatedspace
    
    <System.Xml.Serialization.XmlEnumAttribute("other housing unit")> _
    otherhousingunit
    
    <System.Xml.Serialization.XmlEnumAttribute("other multifamily buffer space")> _
    othermultifamilybufferspace
    
    <System.Xml.Serialization.XmlEnumAttribute("other non-freezing space")> _
    othernonfreezingspace
    
    outside
    
    ''' <summary>
    ''' AdjacentTo_simple has no matching member, so a conversion by name into that enum has no
    ''' target for this value.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("roof deck")> _
    roofdeck
    
    <System.Xml.Serialization.XmlEnumAttribute("unconditioned space")> _
    unconditionedspace
End Enum
