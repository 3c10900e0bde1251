' Two-value flag serialized as known or estimated. Known is zero, so an unset field reads as
' known.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum KnownOrEstimated_simple
    
    known
    
    estimated
    
End Enum
