' Kinds of meter reading serialized by lowercase name. Point is value zero and the default.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum MeterReadingType_simple
    
    point
    
    median
    
    average
    
    total
    
    estimate
    
    other
    
End Enum
