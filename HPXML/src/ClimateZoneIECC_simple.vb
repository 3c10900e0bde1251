' Climate zone codes as XML text. A member name cannot begin with a digit, so each member has an
' Item prefix while its XmlEnumAttribute keeps the plain code: Item4A writes "4A", and reading
' "4A" yields Item4A. Codes 1 through 6 come in A, B and C forms, while 7 and 8 stand alone.
' Values run from 0 through 19 in that order.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum ClimateZoneIECC_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("1A")> _
    Item1A
    
    <System.Xml.Serialization.XmlEnumAttribute("1B")> _
    Item1B
    
    <System.Xml.Serialization.XmlEnumAttribute("1C")> _
    Item1C
    
    <System.Xml.Serialization.XmlEnumAttribute("2A")> _
    Item2A
    
    <System.Xml.Serialization.XmlEnumAttribute("2B")> _
    Item2B
    
    <System.Xml.Serialization.XmlEnumAttribute("2C")> _
    Item2C
    
    <System.Xml.Serialization.XmlEnumAttribute("3A")> _
    Item3A
    
    <System.Xml.Serialization.XmlEnumAttribute("3B")> _
    Item3B
    
    <System.Xml.Serialization.XmlEnumAttribute("3C")> _
    Item3C
    
    <System.Xml.Serialization.XmlEnumAttribute("4A")> _
    Item4A
    
    <System.Xml.Serialization.XmlEnumAttribute("4B")> _
    Item4B
    
    <System.Xml.Serialization.XmlEnumAttribute("4C")> _
    Item4C
    
    <System.Xml.Serialization.XmlEnumAttribute("5A")> _
    Item5A
    
    <System.Xml.Serialization.XmlEnumAttribute("5B")> _
    Item5B
    
    <System.Xml.Serialization.XmlEnumAttribute("5C")> _
    Item5C
    
    <System.Xml.Serialization.XmlEnumAttribute("6A")> _
    Item6A
    
    <System.Xml.Serialization.XmlEnumAttribute("6B")> _
    Item6B
    
    <System.Xml.Serialization.XmlEnumAttribute("6C")> _
    Item6C
    
    ''' <summary>
    ''' This code has no letter suffix: the text "7" matches, while "7A" matches no member and fails
    ''' to deserialize.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("7")> _
    Item7
    
    <System.Xml.Serialization.XmlEnumAttribute("8")> _
    Item8
End Enum
