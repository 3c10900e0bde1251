' Insulation placement kinds. The last two map to text containing a space-hyphen-space, as in
' continuous - interior, while cavity and continuous keep their names.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum InstallationType_simple
    
    cavity
    
    continuous
    
    <System.Xml.Serialization.XmlEnumAttribute("continuous - interior")>  _
    continuousinterior
    
    <System.Xml.Serialization.XmlEnumAttribute("continuous - exterior")>  _
    continuousexterior
    
End Enum
