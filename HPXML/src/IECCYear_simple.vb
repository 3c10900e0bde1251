' Code edition years for XML. Identifiers cannot begin with a digit, so each member is named Item
' plus the year, while its XmlEnum attribute keeps the bare digits as the XML text.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum IECCYear_simple
    
    ''' <summary>
    ''' Members are declared in descending year order, so the zero default is the first listed year.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("2024")>  _
    Item2024
    
    <System.Xml.Serialization.XmlEnumAttribute("2021")>  _
    Item2021
    
    <System.Xml.Serialization.XmlEnumAttribute("2018")>  _
    Item2018
    
    <System.Xml.Serialization.XmlEnumAttribute("2015")>  _
    Item2015
    
    <System.Xml.Serialization.XmlEnumAttribute("2012")>  _
    Item2012
    
    <System.Xml.Serialization.XmlEnumAttribute("2009")>  _
    Item2009
    
    <System.Xml.Serialization.XmlEnumAttribute("2006")>  _
    Item2006
    
    <System.Xml.Serialization.XmlEnumAttribute("2003")>  _
    Item2003
    
End Enum
