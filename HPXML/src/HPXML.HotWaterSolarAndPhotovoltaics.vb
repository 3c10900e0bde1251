Imports System.Xml.Serialization

''' <summary>
''' Holds the content of a standard hot-water distribution system: a piping length, an extension
''' slot and the dataSource attribute. AnonymousType:=true maps it to an unnamed, inline schema type
''' rather than a named one. Like every class here, it has no constructor logic, so all of its
''' properties start as Nothing or False.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsWaterHeatingHotWaterDistributionSystemTypeStandard
  
  Private pipingLengthField As LengthMeasurement
  
  Private extensionField As extensionType
  
  Private dataSourceField As DataSource
  
  ''' <summary>
  ''' Defaults to False. A freshly built instance therefore writes no dataSource attribute, even
  ''' after dataSource is assigned, until this flag is set to True.
  ''' </summary>
  Private dataSourceFieldSpecified As Boolean
  
  ''' <summary>
  ''' Written as a child PipingLength element. When it is left as Nothing, the serializer omits the
  ''' element instead of writing an empty one.
  ''' </summary>
  Public Property PipingLength() As LengthMeasurement
    Get
      Return Me.pipingLengthField
    End Get
    Set
      ' Stores the value as given with no check. Assigning Nothing removes the element from the
      ' next serialized output.
      Me.pipingLengthField = value
    End Set
  End Property
  
  ''' <summary>
  ''' Maps to the extension child element, which comes last among the child elements because of
  ''' declaration order. This class passes its content through and does not inspect it.
  ''' </summary>
  Public Property [extension]() As extensionType
    Get
      Return Me.extensionField
    End Get
    Set
      Me.extensionField = value
    End Set
  End Property
  
  ''' <summary>
  ''' XmlAttribute places dataSource on this element's start tag rather than in a child element. The
  ''' serializer writes it only when dataSourceSpecified is True.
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
  ''' XmlIgnore keeps this flag out of the XML. Under the serializer's "Specified" naming
  ''' convention, it gates the writing of dataSource, and the serializer sets it to True when it
  ''' reads a dataSource attribute. A caller that sets dataSource must also set this flag, or the
  ''' value is silently dropped on output.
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
''' Describes drain water heat recovery as three child elements in declaration order (facilities
''' connected, equal flow, efficiency), followed by extension and the dataSource attribute pair.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsWaterHeatingHotWaterDistributionDrainWaterHeatRecovery
  
  Private facilitiesConnectedField As DrainWaterHeatRecoveryFacilitiesConnected
  
  Private equalFlowField As HPXMLBoolean
  
  ''' <summary>
  ''' Typed as FractionExcludingZero, but the Efficiency setter stores whatever it receives. A zero
  ''' or out-of-range value is not rejected here.
  ''' </summary>
  Private efficiencyField As FractionExcludingZero
  
  Private extensionField As extensionType
  
  Private dataSourceField As DataSource
  
  ''' <summary>
  ''' Plays the same gating role for dataSource as in the class above, and starts as False.
  ''' </summary>
  Private dataSourceFieldSpecified As Boolean
  
  Public Property FacilitiesConnected() As DrainWaterHeatRecoveryFacilitiesConnected
    Get
      Return Me.facilitiesConnectedField
    End Get
    Set
      Me.facilitiesConnectedField = value
    End Set
  End Property
  
  ''' <summary>
  ''' HPXMLBoolean is an element wrapper rather than a VB Boolean. Nothing therefore means the
  ''' element is absent, which is distinct from an explicit false.
  ''' </summary>
  Public Property EqualFlow() As HPXMLBoolean
    Get
      Return Me.equalFlowField
    End Get
    Set
      Me.equalFlowField = value
    End Set
  End Property
  
  Public Property Efficiency() As FractionExcludingZero
    Get
      Return Me.efficiencyField
    End Get
    Set
      Me.efficiencyField = value
    End Set
  End Property
  
  Public Property [extension]() As extensionType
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
''' Describes one water fixture: its identifier, optional external resources, a single attachment
''' reference whose element name can vary, and characteristics such as type, count, flow rate,
''' low-flow and aerator flags, daily minutes and certifications.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsWaterHeatingWaterFixture
  
  Private systemIdentifierField As SystemIdentifiersInfoType
  
  ''' <summary>
  ''' Array backing field. Nothing and an empty array both produce no ExternalResource elements on
  ''' output.
  ''' </summary>
  Private externalResourceField() As ExternalResource
  
  ''' <summary>
  ''' Holds the single attachment reference. The element name it is written under is stored
  ''' separately, in itemElementNameField.
  ''' </summary>
  Private itemField As LocalReference
  
  Private itemElementNameField As ItemChoiceType3
  
  Private waterFixtureTypeField As WaterFixtureType
  
  ''' <summary>
  ''' The type name says greater than zero, but the Count setter performs no check. A zero or
  ''' negative count passes through this class unchanged.
  ''' </summary>
  Private countField As IntegerGreaterThanZero
  
  Private flowRateField As HPXMLDouble
  
  Private lowFlowField As HPXMLBoolean
  
  Private faucetAeratorField As HPXMLBoolean
  
  ''' <summary>
  ''' MinutesPerDay is both the field's type and the property's name, so inside this class the name
  ''' refers to the property unless qualified.
  ''' </summary>
  Private minutesPerDayField As MinutesPerDay
  
  Private temperatureInitiatedShowerFlowRestrictionValveField As HPXMLBoolean
  
  ''' <summary>
  ''' Multiple certifications are allowed. The array is written flat, the same way as
  ''' ExternalResource.
  ''' </summary>
  Private thirdPartyCertificationField() As WaterFixtureThirdPartyCertification
  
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
  ''' XmlElement with a name on an array property flattens it. Each entry becomes its own sibling
  ''' ExternalResource element, with no wrapping container element.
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
  
  ''' <summary>
  ''' The two XmlElement attributes give the same LocalReference type two possible element names.
  ''' XmlChoiceIdentifier makes the serializer choose between them from ItemElementName. To attach a
  ''' fixture to a water heating system, set Item and also set ItemElementName to the choice for
  ''' AttachedToWaterHeatingSystem. Setting only Item writes it under whichever name the enum's
  ''' current value selects.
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
  ''' Never written as its own XML. On reading, the serializer fills it with the name of the element
  ''' it actually found, so callers can tell which kind of attachment Item holds.
  ''' </summary>
  <System.Xml.Serialization.XmlIgnoreAttribute()>  _
  Public Property ItemElementName() As ItemChoiceType3
    Get
      Return Me.itemElementNameField
    End Get
    Set
      Me.itemElementNameField = value
    End Set
  End Property
  
  Public Property WaterFixtureType() As WaterFixtureType
    Get
      Return Me.waterFixtureTypeField
    End Get
    Set
      Me.waterFixtureTypeField = value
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
  
  Public Property FlowRate() As HPXMLDouble
    Get
      Return Me.flowRateField
    End Get
    Set
      Me.flowRateField = value
    End Set
  End Property
  
  Public Property LowFlow() As HPXMLBoolean
    Get
      Return Me.lowFlowField
    End Get
    Set
      Me.lowFlowField = value
    End Set
  End Property
  
  Public Property FaucetAerator() As HPXMLBoolean
    Get
      Return Me.faucetAeratorField
    End Get
    Set
      Me.faucetAeratorField = value
    End Set
  End Property
  
  Public Property MinutesPerDay() As MinutesPerDay
    Get
      Return Me.minutesPerDayField
    End Get
    Set
      Me.minutesPerDayField = value
    End Set
  End Property
  
  Public Property TemperatureInitiatedShowerFlowRestrictionValve() As HPXMLBoolean
    Get
      Return Me.temperatureInitiatedShowerFlowRestrictionValveField
    End Get
    Set
      Me.temperatureInitiatedShowerFlowRestrictionValveField = value
    End Set
  End Property
  
  ''' <summary>
  ''' Each entry is written as a separate ThirdPartyCertification element directly inside the
  ''' fixture element.
  ''' </summary>
  <System.Xml.Serialization.XmlElementAttribute("ThirdPartyCertification")>  _
  Public Property ThirdPartyCertification() As WaterFixtureThirdPartyCertification()
    Get
      Return Me.thirdPartyCertificationField
    End Get
    Set
      Me.thirdPartyCertificationField = value
    End Set
  End Property
  
  Public Property [extension]() As extensionType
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
''' Wraps one ConsumptionInfo child element plus the dataSource attribute pair. Unlike the other
''' element classes in this file, it has no extension slot.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsWaterHeatingAnnualEnergyUse
  
  Private consumptionInfoField As ConsumptionInfoType
  
  Private dataSourceField As DataSource
  
  Private dataSourceFieldSpecified As Boolean
  
  ''' <summary>
  ''' Nothing omits the ConsumptionInfo element, leaving an AnnualEnergyUse element that carries at
  ''' most the dataSource attribute.
  ''' </summary>
  Public Property ConsumptionInfo() As ConsumptionInfoType
    Get
      Return Me.consumptionInfoField
    End Get
    Set
      Me.consumptionInfoField = value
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
''' Container for the solar thermal section. Its only child content is the SolarThermalSystem array,
''' so several systems produce several sibling SolarThermalSystem elements and no intermediate
''' wrapper.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsSolarThermal
  
  Private solarThermalSystemField() As SystemsSolarThermalSolarThermalSystem
  
  Private dataSourceField As DataSource
  
  Private dataSourceFieldSpecified As Boolean
  
  ''' <summary>
  ''' The property has no default instance. Callers should check for Nothing before iterating or
  ''' indexing into it.
  ''' </summary>
  <System.Xml.Serialization.XmlElementAttribute("SolarThermalSystem")>  _
  Public Property SolarThermalSystem() As SystemsSolarThermalSolarThermalSystem()
    Get
      Return Me.solarThermalSystemField
    End Get
    Set
      Me.solarThermalSystemField = value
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
''' Describes one solar thermal system: identification, device link, make and model, collector
''' geometry and ratings, storage volume, a connection reference, and the performance figures solar
''' fraction and solar energy factor. All child elements are optional at the class level, and none
''' is required by the setters.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsSolarThermalSolarThermalSystem
  
  Private systemIdentifierField As SystemIdentifiersInfoType
  
  Private externalResourceField() As ExternalResource
  
  Private connectedDeviceField As ConnectedDevice
  
  Private manufacturerField As HPXMLString
  
  Private modelNumberField As HPXMLString
  
  ''' <summary>
  ''' A zone link held as a LocalReference rather than an embedded zone object. No lookup or
  ''' existence check happens here.
  ''' </summary>
  Private attachedToZoneField As LocalReference
  
  Private systemTypeField As SolarThermalSystemType
  
  Private collectorAreaField As SurfaceArea
  
  Private collectorLoopTypeField As SolarThermalCollectorLoopType
  
  Private collectorTypeField As SolarThermalCollectorType
  
  ''' <summary>
  ''' Direction can be given both as an OrientationType and as a numeric CollectorAzimuth. This
  ''' class stores both independently and does not check that they agree.
  ''' </summary>
  Private collectorOrientationField As OrientationType
  
  Private collectorAzimuthField As AzimuthType
  
  Private collectorTiltField As Tilt
  
  ''' <summary>
  ''' The optical-efficiency and thermal-loss ratings are stored separately. This class computes
  ''' nothing from them.
  ''' </summary>
  Private collectorRatedOpticalEfficiencyField As CollectorRatedOpticalEfficiency
  
  Private collectorRatedThermalLossesField As CollectorRatedThermalLosses
  
  Private storageVolumeField As Volume
  
  ''' <summary>
  ''' Links this system to another element by LocalReference. As with AttachedToZone, nothing here
  ''' resolves or validates the target.
  ''' </summary>
  Private connectedToField As LocalReference
  
  Private solarFractionField As SolarFraction
  
  Private solarEnergyFactorField As SolarThermalSystemEnergyFactor
  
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
  
  Public Property ConnectedDevice() As ConnectedDevice
    Get
      Return Me.connectedDeviceField
    End Get
    Set
      Me.connectedDeviceField = value
    End Set
  End Property
  
  Public Property Manufacturer() As HPXMLString
    Get
      Return Me.manufacturerField
    End Get
    Set
      Me.manufacturerField = value
    End Set
  End Property
  
  Public Property ModelNumber() As HPXMLString
    Get
      Return Me.modelNumberField
    End Get
    Set
      Me.modelNumberField = value
    End Set
  End Property
  
  Public Property AttachedToZone() As LocalReference
    Get
      Return Me.attachedToZoneField
    End Get
    Set
      Me.attachedToZoneField = value
    End Set
  End Property
  
  Public Property SystemType() As SolarThermalSystemType
    Get
      Return Me.systemTypeField
    End Get
    Set
      Me.systemTypeField = value
    End Set
  End Property
  
  Public Property CollectorArea() As SurfaceArea
    Get
      Return Me.collectorAreaField
    End Get
    Set
      Me.collectorAreaField = value
    End Set
  End Property
  
  Public Property CollectorLoopType() As SolarThermalCollectorLoopType
    Get
      Return Me.collectorLoopTypeField
    End Get
    Set
      Me.collectorLoopTypeField = value
    End Set
  End Property
  
  Public Property CollectorType() As SolarThermalCollectorType
    Get
      Return Me.collectorTypeField
    End Get
    Set
      Me.collectorTypeField = value
    End Set
  End Property
  
  Public Property CollectorOrientation() As OrientationType
    Get
      Return Me.collectorOrientationField
    End Get
    Set
      Me.collectorOrientationField = value
    End Set
  End Property
  
  Public Property CollectorAzimuth() As AzimuthType
    Get
      Return Me.collectorAzimuthField
    End Get
    Set
      Me.collectorAzimuthField = value
    End Set
  End Property
  
  Public Property CollectorTilt() As Tilt
    Get
      Return Me.collectorTiltField
    End Get
    Set
      Me.collectorTiltField = value
    End Set
  End Property
  
  Public Property CollectorRatedOpticalEfficiency() As CollectorRatedOpticalEfficiency
    Get
      Return Me.collectorRatedOpticalEfficiencyField
    End Get
    Set
      Me.collectorRatedOpticalEfficiencyField = value
    End Set
  End Property
  
  Public Property CollectorRatedThermalLosses() As CollectorRatedThermalLosses
    Get
      Return Me.collectorRatedThermalLossesField
    End Get
    Set
      Me.collectorRatedThermalLossesField = value
    End Set
  End Property
  
  Public Property StorageVolume() As Volume
    Get
      Return Me.storageVolumeField
    End Get
    Set
      Me.storageVolumeField = value
    End Set
  End Property
  
  Public Property ConnectedTo() As LocalReference
    Get
      Return Me.connectedToField
    End Get
    Set
      Me.connectedToField = value
    End Set
  End Property
  
  ''' <summary>
  ''' SolarFraction is both the type and the property name, as with several other properties here.
  ''' References inside the class resolve to the property.
  ''' </summary>
  Public Property SolarFraction() As SolarFraction
    Get
      Return Me.solarFractionField
    End Get
    Set
      Me.solarFractionField = value
    End Set
  End Property
  
  Public Property SolarEnergyFactor() As SolarThermalSystemEnergyFactor
    Get
      Return Me.solarEnergyFactorField
    End Get
    Set
      Me.solarEnergyFactorField = value
    End Set
  End Property
  
  Public Property [extension]() As extensionType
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
''' A named schema type, unlike the anonymous classes above. It combines a dataSource attribute with
''' a text value of type OrientationType_simple. Collector orientation and PV array orientation both
''' use it, so a change here alters both XML sections.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class OrientationType
  
  Private dataSourceField As DataSource
  
  Private dataSourceFieldSpecified As Boolean
  
  Private valueField As OrientationType_simple
  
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
  ''' XmlText makes Value the element's text content. An ArrayOrientation element, for example,
  ''' carries Value as its text and dataSource as an attribute on the same tag.
  ''' </summary>
  <System.Xml.Serialization.XmlTextAttribute()>  _
  Public Property Value() As OrientationType_simple
    Get
      Return Me.valueField
    End Get
    Set
      Me.valueField = value
    End Set
  End Property
End Class

''' <summary>
''' A named schema type that holds an azimuth as element text plus the dataSource attribute pair. It
''' is shared by CollectorAzimuth and ArrayAzimuth.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class AzimuthType
  
  Private dataSourceField As DataSource
  
  Private dataSourceFieldSpecified As Boolean
  
  ''' <summary>
  ''' Held as a String even though the XML type is integer. This class does no numeric parsing or
  ''' range check, so a caller that needs a number must convert the string itself.
  ''' </summary>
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
  ''' DataType:="integer" maps the text to the XML Schema integer type, which is unbounded. The
  ''' serializer pairs that DataType with String rather than a fixed-width numeric type.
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
''' Container for photovoltaic data, holding two independent arrays. Because PVSystem is declared
''' before Inverter, every PVSystem element is written before any Inverter element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsPhotovoltaics
  
  Private pVSystemField() As SystemsPhotovoltaicsPVSystem
  
  Private inverterField() As SystemsPhotovoltaicsInverter
  
  Private dataSourceField As DataSource
  
  Private dataSourceFieldSpecified As Boolean
  
  ''' <summary>
  ''' Flattened array, so each PV system becomes a sibling PVSystem element directly inside this
  ''' container.
  ''' </summary>
  <System.Xml.Serialization.XmlElementAttribute("PVSystem")>  _
  Public Property PVSystem() As SystemsPhotovoltaicsPVSystem()
    Get
      Return Me.pVSystemField
    End Get
    Set
      Me.pVSystemField = value
    End Set
  End Property
  
  ''' <summary>
  ''' Flattened array of inverters. It is held separately from the PV systems, which reach an
  ''' inverter only through their own AttachedToInverter reference.
  ''' </summary>
  <System.Xml.Serialization.XmlElementAttribute("Inverter")>  _
  Public Property Inverter() As SystemsPhotovoltaicsInverter()
    Get
      Return Me.inverterField
    End Get
    Set
      Me.inverterField = value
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
''' Describes one PV array: device link, sharing and ownership, location, module and tracking type,
''' orientation and tilt, rated power, area and panel count, losses, years, annual output, levelized
''' cost and an inverter reference.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsPhotovoltaicsPVSystem
  
  Private systemIdentifierField As SystemIdentifiersInfoType
  
  Private externalResourceField() As ExternalResource
  
  Private connectedDeviceField As ConnectedDevice
  
  ''' <summary>
  ''' IsSharedSystem and NumberofUnitsServed are stored independently. This class neither requires a
  ''' unit count for a shared system nor forbids one otherwise.
  ''' </summary>
  Private isSharedSystemField As HPXMLBoolean
  
  Private numberofUnitsServedField As HPXMLInteger
  
  Private locationField As PVSystemLocation
  
  Private ownershipField As PVSystemOwnership
  
  Private moduleTypeField As PVModuleType
  
  Private trackingField As PVTracking
  
  Private arrayOrientationField As OrientationType
  
  Private arrayAzimuthField As AzimuthType
  
  Private arrayTiltField As Tilt
  
  Private maxPowerOutputField As Power
  
  Private collectorAreaField As SurfaceArea
  
  ''' <summary>
  ''' The setter does not enforce the greater-than-zero constraint implied by
  ''' IntegerGreaterThanZero.
  ''' </summary>
  Private numberOfPanelsField As IntegerGreaterThanZero
  
  Private systemLossesFractionField As Fraction
  
  ''' <summary>
  ''' The manufacture and installation years are separate fields. No ordering between them is
  ''' checked.
  ''' </summary>
  Private yearModulesManufacturedField As Year
  
  Private yearInstalledField As Year
  
  Private annualOutputField As RatedAnnualkWh
  
  Private levelizedCostOfElectricityField As Cost
  
  ''' <summary>
  ''' Links the array to an inverter by LocalReference. Nothing here checks the reference against
  ''' the Inverter entries of the enclosing SystemsPhotovoltaics.
  ''' </summary>
  Private attachedToInverterField As LocalReference
  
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
  
  Public Property Location() As PVSystemLocation
    Get
      Return Me.locationField
    End Get
    Set
      Me.locationField = value
    End Set
  End Property
  
  Public Property Ownership() As PVSystemOwnership
    Get
      Return Me.ownershipField
    End Get
    Set
      Me.ownershipField = value
    End Set
  End Property
  
  Public Property ModuleType() As PVModuleType
    Get
      Return Me.moduleTypeField
    End Get
    Set
      Me.moduleTypeField = value
    End Set
  End Property
  
  Public Property Tracking() As PVTracking
    Get
      Return Me.trackingField
    End Get
    Set
      Me.trackingField = value
    End Set
  End Property
  
  Public Property ArrayOrientation() As OrientationType
    Get
      Return Me.arrayOrientationField
    End Get
    Set
      Me.arrayOrientationField = value
    End Set
  End Property
  
  Public Property ArrayAzimuth() As AzimuthType
    Get
      Return Me.arrayAzimuthField
    End Get
    Set
      Me.arrayAzimuthField = value
    End Set
  End Property
  
  Public Property ArrayTilt() As Tilt
    Get
      Return Me.arrayTiltField
    End Get
    Set
      Me.arrayTiltField = value
    End Set
  End Property
  
  Public Property MaxPowerOutput() As Power
    Get
      Return Me.maxPowerOutputField
    End Get
    Set
      Me.maxPowerOutputField = value
    End Set
  End Property
  
  Public Property CollectorArea() As SurfaceArea
    Get
      Return Me.collectorAreaField
    End Get
    Set
      Me.collectorAreaField = value
    End Set
  End Property
  
  Public Property NumberOfPanels() As IntegerGreaterThanZero
    Get
      Return Me.numberOfPanelsField
    End Get
    Set
      Me.numberOfPanelsField = value
    End Set
  End Property
  
  Public Property SystemLossesFraction() As Fraction
    Get
      Return Me.systemLossesFractionField
    End Get
    Set
      Me.systemLossesFractionField = value
    End Set
  End Property
  
  Public Property YearModulesManufactured() As Year
    Get
      Return Me.yearModulesManufacturedField
    End Get
    Set
      Me.yearModulesManufacturedField = value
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
  
  Public Property AnnualOutput() As RatedAnnualkWh
    Get
      Return Me.annualOutputField
    End Get
    Set
      Me.annualOutputField = value
    End Set
  End Property
  
  Public Property LevelizedCostOfElectricity() As Cost
    Get
      Return Me.levelizedCostOfElectricityField
    End Get
    Set
      Me.levelizedCostOfElectricityField = value
    End Set
  End Property
  
  Public Property AttachedToInverter() As LocalReference
    Get
      Return Me.attachedToInverterField
    End Get
    Set
      Me.attachedToInverterField = value
    End Set
  End Property
  
  Public Property [extension]() As extensionType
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
''' Describes one inverter by identifier, external resources, type, efficiency and years. Unlike
''' every other class in this file, it declares no dataSource attribute, so an Inverter has no
''' member to receive one when read or to write one.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsPhotovoltaicsInverter
  
  Private systemIdentifierField As SystemIdentifiersInfoType
  
  Private externalResourceField() As ExternalResource
  
  Private inverterTypeField As InverterType
  
  ''' <summary>
  ''' FractionExcludingZero, but like every setter here, InverterEfficiency stores the value without
  ''' checking it.
  ''' </summary>
  Private inverterEfficiencyField As FractionExcludingZero
  
  Private yearInverterManufacturedField As Year
  
  Private yearInstalledField As Year
  
  Private extensionField As extensionType
  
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
  
  Public Property InverterType() As InverterType
    Get
      Return Me.inverterTypeField
    End Get
    Set
      Me.inverterTypeField = value
    End Set
  End Property
  
  Public Property InverterEfficiency() As FractionExcludingZero
    Get
      Return Me.inverterEfficiencyField
    End Get
    Set
      Me.inverterEfficiencyField = value
    End Set
  End Property
  
  Public Property YearInverterManufactured() As Year
    Get
      Return Me.yearInverterManufacturedField
    End Get
    Set
      Me.yearInverterManufacturedField = value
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
  
  Public Property [extension]() As extensionType
    Get
      Return Me.extensionField
    End Get
    Set
      Me.extensionField = value
    End Set
  End Property
End Class

''' <summary>
''' Container whose only child content is repeated ElectricPanel elements, each an
''' ElectricPanelType, plus the dataSource attribute pair.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsElectricPanels
  
  Private electricPanelField() As ElectricPanelType
  
  Private dataSourceField As DataSource
  
  Private dataSourceFieldSpecified As Boolean
  
  ''' <summary>
  ''' Flattened array. A Nothing or empty array leaves the container element present but with no
  ''' ElectricPanel children.
  ''' </summary>
  <System.Xml.Serialization.XmlElementAttribute("ElectricPanel")>  _
  Public Property ElectricPanel() As ElectricPanelType()
    Get
      Return Me.electricPanelField
    End Get
    Set
      Me.electricPanelField = value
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
''' Container for repeated Battery elements. Like the other container classes, it adds only the
''' dataSource attribute pair and has no extension slot.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsBatteries
  
  Private batteryField() As SystemsBatteriesBattery
  
  Private dataSourceField As DataSource
  
  Private dataSourceFieldSpecified As Boolean
  
  ''' <summary>
  ''' Each SystemsBatteriesBattery is written as a sibling Battery element. With a Nothing array,
  ''' the Batteries element is still written, but with no Battery children.
  ''' </summary>
  <System.Xml.Serialization.XmlElementAttribute("Battery")>  _
  Public Property Battery() As SystemsBatteriesBattery()
    Get
      Return Me.batteryField
    End Get
    Set
      Me.batteryField = value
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
  ''' Gates the dataSource attribute on the Batteries element and starts as False, as in every other
  ''' class in this file.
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
