' Loop types serialized by name, except direct expansion, which maps through XmlEnum to text with
' a space.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum LoopType_simple
    
    open
    
    closed
    
    <System.Xml.Serialization.XmlEnumAttribute("direct expansion")>  _
    directexpansion
    
    other
    
End Enum
