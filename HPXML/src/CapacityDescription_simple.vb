' Capacity levels declared from minimum at 0 up to maximum at 3, so integer order runs from low to
' high.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum CapacityDescription_simple
    
    minimum
    
    intermediate
    
    nominal
    
    maximum
End Enum
