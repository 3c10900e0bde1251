' Module kinds written by name, except thin film, whose XmlEnum text has a space. Standard is
' value zero.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum PVModuleType_simple
    
    standard
    
    premium
    
    <System.Xml.Serialization.XmlEnumAttribute("thin film")>  _
    thinfilm
    
End Enum
