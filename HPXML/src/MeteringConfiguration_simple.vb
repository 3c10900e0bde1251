' Metering setups for XML, each mapped to spaced text. The two master meter strings differ only by
' with versus without, and sub-metering keeps its hyphen.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum MeteringConfiguration_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("direct metering")>  _
    directmetering
    
    <System.Xml.Serialization.XmlEnumAttribute("master meter without sub-metering")>  _
    mastermeterwithoutsubmetering
    
    <System.Xml.Serialization.XmlEnumAttribute("master meter with sub-metering")>  _
    mastermeterwithsubmetering
    
End Enum
