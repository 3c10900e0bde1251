' Street or mailing address kinds; XmlSerializer writes and reads each member name as its text.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum AddressTypeCode_simple
    
    street
    
    mailing
End Enum
