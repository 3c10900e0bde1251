' Names the space on the other side of a building surface, as text that XmlSerializer maps to and
' from these members. A member without an XmlEnumAttribute uses its own name as text, while the
' others use the attribute's spaced string, so atticvented reads and writes as "attic - vented".
' Text that matches no member, including one that differs only in case, makes deserialization
' fail. Integer values follow declaration order, starting with attic at 0, which is also the value
' of an unset field.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum AdjacentTo_simple
    
    ''' <summary>
    ''' Plain attic is separate from the vented and unvented members, so "attic" in XML never
    ''' becomes one of those variants.
    ''' </summary>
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
    
    garage
    
    <System.Xml.Serialization.XmlEnumAttribute("garage - conditioned")> _
    garageconditioned
    
    <System.Xml.Serialization.XmlEnumAttribute("garage - unconditioned")> _
    garageunconditioned
    
    ground
    
    ''' <summary>
    ''' "living space" and "conditioned space" are separate members, so code comparing values must
    ''' check for each one.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("living space")> _
    livingspace
    
    <System.Xml.Serialization.XmlEnumAttribute("manufactured home underbelly")> _
    manufacturedhomeunderbelly
    
    other
    
    <System.Xml.Serialization.XmlEnumAttribute("other heated space")> _
    otherheatedspace
    
    <System.Xml.Serialization.XmlEnumAttribute("other housing unit")> _
    otherhousingunit
    
    <System.Xml.Serialization.XmlEnumAttribute("other housing unit above")> _
    otherhousingunitabove
    
    <System.Xml.Serialization.XmlEnumAttribute("other housing unit below")> _
    otherhousingunitbelow
    
    <System.Xml.Serialization.XmlEnumAttribute("other multifamily buffer space")> _
    othermultifamilybufferspace
    
    <System.Xml.Serialization.XmlEnumAttribute("other non-freezing space")> _
    othernonfreezingspace
    
    ''' <summary>
    ''' Inserting a member above this one shifts the integer value of every member after it.
    ''' </summary>
    outside
    
    <System.Xml.Serialization.XmlEnumAttribute("unconditioned space")> _
    unconditionedspace
End Enum
