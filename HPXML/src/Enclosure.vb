' Maps the building-envelope part of an HPXML document to plain classes that XmlSerializer reads
' and writes in the schema namespace named on each type. Enclosure is the entry point: it holds
' one optional container per component group, and the containers defined here (AirInfiltration,
' Attics, Foundations) each hold repeated item arrays, so data moves from the XML tree into nested
' objects and back with no logic in any accessor. Every class has an optional dataSource
' attribute, which is written only when its paired dataSourceSpecified flag is True. AtticType
' keeps at most one of five alternative child elements in an Object-typed Item. No call order is
' required, and a child left Nothing is simply not written.
Option Strict On

Imports System.Xml.Serialization

#Region "Enclosure"

''' <summary>
''' Serializable serves runtime serializers. XmlSerializer instead needs a public parameterless
''' constructor, which is supplied implicitly because none is declared, and public read/write
''' properties, which every member here has. DebuggerStepThrough makes the debugger step over these
''' accessors. The XmlType attribute ties the class to the schema namespace, so its elements are
''' written and matched there.
''' </summary>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class Enclosure

    ''' <summary>
    ''' Each child group is one optional reference. Nothing means the element is not written, and an
    ''' input document that lacks the element leaves the field Nothing, so readers must null-check
    ''' before going deeper.
    ''' </summary>
    Private airInfiltrationField As EnclosureAirInfiltration

    ''' <summary>
    ''' Attics, Foundations and AirInfiltration are container classes whose items sit one level
    ''' further down, so reaching one attic takes two steps, for example enclosure.Attics.Attic(0).
    ''' </summary>
    Private atticsField As EnclosureAttics

    Private foundationsField As EnclosureFoundations

    ''' <summary>
    ''' Garages through Doors follow the same rule as the fields above: each is a single optional
    ''' wrapper, and its element name equals the property name because no XmlElement override is
    ''' given.
    ''' </summary>
    Private garagesField As EnclosureGarages

    Private roofsField As EnclosureRoofs

    Private rimJoistsField As EnclosureRimJoists

    Private wallsField As EnclosureWalls

    Private foundationWallsField As EnclosureFoundationWalls

    Private floorsField As EnclosureFloors

    Private slabsField As EnclosureSlabs

    Private windowsField As EnclosureWindows

    Private skylightsField As EnclosureSkylights

    Private doorsField As EnclosureDoors

    ''' <summary>
    ''' Holds the extension element; like the group children, it is written only when set.
    ''' </summary>
    Private extensionField As extensionType

    ''' <summary>
    ''' Backs an XML attribute rather than a child element, because the property carries
    ''' XmlAttribute.
    ''' </summary>
    Private dataSourceField As DataSource

    ''' <summary>
    ''' Gate for the dataSource attribute. XmlSerializer treats a Boolean member named
    ''' dataSourceSpecified as the presence flag: it writes the attribute only when the flag is
    ''' True, and sets the flag to True on read when the attribute appears. The same pair recurs in
    ''' every class below.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    ''' <remarks/>
    Public Property AirInfiltration() As EnclosureAirInfiltration
        Get
            ' Plain accessor with no lazy creation, so reading an unset group returns Nothing
            ' rather than an empty container.
            Return Me.airInfiltrationField
        End Get
        Set
            ' Stores the caller's EnclosureAirInfiltration reference without copying it. Later
            ' edits to that object show through this Enclosure, and one instance can be shared by
            ' two enclosures.
            Me.airInfiltrationField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property Attics() As EnclosureAttics
        Get
            ' Returns Nothing until assigned or read from XML, so code that adds an attic must
            ' first create an EnclosureAttics and assign it here.
            Return Me.atticsField
        End Get
        Set
            Me.atticsField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property Foundations() As EnclosureFoundations
        Get
            Return Me.foundationsField
        End Get
        Set
            ' Assigning Nothing removes the whole Foundations element from the next serialized
            ' output.
            Me.foundationsField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property Garages() As EnclosureGarages
        Get
            Return Me.garagesField
        End Get
        Set
            Me.garagesField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property Roofs() As EnclosureRoofs
        Get
            Return Me.roofsField
        End Get
        Set
            Me.roofsField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property RimJoists() As EnclosureRimJoists
        Get
            Return Me.rimJoistsField
        End Get
        Set
            Me.rimJoistsField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property Walls() As EnclosureWalls
        Get
            Return Me.wallsField
        End Get
        Set
            Me.wallsField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property FoundationWalls() As EnclosureFoundationWalls
        Get
            Return Me.foundationWallsField
        End Get
        Set
            Me.foundationWallsField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property Floors() As EnclosureFloors
        Get
            Return Me.floorsField
        End Get
        Set
            Me.floorsField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property Slabs() As EnclosureSlabs
        Get
            Return Me.slabsField
        End Get
        Set
            Me.slabsField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property Windows() As EnclosureWindows
        Get
            Return Me.windowsField
        End Get
        Set
            Me.windowsField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property Skylights() As EnclosureSkylights
        Get
            Return Me.skylightsField
        End Get
        Set
            Me.skylightsField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property Doors() As EnclosureDoors
        Get
            Return Me.doorsField
        End Get
        Set
            Me.doorsField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            ' Returns the stored value whether or not dataSourceSpecified is True, so it can hold
            ' a value that will not be written.
            Return Me.dataSourceField
        End Get
        Set
            ' Setting the value does not touch dataSourceSpecified; callers must set both for the
            ' attribute to appear.
            Me.dataSourceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            ' Independent storage that is never derived from dataSource, so the two can disagree;
            ' only this flag decides whether the attribute is written.
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

#End Region

#Region "AirInfiltration"

''' <summary>
''' Inline (anonymous) schema type for the AirInfiltration child of Enclosure, so it has no schema
''' type name of its own. It gathers the infiltration tests, the air sealing jobs and one annual
''' energy use record.
''' </summary>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class EnclosureAirInfiltration

    ''' <summary>
    ''' Repeated AirInfiltrationMeasurement elements sit directly under AirInfiltration with no
    ''' wrapper, because the property carries XmlElement with that name. A Nothing or zero-length
    ''' array writes no elements, and three entries write three sibling elements in array order.
    ''' </summary>
    Private airInfiltrationMeasurementField() As AirInfiltrationMeasurementType

    ''' <summary>
    ''' Same flat repeated mapping: each array entry becomes one AirSealing element.
    ''' </summary>
    Private airSealingField() As EnclosureAirInfiltrationAirSealing
    ''' <summary>
    ''' A single child rather than an array, so one AirInfiltration holds only one annual energy use
    ''' record.
    ''' </summary>
    Private annualEnergyUseField As EnclosureAirInfiltrationAnnualEnergyUse
    Private extensionField As extensionType
    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AirInfiltrationMeasurement")>
    Public Property AirInfiltrationMeasurement() As AirInfiltrationMeasurementType()
        Get
            ' Returns the stored array itself, not a copy, so assigning into an element through
            ' this getter changes this object.
            Return Me.airInfiltrationMeasurementField
        End Get
        Set
            ' Arrays are fixed length, so adding a measurement means building a larger array and
            ' assigning it here; the old array is simply replaced.
            Me.airInfiltrationMeasurementField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AirSealing")>
    Public Property AirSealing() As EnclosureAirInfiltrationAirSealing()
        Get
            Return Me.airSealingField
        End Get
        Set
            Me.airSealingField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property AnnualEnergyUse() As EnclosureAirInfiltrationAnnualEnergyUse
        Get
            ' Nothing when no AnnualEnergyUse element was present on read or none was assigned.
            Return Me.annualEnergyUseField
        End Get
        Set
            Me.annualEnergyUseField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' Named schema type for one infiltration test record: who ran it and when, outdoor and wind
''' conditions, the kind of test and leakage, pressures and fan ring, and the results. It is the
''' class used for each AirInfiltrationMeasurement entry in EnclosureAirInfiltration.
''' </summary>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class AirInfiltrationMeasurementType

    Private systemIdentifierField As SystemIdentifiersInfoType

    ''' <summary>
    ''' Repeated ExternalResource elements, with the same flat array mapping as the measurement
    ''' list.
    ''' </summary>
    Private externalResourceField() As ExternalResource

    ''' <summary>
    ''' Backs the [Date] property, whose brackets escape the VB keyword Date; the serialized element
    ''' name is plain Date.
    ''' </summary>
    Private dateField As HPXMLDate

    ''' <summary>
    ''' Business and individual are separate RemoteReference values, and either may be set without
    ''' the other.
    ''' </summary>
    Private businessConductingTestField As RemoteReference

    Private individualConductingTestField As RemoteReference

    ''' <summary>
    ''' Outside temperature and wind conditions are optional single children, each stored exactly as
    ''' assigned.
    ''' </summary>
    Private outsideTemperatureField As Temperature

    Private windConditionsField As WindConditions

    ''' <summary>
    ''' Three separate fields classify the test: measurement type, blower door test type and leakage
    ''' type. The accessors store each as given and do not check that they agree.
    ''' </summary>
    Private typeOfInfiltrationMeasurementField As TypeofInfiltrationMeasurement

    Private typeOfBlowerDoorTestField As TypeofBlowerDoorTest

    Private typeOfInfiltrationLeakageField As TypeofInfiltrationLeakage

    ''' <summary>
    ''' House pressure, fan pressure and FanRingUsed are held as distinct values, and none of them
    ''' is checked against the others.
    ''' </summary>
    Private housePressureField As HousePressure

    Private fanPressureField As FanPressure

    Private fanRingUsedField As FanRingUsed

    ''' <summary>
    ''' LeakinessDescription is separate from the numeric BuildingAirLeakage, so setting one does
    ''' not update the other.
    ''' </summary>
    Private leakinessDescriptionField As BuildingLeakiness

    ''' <summary>
    ''' Keeps the leakage value and its unit together in one child element, so a reader finds both
    ''' in AirInfiltrationMeasurementTypeBuildingAirLeakage.
    ''' </summary>
    Private buildingAirLeakageField As AirInfiltrationMeasurementTypeBuildingAirLeakage

    ''' <summary>
    ''' These three results share the type HPXMLDoubleGreaterThanZero; the setters below assign them
    ''' without any range check of their own.
    ''' </summary>
    Private effectiveLeakageAreaField As HPXMLDoubleGreaterThanZero

    Private infiltrationVolumeField As HPXMLDoubleGreaterThanZero

    ''' <summary>
    ''' InfiltrationVolume and InfiltrationHeight are stored alongside the leakage results, and
    ''' nothing here computes one from another.
    ''' </summary>
    Private infiltrationHeightField As HPXMLDoubleGreaterThanZero

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <remarks/>
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property [Date]() As HPXMLDate
        Get
            Return Me.dateField
        End Get
        Set
            Me.dateField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property BusinessConductingTest() As RemoteReference
        Get
            Return Me.businessConductingTestField
        End Get
        Set
            Me.businessConductingTestField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property IndividualConductingTest() As RemoteReference
        Get
            Return Me.individualConductingTestField
        End Get
        Set
            Me.individualConductingTestField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property OutsideTemperature() As Temperature
        Get
            Return Me.outsideTemperatureField
        End Get
        Set
            Me.outsideTemperatureField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property WindConditions() As WindConditions
        Get
            Return Me.windConditionsField
        End Get
        Set
            Me.windConditionsField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property TypeOfInfiltrationMeasurement() As TypeofInfiltrationMeasurement
        Get
            Return Me.typeOfInfiltrationMeasurementField
        End Get
        Set
            Me.typeOfInfiltrationMeasurementField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property TypeOfBlowerDoorTest() As TypeofBlowerDoorTest
        Get
            Return Me.typeOfBlowerDoorTestField
        End Get
        Set
            Me.typeOfBlowerDoorTestField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property TypeOfInfiltrationLeakage() As TypeofInfiltrationLeakage
        Get
            Return Me.typeOfInfiltrationLeakageField
        End Get
        Set
            Me.typeOfInfiltrationLeakageField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property HousePressure() As HousePressure
        Get
            Return Me.housePressureField
        End Get
        Set
            Me.housePressureField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property FanPressure() As FanPressure
        Get
            Return Me.fanPressureField
        End Get
        Set
            Me.fanPressureField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property FanRingUsed() As FanRingUsed
        Get
            Return Me.fanRingUsedField
        End Get
        Set
            Me.fanRingUsedField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property LeakinessDescription() As BuildingLeakiness
        Get
            Return Me.leakinessDescriptionField
        End Get
        Set
            Me.leakinessDescriptionField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property BuildingAirLeakage() As AirInfiltrationMeasurementTypeBuildingAirLeakage
        Get
            Return Me.buildingAirLeakageField
        End Get
        Set
            Me.buildingAirLeakageField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property EffectiveLeakageArea() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.effectiveLeakageAreaField
        End Get
        Set
            ' No check here: whatever value is passed, including Nothing, is stored as is.
            Me.effectiveLeakageAreaField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property InfiltrationVolume() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.infiltrationVolumeField
        End Get
        Set
            Me.infiltrationVolumeField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property InfiltrationHeight() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.infiltrationHeightField
        End Get
        Set
            Me.infiltrationHeightField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' Inline type for BuildingAirLeakage, holding a unit and an amount side by side. The accessors do
''' not tie them together, so a caller that changes AirLeakage must also keep UnitofMeasure correct,
''' because a value of 5 means different things under different units.
''' </summary>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class AirInfiltrationMeasurementTypeBuildingAirLeakage

    ''' <summary>
    ''' Written as the UnitofMeasure child element; the property name, with its exact spelling, is
    ''' the element name.
    ''' </summary>
    Private unitofMeasureField As BuildingAirLeakageUnit

    ''' <summary>
    ''' AirLeakage holds the amount. Its type is separate from the unit type, so the pair is only
    ''' meaningful together.
    ''' </summary>
    Private airLeakageField As BuildingAirLeakage

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <remarks/>
    Public Property UnitofMeasure() As BuildingAirLeakageUnit
        Get
            Return Me.unitofMeasureField
        End Get
        Set
            Me.unitofMeasureField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property AirLeakage() As BuildingAirLeakage
        Get
            Return Me.airLeakageField
        End Get
        Set
            Me.airLeakageField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

#End Region

#Region "AirInfiltrationAirSealing"

''' <summary>
''' Inline type for one AirSealing entry: identifier, external resources, hours spent, and the
''' components sealed. The components are grouped by location one level down.
''' </summary>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class EnclosureAirInfiltrationAirSealing

    Private systemIdentifierField As SystemIdentifiersInfoType

    ''' <summary>
    ''' External resources for an air sealing job use the same flat ExternalResource list as the
    ''' measurements.
    ''' </summary>
    Private externalResourceField() As ExternalResource

    ''' <summary>
    ''' Hours is a single child, so the time for a job is recorded once per AirSealing entry, not
    ''' per component.
    ''' </summary>
    Private hoursField As Hours

    ''' <summary>
    ''' A single child that fans out into the three location arrays of
    ''' EnclosureAirInfiltrationAirSealingComponentsAirSealed.
    ''' </summary>
    Private componentsAirSealedField As EnclosureAirInfiltrationAirSealingComponentsAirSealed

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <remarks/>
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property Hours() As Hours
        Get
            Return Me.hoursField
        End Get
        Set
            Me.hoursField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property ComponentsAirSealed() As EnclosureAirInfiltrationAirSealingComponentsAirSealed
        Get
            Return Me.componentsAirSealedField
        End Get
        Set
            Me.componentsAirSealedField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' Sealed components are split into three independent arrays by location. Any of them may be
''' Nothing while the others are filled, and each maps to repeated sibling elements.
''' </summary>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class EnclosureAirInfiltrationAirSealingComponentsAirSealed

    ''' <summary>
    ''' The element name Attic here is unrelated to the Attic elements under EnclosureAttics.
    ''' XmlSerializer resolves element names within the containing type, so the same name maps to a
    ''' different class in each place.
    ''' </summary>
    Private atticField() As AtticComponentsAirSealed

    ''' <summary>
    ''' BasementCrawlspace and LivingSpace use their own component types, so an item from one list
    ''' cannot be placed in another.
    ''' </summary>
    Private basementCrawlspaceField() As BasementCrawlspaceComponentsAirSealed

    Private livingSpaceField() As LivingSpaceComponentsAirSealed

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Attic")>
    Public Property Attic() As AtticComponentsAirSealed()
        Get
            ' Returns Nothing, not an empty array, when no Attic entries were assigned.
            Return Me.atticField
        End Get
        Set
            Me.atticField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlElementAttribute("BasementCrawlspace")>
    Public Property BasementCrawlspace() As BasementCrawlspaceComponentsAirSealed()
        Get
            Return Me.basementCrawlspaceField
        End Get
        Set
            Me.basementCrawlspaceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlElementAttribute("LivingSpace")>
    Public Property LivingSpace() As LivingSpaceComponentsAirSealed()
        Get
            Return Me.livingSpaceField
        End Get
        Set
            ' Assigning Nothing writes no LivingSpace elements, while the other two lists are
            ' still written.
            Me.livingSpaceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

#End Region

#Region "AirInfiltrationAnnualEnergyUse"

<Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Partial Class EnclosureAirInfiltrationAnnualEnergyUse

    ''' <summary>
    ''' A Partial class, so further members may come from other declarations of it. Its serialized
    ''' content is one ConsumptionInfo child plus the optional dataSource attribute.
    ''' </summary>
    Private consumptionInfoField As ConsumptionInfoType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <remarks/>
    Public Property ConsumptionInfo() As ConsumptionInfoType
        Get
            Return Me.consumptionInfoField
        End Get
        Set
            Me.consumptionInfoField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

#End Region

#Region "Attics"

''' <summary>
''' A wrapper whose only content is the attic list. An Attic array of length 3 serializes as one
''' Attics element containing three consecutive Attic elements.
''' </summary>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class EnclosureAttics

    ''' <summary>
    ''' Each entry is an EnclosureAtticsAttic, and array order is kept through a write-then-read
    ''' round trip.
    ''' </summary>
    Private atticField() As EnclosureAtticsAttic

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Attic")>
    Public Property Attic() As EnclosureAtticsAttic()
        Get
            ' The raw array is returned, so check it for Nothing before looping over it.
            Return Me.atticField
        End Get
        Set
            Me.atticField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' One attic record: identity, the space it belongs to, its kind, ventilation, whether it lies
''' within the infiltration volume, references to attached roofs, walls and floors, and its annual
''' energy use.
''' </summary>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class EnclosureAtticsAttic

    Private systemIdentifierField As SystemIdentifiersInfoType

    Private externalResourceField() As ExternalResource

    ''' <summary>
    ''' AttachedToSpace is one LocalReference, while roof, wall and floor attachments are arrays, so
    ''' an attic names a single space but any number of surfaces.
    ''' </summary>
    Private attachedToSpaceField As LocalReference

    ''' <summary>
    ''' Holds the choice wrapper; the concrete attic kind sits one level down in AtticType.Item.
    ''' </summary>
    Private atticTypeField As AtticType

    Private ventilationRateField As VentilationType

    Private withinInfiltrationVolumeField As HPXMLBoolean

    ''' <summary>
    ''' Each entry becomes its own AttachedToRoof element. These accessors do not check that the
    ''' referenced item exists anywhere in the document.
    ''' </summary>
    Private attachedToRoofField() As LocalReference

    Private attachedToWallField() As LocalReference

    Private attachedToFloorField() As LocalReference

    ''' <summary>
    ''' A different class from the air infiltration energy use record, even though both hold just
    ''' ConsumptionInfo and dataSource.
    ''' </summary>
    Private annualEnergyUseField As EnclosureAtticsAtticAnnualEnergyUse

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <remarks/>
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property AttachedToSpace() As LocalReference
        Get
            Return Me.attachedToSpaceField
        End Get
        Set
            Me.attachedToSpaceField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property AtticType() As AtticType
        Get
            Return Me.atticTypeField
        End Get
        Set
            Me.atticTypeField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property VentilationRate() As VentilationType
        Get
            Return Me.ventilationRateField
        End Get
        Set
            Me.ventilationRateField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property WithinInfiltrationVolume() As HPXMLBoolean
        Get
            Return Me.withinInfiltrationVolumeField
        End Get
        Set
            Me.withinInfiltrationVolumeField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AttachedToRoof")>
    Public Property AttachedToRoof() As LocalReference()
        Get
            ' Same array behaviour as the other lists: the array is shared with the caller, not
            ' copied.
            Return Me.attachedToRoofField
        End Get
        Set
            Me.attachedToRoofField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AttachedToWall")>
    Public Property AttachedToWall() As LocalReference()
        Get
            Return Me.attachedToWallField
        End Get
        Set
            Me.attachedToWallField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AttachedToFloor")>
    Public Property AttachedToFloor() As LocalReference()
        Get
            Return Me.attachedToFloorField
        End Get
        Set
            Me.attachedToFloorField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property AnnualEnergyUse() As EnclosureAtticsAtticAnnualEnergyUse
        Get
            ' Returns this attic's own energy use record, or Nothing when it is absent.
            Return Me.annualEnergyUseField
        End Get
        Set
            Me.annualEnergyUseField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

<Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Partial Class AtticType

    ''' <summary>
    ''' Typed Object because the schema allows one of five different elements here. The five
    ''' XmlElement attributes on Item map each element name to its class.
    ''' </summary>
    Private itemField As Object

    Private dataSourceField As DataSource

    ''' <summary>
    ''' AtticType has its own dataSource, separate from the one on the chosen Item object, so each
    ''' can be written on its own element.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    ''' <remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Attic", GetType(AtticTypeAttic))>
    <System.Xml.Serialization.XmlElementAttribute("BelowApartment", GetType(AtticTypeBelowApartment))>
    <System.Xml.Serialization.XmlElementAttribute("CathedralCeiling", GetType(AtticTypeCathedralCeiling))>
    <System.Xml.Serialization.XmlElementAttribute("FlatRoof", GetType(AtticTypeFlatRoof))>
    <System.Xml.Serialization.XmlElementAttribute("Other", GetType(AtticTypeOther))>
    Public Property Item() As Object
        Get
            ' Under Option Strict On the result must be cast, and any of the five classes may come
            ' back, so test it first. For example: If TypeOf item Is AtticTypeAttic Then use
            ' DirectCast(item, AtticTypeAttic).Vented.
            Return Me.itemField
        End Get
        Set
            ' Any object can be assigned, but on serialize its runtime type picks the element
            ' name: an AtticTypeFlatRoof instance is written as FlatRoof, and an instance of an
            ' unlisted type makes XmlSerializer throw. On read, the element name picks the class
            ' that is created.
            Me.itemField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' The only choice with data of its own: three HPXMLBoolean flags. The other four choice classes
''' carry just extension and dataSource, so for them the element name alone conveys the kind.
''' </summary>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class AtticTypeAttic

    ''' <summary>
    ''' Vented, Conditioned and CapeCod are stored independently and are not checked against one
    ''' another.
    ''' </summary>
    Private ventedField As HPXMLBoolean

    Private conditionedField As HPXMLBoolean

    Private capeCodField As HPXMLBoolean

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <remarks/>
    Public Property Vented() As HPXMLBoolean
        Get
            Return Me.ventedField
        End Get
        Set
            ' The setter stores the flag as given, and no other flag changes with it.
            Me.ventedField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property Conditioned() As HPXMLBoolean
        Get
            Return Me.conditionedField
        End Get
        Set
            Me.conditionedField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property CapeCod() As HPXMLBoolean
        Get
            Return Me.capeCodField
        End Get
        Set
            Me.capeCodField = Value
        End Set
    End Property

    ''' <remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' This dataSource applies to the Attic choice element itself, apart from the
            ' dataSource on its AtticType wrapper.
            Me.dataSourceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' Marker choice: an empty BelowApartment element, with optional extension and dataSource, is
''' enough to select this kind in AtticType.Item.
''' </summary>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class AtticTypeBelowApartment

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

<Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Partial Class AtticTypeCathedralCeiling

    ''' <summary>
    ''' Same shape as the other marker choices; because it is Partial, the class may gain members
    ''' from other declarations.
    ''' </summary>
    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' Marker choice for FlatRoof. Assigning an instance to AtticType.Item is what makes the serializer
''' write the FlatRoof element.
''' </summary>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class AtticTypeFlatRoof

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' Marker choice written as the Other element; it gives no detail beyond an optional extension.
''' </summary>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class AtticTypeOther

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

<Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Partial Class EnclosureAtticsAtticAnnualEnergyUse

    ''' <summary>
    ''' Same content as EnclosureAirInfiltrationAnnualEnergyUse but a separate class, because each
    ''' inline schema type gets its own class. An instance of one cannot be assigned where the other
    ''' is expected.
    ''' </summary>
    Private consumptionInfoField As ConsumptionInfoType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <remarks/>
    Public Property ConsumptionInfo() As ConsumptionInfoType
        Get
            Return Me.consumptionInfoField
        End Get
        Set
            Me.consumptionInfoField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

#End Region

#Region "Foundations"

<Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Partial Class EnclosureFoundations

    ''' <summary>
    ''' Repeated Foundation elements under one Foundations wrapper, the same layout as
    ''' EnclosureAttics.
    ''' </summary>
    Private foundationField() As EnclosureFoundationsFoundation

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Foundation")>
    Public Property Foundation() As EnclosureFoundationsFoundation()
        Get
            ' Returns the shared array itself, which is Nothing until assigned or read.
            Return Me.foundationField
        End Get
        Set
            ' Replacing the array drops all earlier Foundation entries at once; there is no
            ' per-item add.
            Me.foundationField = Value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' As in every class here, the attribute appears only if dataSourceSpecified is also
            ' set to True.
            Me.dataSourceField = Value
        End Set
    End Property

    ''' <remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            ' Not reset when dataSource changes; the two properties are stored separately.
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

#End Region
