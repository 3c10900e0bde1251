' Inverter kinds for XML, each mapped to spaced or hyphenated text such as multi-string inverter.
' The exception is other, which is written as its name.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum InverterType_simple
    
    ''' <summary>
    ''' Centralinverter is value zero, the default when unset.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("central inverter")>  _
    centralinverter
    
    <System.Xml.Serialization.XmlEnumAttribute("string inverter")>  _
    stringinverter
    
    <System.Xml.Serialization.XmlEnumAttribute("multi-string inverter")>  _
    multistringinverter
    
    <System.Xml.Serialization.XmlEnumAttribute("micro inverter")>  _
    microinverter
    
    other
    
End Enum
