' Auditor qualifications as stored in XML; members without attributes serialize as their own
' names.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum AuditorQualification_simple
    
    PE
    
    CEM
    
    <System.Xml.Serialization.XmlEnumAttribute("BPI-BA")> _
    BPIBA
    
    ''' <summary>
    ''' The hyphen and space in this text exist only through the attribute string.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("RESNET-Home Partner")> _
    RESNETHomePartner
    
    RA
    
    other
End Enum
