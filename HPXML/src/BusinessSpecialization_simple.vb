' Trades a business may specialize in; only energyaudit needs an attribute, which gives "energy
' audit", and other covers unlisted trades.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum BusinessSpecialization_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("energy audit")> _
    energyaudit
    
    hvac
    
    insulation
    
    carpentry
    
    plumbing
    
    electrical
    
    painting
    
    other
End Enum
