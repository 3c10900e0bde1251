' Tracking modes. Digit-first values get an Item prefix, with the XML text kept in XmlEnum, such
' as 2-axis.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum PVTracking_simple
    
    ''' <summary>
    ''' The brackets only escape the identifier. The member is still named fixed, serializes as
    ''' fixed and is value zero.
    ''' </summary>
    [fixed]
    
    <System.Xml.Serialization.XmlEnumAttribute("1-axis")>  _
    Item1axis
    
    <System.Xml.Serialization.XmlEnumAttribute("1-axis backtracked")>  _
    Item1axisbacktracked
    
    <System.Xml.Serialization.XmlEnumAttribute("2-axis")>  _
    Item2axis
    
End Enum
