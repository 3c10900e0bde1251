' Motor types for an air handler, serialized in the HPXML namespace.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum AirHandlerMotorType_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("PSC single-speed")> _
    PSCsinglespeed
    
    <System.Xml.Serialization.XmlEnumAttribute("PSC multi-speed")> _
    PSCmultispeed
    
    ''' <summary>
    ''' This member has no attribute, so its XML text is exactly "ECM" in uppercase, and "ecm" would
    ''' not match.
    ''' </summary>
    ECM
End Enum
