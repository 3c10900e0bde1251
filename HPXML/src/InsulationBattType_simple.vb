' Batt materials are written as member names, except recycled cotton, which maps to text with a
' space.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum InsulationBattType_simple
    
    fiberglass
    
    rockwool
    
    <System.Xml.Serialization.XmlEnumAttribute("recycled cotton")>  _
    recycledcotton
    
    unknown
    
End Enum
