' Compressor staging types; the attributes add the spaces, so variablespeed is written "variable
' speed" and singlestage, the default at 0, is written "single stage".
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum CompressorType_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("single stage")> _
    singlestage
    
    <System.Xml.Serialization.XmlEnumAttribute("two stage")> _
    twostage
    
    <System.Xml.Serialization.XmlEnumAttribute("variable speed")> _
    variablespeed
End Enum
