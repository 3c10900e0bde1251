' Two serializable wrappers, one for interior water leak or damage locations and one for exterior
' water intrusion or damage locations, each holding one value written as element text plus an
' optional dataSource attribute. MoistureControlInfoType stores both as arrays, so one record can
' list several locations, each with its own source. The attribute is written only while
' dataSourceSpecified is True.
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class InteriorLocationsofWaterLeaksorDamage

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As InteriorLocationsofWaterLeaksorDamage_simple

    Public Sub New()
        MyBase.New()
    End Sub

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
    ''' Not XML content itself; it only decides whether dataSource is written, and XmlSerializer
    ''' sets it True when a document it reads has the attribute.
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

    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As InteriorLocationsofWaterLeaksorDamage_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class ExteriorLocationsWaterIntrusionorDamage

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As ExteriorLocationsWaterIntrusionorDamage_simple

    Public Sub New()
        MyBase.New()
    End Sub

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
    ''' Same rule as in the interior class: assigning dataSource without setting this True leaves
    ''' the attribute out.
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

    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As ExteriorLocationsWaterIntrusionorDamage_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class
