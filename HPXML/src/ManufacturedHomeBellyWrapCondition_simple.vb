' Condition grades with none as a fourth member, each written by name. Good is the zero default.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum ManufacturedHomeBellyWrapCondition_simple
    
    good
    
    fair
    
    poor
    
    none
    
End Enum
