' Climate zone names, with attributes restoring the hyphens and spaces: hothumid reads and writes
' as "hot-humid" and verycold as "very cold".
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum ClimateZoneDOE_simple
    
    ''' <summary>
    ''' subarctic is 0, which is the value an unset field holds.
    ''' </summary>
    subarctic
    
    marine
    
    <System.Xml.Serialization.XmlEnumAttribute("hot-dry")> _
    hotdry
    
    <System.Xml.Serialization.XmlEnumAttribute("mixed-dry")> _
    mixeddry
    
    <System.Xml.Serialization.XmlEnumAttribute("hot-humid")> _
    hothumid
    
    <System.Xml.Serialization.XmlEnumAttribute("mixed-humid")> _
    mixedhumid
    
    cold
    
    <System.Xml.Serialization.XmlEnumAttribute("very cold")> _
    verycold
End Enum
