' Rigid board materials serialized as their lowercase names, so abbreviations such as xps must
' stay lowercase in the XML.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum InsulationRigidType_simple
    
    polyisocyanurate
    
    xps
    
    eps
    
    unknown
    
End Enum
