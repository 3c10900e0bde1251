' Water damage locations serialized by member name, except kitchen.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum InteriorLocationsofWaterLeaksorDamage_simple
    
    ''' <summary>
    ''' The mapped text ends in a space and matching is exact. Only kitchen followed by a space
    ''' deserializes to this member, and writing it emits that space.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("kitchen ")>  _
    kitchen
    
    bathroom
    
    basement
    
    other
    
End Enum
