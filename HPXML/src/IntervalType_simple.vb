' Data interval lengths. The first member is prefixed with Item because an identifier cannot start
' with a digit, while its XmlEnum text keeps 15-minute.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum IntervalType_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("15-minute")>  _
    Item15minute
    
    hourly
    
    daily
    
    monthly
    
    annual
    
End Enum
