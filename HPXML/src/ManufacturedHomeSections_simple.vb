' Section counts map to hyphenated text such as double-wide. The last member has no attribute and
' serializes with its mixed case, exactly as CrossMod.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum ManufacturedHomeSections_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("single-wide")>  _
    singlewide
    
    <System.Xml.Serialization.XmlEnumAttribute("double-wide")>  _
    doublewide
    
    <System.Xml.Serialization.XmlEnumAttribute("triple-wide")>  _
    triplewide
    
    CrossMod
    
End Enum
