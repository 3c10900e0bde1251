' Attic spots that can be air sealed, mapped to the spaced strings the XML uses. Every member
' except other carries an XmlEnumAttribute. Renaming a member therefore leaves its XML text
' unchanged, while editing an attribute string changes the text that files must contain.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum AtticComponentsAirSealed_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("attic floor")> _
    atticfloor
    
    <System.Xml.Serialization.XmlEnumAttribute("top plates")> _
    topplates
    
    <System.Xml.Serialization.XmlEnumAttribute("kneewall transitions")> _
    kneewalltransitions
    
    <System.Xml.Serialization.XmlEnumAttribute("plumbing wet walls")> _
    plumbingwetwalls
    
    ''' <summary>
    ''' The slash is part of the text, so "chimney/flue chases" must appear exactly as written.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("chimney/flue chases")> _
    chimneyfluechases
    
    <System.Xml.Serialization.XmlEnumAttribute("recessed lights")> _
    recessedlights
    
    <System.Xml.Serialization.XmlEnumAttribute("attic access")> _
    atticaccess
    
    <System.Xml.Serialization.XmlEnumAttribute("dropped soffit")> _
    droppedsoffit
    
    <System.Xml.Serialization.XmlEnumAttribute("attic level transitions")> _
    atticleveltransitions
    
    <System.Xml.Serialization.XmlEnumAttribute("mechanical chases")> _
    mechanicalchases
    
    other
End Enum
