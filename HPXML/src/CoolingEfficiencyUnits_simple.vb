' Units a cooling efficiency figure may use; all serialize as their names except kWton, which is
' written "kW/ton".
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum CoolingEfficiencyUnits_simple
    
    SEER
    
    SEER2
    
    CEER
    
    EER
    
    EER2
    
    COP
    
    <System.Xml.Serialization.XmlEnumAttribute("kW/ton")> _
    kWton
End Enum
