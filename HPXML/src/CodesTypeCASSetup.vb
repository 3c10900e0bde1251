' Serializable data holders that map HPXML combustion appliance zone test records to and from XML
' through XmlSerializer; they hold no logic beyond field-backed getters and setters. Five of the
' classes (FlueCondition, DepressurizationFindingPoorCase, NetPressureChange, OpenClosed and
' CAZDepressurizationLimit) each wrap a single value. That value is written as element text,
' alongside an optional dataSource attribute. CAZTestConfiguration composes two others,
' CAZTestConfigurationItemsRunning and CAZTestConfigurationDoorsOpenClosed, and the doors class in
' turn holds two OpenClosed instances. Every class pairs dataSource with an ignored
' dataSourceSpecified flag, which XmlSerializer checks before writing the attribute and sets when
' it reads one. No state is shared between instances, and nothing checks values, so any mix of set
' and unset members is accepted.
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class FlueCondition

    ''' <summary>
    ''' Backs the dataSource attribute; assigning it alone does not put it in the output, because
    ''' dataSourceFieldSpecified decides whether it is written.
    ''' </summary>
    Private dataSourceField As DataSource

    ''' <summary>
    ''' Starts False on every new instance, so dataSource stays out of the XML until a caller sets
    ''' dataSourceSpecified to True, even when dataSource itself has been assigned.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As FlueCondition_simple

    ''' <summary>
    ''' XmlSerializer creates instances through this public parameterless constructor, so it has to
    ''' stay; it does nothing beyond calling the base Object constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' XmlAttribute places dataSource on the element itself rather than in a child element, so it
    ''' can sit beside the text content supplied by Value.
    ''' </summary>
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
    ''' XmlIgnore keeps this flag out of the XML. By its name it is the Specified companion of
    ''' dataSource, so XmlSerializer writes the attribute only while this is True and sets it True
    ''' on reading one. Example: dataSource assigned but this left False gives an element with text
    ''' and no dataSource attribute.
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

    ''' <summary>
    ''' XmlText makes the value the element's character content instead of a child element, so the
    ''' serialized element is the optional dataSource attribute plus this value as text.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As FlueCondition_simple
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
Partial Public Class DepressurizationFindingPoorCase

    ''' <summary>
    ''' Same shape as FlueCondition: the attribute held here is written only while
    ''' dataSourceFieldSpecified is True, and the element text comes from valueField.
    ''' </summary>
    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As DepressurizationFindingPoorCase_simple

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
    Public Property Value() As DepressurizationFindingPoorCase_simple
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
Partial Public Class NetPressureChange

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' A plain Double, with no Specified companion, so it starts at 0; a NetPressureChange that is
    ''' serialized always writes a number, and one never set writes 0.
    ''' </summary>
    Private valueField As Double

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

    ''' <summary>
    ''' XmlSerializer formats and parses this Double as an XML number, independent of the current
    ''' culture, so the text uses a decimal point on any locale.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As Double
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
Partial Public Class OpenClosed

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' OpenClosed is the type of both door members of CAZTestConfigurationDoorsOpenClosed, so each
    ''' door group carries its own value and its own optional dataSource.
    ''' </summary>
    Private valueField As OpenClosed_simple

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
    Public Property Value() As OpenClosed_simple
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
Partial Public Class CAZTestConfiguration

    ''' <summary>
    ''' These four fields become child elements in declaration order: ItemsRunning, DoorsOpenClosed,
    ''' Pressure, then extension. Any of them that is Nothing produces no element.
    ''' </summary>
    Private itemsRunningField As CAZTestConfigurationItemsRunning

    Private doorsOpenClosedField As CAZTestConfigurationDoorsOpenClosed

    Private pressureField As HPXMLDouble

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' A new CAZTestConfiguration leaves this Nothing; a caller creates and assigns an instance
    ''' before setting BathExhaustFan and the other flags through it, or the access throws
    ''' NullReferenceException.
    ''' </summary>
    Public Property ItemsRunning() As CAZTestConfigurationItemsRunning
        Get
            Return Me.itemsRunningField
        End Get
        Set
            Me.itemsRunningField = value
        End Set
    End Property

    ''' <summary>
    ''' Also Nothing on a new instance; the basement and other door states live one level down, in
    ''' CAZTestConfigurationDoorsOpenClosed.
    ''' </summary>
    Public Property DoorsOpenClosed() As CAZTestConfigurationDoorsOpenClosed
        Get
            Return Me.doorsOpenClosedField
        End Get
        Set
            Me.doorsOpenClosedField = value
        End Set
    End Property

    Public Property Pressure() As HPXMLDouble
        Get
            Return Me.pressureField
        End Get
        Set
            Me.pressureField = value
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

    ''' <summary>
    ''' This dataSource belongs to the configuration element only; ItemsRunning and DoorsOpenClosed
    ''' each keep their own dataSource and Specified flag.
    ''' </summary>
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
Partial Public Class CAZTestConfigurationItemsRunning

    ''' <summary>
    ''' Five flags, one for each device whose running state is recorded, written as child elements
    ''' in this field order from BathExhaustFan to AirHandler.
    ''' </summary>
    Private bathExhaustFanField As HPXMLBoolean

    Private kitchenExhaustFanField As HPXMLBoolean

    Private clothesDryerField As HPXMLBoolean

    Private centralVacuumField As HPXMLBoolean

    Private airHandlerField As HPXMLBoolean

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property BathExhaustFan() As HPXMLBoolean
        Get
            Return Me.bathExhaustFanField
        End Get
        Set
            Me.bathExhaustFanField = value
        End Set
    End Property

    Public Property KitchenExhaustFan() As HPXMLBoolean
        Get
            Return Me.kitchenExhaustFanField
        End Get
        Set
            Me.kitchenExhaustFanField = value
        End Set
    End Property

    Public Property ClothesDryer() As HPXMLBoolean
        Get
            Return Me.clothesDryerField
        End Get
        Set
            Me.clothesDryerField = value
        End Set
    End Property

    Public Property CentralVacuum() As HPXMLBoolean
        Get
            Return Me.centralVacuumField
        End Get
        Set
            Me.centralVacuumField = value
        End Set
    End Property

    Public Property AirHandler() As HPXMLBoolean
        Get
            Return Me.airHandlerField
        End Get
        Set
            Me.airHandlerField = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from the enclosing CAZTestConfiguration's dataSource; setting one does not affect
    ''' the other.
    ''' </summary>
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
Partial Public Class CAZTestConfigurationDoorsOpenClosed

    ''' <summary>
    ''' Basement doors and all other doors are recorded separately, each as its own OpenClosed
    ''' value.
    ''' </summary>
    Private basementDoorsField As OpenClosed

    Private otherDoorsField As OpenClosed

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property BasementDoors() As OpenClosed
        Get
            Return Me.basementDoorsField
        End Get
        Set
            Me.basementDoorsField = value
        End Set
    End Property

    Public Property OtherDoors() As OpenClosed
        Get
            Return Me.otherDoorsField
        End Get
        Set
            Me.otherDoorsField = value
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
Partial Public Class CAZDepressurizationLimit

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Like NetPressureChange, the limit is a plain Double written as text, so once serialized an
    ''' unset limit cannot be told apart from a limit of 0.
    ''' </summary>
    Private valueField As Double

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
    Public Property Value() As Double
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class
