' Serializable record of moisture findings for a home, identified by a SystemIdentifier. It lists
' any number of external resources, exterior water intrusion or damage locations, and interior
' water leak or damage locations. Each array is written as repeated sibling elements named by its
' XmlElement attribute, with no wrapper, in declaration order and before extension. A Nothing
' array writes no elements, and on reading, the elements found are collected back into the
' matching array.
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class MoistureControlInfoType

    Private systemIdentifierField As SystemIdentifiersInfoType

    Private externalResourceField() As ExternalResource

    ''' <summary>
    ''' Each entry is an ExteriorLocationsWaterIntrusionorDamage wrapper with its own text value and
    ''' optional dataSource, so the source can differ from one location to the next.
    ''' </summary>
    Private exteriorLocationsWaterIntrusionorDamageField() As ExteriorLocationsWaterIntrusionorDamage

    Private interiorLocationsofWaterLeaksorDamageField() As InteriorLocationsofWaterLeaksorDamage

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("ExteriorLocationsWaterIntrusionorDamage")>
    Public Property ExteriorLocationsWaterIntrusionorDamage() As ExteriorLocationsWaterIntrusionorDamage()
        Get
            Return Me.exteriorLocationsWaterIntrusionorDamageField
        End Get
        Set
            Me.exteriorLocationsWaterIntrusionorDamageField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("InteriorLocationsofWaterLeaksorDamage")>
    Public Property InteriorLocationsofWaterLeaksorDamage() As InteriorLocationsofWaterLeaksorDamage()
        Get
            Return Me.interiorLocationsofWaterLeaksorDamageField
        End Get
        Set
            Me.interiorLocationsofWaterLeaksorDamageField = value
        End Set
    End Property

    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' Gates only this record's dataSource; the location entries each carry their own Specified
    ''' flag.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class
