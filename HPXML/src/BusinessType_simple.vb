' Business roles; propertymanager is written as "property manager", and the rest use their own
' names.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum BusinessType_simple
    
    contractor
    
    auditor
    
    subcontractor
    
    <System.Xml.Serialization.XmlEnumAttribute("property manager")> _
    propertymanager
End Enum
