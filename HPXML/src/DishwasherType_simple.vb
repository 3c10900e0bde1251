' Dishwasher kinds, with attributes for the spaced or hyphenated forms such as "built-in under
' counter"; uncategorized sits at 0, so an unset field reads as uncategorized.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum DishwasherType_simple
    
    uncategorized
    
    <System.Xml.Serialization.XmlEnumAttribute("built-in under counter")> _
    builtinundercounter
    
    portable
    
    <System.Xml.Serialization.XmlEnumAttribute("counter-top")> _
    countertop
    
    <System.Xml.Serialization.XmlEnumAttribute("single tank")> _
    singletank
    
    conveyor
End Enum
