' Maps the building-summary, climate-and-risk-zone and green-building-verification parts of an
' HPXML document to objects that XmlSerializer reads and writes. Every class keeps one private
' backing field per property, and its accessors only store and return, so the serializer drives
' all data flow: reading fills the fields from elements and attributes, and writing reads them
' back out. BuildingDetailsTypeBuildingSummary owns the Site, BuildingOccupancy,
' BuildingConstruction and AnnualEnergyUse objects, and Site in turn owns PublicTransportation,
' FuelTypesAvailable and Soil, mirroring how the elements nest. Every class except the Soil one
' pairs a dataSource attribute with a dataSourceSpecified flag that decides whether that attribute
' is written.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class BuildingDetailsTypeBuildingSummary
    
    ''' <summary>
    ''' Holds the Site child object. The getter never creates one on demand, so this stays Nothing
    ''' until a caller or the deserializer assigns it, and a Nothing value leaves the Site element
    ''' out of the output.
    ''' </summary>
    Private siteField As BuildingDetailsTypeBuildingSummarySite
    
    Private buildingOccupancyField As BuildingDetailsTypeBuildingSummaryBuildingOccupancy
    
    Private buildingConstructionField As BuildingDetailsTypeBuildingSummaryBuildingConstruction
    
    Private annualEnergyUseField As BuildingDetailsTypeBuildingSummaryAnnualEnergyUse
    
    ''' <summary>
    ''' Extension content is kept as one extensionType object and passed through untouched; nothing
    ''' in this class looks inside it.
    ''' </summary>
    Private extensionField As extensionType
    
    ''' <summary>
    ''' The property over this field carries XmlAttributeAttribute, so the value travels as an
    ''' attribute on this element rather than as a child element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Presence flag read by the serializer under the dataSourceSpecified naming pattern. It starts
    ''' False, so a newly built object writes no dataSource attribute until a caller sets the flag
    ''' to True. Reading a document that has the attribute sets the flag to True.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    Public Property Site() As BuildingDetailsTypeBuildingSummarySite
        Get
            ' Returns the stored object itself, so a caller that edits the returned Site changes
            ' this summary's data without calling the setter.
            Return Me.siteField
        End Get
        Set
            ' Nothing is validated or copied on assignment. Assigning Nothing drops the whole Site
            ' subtree from the next serialization.
            Me.siteField = value
        End Set
    End Property
    
    Public Property BuildingOccupancy() As BuildingDetailsTypeBuildingSummaryBuildingOccupancy
        Get
            Return Me.buildingOccupancyField
        End Get
        Set
            Me.buildingOccupancyField = value
        End Set
    End Property
    
    Public Property BuildingConstruction() As BuildingDetailsTypeBuildingSummaryBuildingConstruction
        Get
            Return Me.buildingConstructionField
        End Get
        Set
            Me.buildingConstructionField = value
        End Set
    End Property
    
    Public Property AnnualEnergyUse() As BuildingDetailsTypeBuildingSummaryAnnualEnergyUse
        Get
            Return Me.annualEnergyUseField
        End Get
        Set
            Me.annualEnergyUseField = value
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
            ' Assigning a value here is not enough for it to appear in output. For example, if
            ' dataSource is assigned but dataSourceSpecified stays False, the element is written
            ' without any dataSource attribute.
            Me.dataSourceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnoreAttribute keeps the flag itself out of the XML; the serializer only consults it to
    ''' decide whether dataSource is emitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            ' Setting this to True when dataSource was never assigned writes whatever default
            ' value the dataSource field holds.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class BuildingDetailsTypeBuildingSummarySite
    
    ''' <summary>
    ''' Each Site field maps one-to-one to a child element. Nothing here derives one value from
    ''' another or checks a value's range.
    ''' </summary>
    Private siteTypeField As SiteType
    
    Private surroundingsField As Surroundings
    
    Private verticalSurroundingsField As VerticalSurroundings
    
    Private shieldingofHomeField As ShieldingofHome
    
    Private orientationOfFrontOfHomeField As OrientationType
    
    ''' <summary>
    ''' Orientation and azimuth are stored in separate fields. The class does not keep them
    ''' consistent, so a writer may set one, both or neither, and each is serialized on its own.
    ''' </summary>
    Private azimuthOfFrontOfHomeField As AzimuthType
    
    Private publicTransportationField As BuildingDetailsTypeBuildingSummarySitePublicTransportation
    
    ''' <summary>
    ''' The type name suggests a floor of zero, but the setter stores whatever it receives; no range
    ''' check happens in this class.
    ''' </summary>
    Private walkingScoreField As IntegerGreaterThanOrEqualToZero
    
    ''' <summary>
    ''' WalkingScoreSource is independent of WalkingScore, so either one can be present without the
    ''' other.
    ''' </summary>
    Private walkingScoreSourceField As HPXMLString
    
    ''' <summary>
    ''' A wrapper object that becomes a single element; its Fuel array supplies the repeated entries
    ''' inside it.
    ''' </summary>
    Private fuelTypesAvailableField As BuildingDetailsTypeBuildingSummarySiteFuelTypesAvailable
    
    ''' <summary>
    ''' Soil is the only child here whose class has no dataSource attribute pair.
    ''' </summary>
    Private soilField As BuildingDetailsTypeBuildingSummarySiteSoil
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property SiteType() As SiteType
        Get
            Return Me.siteTypeField
        End Get
        Set
            Me.siteTypeField = value
        End Set
    End Property
    
    Public Property Surroundings() As Surroundings
        Get
            Return Me.surroundingsField
        End Get
        Set
            Me.surroundingsField = value
        End Set
    End Property
    
    Public Property VerticalSurroundings() As VerticalSurroundings
        Get
            Return Me.verticalSurroundingsField
        End Get
        Set
            Me.verticalSurroundingsField = value
        End Set
    End Property
    
    Public Property ShieldingofHome() As ShieldingofHome
        Get
            Return Me.shieldingofHomeField
        End Get
        Set
            Me.shieldingofHomeField = value
        End Set
    End Property
    
    Public Property OrientationOfFrontOfHome() As OrientationType
        Get
            Return Me.orientationOfFrontOfHomeField
        End Get
        Set
            Me.orientationOfFrontOfHomeField = value
        End Set
    End Property
    
    Public Property AzimuthOfFrontOfHome() As AzimuthType
        Get
            Return Me.azimuthOfFrontOfHomeField
        End Get
        Set
            Me.azimuthOfFrontOfHomeField = value
        End Set
    End Property
    
    Public Property PublicTransportation() As BuildingDetailsTypeBuildingSummarySitePublicTransportation
        Get
            Return Me.publicTransportationField
        End Get
        Set
            Me.publicTransportationField = value
        End Set
    End Property
    
    Public Property WalkingScore() As IntegerGreaterThanOrEqualToZero
        Get
            ' Returns the stored value unchanged. After reading a document that has no
            ' WalkingScore element, this is left at the field's initial value.
            Return Me.walkingScoreField
        End Get
        Set
            Me.walkingScoreField = value
        End Set
    End Property
    
    Public Property WalkingScoreSource() As HPXMLString
        Get
            Return Me.walkingScoreSourceField
        End Get
        Set
            Me.walkingScoreSourceField = value
        End Set
    End Property
    
    Public Property FuelTypesAvailable() As BuildingDetailsTypeBuildingSummarySiteFuelTypesAvailable
        Get
            Return Me.fuelTypesAvailableField
        End Get
        Set
            Me.fuelTypesAvailableField = value
        End Set
    End Property
    
    Public Property Soil() As BuildingDetailsTypeBuildingSummarySiteSoil
        Get
            Return Me.soilField
        End Get
        Set
            ' Replacing Soil replaces every soil detail at once, because type, moisture and
            ' conductivity all live in the assigned object.
            Me.soilField = value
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class BuildingDetailsTypeBuildingSummarySitePublicTransportation
    
    ''' <summary>
    ''' Three separate distance elements, each optional. This class has no extension field, so
    ''' extension content cannot be stored at this level.
    ''' </summary>
    Private distanceFromSubwayField As LengthMeasurement
    
    Private distanceFromBusField As LengthMeasurement
    
    Private distanceFromTrainField As LengthMeasurement
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property DistanceFromSubway() As LengthMeasurement
        Get
            Return Me.distanceFromSubwayField
        End Get
        Set
            ' Assigning Nothing removes only the subway distance; the bus and train distances are
            ' unaffected.
            Me.distanceFromSubwayField = value
        End Set
    End Property
    
    Public Property DistanceFromBus() As LengthMeasurement
        Get
            Return Me.distanceFromBusField
        End Get
        Set
            Me.distanceFromBusField = value
        End Set
    End Property
    
    Public Property DistanceFromTrain() As LengthMeasurement
        Get
            Return Me.distanceFromTrainField
        End Get
        Set
            Me.distanceFromTrainField = value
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class BuildingDetailsTypeBuildingSummarySiteFuelTypesAvailable
    
    ''' <summary>
    ''' Each array entry becomes one Fuel element placed directly inside FuelTypesAvailable. For
    ''' example, an array of two entries writes two sibling Fuel elements. Duplicates are written as
    ''' given, because nothing removes them.
    ''' </summary>
    Private fuelField() As FuelType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Naming XmlElementAttribute on an array flattens it: Fuel elements appear inline rather than
    ''' nested under an extra container element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Fuel")>  _
    Public Property Fuel() As FuelType()
        Get
            ' Returns the live array, so changing an entry through it changes this object. Growing
            ' the list needs a new array assigned through the setter, because arrays have a fixed
            ' length.
            Return Me.fuelField
        End Get
        Set
            ' The field stays Nothing until something assigns it, so code reading Fuel should
            ' check for Nothing before using Length or an index.
            Me.fuelField = value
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class BuildingDetailsTypeBuildingSummarySiteSoil
    
    ''' <summary>
    ''' Holds soil type, moisture type, conductivity and extension content, with no attribute
    ''' members at all.
    ''' </summary>
    Private soilTypeField As SoilType
    
    Private moistureTypeField As MoisureType
    
    ''' <summary>
    ''' Greater-than-zero appears only in the type name; the setter stores the value without any
    ''' check.
    ''' </summary>
    Private conductivityField As HPXMLDoubleGreaterThanZero
    
    Private extensionField As extensionType
    
    Public Property SoilType() As SoilType
        Get
            Return Me.soilTypeField
        End Get
        Set
            Me.soilTypeField = value
        End Set
    End Property
    
    Public Property MoistureType() As MoisureType
        Get
            Return Me.moistureTypeField
        End Get
        Set
            Me.moistureTypeField = value
        End Set
    End Property
    
    Public Property Conductivity() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.conductivityField
        End Get
        Set
            Me.conductivityField = value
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class BuildingDetailsTypeBuildingSummaryBuildingOccupancy
    
    ''' <summary>
    ''' Occupancy facts are stored exactly as given. No field is computed from another, and no field
    ''' is cleared when another one changes.
    ''' </summary>
    Private householdTypeField As HouseholdType
    
    Private yearOccupiedField As Year
    
    Private residentPopulationTypeField As ResidentPopulationType
    
    Private occupancyField As Occupancy
    
    ''' <summary>
    ''' Residents, adults and children are separate fields, with no rule that adults plus children
    ''' equals residents. For example, 4 residents, 2 adults and 1 child are written exactly as
    ''' given.
    ''' </summary>
    Private numberofResidentsField As PeopleCount
    
    Private numberofAdultsField As PeopleCount
    
    ''' <summary>
    ''' The child count uses IntegerGreaterThanOrEqualToZero, while the resident and adult counts
    ''' use PeopleCount.
    ''' </summary>
    Private numberofChildrenField As IntegerGreaterThanOrEqualToZero
    
    ''' <summary>
    ''' PubliclySubsidized and LowIncome are independent flags; setting one never affects the other.
    ''' </summary>
    Private publiclySubsidizedField As HPXMLBoolean
    
    Private lowIncomeField As HPXMLBoolean
    
    ''' <summary>
    ''' The income range is stored apart from its units. A reader needs OccupantIncomeRangeUnits to
    ''' interpret the number, and the class does not require the two to be set together.
    ''' </summary>
    Private occupantIncomeRangeField As FractionGreaterThanOne
    
    Private occupantIncomeRangeUnitsField As OccupantIncomeRangeUnits
    
    Private highestLevelofOccupantEducationField As EducationLevels
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property HouseholdType() As HouseholdType
        Get
            Return Me.householdTypeField
        End Get
        Set
            Me.householdTypeField = value
        End Set
    End Property
    
    Public Property YearOccupied() As Year
        Get
            Return Me.yearOccupiedField
        End Get
        Set
            Me.yearOccupiedField = value
        End Set
    End Property
    
    Public Property ResidentPopulationType() As ResidentPopulationType
        Get
            Return Me.residentPopulationTypeField
        End Get
        Set
            Me.residentPopulationTypeField = value
        End Set
    End Property
    
    Public Property Occupancy() As Occupancy
        Get
            Return Me.occupancyField
        End Get
        Set
            Me.occupancyField = value
        End Set
    End Property
    
    Public Property NumberofResidents() As PeopleCount
        Get
            Return Me.numberofResidentsField
        End Get
        Set
            ' Assigning a resident count does not update NumberofAdults or NumberofChildren.
            Me.numberofResidentsField = value
        End Set
    End Property
    
    Public Property NumberofAdults() As PeopleCount
        Get
            Return Me.numberofAdultsField
        End Get
        Set
            Me.numberofAdultsField = value
        End Set
    End Property
    
    Public Property NumberofChildren() As IntegerGreaterThanOrEqualToZero
        Get
            Return Me.numberofChildrenField
        End Get
        Set
            Me.numberofChildrenField = value
        End Set
    End Property
    
    Public Property PubliclySubsidized() As HPXMLBoolean
        Get
            Return Me.publiclySubsidizedField
        End Get
        Set
            Me.publiclySubsidizedField = value
        End Set
    End Property
    
    Public Property LowIncome() As HPXMLBoolean
        Get
            Return Me.lowIncomeField
        End Get
        Set
            Me.lowIncomeField = value
        End Set
    End Property
    
    Public Property OccupantIncomeRange() As FractionGreaterThanOne
        Get
            Return Me.occupantIncomeRangeField
        End Get
        Set
            Me.occupantIncomeRangeField = value
        End Set
    End Property
    
    Public Property OccupantIncomeRangeUnits() As OccupantIncomeRangeUnits
        Get
            Return Me.occupantIncomeRangeUnitsField
        End Get
        Set
            Me.occupantIncomeRangeUnitsField = value
        End Set
    End Property
    
    Public Property HighestLevelofOccupantEducation() As EducationLevels
        Get
            Return Me.highestLevelofOccupantEducationField
        End Get
        Set
            Me.highestLevelofOccupantEducationField = value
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class BuildingDetailsTypeBuildingSummaryBuildingConstruction
    
    ''' <summary>
    ''' YearBuilt and YearBuiltKnownOrEstimated are separate fields, and nothing links them; either
    ''' can be set alone.
    ''' </summary>
    Private yearBuiltField As Year
    
    Private yearBuiltKnownOrEstimatedField As KnownOrEstimated
    
    ''' <summary>
    ''' The remodel year is not compared with YearBuilt, so a remodel year earlier than the build
    ''' year is stored as given.
    ''' </summary>
    Private yearofLastRemodelField As Year
    
    Private residentialFacilityTypeField As ResidentialFacilityType
    
    Private passiveSolarField As HPXMLBoolean
    
    Private buildingHeightField As LengthMeasurement
    
    Private unitHeightAboveGradeField As HPXMLDouble
    
    ''' <summary>
    ''' NumberofUnits and NumberofUnitsInBuilding are distinct fields, and no relation between them
    ''' is enforced.
    ''' </summary>
    Private numberofUnitsField As IntegerGreaterThanZero
    
    Private numberofUnitsInBuildingField As IntegerGreaterThanZero
    
    ''' <summary>
    ''' Three floor counts share NumberOfFloorsType. No ordering is checked, for example that
    ''' conditioned floors above grade do not exceed total floors.
    ''' </summary>
    Private numberofFloorsField As NumberOfFloorsType
    
    Private numberofConditionedFloorsField As NumberOfFloorsType
    
    Private numberofConditionedFloorsAboveGradeField As NumberOfFloorsType
    
    Private averageCeilingHeightField As LengthMeasurement
    
    Private floorToFloorHeightField As LengthMeasurement
    
    Private numberofRoomsField As IntegerGreaterThanZero
    
    Private numberofBedroomsField As IntegerGreaterThanOrEqualToZero
    
    Private numberofBathroomsField As IntegerGreaterThanZero
    
    Private numberofCompleteBathroomsField As IntegerGreaterThanZero
    
    ''' <summary>
    ''' The footprint, gross, net, conditioned, finished, cooled, heated and unconditioned areas are
    ''' each stored as entered. None is computed from the others, so updating one leaves the rest
    ''' unchanged.
    ''' </summary>
    Private buildingFootprintAreaField As SurfaceArea
    
    Private footprintShapeField As FootprintShape
    
    Private grossFloorAreaField As SurfaceArea
    
    Private netFloorAreaField As SurfaceArea
    
    Private conditionedFloorAreaField As SurfaceArea
    
    Private finishedFloorAreaField As SurfaceArea
    
    Private numberofStoriesAboveGradeField As IntegerGreaterThanZero
    
    Private cooledFloorAreaField As SurfaceArea
    
    Private heatedFloorAreaField As SurfaceArea
    
    Private unconditionedFloorAreaField As SurfaceArea
    
    ''' <summary>
    ''' The volumes are independent of the areas and heights. For example, a conditioned floor area
    ''' of 2000 and an average ceiling height of 8 do not fill in ConditionedBuildingVolume, which
    ''' stays unset until assigned.
    ''' </summary>
    Private buildingVolumeField As Volume
    
    Private conditionedBuildingVolumeField As Volume
    
    Private foundationTypeField As FoundationType
    
    Private atticTypeField As AtticType
    
    ''' <summary>
    ''' Four average R-values, one per assembly, each optional and unrelated to the others in code.
    ''' </summary>
    Private averageAtticRValueField As RValue
    
    Private averageWallRValueField As RValue
    
    Private averageFloorRValueField As RValue
    
    Private averageDuctRValueField As RValue
    
    ''' <summary>
    ''' GaragePresent does not gate the garage fields that follow. Nothing here clears or hides
    ''' GarageLocation or SpaceAboveGarage when GaragePresent holds a negative value.
    ''' </summary>
    Private garagePresentField As HPXMLBoolean
    
    Private garageLocationField As GarageLocation
    
    Private spaceAboveGarageField As SpaceAboveGarage
    
    Private manufacturedHomeSectionsField As ManufacturedHomeSections
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property YearBuilt() As Year
        Get
            Return Me.yearBuiltField
        End Get
        Set
            Me.yearBuiltField = value
        End Set
    End Property
    
    Public Property YearBuiltKnownOrEstimated() As KnownOrEstimated
        Get
            Return Me.yearBuiltKnownOrEstimatedField
        End Get
        Set
            Me.yearBuiltKnownOrEstimatedField = value
        End Set
    End Property
    
    Public Property YearofLastRemodel() As Year
        Get
            Return Me.yearofLastRemodelField
        End Get
        Set
            Me.yearofLastRemodelField = value
        End Set
    End Property
    
    Public Property ResidentialFacilityType() As ResidentialFacilityType
        Get
            Return Me.residentialFacilityTypeField
        End Get
        Set
            Me.residentialFacilityTypeField = value
        End Set
    End Property
    
    Public Property PassiveSolar() As HPXMLBoolean
        Get
            Return Me.passiveSolarField
        End Get
        Set
            Me.passiveSolarField = value
        End Set
    End Property
    
    Public Property BuildingHeight() As LengthMeasurement
        Get
            Return Me.buildingHeightField
        End Get
        Set
            Me.buildingHeightField = value
        End Set
    End Property
    
    Public Property UnitHeightAboveGrade() As HPXMLDouble
        Get
            Return Me.unitHeightAboveGradeField
        End Get
        Set
            Me.unitHeightAboveGradeField = value
        End Set
    End Property
    
    Public Property NumberofUnits() As IntegerGreaterThanZero
        Get
            Return Me.numberofUnitsField
        End Get
        Set
            Me.numberofUnitsField = value
        End Set
    End Property
    
    Public Property NumberofUnitsInBuilding() As IntegerGreaterThanZero
        Get
            Return Me.numberofUnitsInBuildingField
        End Get
        Set
            Me.numberofUnitsInBuildingField = value
        End Set
    End Property
    
    Public Property NumberofFloors() As NumberOfFloorsType
        Get
            Return Me.numberofFloorsField
        End Get
        Set
            Me.numberofFloorsField = value
        End Set
    End Property
    
    Public Property NumberofConditionedFloors() As NumberOfFloorsType
        Get
            Return Me.numberofConditionedFloorsField
        End Get
        Set
            Me.numberofConditionedFloorsField = value
        End Set
    End Property
    
    Public Property NumberofConditionedFloorsAboveGrade() As NumberOfFloorsType
        Get
            Return Me.numberofConditionedFloorsAboveGradeField
        End Get
        Set
            Me.numberofConditionedFloorsAboveGradeField = value
        End Set
    End Property
    
    Public Property AverageCeilingHeight() As LengthMeasurement
        Get
            Return Me.averageCeilingHeightField
        End Get
        Set
            Me.averageCeilingHeightField = value
        End Set
    End Property
    
    Public Property FloorToFloorHeight() As LengthMeasurement
        Get
            Return Me.floorToFloorHeightField
        End Get
        Set
            Me.floorToFloorHeightField = value
        End Set
    End Property
    
    Public Property NumberofRooms() As IntegerGreaterThanZero
        Get
            Return Me.numberofRoomsField
        End Get
        Set
            Me.numberofRoomsField = value
        End Set
    End Property
    
    Public Property NumberofBedrooms() As IntegerGreaterThanOrEqualToZero
        Get
            Return Me.numberofBedroomsField
        End Get
        Set
            Me.numberofBedroomsField = value
        End Set
    End Property
    
    Public Property NumberofBathrooms() As IntegerGreaterThanZero
        Get
            Return Me.numberofBathroomsField
        End Get
        Set
            Me.numberofBathroomsField = value
        End Set
    End Property
    
    Public Property NumberofCompleteBathrooms() As IntegerGreaterThanZero
        Get
            Return Me.numberofCompleteBathroomsField
        End Get
        Set
            Me.numberofCompleteBathroomsField = value
        End Set
    End Property
    
    Public Property BuildingFootprintArea() As SurfaceArea
        Get
            Return Me.buildingFootprintAreaField
        End Get
        Set
            Me.buildingFootprintAreaField = value
        End Set
    End Property
    
    Public Property FootprintShape() As FootprintShape
        Get
            Return Me.footprintShapeField
        End Get
        Set
            Me.footprintShapeField = value
        End Set
    End Property
    
    Public Property GrossFloorArea() As SurfaceArea
        Get
            Return Me.grossFloorAreaField
        End Get
        Set
            Me.grossFloorAreaField = value
        End Set
    End Property
    
    Public Property NetFloorArea() As SurfaceArea
        Get
            Return Me.netFloorAreaField
        End Get
        Set
            Me.netFloorAreaField = value
        End Set
    End Property
    
    Public Property ConditionedFloorArea() As SurfaceArea
        Get
            Return Me.conditionedFloorAreaField
        End Get
        Set
            ' ConditionedFloorArea is not summed from the cooled and heated areas; all three are
            ' set separately.
            Me.conditionedFloorAreaField = value
        End Set
    End Property
    
    Public Property FinishedFloorArea() As SurfaceArea
        Get
            Return Me.finishedFloorAreaField
        End Get
        Set
            Me.finishedFloorAreaField = value
        End Set
    End Property
    
    Public Property NumberofStoriesAboveGrade() As IntegerGreaterThanZero
        Get
            Return Me.numberofStoriesAboveGradeField
        End Get
        Set
            Me.numberofStoriesAboveGradeField = value
        End Set
    End Property
    
    Public Property CooledFloorArea() As SurfaceArea
        Get
            Return Me.cooledFloorAreaField
        End Get
        Set
            Me.cooledFloorAreaField = value
        End Set
    End Property
    
    Public Property HeatedFloorArea() As SurfaceArea
        Get
            Return Me.heatedFloorAreaField
        End Get
        Set
            Me.heatedFloorAreaField = value
        End Set
    End Property
    
    Public Property UnconditionedFloorArea() As SurfaceArea
        Get
            Return Me.unconditionedFloorAreaField
        End Get
        Set
            Me.unconditionedFloorAreaField = value
        End Set
    End Property
    
    Public Property BuildingVolume() As Volume
        Get
            Return Me.buildingVolumeField
        End Get
        Set
            Me.buildingVolumeField = value
        End Set
    End Property
    
    Public Property ConditionedBuildingVolume() As Volume
        Get
            Return Me.conditionedBuildingVolumeField
        End Get
        Set
            Me.conditionedBuildingVolumeField = value
        End Set
    End Property
    
    Public Property FoundationType() As FoundationType
        Get
            Return Me.foundationTypeField
        End Get
        Set
            Me.foundationTypeField = value
        End Set
    End Property
    
    Public Property AtticType() As AtticType
        Get
            Return Me.atticTypeField
        End Get
        Set
            Me.atticTypeField = value
        End Set
    End Property
    
    Public Property AverageAtticRValue() As RValue
        Get
            Return Me.averageAtticRValueField
        End Get
        Set
            Me.averageAtticRValueField = value
        End Set
    End Property
    
    Public Property AverageWallRValue() As RValue
        Get
            Return Me.averageWallRValueField
        End Get
        Set
            Me.averageWallRValueField = value
        End Set
    End Property
    
    Public Property AverageFloorRValue() As RValue
        Get
            Return Me.averageFloorRValueField
        End Get
        Set
            Me.averageFloorRValueField = value
        End Set
    End Property
    
    Public Property AverageDuctRValue() As RValue
        Get
            Return Me.averageDuctRValueField
        End Get
        Set
            Me.averageDuctRValueField = value
        End Set
    End Property
    
    Public Property GaragePresent() As HPXMLBoolean
        Get
            Return Me.garagePresentField
        End Get
        Set
            Me.garagePresentField = value
        End Set
    End Property
    
    Public Property GarageLocation() As GarageLocation
        Get
            Return Me.garageLocationField
        End Get
        Set
            Me.garageLocationField = value
        End Set
    End Property
    
    Public Property SpaceAboveGarage() As SpaceAboveGarage
        Get
            Return Me.spaceAboveGarageField
        End Get
        Set
            Me.spaceAboveGarageField = value
        End Set
    End Property
    
    Public Property ManufacturedHomeSections() As ManufacturedHomeSections
        Get
            Return Me.manufacturedHomeSectionsField
        End Get
        Set
            Me.manufacturedHomeSectionsField = value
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class BuildingDetailsTypeBuildingSummaryAnnualEnergyUse
    
    ''' <summary>
    ''' Each entry becomes its own ConsumptionInfo element directly under AnnualEnergyUse. Entries
    ''' are written in array order, and reading keeps the order they appear in the document.
    ''' </summary>
    Private consumptionInfoField() As ConsumptionInfoType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("ConsumptionInfo")>  _
    Public Property ConsumptionInfo() As ConsumptionInfoType()
        Get
            ' Returns the array reference held by this object. Edits made through it show up in
            ' the next serialization.
            Return Me.consumptionInfoField
        End Get
        Set
            ' Assigning an empty array or Nothing writes no ConsumptionInfo elements, leaving only
            ' the AnnualEnergyUse element and any dataSource attribute.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class BuildingDetailsTypeClimateandRiskZones
    
    ''' <summary>
    ''' This model holds one DOE climate zone, while ClimateZoneIECC below is an array, so several
    ''' IECC zones can be recorded.
    ''' </summary>
    Private climateZoneDOEField As ClimateZoneDOE
    
    ''' <summary>
    ''' Each array entry is written as a ClimateZoneIECC sibling element. For example, three entries
    ''' produce three consecutive ClimateZoneIECC elements.
    ''' </summary>
    Private climateZoneIECCField() As IECCClimateZoneType
    
    Private radonZoneField As RadonZone
    
    Private termiteZoneField As TermiteZone
    
    ''' <summary>
    ''' Hurricane and flood zones are stored as separate flags, and neither one affects the
    ''' earthquake, radon or termite values.
    ''' </summary>
    Private hurricaneZoneField As HPXMLBoolean
    
    Private floodZoneField As HPXMLBoolean
    
    Private earthquakeZoneField As EarthquakeZone
    
    ''' <summary>
    ''' Each weather station is written as a WeatherStation element, in array order; the list stays
    ''' Nothing until assigned.
    ''' </summary>
    Private weatherStationField() As WeatherStation
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property ClimateZoneDOE() As ClimateZoneDOE
        Get
            Return Me.climateZoneDOEField
        End Get
        Set
            Me.climateZoneDOEField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("ClimateZoneIECC")>  _
    Public Property ClimateZoneIECC() As IECCClimateZoneType()
        Get
            Return Me.climateZoneIECCField
        End Get
        Set
            Me.climateZoneIECCField = value
        End Set
    End Property
    
    Public Property RadonZone() As RadonZone
        Get
            Return Me.radonZoneField
        End Get
        Set
            Me.radonZoneField = value
        End Set
    End Property
    
    Public Property TermiteZone() As TermiteZone
        Get
            Return Me.termiteZoneField
        End Get
        Set
            Me.termiteZoneField = value
        End Set
    End Property
    
    Public Property HurricaneZone() As HPXMLBoolean
        Get
            Return Me.hurricaneZoneField
        End Get
        Set
            Me.hurricaneZoneField = value
        End Set
    End Property
    
    Public Property FloodZone() As HPXMLBoolean
        Get
            Return Me.floodZoneField
        End Get
        Set
            Me.floodZoneField = value
        End Set
    End Property
    
    Public Property EarthquakeZone() As EarthquakeZone
        Get
            Return Me.earthquakeZoneField
        End Get
        Set
            Me.earthquakeZoneField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("WeatherStation")>  _
    Public Property WeatherStation() As WeatherStation()
        Get
            Return Me.weatherStationField
        End Get
        Set
            Me.weatherStationField = value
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class BuildingDetailsTypeGreenBuildingVerifications
    
    ''' <summary>
    ''' The container's only content is this array. Each entry becomes one GreenBuildingVerification
    ''' element inside GreenBuildingVerifications.
    ''' </summary>
    Private greenBuildingVerificationField() As BuildingDetailsTypeGreenBuildingVerificationsGreenBuildingVerification
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("GreenBuildingVerification")>  _
    Public Property GreenBuildingVerification() As BuildingDetailsTypeGreenBuildingVerificationsGreenBuildingVerification()
        Get
            ' Callers iterating the result should allow for Nothing, because no constructor fills
            ' the array.
            Return Me.greenBuildingVerificationField
        End Get
        Set
            Me.greenBuildingVerificationField = value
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class BuildingDetailsTypeGreenBuildingVerificationsGreenBuildingVerification
    
    ''' <summary>
    ''' Identifier of this verification entry, stored as given; nothing in this class generates or
    ''' checks it for uniqueness.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' Holds any number of ExternalResource elements, flattened inline the same way as the other
    ''' named array elements in this document.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    Private typeField As GreenBuildingVerificationType
    
    ''' <summary>
    ''' OtherType is stored independently of Type. The class neither requires it nor clears it,
    ''' whatever value Type holds.
    ''' </summary>
    Private otherTypeField As HPXMLString
    
    Private bodyField As HPXMLString
    
    Private metricField As HPXMLInteger
    
    Private ratingField As HPXMLString
    
    Private sourceField As GreenBuildingVerificationSource
    
    Private statusField As GreenBuildingVerificationStatus
    
    ''' <summary>
    ''' The only field in this class typed as a plain String rather than an HPXML wrapper type.
    ''' </summary>
    Private uRLField As String
    
    Private versionField As HPXMLString
    
    Private yearField As Year
    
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
    
    Public Property Type() As GreenBuildingVerificationType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    Public Property OtherType() As HPXMLString
        Get
            Return Me.otherTypeField
        End Get
        Set
            Me.otherTypeField = value
        End Set
    End Property
    
    Public Property Body() As HPXMLString
        Get
            Return Me.bodyField
        End Get
        Set
            Me.bodyField = value
        End Set
    End Property
    
    Public Property Metric() As HPXMLInteger
        Get
            Return Me.metricField
        End Get
        Set
            Me.metricField = value
        End Set
    End Property
    
    Public Property Rating() As HPXMLString
        Get
            Return Me.ratingField
        End Get
        Set
            Me.ratingField = value
        End Set
    End Property
    
    Public Property Source() As GreenBuildingVerificationSource
        Get
            Return Me.sourceField
        End Get
        Set
            Me.sourceField = value
        End Set
    End Property
    
    Public Property Status() As GreenBuildingVerificationStatus
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType anyURI tells the serializer which schema type applies. The String is written as
    ''' given, and this class does no URL parsing or checking.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="anyURI")>  _
    Public Property URL() As String
        Get
            Return Me.uRLField
        End Get
        Set
            Me.uRLField = value
        End Set
    End Property
    
    Public Property Version() As HPXMLString
        Get
            Return Me.versionField
        End Get
        Set
            Me.versionField = value
        End Set
    End Property
    
    Public Property Year() As Year
        Get
            ' Returns the stored Year value; it is not compared with any build year elsewhere in
            ' the model.
            Return Me.yearField
        End Get
        Set
            Me.yearField = value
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
            ' As in the other classes, this flag alone decides whether this entry's dataSource
            ' attribute is written; reading a document that has the attribute sets it to True.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class
