' Air leakage units; names serialize exactly as written, so CFMnatural appears in XML without a
' space.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum BuildingAirLeakageUnit_simple
    
    CFM
    
    CFMnatural
    
    ACH
    
    ACHnatural
End Enum
