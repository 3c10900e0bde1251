' Holds plain data classes that System.Xml.Serialization.XmlSerializer maps to and from elements
' of the namespace given in each class's XmlType attribute, covering solar thermal, PV and wind
' systems, lighting fractions, pool pumps and combustion appliance zone tests. None of them has
' methods: the serializer reads and writes their public properties in declaration order, so moving
' a property changes the element order in the output. Every optional value-type property is paired
' with an XmlIgnore'd Boolean ending in Specified; the serializer writes the value only when that
' flag is True, and sets the flag to True when it reads the element. Reference-typed properties
' and arrays are left out of the output when they are Nothing. PoolsPoolPoolPump holds its speeds
' as PoolsPoolPoolPumpPumpSpeed items, the only link between two of the classes shown here.
Option Strict On

''' <summary>
''' AnonymousType:=True gives the class no XML type name of its own, so the element name comes from
''' whichever property refers to it. DebuggerStepThrough makes the debugger step over these property
''' accessors.
''' </summary>
<System.Serializable(),
 System.CodeDom.Compiler.GeneratedCode("xsd", "4.6.1055.0"),
 System.Diagnostics.DebuggerStepThrough(),
 System.ComponentModel.DesignerCategory("code"),
 System.Xml.Serialization.XmlType(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2014/6")>
Public Class SystemsSolarThermalSystem
    Public Property SystemIdentifier As SystemIdentifiersInfoType
    Public Property Manufacturer As String
    Public Property ModelNumber As String

    Public Property AttachedToZone As LocalReference

    ''' <summary>
    ''' SystemType is an enum, so it cannot be Nothing; SystemTypeSpecified alone decides whether
    ''' the element is written.
    ''' </summary>
    Public Property SystemType As SolarThermalSystemType
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property SystemTypeSpecified As Boolean

    ''' <summary>
    ''' Setting CollectorArea = 4.5 without CollectorAreaSpecified = True writes nothing. With the
    ''' flag set, the output is &lt;CollectorArea&gt;4.5&lt;/CollectorArea&gt;. Reading a document
    ''' that lacks the element leaves 0 and False, so only the flag tells an absent value from a
    ''' real zero.
    ''' </summary>
    Public Property CollectorArea As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CollectorAreaSpecified As Boolean

    Public Property CollectorLoopType As SolarThermalCollectorLoopType
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CollectorLoopTypeSpecified As Boolean

    Public Property CollectorType As SolarThermalCollectorType
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CollectorTypeSpecified As Boolean

    Public Property CollectorOrientation As OrientationType
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CollectorOrientationSpecified As Boolean

    ''' <summary>
    ''' The XmlSerializer maps the "integer" data type to String, so the azimuth is kept as text and
    ''' needs no Specified flag: Nothing omits the element.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(DataType:="integer")>
    Public Property CollectorAzimuth As String

    Public Property CollectorTilt As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CollectorTiltSpecified As Boolean

    Public Property StorageVolume As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property StorageVolumeSpecified As Boolean

    ''' <summary>
    ''' ConnectedTo is a reference, so leaving it Nothing drops the element with no separate flag.
    ''' </summary>
    Public Property ConnectedTo As LocalReference

    ''' <summary>
    ''' The extension element is written only when this is not Nothing.
    ''' </summary>
    Public Property extension As extensionType
End Class 'SystemsSolarThermalSystem

<System.Serializable(),
 System.CodeDom.Compiler.GeneratedCode("xsd", "4.6.1055.0"),
 System.Diagnostics.DebuggerStepThrough(),
 System.ComponentModel.DesignerCategory("code"),
 System.Xml.Serialization.XmlType(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2014/6")>
Public Class SystemsPVSystem
    Public Property SystemIdentifier As SystemIdentifiersInfoType
    Public Property Location As PVSystemLocation
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LocationSpecified As Boolean
    Public Property Ownership As PVSystemOwnership
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property OwnershipSpecified As Boolean
    Public Property ArrayOrientation As OrientationType
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property ArrayOrientationSpecified As Boolean
    ''' <summary>
    ''' ArrayAzimuth follows the same integer-as-String rule as CollectorAzimuth, with Nothing
    ''' meaning absent.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(DataType:="integer")>
    Public Property ArrayAzimuth As String
    Public Property ArrayTilt As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property ArrayTiltSpecified As Boolean
    Public Property MaxPowerOutput As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property MaxPowerOutputSpecified As Boolean
    Public Property CollectorArea As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CollectorAreaSpecified As Boolean
    Public Property InverterEfficiency As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property InverterEfficiencySpecified As Boolean
    ''' <summary>
    ''' All three year properties are integer-typed Strings, so each one is omitted independently
    ''' when it is Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(DataType:="integer")>
    Public Property YearInverterManufactured As String
    <System.Xml.Serialization.XmlElement(DataType:="integer")>
    Public Property YearModulesManufactured As String
    <System.Xml.Serialization.XmlElement(DataType:="integer")>
    Public Property YearInstalled As String
    Public Property AnnualOutput As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property AnnualOutputSpecified As Boolean

    ''' <summary>
    ''' Decimal keeps the value exact in the text form; for example, 0.12 round-trips as 0.12 rather
    ''' than through binary rounding as a Double would. Like the Double fields, it still needs its
    ''' Specified flag.
    ''' </summary>
    Public Property LevelizedCostOfElectricity As Decimal
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LevelizedCostOfElectricitySpecified As Boolean

    Public Property extension As extensionType
End Class 'SystemsPVSystem

<System.Serializable(),
 System.CodeDom.Compiler.GeneratedCode("xsd", "4.6.1055.0"),
 System.Diagnostics.DebuggerStepThrough(),
 System.ComponentModel.DesignerCategory("code"),
 System.Xml.Serialization.XmlType(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2014/6")>
Public Class SystemsWindTurbine
    Public Property SystemIdentifier As SystemIdentifiersInfoType
    Public Property Model As String
    <System.Xml.Serialization.XmlElement(DataType:="integer")>
    Public Property YearInstalled As String
    ''' <summary>
    ''' XmlElement on an array writes one ThirdPartyCertification element per item, directly inside
    ''' this element with no wrapper. Reading collects the repeated elements back into the array.
    ''' Both Nothing and an empty array write none.
    ''' </summary>
    <System.Xml.Serialization.XmlElement("ThirdPartyCertification")>
    Public Property ThirdPartyCertification() As WindThirdPartyCertification()
    ''' <summary>
    ''' The AWEA-rated values are gated one by one, so any subset of energy, sound level and power
    ''' can be written.
    ''' </summary>
    Public Property AWEARatedAnnualEnergy As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property AWEARatedAnnualEnergySpecified As Boolean
    Public Property AWEARatedSoundLevel As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property AWEARatedSoundLevelSpecified As Boolean
    Public Property AWEARatedPower As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property AWEARatedPowerSpecified As Boolean

    ''' <summary>
    ''' PeakPower has its own flag and is serialized apart from AWEARatedPower; nothing here relates
    ''' the two.
    ''' </summary>
    Public Property PeakPower As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property PeakPowerSpecified As Boolean

    Public Property RotorDiameter As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property RotorDiameterSpecified As Boolean
    Public Property HubHeight As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property HubHeightSpecified As Boolean

    Public Property LevelizedCostOfElectricity As Decimal
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LevelizedCostOfElectricitySpecified As Boolean

    Public Property extension As extensionType
End Class 'SystemsWindTurbine

<System.Serializable(),
 System.CodeDom.Compiler.GeneratedCode("xsd", "4.6.1055.0"),
 System.Diagnostics.DebuggerStepThrough(),
 System.ComponentModel.DesignerCategory("code"),
 System.Xml.Serialization.XmlType(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2014/6")>
Public Class LightingLightingFractions
    ''' <summary>
    ''' Each fraction is optional on its own. For example, FractionLED = 0.6 with only
    ''' FractionLEDSpecified set writes just that element. The class stores the values as given and
    ''' checks no range or sum.
    ''' </summary>
    Public Property FractionIncandescent As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property FractionIncandescentSpecified As Boolean
    Public Property FractionCFL As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property FractionCFLSpecified As Boolean
    Public Property FractionLFL As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property FractionLFLSpecified As Boolean
    Public Property FractionLED As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property FractionLEDSpecified As Boolean

    Public Property extension As extensionType
End Class 'LightingLightingFractions

<System.Serializable(),
 System.CodeDom.Compiler.GeneratedCode("xsd", "4.6.1055.0"),
 System.Diagnostics.DebuggerStepThrough(),
 System.ComponentModel.DesignerCategory("code"),
 System.Xml.Serialization.XmlType(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2014/6")>
Public Class PoolsPoolPoolPump
    Public Property SystemIdentifier As SystemIdentifiersInfoType
    Public Property Type As PoolPumpType
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property TypeSpecified As Boolean

    Public Property Manufacturer As String
    Public Property SerialNumber As String
    Public Property ModelNumber As String
    ''' <summary>
    ''' Certifications repeat as sibling ThirdPartyCertification elements, with the same no-wrapper
    ''' array rule as on the wind turbine.
    ''' </summary>
    <System.Xml.Serialization.XmlElement("ThirdPartyCertification")>
    Public Property ThirdPartyCertification() As PoolPump3rdPartyCertification()
    Public Property EnergyFactor As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property EnergyFactorSpecified As Boolean
    ''' <summary>
    ''' SpeedSetting is an enum, so SpeedSettingSpecified is the only way to leave it out.
    ''' </summary>
    Public Property SpeedSetting As PoolPumpSpeedSetting
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property SpeedSettingSpecified As Boolean
    Public Property RatedHorsepower As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property RatedHorsepowerSpecified As Boolean

    Public Property TotalHorsepower As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property TotalHorsepowerSpecified As Boolean

    Public Property ServiceFactor As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property ServiceFactorSpecified As Boolean

    Public Property HoursPerDay As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property HoursPerDaySpecified As Boolean

    ''' <summary>
    ''' Each PumpSpeed item becomes one PumpSpeed element after the fields above, and each item
    ''' carries its own Specified flags.
    ''' </summary>
    <System.Xml.Serialization.XmlElement("PumpSpeed")>
    Public Property PumpSpeed() As PoolsPoolPoolPumpPumpSpeed()
    Public Property extension As extensionType
End Class 'PoolsPoolPoolPump

<System.Serializable(),
 System.CodeDom.Compiler.GeneratedCode("xsd", "4.6.1055.0"),
 System.Diagnostics.DebuggerStepThrough(),
 System.ComponentModel.DesignerCategory("code"),
 System.Xml.Serialization.XmlType(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2014/6")>
Public Class PoolsPoolPoolPumpPumpSpeed
    ''' <summary>
    ''' One entry of a pool pump's PumpSpeed array. Each of its four values is written only when its
    ''' flag is True, so an entry can hold power alone, flow rate alone, and so on.
    ''' </summary>
    Public Property Power As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property PowerSpecified As Boolean

    Public Property MotorNominalSpeed As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property MotorNominalSpeedSpecified As Boolean
    Public Property FlowRate As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property FlowRateSpecified As Boolean
    ''' <summary>
    ''' This HoursPerDay belongs to one speed entry and is independent of the pump-level
    ''' HoursPerDay; nothing in either class sums or compares them.
    ''' </summary>
    Public Property HoursPerDay As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property HoursPerDaySpecified As Boolean

    Public Property extension As extensionType
End Class 'PoolsPoolPoolPumpPumpSpeed

<System.Serializable(),
 System.CodeDom.Compiler.GeneratedCode("xsd", "4.6.1055.0"),
 System.Diagnostics.DebuggerStepThrough(),
 System.ComponentModel.DesignerCategory("code"),
 System.Xml.Serialization.XmlType(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2014/6")>
Public Class HealthAndSafetyCombustionApplianceZone
    Public Property SystemIdentifier As SystemIdentifiersInfoType

    Public Property CAZDepressurizationLimit As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CAZDepressurizationLimitSpecified As Boolean
    ''' <summary>
    ''' The baseline and poor-case configurations are references with no flags; Nothing omits each
    ''' one.
    ''' </summary>
    Public Property BaselineTest As CAZTestConfiguration
    Public Property PoorCaseTest As CAZTestConfiguration
    Public Property NetPressureChange As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property NetPressureChangeSpecified As Boolean
    ''' <summary>
    ''' DepressurizationFindingPoorCase is an enum gated by its Specified flag, kept separate from
    ''' the numeric NetPressureChange.
    ''' </summary>
    Public Property DepressurizationFindingPoorCase As DepressurizationFindingPoorCase
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property DepressurizationFindingPoorCaseSpecified As Boolean

    Public Property AmountAmbientCOinCAZduringTesting As Double
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property AmountAmbientCOinCAZduringTestingSpecified As Boolean
    ''' <summary>
    ''' The flag gives this Boolean three states. A value of False with the flag set writes false,
    ''' while a cleared flag writes no element at all.
    ''' </summary>
    Public Property AmbientCOinCAZExceeded35ppmduringTesting As Boolean
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property AmbientCOinCAZExceeded35ppmduringTestingSpecified As Boolean
    ''' <summary>
    ''' Each appliance test is written as its own CombustionApplianceTest element after the CO
    ''' fields, following the declaration order.
    ''' </summary>
    <System.Xml.Serialization.XmlElement("CombustionApplianceTest")>
    Public Property CombustionApplianceTest() As HealthAndSafetyCombustionApplianceZoneCombustionApplianceTest()

    ''' <summary>
    ''' Notes is a String, so Nothing omits it, while an empty String still writes an empty element.
    ''' </summary>
    Public Property Notes As String
    Public Property extension As extensionType
End Class 'HealthAndSafetyCombustionApplianceZone
