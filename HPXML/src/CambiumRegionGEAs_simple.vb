' Region codes written to XML exactly as the member names, each ending in a lowercase c. The text
' must match in case and spelling, or deserialization fails.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum CambiumRegionGEAs_simple
    
    AZNMc
    
    CAMXc
    
    ERCTc
    
    FRCCc
    
    MROEc
    
    MROWc
    
    NEWEc
    
    NWPPc
    
    NYSTc
    
    RFCEc
    
    RFCMc
    
    RFCWc
    
    RMPAc
    
    SPNOc
    
    SPSOc
    
    SRMVc
    
    SRMWc
    
    SRSOc
    
    SRTVc
    
    SRVCc
End Enum
