' Lists the extra runtime operating modes a field may hold, each mapped to the exact text it has
' in the XML.
Imports System.Xml.Serialization
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Enum AdditionalRuntimeOperatingModeType_simple
    
    none
    
    ''' <summary>
    ''' Written and read as "air handler fan"; the member name without spaces is never used as XML
    ''' text.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("air handler fan")> _
    airhandlerfan
    
    <System.Xml.Serialization.XmlEnumAttribute("supplemental fan")> _
    supplementalfan
    
    other
End Enum
