' Interior finish materials for XML, with none and other as separate members. The two board types
' map to spaced text through XmlEnum, and the rest map to their names.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum InteriorFinish_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("gypsum board")>  _
    gypsumboard
    
    <System.Xml.Serialization.XmlEnumAttribute("gypsum composite board")>  _
    gypsumcompositeboard
    
    plaster
    
    wood
    
    other
    
    none
    
End Enum
