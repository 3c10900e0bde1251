' Two-value flag written by name. Estimated comes first, so it is the zero default here.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum MeasuredOrEstimated_simple
    
    estimated
    
    measured
    
End Enum
