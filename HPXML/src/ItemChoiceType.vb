' Two-member enum left out of any exported schema by IncludeInSchema false. With no XmlEnum
' overrides, each member corresponds to its exact name text.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09", IncludeInSchema:=false)>  _
Public Enum ItemChoiceType
    
    AttachedToHotWaterDistribution
    
    AttachedToWaterHeatingSystem
    
End Enum
