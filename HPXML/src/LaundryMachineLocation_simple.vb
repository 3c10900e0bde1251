' Laundry appliance locations for XML. Single words serialize as their names, and the rest map
' through XmlEnum to spaced text, some with a space-hyphen-space qualifier such as basement -
' conditioned.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum LaundryMachineLocation_simple
    
    ''' <summary>
    ''' Basement and its conditioned and unconditioned variants are separate members, so XML saying
    ''' basement matches neither qualified one.
    ''' </summary>
    basement
    
    <System.Xml.Serialization.XmlEnumAttribute("basement - conditioned")>  _
    basementconditioned
    
    <System.Xml.Serialization.XmlEnumAttribute("basement - unconditioned")>  _
    basementunconditioned
    
    <System.Xml.Serialization.XmlEnumAttribute("conditioned space")>  _
    conditionedspace
    
    garage
    
    <System.Xml.Serialization.XmlEnumAttribute("garage - conditioned")>  _
    garageconditioned
    
    <System.Xml.Serialization.XmlEnumAttribute("garage - unconditioned")>  _
    garageunconditioned
    
    <System.Xml.Serialization.XmlEnumAttribute("laundry room")>  _
    laundryroom
    
    <System.Xml.Serialization.XmlEnumAttribute("living space")>  _
    livingspace
    
    ''' <summary>
    ''' Other and the later other-prefixed members are distinct, so other heated space maps only to
    ''' otherheatedspace.
    ''' </summary>
    other
    
    <System.Xml.Serialization.XmlEnumAttribute("other heated space")>  _
    otherheatedspace
    
    <System.Xml.Serialization.XmlEnumAttribute("other housing unit")>  _
    otherhousingunit
    
    <System.Xml.Serialization.XmlEnumAttribute("other multifamily buffer space")>  _
    othermultifamilybufferspace
    
    <System.Xml.Serialization.XmlEnumAttribute("other non-freezing space")>  _
    othernonfreezingspace
    
    <System.Xml.Serialization.XmlEnumAttribute("unconditioned space")>  _
    unconditionedspace
    
End Enum
