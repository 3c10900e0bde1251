' Holds the data for cooling systems, heat pumps, HVAC distribution, HVAC maintenance, HVAC annual
' energy use, mechanical ventilation fans and combustion ventilation as objects that XmlSerializer
' can read and write in the namespace named by each XmlType attribute. Each class pairs a private
' field with a public property whose getter returns the field and whose setter stores the value as
' given, with no checks and no copying. Containment carries the data: SystemsMechanicalVentilation
' holds a VentilationFans container, which holds an array of VentilationFan entries, each of which
' may hold CFISControls. SystemsHVACHVACDistribution holds a DistributionSystemType whose single
' Item chooses among three element kinds. Array properties map either to repeated sibling elements
' or to a wrapper element with PerformanceDataPoint children, and each dataSource attribute is
' written only when its paired dataSourceSpecified flag is True.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.Xml.Schema
Imports System.ComponentModel


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09"),  _
 System.Xml.Serialization.XmlRootAttribute("CoolingSystemInfo", [Namespace]:="http://hpxmlonline.com/2023/09", IsNullable:=false)>  _
Partial Public Class CoolingSystemInfoType
    Inherits HVACSystemInfo
    
    ''' <summary>
    ''' XmlRoot lets this type stand as a document root under the element name CoolingSystemInfo,
    ''' and because it inherits HVACSystemInfo the serializer writes the base class members before
    ''' the ones declared here. XmlSerializer handles only public members, so it reaches this field
    ''' through the CoolingSystemType property, and renaming the private field leaves the XML
    ''' unchanged.
    ''' </summary>
    Private coolingSystemTypeField As CoolingSystemType
    
    Private coolingSystemFuelField As FuelType
    
    Private coolingCapacityField As Capacity
    
    Private compressorTypeField As CompressorType
    
    Private fractionCoolLoadServedField As Fraction
    
    Private floorAreaServedField As SurfaceArea
    
    ''' <summary>
    ''' Kept as a plain array, so XmlSerializer collects every AnnualCoolingEfficiency child element
    ''' into a new array on read. When the field is Nothing, no such element is written.
    ''' </summary>
    Private annualCoolingEfficiencyField() As CoolingEfficiencyType
    
    Private sensibleHeatFractionField As SensibleHeatFraction
    
    ''' <summary>
    ''' This array and the one behind AnnualCoolingEfficiency are serialized in different shapes, as
    ''' the attributes on their properties show, so the two cannot be swapped without changing the
    ''' XML.
    ''' </summary>
    Private coolingDetailedPerformanceDataField() As CoolingPerformanceDataPoint
    
    ''' <summary>
    ''' Together with the three fields that follow, this describes an integrated heating system
    ''' inside a cooling record. The class keeps these values apart from the cooling ones and never
    ''' checks that the two sets agree.
    ''' </summary>
    Private integratedHeatingSystemFuelField As FuelType
    
    Private integratedHeatingSystemCapacityField As Capacity
    
    Private integratedHeatingSystemAnnualEfficiencyField() As HeatingEfficiencyType
    
    Private integratedHeatingSystemFractionHeatLoadServedField As Fraction
    
    Private extensionField As extensionType
    
    Public Property CoolingSystemType() As CoolingSystemType
        Get
            ' Returns the stored value as is, with no default put in its place, so a value that
            ' was never set reads back as the field's default.
            Return Me.coolingSystemTypeField
        End Get
        Set
            ' Stores the value with no range or consistency check, so any rules the schema imposes
            ' are only met if callers keep them.
            Me.coolingSystemTypeField = value
        End Set
    End Property
    
    Public Property CoolingSystemFuel() As FuelType
        Get
            Return Me.coolingSystemFuelField
        End Get
        Set
            Me.coolingSystemFuelField = value
        End Set
    End Property
    
    Public Property CoolingCapacity() As Capacity
        Get
            Return Me.coolingCapacityField
        End Get
        Set
            Me.coolingCapacityField = value
        End Set
    End Property
    
    Public Property CompressorType() As CompressorType
        Get
            Return Me.compressorTypeField
        End Get
        Set
            Me.compressorTypeField = value
        End Set
    End Property
    
    Public Property FractionCoolLoadServed() As Fraction
        Get
            Return Me.fractionCoolLoadServedField
        End Get
        Set
            Me.fractionCoolLoadServedField = value
        End Set
    End Property
    
    Public Property FloorAreaServed() As SurfaceArea
        Get
            Return Me.floorAreaServedField
        End Get
        Set
            Me.floorAreaServedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' With XmlElement on an array, the items are written directly inside the parent with no
    ''' wrapper. For example, a two-item array becomes two sibling AnnualCoolingEfficiency elements,
    ''' and reading those back gives a two-item array.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("AnnualCoolingEfficiency")>  _
    Public Property AnnualCoolingEfficiency() As CoolingEfficiencyType()
        Get
            ' Returns the live array, not a copy, so a caller that replaces an item through this
            ' reference changes this object's state.
            Return Me.annualCoolingEfficiencyField
        End Get
        Set
            ' Keeps the caller's array reference, so later edits the caller makes to that array
            ' show up here too.
            Me.annualCoolingEfficiencyField = value
        End Set
    End Property
    
    Public Property SensibleHeatFraction() As SensibleHeatFraction
        Get
            Return Me.sensibleHeatFractionField
        End Get
        Set
            Me.sensibleHeatFractionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike AnnualCoolingEfficiency, this array is written inside a wrapper element named
    ''' CoolingDetailedPerformanceData, with one PerformanceDataPoint child per item. IsNullable
    ''' False means an item that is Nothing produces no element rather than an xsi:nil one.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("PerformanceDataPoint", IsNullable:=false)>  _
    Public Property CoolingDetailedPerformanceData() As CoolingPerformanceDataPoint()
        Get
            Return Me.coolingDetailedPerformanceDataField
        End Get
        Set
            Me.coolingDetailedPerformanceDataField = value
        End Set
    End Property
    
    Public Property IntegratedHeatingSystemFuel() As FuelType
        Get
            Return Me.integratedHeatingSystemFuelField
        End Get
        Set
            Me.integratedHeatingSystemFuelField = value
        End Set
    End Property
    
    Public Property IntegratedHeatingSystemCapacity() As Capacity
        Get
            Return Me.integratedHeatingSystemCapacityField
        End Get
        Set
            Me.integratedHeatingSystemCapacityField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written the same way as AnnualCoolingEfficiency, as repeated elements with no wrapper, but
    ''' each item is a HeatingEfficiencyType.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("IntegratedHeatingSystemAnnualEfficiency")>  _
    Public Property IntegratedHeatingSystemAnnualEfficiency() As HeatingEfficiencyType()
        Get
            Return Me.integratedHeatingSystemAnnualEfficiencyField
        End Get
        Set
            Me.integratedHeatingSystemAnnualEfficiencyField = value
        End Set
    End Property
    
    Public Property IntegratedHeatingSystemFractionHeatLoadServed() As Fraction
        Get
            Return Me.integratedHeatingSystemFractionHeatLoadServedField
        End Get
        Set
            Me.integratedHeatingSystemFractionHeatLoadServedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The brackets keep the lowercase name extension. With no attribute to rename it, the property
    ''' name becomes the element name, so renaming the property would change the XML.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09"),  _
 System.Xml.Serialization.XmlRootAttribute("HeatPumpInfo", [Namespace]:="http://hpxmlonline.com/2023/09", IsNullable:=false)>  _
Partial Public Class HeatPumpInfoType
    Inherits HVACSystemInfo
    
    ''' <summary>
    ''' Like CoolingSystemInfoType, this class inherits HVACSystemInfo and can be a root element,
    ''' here named HeatPumpInfo. It repeats several cooling member names, but its fields are
    ''' separate, so values are never shared between the two classes.
    ''' </summary>
    Private heatPumpTypeField As HeatPumpType
    
    Private heatPumpFuelField As FuelType
    
    Private heatingCapacityField As Capacity
    
    ''' <summary>
    ''' Kept apart from heatingCapacityField. The class derives neither value from the other, so
    ''' each must be set on its own.
    ''' </summary>
    Private heatingCapacity17FField As Capacity
    
    Private coolingCapacityField As Capacity
    
    Private compressorTypeField As CompressorType
    
    ''' <summary>
    ''' This and the two backup temperature fields are independent values. The class does not
    ''' require them to agree, for example that one lies above another.
    ''' </summary>
    Private compressorLockoutTemperatureField As Temperature
    
    Private coolingSensibleHeatFractionField As SensibleHeatFraction
    
    ''' <summary>
    ''' This field and the ones through backupHeatingLockoutTemperatureField describe the backup
    ''' heating. Each is stored on its own, so a backup capacity or temperature can be set while
    ''' BackupType is left unset, and nothing here rejects that.
    ''' </summary>
    Private backupTypeField As HeatPumpBackupType
    
    ''' <summary>
    ''' Holds a LocalReference value, which this class does not resolve or check against any other
    ''' record.
    ''' </summary>
    Private backupSystemField As LocalReference
    
    Private backupSystemFuelField As FuelType
    
    ''' <summary>
    ''' Written as repeated BackupAnnualHeatingEfficiency elements with no wrapper. It is separate
    ''' from annualHeatingEfficiencyField, so filling one leaves the other Nothing.
    ''' </summary>
    Private backupAnnualHeatingEfficiencyField() As HeatingEfficiencyType
    
    Private backupHeatingInputRatingField As Capacity
    
    Private backupHeatingCapacityField As Capacity
    
    Private backupHeatingSwitchoverTemperatureField As Temperature
    
    Private backupHeatingLockoutTemperatureField As Temperature
    
    ''' <summary>
    ''' FractionHeatLoadServed and FractionCoolLoadServed are stored apart, with no rule tying
    ''' either one to the other or to the backup settings.
    ''' </summary>
    Private fractionHeatLoadServedField As Fraction
    
    Private fractionCoolLoadServedField As Fraction
    
    Private floorAreaServedField As SurfaceArea
    
    ''' <summary>
    ''' On read, the serializer builds this array and the heating array below separately from
    ''' AnnualCoolingEfficiency and AnnualHeatingEfficiency children. Each one stays Nothing when
    ''' its elements are absent.
    ''' </summary>
    Private annualCoolingEfficiencyField() As CoolingEfficiencyType
    
    Private annualHeatingEfficiencyField() As HeatingEfficiencyType
    
    ''' <summary>
    ''' Another LocalReference that is stored without being resolved. It is independent of
    ''' backupSystemField.
    ''' </summary>
    Private attachedToGeothermalLoopField As LocalReference
    
    Private coolingDetailedPerformanceDataField() As CoolingPerformanceDataPoint
    
    ''' <summary>
    ''' Holds HeatingPerformanceDataPoint items, while the cooling array just above holds
    ''' CoolingPerformanceDataPoint items. Both use the same item element name.
    ''' </summary>
    Private heatingDetailedPerformanceDataField() As HeatingPerformanceDataPoint
    
    Private extensionField As extensionType
    
    Public Property HeatPumpType() As HeatPumpType
        Get
            Return Me.heatPumpTypeField
        End Get
        Set
            Me.heatPumpTypeField = value
        End Set
    End Property
    
    Public Property HeatPumpFuel() As FuelType
        Get
            Return Me.heatPumpFuelField
        End Get
        Set
            Me.heatPumpFuelField = value
        End Set
    End Property
    
    Public Property HeatingCapacity() As Capacity
        Get
            Return Me.heatingCapacityField
        End Get
        Set
            Me.heatingCapacityField = value
        End Set
    End Property
    
    Public Property HeatingCapacity17F() As Capacity
        Get
            Return Me.heatingCapacity17FField
        End Get
        Set
            Me.heatingCapacity17FField = value
        End Set
    End Property
    
    Public Property CoolingCapacity() As Capacity
        Get
            Return Me.coolingCapacityField
        End Get
        Set
            Me.coolingCapacityField = value
        End Set
    End Property
    
    Public Property CompressorType() As CompressorType
        Get
            Return Me.compressorTypeField
        End Get
        Set
            Me.compressorTypeField = value
        End Set
    End Property
    
    Public Property CompressorLockoutTemperature() As Temperature
        Get
            Return Me.compressorLockoutTemperatureField
        End Get
        Set
            Me.compressorLockoutTemperatureField = value
        End Set
    End Property
    
    Public Property CoolingSensibleHeatFraction() As SensibleHeatFraction
        Get
            Return Me.coolingSensibleHeatFractionField
        End Get
        Set
            Me.coolingSensibleHeatFractionField = value
        End Set
    End Property
    
    Public Property BackupType() As HeatPumpBackupType
        Get
            Return Me.backupTypeField
        End Get
        Set
            Me.backupTypeField = value
        End Set
    End Property
    
    Public Property BackupSystem() As LocalReference
        Get
            Return Me.backupSystemField
        End Get
        Set
            Me.backupSystemField = value
        End Set
    End Property
    
    Public Property BackupSystemFuel() As FuelType
        Get
            Return Me.backupSystemFuelField
        End Get
        Set
            Me.backupSystemFuelField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("BackupAnnualHeatingEfficiency")>  _
    Public Property BackupAnnualHeatingEfficiency() As HeatingEfficiencyType()
        Get
            Return Me.backupAnnualHeatingEfficiencyField
        End Get
        Set
            Me.backupAnnualHeatingEfficiencyField = value
        End Set
    End Property
    
    Public Property BackupHeatingInputRating() As Capacity
        Get
            Return Me.backupHeatingInputRatingField
        End Get
        Set
            Me.backupHeatingInputRatingField = value
        End Set
    End Property
    
    Public Property BackupHeatingCapacity() As Capacity
        Get
            Return Me.backupHeatingCapacityField
        End Get
        Set
            Me.backupHeatingCapacityField = value
        End Set
    End Property
    
    Public Property BackupHeatingSwitchoverTemperature() As Temperature
        Get
            Return Me.backupHeatingSwitchoverTemperatureField
        End Get
        Set
            Me.backupHeatingSwitchoverTemperatureField = value
        End Set
    End Property
    
    Public Property BackupHeatingLockoutTemperature() As Temperature
        Get
            Return Me.backupHeatingLockoutTemperatureField
        End Get
        Set
            Me.backupHeatingLockoutTemperatureField = value
        End Set
    End Property
    
    Public Property FractionHeatLoadServed() As Fraction
        Get
            Return Me.fractionHeatLoadServedField
        End Get
        Set
            Me.fractionHeatLoadServedField = value
        End Set
    End Property
    
    Public Property FractionCoolLoadServed() As Fraction
        Get
            Return Me.fractionCoolLoadServedField
        End Get
        Set
            Me.fractionCoolLoadServedField = value
        End Set
    End Property
    
    Public Property FloorAreaServed() As SurfaceArea
        Get
            Return Me.floorAreaServedField
        End Get
        Set
            Me.floorAreaServedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("AnnualCoolingEfficiency")>  _
    Public Property AnnualCoolingEfficiency() As CoolingEfficiencyType()
        Get
            Return Me.annualCoolingEfficiencyField
        End Get
        Set
            Me.annualCoolingEfficiencyField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("AnnualHeatingEfficiency")>  _
    Public Property AnnualHeatingEfficiency() As HeatingEfficiencyType()
        Get
            Return Me.annualHeatingEfficiencyField
        End Get
        Set
            Me.annualHeatingEfficiencyField = value
        End Set
    End Property
    
    Public Property AttachedToGeothermalLoop() As LocalReference
        Get
            Return Me.attachedToGeothermalLoopField
        End Get
        Set
            Me.attachedToGeothermalLoopField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Both detailed-performance properties use PerformanceDataPoint as the item name. They stay
    ''' apart in XML because each sits in its own wrapper named after its property, either
    ''' CoolingDetailedPerformanceData or HeatingDetailedPerformanceData.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("PerformanceDataPoint", IsNullable:=false)>  _
    Public Property CoolingDetailedPerformanceData() As CoolingPerformanceDataPoint()
        Get
            ' Returns the stored array itself. Callers that add points must build a new, larger
            ' array and assign it, because a .NET array cannot grow in place.
            Return Me.coolingDetailedPerformanceDataField
        End Get
        Set
            Me.coolingDetailedPerformanceDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsNullable False means any Nothing item in this array is skipped on write, so reading the
    ''' XML back can give a shorter array than the one that was written.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("PerformanceDataPoint", IsNullable:=false)>  _
    Public Property HeatingDetailedPerformanceData() As HeatingPerformanceDataPoint()
        Get
            Return Me.heatingDetailedPerformanceDataField
        End Get
        Set
            Me.heatingDetailedPerformanceDataField = value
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
Partial Public Class SystemsHVACHVACDistribution
    
    ''' <summary>
    ''' AnonymousType marks this class as having no named type of its own in the namespace, so it is
    ''' serialized only as the content of the element that holds it.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' Written as repeated ExternalResource elements with no wrapper, and none are written when the
    ''' field is Nothing.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    Private attachedToZoneField As LocalReference
    
    ''' <summary>
    ''' Holds the nested object whose Item decides the distribution kind. If this field is Nothing,
    ''' no kind is recorded at all.
    ''' </summary>
    Private distributionSystemTypeField As SystemsHVACHVACDistributionDistributionSystemType
    
    Private conditionedFloorAreaServedField As SurfaceArea
    
    ''' <summary>
    ''' The heating and cooling distribution efficiencies are stored separately as
    ''' FractionExcludingZero values, and the class computes neither one from the other.
    ''' </summary>
    Private annualHeatingDistributionSystemEfficiencyField As FractionExcludingZero
    
    Private annualCoolingDistributionSystemEfficiencyField As FractionExcludingZero
    
    Private hVACDistributionImprovementField As HVACDistributionImprovementInfo
    
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Serialized as an attribute on this element, not as a child element, because of the
    ''' XmlAttribute on the dataSource property.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Companion flag to dataSourceField. XmlSerializer pairs it with dataSource by the naming
    ''' pattern dataSource plus Specified.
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
    
    Public Property AttachedToZone() As LocalReference
        Get
            Return Me.attachedToZoneField
        End Get
        Set
            Me.attachedToZoneField = value
        End Set
    End Property
    
    Public Property DistributionSystemType() As SystemsHVACHVACDistributionDistributionSystemType
        Get
            Return Me.distributionSystemTypeField
        End Get
        Set
            Me.distributionSystemTypeField = value
        End Set
    End Property
    
    Public Property ConditionedFloorAreaServed() As SurfaceArea
        Get
            Return Me.conditionedFloorAreaServedField
        End Get
        Set
            Me.conditionedFloorAreaServedField = value
        End Set
    End Property
    
    Public Property AnnualHeatingDistributionSystemEfficiency() As FractionExcludingZero
        Get
            Return Me.annualHeatingDistributionSystemEfficiencyField
        End Get
        Set
            Me.annualHeatingDistributionSystemEfficiencyField = value
        End Set
    End Property
    
    Public Property AnnualCoolingDistributionSystemEfficiency() As FractionExcludingZero
        Get
            Return Me.annualCoolingDistributionSystemEfficiencyField
        End Get
        Set
            Me.annualCoolingDistributionSystemEfficiencyField = value
        End Set
    End Property
    
    Public Property HVACDistributionImprovement() As HVACDistributionImprovementInfo
        Get
            Return Me.hVACDistributionImprovementField
        End Get
        Set
            Me.hVACDistributionImprovementField = value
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
    ''' Lowercase property name, so the attribute is written as dataSource. It appears only when
    ''' dataSourceSpecified is True.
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
    ''' XmlIgnore keeps this flag out of the XML. On write, the serializer checks it to decide
    ''' whether to emit the dataSource attribute, and on read it sets the flag True when the
    ''' attribute is present. Assigning dataSource alone therefore writes nothing until this flag is
    ''' also set True.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SystemsHVACHVACDistributionDistributionSystemType
    
    ''' <summary>
    ''' A single slot typed Object, so it can hold any one of the choice kinds described on the Item
    ''' property. It carries no separate field naming which kind it holds.
    ''' </summary>
    Private itemField As Object
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' These three XmlElement attributes make Item a choice. On write, the element name comes from
    ''' the runtime type of Item: an AirDistributionInfo becomes AirDistribution, a
    ''' HydronicDistributionInfo becomes HydronicDistribution, and an HPXMLString becomes Other. On
    ''' read, the element name decides which type is built.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("AirDistribution", GetType(AirDistributionInfo)),  _
     System.Xml.Serialization.XmlElementAttribute("HydronicDistribution", GetType(HydronicDistributionInfo)),  _
     System.Xml.Serialization.XmlElementAttribute("Other", GetType(HPXMLString))>  _
    Public Property Item() As Object
        Get
            ' Callers must test the runtime type, for example with TypeOf Item Is
            ' AirDistributionInfo, before they use it. Under Option Strict Off an unchecked
            ' implicit conversion compiles but throws InvalidCastException at run time when the
            ' type is wrong.
            Return Me.itemField
        End Get
        Set
            ' Accepts any object. A value whose type matches none of the three attributes is only
            ' caught when XmlSerializer tries to write it, and the write then fails with an error.
            Me.itemField = value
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
    ''' Same Specified pairing as in SystemsHVACHVACDistribution. It works at this nested level on
    ''' its own, so the parent's flag and this one are set apart.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SystemsHVACMaintenance
    
    ''' <summary>
    ''' Plain holder for maintenance data. Schedule and ACReplacedinLastTenYears are stored apart,
    ''' with no rule linking them.
    ''' </summary>
    Private scheduleField As HVACMaintenanceSchedule
    
    Private aCReplacedinLastTenYearsField As HPXMLBoolean
    
    Private extensionField As extensionType
    
    ''' <summary>
    ''' The dataSource attribute on this element follows the same rule: it is written only when
    ''' dataSourceFieldSpecified is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property Schedule() As HVACMaintenanceSchedule
        Get
            Return Me.scheduleField
        End Get
        Set
            Me.scheduleField = value
        End Set
    End Property
    
    Public Property ACReplacedinLastTenYears() As HPXMLBoolean
        Get
            Return Me.aCReplacedinLastTenYearsField
        End Get
        Set
            Me.aCReplacedinLastTenYearsField = value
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
Partial Public Class SystemsHVACAnnualEnergyUse
    
    ''' <summary>
    ''' The only element content here is this array, written as repeated ConsumptionInfo elements. A
    ''' Nothing or empty array writes none, leaving just the element and any dataSource attribute.
    ''' </summary>
    Private consumptionInfoField() As ConsumptionInfoType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("ConsumptionInfo")>  _
    Public Property ConsumptionInfo() As ConsumptionInfoType()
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SystemsMechanicalVentilation
    
    ''' <summary>
    ''' First link in the containment chain. VentilationFans wraps the VentilationFan array, so a
    ''' caller that reads the fans must check both this field and the array inside for Nothing.
    ''' </summary>
    Private ventilationFansField As SystemsMechanicalVentilationVentilationFans
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property VentilationFans() As SystemsMechanicalVentilationVentilationFans
        Get
            Return Me.ventilationFansField
        End Get
        Set
            Me.ventilationFansField = value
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
Partial Public Class SystemsMechanicalVentilationVentilationFans
    
    ''' <summary>
    ''' Written as repeated VentilationFan elements directly inside VentilationFans. Each entry has
    ''' its own dataSource attribute, set apart from the container's.
    ''' </summary>
    Private ventilationFanField() As SystemsMechanicalVentilationVentilationFansVentilationFan
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("VentilationFan")>  _
    Public Property VentilationFan() As SystemsMechanicalVentilationVentilationFansVentilationFan()
        Get
            Return Me.ventilationFanField
        End Get
        Set
            Me.ventilationFanField = value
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
Partial Public Class SystemsMechanicalVentilationVentilationFansVentilationFan
    
    ''' <summary>
    ''' Each VentilationFan entry is self-contained: identification, flow, purpose flags, recovery
    ''' efficiencies and certification data all sit in fields of this one object.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private externalResourceField() As ExternalResource
    
    Private connectedDeviceField As ConnectedDevice
    
    Private manufacturerField As HPXMLString
    
    Private serialNumberField As HPXMLString
    
    ''' <summary>
    ''' Typed IntegerGreaterThanZero. This class adds no check of its own, so any rule on the value
    ''' depends on that type.
    ''' </summary>
    Private countField As IntegerGreaterThanZero
    
    Private fanTypeField As VentilationFanType
    
    ''' <summary>
    ''' Holds the nested controls object. It is Nothing unless a caller or the serializer assigns
    ''' one, and this class never links it to fanTypeField.
    ''' </summary>
    Private cFISControlsField As SystemsMechanicalVentilationVentilationFansVentilationFanCFISControls
    
    ''' <summary>
    ''' Rated, calculated and tested flow rates are three separate fields. The class derives none of
    ''' them from another and never picks which one counts.
    ''' </summary>
    Private ratedFlowRateField As HPXMLDouble
    
    Private calculatedFlowRateField As HPXMLDouble
    
    Private testedFlowRateField As HPXMLDouble
    
    ''' <summary>
    ''' HoursInOperation, DeliveredVentilation and the flow rates are not combined here. For
    ''' example, a TestedFlowRate of 50 with HoursInOperation of 12 leaves DeliveredVentilation
    ''' unset until it is assigned explicitly.
    ''' </summary>
    Private hoursInOperationField As HoursPerDay
    
    Private deliveredVentilationField As HPXMLDouble
    
    ''' <summary>
    ''' Both this field and properlyVentedField use BooleanWithNA rather than HPXMLBoolean, so they
    ''' can record a third answer that the plain boolean fields cannot.
    ''' </summary>
    Private fanControlProperlyLabeledField As BooleanWithNA
    
    Private properlyVentedField As BooleanWithNA
    
    Private fanLocationField As VentilationFanLocation
    
    ''' <summary>
    ''' The four UsedFor flags are independent, so one fan may carry several of them, or none, and
    ''' nothing here makes them exclusive.
    ''' </summary>
    Private usedForLocalVentilationField As HPXMLBoolean
    
    Private usedForWholeBuildingVentilationField As HPXMLBoolean
    
    Private usedForSeasonalCoolingLoadReductionField As HPXMLBoolean
    
    Private usedForGarageVentilationField As HPXMLBoolean
    
    ''' <summary>
    ''' NumberofUnitsServed is stored whether or not IsSharedSystem is set. The class does not link
    ''' the two values.
    ''' </summary>
    Private isSharedSystemField As HPXMLBoolean
    
    Private numberofUnitsServedField As HPXMLInteger
    
    ''' <summary>
    ''' FractionRecirculation is typed Fraction, while the recovery efficiencies below are typed
    ''' FractionExcludingZero.
    ''' </summary>
    Private fractionRecirculationField As Fraction
    
    Private ratedNoiseField As HPXMLDouble
    
    Private testedNoiseField As HPXMLDouble
    
    ''' <summary>
    ''' Four recovery efficiency fields, two plain and two adjusted, are kept side by side. None of
    ''' them is computed from another, so each one that is needed must be set.
    ''' </summary>
    Private totalRecoveryEfficiencyField As FractionExcludingZero
    
    Private sensibleRecoveryEfficiencyField As FractionExcludingZero
    
    Private adjustedTotalRecoveryEfficiencyField As FractionExcludingZero
    
    Private adjustedSensibleRecoveryEfficiencyField As FractionExcludingZero
    
    ''' <summary>
    ''' FanPower is a separate value and is not derived from the flow rates or the hours.
    ''' </summary>
    Private fanPowerField As HPXMLDouble
    
    ''' <summary>
    ''' Written as repeated ThirdPartyCertification elements with no wrapper. When the field is
    ''' Nothing, no certification element appears.
    ''' </summary>
    Private thirdPartyCertificationField() As VentilationFanThirdPartyCertification
    
    ''' <summary>
    ''' Holds a LocalReference value that this class stores but does not resolve.
    ''' </summary>
    Private attachedToHVACDistributionSystemField As LocalReference
    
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
    
    Public Property SerialNumber() As HPXMLString
        Get
            Return Me.serialNumberField
        End Get
        Set
            Me.serialNumberField = value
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
    
    Public Property FanType() As VentilationFanType
        Get
            Return Me.fanTypeField
        End Get
        Set
            Me.fanTypeField = value
        End Set
    End Property
    
    Public Property CFISControls() As SystemsMechanicalVentilationVentilationFansVentilationFanCFISControls
        Get
            Return Me.cFISControlsField
        End Get
        Set
            Me.cFISControlsField = value
        End Set
    End Property
    
    Public Property RatedFlowRate() As HPXMLDouble
        Get
            Return Me.ratedFlowRateField
        End Get
        Set
            Me.ratedFlowRateField = value
        End Set
    End Property
    
    Public Property CalculatedFlowRate() As HPXMLDouble
        Get
            Return Me.calculatedFlowRateField
        End Get
        Set
            Me.calculatedFlowRateField = value
        End Set
    End Property
    
    Public Property TestedFlowRate() As HPXMLDouble
        Get
            Return Me.testedFlowRateField
        End Get
        Set
            Me.testedFlowRateField = value
        End Set
    End Property
    
    Public Property HoursInOperation() As HoursPerDay
        Get
            Return Me.hoursInOperationField
        End Get
        Set
            Me.hoursInOperationField = value
        End Set
    End Property
    
    Public Property DeliveredVentilation() As HPXMLDouble
        Get
            Return Me.deliveredVentilationField
        End Get
        Set
            Me.deliveredVentilationField = value
        End Set
    End Property
    
    Public Property FanControlProperlyLabeled() As BooleanWithNA
        Get
            Return Me.fanControlProperlyLabeledField
        End Get
        Set
            Me.fanControlProperlyLabeledField = value
        End Set
    End Property
    
    Public Property ProperlyVented() As BooleanWithNA
        Get
            Return Me.properlyVentedField
        End Get
        Set
            Me.properlyVentedField = value
        End Set
    End Property
    
    Public Property FanLocation() As VentilationFanLocation
        Get
            Return Me.fanLocationField
        End Get
        Set
            Me.fanLocationField = value
        End Set
    End Property
    
    Public Property UsedForLocalVentilation() As HPXMLBoolean
        Get
            Return Me.usedForLocalVentilationField
        End Get
        Set
            Me.usedForLocalVentilationField = value
        End Set
    End Property
    
    Public Property UsedForWholeBuildingVentilation() As HPXMLBoolean
        Get
            Return Me.usedForWholeBuildingVentilationField
        End Get
        Set
            Me.usedForWholeBuildingVentilationField = value
        End Set
    End Property
    
    Public Property UsedForSeasonalCoolingLoadReduction() As HPXMLBoolean
        Get
            Return Me.usedForSeasonalCoolingLoadReductionField
        End Get
        Set
            Me.usedForSeasonalCoolingLoadReductionField = value
        End Set
    End Property
    
    Public Property UsedForGarageVentilation() As HPXMLBoolean
        Get
            Return Me.usedForGarageVentilationField
        End Get
        Set
            Me.usedForGarageVentilationField = value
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
    
    Public Property FractionRecirculation() As Fraction
        Get
            Return Me.fractionRecirculationField
        End Get
        Set
            Me.fractionRecirculationField = value
        End Set
    End Property
    
    Public Property RatedNoise() As HPXMLDouble
        Get
            Return Me.ratedNoiseField
        End Get
        Set
            Me.ratedNoiseField = value
        End Set
    End Property
    
    Public Property TestedNoise() As HPXMLDouble
        Get
            Return Me.testedNoiseField
        End Get
        Set
            Me.testedNoiseField = value
        End Set
    End Property
    
    Public Property TotalRecoveryEfficiency() As FractionExcludingZero
        Get
            Return Me.totalRecoveryEfficiencyField
        End Get
        Set
            Me.totalRecoveryEfficiencyField = value
        End Set
    End Property
    
    Public Property SensibleRecoveryEfficiency() As FractionExcludingZero
        Get
            Return Me.sensibleRecoveryEfficiencyField
        End Get
        Set
            Me.sensibleRecoveryEfficiencyField = value
        End Set
    End Property
    
    Public Property AdjustedTotalRecoveryEfficiency() As FractionExcludingZero
        Get
            Return Me.adjustedTotalRecoveryEfficiencyField
        End Get
        Set
            Me.adjustedTotalRecoveryEfficiencyField = value
        End Set
    End Property
    
    Public Property AdjustedSensibleRecoveryEfficiency() As FractionExcludingZero
        Get
            Return Me.adjustedSensibleRecoveryEfficiencyField
        End Get
        Set
            Me.adjustedSensibleRecoveryEfficiencyField = value
        End Set
    End Property
    
    Public Property FanPower() As HPXMLDouble
        Get
            Return Me.fanPowerField
        End Get
        Set
            Me.fanPowerField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("ThirdPartyCertification")>  _
    Public Property ThirdPartyCertification() As VentilationFanThirdPartyCertification()
        Get
            Return Me.thirdPartyCertificationField
        End Get
        Set
            Me.thirdPartyCertificationField = value
        End Set
    End Property
    
    Public Property AttachedToHVACDistributionSystem() As LocalReference
        Get
            Return Me.attachedToHVACDistributionSystemField
        End Get
        Set
            Me.attachedToHVACDistributionSystemField = value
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
    
    ''' <summary>
    ''' Same Specified rule as the other classes: the fan's dataSource attribute is written only
    ''' when this flag is True.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SystemsMechanicalVentilationVentilationFansVentilationFanCFISControls
    
    ''' <summary>
    ''' Unlike its parent VentilationFan, this class declares no dataSource attribute or Specified
    ''' flag, so its XML element carries none.
    ''' </summary>
    Private hasOutdoorAirControlField As HPXMLBoolean
    
    Private additionalRuntimeOperatingModeField As AdditionalRuntimeOperatingMode
    
    ''' <summary>
    ''' Another LocalReference that is stored as given. Nothing here checks that it differs from the
    ''' fan that owns these controls.
    ''' </summary>
    Private supplementalFanField As LocalReference
    
    Private extensionField As extensionType
    
    Public Property HasOutdoorAirControl() As HPXMLBoolean
        Get
            Return Me.hasOutdoorAirControlField
        End Get
        Set
            Me.hasOutdoorAirControlField = value
        End Set
    End Property
    
    Public Property AdditionalRuntimeOperatingMode() As AdditionalRuntimeOperatingMode
        Get
            Return Me.additionalRuntimeOperatingModeField
        End Get
        Set
            Me.additionalRuntimeOperatingModeField = value
        End Set
    End Property
    
    Public Property SupplementalFan() As LocalReference
        Get
            Return Me.supplementalFanField
        End Get
        Set
            Me.supplementalFanField = value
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
Partial Public Class SystemsCombustionVentilation
    
    ''' <summary>
    ''' Written as repeated CombustionVentilationSystem elements directly inside this element. A
    ''' Nothing array writes none, and on read the array is built from whichever such children
    ''' appear.
    ''' </summary>
    Private combustionVentilationSystemField() As SystemsCombustionVentilationCombustionVentilationSystem
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("CombustionVentilationSystem")>  _
    Public Property CombustionVentilationSystem() As SystemsCombustionVentilationCombustionVentilationSystem()
        Get
            Return Me.combustionVentilationSystemField
        End Get
        Set
            Me.combustionVentilationSystemField = value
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
    ''' As with the other containers, this flag alone decides whether this element's dataSource
    ''' attribute is written. It is set True on read when the attribute is present.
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
