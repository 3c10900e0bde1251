' Holds the water-heating part of an HPXML document as plain data classes that XmlSerializer maps
' to and from XML in the namespace named on each class. SystemsWaterHeating is the container: it
' holds arrays of water heating systems, controls, distributions and fixtures, plus one
' annual-energy-use record. The system and distribution classes nest further classes for HPWH
' ducting, insulation, installation and distribution layout, and a separate class describes a
' combustion vent system. Every shown property only stores or returns its field, so no validation,
' defaults or cross-checks happen here; the serializer reads the attributes to pick element names,
' attribute placement and the Recirculation or Standard choice. Option Strict Off lets this file
' use implicit narrowing conversions and late binding.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Xml


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SystemsCombustionVentilationCombustionVentilationSystem
	
	''' <summary>
	''' Record for one combustion vent system: an identifier, external links, the vent type and the
	''' zone it is attached to. Each property without a name override serializes as an element named
	''' after the property, in declaration order, so renaming or reordering properties changes the
	''' XML the serializer writes and accepts.
	''' </summary>
	Private systemIdentifierField As SystemIdentifiersInfoType
	
	''' <summary>
	''' Serialized without a wrapper as zero or more sibling ExternalResource elements; when the
	''' field is Nothing, no elements are written.
	''' </summary>
	Private externalResourceField() As ExternalResource
	
	Private ventSystemTypeField As VentSystem
	
	''' <summary>
	''' Holds the LocalReference as read; nothing in this class checks that it matches any zone
	''' elsewhere in the document.
	''' </summary>
	Private attachedToZoneField As LocalReference
	
	Private extensionField As extensionType
	
	''' <summary>
	''' Written as an XML attribute on this element rather than as a child element, because the
	''' dataSource property carries XmlAttributeAttribute.
	''' </summary>
	Private dataSourceField As DataSource
	
	''' <summary>
	''' Companion flag for dataSource. XmlSerializer writes the attribute only when this is True and
	''' sets it to True when it reads the attribute, so code that assigns dataSource must also set
	''' this flag or the value is dropped on output.
	''' </summary>
	Private dataSourceFieldSpecified As Boolean
	
	'''<remarks/>
	Public Property SystemIdentifier() As SystemIdentifiersInfoType
		Get
			Return Me.systemIdentifierField
		End Get
		Set
			Me.systemIdentifierField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
	Public Property ExternalResource() As ExternalResource()
		Get
			' Returns the stored array itself, so changing an element through the result also
			' changes this object.
			Return Me.externalResourceField
		End Get
		Set
			' Keeps the caller's array reference rather than a copy. Arrays have fixed length, so
			' adding or removing items means assigning a new array here.
			Me.externalResourceField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property VentSystemType() As VentSystem
		Get
			Return Me.ventSystemTypeField
		End Get
		Set
			Me.ventSystemTypeField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property AttachedToZone() As LocalReference
		Get
			Return Me.attachedToZoneField
		End Get
		Set
			Me.attachedToZoneField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property [extension]() As extensionType
		Get
			Return Me.extensionField
		End Get
		Set
			Me.extensionField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public Property dataSource() As DataSource
		Get
			Return Me.dataSourceField
		End Get
		Set
			Me.dataSourceField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property dataSourceSpecified() As Boolean
		Get
			' Not serialized itself, because XmlIgnoreAttribute hides it; it only decides whether
			' dataSource is written.
			Return Me.dataSourceFieldSpecified
		End Get
		Set
			' Setting True while dataSource still holds its default value writes that default as
			' the attribute.
			Me.dataSourceFieldSpecified = value
		End Set
	End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SystemsWaterHeating
	
	''' <summary>
	''' Container class for the water-heating data. Each array below maps to a run of repeated
	''' sibling elements named by its XmlElementAttribute, with no wrapper element around the run.
	''' </summary>
	Private waterHeatingSystemField() As SystemsWaterHeatingWaterHeatingSystem
	
	Private waterHeatingControlField() As SystemsWaterHeatingWaterHeatingControl
	
	Private hotWaterDistributionField() As SystemsWaterHeatingHotWaterDistribution
	
	Private waterFixtureField() As SystemsWaterHeatingWaterFixture
	
	''' <summary>
	''' A single optional element, unlike the four arrays above, so at most one annual energy use
	''' record is kept.
	''' </summary>
	Private annualEnergyUseField As SystemsWaterHeatingAnnualEnergyUse
	
	Private extensionField As extensionType
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute("WaterHeatingSystem")>  _
	Public Property WaterHeatingSystem() As SystemsWaterHeatingWaterHeatingSystem()
		Get
			' No array exists until one is assigned or filled by the serializer, so callers must
			' check for Nothing before indexing or looping.
			Return Me.waterHeatingSystemField
		End Get
		Set
			' Replacing this array does not update any HotWaterDistribution that refers to a
			' system, because those links are separate LocalReference objects and nothing here
			' keeps them in step.
			Me.waterHeatingSystemField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute("WaterHeatingControl")>  _
	Public Property WaterHeatingControl() As SystemsWaterHeatingWaterHeatingControl()
		Get
			Return Me.waterHeatingControlField
		End Get
		Set
			Me.waterHeatingControlField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute("HotWaterDistribution")>  _
	Public Property HotWaterDistribution() As SystemsWaterHeatingHotWaterDistribution()
		Get
			Return Me.hotWaterDistributionField
		End Get
		Set
			Me.hotWaterDistributionField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute("WaterFixture")>  _
	Public Property WaterFixture() As SystemsWaterHeatingWaterFixture()
		Get
			Return Me.waterFixtureField
		End Get
		Set
			Me.waterFixtureField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property AnnualEnergyUse() As SystemsWaterHeatingAnnualEnergyUse
		Get
			' Nothing here derives this record from the systems above; it holds only what was read
			' or assigned.
			Return Me.annualEnergyUseField
		End Get
		Set
			Me.annualEnergyUseField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property [extension]() As extensionType
		Get
			Return Me.extensionField
		End Get
		Set
			Me.extensionField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public Property dataSource() As DataSource
		Get
			Return Me.dataSourceField
		End Get
		Set
			Me.dataSourceField = value
		End Set
	End Property
	
	'''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SystemsWaterHeatingWaterHeatingSystem
	
	''' <summary>
	''' Describes one water heater as a flat set of optional child elements covering identity,
	''' location, ratings, efficiency values, venting and related systems. No property depends on
	''' another: for example, a heat pump COP can be stored for a heater of any fuel type. Any
	''' consistency between FuelType, WaterHeaterType and the ratings must therefore be checked by
	''' the caller.
	''' </summary>
	Private systemIdentifierField As SystemIdentifiersInfoType
	
	Private externalResourceField() As ExternalResource
	
	Private connectedDeviceField As ConnectedDevice
	
	Private attachedToZoneField As LocalReference
	
	''' <summary>
	''' A second zone reference, separate from attachedToZoneField; the two can hold different
	''' targets, and neither is checked.
	''' </summary>
	Private attachedToCAZField As LocalReference
	
	Private fuelTypeField As FuelType
	
	Private waterHeaterTypeField As WaterHeaterType
	
	Private locationField As UnitLocation
	
	''' <summary>
	''' YearInstalled and ModelYear share the Year type but are stored and serialized as separate
	''' elements, and nothing orders one against the other.
	''' </summary>
	Private yearInstalledField As Year
	
	Private modelYearField As Year
	
	Private manufacturerField As Manufacturer
	
	Private modelNumberField As Model
	
	''' <summary>
	''' Stored as an HPXMLString; no format is enforced on this number here.
	''' </summary>
	Private aHRINumberField As HPXMLString
	
	Private serialNumberField As HPXMLString
	
	''' <summary>
	''' IsSharedSystem and NumberofUnitsServed are independent: a unit count can be kept for a
	''' system not marked shared, and no bound is applied to the count here.
	''' </summary>
	Private isSharedSystemField As HPXMLBoolean
	
	Private numberofUnitsServedField As HPXMLInteger
	
	Private performanceAdjustmentField As Fraction
	
	''' <summary>
	''' Serialized as repeated ThirdPartyCertification siblings, one per array item.
	''' </summary>
	Private thirdPartyCertificationField() As DHWThirdPartyCertification
	
	''' <summary>
	''' TankVolume and MeasuredTankVolume are separate elements of the same Volume type, so a listed
	''' volume and a measured volume can be kept side by side.
	''' </summary>
	Private tankVolumeField As Volume
	
	Private measuredTankVolumeField As Volume
	
	''' <summary>
	''' Nothing here makes the FractionDHWLoadServed values of all systems in SystemsWaterHeating
	''' add up to any total; that check, if needed, is the caller's job.
	''' </summary>
	Private fractionDHWLoadServedField As Fraction
	
	Private heatingCapacityField As Capacity
	
	''' <summary>
	''' Kept alongside HeatingCapacity, with no relation between the two enforced.
	''' </summary>
	Private backupHeatingCapacityField As Capacity
	
	''' <summary>
	''' EnergyFactor and UniformEnergyFactor share one type but serialize under their own property
	''' names, so moving a value from one to the other changes which element appears in the output.
	''' </summary>
	Private energyFactorField As EnergyFactor
	
	Private uniformEnergyFactorField As EnergyFactor
	
	Private heatPumpCOPField As Efficiency
	
	Private hPWHOperatingModeField As HPWHOperatingMode
	
	''' <summary>
	''' A nested object of the ducting class below; when left Nothing, no HPWHDucting element is
	''' written.
	''' </summary>
	Private hPWHDuctingField As SystemsWaterHeatingWaterHeatingSystemHPWHDucting
	
	Private firstHourRatingField As Volume
	
	Private usageBinField As UsageBin
	
	''' <summary>
	''' Declared with the Volume type, the same as TankVolume, so the type alone does not tell a
	''' flow rate from a volume; the element name carries that meaning.
	''' </summary>
	Private gallonsPerMinuteField As Volume
	
	Private recoveryEfficiencyField As RecoveryEfficiency
	
	Private thermalEfficiencyField As ThermalEfficiency
	
	''' <summary>
	''' A nested object grouping jacket and tank-wall insulation; Nothing omits the whole
	''' WaterHeaterInsulation element.
	''' </summary>
	Private waterHeaterInsulationField As SystemsWaterHeatingWaterHeatingSystemWaterHeaterInsulation
	
	Private standbyLossField As StandbyLossType
	
	Private meetsACCA5QIHVACSpecificationField As HPXMLBoolean
	
	Private hotWaterTemperatureField As TemperatureGreaterThanZero
	
	Private hasMixingValveField As HPXMLBoolean
	
	Private usesDesuperheaterField As HPXMLBoolean
	
	''' <summary>
	''' HasSharedCombustionVentilation, CombustionVentilationOrphaned and CombustionVentingSystem
	''' are stored independently of one another.
	''' </summary>
	Private hasSharedCombustionVentilationField As HPXMLBoolean
	
	Private combustionVentilationOrphanedField As HPXMLBoolean
	
	''' <summary>
	''' This reference is not resolved or checked against any combustion vent system record in this
	''' class.
	''' </summary>
	Private combustionVentingSystemField As LocalReference
	
	Private automaticVentDamperField As HPXMLBoolean
	
	Private pilotLightField As HPXMLBoolean
	
	Private intermittentIgnitionDeviceField As HPXMLBoolean
	
	''' <summary>
	''' Like the other LocalReference fields, kept exactly as read, with no lookup of the HVAC
	''' system it names.
	''' </summary>
	Private relatedHVACSystemField As LocalReference
	
	''' <summary>
	''' A nested object of the installation class below; Nothing omits the Installation element.
	''' </summary>
	Private installationField As SystemsWaterHeatingWaterHeatingSystemInstallation
	
	Private waterHeaterImprovementField As WaterHeaterImprovementInfo
	
	Private extensionField As extensionType
	
	Private dataSourceField As DataSource
	
	''' <summary>
	''' Controls output of this class's dataSource attribute in the same way as the flag in every
	''' other class here that has one.
	''' </summary>
	Private dataSourceFieldSpecified As Boolean
	
	'''<remarks/>
	Public Property SystemIdentifier() As SystemIdentifiersInfoType
		Get
			Return Me.systemIdentifierField
		End Get
		Set
			Me.systemIdentifierField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
	Public Property ExternalResource() As ExternalResource()
		Get
			Return Me.externalResourceField
		End Get
		Set(ByVal value As ExternalResource())
			Me.externalResourceField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property ConnectedDevice() As ConnectedDevice
		Get
			Return Me.connectedDeviceField
		End Get
		Set
			Me.connectedDeviceField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property AttachedToZone() As LocalReference
		Get
			Return Me.attachedToZoneField
		End Get
		Set
			Me.attachedToZoneField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property AttachedToCAZ() As LocalReference
		Get
			Return Me.attachedToCAZField
		End Get
		Set
			Me.attachedToCAZField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property FuelType() As FuelType
		Get
			Return Me.fuelTypeField
		End Get
		Set
			Me.fuelTypeField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property WaterHeaterType() As WaterHeaterType
		Get
			Return Me.waterHeaterTypeField
		End Get
		Set
			Me.waterHeaterTypeField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property Location() As UnitLocation
		Get
			Return Me.locationField
		End Get
		Set
			Me.locationField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property YearInstalled() As Year
		Get
			Return Me.yearInstalledField
		End Get
		Set
			Me.yearInstalledField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property ModelYear() As Year
		Get
			Return Me.modelYearField
		End Get
		Set
			Me.modelYearField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property Manufacturer() As Manufacturer
		Get
			Return Me.manufacturerField
		End Get
		Set
			Me.manufacturerField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property ModelNumber() As Model
		Get
			Return Me.modelNumberField
		End Get
		Set
			Me.modelNumberField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property AHRINumber() As HPXMLString
		Get
			Return Me.aHRINumberField
		End Get
		Set
			Me.aHRINumberField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property SerialNumber() As HPXMLString
		Get
			Return Me.serialNumberField
		End Get
		Set
			Me.serialNumberField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property IsSharedSystem() As HPXMLBoolean
		Get
			Return Me.isSharedSystemField
		End Get
		Set
			Me.isSharedSystemField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property NumberofUnitsServed() As HPXMLInteger
		Get
			Return Me.numberofUnitsServedField
		End Get
		Set
			Me.numberofUnitsServedField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property PerformanceAdjustment() As Fraction
		Get
			Return Me.performanceAdjustmentField
		End Get
		Set
			Me.performanceAdjustmentField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute("ThirdPartyCertification")>  _
	Public Property ThirdPartyCertification() As DHWThirdPartyCertification()
		Get
			Return Me.thirdPartyCertificationField
		End Get
		Set
			Me.thirdPartyCertificationField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property TankVolume() As Volume
		Get
			Return Me.tankVolumeField
		End Get
		Set
			Me.tankVolumeField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property MeasuredTankVolume() As Volume
		Get
			Return Me.measuredTankVolumeField
		End Get
		Set
			Me.measuredTankVolumeField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property FractionDHWLoadServed() As Fraction
		Get
			Return Me.fractionDHWLoadServedField
		End Get
		Set
			Me.fractionDHWLoadServedField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property HeatingCapacity() As Capacity
		Get
			Return Me.heatingCapacityField
		End Get
		Set
			Me.heatingCapacityField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property BackupHeatingCapacity() As Capacity
		Get
			Return Me.backupHeatingCapacityField
		End Get
		Set
			Me.backupHeatingCapacityField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property EnergyFactor() As EnergyFactor
		Get
			Return Me.energyFactorField
		End Get
		Set
			Me.energyFactorField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property UniformEnergyFactor() As EnergyFactor
		Get
			Return Me.uniformEnergyFactorField
		End Get
		Set
			Me.uniformEnergyFactorField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property HeatPumpCOP() As Efficiency
		Get
			Return Me.heatPumpCOPField
		End Get
		Set
			Me.heatPumpCOPField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property HPWHOperatingMode() As HPWHOperatingMode
		Get
			Return Me.hPWHOperatingModeField
		End Get
		Set
			Me.hPWHOperatingModeField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property HPWHDucting() As SystemsWaterHeatingWaterHeatingSystemHPWHDucting
		Get
			Return Me.hPWHDuctingField
		End Get
		Set
			Me.hPWHDuctingField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property FirstHourRating() As Volume
		Get
			Return Me.firstHourRatingField
		End Get
		Set
			Me.firstHourRatingField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property UsageBin() As UsageBin
		Get
			Return Me.usageBinField
		End Get
		Set
			Me.usageBinField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property GallonsPerMinute() As Volume
		Get
			Return Me.gallonsPerMinuteField
		End Get
		Set
			Me.gallonsPerMinuteField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property RecoveryEfficiency() As RecoveryEfficiency
		Get
			Return Me.recoveryEfficiencyField
		End Get
		Set
			Me.recoveryEfficiencyField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property ThermalEfficiency() As ThermalEfficiency
		Get
			Return Me.thermalEfficiencyField
		End Get
		Set
			Me.thermalEfficiencyField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property WaterHeaterInsulation() As SystemsWaterHeatingWaterHeatingSystemWaterHeaterInsulation
		Get
			Return Me.waterHeaterInsulationField
		End Get
		Set
			Me.waterHeaterInsulationField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property StandbyLoss() As StandbyLossType
		Get
			Return Me.standbyLossField
		End Get
		Set
			Me.standbyLossField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property MeetsACCA5QIHVACSpecification() As HPXMLBoolean
		Get
			Return Me.meetsACCA5QIHVACSpecificationField
		End Get
		Set
			Me.meetsACCA5QIHVACSpecificationField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property HotWaterTemperature() As TemperatureGreaterThanZero
		Get
			Return Me.hotWaterTemperatureField
		End Get
		Set
			Me.hotWaterTemperatureField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property HasMixingValve() As HPXMLBoolean
		Get
			Return Me.hasMixingValveField
		End Get
		Set
			Me.hasMixingValveField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property UsesDesuperheater() As HPXMLBoolean
		Get
			Return Me.usesDesuperheaterField
		End Get
		Set
			Me.usesDesuperheaterField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property HasSharedCombustionVentilation() As HPXMLBoolean
		Get
			Return Me.hasSharedCombustionVentilationField
		End Get
		Set
			Me.hasSharedCombustionVentilationField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property CombustionVentilationOrphaned() As HPXMLBoolean
		Get
			Return Me.combustionVentilationOrphanedField
		End Get
		Set
			Me.combustionVentilationOrphanedField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property CombustionVentingSystem() As LocalReference
		Get
			Return Me.combustionVentingSystemField
		End Get
		Set
			Me.combustionVentingSystemField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property AutomaticVentDamper() As HPXMLBoolean
		Get
			Return Me.automaticVentDamperField
		End Get
		Set
			Me.automaticVentDamperField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property PilotLight() As HPXMLBoolean
		Get
			Return Me.pilotLightField
		End Get
		Set
			Me.pilotLightField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property IntermittentIgnitionDevice() As HPXMLBoolean
		Get
			Return Me.intermittentIgnitionDeviceField
		End Get
		Set
			Me.intermittentIgnitionDeviceField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property RelatedHVACSystem() As LocalReference
		Get
			Return Me.relatedHVACSystemField
		End Get
		Set
			Me.relatedHVACSystemField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property Installation() As SystemsWaterHeatingWaterHeatingSystemInstallation
		Get
			Return Me.installationField
		End Get
		Set
			' Assigning Nothing removes the Installation element from the next serialized output.
			Me.installationField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property WaterHeaterImprovement() As WaterHeaterImprovementInfo
		Get
			Return Me.waterHeaterImprovementField
		End Get
		Set
			Me.waterHeaterImprovementField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property [extension]() As extensionType
		Get
			Return Me.extensionField
		End Get
		Set
			Me.extensionField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public Property dataSource() As DataSource
		Get
			Return Me.dataSourceField
		End Get
		Set
			Me.dataSourceField = value
		End Set
	End Property
	
	'''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SystemsWaterHeatingWaterHeatingSystemHPWHDucting
	
	''' <summary>
	''' Ducting details for a heat pump water heater: where its supply air comes from and where its
	''' exhaust air ends. Unlike most classes here, it has no dataSource attribute and so no
	''' Specified flag.
	''' </summary>
	Private supplyAirSourceField As AdjacentTo
	
	''' <summary>
	''' Shares the AdjacentTo type with SupplyAirSource, but each serializes under its own element
	''' name.
	''' </summary>
	Private exhaustAirTerminationField As AdjacentTo
	
	Private extensionField As extensionType
	
	'''<remarks/>
	Public Property SupplyAirSource() As AdjacentTo
		Get
			Return Me.supplyAirSourceField
		End Get
		Set
			Me.supplyAirSourceField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property ExhaustAirTermination() As AdjacentTo
		Get
			Return Me.exhaustAirTerminationField
		End Get
		Set
			Me.exhaustAirTerminationField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property [extension]() As extensionType
		Get
			Return Me.extensionField
		End Get
		Set
			Me.extensionField = value
		End Set
	End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SystemsWaterHeatingWaterHeatingSystemWaterHeaterInsulation
	
	''' <summary>
	''' Groups two optional insulation layers, Jacket and TankWall, each with its own class; either,
	''' both or neither may be present.
	''' </summary>
	Private jacketField As SystemsWaterHeatingWaterHeatingSystemWaterHeaterInsulationJacket
	
	Private tankWallField As SystemsWaterHeatingWaterHeatingSystemWaterHeaterInsulationTankWall
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	'''<remarks/>
	Public Property Jacket() As SystemsWaterHeatingWaterHeatingSystemWaterHeaterInsulationJacket
		Get
			Return Me.jacketField
		End Get
		Set
			Me.jacketField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property TankWall() As SystemsWaterHeatingWaterHeatingSystemWaterHeaterInsulationTankWall
		Get
			Return Me.tankWallField
		End Get
		Set
			Me.tankWallField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public Property dataSource() As DataSource
		Get
			Return Me.dataSourceField
		End Get
		Set
			Me.dataSourceField = value
		End Set
	End Property
	
	'''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SystemsWaterHeatingWaterHeatingSystemWaterHeaterInsulationJacket
	
	''' <summary>
	''' Jacket insulation: material, R-value and thickness. Its shape mirrors the tank-wall class,
	''' but the two are distinct types, so an instance of one cannot be assigned to the other's
	''' property.
	''' </summary>
	Private insulationMaterialField As InsulationMaterial
	
	''' <summary>
	''' Serialized as JacketRValue, while the tank-wall class writes TankWallRValue, so the element
	''' names differ even though the type is the same RValue.
	''' </summary>
	Private jacketRValueField As RValue
	
	Private thicknessField As LengthMeasurement
	
	Private extensionField As extensionType
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	'''<remarks/>
	Public Property InsulationMaterial() As InsulationMaterial
		Get
			Return Me.insulationMaterialField
		End Get
		Set
			Me.insulationMaterialField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property JacketRValue() As RValue
		Get
			Return Me.jacketRValueField
		End Get
		Set
			Me.jacketRValueField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property Thickness() As LengthMeasurement
		Get
			Return Me.thicknessField
		End Get
		Set
			Me.thicknessField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property [extension]() As extensionType
		Get
			Return Me.extensionField
		End Get
		Set
			Me.extensionField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public Property dataSource() As DataSource
		Get
			Return Me.dataSourceField
		End Get
		Set
			Me.dataSourceField = value
		End Set
	End Property
	
	'''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SystemsWaterHeatingWaterHeatingSystemWaterHeaterInsulationTankWall
	
	''' <summary>
	''' Tank-wall insulation with the same members as the jacket class, except that its R-value
	''' element is named TankWallRValue.
	''' </summary>
	Private insulationMaterialField As InsulationMaterial
	
	Private tankWallRValueField As RValue
	
	Private thicknessField As LengthMeasurement
	
	Private extensionField As extensionType
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	'''<remarks/>
	Public Property InsulationMaterial() As InsulationMaterial
		Get
			Return Me.insulationMaterialField
		End Get
		Set
			Me.insulationMaterialField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property TankWallRValue() As RValue
		Get
			Return Me.tankWallRValueField
		End Get
		Set
			Me.tankWallRValueField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property Thickness() As LengthMeasurement
		Get
			Return Me.thicknessField
		End Get
		Set
			Me.thicknessField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property [extension]() As extensionType
		Get
			Return Me.extensionField
		End Get
		Set
			Me.extensionField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public Property dataSource() As DataSource
		Get
			Return Me.dataSourceField
		End Get
		Set
			Me.dataSourceField = value
		End Set
	End Property
	
	'''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SystemsWaterHeatingWaterHeatingSystemInstallation
	
	''' <summary>
	''' Installation details of a water heating system: the installation standard, an extension
	''' point and the dataSource attribute.
	''' </summary>
	Private standardField As HVACInstallationStandard
	
	Private extensionField As extensionType
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	'''<remarks/>
	Public Property Standard() As HVACInstallationStandard
		Get
			Return Me.standardField
		End Get
		Set
			Me.standardField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property [extension]() As extensionType
		Get
			Return Me.extensionField
		End Get
		Set
			Me.extensionField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public Property dataSource() As DataSource
		Get
			Return Me.dataSourceField
		End Get
		Set
			Me.dataSourceField = value
		End Set
	End Property
	
	'''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SystemsWaterHeatingWaterHeatingControl
	
	''' <summary>
	''' Describes one water heating controller: identity, hardware details, control technology and
	''' temperature control. Model and Manufacturer here are HPXMLString values, while the system
	''' class uses its Model and Manufacturer types, so code handling both classes must account for
	''' each type.
	''' </summary>
	Private systemIdentifierField As SystemIdentifiersInfoType
	
	Private externalResourceField() As ExternalResource
	
	Private connectedDeviceField As ConnectedDevice
	
	''' <summary>
	''' Serialized under the element name Model, whereas the system class writes ModelNumber for its
	''' model.
	''' </summary>
	Private modelField As HPXMLString
	
	Private manufacturerField As HPXMLString
	
	Private serialNumberField As HPXMLString
	
	Private controlTechnologyField As DHWControllerTechnology
	
	Private temperatureControlField As DHWTemperatureControl
	
	Private extensionField As extensionType
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	'''<remarks/>
	Public Property SystemIdentifier() As SystemIdentifiersInfoType
		Get
			Return Me.systemIdentifierField
		End Get
		Set
			Me.systemIdentifierField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
	Public Property ExternalResource() As ExternalResource()
		Get
			Return Me.externalResourceField
		End Get
		Set
			Me.externalResourceField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property ConnectedDevice() As ConnectedDevice
		Get
			Return Me.connectedDeviceField
		End Get
		Set
			Me.connectedDeviceField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property Model() As HPXMLString
		Get
			Return Me.modelField
		End Get
		Set
			Me.modelField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property Manufacturer() As HPXMLString
		Get
			Return Me.manufacturerField
		End Get
		Set
			Me.manufacturerField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property SerialNumber() As HPXMLString
		Get
			Return Me.serialNumberField
		End Get
		Set
			Me.serialNumberField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property ControlTechnology() As DHWControllerTechnology
		Get
			Return Me.controlTechnologyField
		End Get
		Set
			Me.controlTechnologyField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property TemperatureControl() As DHWTemperatureControl
		Get
			Return Me.temperatureControlField
		End Get
		Set
			Me.temperatureControlField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property [extension]() As extensionType
		Get
			Return Me.extensionField
		End Get
		Set
			Me.extensionField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public Property dataSource() As DataSource
		Get
			Return Me.dataSourceField
		End Get
		Set
			Me.dataSourceField = value
		End Set
	End Property
	
	'''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SystemsWaterHeatingHotWaterDistribution
	
	''' <summary>
	''' One hot water distribution system: its pipe layout type, pipe insulation and drain water
	''' heat recovery, linked to a water heater through AttachedToWaterHeatingSystem.
	''' </summary>
	Private systemIdentifierField As SystemIdentifiersInfoType
	
	Private externalResourceField() As ExternalResource
	
	''' <summary>
	''' The LocalReference is kept as read; nothing here resolves it against
	''' SystemsWaterHeating.WaterHeatingSystem, or updates or removes it when that array changes.
	''' </summary>
	Private attachedToWaterHeatingSystemField As LocalReference
	
	''' <summary>
	''' Holds the choice between a Recirculation layout and a Standard layout, wrapped in its own
	''' class so the choice can carry a dataSource attribute.
	''' </summary>
	Private systemTypeField As SystemsWaterHeatingHotWaterDistributionSystemType
	
	Private pipeInsulationField As PipeInsulationType
	
	Private drainWaterHeatRecoveryField As SystemsWaterHeatingHotWaterDistributionDrainWaterHeatRecovery
	
	Private extensionField As extensionType
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	'''<remarks/>
	Public Property SystemIdentifier() As SystemIdentifiersInfoType
		Get
			Return Me.systemIdentifierField
		End Get
		Set
			Me.systemIdentifierField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
	Public Property ExternalResource() As ExternalResource()
		Get
			Return Me.externalResourceField
		End Get
		Set
			Me.externalResourceField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property AttachedToWaterHeatingSystem() As LocalReference
		Get
			Return Me.attachedToWaterHeatingSystemField
		End Get
		Set
			Me.attachedToWaterHeatingSystemField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property SystemType() As SystemsWaterHeatingHotWaterDistributionSystemType
		Get
			Return Me.systemTypeField
		End Get
		Set
			' Assigning a new SystemType replaces the whole choice wrapper, including its
			' dataSource attribute and flag.
			Me.systemTypeField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property PipeInsulation() As PipeInsulationType
		Get
			Return Me.pipeInsulationField
		End Get
		Set
			Me.pipeInsulationField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property DrainWaterHeatRecovery() As SystemsWaterHeatingHotWaterDistributionDrainWaterHeatRecovery
		Get
			Return Me.drainWaterHeatRecoveryField
		End Get
		Set
			Me.drainWaterHeatRecoveryField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property [extension]() As extensionType
		Get
			Return Me.extensionField
		End Get
		Set
			Me.extensionField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public Property dataSource() As DataSource
		Get
			Return Me.dataSourceField
		End Get
		Set
			Me.dataSourceField = value
		End Set
	End Property
	
	'''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SystemsWaterHeatingHotWaterDistributionSystemType
	
	''' <summary>
	''' Holds exactly one of the two choice elements. On read, the element name picks the type
	''' stored here: a Recirculation element yields a Recirculation object, and a Standard element
	''' yields a Standard object. On write, the runtime type of the stored object picks the element
	''' name.
	''' </summary>
	Private itemField As Object
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute("Recirculation", GetType(SystemsWaterHeatingHotWaterDistributionSystemTypeRecirculation)),  _
	 System.Xml.Serialization.XmlElementAttribute("Standard", GetType(SystemsWaterHeatingHotWaterDistributionSystemTypeStandard))>  _
	Public Property Item() As Object
		Get
			' The declared type is Object, so callers must test the returned object's type, for
			' example with TypeOf ... Is, before using its members.
			Return Me.itemField
		End Get
		Set
			' This setter accepts any object, but XmlSerializer fails when writing an object of a
			' type other than the two listed; Nothing writes neither element.
			Me.itemField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public Property dataSource() As DataSource
		Get
			Return Me.dataSourceField
		End Get
		Set
			Me.dataSourceField = value
		End Set
	End Property
	
	'''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SystemsWaterHeatingHotWaterDistributionSystemTypeRecirculation
	
	''' <summary>
	''' Recirculation layout: the control type, loop and branch pipe lengths, and pump power, each
	''' an optional child element.
	''' </summary>
	Private controlTypeField As RecirculationControlType
	
	Private recirculationPipingLoopLengthField As LengthMeasurement
	
	''' <summary>
	''' Shares the LengthMeasurement type with the loop length, but is a separate element, and no
	''' relation between the two lengths is checked.
	''' </summary>
	Private branchPipingLengthField As LengthMeasurement
	
	''' <summary>
	''' Stored as given; nothing here relates the pump power to the pipe lengths or the control
	''' type.
	''' </summary>
	Private pumpPowerField As Power
	
	Private extensionField As extensionType
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	'''<remarks/>
	Public Property ControlType() As RecirculationControlType
		Get
			Return Me.controlTypeField
		End Get
		Set
			Me.controlTypeField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property RecirculationPipingLoopLength() As LengthMeasurement
		Get
			Return Me.recirculationPipingLoopLengthField
		End Get
		Set
			Me.recirculationPipingLoopLengthField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property BranchPipingLength() As LengthMeasurement
		Get
			Return Me.branchPipingLengthField
		End Get
		Set
			Me.branchPipingLengthField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property PumpPower() As Power
		Get
			Return Me.pumpPowerField
		End Get
		Set
			Me.pumpPowerField = value
		End Set
	End Property
	
	'''<remarks/>
	Public Property [extension]() As extensionType
		Get
			Return Me.extensionField
		End Get
		Set
			Me.extensionField = value
		End Set
	End Property
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public Property dataSource() As DataSource
		Get
			Return Me.dataSourceField
		End Get
		Set
			Me.dataSourceField = value
		End Set
	End Property
	
	'''<remarks/>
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
