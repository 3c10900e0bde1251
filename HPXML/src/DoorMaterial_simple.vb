' Door materials; each two-word form maps through its attribute, so insulatedmetal reads and
' writes as "insulated metal".
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum DoorMaterial_simple
    
    <System.Xml.Serialization.XmlEnumAttribute("solid wood")> _
    solidwood
    
    <System.Xml.Serialization.XmlEnumAttribute("hollow wood")> _
    hollowwood
    
    ''' <summary>
    ''' This is distinct from insulatedmetal, and no member records metal without also stating
    ''' insulation.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("uninsulated metal")> _
    uninsulatedmetal
    
    <System.Xml.Serialization.XmlEnumAttribute("insulated metal")> _
    insulatedmetal
    
    glass
    
    other
End Enum
