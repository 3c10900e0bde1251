' Three moisture kinds written by name. Wet is value zero and the default.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum MoistureType_simple
    
    wet
    
    dry
    
    mixed
    
End Enum
