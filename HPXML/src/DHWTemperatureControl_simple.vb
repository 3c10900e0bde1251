' Fixed or variable temperature control; the brackets on fixed do not change its XML text.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum DHWTemperatureControl_simple
    
    [fixed]
    
    variable
End Enum
