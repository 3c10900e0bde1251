' Daily use bands. The first two member names start with Item because identifiers cannot begin
' with a digit, while XmlEnum keeps the digit-first text, such as 1 to 4 hours per day.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum LightingDailyHours_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("1 to 4 hours per day")>  _
    Item1to4hoursperday
    
    <System.Xml.Serialization.XmlEnumAttribute("4 to 12 hours per day")>  _
    Item4to12hoursperday
    
    <System.Xml.Serialization.XmlEnumAttribute("more than 12 hours per day")>  _
    morethan12hoursperday
    
    <System.Xml.Serialization.XmlEnumAttribute("all day")>  _
    allday
    
End Enum
