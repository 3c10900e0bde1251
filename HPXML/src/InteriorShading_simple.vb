' Interior shading choices for XML. A shade of light, medium or dark is combined with blinds,
' shades or curtains into nine spaced strings, and other and none are written as their names.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum InteriorShading_simple
    
    ''' <summary>
    ''' Declaration order sets the numeric values, so lightblinds is zero and the default for an
    ''' unset field, and darkcurtains is eight.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("light blinds")>  _
    lightblinds
    
    <System.Xml.Serialization.XmlEnumAttribute("medium blinds")>  _
    mediumblinds
    
    <System.Xml.Serialization.XmlEnumAttribute("dark blinds")>  _
    darkblinds
    
    <System.Xml.Serialization.XmlEnumAttribute("light shades")>  _
    lightshades
    
    <System.Xml.Serialization.XmlEnumAttribute("medium shades")>  _
    mediumshades
    
    <System.Xml.Serialization.XmlEnumAttribute("dark shades")>  _
    darkshades
    
    <System.Xml.Serialization.XmlEnumAttribute("light curtains")>  _
    lightcurtains
    
    <System.Xml.Serialization.XmlEnumAttribute("medium curtains")>  _
    mediumcurtains
    
    <System.Xml.Serialization.XmlEnumAttribute("dark curtains")>  _
    darkcurtains
    
    other
    
    none
    
End Enum
