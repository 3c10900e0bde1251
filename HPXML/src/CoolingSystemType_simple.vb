' Cooling equipment kinds, mapped to spaced or hyphenated XML text such as "mini-split" for
' minisplit. Only chiller and other serialize as their member names. centralairconditioner sits at
' 0, so it is what an unset field holds.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum CoolingSystemType_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("central air conditioner")> _
    centralairconditioner
    
    <System.Xml.Serialization.XmlEnumAttribute("mini-split")> _
    minisplit
    
    <System.Xml.Serialization.XmlEnumAttribute("room air conditioner")> _
    roomairconditioner
    
    <System.Xml.Serialization.XmlEnumAttribute("evaporative cooler")> _
    evaporativecooler
    
    chiller
    
    <System.Xml.Serialization.XmlEnumAttribute("cooling tower")> _
    coolingtower
    
    <System.Xml.Serialization.XmlEnumAttribute("packaged terminal air conditioner")> _
    packagedterminalairconditioner
    
    other
End Enum
