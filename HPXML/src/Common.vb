' Maps appliance, electric-vehicle charging, battery, electric panel and photovoltaic elements of
' an XML schema namespace onto classes that System.Xml.Serialization.XmlSerializer can read and
' write. Most classes are small wrappers that pair a Value, written as element text, with an
' optional dataSource attribute whose presence is governed by a companion dataSourceSpecified
' flag. The larger classes (DishwasherInfoType, ClothesDryerInfoType, ElectricPanelType) hold
' those wrappers as child elements, so a document is built by filling wrappers first and then
' assigning them to the parent's properties. No member does more than store and return its backing
' field, so the XML shape comes only from the serialization attributes; Option Strict Off also
' lets this file use implicit narrowing conversions.
Option Strict Off
Option Explicit On

''' <summary>
''' Places the class in the schema namespace through XmlType; members inherited from
''' ApplianceTypeSummaryInfo are written before the ones declared here, which follow in declaration
''' order. DebuggerStepThrough makes the debugger step over these plain accessors, and Serializable
''' matters only to runtime serialization, not to XmlSerializer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class DishwasherInfoType
    Inherits ApplianceTypeSummaryInfo

    ''' <summary>
    ''' Holds the one reference that may appear under either of two element names; which name
    ''' applies is kept separately in itemElementNameField, not in this value.
    ''' </summary>
    Private itemField As LocalReference

    ''' <summary>
    ''' Selector for Item's element name: the serializer sets it on reading and reads it on writing,
    ''' so it must stay paired with itemField.
    ''' </summary>
    Private itemElementNameField As ItemChoiceType1

    Private typeField As DishwasherType

    Private locationField As RefrigeratorLocation

    Private fuelField As FuelType

    Private heatDryDefaultOffField As HPXMLBoolean

    Private auxillaryWaterHeaterDefaultOffField As HPXMLBoolean

    Private ratedAnnualkWhField As RatedAnnualkWh

    Private energyFactorField As EnergyFactor

    Private ratedWaterGalPerCycleField As RatedWaterGalPerCycle

    Private placeSettingCapacityField As IntegerGreaterThanZero

    Private usageField As HPXMLDouble

    Private labelElectricRateField As HPXMLDoubleGreaterThanZero

    Private labelGasRateField As HPXMLDoubleGreaterThanZero

    Private labelAnnualGasCostField As HPXMLDoubleGreaterThanZero

    Private labelUsageField As HPXMLDoubleGreaterThanZero

    Private extensionField As extensionType

    ''' <summary>
    ''' Both allowed elements use the same LocalReference type, so the serializer cannot choose
    ''' between them by type; XmlChoiceIdentifier makes it consult ItemElementName to pick the
    ''' element name when writing and fill ItemElementName when reading. Whenever Item is assigned,
    ''' ItemElementName must be set to match, or the reference is written under whatever name the
    ''' selector currently holds.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("AttachedToHotWaterDistribution", GetType(LocalReference)),  _
     System.Xml.Serialization.XmlElementAttribute("AttachedToWaterHeatingSystem", GetType(LocalReference)),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>  _
    Public Property Item() As LocalReference
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the selector out of the document. The serializer finds it through the string
    ''' "ItemElementName" in the attribute above, so renaming this property without changing that
    ''' string breaks the choice mapping.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ItemElementName() As ItemChoiceType1
        Get
            Return Me.itemElementNameField
        End Get
        Set
            Me.itemElementNameField = value
        End Set
    End Property

    ''' <summary>
    ''' With no XML attribute, this becomes a child element named Type whose content comes from the
    ''' DishwasherType wrapper: its Value as text plus an optional dataSource attribute.
    ''' </summary>
    Public Property Type() As DishwasherType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property

    ''' <summary>
    ''' The element name comes from the property, so it is written as Location even though its
    ''' content type is RefrigeratorLocation.
    ''' </summary>
    Public Property Location() As RefrigeratorLocation
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property

    Public Property Fuel() As FuelType
        Get
            Return Me.fuelField
        End Get
        Set
            Me.fuelField = value
        End Set
    End Property

    ''' <summary>
    ''' HeatDryDefaultOff and AuxillaryWaterHeaterDefaultOff are independent elements; leaving
    ''' either as Nothing omits that element entirely instead of writing a false value.
    ''' </summary>
    Public Property HeatDryDefaultOff() As HPXMLBoolean
        Get
            Return Me.heatDryDefaultOffField
        End Get
        Set
            Me.heatDryDefaultOffField = value
        End Set
    End Property

    Public Property AuxillaryWaterHeaterDefaultOff() As HPXMLBoolean
        Get
            Return Me.auxillaryWaterHeaterDefaultOffField
        End Get
        Set
            Me.auxillaryWaterHeaterDefaultOffField = value
        End Set
    End Property

    ''' <summary>
    ''' The element takes its name from the property, RatedAnnualkWh, and its content from the class
    ''' of the same name; renaming the property renames the element.
    ''' </summary>
    Public Property RatedAnnualkWh() As RatedAnnualkWh
        Get
            Return Me.ratedAnnualkWhField
        End Get
        Set
            Me.ratedAnnualkWhField = value
        End Set
    End Property

    ''' <summary>
    ''' Here EnergyFactor uses the EnergyFactor wrapper class, while ClothesDryerInfoType declares
    ''' its EnergyFactor as HPXMLDoubleGreaterThanZero, so values cannot be assigned between the two
    ''' appliances without conversion.
    ''' </summary>
    Public Property EnergyFactor() As EnergyFactor
        Get
            Return Me.energyFactorField
        End Get
        Set
            Me.energyFactorField = value
        End Set
    End Property

    Public Property RatedWaterGalPerCycle() As RatedWaterGalPerCycle
        Get
            Return Me.ratedWaterGalPerCycleField
        End Get
        Set
            Me.ratedWaterGalPerCycleField = value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores whatever it receives, including Nothing; any lower bound suggested by
    ''' IntegerGreaterThanZero is not enforced in this class.
    ''' </summary>
    Public Property PlaceSettingCapacity() As IntegerGreaterThanZero
        Get
            Return Me.placeSettingCapacityField
        End Get
        Set
            Me.placeSettingCapacityField = value
        End Set
    End Property

    ''' <summary>
    ''' Usage is an HPXMLDouble, whereas the four Label values below are HPXMLDoubleGreaterThanZero;
    ''' any difference in allowed range lives only in those types.
    ''' </summary>
    Public Property Usage() As HPXMLDouble
        Get
            Return Me.usageField
        End Get
        Set
            Me.usageField = value
        End Set
    End Property

    ''' <summary>
    ''' Each Label value maps to its own element, and all four are optional in practice because a
    ''' Nothing reference writes no element.
    ''' </summary>
    Public Property LabelElectricRate() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.labelElectricRateField
        End Get
        Set
            Me.labelElectricRateField = value
        End Set
    End Property

    Public Property LabelGasRate() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.labelGasRateField
        End Get
        Set
            Me.labelGasRateField = value
        End Set
    End Property

    Public Property LabelAnnualGasCost() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.labelAnnualGasCostField
        End Get
        Set
            Me.labelAnnualGasCostField = value
        End Set
    End Property

    Public Property LabelUsage() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.labelUsageField
        End Get
        Set
            Me.labelUsageField = value
        End Set
    End Property

    ''' <summary>
    ''' Holds extension content under an element named extension, lower case exactly as the property
    ''' name, since no XmlElement attribute overrides it.
    ''' </summary>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a DishwasherType_simple value as the element's text with an optional dataSource attribute
''' on the same element; the wrapper classes that follow repeat this three-member pattern with other
''' value types.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class DishwasherType

    ''' <summary>
    ''' Written as the dataSource attribute only while dataSourceSpecified is True; assigning this
    ''' field alone does not make the attribute appear.
    ''' </summary>
    Private dataSourceField As DataSource

    ''' <summary>
    ''' Companion flag matched to dataSource by its Specified suffix; on reading, the serializer
    ''' sets it True when the attribute is present and leaves it False otherwise.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As DishwasherType_simple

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
    ''' XmlIgnore keeps the flag itself out of the document; the serializer links it to dataSource
    ''' purely by naming convention, so both names must change together.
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
    ''' XmlText makes Value the character content of the element, so the element carries no child
    ''' elements, only this text next to the optional attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As DishwasherType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Same wrapper pattern with a Double value; because Double is a value type with no Specified flag,
''' the text is written on every serialization, so an instance whose Value was never set serializes
''' as 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class EnergyFactor

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Starts at 0 and has no flag to suppress it, unlike dataSourceField.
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
    ''' The serializer formats the Double culture-invariantly, so 0.65 is written as 0.65 even on a
    ''' machine whose locale uses a decimal comma, and reading parses it the same way.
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
''' Same Double-as-text shape as EnergyFactor; no unit attribute is declared, so only the number is
''' stored.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class RatedWaterGalPerCycle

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
    ''' The setter accepts zero, negative, NaN or infinite values alike; nothing in this class
    ''' limits the range.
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
''' Also derives from ApplianceTypeSummaryInfo, so base members precede these in output; unlike
''' DishwasherInfoType it has no choice element, and its fuel element is named FuelType rather than
''' Fuel.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class ClothesDryerInfoType
    Inherits ApplianceTypeSummaryInfo

    Private typeField As ClothesDryerType

    Private locationField As LaundryMachineLocation

    Private fuelTypeField As FuelType

    Private usageField As HPXMLDouble

    Private energyFactorField As HPXMLDoubleGreaterThanZero

    Private combinedEnergyFactorField As HPXMLDoubleGreaterThanZero

    ''' <summary>
    ''' Array-valued field; both Nothing and an empty array produce no ControlType elements when
    ''' written.
    ''' </summary>
    Private controlTypeField() As ClothesDryerControlType

    Private ventedField As HPXMLBoolean

    Private ventedFlowRateField As FlowRate

    Private extensionField As extensionType

    Public Property Type() As ClothesDryerType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property

    Public Property Location() As LaundryMachineLocation
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property

    ''' <summary>
    ''' Property and type share the name FuelType, so the element written is FuelType, which differs
    ''' from the Fuel element of DishwasherInfoType.
    ''' </summary>
    Public Property FuelType() As FuelType
        Get
            Return Me.fuelTypeField
        End Get
        Set
            Me.fuelTypeField = value
        End Set
    End Property

    Public Property Usage() As HPXMLDouble
        Get
            Return Me.usageField
        End Get
        Set
            Me.usageField = value
        End Set
    End Property

    ''' <summary>
    ''' EnergyFactor and CombinedEnergyFactor are stored separately; setting one neither derives nor
    ''' clears the other.
    ''' </summary>
    Public Property EnergyFactor() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.energyFactorField
        End Get
        Set
            Me.energyFactorField = value
        End Set
    End Property

    Public Property CombinedEnergyFactor() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.combinedEnergyFactorField
        End Get
        Set
            Me.combinedEnergyFactorField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlElement on an array writes each entry as its own ControlType element directly under the
    ''' dryer element with no wrapping element, so an array of two entries yields two sibling
    ''' ControlType elements, and reading gathers them back in document order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ControlType")>  _
    Public Property ControlType() As ClothesDryerControlType()
        Get
            Return Me.controlTypeField
        End Get
        Set
            Me.controlTypeField = value
        End Set
    End Property

    ''' <summary>
    ''' Vented and VentedFlowRate are not tied together here; a flow rate can be stored while Vented
    ''' is Nothing or false.
    ''' </summary>
    Public Property Vented() As HPXMLBoolean
        Get
            Return Me.ventedField
        End Get
        Set
            Me.ventedField = value
        End Set
    End Property

    Public Property VentedFlowRate() As FlowRate
        Get
            Return Me.ventedFlowRateField
        End Get
        Set
            Me.ventedFlowRateField = value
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
End Class

''' <summary>
''' Text wrapper for ClothesDryerType_simple with the usual optional dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class ClothesDryerType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As ClothesDryerType_simple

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
    Public Property Value() As ClothesDryerType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Each instance is one entry of ClothesDryerInfoType.ControlType, and each carries its own
''' dataSource flag, so entries in the same array may differ in whether the attribute is written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class ClothesDryerControlType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As ClothesDryerControlType_simple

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
    Public Property Value() As ClothesDryerControlType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Text wrapper for WindThirdPartyCertification_simple; the attribute is emitted only when
''' dataSourceSpecified is True.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class WindThirdPartyCertification

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As WindThirdPartyCertification_simple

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
    Public Property Value() As WindThirdPartyCertification_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Text wrapper for EVChargingConnector_simple with the same dataSource and dataSourceSpecified
''' pairing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class EVChargingConnector

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As EVChargingConnector_simple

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
    Public Property Value() As EVChargingConnector_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wrapper whose text is typed as an XML Schema integer but stored in a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class EVChargingLevel

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As String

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
    ''' DataType integer tells the serializer to treat the text as an XML Schema integer while
    ''' holding it as a String, so a level of 2 is kept as the string "2" and must be parsed before
    ''' any arithmetic.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute(DataType:="integer")>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Text wrapper for BatteryCapacityUnits_simple, used by BatteryCapacityType.Units.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class BatteryCapacityUnits

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As BatteryCapacityUnits_simple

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
    Public Property Value() As BatteryCapacityUnits_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Unlike the text wrappers, Units and Value here are child elements rather than text, while
''' dataSource stays an attribute on the outer element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class BatteryCapacityType

    ''' <summary>
    ''' Units travels beside Value so the capacity number is read together with its unit; either may
    ''' be Nothing, which omits that child element.
    ''' </summary>
    Private unitsField As BatteryCapacityUnits

    Private valueField As BatteryCapacity

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property Units() As BatteryCapacityUnits
        Get
            Return Me.unitsField
        End Get
        Set
            Me.unitsField = value
        End Set
    End Property

    ''' <summary>
    ''' Lacking XmlText, this is written as a child element named Value of type BatteryCapacity, not
    ''' as the element's own text.
    ''' </summary>
    Public Property Value() As BatteryCapacity
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property

    ''' <summary>
    ''' Declared after the element properties, but XML attributes sit on the start tag, so this
    ''' position does not change where dataSource appears.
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
''' Text wrapper for BatteryCoolingStrategy_simple with optional dataSource.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class BatteryCoolingStrategy

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As BatteryCoolingStrategy_simple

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
    Public Property Value() As BatteryCoolingStrategy_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Text wrapper for BatteryType_simple with optional dataSource.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class BatteryType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As BatteryType_simple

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
    Public Property Value() As BatteryType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Text wrapper for ElectricPanelVoltage_simple, used by ElectricPanelType.Voltage.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class ElectricPanelVoltage

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As ElectricPanelVoltage_simple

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
    Public Property Value() As ElectricPanelVoltage_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Text wrapper for BatteryLocation_simple; ElectricPanelType also uses it for its Location
''' element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class BatteryLocation

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As BatteryLocation_simple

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
    Public Property Value() As BatteryLocation_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Groups identifiers, external resources, manufacturer, model, location, voltage and current
''' rating for one panel as child elements written in declaration order, with dataSource as an
''' optional attribute on the panel element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class ElectricPanelType

    ''' <summary>
    ''' SystemIdentifier is written first among this class's children because it is declared first.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType

    Private externalResourceField() As ExternalResource

    Private manufacturerField As Manufacturer

    Private modelField As Model

    Private locationField As BatteryLocation

    Private voltageField As ElectricPanelVoltage

    Private maxCurrentRatingField As Current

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
    ''' Each ExternalResource entry becomes its own sibling element named ExternalResource with no
    ''' wrapper; Nothing or an empty array writes none.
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

    Public Property Manufacturer() As Manufacturer
        Get
            Return Me.manufacturerField
        End Get
        Set
            Me.manufacturerField = value
        End Set
    End Property

    Public Property Model() As Model
        Get
            Return Me.modelField
        End Get
        Set
            Me.modelField = value
        End Set
    End Property

    ''' <summary>
    ''' Written as Location with content defined by BatteryLocation, the same type battery locations
    ''' use.
    ''' </summary>
    Public Property Location() As BatteryLocation
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property

    Public Property Voltage() As ElectricPanelVoltage
        Get
            Return Me.voltageField
        End Get
        Set
            Me.voltageField = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as a Current object; no bound or unit check happens in this class.
    ''' </summary>
    Public Property MaxCurrentRating() As Current
        Get
            Return Me.maxCurrentRatingField
        End Get
        Set
            Me.maxCurrentRatingField = value
        End Set
    End Property

    ''' <summary>
    ''' Extension content for the panel, placed after MaxCurrentRating because of declaration order.
    ''' </summary>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property

    ''' <summary>
    ''' The panel's own dataSource attribute, independent of the dataSource flags on its child
    ''' wrappers.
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
    ''' Must be True for the panel's dataSource attribute to be written; reading sets it when the
    ''' attribute is present.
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

''' <summary>
''' Text wrapper for InverterType_simple with optional dataSource.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class InverterType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As InverterType_simple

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
    Public Property Value() As InverterType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Text wrapper for PVTracking_simple with optional dataSource.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class PVTracking

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As PVTracking_simple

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
    Public Property Value() As PVTracking_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Text wrapper for PVModuleType_simple; as with the other wrappers, Value is the element text and
''' dataSource appears only when dataSourceSpecified is True.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class PVModuleType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As PVModuleType_simple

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
    Public Property Value() As PVModuleType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class
