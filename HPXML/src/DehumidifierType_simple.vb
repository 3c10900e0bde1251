' Dehumidifier kinds; wholehome serializes as "whole-home", and portable, at 0, is the default for
' an unset field.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum DehumidifierType_simple
    
    portable
    
    <System.Xml.Serialization.XmlEnumAttribute("whole-home")> _
    wholehome
End Enum
