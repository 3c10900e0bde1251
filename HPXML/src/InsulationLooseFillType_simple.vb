' Loose-fill materials, all serialized as their lowercase names with no XmlEnum overrides.
' Cellulose is the zero default.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum InsulationLooseFillType_simple
    
    cellulose
    
    fiberglass
    
    rockwool
    
    vermiculite
    
    unknown
    
End Enum
