' Same members as ItemChoiceType, but a separate type. Its values are not ItemChoiceType values
' even though names and numbers match.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09", IncludeInSchema:=false)>  _
Public Enum ItemChoiceType1
    
    AttachedToHotWaterDistribution
    
    AttachedToWaterHeatingSystem
    
End Enum
