' Load locations. Three serialize by name, and commonarea maps to common area with a space.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum LightingAndPlugLoadLocation_simple
    
    interior
    
    exterior
    
    garage
    
    <System.Xml.Serialization.XmlEnumAttribute("common area")>  _
    commonarea
    
End Enum
