' Household categories for XML, each mapped to readable text with spaces and commas. Only other
' has no attribute and is written as its name.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum HouseholdType_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("family household")>  _
    familyhousehold
    
    ''' <summary>
    ''' The comma and the space after it belong to the mapped text, so an element reading married
    ''' couple no children would not match any member.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("married couple, no children")>  _
    marriedcouplenochildren
    
    <System.Xml.Serialization.XmlEnumAttribute("male household, no spouse")>  _
    malehouseholdnospouse
    
    <System.Xml.Serialization.XmlEnumAttribute("female household, no spouse")>  _
    femalehouseholdnospouse
    
    <System.Xml.Serialization.XmlEnumAttribute("nonfamily household")>  _
    nonfamilyhousehold
    
    <System.Xml.Serialization.XmlEnumAttribute("single male")>  _
    singlemale
    
    <System.Xml.Serialization.XmlEnumAttribute("single female")>  _
    singlefemale
    
    other
    
End Enum
