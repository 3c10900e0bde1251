' Serializable record of moisture control work done on a home. It holds four flags, for vapor
' retarders, gutters, flashing and foundation grading, plus a free-text description of other
' measures. XmlSerializer writes the members as child elements in declaration order, leaving out
' any that are Nothing. It writes dataSource as an attribute only while dataSourceSpecified is
' True. Nothing validates the record, so the description can be set with or without any flag.
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class MoistureControlImprovementInfo

    Private vaporRetardersInstalledField As HPXMLBoolean

    Private guttersInstalledorRepairedField As HPXMLBoolean

    Private flashingInstalledorRepairedField As HPXMLBoolean

    Private foundationGradingImprovedField As HPXMLBoolean

    ''' <summary>
    ''' The description stands apart from the four flags; it is written after them and before
    ''' extension.
    ''' </summary>
    Private otherMeasuresImplementedDescriptionField As HPXMLString

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property VaporRetardersInstalled() As HPXMLBoolean
        Get
            Return Me.vaporRetardersInstalledField
        End Get
        Set
            Me.vaporRetardersInstalledField = value
        End Set
    End Property

    Public Property GuttersInstalledorRepaired() As HPXMLBoolean
        Get
            Return Me.guttersInstalledorRepairedField
        End Get
        Set
            Me.guttersInstalledorRepairedField = value
        End Set
    End Property

    Public Property FlashingInstalledorRepaired() As HPXMLBoolean
        Get
            Return Me.flashingInstalledorRepairedField
        End Get
        Set
            Me.flashingInstalledorRepairedField = value
        End Set
    End Property

    Public Property FoundationGradingImproved() As HPXMLBoolean
        Get
            Return Me.foundationGradingImprovedField
        End Get
        Set
            Me.foundationGradingImprovedField = value
        End Set
    End Property

    Public Property OtherMeasuresImplementedDescription() As HPXMLString
        Get
            Return Me.otherMeasuresImplementedDescriptionField
        End Get
        Set
            Me.otherMeasuresImplementedDescriptionField = value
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
    ''' Not XML content itself; it gates the dataSource attribute, and XmlSerializer sets it True
    ''' when a document it reads carries one.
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
