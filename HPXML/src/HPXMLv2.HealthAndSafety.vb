' Maps the combustion appliance test part of an HPXML health-and-safety record, plus several
' enumerations, onto classes that XmlSerializer reads and writes in the namespace named on each
' type. Each class keeps one private field per element behind a pass-through property, so no
' property checks or changes its value. Optional numeric and enum elements are paired with a
' Boolean Specified property: on write the element is emitted only when that flag is True, and on
' read the serializer sets it when the element is present. The test class nests the carbon
' monoxide and fuel leak classes, and the enums fix the exact text allowed in their elements.
Option Strict Off
Option Explicit On

''' <summary>
''' AnonymousType:=true means the serializer treats this class as the inline type of its parent
''' element rather than as a named schema type, and DebuggerStepThrough makes the debugger step over
''' its trivial accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Class HealthAndSafetyCombustionApplianceZoneCombustionApplianceTest
    
    ''' <summary>
    ''' A reference-typed member left as Nothing is simply omitted on write, so an absent
    ''' CAZAppliance element reads back as Nothing.
    ''' </summary>
    Private cAZApplianceField As RemoteReference
    
    Private combustionVentingSystemField As RemoteReference
    
    Private flueVisualConditionField As FlueCondition
    
    ''' <summary>
    ''' FlueCondition is a value type and can never be Nothing, so this flag is the only way to tell
    ''' an omitted FlueVisualCondition from the enum's zero value.
    ''' </summary>
    Private flueVisualConditionFieldSpecified As Boolean
    
    Private flueConditionNotesField As String
    
    ''' <summary>
    ''' A Double defaults to 0, so without its Specified flag a measured reading of 0 and a missing
    ''' element would look the same.
    ''' </summary>
    Private outsideTemperatureFlueDraftTestField As Double
    
    Private outsideTemperatureFlueDraftTestFieldSpecified As Boolean
    
    Private flueDraftTestField As HealthAndSafetyCombustionApplianceZoneCombustionApplianceTestFlueDraftTest
    
    Private spillageTestField As HealthAndSafetyCombustionApplianceZoneCombustionApplianceTestSpillageTest
    
    Private carbonMonoxideTestField As HealthAndSafetyCombustionApplianceZoneCombustionApplianceTestCarbonMonoxideTest
    
    Private stackTemperatureField As Double
    
    Private stackTemperatureFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nothing and an empty array both write no FuelLeaks elements, so code reading this property
    ''' must be ready for Nothing.
    ''' </summary>
    Private fuelLeaksField() As HealthAndSafetyCombustionApplianceZoneCombustionApplianceTestFuelLeaks
    
    Private extensionField As extensionType
    
    Public Property CAZAppliance() As RemoteReference
        Get
            Return Me.cAZApplianceField
        End Get
        Set
            Me.cAZApplianceField = value
        End Set
    End Property
    
    Public Property CombustionVentingSystem() As RemoteReference
        Get
            Return Me.combustionVentingSystemField
        End Get
        Set
            Me.combustionVentingSystemField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting this property does not set FlueVisualConditionSpecified; a caller building a
    ''' document must also set that flag to True or the value is dropped on write.
    ''' </summary>
    Public Property FlueVisualCondition() As FlueCondition
        Get
            Return Me.flueVisualConditionField
        End Get
        Set
            Me.flueVisualConditionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML, while the serializer still finds it by the
    ''' Name plus Specified naming convention, so renaming either property breaks the pairing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FlueVisualConditionSpecified() As Boolean
        Get
            Return Me.flueVisualConditionFieldSpecified
        End Get
        Set
            Me.flueVisualConditionFieldSpecified = value
        End Set
    End Property
    
    Public Property FlueConditionNotes() As String
        Get
            Return Me.flueConditionNotesField
        End Get
        Set
            Me.flueConditionNotesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like FlueVisualCondition, this value is written only when
    ''' OutsideTemperatureFlueDraftTestSpecified is True.
    ''' </summary>
    Public Property OutsideTemperatureFlueDraftTest() As Double
        Get
            Return Me.outsideTemperatureFlueDraftTestField
        End Get
        Set
            Me.outsideTemperatureFlueDraftTestField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OutsideTemperatureFlueDraftTestSpecified() As Boolean
        Get
            Return Me.outsideTemperatureFlueDraftTestFieldSpecified
        End Get
        Set
            Me.outsideTemperatureFlueDraftTestFieldSpecified = value
        End Set
    End Property
    
    Public Property FlueDraftTest() As HealthAndSafetyCombustionApplianceZoneCombustionApplianceTestFlueDraftTest
        Get
            Return Me.flueDraftTestField
        End Get
        Set
            Me.flueDraftTestField = value
        End Set
    End Property
    
    Public Property SpillageTest() As HealthAndSafetyCombustionApplianceZoneCombustionApplianceTestSpillageTest
        Get
            Return Me.spillageTestField
        End Get
        Set
            Me.spillageTestField = value
        End Set
    End Property
    
    Public Property CarbonMonoxideTest() As HealthAndSafetyCombustionApplianceZoneCombustionApplianceTestCarbonMonoxideTest
        Get
            Return Me.carbonMonoxideTestField
        End Get
        Set
            Me.carbonMonoxideTestField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning 350 here while StackTemperatureSpecified stays False writes no StackTemperature
    ''' element at all.
    ''' </summary>
    Public Property StackTemperature() As Double
        Get
            Return Me.stackTemperatureField
        End Get
        Set
            Me.stackTemperatureField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StackTemperatureSpecified() As Boolean
        Get
            Return Me.stackTemperatureFieldSpecified
        End Get
        Set
            Me.stackTemperatureFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlElement on an array makes each item a sibling FuelLeaks element directly under the test
    ''' element, with no wrapping container element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("FuelLeaks")>  _
    Public Property FuelLeaks() As HealthAndSafetyCombustionApplianceZoneCombustionApplianceTestFuelLeaks()
        Get
            Return Me.fuelLeaksField
        End Get
        Set
            Me.fuelLeaksField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The lowercase property name matches the element name extension, which is why it differs in
    ''' case from the other properties.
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
''' Adds ambient carbon monoxide readings to what it inherits from CAZApplianceReading, and appears
''' as the CarbonMonoxideTest element of the test class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Class HealthAndSafetyCombustionApplianceZoneCombustionApplianceTestCarbonMonoxideTest
    Inherits CAZApplianceReading
    
    Private maxAmbientCOinLivingSpaceDuringAuditField As Double
    
    ''' <summary>
    ''' Pairs with MaxAmbientCOinLivingSpaceDuringAudit so that an unmeasured level is not written
    ''' as 0.
    ''' </summary>
    Private maxAmbientCOinLivingSpaceDuringAuditFieldSpecified As Boolean
    
    Private ambientCOActionDuringCAZTestingField As String
    
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Set MaxAmbientCOinLivingSpaceDuringAuditSpecified along with this value; for example,
    ''' setting 35 with the flag left False writes no element.
    ''' </summary>
    Public Property MaxAmbientCOinLivingSpaceDuringAudit() As Double
        Get
            Return Me.maxAmbientCOinLivingSpaceDuringAuditField
        End Get
        Set
            Me.maxAmbientCOinLivingSpaceDuringAuditField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaxAmbientCOinLivingSpaceDuringAuditSpecified() As Boolean
        Get
            Return Me.maxAmbientCOinLivingSpaceDuringAuditFieldSpecified
        End Get
        Set
            Me.maxAmbientCOinLivingSpaceDuringAuditFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing omits the element, while an empty string writes an empty
    ''' AmbientCOActionDuringCAZTesting element.
    ''' </summary>
    Public Property AmbientCOActionDuringCAZTesting() As String
        Get
            Return Me.ambientCOActionDuringCAZTestingField
        End Get
        Set
            Me.ambientCOActionDuringCAZTestingField = value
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Class HealthAndSafetyCombustionApplianceZoneCombustionApplianceTestFuelLeaks
    
    ''' <summary>
    ''' FuelType has no Specified flag, so it is always written, and a new instance carries the
    ''' enum's zero value until set.
    ''' </summary>
    Private fuelTypeField As FuelType
    
    ''' <summary>
    ''' LeaksIdentified and LeaksAddressed have no Specified flags either, so both are always
    ''' written and report False until set.
    ''' </summary>
    Private leaksIdentifiedField As Boolean
    
    Private leaksAddressedField As Boolean
    
    Private notesField As String
    
    Private extensionField As extensionType
    
    Public Property FuelType() As FuelType
        Get
            Return Me.fuelTypeField
        End Get
        Set
            Me.fuelTypeField = value
        End Set
    End Property
    
    Public Property LeaksIdentified() As Boolean
        Get
            Return Me.leaksIdentifiedField
        End Get
        Set
            Me.leaksIdentifiedField = value
        End Set
    End Property
    
    Public Property LeaksAddressed() As Boolean
        Get
            Return Me.leaksAddressedField
        End Get
        Set
            Me.leaksAddressedField = value
        End Set
    End Property
    
    Public Property Notes() As String
        Get
            Return Me.notesField
        End Get
        Set
            Me.notesField = value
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
''' Members marked XmlEnum serialize as the given text, spaces included, and the rest as their own
''' names; for example, EnergyStarHome is written as "Energy Star Home" and USGBC as "USGBC". Text
''' that matches none of them, including a difference only in case, makes deserialization fail.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Enum CertifyingOrganization
    
    USGBC
    
    NAHB
    
    <System.Xml.Serialization.XmlEnumAttribute("Energy Star Home")>  _
    EnergyStarHome
    
    <System.Xml.Serialization.XmlEnumAttribute("local program")>  _
    localprogram
    
    other
End Enum

''' <summary>
''' A new field of this type defaults to livingspace, the first member, which is written as "living
''' space".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Enum DehumidifierLocation
    
    <System.Xml.Serialization.XmlEnumAttribute("living space")>  _
    livingspace
    
    basement
    
    other
End Enum

''' <summary>
''' AnonymousType:=true ties this enum to the inline type of the element that uses it rather than a
''' named schema type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Enum EnergyScoreTypeScoreType
    
    <System.Xml.Serialization.XmlEnumAttribute("RESNET HERS")>  _
    RESNETHERS
    
    <System.Xml.Serialization.XmlEnumAttribute("US DOE Home Energy Score")>  _
    USDOEHomeEnergyScore
    
    other
End Enum

''' <summary>
''' open and closed are written as their names, while directexpansion is written as "direct
''' expansion".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Enum GeothermalLoop
    
    open
    
    closed
    
    <System.Xml.Serialization.XmlEnumAttribute("direct expansion")>  _
    directexpansion
End Enum

''' <summary>
''' With no Specified flag beside a field of this type, the zero value interior would be written by
''' default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Enum InsulationLocation
    
    interior
    
    exterior
End Enum

''' <summary>
''' Members are numbered in declaration order, so low is 0, medium 1 and high 2, and an unset field
''' reads as low.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Enum LightingCeilingFanAirflowFanSpeed
    
    low
    
    medium
    
    high
End Enum

''' <summary>
''' Here the order is reversed relative to the fan speed enum, so high is 0 and an unset field reads
''' as high, not low.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Enum LightingTypeHighIntensityDischargeTypeSodiumPressure
    
    high
    
    low
End Enum

''' <summary>
''' The LEED levels each map to their own text, so "LEED Gold" in a document becomes LEEDGold;
''' "other" is the catch-all for any program not listed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Enum ProgramCertificate
    
    <System.Xml.Serialization.XmlEnumAttribute("Home Performance with Energy Star")>  _
    HomePerformancewithEnergyStar
    
    <System.Xml.Serialization.XmlEnumAttribute("LEED Certified")>  _
    LEEDCertified
    
    <System.Xml.Serialization.XmlEnumAttribute("LEED Silver")>  _
    LEEDSilver
    
    <System.Xml.Serialization.XmlEnumAttribute("LEED Gold")>  _
    LEEDGold
    
    <System.Xml.Serialization.XmlEnumAttribute("LEED Platinum")>  _
    LEEDPlatinum
    
    other
End Enum

''' <summary>
''' A new field of this type defaults to windowfilm, written as "window film"; shading needs no
''' XmlEnum because its name already matches the text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Enum Treatments
    
    <System.Xml.Serialization.XmlEnumAttribute("window film")>  _
    windowfilm
    
    <System.Xml.Serialization.XmlEnumAttribute("solar screen")>  _
    solarscreen
    
    shading
End Enum
