' Maps XML for batteries, electric vehicle chargers, wind turbines and layered foundation and slab
' insulation onto plain classes that XmlSerializer reads and writes. Each class keeps private
' fields behind pass-through properties that compute and check nothing, so the XML shape comes
' entirely from the serialization attributes. The container classes SystemsElectricVehicleChargers
' and SystemsWind hold arrays of their item classes. Each insulation info class holds an array of
' the layer subclass that matches it. Two base classes carry shared members and list their
' subclasses through XmlInclude. Every class declares or inherits a dataSource attribute, paired
' with a dataSourceSpecified flag that decides whether the attribute is written.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

''' <summary>
''' One battery, declared as an anonymous schema type (AnonymousType:=true), so it has no XML type
''' name of its own and appears only under the element that contains it. XmlSerializer writes its
''' child elements following property declaration order, and that order has to match the schema
''' sequence. Moving a property here therefore moves its element in every document written, and a
''' validator may reject the result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsBatteriesBattery
    
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' Held as an array because ExternalResource may repeat. A Nothing array and an empty array
    ''' both produce no ExternalResource elements on output.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    Private manufacturerField As Manufacturer
    
    Private modelNumberField As Model
    
    Private serialNumberField As HPXMLString
    
    Private connectedDeviceField As ConnectedDevice
    
    Private isSharedSystemField As HPXMLBoolean
    
    Private numberofUnitsServedField As HPXMLInteger
    
    Private yearInstalledField As Year
    
    ''' <summary>
    ''' Declared as IntegerGreaterThanZero, while the charger's count uses
    ''' IntegerGreaterThanOrEqualToZero. The setter stores whatever it receives, so any lower bound
    ''' comes from that type or from schema validation, not from this class.
    ''' </summary>
    Private countField As IntegerGreaterThanZero
    
    Private locationField As BatteryLocation
    
    Private gridConnectedField As HPXMLBoolean
    
    Private batteryTypeField As BatteryType
    
    Private coolingStrategyField As BatteryCoolingStrategy
    
    ''' <summary>
    ''' Nominal and usable capacity are separate arrays of the same type. A battery can therefore
    ''' carry several entries of each, and the two lists are written as two separate runs of
    ''' elements.
    ''' </summary>
    Private nominalCapacityField() As BatteryCapacityType
    
    Private usableCapacityField() As BatteryCapacityType
    
    Private ratedPowerOutputField As Power
    
    Private peakPowerOutputField As Power
    
    Private nominalVoltageField As HPXMLDecimal
    
    Private roundTripEfficiencyField As FractionExcludingZero
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Defaults to False, so a new object writes no dataSource attribute even after dataSource is
    ''' assigned, until this flag is also set.
    ''' </summary>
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
    ''' The element name matches the property name and there is no XmlArray attribute, so each array
    ''' item becomes a sibling ExternalResource element directly inside the battery, with no
    ''' wrapper. For example, an array of two items yields two consecutive ExternalResource
    ''' elements. The setter keeps the caller's array reference rather than a copy, so later edits
    ''' to that array show up here.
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
    
    Public Property ModelNumber() As Model
        Get
            Return Me.modelNumberField
        End Get
        Set
            Me.modelNumberField = value
        End Set
    End Property
    
    Public Property SerialNumber() As HPXMLString
        Get
            Return Me.serialNumberField
        End Get
        Set
            Me.serialNumberField = value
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
    
    Public Property IsSharedSystem() As HPXMLBoolean
        Get
            Return Me.isSharedSystemField
        End Get
        Set
            Me.isSharedSystemField = value
        End Set
    End Property
    
    Public Property NumberofUnitsServed() As HPXMLInteger
        Get
            Return Me.numberofUnitsServedField
        End Get
        Set
            Me.numberofUnitsServedField = value
        End Set
    End Property
    
    Public Property YearInstalled() As Year
        Get
            Return Me.yearInstalledField
        End Get
        Set
            Me.yearInstalledField = value
        End Set
    End Property
    
    Public Property Count() As IntegerGreaterThanZero
        Get
            Return Me.countField
        End Get
        Set
            Me.countField = value
        End Set
    End Property
    
    Public Property Location() As BatteryLocation
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property
    
    Public Property GridConnected() As HPXMLBoolean
        Get
            Return Me.gridConnectedField
        End Get
        Set
            Me.gridConnectedField = value
        End Set
    End Property
    
    Public Property BatteryType() As BatteryType
        Get
            Return Me.batteryTypeField
        End Get
        Set
            Me.batteryTypeField = value
        End Set
    End Property
    
    Public Property CoolingStrategy() As BatteryCoolingStrategy
        Get
            Return Me.coolingStrategyField
        End Get
        Set
            Me.coolingStrategyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flattened like ExternalResource: each array entry becomes its own NominalCapacity element in
    ''' array order, before any UsableCapacity elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("NominalCapacity")>  _
    Public Property NominalCapacity() As BatteryCapacityType()
        Get
            Return Me.nominalCapacityField
        End Get
        Set
            Me.nominalCapacityField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written right after the NominalCapacity run. If both arrays are Nothing, neither capacity
    ''' appears.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("UsableCapacity")>  _
    Public Property UsableCapacity() As BatteryCapacityType()
        Get
            Return Me.usableCapacityField
        End Get
        Set
            Me.usableCapacityField = value
        End Set
    End Property
    
    Public Property RatedPowerOutput() As Power
        Get
            Return Me.ratedPowerOutputField
        End Get
        Set
            Me.ratedPowerOutputField = value
        End Set
    End Property
    
    Public Property PeakPowerOutput() As Power
        Get
            Return Me.peakPowerOutputField
        End Get
        Set
            Me.peakPowerOutputField = value
        End Set
    End Property
    
    Public Property NominalVoltage() As HPXMLDecimal
        Get
            Return Me.nominalVoltageField
        End Get
        Set
            Me.nominalVoltageField = value
        End Set
    End Property
    
    Public Property RoundTripEfficiency() As FractionExcludingZero
        Get
            Return Me.roundTripEfficiencyField
        End Get
        Set
            Me.roundTripEfficiencyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The lower-case property name is used as the element name, because no XmlElement attribute
    ''' renames it, so renaming the property changes the XML.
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
    ''' XmlAttribute writes this as an attribute named dataSource on the battery element itself, not
    ''' as a child element. Whether it is written at all depends on dataSourceSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Uses XmlSerializer's member-Specified convention. When this is False, dataSource is left out
    ''' on write. On read, the serializer sets it to True only if the attribute was present. For
    ''' example, setting dataSource but leaving this False writes the element with no attribute.
    ''' XmlIgnore keeps the flag itself out of the XML.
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
''' Container for zero or more chargers. Its dataSource attribute belongs to the container element
''' and is independent of the one each charger carries.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsElectricVehicleChargers
    
    ''' <summary>
    ''' Each entry is written as an ElectricVehicleCharger child. A Nothing array leaves the
    ''' container element empty.
    ''' </summary>
    Private electricVehicleChargerField() As SystemsElectricVehicleChargersElectricVehicleCharger
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The setter replaces the whole array reference. Adding a charger means assigning a new,
    ''' longer array, because arrays do not grow in place.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ElectricVehicleCharger")>  _
    Public Property ElectricVehicleCharger() As SystemsElectricVehicleChargersElectricVehicleCharger()
        Get
            Return Me.electricVehicleChargerField
        End Get
        Set
            Me.electricVehicleChargerField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute>  _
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
''' One charger, also an anonymous schema type. Count comes right after ExternalResource here, while
''' in the battery it follows YearInstalled. Each class's declaration order sets its own element
''' order, so the two cannot be aligned without changing the output.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsElectricVehicleChargersElectricVehicleCharger
    
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private externalResourceField() As ExternalResource
    
    ''' <summary>
    ''' This type name allows zero, unlike the battery's count. No check happens in the setter
    ''' either way.
    ''' </summary>
    Private countField As IntegerGreaterThanOrEqualToZero
    
    Private manufacturerField As Manufacturer
    
    Private modelNumberField As Model
    
    Private serialNumberField As HPXMLString
    
    Private connectedDeviceField As ConnectedDevice
    
    Private chargingLevelField As EVChargingLevel
    
    Private chargingConnectorField As EVChargingConnector
    
    Private modelYearField As Year
    
    ''' <summary>
    ''' The property name ACPowerSourceVoltage becomes the element name. The field name only lowers
    ''' the first letter and has no effect on the XML.
    ''' </summary>
    Private aCPowerSourceVoltageField As Voltage
    
    Private amperageField As Current
    
    ''' <summary>
    ''' Charging and standby power share the Power type but are separate elements. Leaving either
    ''' Nothing omits only that element.
    ''' </summary>
    Private chargingPowerField As Power
    
    Private standbyPowerField As Power
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Same pattern as the battery: False by default, so the charger's dataSource attribute stays
    ''' out until this is set.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Position in the declaration list puts Count before Manufacturer in the output.
    ''' </summary>
    Public Property Count() As IntegerGreaterThanOrEqualToZero
        Get
            Return Me.countField
        End Get
        Set
            Me.countField = value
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
    
    Public Property ModelNumber() As Model
        Get
            Return Me.modelNumberField
        End Get
        Set
            Me.modelNumberField = value
        End Set
    End Property
    
    Public Property SerialNumber() As HPXMLString
        Get
            Return Me.serialNumberField
        End Get
        Set
            Me.serialNumberField = value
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
    ''' ChargingLevel and ChargingConnector are stored as given. The class does not relate them to
    ''' each other or to the voltage and amperage values.
    ''' </summary>
    Public Property ChargingLevel() As EVChargingLevel
        Get
            Return Me.chargingLevelField
        End Get
        Set
            Me.chargingLevelField = value
        End Set
    End Property
    
    Public Property ChargingConnector() As EVChargingConnector
        Get
            Return Me.chargingConnectorField
        End Get
        Set
            Me.chargingConnectorField = value
        End Set
    End Property
    
    Public Property ModelYear() As Year
        Get
            Return Me.modelYearField
        End Get
        Set
            Me.modelYearField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Voltage, Amperage and ChargingPower are independent fields. The class does not derive any
    ''' one of them from the others, so callers keep them consistent themselves.
    ''' </summary>
    Public Property ACPowerSourceVoltage() As Voltage
        Get
            Return Me.aCPowerSourceVoltageField
        End Get
        Set
            Me.aCPowerSourceVoltageField = value
        End Set
    End Property
    
    Public Property Amperage() As Current
        Get
            Return Me.amperageField
        End Get
        Set
            Me.amperageField = value
        End Set
    End Property
    
    Public Property ChargingPower() As Power
        Get
            Return Me.chargingPowerField
        End Get
        Set
            Me.chargingPowerField = value
        End Set
    End Property
    
    Public Property StandbyPower() As Power
        Get
            Return Me.standbyPowerField
        End Get
        Set
            Me.standbyPowerField = value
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
    
    <System.Xml.Serialization.XmlAttributeAttribute>  _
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
''' Container for wind turbines, built like the charger container: one repeated child element per
''' array item, plus its own optional dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsWind
    
    ''' <summary>
    ''' Each item is written as a WindTurbine element. The order of the array is the order in the
    ''' document.
    ''' </summary>
    Private windTurbineField() As SystemsWindWindTurbine
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Assigning Nothing removes all WindTurbine elements from the output while keeping the Wind
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("WindTurbine")>  _
    Public Property WindTurbine() As SystemsWindWindTurbine()
        Get
            Return Me.windTurbineField
        End Get
        Set
            Me.windTurbineField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute>  _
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
''' One wind turbine, another anonymous schema type. Its members describe rated values, dimensions
''' and cost, and none of them is computed from another.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsWindWindTurbine
    
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private externalResourceField() As ExternalResource
    
    ''' <summary>
    ''' Typed HPXMLString, whereas the battery and charger use a type named Model for ModelNumber.
    ''' The property named Model in this class is therefore not of the Model type.
    ''' </summary>
    Private modelField As HPXMLString
    
    Private yearInstalledField As Year
    
    ''' <summary>
    ''' Array so that several ThirdPartyCertification elements can be written in a row, one per
    ''' entry.
    ''' </summary>
    Private thirdPartyCertificationField() As WindThirdPartyCertification
    
    ''' <summary>
    ''' The three AWEA fields are separate elements with different types: an annual energy, a sound
    ''' level held as HPXMLDouble, and a power.
    ''' </summary>
    Private aWEARatedAnnualEnergyField As RatedAnnualkWh
    
    Private aWEARatedSoundLevelField As HPXMLDouble
    
    Private aWEARatedPowerField As Power
    
    Private peakPowerField As Power
    
    ''' <summary>
    ''' Rotor diameter and hub height share LengthMeasurement but are independent. No relation
    ''' between them is enforced here.
    ''' </summary>
    Private rotorDiameterField As LengthMeasurement
    
    Private hubHeightField As LengthMeasurement
    
    Private levelizedCostOfElectricityField As Cost
    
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
    
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Emitted as an element named Model, taken from the property name, even though its type is
    ''' HPXMLString.
    ''' </summary>
    Public Property Model() As HPXMLString
        Get
            Return Me.modelField
        End Get
        Set
            Me.modelField = value
        End Set
    End Property
    
    Public Property YearInstalled() As Year
        Get
            Return Me.yearInstalledField
        End Get
        Set
            Me.yearInstalledField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Entries appear as repeated ThirdPartyCertification elements, placed between YearInstalled
    ''' and AWEARatedAnnualEnergy in the output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ThirdPartyCertification")>  _
    Public Property ThirdPartyCertification() As WindThirdPartyCertification()
        Get
            Return Me.thirdPartyCertificationField
        End Get
        Set
            Me.thirdPartyCertificationField = value
        End Set
    End Property
    
    Public Property AWEARatedAnnualEnergy() As RatedAnnualkWh
        Get
            Return Me.aWEARatedAnnualEnergyField
        End Get
        Set
            Me.aWEARatedAnnualEnergyField = value
        End Set
    End Property
    
    Public Property AWEARatedSoundLevel() As HPXMLDouble
        Get
            Return Me.aWEARatedSoundLevelField
        End Get
        Set
            Me.aWEARatedSoundLevelField = value
        End Set
    End Property
    
    Public Property AWEARatedPower() As Power
        Get
            Return Me.aWEARatedPowerField
        End Get
        Set
            Me.aWEARatedPowerField = value
        End Set
    End Property
    
    Public Property PeakPower() As Power
        Get
            Return Me.peakPowerField
        End Get
        Set
            Me.peakPowerField = value
        End Set
    End Property
    
    Public Property RotorDiameter() As LengthMeasurement
        Get
            Return Me.rotorDiameterField
        End Get
        Set
            Me.rotorDiameterField = value
        End Set
    End Property
    
    Public Property HubHeight() As LengthMeasurement
        Get
            Return Me.hubHeightField
        End Get
        Set
            Me.hubHeightField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Cost is stored as given. The class does not compute it from the energy or power values.
    ''' </summary>
    Public Property LevelizedCostOfElectricity() As Cost
        Get
            Return Me.levelizedCostOfElectricityField
        End Get
        Set
            Me.levelizedCostOfElectricityField = value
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
    
    <System.Xml.Serialization.XmlAttributeAttribute>  _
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
''' Unlike the anonymous classes above, this is a named schema type. It wraps a single value with an
''' optional dataSource attribute, so the element carries the attribute and holds the value as its
''' text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class InstallationType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Backs the text content of the element. The class has no child elements.
    ''' </summary>
    Private valueField As InstallationType_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute>  _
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
    ''' XmlText puts this value in the element's text instead of a child element. The element
    ''' therefore reads as text carrying an optional dataSource attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As InstallationType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' XmlInclude lists the five layer subclasses so XmlSerializer knows them when a value is typed as
''' this base. Such a value is written with an xsi:type naming its subclass and read back as that
''' subclass. A subclass missing from this list cannot be serialized through a base-typed member.
''' The Layer arrays below are typed to specific subclasses, so they do not rely on this.
''' </summary>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(SlabExteriorHorizontalInsulationLayerInfo)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UnderSlabInsulationLayerInfo)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SlabPerimeterInsulationLayerInfo)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FoundationWallInsulationLayerInfo)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(InsulationLayerInfo)),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class InsulationLayerInfoBase
    
    ''' <summary>
    ''' The four element members declared here are shared by every layer kind. XmlSerializer writes
    ''' base class members before a subclass's own members, so these always lead a layer's children.
    ''' </summary>
    Private installationTypeField As InstallationType
    
    Private insulationMaterialField As InsulationMaterial
    
    ''' <summary>
    ''' Nominal R-value and thickness are separate inputs. Neither is derived from the other or from
    ''' the material.
    ''' </summary>
    Private nominalRValueField As RValue
    
    Private thicknessField As LengthMeasurement
    
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Inherited by all five layer subclasses, so the dataSource attribute on any layer is
    ''' controlled here.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    Public Property InstallationType() As InstallationType
        Get
            Return Me.installationTypeField
        End Get
        Set
            Me.installationTypeField = value
        End Set
    End Property
    
    Public Property InsulationMaterial() As InsulationMaterial
        Get
            Return Me.insulationMaterialField
        End Get
        Set
            Me.insulationMaterialField = value
        End Set
    End Property
    
    Public Property NominalRValue() As RValue
        Get
            Return Me.nominalRValueField
        End Get
        Set
            Me.nominalRValueField = value
        End Set
    End Property
    
    Public Property Thickness() As LengthMeasurement
        Get
            Return Me.thicknessField
        End Get
        Set
            Me.thicknessField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute>  _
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
''' Layer for exterior horizontal slab insulation. On output the four inherited members come first,
''' then InsulationWidth, InsulationDepthBelowGrade and extension in that order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SlabExteriorHorizontalInsulationLayerInfo
    Inherits InsulationLayerInfoBase
    
    ''' <summary>
    ''' Width and depth below grade are independent lengths. The class does not check that either is
    ''' positive or that they fit together.
    ''' </summary>
    Private insulationWidthField As LengthMeasurement
    
    Private insulationDepthBelowGradeField As LengthMeasurement
    
    ''' <summary>
    ''' Each layer subclass declares its own extension instead of inheriting one, which places
    ''' extension after that subclass's members in the output.
    ''' </summary>
    Private extensionField As extensionType
    
    Public Property InsulationWidth() As LengthMeasurement
        Get
            Return Me.insulationWidthField
        End Get
        Set
            Me.insulationWidthField = value
        End Set
    End Property
    
    Public Property InsulationDepthBelowGrade() As LengthMeasurement
        Get
            Return Me.insulationDepthBelowGradeField
        End Get
        Set
            Me.insulationDepthBelowGradeField = value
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
''' Layer under a slab. It adds a width and a flag for whether the insulation covers the whole slab,
''' and keeps both as given.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class UnderSlabInsulationLayerInfo
    Inherits InsulationLayerInfoBase
    
    Private insulationWidthField As LengthMeasurement
    
    ''' <summary>
    ''' Stored alongside InsulationWidth with no link between them. A caller can set a width and
    ''' also mark the insulation as spanning the entire slab.
    ''' </summary>
    Private insulationSpansEntireSlabField As HPXMLBoolean
    
    Private extensionField As extensionType
    
    Public Property InsulationWidth() As LengthMeasurement
        Get
            Return Me.insulationWidthField
        End Get
        Set
            Me.insulationWidthField = value
        End Set
    End Property
    
    Public Property InsulationSpansEntireSlab() As HPXMLBoolean
        Get
            Return Me.insulationSpansEntireSlabField
        End Get
        Set
            Me.insulationSpansEntireSlabField = value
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
''' Layer at the slab perimeter. It adds one depth, written after the inherited members and before
''' extension.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SlabPerimeterInsulationLayerInfo
    Inherits InsulationLayerInfoBase
    
    Private insulationDepthField As LengthMeasurement
    
    Private extensionField As extensionType
    
    Public Property InsulationDepth() As LengthMeasurement
        Get
            Return Me.insulationDepthField
        End Get
        Set
            Me.insulationDepthField = value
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
''' Layer on a foundation wall, bounded by distances to the top and bottom of the insulation.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class FoundationWallInsulationLayerInfo
    Inherits InsulationLayerInfoBase
    
    ''' <summary>
    ''' The top and bottom distances are stored independently. The class does not check that one is
    ''' smaller than the other.
    ''' </summary>
    Private distanceToTopOfInsulationField As LengthMeasurement
    
    Private distanceToBottomOfInsulationField As LengthMeasurement
    
    Private extensionField As extensionType
    
    Public Property DistanceToTopOfInsulation() As LengthMeasurement
        Get
            Return Me.distanceToTopOfInsulationField
        End Get
        Set
            Me.distanceToTopOfInsulationField = value
        End Set
    End Property
    
    Public Property DistanceToBottomOfInsulation() As LengthMeasurement
        Get
            Return Me.distanceToBottomOfInsulationField
        End Get
        Set
            Me.distanceToBottomOfInsulationField = value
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
''' Plain layer that adds only extension, used by InsulationInfo for assemblies without a
''' specialised layer shape.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class InsulationLayerInfo
    Inherits InsulationLayerInfoBase
    
    Private extensionField As extensionType
    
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
''' Shared part of every insulation assembly. XmlInclude names the five assembly subclasses so a
''' value typed as this base can be written with xsi:type and read back as the right subclass. On
''' output these members precede each subclass's Layer elements and extension.
''' </summary>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(SlabExteriorHorizontalInsulationInfo)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UnderSlabInsulationInfo)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SlabPerimeterInsulationInfo)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FoundationWallInsulationInfo)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(InsulationInfo)),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class InsulationInfoBase
    
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' Repeated ExternalResource elements for the assembly as a whole, separate from any data on
    ''' its layers.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    ''' <summary>
    ''' Holds the InsulationGrade wrapper class defined below, so the grade element can carry its
    ''' own dataSource attribute alongside its value.
    ''' </summary>
    Private insulationGradeField As InsulationGrade
    
    Private insulationConditionField As InsulationCondition
    
    ''' <summary>
    ''' Assembly-level effective R-value, stored next to the layers' nominal R-values. The class
    ''' does not compute one from the other.
    ''' </summary>
    Private assemblyEffectiveRValueField As RValueGreaterThanZero
    
    Private misalignedInsulationField As HPXMLBoolean
    
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Controls the assembly's dataSource attribute only. Each layer has its own flag inherited
    ''' from InsulationLayerInfoBase.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property
    
    Public Property InsulationGrade() As InsulationGrade
        Get
            Return Me.insulationGradeField
        End Get
        Set
            Me.insulationGradeField = value
        End Set
    End Property
    
    Public Property InsulationCondition() As InsulationCondition
        Get
            Return Me.insulationConditionField
        End Get
        Set
            Me.insulationConditionField = value
        End Set
    End Property
    
    Public Property AssemblyEffectiveRValue() As RValueGreaterThanZero
        Get
            Return Me.assemblyEffectiveRValueField
        End Get
        Set
            Me.assemblyEffectiveRValueField = value
        End Set
    End Property
    
    Public Property MisalignedInsulation() As HPXMLBoolean
        Get
            Return Me.misalignedInsulationField
        End Get
        Set
            Me.misalignedInsulationField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute>  _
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
''' Wrapper that gives the grade element text content plus an optional dataSource attribute,
''' following the same pattern as InstallationType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class InsulationGrade
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Kept as a String, so the property itself applies no numeric range to the grade.
    ''' </summary>
    Private valueField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute>  _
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
    ''' The DataType of integer ties the text to the XML Schema integer type, while the CLR value
    ''' stays a String. Code reading the grade has to parse it before doing arithmetic.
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
''' Assembly whose Layer array is typed to SlabExteriorHorizontalInsulationLayerInfo. Every layer in
''' it is therefore of that kind and needs no xsi:type on output.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SlabExteriorHorizontalInsulationInfo
    Inherits InsulationInfoBase
    
    ''' <summary>
    ''' Order of the array is the order of the Layer elements. Nothing here sorts them or sums their
    ''' values.
    ''' </summary>
    Private layerField() As SlabExteriorHorizontalInsulationLayerInfo
    
    Private extensionField As extensionType
    
    ''' <summary>
    ''' The element name Layer is fixed by XmlElement. Each item becomes one Layer child written
    ''' after the inherited assembly members.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Layer")>  _
    Public Property Layer() As SlabExteriorHorizontalInsulationLayerInfo()
        Get
            Return Me.layerField
        End Get
        Set
            Me.layerField = value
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
''' Under-slab assembly. Its Layer array accepts only UnderSlabInsulationLayerInfo, so a different
''' layer kind cannot be placed in it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class UnderSlabInsulationInfo
    Inherits InsulationInfoBase
    
    Private layerField() As UnderSlabInsulationLayerInfo
    
    Private extensionField As extensionType
    
    ''' <summary>
    ''' A Nothing array writes an assembly with no Layer elements. Only the inherited members and
    ''' extension remain.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Layer")>  _
    Public Property Layer() As UnderSlabInsulationLayerInfo()
        Get
            Return Me.layerField
        End Get
        Set
            Me.layerField = value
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
''' Perimeter assembly, built the same way, with layers of SlabPerimeterInsulationLayerInfo.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SlabPerimeterInsulationInfo
    Inherits InsulationInfoBase
    
    Private layerField() As SlabPerimeterInsulationLayerInfo
    
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Each array entry becomes a Layer element, and each of those carries its own InsulationDepth.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Layer")>  _
    Public Property Layer() As SlabPerimeterInsulationLayerInfo()
        Get
            Return Me.layerField
        End Get
        Set
            Me.layerField = value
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
''' Foundation wall assembly. Each Layer carries its own top and bottom distances, so layers can
''' cover different heights of the wall.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class FoundationWallInsulationInfo
    Inherits InsulationInfoBase
    
    Private layerField() As FoundationWallInsulationLayerInfo
    
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Layers are written in array order. Nothing here checks that the distance ranges of different
    ''' layers do not overlap.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Layer")>  _
    Public Property Layer() As FoundationWallInsulationLayerInfo()
        Get
            Return Me.layerField
        End Get
        Set
            Me.layerField = value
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
''' General assembly whose layers are plain InsulationLayerInfo objects with no position or size
''' fields beyond the shared base members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class InsulationInfo
    Inherits InsulationInfoBase
    
    Private layerField() As InsulationLayerInfo
    
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Each entry is written as a Layer element holding only the shared layer members and its
    ''' extension.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Layer")>  _
    Public Property Layer() As InsulationLayerInfo()
        Get
            Return Me.layerField
        End Get
        Set
            Me.layerField = value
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
''' Wraps a radiant barrier location value with an optional dataSource attribute. Value becomes the
''' element text, as in InstallationType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class RadiantBarrierLocation
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As RadiantBarrierLocation_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute>  _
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
    ''' XmlText makes this the element's text content. The element has no children, and dataSource,
    ''' if written, is its only attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As RadiantBarrierLocation_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class
