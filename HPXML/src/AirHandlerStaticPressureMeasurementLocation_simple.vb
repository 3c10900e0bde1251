' Records where a static pressure reading was taken, either in the ducts or at the equipment,
' using the spaced strings the attributes give.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum AirHandlerStaticPressureMeasurementLocation_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("in ducts")> _
    inducts
    
    <System.Xml.Serialization.XmlEnumAttribute("at equipment")> _
    atequipment
End Enum
