' Three members excluded from exported schemas, each corresponding to its exact name. MercuryVapor
' is value zero.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09", IncludeInSchema:=false)>  _
Public Enum ItemChoiceType4
    
    MercuryVapor
    
    MetalHalide
    
    Sodium
    
End Enum
