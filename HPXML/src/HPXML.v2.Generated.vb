' Plain data classes that XmlSerializer maps to and from HPXML elements in the namespace named in
' each XmlType attribute. They cover health and safety inspection records (a carbon monoxide
' reading, fuel leaks, stoves, lead paint, radon, source pollutants, pests, asbestos and spray
' foam) and miscellaneous plug and fuel loads. Each property only reads or writes a private
' backing field, with no checks, so the serialization attributes alone decide the XML shape.
' Parents hold children through typed properties or arrays, for example HealthAndSafetyRadon holds
' RadonTest entries and MiscLoads holds PlugLoad entries. Most classes pair a dataSource attribute
' with a dataSourceSpecified flag, which must be True for the attribute to be written.
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Xml.Schema
Imports System.ComponentModel

''' <summary>
''' AnonymousType:=True maps this class to an inline schema type, so the serializer takes the
''' element name from the property that references it, not from the class name. XmlSerializer writes
''' the members inherited from CAZApplianceReading before the two elements declared here, so the
''' base reading data comes first inside the element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class HealthAndSafetyCombustionAppliancesCombustionApplianceZoneCombustionApplianceTestCarbonMonoxideTest
	Inherits CAZApplianceReading
	
	''' <summary>
	''' Holds a reference, so the serializer omits the AmbientCOActionDuringCAZTesting element while
	''' it is Nothing. The same applies to every other reference-typed backing field in these
	''' classes.
	''' </summary>
	Private ambientCOActionDuringCAZTestingField As HPXMLString
	
	Private extensionField As extensionType
	
	Public Property AmbientCOActionDuringCAZTesting() As HPXMLString
		Get
			Return Me.ambientCOActionDuringCAZTestingField
		End Get
		Set
			Me.ambientCOActionDuringCAZTestingField = value
		End Set
	End Property
	
	''' <summary>
	''' The brackets only escape the identifier. The element is still written as lowercase extension
	''' because the serializer uses the property name as it is spelled.
	''' </summary>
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
''' Records leak findings for one fuel within a combustion appliance test. Unlike the carbon
''' monoxide class above, it has no base type, so its elements appear only in the order declared
''' here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class HealthAndSafetyCombustionAppliancesCombustionApplianceZoneCombustionApplianceTestFuelLeaks
	
	Private fuelTypeField As FuelType
	
	Private leaksIdentifiedField As HPXMLBoolean
	
	Private leaksAddressedField As HPXMLBoolean
	
	Private notesField As HPXMLString
	
	Private extensionField As extensionType
	
	Private dataSourceField As DataSource
	
	''' <summary>
	''' This flag has no XML form of its own. XmlSerializer reads it to decide whether to write
	''' dataSource, and it sets it to True when it reads the attribute from input.
	''' </summary>
	Private dataSourceFieldSpecified As Boolean
	
	Public Property FuelType() As FuelType
		Get
			Return Me.fuelTypeField
		End Get
		Set
			Me.fuelTypeField = value
		End Set
	End Property
	
	Public Property LeaksIdentified() As HPXMLBoolean
		Get
			Return Me.leaksIdentifiedField
		End Get
		Set
			Me.leaksIdentifiedField = value
		End Set
	End Property
	
	Public Property LeaksAddressed() As HPXMLBoolean
		Get
			Return Me.leaksAddressedField
		End Get
		Set
			Me.leaksAddressedField = value
		End Set
	End Property
	
	Public Property Notes() As HPXMLString
		Get
			Return Me.notesField
		End Get
		Set
			Me.notesField = value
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
	
	''' <summary>
	''' Written as an attribute on the element, not as a child element. It appears only while
	''' dataSourceSpecified is True. For example, setting dataSource alone and then serializing
	''' gives an element with no dataSource attribute at all.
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
	''' XmlIgnore keeps the serializer from treating this flag as data, while the serializer still
	''' uses the name pattern (member name plus Specified) to link the flag to dataSource. Renaming
	''' either property breaks that link.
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
''' Describes one stove inspection: its identifier, fuel, venting, one carbon monoxide reading with
''' its time, gas leaks and actions taken. Nothing ties TimeofCOReading to COReading, so a caller
''' can set one without the other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class HealthAndSafetyStoveTest
	
	Private stoveIDField As SystemIdentifiersInfoType
	
	Private stoveFuelField As FuelType
	
	Private heatingStoveProperlyVentedField As HPXMLBoolean
	
	''' <summary>
	''' The property that exposes this field has the same name as its type, COReading. The As clause
	''' still resolves to the type, so the serialized element name and the class name match.
	''' </summary>
	Private cOReadingField As COReading
	
	''' <summary>
	''' Stored as given. No ordering or range rule is enforced here, so any link between this time
	''' and the reading comes from schema validation or calling code.
	''' </summary>
	Private timeofCOReadingField As HPXMLDateTime
	
	Private gasLeaksIdentifiedField As HPXMLBoolean
	
	Private actionsTakenField As HPXMLString
	
	Private extensionField As extensionType
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	Public Property StoveID() As SystemIdentifiersInfoType
		Get
			Return Me.stoveIDField
		End Get
		Set
			Me.stoveIDField = value
		End Set
	End Property
	
	Public Property StoveFuel() As FuelType
		Get
			Return Me.stoveFuelField
		End Get
		Set
			Me.stoveFuelField = value
		End Set
	End Property
	
	Public Property HeatingStoveProperlyVented() As HPXMLBoolean
		Get
			Return Me.heatingStoveProperlyVentedField
		End Get
		Set
			Me.heatingStoveProperlyVentedField = value
		End Set
	End Property
	
	Public Property COReading() As COReading
		Get
			Return Me.cOReadingField
		End Get
		Set
			Me.cOReadingField = value
		End Set
	End Property
	
	Public Property TimeofCOReading() As HPXMLDateTime
		Get
			Return Me.timeofCOReadingField
		End Get
		Set
			Me.timeofCOReadingField = value
		End Set
	End Property
	
	Public Property GasLeaksIdentified() As HPXMLBoolean
		Get
			Return Me.gasLeaksIdentifiedField
		End Get
		Set
			Me.gasLeaksIdentifiedField = value
		End Set
	End Property
	
	Public Property ActionsTaken() As HPXMLString
		Get
			Return Me.actionsTakenField
		End Get
		Set
			Me.actionsTakenField = value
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
''' Groups lead-paint answers as three independent Boolean wrappers and a certification string. Each
''' is written only when set, so an answer that was never given is absent from the XML rather than
''' written as false.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class HealthAndSafetyLeadPaint
	
	''' <summary>
	''' The property name begins with a word followed by a digit and is used unchanged as the
	''' element name. Renaming the property would change the element the serializer reads and
	''' writes.
	''' </summary>
	Private disturbed6SqFtIntPaintField As HPXMLBoolean
	
	Private disturbed20SqFtExtPaintField As HPXMLBoolean
	
	Private windowReplacementField As HPXMLBoolean
	
	Private leadSafeCertificationNumberField As HPXMLString
	
	Private extensionField As extensionType
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	Public Property Disturbed6SqFtIntPaint() As HPXMLBoolean
		Get
			Return Me.disturbed6SqFtIntPaintField
		End Get
		Set
			Me.disturbed6SqFtIntPaintField = value
		End Set
	End Property
	
	Public Property Disturbed20SqFtExtPaint() As HPXMLBoolean
		Get
			Return Me.disturbed20SqFtExtPaintField
		End Get
		Set
			Me.disturbed20SqFtExtPaintField = value
		End Set
	End Property
	
	Public Property WindowReplacement() As HPXMLBoolean
		Get
			Return Me.windowReplacementField
		End Get
		Set
			Me.windowReplacementField = value
		End Set
	End Property
	
	Public Property LeadSafeCertificationNumber() As HPXMLString
		Get
			Return Me.leadSafeCertificationNumberField
		End Get
		Set
			Me.leadSafeCertificationNumberField = value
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
''' Radon summary for a building. It combines yes/no answers with any number of RadonTest detail
''' records, each of which carries its own identifier and dataSource.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class HealthAndSafetyRadon
	
	Private radonTestedField As HPXMLBoolean
	
	''' <summary>
	''' Starts as Nothing. Code that loops over RadonTest must check for Nothing first, because no
	''' array exists until a caller or the serializer assigns one.
	''' </summary>
	Private radonTestField() As HealthAndSafetyRadonRadonTest
	
	Private educationMaterialProvidedField As HPXMLBoolean
	
	Private actionsTakenField As HPXMLString
	
	Private actionsMeetIndustrySpecsField As HPXMLBoolean
	
	Private resultBelowActionLevelField As HPXMLBoolean
	
	Private extensionField As extensionType
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	Public Property RadonTested() As HPXMLBoolean
		Get
			Return Me.radonTestedField
		End Get
		Set
			Me.radonTestedField = value
		End Set
	End Property
	
	''' <summary>
	''' XmlElement on an array makes each item a RadonTest sibling element with no wrapping
	''' container. For example, an array of two tests writes two consecutive RadonTest elements, and
	''' a Nothing array writes none.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute("RadonTest")>  _
	Public Property RadonTest() As HealthAndSafetyRadonRadonTest()
		Get
			Return Me.radonTestField
		End Get
		Set
			Me.radonTestField = value
		End Set
	End Property
	
	Public Property EducationMaterialProvided() As HPXMLBoolean
		Get
			Return Me.educationMaterialProvidedField
		End Get
		Set
			Me.educationMaterialProvidedField = value
		End Set
	End Property
	
	Public Property ActionsTaken() As HPXMLString
		Get
			Return Me.actionsTakenField
		End Get
		Set
			Me.actionsTakenField = value
		End Set
	End Property
	
	Public Property ActionsMeetIndustrySpecs() As HPXMLBoolean
		Get
			Return Me.actionsMeetIndustrySpecsField
		End Get
		Set
			Me.actionsMeetIndustrySpecsField = value
		End Set
	End Property
	
	Public Property ResultBelowActionLevel() As HPXMLBoolean
		Get
			Return Me.resultBelowActionLevelField
		End Get
		Set
			Me.resultBelowActionLevelField = value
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
''' One radon measurement: identity, linked external resources, a start and end time, a location, a
''' numeric result and a method. The setters accept any values, so an end time earlier than the
''' start time or a negative result passes through unchanged.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class HealthAndSafetyRadonRadonTest
	
	Private systemIdentifierField As SystemIdentifiersInfoType
	
	''' <summary>
	''' Each ExternalResource item becomes its own ExternalResource element directly under
	''' RadonTest, in array order. Because arrays are fixed size, adding an item means assigning a
	''' new, larger array.
	''' </summary>
	Private externalResourceField() As ExternalResource
	
	Private startDateTimeField As HPXMLDateTime
	
	Private endDateTimeField As HPXMLDateTime
	
	Private testLocationField As RadonTestLocation
	
	''' <summary>
	''' HPXMLDouble wraps the number in its own type. This property therefore holds a reference that
	''' stays Nothing until set, and no numeric default such as zero is ever written.
	''' </summary>
	Private radonTestResultsField As HPXMLDouble
	
	Private radonTestMethodField As RadonTestTypes
	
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
	
	Public Property StartDateTime() As HPXMLDateTime
		Get
			Return Me.startDateTimeField
		End Get
		Set
			Me.startDateTimeField = value
		End Set
	End Property
	
	Public Property EndDateTime() As HPXMLDateTime
		Get
			Return Me.endDateTimeField
		End Get
		Set
			Me.endDateTimeField = value
		End Set
	End Property
	
	Public Property TestLocation() As RadonTestLocation
		Get
			Return Me.testLocationField
		End Get
		Set
			Me.testLocationField = value
		End Set
	End Property
	
	Public Property RadonTestResults() As HPXMLDouble
		Get
			Return Me.radonTestResultsField
		End Get
		Set
			Me.radonTestResultsField = value
		End Set
	End Property
	
	Public Property RadonTestMethod() As RadonTestTypes
		Get
			Return Me.radonTestMethodField
		End Get
		Set
			Me.radonTestMethodField = value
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
''' Records pollutant-source answers as six independent Boolean wrappers. Whether the garage items
''' apply when AttachedGarage is false is not enforced here, so callers decide which of them to
''' fill.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class HealthAndSafetySourcePollutants
	
	Private unventedCombustionAppliancesinLivingAreaField As HPXMLBoolean
	
	''' <summary>
	''' The underscores in this property name are carried into the element name unchanged. The
	''' serializer matches input only against this exact spelling.
	''' </summary>
	Private conformanceWithANSIZ21_11_2Field As HPXMLBoolean
	
	Private primaryHeatingSourceField As HPXMLBoolean
	
	Private attachedGarageField As HPXMLBoolean
	
	Private garageContinuousAirBarrierField As HPXMLBoolean
	
	Private garageExhaustFanField As HPXMLBoolean
	
	Private extensionField As extensionType
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	Public Property UnventedCombustionAppliancesinLivingArea() As HPXMLBoolean
		Get
			Return Me.unventedCombustionAppliancesinLivingAreaField
		End Get
		Set
			Me.unventedCombustionAppliancesinLivingAreaField = value
		End Set
	End Property
	
	Public Property ConformanceWithANSIZ21_11_2() As HPXMLBoolean
		Get
			Return Me.conformanceWithANSIZ21_11_2Field
		End Get
		Set
			Me.conformanceWithANSIZ21_11_2Field = value
		End Set
	End Property
	
	Public Property PrimaryHeatingSource() As HPXMLBoolean
		Get
			Return Me.primaryHeatingSourceField
		End Get
		Set
			Me.primaryHeatingSourceField = value
		End Set
	End Property
	
	Public Property AttachedGarage() As HPXMLBoolean
		Get
			Return Me.attachedGarageField
		End Get
		Set
			Me.attachedGarageField = value
		End Set
	End Property
	
	Public Property GarageContinuousAirBarrier() As HPXMLBoolean
		Get
			Return Me.garageContinuousAirBarrierField
		End Get
		Set
			Me.garageContinuousAirBarrierField = value
		End Set
	End Property
	
	Public Property GarageExhaustFan() As HPXMLBoolean
		Get
			Return Me.garageExhaustFanField
		End Get
		Set
			Me.garageExhaustFanField = value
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
''' Pest inspection answers. The three flags are independent, and no combination is rejected by this
''' class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class HealthAndSafetyPests
	
	Private indicationsofPestsField As HPXMLBoolean
	
	Private evidenceofPesticideField As HPXMLBoolean
	
	Private industryStandardComplianceField As HPXMLBoolean
	
	Private extensionField As extensionType
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	Public Property IndicationsofPests() As HPXMLBoolean
		Get
			Return Me.indicationsofPestsField
		End Get
		Set
			Me.indicationsofPestsField = value
		End Set
	End Property
	
	Public Property EvidenceofPesticide() As HPXMLBoolean
		Get
			Return Me.evidenceofPesticideField
		End Get
		Set
			Me.evidenceofPesticideField = value
		End Set
	End Property
	
	Public Property IndustryStandardCompliance() As HPXMLBoolean
		Get
			Return Me.industryStandardComplianceField
		End Get
		Set
			Me.industryStandardComplianceField = value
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
''' Asbestos findings with actions taken. Like the other answer groups, each member is written only
''' when it is not Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class HealthAndSafetyAsbestos
	
	Private asbestosSuspectedField As HPXMLBoolean
	
	Private testedForAsbestosField As HPXMLBoolean
	
	Private asbestosFoundField As HPXMLBoolean
	
	''' <summary>
	''' Typed as the named TypeofBlowerDoorTest class declared below. It is therefore written as an
	''' element that can carry both a dataSource attribute and a text value.
	''' </summary>
	Private typeofBlowerDoorTestField As TypeofBlowerDoorTest
	
	Private actionsTakenField As HPXMLString
	
	Private actionsMeetIndustrySpecificationsField As HPXMLBoolean
	
	Private extensionField As extensionType
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	Public Property AsbestosSuspected() As HPXMLBoolean
		Get
			Return Me.asbestosSuspectedField
		End Get
		Set
			Me.asbestosSuspectedField = value
		End Set
	End Property
	
	Public Property TestedForAsbestos() As HPXMLBoolean
		Get
			Return Me.testedForAsbestosField
		End Get
		Set
			Me.testedForAsbestosField = value
		End Set
	End Property
	
	Public Property AsbestosFound() As HPXMLBoolean
		Get
			Return Me.asbestosFoundField
		End Get
		Set
			Me.asbestosFoundField = value
		End Set
	End Property
	
	Public Property TypeofBlowerDoorTest() As TypeofBlowerDoorTest
		Get
			Return Me.typeofBlowerDoorTestField
		End Get
		Set
			Me.typeofBlowerDoorTestField = value
		End Set
	End Property
	
	Public Property ActionsTaken() As HPXMLString
		Get
			Return Me.actionsTakenField
		End Get
		Set
			Me.actionsTakenField = value
		End Set
	End Property
	
	Public Property ActionsMeetIndustrySpecifications() As HPXMLBoolean
		Get
			Return Me.actionsMeetIndustrySpecificationsField
		End Get
		Set
			Me.actionsMeetIndustrySpecificationsField = value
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
''' Unlike the anonymous classes above, this is a named schema type, so other elements can reuse it.
''' It serializes as a single element whose text is Value, optionally with a dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class TypeofBlowerDoorTest
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	''' <summary>
	''' Holds the element's text content. Its type decides which text the serializer accepts on read
	''' and produces on write.
	''' </summary>
	Private valueField As TypeofBlowerDoorTest_simple
	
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
	''' XmlText places Value in the element body, not in a child element. Visual Basic is
	''' case-insensitive, so inside the setter the identifier value refers to the incoming
	''' parameter, not to this property, and the assignment stores the new value.
	''' </summary>
	<System.Xml.Serialization.XmlTextAttribute()>  _
	Public Property Value() As TypeofBlowerDoorTest_simple
		Get
			Return Me.valueField
		End Get
		Set
			Me.valueField = value
		End Set
	End Property
End Class

''' <summary>
''' Holds a single spray-foam answer plus an optional extension and dataSource. It is the smallest
''' of the answer groups in this file.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class HealthAndSafetySprayFoam
	
	Private sprayFoamInstalledField As HPXMLBoolean
	
	Private extensionField As extensionType
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	Public Property SprayFoamInstalled() As HPXMLBoolean
		Get
			Return Me.sprayFoamInstalledField
		End Get
		Set
			Me.sprayFoamInstalledField = value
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
''' A wrapper whose only member is its text value. It has no dataSource attribute, so the element it
''' produces carries only text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class FuelLoadUnits
	
	''' <summary>
	''' Stores the text content. Since the class has no other members, an instance with this field
	''' unset serializes as an element with no meaningful content.
	''' </summary>
	Private valueField As FuelLoadUnits_simple
	
	<System.Xml.Serialization.XmlTextAttribute()>  _
	Public Property Value() As FuelLoadUnits_simple
		Get
			Return Me.valueField
		End Get
		Set
			Me.valueField = value
		End Set
	End Property
End Class

''' <summary>
''' Same text-only wrapper pattern as FuelLoadUnits, carrying the fuel load kind with no attributes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class FuelLoadType
	
	Private valueField As FuelLoadType_simple
	
	<System.Xml.Serialization.XmlTextAttribute()>  _
	Public Property Value() As FuelLoadType_simple
		Get
			Return Me.valueField
		End Get
		Set
			Me.valueField = value
		End Set
	End Property
End Class

''' <summary>
''' A text wrapper that, unlike the two above, also accepts the optional dataSource attribute. A
''' single element can therefore carry both a control type and where that value came from.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class PlugLoadControlType
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	Private valueField As PlugLoadControlType_simple
	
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
	Public Property Value() As PlugLoadControlType_simple
		Get
			Return Me.valueField
		End Get
		Set
			Me.valueField = value
		End Set
	End Property
End Class

''' <summary>
''' Used by MiscLoadsPlugLoad.PlugLoadType. It carries the kind of plug load as element text, plus
''' an optional dataSource attribute that follows the same Specified rule as the other classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class PlugLoadType
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	Private valueField As PlugLoadType_simple
	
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
	Public Property Value() As PlugLoadType_simple
		Get
			Return Me.valueField
		End Get
		Set
			Me.valueField = value
		End Set
	End Property
End Class

''' <summary>
''' A named container for miscellaneous loads. It gathers repeated PlugLoad, PlugLoadControl and
''' FuelLoad elements, each kept as a separate array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class MiscLoads
	
	''' <summary>
	''' The three arrays are independent. Nothing here links a control entry to a particular plug
	''' load, so any such link has to come from references inside the items themselves.
	''' </summary>
	Private plugLoadField() As MiscLoadsPlugLoad
	
	Private plugLoadControlField() As MiscLoadsPlugLoadControl
	
	Private fuelLoadField() As MiscLoadsFuelLoad
	
	Private extensionField As extensionType
	
	Private dataSourceField As DataSource
	
	Private dataSourceFieldSpecified As Boolean
	
	''' <summary>
	''' The serializer emits each array item as its own PlugLoad element directly under MiscLoads.
	''' It writes all PlugLoad items before the PlugLoadControl and FuelLoad items, following member
	''' order.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute("PlugLoad")>  _
	Public Property PlugLoad() As MiscLoadsPlugLoad()
		Get
			Return Me.plugLoadField
		End Get
		Set
			Me.plugLoadField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute("PlugLoadControl")>  _
	Public Property PlugLoadControl() As MiscLoadsPlugLoadControl()
		Get
			Return Me.plugLoadControlField
		End Get
		Set
			Me.plugLoadControlField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute("FuelLoad")>  _
	Public Property FuelLoad() As MiscLoadsFuelLoad()
		Get
			Return Me.fuelLoadField
		End Get
		Set
			Me.fuelLoadField = value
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
''' One plug load entry. It joins identity, external resources, a connected device, the space it is
''' attached to, its kind, location, count and a nested Load block into a single element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class MiscLoadsPlugLoad
	
	Private systemIdentifierField As SystemIdentifiersInfoType
	
	Private externalResourceField() As ExternalResource
	
	''' <summary>
	''' A class-typed field, so this element is omitted while it is Nothing, like the other optional
	''' members here.
	''' </summary>
	Private connectedDeviceField As ConnectedDevice
	
	''' <summary>
	''' Holds a LocalReference, not a copy of the space object. Resolving it to an actual space is
	''' left to code outside this class.
	''' </summary>
	Private attachedToSpaceField As LocalReference
	
	Private plugLoadTypeField As PlugLoadType
	
	Private locationField As LightingAndPlugLoadLocation
	
	''' <summary>
	''' The type name states a lower bound, but this setter stores whatever it receives. Any range
	''' check must come from that type or from schema validation.
	''' </summary>
	Private countField As IntegerGreaterThanOrEqualToZero
	
	''' <summary>
	''' Holds the nested anonymous Load element. Its contents are defined by MiscLoadsPlugLoadLoad,
	''' and this property only stores the reference.
	''' </summary>
	Private loadField As MiscLoadsPlugLoadLoad
	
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
	
	Public Property AttachedToSpace() As LocalReference
		Get
			Return Me.attachedToSpaceField
		End Get
		Set
			Me.attachedToSpaceField = value
		End Set
	End Property
	
	Public Property PlugLoadType() As PlugLoadType
		Get
			Return Me.plugLoadTypeField
		End Get
		Set
			Me.plugLoadTypeField = value
		End Set
	End Property
	
	Public Property Location() As LightingAndPlugLoadLocation
		Get
			Return Me.locationField
		End Get
		Set
			Me.locationField = value
		End Set
	End Property
	
	Public Property Count() As IntegerGreaterThanOrEqualToZero
		Get
			Return Me.countField
		End Get
		Set
			Me.countField = value
		End Set
	End Property
	
	Public Property Load() As MiscLoadsPlugLoadLoad
		Get
			Return Me.loadField
		End Get
		Set
			Me.loadField = value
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
	
	''' <summary>
	''' The same dataSource attribute as elsewhere. For this entry it describes the PlugLoad element
	''' as a whole, separate from the dataSource that PlugLoadType can carry on its own element.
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
	''' Must be set to True alongside dataSource for the attribute to be written. Reading a PlugLoad
	''' element that has the attribute sets it automatically.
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
