' Maps part of an XML vocabulary for HVAC controls, ground-loop heat exchangers and cooling
' performance onto plain classes that System.Xml.Serialization.XmlSerializer reads and writes.
' Each class only holds private fields behind pass-through properties, and serialization
' attributes decide whether each member becomes a child element, an XML attribute or the element's
' text. Many small classes wrap one Value as element text plus an optional dataSource attribute
' gated by a dataSourceSpecified flag. Larger classes such as HVACControlType, GeothermalLoopType
' and CoolingPerformanceDataPoint compose those wrappers as child elements. No setter checks,
' converts or links its input, so any range or consistency rule implied by a type name is not
' enforced by these classes.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class HVACControlTypeAdjustments
    
    ''' <summary>
    ''' Backing store for the Day child element; while it is Nothing the serializer writes no Day
    ''' element, and a document without one reads back as Nothing here.
    ''' </summary>
    Private dayField As HPXMLBoolean
    
    ''' <summary>
    ''' Holds the Night element independently of Day, so either, both or neither may be present in a
    ''' given adjustment.
    ''' </summary>
    Private nightField As HPXMLBoolean
    
    ''' <summary>
    ''' Open extension element; since the property is named extension in lowercase and has no
    ''' explicit element name, that exact spelling is the XML element name, and renaming the
    ''' property changes the document format.
    ''' </summary>
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Backing store for the dataSource XML attribute; its value reaches the output only when
    ''' dataSourceFieldSpecified is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Presence flag following the XmlSerializer Specified convention: it starts False, so
    ''' assigning dataSource alone emits nothing. For example, setting dataSource and leaving this
    ''' False gives an element with no dataSource attribute. When reading, the serializer sets it
    ''' True only if the attribute was in the document.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property Day() As HPXMLBoolean
        Get
            ' Returns the stored field with no defaulting; Nothing means the Day element was
            ' absent or never assigned.
            Return Me.dayField
        End Get
        Set
            ' The assigned value is stored without any check, and Nothing is accepted and simply
            ' drops the element on output.
            Me.dayField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Night() As HPXMLBoolean
        Get
            ' Same pass-through as Day, reading the Night field.
            Return Me.nightField
        End Get
        Set
            Me.nightField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
        Get
            ' Nothing here means no extension element is written.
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
            ' Returns the attribute value whatever dataSourceSpecified holds, so code reading a
            ' parsed document should consult the flag to know whether the attribute was actually
            ' present.
            Return Me.dataSourceField
        End Get
        Set
            ' Assigning here leaves dataSourceSpecified untouched; both must be set for the
            ' attribute to appear in output.
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag from becoming an element or attribute of its own; it only
            ' steers whether dataSource is written.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            ' Setting True with dataSource never assigned still writes the attribute, using
            ' whatever value the field currently holds.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class HotWaterResetControl
    
    ''' <summary>
    ''' Same optional dataSource attribute pair as in HVACControlTypeAdjustments, gated by the flag
    ''' below.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Must be True for dataSource to be written; the serializer sets it when the attribute is
    ''' read.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text for this wrapper. The element name is decided by the property that holds this
    ''' object, so under HVACControlType it comes out as a HotWaterResetControl element whose
    ''' content is this value.
    ''' </summary>
    Private valueField As HotWaterResetControl_simple
    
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As HotWaterResetControl_simple
        Get
            ' XmlText on this property makes the serializer read and write it as the element's
            ' character content rather than as a child element.
            Return Me.valueField
        End Get
        Set
            ' Stored as given; this class applies no mapping between the text and the value.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class TemperatureGreaterThanZero
    
    ''' <summary>
    ''' Optional dataSource attribute for the temperature element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Starts False, so a temperature built in code carries no dataSource attribute until this is
    ''' set.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Numeric content of the element. As a Double it can never be Nothing: a new instance holds 0
    ''' and serializes as text 0. Nothing in this class rejects zero or negative values, so whatever
    ''' Double is assigned is written.
    ''' </summary>
    Private valueField As Double
    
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As Double
        Get
            ' The serializer writes the Double as culture-independent XML text, so 68.5 becomes
            ' 68.5 regardless of the machine's regional settings.
            Return Me.valueField
        End Get
        Set
            ' No range check; assigning -3 stores and later writes -3.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class ThermostatType
    
    ''' <summary>
    ''' Optional dataSource attribute on the thermostat type element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Gates dataSource exactly as in the other wrappers.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text content held as ThermostatType_simple; under HVACControlType the holding property is
    ''' ControlType, so the XML element is named ControlType, not ThermostatType.
    ''' </summary>
    Private valueField As ThermostatType_simple
    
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As ThermostatType_simple
        Get
            ' Returned as stored; XmlText makes this the element's text when serialized.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class HVACControlType
    
    ''' <summary>
    ''' Identifier child element; Nothing omits it from output.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' Backing array for ExternalResource items. With XmlElement("ExternalResource") on the
    ''' property, each item is written as its own ExternalResource element directly under the
    ''' control, with no wrapping list element; a two-item array yields two sibling elements, while
    ''' Nothing or an empty array writes none.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    ''' <summary>
    ''' Optional ConnectedDevice element; Nothing omits it.
    ''' </summary>
    Private connectedDeviceField As ConnectedDevice
    
    ''' <summary>
    ''' Zone link held as a LocalReference; this class does not check that the referenced zone
    ''' exists anywhere in the document.
    ''' </summary>
    Private attachedToZoneField As LocalReference
    
    ''' <summary>
    ''' Control type wrapper, serialized as the ControlType element with its Value as text and
    ''' optional dataSource attribute.
    ''' </summary>
    Private controlTypeField As ThermostatType
    
    ''' <summary>
    ''' Heating-season setpoint and setback are separate TemperatureGreaterThanZero objects; nothing
    ''' here compares them, so any pair of values is stored as given.
    ''' </summary>
    Private setpointTempHeatingSeasonField As TemperatureGreaterThanZero
    
    ''' <summary>
    ''' Setback temperature for heating, independent of the setpoint above.
    ''' </summary>
    Private setbackTempHeatingSeasonField As TemperatureGreaterThanZero
    
    ''' <summary>
    ''' Weekly setback hours for heating, stored as an Hours object without any bound such as the
    ''' 168 hours in a week being applied here.
    ''' </summary>
    Private totalSetbackHoursperWeekHeatingField As Hours
    
    ''' <summary>
    ''' Cooling-season counterpart to the heating setback temperature, again stored without
    ''' comparison to the cooling setpoint.
    ''' </summary>
    Private setupTempCoolingSeasonField As TemperatureGreaterThanZero
    
    ''' <summary>
    ''' Cooling-season setpoint, held independently of the setup temperature.
    ''' </summary>
    Private setpointTempCoolingSeasonField As TemperatureGreaterThanZero
    
    ''' <summary>
    ''' Weekly setup hours for cooling, stored with no range applied by this class.
    ''' </summary>
    Private totalSetupHoursperWeekCoolingField As Hours
    
    ''' <summary>
    ''' Wrapper whose element name matches the HotWaterResetControl property, which shares its
    ''' type's name.
    ''' </summary>
    Private hotWaterResetControlField As HotWaterResetControl
    
    ''' <summary>
    ''' HeatLowered and ACAdjusted both use HVACControlTypeAdjustments, each carrying its own Day
    ''' and Night values; they stay distinct unless a caller assigns the same instance to both, in
    ''' which case the same content is serialized twice.
    ''' </summary>
    Private heatLoweredField As HVACControlTypeAdjustments
    
    ''' <summary>
    ''' Adjustment flags for cooling, serialized as the ACAdjusted element.
    ''' </summary>
    Private aCAdjustedField As HVACControlTypeAdjustments
    
    ''' <summary>
    ''' The two valve fractions are stored independently; their sum is not checked, so 0.7 and 0.6
    ''' are both kept as given.
    ''' </summary>
    Private fractionThermostaticRadiatorValvesField As Fraction
    
    ''' <summary>
    ''' Second fraction, serialized as FractionElectronicZoneValves.
    ''' </summary>
    Private fractionElectronicZoneValvesField As Fraction
    
    ''' <summary>
    ''' Systems served, written as one HVACSystemsServed element per LocalReference in the array,
    ''' flattened the same way as ExternalResource.
    ''' </summary>
    Private hVACSystemsServedField() As LocalReference
    
    ''' <summary>
    ''' Heating season element; Nothing omits it.
    ''' </summary>
    Private heatingSeasonField As Season
    
    ''' <summary>
    ''' Cooling season element, independent of the heating season.
    ''' </summary>
    Private coolingSeasonField As Season
    
    ''' <summary>
    ''' Lowercase extension element, written only when not Nothing.
    ''' </summary>
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Backing store for the control's dataSource attribute.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Must be True for the control's dataSource attribute to be written.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            ' Returned as stored; Nothing means no SystemIdentifier element.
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
            ' Returns the same array instance that was assigned, so changing an item through the
            ' returned array changes what will be serialized.
            Return Me.externalResourceField
        End Get
        Set
            ' Assigning replaces the whole list; there is no add member, so appending means
            ' building a longer array and assigning it back.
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
            ' Returns the zone reference exactly as assigned or deserialized.
            Return Me.attachedToZoneField
        End Get
        Set
            Me.attachedToZoneField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ControlType() As ThermostatType
        Get
            ' Nothing here omits the ControlType element entirely, including its dataSource
            ' attribute.
            Return Me.controlTypeField
        End Get
        Set
            Me.controlTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SetpointTempHeatingSeason() As TemperatureGreaterThanZero
        Get
            ' Returned object is the one stored, so editing its Value changes the serialized
            ' setpoint directly.
            Return Me.setpointTempHeatingSeasonField
        End Get
        Set
            Me.setpointTempHeatingSeasonField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SetbackTempHeatingSeason() As TemperatureGreaterThanZero
        Get
            Return Me.setbackTempHeatingSeasonField
        End Get
        Set
            Me.setbackTempHeatingSeasonField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TotalSetbackHoursperWeekHeating() As Hours
        Get
            Return Me.totalSetbackHoursperWeekHeatingField
        End Get
        Set
            Me.totalSetbackHoursperWeekHeatingField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SetupTempCoolingSeason() As TemperatureGreaterThanZero
        Get
            Return Me.setupTempCoolingSeasonField
        End Get
        Set
            Me.setupTempCoolingSeasonField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SetpointTempCoolingSeason() As TemperatureGreaterThanZero
        Get
            Return Me.setpointTempCoolingSeasonField
        End Get
        Set
            Me.setpointTempCoolingSeasonField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TotalSetupHoursperWeekCooling() As Hours
        Get
            Return Me.totalSetupHoursperWeekCoolingField
        End Get
        Set
            Me.totalSetupHoursperWeekCoolingField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property HotWaterResetControl() As HotWaterResetControl
        Get
            Return Me.hotWaterResetControlField
        End Get
        Set
            Me.hotWaterResetControlField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property HeatLowered() As HVACControlTypeAdjustments
        Get
            ' Nothing here omits HeatLowered; an empty adjustments object still writes an empty
            ' HeatLowered element.
            Return Me.heatLoweredField
        End Get
        Set
            Me.heatLoweredField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ACAdjusted() As HVACControlTypeAdjustments
        Get
            Return Me.aCAdjustedField
        End Get
        Set
            Me.aCAdjustedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FractionThermostaticRadiatorValves() As Fraction
        Get
            Return Me.fractionThermostaticRadiatorValvesField
        End Get
        Set
            Me.fractionThermostaticRadiatorValvesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FractionElectronicZoneValves() As Fraction
        Get
            Return Me.fractionElectronicZoneValvesField
        End Get
        Set
            Me.fractionElectronicZoneValvesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("HVACSystemsServed")>  _
    Public Property HVACSystemsServed() As LocalReference()
        Get
            ' Same shared-array behavior as ExternalResource: edits to items through this array
            ' reach the output.
            Return Me.hVACSystemsServedField
        End Get
        Set
            ' Nothing and an empty array both produce no HVACSystemsServed elements.
            Me.hVACSystemsServedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property HeatingSeason() As Season
        Get
            Return Me.heatingSeasonField
        End Get
        Set
            Me.heatingSeasonField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CoolingSeason() As Season
        Get
            Return Me.coolingSeasonField
        End Get
        Set
            Me.coolingSeasonField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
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
            ' Value is meaningful to the serializer only while dataSourceSpecified is True.
            Return Me.dataSourceField
        End Get
        Set
            ' Leaves dataSourceSpecified unchanged; set the flag as well to emit the attribute.
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' Reports whether the attribute was present when this object was read.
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class GroutOrPipeType
    
    ''' <summary>
    ''' Optional dataSource attribute for the grout or pipe type element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Starts False, so no dataSource attribute is written by default.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text content held as GroutOrPipeType_simple; both GeothermalLoopTypeGrout and
    ''' GeothermalLoopTypePipe use this wrapper for their Type element.
    ''' </summary>
    Private valueField As GroutOrPipeType_simple
    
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As GroutOrPipeType_simple
        Get
            ' XmlText makes this the element's character content.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class LoopConfiguration
    
    ''' <summary>
    ''' Optional dataSource attribute for the loop configuration element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Gates the dataSource attribute, as in the other wrappers.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text content held as LoopConfiguration_simple, written under GeothermalLoopType as the
    ''' LoopConfiguration element.
    ''' </summary>
    Private valueField As LoopConfiguration_simple
    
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As LoopConfiguration_simple
        Get
            ' Returned as stored; no conversion is applied.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class LoopType
    
    ''' <summary>
    ''' Optional dataSource attribute for the loop type element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Must be True for the loop type's dataSource to be written.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text content held as LoopType_simple, written as the LoopType element's text.
    ''' </summary>
    Private valueField As LoopType_simple
    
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As LoopType_simple
        Get
            ' Pass-through read of the loop type text value.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class GeothermalLoopType
    
    ''' <summary>
    ''' Identifier child element for the loop; Nothing omits it.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' Repeated ExternalResource elements, flattened directly under the loop as in HVACControlType.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    ''' <summary>
    ''' Loop type wrapper; the property and its class share the name LoopType, which is also the
    ''' element name.
    ''' </summary>
    Private loopTypeField As LoopType
    
    ''' <summary>
    ''' Configuration wrapper, written as the LoopConfiguration element.
    ''' </summary>
    Private loopConfigurationField As LoopConfiguration
    
    ''' <summary>
    ''' Flow value held as HPXMLDoubleGreaterThanZero and stored without any check in this class.
    ''' </summary>
    Private loopFlowField As HPXMLDoubleGreaterThanZero
    
    ''' <summary>
    ''' BoreholesOrTrenches, Grout and Pipe use AnonymousType classes, so in the XML they appear as
    ''' inline element content under this loop and their class names never appear in the document.
    ''' </summary>
    Private boreholesOrTrenchesField As GeothermalLoopTypeBoreholesOrTrenches
    
    ''' <summary>
    ''' Grout details, with their own Type, Conductivity and extension elements.
    ''' </summary>
    Private groutField As GeothermalLoopTypeGrout
    
    ''' <summary>
    ''' Pipe details, with Type, Conductivity, Diameter and ShankSpacing elements.
    ''' </summary>
    Private pipeField As GeothermalLoopTypePipe
    
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Backing store for the loop's dataSource attribute.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Must be True for the loop's dataSource attribute to be written.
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
            ' Shared array instance; item edits through it reach the output.
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LoopType() As LoopType
        Get
            Return Me.loopTypeField
        End Get
        Set
            Me.loopTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LoopConfiguration() As LoopConfiguration
        Get
            Return Me.loopConfigurationField
        End Get
        Set
            Me.loopConfigurationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LoopFlow() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.loopFlowField
        End Get
        Set
            Me.loopFlowField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property BoreholesOrTrenches() As GeothermalLoopTypeBoreholesOrTrenches
        Get
            ' Nothing omits the whole BoreholesOrTrenches element and all four of its
            ' measurements.
            Return Me.boreholesOrTrenchesField
        End Get
        Set
            Me.boreholesOrTrenchesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Grout() As GeothermalLoopTypeGrout
        Get
            Return Me.groutField
        End Get
        Set
            Me.groutField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Pipe() As GeothermalLoopTypePipe
        Get
            Return Me.pipeField
        End Get
        Set
            Me.pipeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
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
            ' Read regardless of the Specified flag; check dataSourceSpecified to know if it was
            ' present.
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09", AnonymousType:=true)>  _
Partial Public Class GeothermalLoopTypeBoreholesOrTrenches
    
    ''' <summary>
    ''' Count of boreholes or trenches as an IntegerGreaterThanZero; nothing here ties it to Length
    ''' or Spacing, and no total is derived from them.
    ''' </summary>
    Private countField As IntegerGreaterThanZero
    
    ''' <summary>
    ''' Length element, stored without check.
    ''' </summary>
    Private lengthField As HPXMLDoubleGreaterThanZero
    
    ''' <summary>
    ''' Spacing element, independent of Count and Length.
    ''' </summary>
    Private spacingField As HPXMLDoubleGreaterThanZero
    
    ''' <summary>
    ''' Diameter element for the borehole or trench.
    ''' </summary>
    Private diameterField As HPXMLDoubleGreaterThanZero
    
    ''' <summary>
    ''' This anonymous type carries an extension element but, unlike the named wrappers, has no
    ''' dataSource attribute pair.
    ''' </summary>
    Private extensionField As extensionType
    
    '''<remarks/>
    Public Property Count() As IntegerGreaterThanZero
        Get
            ' Returned as stored; Nothing means no Count element.
            Return Me.countField
        End Get
        Set
            Me.countField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Length() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.lengthField
        End Get
        Set
            Me.lengthField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Spacing() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.spacingField
        End Get
        Set
            Me.spacingField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Diameter() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.diameterField
        End Get
        Set
            Me.diameterField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09", AnonymousType:=true)>  _
Partial Public Class GeothermalLoopTypeGrout
    
    ''' <summary>
    ''' [Type] is bracketed because Type is a Visual Basic keyword; the serialized element is still
    ''' named Type.
    ''' </summary>
    Private typeField As GroutOrPipeType
    
    ''' <summary>
    ''' Grout conductivity, stored without check.
    ''' </summary>
    Private conductivityField As HPXMLDoubleGreaterThanZero
    
    ''' <summary>
    ''' Extension element for grout; this anonymous type has no dataSource attribute.
    ''' </summary>
    Private extensionField As extensionType
    
    '''<remarks/>
    Public Property [Type]() As GroutOrPipeType
        Get
            ' Returns the GroutOrPipeType wrapper, whose own dataSource attribute can be set
            ' separately from the grout element.
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Conductivity() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.conductivityField
        End Get
        Set
            Me.conductivityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09", AnonymousType:=true)>  _
Partial Public Class GeothermalLoopTypePipe
    
    ''' <summary>
    ''' Pipe material type, sharing the GroutOrPipeType wrapper with grout.
    ''' </summary>
    Private typeField As GroutOrPipeType
    
    ''' <summary>
    ''' Pipe conductivity, independent of the grout conductivity.
    ''' </summary>
    Private conductivityField As HPXMLDoubleGreaterThanZero
    
    ''' <summary>
    ''' Pipe diameter, separate from the borehole diameter in GeothermalLoopTypeBoreholesOrTrenches.
    ''' </summary>
    Private diameterField As HPXMLDoubleGreaterThanZero
    
    ''' <summary>
    ''' Shank spacing element, stored without any comparison to the pipe or borehole diameter.
    ''' </summary>
    Private shankSpacingField As HPXMLDoubleGreaterThanZero
    
    ''' <summary>
    ''' Extension element for the pipe; no dataSource attribute on this anonymous type.
    ''' </summary>
    Private extensionField As extensionType
    
    '''<remarks/>
    Public Property [Type]() As GroutOrPipeType
        Get
            ' Keyword-escaped property; callers write pipe.Type or pipe.[Type], both reaching this
            ' member.
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Conductivity() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.conductivityField
        End Get
        Set
            Me.conductivityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Diameter() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.diameterField
        End Get
        Set
            Me.diameterField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ShankSpacing() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.shankSpacingField
        End Get
        Set
            Me.shankSpacingField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class CoolingSystemType
    
    ''' <summary>
    ''' Optional dataSource attribute for the cooling system type element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Gates dataSource as in the other wrappers.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text content held as CoolingSystemType_simple, written as the element's text.
    ''' </summary>
    Private valueField As CoolingSystemType_simple
    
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As CoolingSystemType_simple
        Get
            ' XmlText makes this the element's character content.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class CoolingPerformanceDataPoint
    
    ''' <summary>
    ''' Repeated ExternalResource elements for this data point, flattened directly under it.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    ''' <summary>
    ''' Outdoor temperature condition for this point.
    ''' </summary>
    Private outdoorTemperatureField As Temperature
    
    ''' <summary>
    ''' Indoor temperature condition, independent of the wet-bulb value below.
    ''' </summary>
    Private indoorTemperatureField As Temperature
    
    ''' <summary>
    ''' Indoor wet-bulb temperature condition; no relation to IndoorTemperature is checked here.
    ''' </summary>
    Private indoorWetbulbTemperatureField As Temperature
    
    ''' <summary>
    ''' Capacity may be given as an absolute Capacity, as CapacityFractionOfNominal, or both; this
    ''' class holds them independently and converts neither into the other, so a fraction of 1.2 is
    ''' never multiplied by a nominal value here.
    ''' </summary>
    Private capacityField As Capacity
    
    ''' <summary>
    ''' Capacity as a fraction of nominal, held in a FractionGreaterThanOne wrapper.
    ''' </summary>
    Private capacityFractionOfNominalField As FractionGreaterThanOne
    
    ''' <summary>
    ''' Description wrapper for the capacity, stored alongside but not linked to either capacity
    ''' value.
    ''' </summary>
    Private capacityDescriptionField As CapacityDescription
    
    ''' <summary>
    ''' Efficiency at these conditions as a CoolingEfficiencyType, which pairs Units and Value child
    ''' elements.
    ''' </summary>
    Private efficiencyField As CoolingEfficiencyType
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Must be True for this data point's dataSource attribute to be written.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
    Public Property ExternalResource() As ExternalResource()
        Get
            ' Shared array instance; item edits through it reach the output.
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property OutdoorTemperature() As Temperature
        Get
            Return Me.outdoorTemperatureField
        End Get
        Set
            Me.outdoorTemperatureField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IndoorTemperature() As Temperature
        Get
            Return Me.indoorTemperatureField
        End Get
        Set
            Me.indoorTemperatureField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IndoorWetbulbTemperature() As Temperature
        Get
            Return Me.indoorWetbulbTemperatureField
        End Get
        Set
            Me.indoorWetbulbTemperatureField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Capacity() As Capacity
        Get
            ' Returned as stored; Nothing means no Capacity element for this point.
            Return Me.capacityField
        End Get
        Set
            Me.capacityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CapacityFractionOfNominal() As FractionGreaterThanOne
        Get
            Return Me.capacityFractionOfNominalField
        End Get
        Set
            Me.capacityFractionOfNominalField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CapacityDescription() As CapacityDescription
        Get
            Return Me.capacityDescriptionField
        End Get
        Set
            Me.capacityDescriptionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Efficiency() As CoolingEfficiencyType
        Get
            ' Nothing omits the Efficiency element, including its Units and Value.
            Return Me.efficiencyField
        End Get
        Set
            Me.efficiencyField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class Capacity
    
    ''' <summary>
    ''' Optional dataSource attribute for the capacity element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Gates dataSource for the capacity, as in the other wrappers.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Capacity number as element text; a new instance holds 0 and writes text 0, and no sign or
    ''' range is checked.
    ''' </summary>
    Private valueField As Double
    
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As Double
        Get
            ' Written with culture-independent number formatting, as for the other Double
            ' wrappers.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class FractionGreaterThanOne
    
    ''' <summary>
    ''' Optional dataSource attribute for the fraction element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Starts False, so no attribute until set.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Fraction as a Double with no bound enforced, so 0.5 is stored as readily as 1.5.
    ''' </summary>
    Private valueField As Double
    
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As Double
        Get
            ' Pass-through read of the fraction text value.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class CapacityDescription
    
    ''' <summary>
    ''' Optional dataSource attribute for the capacity description element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Gates dataSource as in the other wrappers.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text content held as CapacityDescription_simple.
    ''' </summary>
    Private valueField As CapacityDescription_simple
    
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As CapacityDescription_simple
        Get
            ' XmlText makes this the element's character content.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class CoolingEfficiencyType
    
    ''' <summary>
    ''' Unlike the text wrappers, Units and Value here have no XmlText attribute, so they serialize
    ''' as Units and Value child elements; Units is the CoolingEfficiencyUnits wrapper with its own
    ''' dataSource attribute.
    ''' </summary>
    Private unitsField As CoolingEfficiencyUnits
    
    ''' <summary>
    ''' Efficiency number element; nothing in this class ties it to Units or converts between units.
    ''' </summary>
    Private valueField As Efficiency
    
    ''' <summary>
    ''' Optional dataSource attribute on the efficiency element itself, separate from the one on
    ''' Units.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Must be True for the efficiency's dataSource attribute to be written.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property Units() As CoolingEfficiencyUnits
        Get
            ' Nothing here omits the Units element.
            Return Me.unitsField
        End Get
        Set
            Me.unitsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Value() As Efficiency
        Get
            ' Returned as stored; this class does no unit handling.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class CoolingEfficiencyUnits
    
    ''' <summary>
    ''' Optional dataSource attribute for the efficiency units element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Gates dataSource for the units.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text content held as CoolingEfficiencyUnits_simple, written as the Units element's text.
    ''' </summary>
    Private valueField As CoolingEfficiencyUnits_simple
    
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As CoolingEfficiencyUnits_simple
        Get
            ' XmlText makes this the element's character content.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class HeatPumpBackupType
    
    ''' <summary>
    ''' Optional dataSource attribute for the heat pump backup type element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Gates dataSource as in the other wrappers.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text content held as HeatPumpBackupType_simple.
    ''' </summary>
    Private valueField As HeatPumpBackupType_simple
    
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As HeatPumpBackupType_simple
        Get
            ' Pass-through read of the backup type text value.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SensibleHeatFraction
    
    ''' <summary>
    ''' Optional dataSource attribute for the sensible heat fraction element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Starts False, so no attribute until set.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Fraction as a Double element text; no range is enforced, so any assigned number, including
    ''' values above 1 or below 0, is stored and written.
    ''' </summary>
    Private valueField As Double
    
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As Double
        Get
            ' Written with culture-independent number formatting, as for the other Double
            ' wrappers.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class CompressorType
    
    ''' <summary>
    ''' Optional dataSource attribute for the compressor type element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Must be True for the compressor type's dataSource to be written.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text content held as CompressorType_simple, written as the element's text.
    ''' </summary>
    Private valueField As CompressorType_simple
    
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As CompressorType_simple
        Get
            ' XmlText makes this the element's character content.
            Return Me.valueField
        End Get
        Set
            ' Stored as given; no conversion or check is applied.
            Me.valueField = value
        End Set
    End Property
End Class
