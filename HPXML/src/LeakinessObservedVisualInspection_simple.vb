' Leakiness grades from visual inspection, each mapped to spaced text through XmlEnum.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum LeakinessObservedVisualInspection_simple
    
    ''' <summary>
    ''' Declaration order runs from sealed connections through no, some and significant leaks to
    ''' catastrophic, giving values zero to four.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("connections sealed w mastic")>  _
    connectionssealedwmastic
    
    <System.Xml.Serialization.XmlEnumAttribute("no observable leaks")>  _
    noobservableleaks
    
    <System.Xml.Serialization.XmlEnumAttribute("some observable leaks")>  _
    someobservableleaks
    
    <System.Xml.Serialization.XmlEnumAttribute("significant leaks")>  _
    significantleaks
    
    <System.Xml.Serialization.XmlEnumAttribute("catastrophic leaks")>  _
    catastrophicleaks
    
End Enum
