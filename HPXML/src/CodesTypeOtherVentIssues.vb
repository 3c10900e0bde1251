' Serializable HPXML classes that record ventilation-related checks. VentilationImprovementInfo
' holds two improvement flags, while OtherVentIssues holds three named questions plus any number
' of free-form ones. Each answer is a YesNoRecommendInstall whose single Item slot holds at most
' one of the NA, No or Yes classes, and XmlSerializer picks the element name from that object's
' runtime type. The No branch carries a Recommended value and the Yes branch an Installed value,
' both BooleanWithNA, which wraps one text value with an optional dataSource. Every class pairs
' dataSource with an ignored dataSourceSpecified flag that decides whether the attribute is
' written.
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class VentilationImprovementInfo

    ''' <summary>
    ''' The two flags become child elements in declaration order, with
    ''' GarageDuctsandAirHandlersAirSealed first; a flag left Nothing is omitted.
    ''' </summary>
    Private garageDuctsandAirHandlersAirSealedField As HPXMLBoolean

    Private mechanicalVentilationInstalledField As HPXMLBoolean

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property GarageDuctsandAirHandlersAirSealed() As HPXMLBoolean
        Get
            Return Me.garageDuctsandAirHandlersAirSealedField
        End Get
        Set
            Me.garageDuctsandAirHandlersAirSealedField = value
        End Set
    End Property

    Public Property MechanicalVentilationInstalled() As HPXMLBoolean
        Get
            Return Me.mechanicalVentilationInstalledField
        End Get
        Set
            Me.mechanicalVentilationInstalledField = value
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

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class YesNoRecommendInstall

    ''' <summary>
    ''' Typed as Object so that one slot can hold whichever answer class applies; the XmlElement
    ''' attributes on Item limit what serializes to the three listed types.
    ''' </summary>
    Private itemField As Object

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Maps element names to types. Reading a Yes element creates YesNoRecommendInstallYes, a No
    ''' element creates YesNoRecommendInstallNO, and an NA element creates YesNoRecommendInstallNA.
    ''' Writing works the other way, by the runtime type of Item, and an object of any other type
    ''' makes serialization throw InvalidOperationException. Item left Nothing writes no child
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("NA", GetType(YesNoRecommendInstallNA)),
     System.Xml.Serialization.XmlElementAttribute("No", GetType(YesNoRecommendInstallNO)),
     System.Xml.Serialization.XmlElementAttribute("Yes", GetType(YesNoRecommendInstallYes))>
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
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

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class YesNoRecommendInstallNA

    ''' <summary>
    ''' The NA answer has no data beyond extension and dataSource, so the presence of the element
    ''' alone records the answer.
    ''' </summary>
    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Sub New()
        MyBase.New()
    End Sub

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

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class YesNoRecommendInstallNO

    ''' <summary>
    ''' For a No answer, Recommended is a BooleanWithNA, so it has its own text value and its own
    ''' optional dataSource, separate from this answer's.
    ''' </summary>
    Private recommendedField As BooleanWithNA

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property Recommended() As BooleanWithNA
        Get
            Return Me.recommendedField
        End Get
        Set
            Me.recommendedField = value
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

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class YesNoRecommendInstallYes

    ''' <summary>
    ''' For a Yes answer, Installed takes the place that Recommended has in the No branch, using the
    ''' same BooleanWithNA wrapper.
    ''' </summary>
    Private installedField As BooleanWithNA

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property Installed() As BooleanWithNA
        Get
            Return Me.installedField
        End Get
        Set
            Me.installedField = value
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

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class BooleanWithNA

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Written as element text through XmlText on Value; while dataSourceSpecified is False, the
    ''' element carries text only.
    ''' </summary>
    Private valueField As BooleanWithNA_simple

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
    Public Property Value() As BooleanWithNA_simple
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
Partial Public Class OtherVentIssues

    ''' <summary>
    ''' Child elements are written in this field order: SystemIdentifier, the ExternalResource
    ''' entries, the three named questions, the OtherVentilationIssue entries, then extension.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType

    Private externalResourceField() As ExternalResource

    ''' <summary>
    ''' The three named questions share one answer shape, so code that reads them can branch on
    ''' Item's type the same way for each.
    ''' </summary>
    Private houseGarageAirBarrierField As YesNoRecommendInstall

    Private ductsInGarageAirSealedField As YesNoRecommendInstall

    Private clothesDryerVentedField As YesNoRecommendInstall

    Private otherVentilationIssueField() As OtherVentIssuesOtherVentilationIssue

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

    ''' <summary>
    ''' XmlElement on an array writes each entry as its own ExternalResource sibling element, with
    ''' no wrapping element. A Nothing array writes none, and reading gathers every such element
    ''' back into the array.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property

    Public Property HouseGarageAirBarrier() As YesNoRecommendInstall
        Get
            Return Me.houseGarageAirBarrierField
        End Get
        Set
            Me.houseGarageAirBarrierField = value
        End Set
    End Property

    Public Property DuctsInGarageAirSealed() As YesNoRecommendInstall
        Get
            Return Me.ductsInGarageAirSealedField
        End Get
        Set
            Me.ductsInGarageAirSealedField = value
        End Set
    End Property

    Public Property ClothesDryerVented() As YesNoRecommendInstall
        Get
            Return Me.clothesDryerVentedField
        End Get
        Set
            Me.clothesDryerVentedField = value
        End Set
    End Property

    ''' <summary>
    ''' Free-form questions repeat as OtherVentilationIssue elements, with no wrapper. Each one
    ''' pairs a Description with its own YesNoRecommendInstall answer, so a check outside the three
    ''' named ones keeps the same answer shape.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("OtherVentilationIssue")>
    Public Property OtherVentilationIssue() As OtherVentIssuesOtherVentilationIssue()
        Get
            Return Me.otherVentilationIssueField
        End Get
        Set
            Me.otherVentilationIssueField = value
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

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class OtherVentIssuesOtherVentilationIssue

    ''' <summary>
    ''' Description names the check and Answer holds its YesNoRecommendInstall; they are written in
    ''' that order.
    ''' </summary>
    Private descriptionField As HPXMLString

    Private answerField As YesNoRecommendInstall

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property Description() As HPXMLString
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property

    Public Property Answer() As YesNoRecommendInstall
        Get
            Return Me.answerField
        End Get
        Set
            Me.answerField = value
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
