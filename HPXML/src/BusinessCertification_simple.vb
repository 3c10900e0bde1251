' Certifications a business may hold; member names are the XML text, and other is the catch-all.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum BusinessCertification_simple
    
    BPI
    
    RESNET
    
    other
End Enum
