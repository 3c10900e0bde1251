' Three-way flag; the brackets let the keywords serve as member names, while the XML text stays
' true and false.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum BooleanWithNA_simple
    
    [true]
    
    [false]
    
    na
End Enum
