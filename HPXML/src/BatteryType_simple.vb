' Battery chemistries; the attributes restore hyphens and spaces, so Liion is written as "Li-ion"
' and NiCd as "Ni-Cd".
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum BatteryType_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("Li-ion")> _
    Liion
    
    <System.Xml.Serialization.XmlEnumAttribute("lead acid")> _
    leadacid
    
    <System.Xml.Serialization.XmlEnumAttribute("Ni-Cd")> _
    NiCd
    
    <System.Xml.Serialization.XmlEnumAttribute("salt water")> _
    saltwater
    
    ''' <summary>
    ''' Catch-all for any chemistry not listed above.
    ''' </summary>
    other
End Enum
