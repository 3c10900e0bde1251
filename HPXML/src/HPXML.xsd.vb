''' <summary>
''' Defines classes that XmlSerializer maps to and from heating-equipment elements in the namespace
''' set on each type. They fall into three groups: small wrappers that hold one value as element
''' text plus an optional dataSource attribute, compound elements whose properties become child
''' elements in declaration order, and HeatingSystemType, which holds at most one of eleven
''' equipment elements. Every property stores and returns its private field unchanged, so the XML
''' shape comes only from the attributes. The serializer never writes a dataSource value unless its
''' matching dataSourceSpecified flag is True.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class HeatPumpType

    ''' <summary>
    ''' Holds the value for the dataSource XML attribute. It is ignored on write while
    ''' dataSourceFieldSpecified is False.
    ''' </summary>
    Private dataSourceField As DataSource

    ''' <summary>
    ''' Backing store for dataSourceSpecified. A Boolean field starts at False, so a new instance
    ''' writes no dataSource attribute until a caller sets the flag.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Holds the element's character content, exposed through Value.
    ''' </summary>
    Private valueField As HeatPumpType_simple

    ''' <summary>
    ''' XmlAttribute with no name argument, so the property name becomes the attribute name. The
    ''' value is written as dataSource="..." on the element itself, not as a child element.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML. XmlSerializer still reads it because its name is
    ''' the attribute property's name plus "Specified". If the flag is False on write, the attribute
    ''' is left out even when dataSource holds a value. On read, the serializer sets it True only
    ''' when the attribute was present, which lets a caller tell a missing attribute from a default
    ''' value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' XmlText makes Value the element's text rather than a child element. A HeatPumpType therefore
    ''' serializes as one element with an optional dataSource attribute around the text of Value. No
    ''' ValueSpecified member exists, so the Specified mechanism never drops the text.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As HeatPumpType_simple
        Get
            Return Me.valueField
        End Get
        Set(value As HeatPumpType_simple)
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' A compound element with no XmlText member. Each property without an attribute becomes a child
''' element named after the property, and children are written in declaration order:
''' ExternalResource items, OutdoorTemperature, IndoorTemperature, Capacity,
''' CapacityFractionOfNominal, CapacityDescription, Efficiency, then extension. DebuggerStepThrough,
''' here and on every other class, makes the debugger step over these accessors. Serializable allows
''' runtime serialization of the same fields.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class HeatingPerformanceDataPoint

    ''' <summary>
    ''' Array backing field. When it is Nothing or empty, no ExternalResource elements are written.
    ''' On read, the serializer builds a new array from the repeated elements it finds.
    ''' </summary>
    Private externalResourceField() As ExternalResource

    ''' <summary>
    ''' Outdoor and indoor temperatures share the Temperature type and differ only by element name.
    ''' </summary>
    Private outdoorTemperatureField As Temperature

    Private indoorTemperatureField As Temperature

    Private capacityField As Capacity

    ''' <summary>
    ''' CapacityFractionOfNominal, Capacity and CapacityDescription are independent fields. Setting
    ''' one neither clears nor checks the others.
    ''' </summary>
    Private capacityFractionOfNominalField As FractionGreaterThanOne

    Private capacityDescriptionField As CapacityDescription

    Private efficiencyField As HeatingEfficiencyType

    ''' <summary>
    ''' Holds the extension child, always written last among the elements.
    ''' </summary>
    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' XmlElement on an array with no XmlArray attribute flattens the items. Each item becomes a
    ''' sibling ExternalResource element directly under the data point, with no wrapping element.
    ''' For example, a two-item array writes two consecutive ExternalResource elements ahead of
    ''' OutdoorTemperature.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")> _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set(value As ExternalResource())
            Me.externalResourceField = value
        End Set
    End Property

    ''' <summary>
    ''' The element is named OutdoorTemperature. Swapping this property with IndoorTemperature
    ''' changes the child order in the output.
    ''' </summary>
    Public Property OutdoorTemperature() As Temperature
        Get
            Return Me.outdoorTemperatureField
        End Get
        Set(value As Temperature)
            Me.outdoorTemperatureField = value
        End Set
    End Property

    Public Property IndoorTemperature() As Temperature
        Get
            Return Me.indoorTemperatureField
        End Get
        Set(value As Temperature)
            Me.indoorTemperatureField = value
        End Set
    End Property

    ''' <summary>
    ''' Written as a Capacity child element. The setter takes any value, including Nothing, which
    ''' leaves the element out.
    ''' </summary>
    Public Property Capacity() As Capacity
        Get
            Return Me.capacityField
        End Get
        Set(value As Capacity)
            Me.capacityField = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the value as given. Whatever range the FractionGreaterThanOne type implies is not
    ''' checked here.
    ''' </summary>
    Public Property CapacityFractionOfNominal() As FractionGreaterThanOne
        Get
            Return Me.capacityFractionOfNominalField
        End Get
        Set(value As FractionGreaterThanOne)
            Me.capacityFractionOfNominalField = value
        End Set
    End Property

    Public Property CapacityDescription() As CapacityDescription
        Get
            Return Me.capacityDescriptionField
        End Get
        Set(value As CapacityDescription)
            Me.capacityDescriptionField = value
        End Set
    End Property

    ''' <summary>
    ''' Holds a HeatingEfficiencyType, which writes Units and Value as two nested child elements
    ''' under Efficiency.
    ''' </summary>
    Public Property Efficiency() As HeatingEfficiencyType
        Get
            Return Me.efficiencyField
        End Get
        Set(value As HeatingEfficiencyType)
            Me.efficiencyField = value
        End Set
    End Property

    ''' <summary>
    ''' The bracketed name is still serialized as an element called extension, from the property
    ''' name.
    ''' </summary>
    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set(value As extensionType)
            Me.extensionField = value
        End Set
    End Property

    ''' <summary>
    ''' Attribution on the data point as a whole. Child objects such as Efficiency carry their own
    ''' separate dataSource attributes.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' Same Specified pairing as in the wrapper classes. Set this True together with dataSource, or
    ''' the attribute is dropped on write.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Unlike the single-value wrappers, this class has no XmlText member. Units and Value are both
''' written as child elements, in that order, under the element that holds the efficiency.
''' Attribution can therefore sit at three levels: the data point, this efficiency, and its Units
''' element.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class HeatingEfficiencyType

    ''' <summary>
    ''' Holds a HeatingEfficiencyUnits wrapper. That wrapper serializes its own value as text, so
    ''' the result is a Units element with text content and an optional attribute.
    ''' </summary>
    Private unitsField As HeatingEfficiencyUnits

    ''' <summary>
    ''' Numeric part of the efficiency, kept apart from its units. Nothing here links a Value to a
    ''' Units choice.
    ''' </summary>
    Private valueField As Efficiency

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property Units() As HeatingEfficiencyUnits
        Get
            Return Me.unitsField
        End Get
        Set(value As HeatingEfficiencyUnits)
            Me.unitsField = value
        End Set
    End Property

    ''' <summary>
    ''' This Value has no XmlText attribute, so it becomes a child element named Value. The Value
    ''' property in the wrapper classes becomes text instead; the two names look alike but map
    ''' differently.
    ''' </summary>
    Public Property Value() As Efficiency
        Get
            Return Me.valueField
        End Get
        Set(value As Efficiency)
            Me.valueField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' When False, the efficiency element is written without a dataSource attribute even if
    ''' dataSource was assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Single-value wrapper for the units inside HeatingEfficiencyType: text content from Value plus an
''' optional dataSource attribute. It is the Units child referenced there.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class HeatingEfficiencyUnits

    ''' <summary>
    ''' Attribution for the units text alone, separate from the surrounding efficiency.
    ''' </summary>
    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' The units value that becomes the element's text.
    ''' </summary>
    Private valueField As HeatingEfficiencyUnits_simple

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' Must be True for the dataSource attribute to appear on the Units element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' XmlText writes this value as the Units element's character content. On read, the text is
    ''' converted back to HeatingEfficiencyUnits_simple, and text that does not convert makes
    ''' deserialization fail.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As HeatingEfficiencyUnits_simple
        Get
            Return Me.valueField
        End Get
        Set(value As HeatingEfficiencyUnits_simple)
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Text-plus-attribute wrapper used as the DistrictSteamType child of
''' HeatingSystemTypeDistrictSteam. It has the same three-member shape as the other wrappers:
''' attribute value, its Specified flag, and the text.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class DistrictSteamType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Text content of the DistrictSteamType element.
    ''' </summary>
    Private valueField As DistrictSteamType_simple

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' If a caller sets dataSource but leaves this False, the value stays in memory but is not
    ''' written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Serialized as element text, so the wrapper element has attributes and text but no child
    ''' elements.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As DistrictSteamType_simple
        Get
            Return Me.valueField
        End Get
        Set(value As DistrictSteamType_simple)
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wrapper held by HeatingSystemTypeElectricResistance. The element name there is
''' ElectricDistribution, taken from that property, not from this type's name.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class ElectricDistributionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Text content of the ElectricDistribution element.
    ''' </summary>
    Private valueField As ElectricDistributionType_simple

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' Flags whether dataSource is emitted. After a read, it is True exactly when the attribute
    ''' appeared in the input.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Character content of the element. Setting it does not touch the attribute flag.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As ElectricDistributionType_simple
        Get
            Return Me.valueField
        End Get
        Set(value As ElectricDistributionType_simple)
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wrapper that supplies the BoilerType child, the first element inside a Boiler heating system.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class BoilerType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Text content of the BoilerType element.
    ''' </summary>
    Private valueField As BoilerType_simple

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' Same rule as the other wrappers: the attribute is written only while this is True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written as text. A BoilerType element therefore reads back with Value filled from its
    ''' content and dataSource filled only if the attribute was present.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As BoilerType_simple
        Get
            Return Me.valueField
        End Get
        Set(value As BoilerType_simple)
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' One class serves two element names in HeatingSystemType: FloorFurnace and WallFurnace. An
''' instance does not record which one it is; that comes only from
''' HeatingSystemType.ItemElementName. The seven flags below are written as optional child elements
''' in declaration order, followed by extension.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class WallAndFloorFurnace

    ''' <summary>
    ''' The seven flag fields all use HPXMLBoolean, so each flag is its own element with its own
    ''' content, not a plain Boolean attribute.
    ''' </summary>
    Private sealedCombustionField As HPXMLBoolean

    Private atmosphericBurnerField As HPXMLBoolean

    Private powerBurnerField As HPXMLBoolean

    Private automaticVentDamperField As HPXMLBoolean

    ''' <summary>
    ''' PilotLight and IntermittentIgnitionDevice are independent fields. Nothing here stops both
    ''' from being set.
    ''' </summary>
    Private pilotLightField As HPXMLBoolean

    Private intermittentIgnitionDeviceField As HPXMLBoolean

    Private retentionHeadField As HPXMLBoolean

    ''' <summary>
    ''' Holds the extension child, written after the seven flags.
    ''' </summary>
    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Becomes the first child element, SealedCombustion, when not Nothing.
    ''' </summary>
    Public Property SealedCombustion() As HPXMLBoolean
        Get
            Return Me.sealedCombustionField
        End Get
        Set(value As HPXMLBoolean)
            Me.sealedCombustionField = value
        End Set
    End Property

    Public Property AtmosphericBurner() As HPXMLBoolean
        Get
            Return Me.atmosphericBurnerField
        End Get
        Set(value As HPXMLBoolean)
            Me.atmosphericBurnerField = value
        End Set
    End Property

    Public Property PowerBurner() As HPXMLBoolean
        Get
            Return Me.powerBurnerField
        End Get
        Set(value As HPXMLBoolean)
            Me.powerBurnerField = value
        End Set
    End Property

    Public Property AutomaticVentDamper() As HPXMLBoolean
        Get
            Return Me.automaticVentDamperField
        End Get
        Set(value As HPXMLBoolean)
            Me.automaticVentDamperField = value
        End Set
    End Property

    Public Property PilotLight() As HPXMLBoolean
        Get
            Return Me.pilotLightField
        End Get
        Set(value As HPXMLBoolean)
            Me.pilotLightField = value
        End Set
    End Property

    Public Property IntermittentIgnitionDevice() As HPXMLBoolean
        Get
            Return Me.intermittentIgnitionDeviceField
        End Get
        Set(value As HPXMLBoolean)
            Me.intermittentIgnitionDeviceField = value
        End Set
    End Property

    ''' <summary>
    ''' The last flag element before extension.
    ''' </summary>
    Public Property RetentionHead() As HPXMLBoolean
        Get
            Return Me.retentionHeadField
        End Get
        Set(value As HPXMLBoolean)
            Me.retentionHeadField = value
        End Set
    End Property

    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set(value As extensionType)
            Me.extensionField = value
        End Set
    End Property

    ''' <summary>
    ''' Attribution for the furnace element as a whole, separate from any attribution inside each
    ''' HPXMLBoolean.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Holds at most one heating-equipment element, chosen from eleven names. Item holds the object and
''' ItemElementName names the element, and the serializer uses the two together. On read, both are
''' filled from the element it meets. On write, an Item of Nothing produces no equipment element.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class HeatingSystemType

    ''' <summary>
    ''' Declared as Object. On write, its runtime type must be one of the types listed on Item, or
    ''' serialization fails.
    ''' </summary>
    Private itemField As Object

    ''' <summary>
    ''' Backing store for the choice identifier. An enum field starts at its first member, so it
    ''' must be set explicitly whenever Item is assigned.
    ''' </summary>
    Private itemElementNameField As ItemChoiceType2

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Each XmlElement links an element name to a type, and XmlChoiceIdentifier points at
    ''' ItemElementName to settle ambiguity. This is needed because WallAndFloorFurnace appears
    ''' twice. Example: Item = a WallAndFloorFurnace with ItemElementName = WallFurnace writes a
    ''' WallFurnace element; the same object with FloorFurnace writes a FloorFurnace element. If
    ''' ItemElementName names an element whose listed type differs from Item's runtime type, such as
    ''' Boiler with a WallAndFloorFurnace, the serializer throws.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Boiler", GetType(HeatingSystemTypeBoiler)), _
     System.Xml.Serialization.XmlElementAttribute("DistrictSteam", GetType(HeatingSystemTypeDistrictSteam)), _
     System.Xml.Serialization.XmlElementAttribute("ElectricResistance", GetType(HeatingSystemTypeElectricResistance)), _
     System.Xml.Serialization.XmlElementAttribute("Fireplace", GetType(HeatingSystemTypeFireplace)), _
     System.Xml.Serialization.XmlElementAttribute("FloorFurnace", GetType(WallAndFloorFurnace)), _
     System.Xml.Serialization.XmlElementAttribute("Furnace", GetType(HeatingSystemTypeFurnace)), _
     System.Xml.Serialization.XmlElementAttribute("Other", GetType(HeatingSystemTypeOther)), _
     System.Xml.Serialization.XmlElementAttribute("SolarThermal", GetType(HeatingSystemTypeSolarThermal)), _
     System.Xml.Serialization.XmlElementAttribute("SpaceHeater", GetType(HeatingSystemTypeSpaceHeater)), _
     System.Xml.Serialization.XmlElementAttribute("Stove", GetType(HeatingSystemTypeStove)), _
     System.Xml.Serialization.XmlElementAttribute("WallFurnace", GetType(WallAndFloorFurnace)), _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")> _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set(value As Object)
            Me.itemField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore hides the member from the XML, but XmlChoiceIdentifier finds it by the string
    ''' ItemElementName, so a rename must update that string too. Code reading a heating system
    ''' should branch on this value, not on Item's type, to tell wall furnaces from floor furnaces.
    ''' The serializer requires the type to be an enum whose member names match the element names.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ItemElementName() As ItemChoiceType2
        Get
            Return Me.itemElementNameField
        End Get
        Set(value As ItemChoiceType2)
            Me.itemElementNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' Controls the dataSource attribute on the outer heating-system element, not on the chosen
    ''' equipment element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' AnonymousType marks this as a schema type defined inline inside its parent element, not by name.
''' It is the Item type for the Boiler choice. Children are written in order: BoilerType, then nine
''' flags, then extension. It is the only equipment class here with RotaryCup.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class HeatingSystemTypeBoiler

    ''' <summary>
    ''' The BoilerType child is a wrapper with its own dataSource attribute, separate from this
    ''' class's own.
    ''' </summary>
    Private boilerTypeField As BoilerType

    Private sealedCombustionField As HPXMLBoolean

    ''' <summary>
    ''' CondensingSystem appears here and in the furnace class, but not in WallAndFloorFurnace.
    ''' </summary>
    Private condensingSystemField As HPXMLBoolean

    Private atmosphericBurnerField As HPXMLBoolean

    Private powerBurnerField As HPXMLBoolean

    ''' <summary>
    ''' RotaryCup sits between PowerBurner and AutomaticVentDamper in the output order.
    ''' </summary>
    Private rotaryCupField As HPXMLBoolean

    Private automaticVentDamperField As HPXMLBoolean

    Private pilotLightField As HPXMLBoolean

    Private intermittentIgnitionDeviceField As HPXMLBoolean

    Private retentionHeadField As HPXMLBoolean

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Written as the first child, so the boiler kind comes before the flags in the XML.
    ''' </summary>
    Public Property BoilerType() As BoilerType
        Get
            Return Me.boilerTypeField
        End Get
        Set(value As BoilerType)
            Me.boilerTypeField = value
        End Set
    End Property

    Public Property SealedCombustion() As HPXMLBoolean
        Get
            Return Me.sealedCombustionField
        End Get
        Set(value As HPXMLBoolean)
            Me.sealedCombustionField = value
        End Set
    End Property

    Public Property CondensingSystem() As HPXMLBoolean
        Get
            Return Me.condensingSystemField
        End Get
        Set(value As HPXMLBoolean)
            Me.condensingSystemField = value
        End Set
    End Property

    Public Property AtmosphericBurner() As HPXMLBoolean
        Get
            Return Me.atmosphericBurnerField
        End Get
        Set(value As HPXMLBoolean)
            Me.atmosphericBurnerField = value
        End Set
    End Property

    Public Property PowerBurner() As HPXMLBoolean
        Get
            Return Me.powerBurnerField
        End Get
        Set(value As HPXMLBoolean)
            Me.powerBurnerField = value
        End Set
    End Property

    Public Property RotaryCup() As HPXMLBoolean
        Get
            Return Me.rotaryCupField
        End Get
        Set(value As HPXMLBoolean)
            Me.rotaryCupField = value
        End Set
    End Property

    Public Property AutomaticVentDamper() As HPXMLBoolean
        Get
            Return Me.automaticVentDamperField
        End Get
        Set(value As HPXMLBoolean)
            Me.automaticVentDamperField = value
        End Set
    End Property

    Public Property PilotLight() As HPXMLBoolean
        Get
            Return Me.pilotLightField
        End Get
        Set(value As HPXMLBoolean)
            Me.pilotLightField = value
        End Set
    End Property

    Public Property IntermittentIgnitionDevice() As HPXMLBoolean
        Get
            Return Me.intermittentIgnitionDeviceField
        End Get
        Set(value As HPXMLBoolean)
            Me.intermittentIgnitionDeviceField = value
        End Set
    End Property

    Public Property RetentionHead() As HPXMLBoolean
        Get
            Return Me.retentionHeadField
        End Get
        Set(value As HPXMLBoolean)
            Me.retentionHeadField = value
        End Set
    End Property

    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set(value As extensionType)
            Me.extensionField = value
        End Set
    End Property

    ''' <summary>
    ''' Attribution for the Boiler element as a whole.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Item type for the DistrictSteam choice: one DistrictSteamType child followed by extension.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class HeatingSystemTypeDistrictSteam

    ''' <summary>
    ''' Holds the wrapper, which carries the value as text and has its own optional attribute.
    ''' </summary>
    Private districtSteamTypeField As DistrictSteamType

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property DistrictSteamType() As DistrictSteamType
        Get
            Return Me.districtSteamTypeField
        End Get
        Set(value As DistrictSteamType)
            Me.districtSteamTypeField = value
        End Set
    End Property

    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set(value As extensionType)
            Me.extensionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' Written only when True. This flag is separate from the one inside the DistrictSteamType
    ''' wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Item type for the ElectricResistance choice. Its single descriptive child is written as
''' ElectricDistribution.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class HeatingSystemTypeElectricResistance

    Private electricDistributionField As ElectricDistributionType

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' The property name, not the type name, sets the element name: ElectricDistribution.
    ''' </summary>
    Public Property ElectricDistribution() As ElectricDistributionType
        Get
            Return Me.electricDistributionField
        End Get
        Set(value As ElectricDistributionType)
            Me.electricDistributionField = value
        End Set
    End Property

    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set(value As extensionType)
            Me.extensionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Item type for the Fireplace choice. SmokeEmissionRate comes first, then three burner and
''' ignition flags, then extension.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class HeatingSystemTypeFireplace

    ''' <summary>
    ''' Stored as HPXMLDouble and passed through unchanged. No unit or range is applied here.
    ''' </summary>
    Private smokeEmissionRateField As HPXMLDouble

    Private automaticVentDamperField As HPXMLBoolean

    Private pilotLightField As HPXMLBoolean

    Private intermittentIgnitionDeviceField As HPXMLBoolean

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Becomes the first child element, SmokeEmissionRate.
    ''' </summary>
    Public Property SmokeEmissionRate() As HPXMLDouble
        Get
            Return Me.smokeEmissionRateField
        End Get
        Set(value As HPXMLDouble)
            Me.smokeEmissionRateField = value
        End Set
    End Property

    Public Property AutomaticVentDamper() As HPXMLBoolean
        Get
            Return Me.automaticVentDamperField
        End Get
        Set(value As HPXMLBoolean)
            Me.automaticVentDamperField = value
        End Set
    End Property

    Public Property PilotLight() As HPXMLBoolean
        Get
            Return Me.pilotLightField
        End Get
        Set(value As HPXMLBoolean)
            Me.pilotLightField = value
        End Set
    End Property

    Public Property IntermittentIgnitionDevice() As HPXMLBoolean
        Get
            Return Me.intermittentIgnitionDeviceField
        End Get
        Set(value As HPXMLBoolean)
            Me.intermittentIgnitionDeviceField = value
        End Set
    End Property

    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set(value As extensionType)
            Me.extensionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Item type for the Furnace choice. It repeats the WallAndFloorFurnace flags and adds
''' CondensingSystem as the second child. Because the two are separate classes, a change to one flag
''' set does not affect the other.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class HeatingSystemTypeFurnace

    Private sealedCombustionField As HPXMLBoolean

    ''' <summary>
    ''' CondensingSystem is what sets this class apart from WallAndFloorFurnace.
    ''' </summary>
    Private condensingSystemField As HPXMLBoolean

    Private atmosphericBurnerField As HPXMLBoolean

    Private powerBurnerField As HPXMLBoolean

    Private automaticVentDamperField As HPXMLBoolean

    Private pilotLightField As HPXMLBoolean

    Private intermittentIgnitionDeviceField As HPXMLBoolean

    Private retentionHeadField As HPXMLBoolean

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' First child element, written before CondensingSystem.
    ''' </summary>
    Public Property SealedCombustion() As HPXMLBoolean
        Get
            Return Me.sealedCombustionField
        End Get
        Set(value As HPXMLBoolean)
            Me.sealedCombustionField = value
        End Set
    End Property

    Public Property CondensingSystem() As HPXMLBoolean
        Get
            Return Me.condensingSystemField
        End Get
        Set(value As HPXMLBoolean)
            Me.condensingSystemField = value
        End Set
    End Property

    Public Property AtmosphericBurner() As HPXMLBoolean
        Get
            Return Me.atmosphericBurnerField
        End Get
        Set(value As HPXMLBoolean)
            Me.atmosphericBurnerField = value
        End Set
    End Property

    Public Property PowerBurner() As HPXMLBoolean
        Get
            Return Me.powerBurnerField
        End Get
        Set(value As HPXMLBoolean)
            Me.powerBurnerField = value
        End Set
    End Property

    Public Property AutomaticVentDamper() As HPXMLBoolean
        Get
            Return Me.automaticVentDamperField
        End Get
        Set(value As HPXMLBoolean)
            Me.automaticVentDamperField = value
        End Set
    End Property

    Public Property PilotLight() As HPXMLBoolean
        Get
            Return Me.pilotLightField
        End Get
        Set(value As HPXMLBoolean)
            Me.pilotLightField = value
        End Set
    End Property

    Public Property IntermittentIgnitionDevice() As HPXMLBoolean
        Get
            Return Me.intermittentIgnitionDeviceField
        End Get
        Set(value As HPXMLBoolean)
            Me.intermittentIgnitionDeviceField = value
        End Set
    End Property

    Public Property RetentionHead() As HPXMLBoolean
        Get
            Return Me.retentionHeadField
        End Get
        Set(value As HPXMLBoolean)
            Me.retentionHeadField = value
        End Set
    End Property

    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set(value As extensionType)
            Me.extensionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Item type for the Other choice. Its only descriptive child is a Description element.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class HeatingSystemTypeOther

    ''' <summary>
    ''' Free-text description held as HPXMLString.
    ''' </summary>
    Private descriptionField As HPXMLString

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Written as a Description child, followed only by extension.
    ''' </summary>
    Public Property Description() As HPXMLString
        Get
            Return Me.descriptionField
        End Get
        Set(value As HPXMLString)
            Me.descriptionField = value
        End Set
    End Property

    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set(value As extensionType)
            Me.extensionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Item type for the SolarThermal choice. It points to a solar thermal system through a
''' LocalReference instead of holding that system's data.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class HeatingSystemTypeSolarThermal

    ''' <summary>
    ''' Stores only the reference object.
    ''' </summary>
    Private solarThermalSystemField As LocalReference

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Written as a SolarThermalSystem element. The serializer does not check that the referenced
    ''' system exists.
    ''' </summary>
    Public Property SolarThermalSystem() As LocalReference
        Get
            Return Me.solarThermalSystemField
        End Get
        Set(value As LocalReference)
            Me.solarThermalSystemField = value
        End Set
    End Property

    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set(value As extensionType)
            Me.extensionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Item type for the SpaceHeater choice: four flags, then extension. It has no sealed-combustion or
''' condensing flags.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class HeatingSystemTypeSpaceHeater

    Private atmosphericBurnerField As HPXMLBoolean

    Private automaticVentDamperField As HPXMLBoolean

    Private pilotLightField As HPXMLBoolean

    Private intermittentIgnitionDeviceField As HPXMLBoolean

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' First child element; the output order follows these declarations.
    ''' </summary>
    Public Property AtmosphericBurner() As HPXMLBoolean
        Get
            Return Me.atmosphericBurnerField
        End Get
        Set(value As HPXMLBoolean)
            Me.atmosphericBurnerField = value
        End Set
    End Property

    Public Property AutomaticVentDamper() As HPXMLBoolean
        Get
            Return Me.automaticVentDamperField
        End Get
        Set(value As HPXMLBoolean)
            Me.automaticVentDamperField = value
        End Set
    End Property

    Public Property PilotLight() As HPXMLBoolean
        Get
            Return Me.pilotLightField
        End Get
        Set(value As HPXMLBoolean)
            Me.pilotLightField = value
        End Set
    End Property

    Public Property IntermittentIgnitionDevice() As HPXMLBoolean
        Get
            Return Me.intermittentIgnitionDeviceField
        End Get
        Set(value As HPXMLBoolean)
            Me.intermittentIgnitionDeviceField = value
        End Set
    End Property

    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set(value As extensionType)
            Me.extensionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Item type for the Stove choice. It is the Fireplace layout plus an AtmosphericBurner flag placed
''' right after SmokeEmissionRate.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class HeatingSystemTypeStove

    ''' <summary>
    ''' Emission-rate figure stored as HPXMLDouble, with no conversion here.
    ''' </summary>
    Private smokeEmissionRateField As HPXMLDouble

    Private atmosphericBurnerField As HPXMLBoolean

    Private automaticVentDamperField As HPXMLBoolean

    Private pilotLightField As HPXMLBoolean

    Private intermittentIgnitionDeviceField As HPXMLBoolean

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property SmokeEmissionRate() As HPXMLDouble
        Get
            Return Me.smokeEmissionRateField
        End Get
        Set(value As HPXMLDouble)
            Me.smokeEmissionRateField = value
        End Set
    End Property

    ''' <summary>
    ''' This flag is what separates the Stove layout from the Fireplace layout.
    ''' </summary>
    Public Property AtmosphericBurner() As HPXMLBoolean
        Get
            Return Me.atmosphericBurnerField
        End Get
        Set(value As HPXMLBoolean)
            Me.atmosphericBurnerField = value
        End Set
    End Property

    Public Property AutomaticVentDamper() As HPXMLBoolean
        Get
            Return Me.automaticVentDamperField
        End Get
        Set(value As HPXMLBoolean)
            Me.automaticVentDamperField = value
        End Set
    End Property

    Public Property PilotLight() As HPXMLBoolean
        Get
            Return Me.pilotLightField
        End Get
        Set(value As HPXMLBoolean)
            Me.pilotLightField = value
        End Set
    End Property

    Public Property IntermittentIgnitionDevice() As HPXMLBoolean
        Get
            Return Me.intermittentIgnitionDeviceField
        End Get
        Set(value As HPXMLBoolean)
            Me.intermittentIgnitionDeviceField = value
        End Set
    End Property

    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set(value As extensionType)
            Me.extensionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Single-value wrapper whose text is an Integer, with the usual optional dataSource attribute.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class MERV

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' An Integer field starts at 0. A new MERV that is written without setting Value produces the
    ''' text 0.
    ''' </summary>
    Private valueField As Integer

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' The only optional part of this element. Value itself is always written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' XmlText on an Integer writes the number as the element's text, so Value = 13 gives the
    ''' content 13. On read, text that does not parse as an integer makes deserialization fail. The
    ''' setter accepts any Integer, including negatives.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As Integer
        Get
            Return Me.valueField
        End Get
        Set(value As Integer)
            Me.valueField = value
        End Set
    End Property
End Class
