' Seven alphabetically ordered members, excluded from exported schemas, with no XmlEnum text. Batt
' is value zero, and None is a real member, not an absent value.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09", IncludeInSchema:=false)>  _
Public Enum ItemChoiceType5
    
    Batt
    
    LooseFill
    
    None
    
    Other
    
    Rigid
    
    SprayFoam
    
    Unknown
    
End Enum
