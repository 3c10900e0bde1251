' Loop layout directions serialized by their lowercase names. Horizontal is value zero.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum LoopConfiguration_simple
    
    horizontal
    
    vertical
    
    diagonal
    
    other
    
End Enum
