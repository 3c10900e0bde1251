' Spray foam kinds. The first two map to text with a space, such as open cell, and unknown is
' written as its name.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum InsulationSprayFoamType_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("open cell")>  _
    opencell
    
    <System.Xml.Serialization.XmlEnumAttribute("closed cell")>  _
    closedcell
    
    unknown
    
End Enum
