' Another enum with the same two members as ItemChoiceType and ItemChoiceType1, kept out of
' exported schemas. It is still its own type.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09", IncludeInSchema:=false)>  _
Public Enum ItemChoiceType3
    
    AttachedToHotWaterDistribution
    
    AttachedToWaterHeatingSystem
    
End Enum
