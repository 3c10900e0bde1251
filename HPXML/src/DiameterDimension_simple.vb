' Which diameter a measurement gives: inner, outer or nominal, each serialized as its name.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum DiameterDimension_simple
    
    inner
    
    outer
    
    nominal
End Enum
