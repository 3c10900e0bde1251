' Protocols a connected device may use. Member names serialize exactly as written, except WiFi,
' Zwave and cellularmodem, whose attributes give "Wi-Fi", "Z-wave" and "cellular modem".
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum ConnectedDeviceCommunicationProtocol_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("Wi-Fi")> _
    WiFi
    
    Zigbee
    
    ''' <summary>
    ''' The lowercase w after the hyphen must match exactly.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("Z-wave")> _
    Zwave
    
    Ethernet
    
    Bluetooth
    
    LTE
    
    <System.Xml.Serialization.XmlEnumAttribute("cellular modem")> _
    cellularmodem
    
    other
End Enum
