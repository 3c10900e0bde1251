' Units for a battery capacity figure; the member names, case included, are the XML text.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum BatteryCapacityUnits_simple
    
    kWh
    
    Ah
End Enum
