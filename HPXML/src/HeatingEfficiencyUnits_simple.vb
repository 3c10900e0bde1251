' Efficiency unit codes with no XmlEnum overrides, so the XML text must equal the member names
' exactly, uppercase included, such as HSPF2 or Percent.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum HeatingEfficiencyUnits_simple
    
    HSPF
    
    HSPF2
    
    COP
    
    AFUE
    
    Percent
    
End Enum
