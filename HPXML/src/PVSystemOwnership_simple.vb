' Ownership arrangements. Leased, owned and other serialize by name, and the other two map to
' spaced text such as utility owned.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum PVSystemOwnership_simple
    
    leased
    
    owned
    
    <System.Xml.Serialization.XmlEnumAttribute("power purchase agreement")>  _
    powerpurchaseagreement
    
    <System.Xml.Serialization.XmlEnumAttribute("utility owned")>  _
    utilityowned
    
    other
    
End Enum
