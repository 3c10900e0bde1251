' Improvement states serialized by member name, so the XML must use the same casing, such as
' NotInstalled.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum ImprovementStatusType_simple
    
    Installed
    
    NotInstalled
    
    Recommended
    
End Enum
