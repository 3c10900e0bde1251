' Qualification codes for XML. PE, CEM, RA and other serialize as their names, and the rest use
' XmlEnum text containing hyphens or spaces.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum ImplementerQualification_simple
    
    PE
    
    CEM
    
    <System.Xml.Serialization.XmlEnumAttribute("BPI-BA")>  _
    BPIBA
    
    <System.Xml.Serialization.XmlEnumAttribute("BPI-MFBA")>  _
    BPIMFBA
    
    <System.Xml.Serialization.XmlEnumAttribute("RESNET-Home Partner")>  _
    RESNETHomePartner
    
    RA
    
    <System.Xml.Serialization.XmlEnumAttribute("Refrigerating System Operating Engineer")>  _
    RefrigeratingSystemOperatingEngineer
    
    <System.Xml.Serialization.XmlEnumAttribute("High Pressure Boiler Operating Engineer")>  _
    HighPressureBoilerOperatingEngineer
    
    ''' <summary>
    ''' The spaces around the hyphen are part of the mapped text, so HEP - EA matches but HEP-EA
    ''' does not.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("HEP - EA")>  _
    HEPEA
    
    <System.Xml.Serialization.XmlEnumAttribute("HEP - QCI")>  _
    HEPQCI
    
    other
    
End Enum
