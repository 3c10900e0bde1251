' Eleven members in alphabetical order, excluded from exported schemas. There is no XmlEnum text,
' so each matches its exact name, and Boiler is value zero.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09", IncludeInSchema:=false)>  _
Public Enum ItemChoiceType2
    
    Boiler
    
    DistrictSteam
    
    ElectricResistance
    
    Fireplace
    
    FloorFurnace
    
    Furnace
    
    Other
    
    SolarThermal
    
    SpaceHeater
    
    Stove
    
    WallFurnace
    
End Enum
