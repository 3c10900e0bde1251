' Eight compass directions written by name, declared from north through west, south and east,
' which gives values zero to seven.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum OrientationType_simple
    
    north
    
    northwest
    
    west
    
    southwest
    
    south
    
    southeast
    
    east
    
    northeast
    
End Enum
