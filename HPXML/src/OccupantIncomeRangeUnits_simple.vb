' Income range units whose XML text starts with a percent sign and a space. Identifiers cannot
' hold these, so the member names drop the symbol.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum OccupantIncomeRangeUnits_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("% area median income")>  _
    areamedianincome
    
    <System.Xml.Serialization.XmlEnumAttribute("% federal poverty level")>  _
    federalpovertylevel
    
End Enum
