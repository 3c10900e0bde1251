' Reset control modes serialized as their names. Seasonal is value zero and so the default for
' unset fields.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum HotWaterResetControl_simple
    
    seasonal
    
    other
    
End Enum
