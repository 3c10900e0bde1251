' Three calibration levels; none sits at integer 0, so an unset field reads as none.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum BPI2400CalibrationQualification_simple
    
    none
    
    detailed
    
    simple
End Enum
