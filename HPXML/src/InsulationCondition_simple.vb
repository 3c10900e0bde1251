' Three condition grades, each serialized as its lowercase name. Good is value zero and the
' default.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum InsulationCondition_simple
    
    good
    
    fair
    
    poor
    
End Enum
