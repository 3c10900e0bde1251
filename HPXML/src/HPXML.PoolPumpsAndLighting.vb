' Defines data classes that XmlSerializer maps to and from XML elements for pool and spa pumps,
' cleaners and heaters, and for lighting types and their properties. Most classes wrap a single
' value written as element text, together with an optional dataSource attribute whose paired
' Boolean dataSourceSpecified property controls whether the attribute is written. Container
' classes such as the pump speed, cleaner, heater and fluorescent tube classes hold those wrappers
' as child elements. To build a document, create the wrappers, set Value, and assign them to the
' container properties. No class has logic: each getter and setter reads or writes its backing
' field directly, and nothing checks ranges or nulls. LightingType holds one of six lighting
' subclasses in an Object-typed Item, and the runtime type of Item selects the element name.
Imports System.ComponentModel
Imports System.Xml.Serialization


''' <summary>
''' Wraps a PoolPump3rdPartyCertification_simple value as element text, with an optional dataSource
''' attribute on the same element. There are no child elements, so the serialized form is one
''' element holding one attribute at most and its text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class PoolPump3rdPartyCertification
    
    ''' <summary>
    ''' Backing store for the dataSource attribute. Assigning it alone does not put the attribute in
    ''' the output; dataSourceFieldSpecified must also be True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Defaults to False on a new instance, so dataSource is omitted unless a caller sets
    ''' dataSourceSpecified. When reading, the serializer sets it to True only if the attribute is
    ''' present in the input.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As PoolPump3rdPartyCertification_simple
    
    ''' <summary>
    ''' XmlAttribute makes the serializer write this property on the wrapper's own element as an
    ''' attribute, not as a child element.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML itself. XmlSerializer recognizes the Specified
    ''' suffix paired with dataSource and uses the flag to decide whether that attribute is written.
    ''' On read, it sets the flag when the attribute appears.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlText makes the serializer write Value as the text content of this element rather than as
    ''' a nested element, so the certification appears directly between the element's tags.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As PoolPump3rdPartyCertification_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Same attribute-plus-text shape as the certification wrapper, but the text is a Double. Double
''' cannot be null, so a new instance serializes with 0 as its text unless Value is assigned.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class Efficiency
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Zero by default. XmlSerializer formats a Double with invariant culture, so 0.85 is written
    ''' as 0.85 even on a machine whose decimal separator is a comma.
    ''' </summary>
    Private valueField As Double
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' When reading, text that is not a valid xs:double, such as 85%, makes deserialization throw
    ''' rather than leave Value at zero. Whitespace around a number is tolerated by the XML number
    ''' parser.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As Double
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a PoolPumpSpeedSetting_simple value as element text with an optional dataSource attribute.
''' It follows the same Specified rule as the other wrappers here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class PoolPumpSpeedSetting
    
    ''' <summary>
    ''' Written as an attribute only while dataSourceFieldSpecified is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As PoolPumpSpeedSetting_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The speed setting becomes the element's text. Unlike dataSource, it has no Specified
    ''' partner, so the serializer has no separate switch for leaving it out.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As PoolPumpSpeedSetting_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a Double as element text with an optional dataSource attribute.
''' PoolSpaTypePumpsPumpPumpSpeed uses it for its Power child.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class Power
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored as given, with no unit conversion or sign check, so a negative reading would
    ''' serialize unchanged.
    ''' </summary>
    Private valueField As Double
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As Double
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Groups the readings for one pump speed: power, nominal motor speed, flow rate and daily run
''' hours. Each of these is a wrapper element carrying its own optional dataSource, independent of
''' the dataSource attribute on this element. AnonymousType:=true marks the class as modelling an
''' element nested inside another element rather than a named schema type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class PoolSpaTypePumpsPumpPumpSpeed
    
    ''' <summary>
    ''' Every child field starts as Nothing. A Nothing child is left out of the output, and a child
    ''' missing from the input stays Nothing after reading, so callers must test for Nothing before
    ''' reading Power.Value.
    ''' </summary>
    Private powerField As Power
    
    Private motorNominalSpeedField As Speed
    
    Private flowRateField As FlowRate
    
    Private hoursPerDayField As HoursPerDay
    
    ''' <summary>
    ''' Holds an optional extension element. Nothing means none is written.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Controls the dataSource attribute on this element only; the child wrappers have their own
    ''' flags.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' With no XmlAttribute or XmlText attribute, each property here becomes a child element named
    ''' after the property. For example, Power is written as a Power element whose text is the
    ''' wrapper's Double.
    ''' </summary>
    Public Property Power() As Power
        Get
            Return Me.powerField
        End Get
        Set
            Me.powerField = value
        End Set
    End Property
    
    Public Property MotorNominalSpeed() As Speed
        Get
            Return Me.motorNominalSpeedField
        End Get
        Set
            Me.motorNominalSpeedField = value
        End Set
    End Property
    
    Public Property FlowRate() As FlowRate
        Get
            Return Me.flowRateField
        End Get
        Set
            Me.flowRateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning the same HoursPerDay instance to two owners shares it, so a later change to Value
    ''' shows up under both elements.
    ''' </summary>
    Public Property HoursPerDay() As HoursPerDay
        Get
            Return Me.hoursPerDayField
        End Get
        Set
            Me.hoursPerDayField = value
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
    ''' Written as an attribute of this pump speed element, separate from any dataSource set on the
    ''' Power, Speed, FlowRate or HoursPerDay wrappers.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Double text wrapper with an optional dataSource attribute, used here for the pump speed's
''' MotorNominalSpeed child.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class Speed
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As Double
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as the element's text. The value is not range-checked, so zero or a negative speed
    ''' passes through unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As Double
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Double text wrapper with an optional dataSource attribute, used as the pump speed's FlowRate
''' child.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class FlowRate
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As Double
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Zero when never assigned. Because a Double is always written, an unset flow rate appears as
    ''' 0 in the output, not as an absent element, as long as the FlowRate wrapper itself is
    ''' assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As Double
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Double text wrapper with an optional dataSource attribute, shared as a type by the pump speed,
''' cleaner and heater classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class HoursPerDay
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As Double
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing limits the value to a day's length, so 30 is stored and written as it is.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As Double
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Pairs a unit with a number for a pump load. Unlike the text wrappers, both properties lack
''' XmlText and XmlAttribute, so Units and Value are written as two child elements, and the class
''' has no dataSource attribute of its own.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class PoolSpaTypePumpsPumpLoad
    
    ''' <summary>
    ''' Nothing by default. Nothing ties Units to Value, so either may be present without the other,
    ''' and a reader must check both before interpreting the number.
    ''' </summary>
    Private unitsField As PlugLoadUnits
    
    ''' <summary>
    ''' Value is an HPXMLDouble element rather than a bare Double, so it is Nothing until assigned
    ''' and is omitted while Nothing.
    ''' </summary>
    Private valueField As HPXMLDouble
    
    Public Property Units() As PlugLoadUnits
        Get
            Return Me.unitsField
        End Get
        Set
            Me.unitsField = value
        End Set
    End Property
    
    Public Property Value() As HPXMLDouble
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Describes a pool or spa cleaner: identifiers, external resource links, a connected device, the
''' cleaner type and daily run hours. These are child elements, plus an optional dataSource
''' attribute on the cleaner element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class PoolSpaTypeCleaner
    
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' An array field that is Nothing by default. While it is Nothing, no ExternalResource elements
    ''' are written. On read, the serializer builds an array sized to the number of elements found.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    Private connectedDeviceField As ConnectedDevice
    
    Private typeField As PoolCleanerType
    
    Private hoursPerDayField As HoursPerDay
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlElement with the name ExternalResource writes each array item as its own sibling element
    ''' directly under the cleaner, with no wrapping element. For example, a three-item array yields
    ''' three consecutive ExternalResource elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property
    
    Public Property ConnectedDevice() As ConnectedDevice
        Get
            Return Me.connectedDeviceField
        End Get
        Set
            Me.connectedDeviceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The cleaner kind is held in a PoolCleanerType wrapper, so it travels as element text with
    ''' its own optional dataSource attribute.
    ''' </summary>
    Public Property Type() As PoolCleanerType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property HoursPerDay() As HoursPerDay
        Get
            Return Me.hoursPerDayField
        End Get
        Set
            Me.hoursPerDayField = value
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a PoolCleanerType_simple value as element text with an optional dataSource attribute. The
''' cleaner class uses it for its Type child.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class PoolCleanerType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As PoolCleanerType_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as the element's text. It has no Specified flag of its own.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As PoolCleanerType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Describes a pool or spa heater with the same identifier, resource, device, type and hours
''' children as the cleaner, plus a Load child. All of these are child elements, with an optional
''' dataSource attribute on the heater element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class PoolSpaTypeHeater
    
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' Nothing by default, in which case no ExternalResource elements are written. Setting it to an
    ''' empty array also writes none.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    Private connectedDeviceField As ConnectedDevice
    
    Private typeField As PoolHeaterType
    
    Private hoursPerDayField As HoursPerDay
    
    ''' <summary>
    ''' Uses PoolSpaTypeHeaterLoad, which pairs PoolHeaterUnits with a number, whereas the pump load
    ''' class pairs PlugLoadUnits with a number. The two load classes are not interchangeable.
    ''' </summary>
    Private loadField As PoolSpaTypeHeaterLoad
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each array item is serialized as a separate ExternalResource element directly under the
    ''' heater.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property
    
    Public Property ConnectedDevice() As ConnectedDevice
        Get
            Return Me.connectedDeviceField
        End Get
        Set
            Me.connectedDeviceField = value
        End Set
    End Property
    
    Public Property Type() As PoolHeaterType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property HoursPerDay() As HoursPerDay
        Get
            Return Me.hoursPerDayField
        End Get
        Set
            Me.hoursPerDayField = value
        End Set
    End Property
    
    Public Property Load() As PoolSpaTypeHeaterLoad
        Get
            Return Me.loadField
        End Get
        Set
            Me.loadField = value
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a PoolHeaterType_simple value as element text with an optional dataSource attribute, for
''' the heater's Type child.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class PoolHeaterType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Sent as text, with no Specified partner.
    ''' </summary>
    Private valueField As PoolHeaterType_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As PoolHeaterType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Heater load, with units and magnitude as two child elements and no dataSource attribute. Both
''' start as Nothing and are written only when assigned.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class PoolSpaTypeHeaterLoad
    
    ''' <summary>
    ''' Holds a PoolHeaterUnits wrapper, whose element carries only text.
    ''' </summary>
    Private unitsField As PoolHeaterUnits
    
    Private valueField As HPXMLDouble
    
    Public Property Units() As PoolHeaterUnits
        Get
            Return Me.unitsField
        End Get
        Set
            Me.unitsField = value
        End Set
    End Property
    
    Public Property Value() As HPXMLDouble
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Unlike the other text wrappers here, it has no dataSource attribute, so its element holds only
''' the text of Value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class PoolHeaterUnits
    
    Private valueField As PoolHeaterUnits_simple
    
    ''' <summary>
    ''' The whole content of the element comes from this property. Changing the attribute to
    ''' XmlElement would nest the value in a child element and alter the format.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As PoolHeaterUnits_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a LightingControls_simple value as element text with an optional dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class LightingControls
    
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' False by default, so the dataSource attribute is left out until a caller sets it to True.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As LightingControls_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As LightingControls_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a LightingFixtureThirdPartyCertification_simple value as element text with an optional
''' dataSource attribute. It is a separate class from LightingThirdPartyCertification, so the two
''' cannot be assigned to each other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class LightingFixtureThirdPartyCertification
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As LightingFixtureThirdPartyCertification_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As LightingFixtureThirdPartyCertification_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a LightingDailyHours_simple value as element text with an optional dataSource attribute.
''' Its value type differs from the Double used by HoursPerDay.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class LightingDailyHours
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As LightingDailyHours_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as the element's text. Any limits on the value come from the
    ''' LightingDailyHours_simple type, not from this property.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As LightingDailyHours_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a LightingThirdPartyCertification_simple value as element text with an optional dataSource
''' attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class LightingThirdPartyCertification
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As LightingThirdPartyCertification_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As LightingThirdPartyCertification_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a SodiumLight_Pressure_simple value as element text with an optional dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class SodiumLight_Pressure
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As SodiumLight_Pressure_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As SodiumLight_Pressure_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a FluorescentBallastType_simple value as element text with an optional dataSource
''' attribute. LightingTypeFluorescentTube uses it for its BallastType child.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class FluorescentBallastType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As FluorescentBallastType_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As FluorescentBallastType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a FluorescentTubeType_simple value as element text with an optional dataSource attribute,
''' for LightingTypeFluorescentTube's TubeType child.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class FluorescentTubeType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As FluorescentTubeType_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As FluorescentTubeType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds exactly one lighting technology chosen from six classes, plus an optional dataSource
''' attribute on the LightingType element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class LightingType
    
    ''' <summary>
    ''' Typed as Object so it can hold any of the six subtype classes listed on Item. Nothing means
    ''' no child element is written.
    ''' </summary>
    Private itemField As Object
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Each XmlElement pairs an element name with a class. On write, the runtime type of Item
    ''' selects the name; for example, a LightingTypeFluorescentTube instance is written as
    ''' FluorescentTube. On read, the element name selects the class to create. An object of any
    ''' other type compiles but makes serialization throw.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CompactFluorescent", GetType(LightingTypeCompactFluorescent)),  _
     System.Xml.Serialization.XmlElementAttribute("FluorescentTube", GetType(LightingTypeFluorescentTube)),  _
     System.Xml.Serialization.XmlElementAttribute("HighIntensityDischarge", GetType(LightingTypeHighIntensityDischarge)),  _
     System.Xml.Serialization.XmlElementAttribute("Incandescent", GetType(LightingTypeIncandescent)),  _
     System.Xml.Serialization.XmlElementAttribute("LightEmittingDiode", GetType(LightingTypeLightEmittingDiode)),  _
     System.Xml.Serialization.XmlElementAttribute("Other", GetType(LightingTypeOther))>  _
    Public Property Item() As Object
        Get
            ' Callers must test the runtime type, for example with TypeOf Item Is
            ' LightingTypeLightEmittingDiode, before casting to reach subtype members.
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Carries no lighting data of its own. Being assigned to LightingType.Item marks the type, so an
''' instance with nothing set serializes as an empty CompactFluorescent element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class LightingTypeCompactFluorescent
    
    ''' <summary>
    ''' Optional extension content. Nothing means no extension element is written.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Fluorescent tube subtype, with tube and ballast kinds each held in a text wrapper that carries
''' its own dataSource. A Nothing wrapper is omitted, so either kind may be absent on read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class LightingTypeFluorescentTube
    
    ''' <summary>
    ''' Nothing until assigned. Reading TubeType.Value without a check fails when the element was
    ''' absent.
    ''' </summary>
    Private tubeTypeField As FluorescentTubeType
    
    Private ballastTypeField As FluorescentBallastType
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property TubeType() As FluorescentTubeType
        Get
            Return Me.tubeTypeField
        End Get
        Set
            Me.tubeTypeField = value
        End Set
    End Property
    
    Public Property BallastType() As FluorescentBallastType
        Get
            Return Me.ballastTypeField
        End Get
        Set
            Me.ballastTypeField = value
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' High-intensity discharge subtype whose detail lives in a LightingTypeHighIntensityDischargeType
''' child element, with an optional extension and a dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>  _
<System.SerializableAttribute()>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class LightingTypeHighIntensityDischarge
    
    ''' <summary>
    ''' Nothing by default, in which case no Type child is written. The discharge kind is then
    ''' absent from the output.
    ''' </summary>
    Private typeField As LightingTypeHighIntensityDischargeType
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property Type() As LightingTypeHighIntensityDischargeType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Governs only this subtype element's dataSource attribute. The enclosing LightingType has its
    ''' own separate flag.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class
