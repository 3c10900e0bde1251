' Holds HPXML data as objects that System.Xml.Serialization.XmlSerializer reads and writes, all in
' the single schema namespace set on every type. Twenty-one of the classes wrap one value that
' becomes the element's text, plus an optional dataSource attribute. The other four
' (HVACDistributionImprovementInfo, HydronicDistributionInfo, its nested pump and zone valve
' group, and TotalExternalStaticPressureMeasurement) hold child elements, and most of those
' children are wrappers of the first kind. No accessor computes or validates anything: the
' serializer moves data through the properties into private fields, and a companion flag decides
' whether each dataSource attribute is written. Option Strict Off lets implicit narrowing
' conversions and late binding compile throughout.
Option Strict Off
Imports System
Imports System.Xml.Serialization


''' <summary>
''' Serializable lets formatter-based serialization copy the private fields, companion flags
''' included. DebuggerStepThrough makes the debugger step over these accessors instead of into them.
''' XmlType fixes the schema type name and namespace, but the element name comes from whichever
''' property holds an instance. Every class below carries the same attribute set.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class RecoveryEfficiency
    
    ''' <summary>
    ''' Backing value for the dataSource attribute. It has no effect on output unless
    ''' dataSourceFieldSpecified is True, so assigning it alone leaves the XML unchanged.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Presence flag for the attribute. XmlSerializer pairs it with dataSource by the Specified
    ''' suffix: when writing, False drops the attribute; when reading, it is set True only if the
    ''' attribute was present. So False after a read means the attribute was absent, not that it
    ''' held a default.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text as a Double. It has no presence flag, so an instance always emits a number; a
    ''' RecoveryEfficiency that was never assigned writes 0.
    ''' </summary>
    Private valueField As Double
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            ' Returns the stored value even when the flag is False, so callers must check
            ' dataSourceSpecified before treating it as real data.
            Return Me.dataSourceField
        End Get
        Set
            ' Does not touch dataSourceSpecified. To emit the attribute, a caller must set
            ' dataSource and then dataSourceSpecified = True; otherwise the attribute is silently
            ' left out.
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag out of the XML itself; its only role is to steer whether
            ' dataSource is written.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            ' Clearing this after a read makes the next write omit the attribute while the old
            ' value stays in dataSourceField.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As Double
        Get
            ' XmlText makes this number the element's character content, so a value of 0.85 is
            ' written as the bare text 0.85 inside the element, with no child element.
            Return Me.valueField
        End Get
        Set
            ' Stores any Double as given, including negatives or NaN; nothing here restricts the
            ' range.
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
Public Class UsageBin
    
    ''' <summary>
    ''' Same attribute-plus-flag arrangement as RecoveryEfficiency: the attribute appears only when
    ''' the companion flag below is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Set by the serializer when the incoming element carries dataSource; left False otherwise.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text typed as UsageBin_simple. Under XmlText the type must map to a plain text
    ''' value, and the element content is that type's own text form.
    ''' </summary>
    Private valueField As UsageBin_simple
    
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
    Public Property Value() As UsageBin_simple
        Get
            ' The element's content is read straight from this field on write, so the last
            ' assigned or deserialized value is what goes out.
            Return Me.valueField
        End Get
        Set
            ' During deserialization the serializer calls this setter with the parsed text
            ' content.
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
Public Class HPWHOperatingMode
    
    ''' <summary>
    ''' Attribute value that sits on the same element as the free-text content below; the two are
    ''' independent.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Only this flag, never a check on dataSourceField, decides whether the attribute is emitted.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Unlike its neighbours, this wrapper keeps its text as a free String. This class enforces no
    ''' list of allowed values, and whatever string is assigned becomes the element content.
    ''' </summary>
    Private valueField As String
    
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
    Public Property Value() As String
        Get
            ' Returns the raw string as stored, with no trimming or normalisation here.
            Return Me.valueField
        End Get
        Set
            ' Any string is accepted; whether it matches the schema's expected values is not
            ' checked at this level.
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
Public Class DHWThirdPartyCertification
    
    ''' <summary>
    ''' Optional attribute on the certification element; leaving the flag False keeps the element to
    ''' its bare text.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text content typed as DHWThirdPartyCertification_simple. One element carries one value, so
    ''' several certifications need several elements held elsewhere.
    ''' </summary>
    Private valueField As DHWThirdPartyCertification_simple
    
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
    Public Property Value() As DHWThirdPartyCertification_simple
        Get
            ' Hands back the typed value; converting it to text is left to the serializer.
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
Public Class WaterHeaterType
    
    ''' <summary>
    ''' Attribute value for the water heater type element, written only together with a True flag.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Defaults to False, so a newly created WaterHeaterType writes no dataSource attribute until
    ''' this is set.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text typed as WaterHeaterType_simple. The element's name is decided by the property
    ''' that holds this object, not by this class name.
    ''' </summary>
    Private valueField As WaterHeaterType_simple
    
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
    Public Property Value() As WaterHeaterType_simple
        Get
            Return Me.valueField
        End Get
        Set
            ' Assigned by the serializer from the element's text during a read.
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
Public Class VentSystem
    
    ''' <summary>
    ''' Same optional attribute pattern; it describes where the value came from, separately from the
    ''' value itself.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text typed as VentSystem_simple, written as the element's only content.
    ''' </summary>
    Private valueField As VentSystem_simple
    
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
    Public Property Value() As VentSystem_simple
        Get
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
Public Class VentilationFanThirdPartyCertification
    
    ''' <summary>
    ''' Attribute for a ventilation fan certification element; its presence is governed only by the
    ''' flag below.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Set True during deserialization when the element carries dataSource.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text content typed as VentilationFanThirdPartyCertification_simple. It holds a single value
    ''' per element, like the water heating certification wrapper.
    ''' </summary>
    Private valueField As VentilationFanThirdPartyCertification_simple
    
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
    Public Property Value() As VentilationFanThirdPartyCertification_simple
        Get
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
Public Class VentilationFanLocation
    
    ''' <summary>
    ''' Optional dataSource attribute for a fan location element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text typed as VentilationFanLocation_simple, carried as the element's character
    ''' content.
    ''' </summary>
    Private valueField As VentilationFanLocation_simple
    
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
    Public Property Value() As VentilationFanLocation_simple
        Get
            ' Returns the location value unchanged; no default beyond the field's initial state is
            ' supplied here.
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
Public Class AdditionalRuntimeOperatingMode
    
    ''' <summary>
    ''' Optional attribute for the additional runtime operating mode element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The field type is AdditionalRuntimeOperatingModeType_simple, whose name differs from this
    ''' class's name. That wrapped type alone determines which text values round-trip.
    ''' </summary>
    Private valueField As AdditionalRuntimeOperatingModeType_simple
    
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
    Public Property Value() As AdditionalRuntimeOperatingModeType_simple
        Get
            ' Passes the stored mode straight through for the serializer to turn into text.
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
Public Class VentilationFanType
    
    ''' <summary>
    ''' Attribute value for the fan type element, emitted only with a True flag.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text typed as VentilationFanType_simple.
    ''' </summary>
    Private valueField As VentilationFanType_simple
    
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
    Public Property Value() As VentilationFanType_simple
        Get
            Return Me.valueField
        End Get
        Set
            ' Replaces the stored fan type; the attribute fields are not affected.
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
Public Class HVACMaintenanceSchedule
    
    ''' <summary>
    ''' Optional attribute on the maintenance schedule element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' False keeps the maintenance schedule element free of any dataSource attribute when written.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text typed as HVACMaintenanceSchedule_simple, the single value this wrapper carries.
    ''' </summary>
    Private valueField As HVACMaintenanceSchedule_simple
    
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
    Public Property Value() As HVACMaintenanceSchedule_simple
        Get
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
Public Class HVACDistributionImprovementInfo
    
    ''' <summary>
    ''' Children of the improvement record, each held as a Boolean wrapper. A property left as
    ''' Nothing is left out of the output, and a child missing from the input stays Nothing after a
    ''' read.
    ''' </summary>
    Private ductSystemSealedField As HPXMLBoolean
    
    ''' <summary>
    ''' Plain String rather than a wrapper, so this child element cannot carry a dataSource
    ''' attribute of its own.
    ''' </summary>
    Private ductSystemSealedYearMonthField As String
    
    ''' <summary>
    ''' Separate Boolean wrapper; setting it implies nothing about DuctSystemSealed or
    ''' DuctSystemReplaced, since the class links none of its flags.
    ''' </summary>
    Private ductOutsideEnvelopeInsulatedaspartofRetrofitField As HPXMLBoolean
    
    ''' <summary>
    ''' Independent of the sealing flag; both may be set, and each keeps its own optional attribute.
    ''' </summary>
    Private ductSystemReplacedField As HPXMLBoolean
    
    ''' <summary>
    ''' Covers a hydronic-side correction, yet it sits in this distribution improvement record
    ''' beside the duct flags.
    ''' </summary>
    Private systemPumpandZoneValveCorrectionsMadeField As HPXMLBoolean
    
    ''' <summary>
    ''' Open extension element; Nothing omits it, and its content is handled by extensionType.
    ''' </summary>
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Attribute on the improvement element itself, separate from any dataSource carried by the
    ''' child wrappers.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Governs only the container's own attribute; child wrappers keep their own flags.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property DuctSystemSealed() As HPXMLBoolean
        Get
            Return Me.ductSystemSealedField
        End Get
        Set
            Me.ductSystemSealedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="gYearMonth")>  _
    Public Property DuctSystemSealedYearMonth() As String
        Get
            ' Returns the year-month text exactly as stored.
            Return Me.ductSystemSealedYearMonthField
        End Get
        Set
            ' The gYearMonth data type labels this element as an XML Schema year-month: a
            ' four-digit year, a hyphen, then a two-digit month. The property stores whatever
            ' string is assigned, without checking that form.
            Me.ductSystemSealedYearMonthField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DuctOutsideEnvelopeInsulatedaspartofRetrofit() As HPXMLBoolean
        Get
            Return Me.ductOutsideEnvelopeInsulatedaspartofRetrofitField
        End Get
        Set
            Me.ductOutsideEnvelopeInsulatedaspartofRetrofitField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DuctSystemReplaced() As HPXMLBoolean
        Get
            Return Me.ductSystemReplacedField
        End Get
        Set
            Me.ductSystemReplacedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SystemPumpandZoneValveCorrectionsMade() As HPXMLBoolean
        Get
            Return Me.systemPumpandZoneValveCorrectionsMadeField
        End Get
        Set
            Me.systemPumpandZoneValveCorrectionsMadeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
        Get
            ' Returns Nothing unless an extension was assigned or read.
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
Public Class FractionExcludingZero
    
    ''' <summary>
    ''' Optional attribute on a fraction element, with the same flag rule as the other wrappers.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored as a plain Double. This class has no range check, so 0, negatives or values above 1
    ''' are kept and written as given. A never-assigned instance emits 0.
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
            Return Me.valueField
        End Get
        Set
            ' Stores the number unchanged; any limit implied by the type's name is up to the
            ' schema or the callers.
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
Public Class HydronicDistributionType
    
    ''' <summary>
    ''' Optional attribute for the hydronic distribution type element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text typed as HydronicDistributionType_simple. HydronicDistributionInfo holds an
    ''' instance under a property of the same name, and the element takes that property's name.
    ''' </summary>
    Private valueField As HydronicDistributionType_simple
    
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
    Public Property Value() As HydronicDistributionType_simple
        Get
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
Public Class HydronicDistributionInfo
    
    ''' <summary>
    ''' Child elements of the hydronic distribution record. Each is a wrapper object, and each is
    ''' omitted from the output when left as Nothing.
    ''' </summary>
    Private fractionHydronicPipeInsulatedField As Fraction
    
    ''' <summary>
    ''' Insulation R-value of the pipes, held in its own wrapper with its own optional attribute.
    ''' </summary>
    Private pipeRValueField As RValue
    
    ''' <summary>
    ''' Shares the LengthMeasurement type with PipeLength just below, so the compiler will not catch
    ''' an insulation thickness stored as a pipe length; only the property name tells them apart.
    ''' </summary>
    Private pipeInsulationThicknessField As LengthMeasurement
    
    ''' <summary>
    ''' Pipe run length in the same LengthMeasurement wrapper as the insulation thickness.
    ''' </summary>
    Private pipeLengthField As LengthMeasurement
    
    ''' <summary>
    ''' Diameter held as PipeDiameterType, a different wrapper from the length measurements above.
    ''' </summary>
    Private pipeDiameterField As PipeDiameterType
    
    ''' <summary>
    ''' The field's type is the wrapper class HydronicDistributionType, which shares its name with
    ''' the property that exposes it.
    ''' </summary>
    Private hydronicDistributionTypeField As HydronicDistributionType
    
    ''' <summary>
    ''' Supply and return temperatures are two independent Temperature wrappers; this class does not
    ''' relate one to the other.
    ''' </summary>
    Private supplyTemperatureField As Temperature
    
    ''' <summary>
    ''' Return temperature, stored and written whether or not a supply temperature is present.
    ''' </summary>
    Private returnTemperatureField As Temperature
    
    ''' <summary>
    ''' Nested group whose class is marked AnonymousType. It has no named schema type and exists
    ''' only as this child element.
    ''' </summary>
    Private pumpandZoneValveField As HydronicDistributionInfoPumpandZoneValve
    
    ''' <summary>
    ''' Extension point for data outside the fixed children; Nothing leaves it out.
    ''' </summary>
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Attribute on the hydronic distribution element as a whole, independent of the attributes
    ''' carried by its children.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property FractionHydronicPipeInsulated() As Fraction
        Get
            Return Me.fractionHydronicPipeInsulatedField
        End Get
        Set
            Me.fractionHydronicPipeInsulatedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PipeRValue() As RValue
        Get
            Return Me.pipeRValueField
        End Get
        Set
            Me.pipeRValueField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PipeInsulationThickness() As LengthMeasurement
        Get
            Return Me.pipeInsulationThicknessField
        End Get
        Set
            Me.pipeInsulationThicknessField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PipeLength() As LengthMeasurement
        Get
            Return Me.pipeLengthField
        End Get
        Set
            Me.pipeLengthField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PipeDiameter() As PipeDiameterType
        Get
            Return Me.pipeDiameterField
        End Get
        Set
            Me.pipeDiameterField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property HydronicDistributionType() As HydronicDistributionType
        Get
            ' Inside this class the bare name HydronicDistributionType in an expression refers to
            ' this property, not the class, because of the shared name.
            Return Me.hydronicDistributionTypeField
        End Get
        Set
            Me.hydronicDistributionTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SupplyTemperature() As Temperature
        Get
            Return Me.supplyTemperatureField
        End Get
        Set
            Me.supplyTemperatureField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ReturnTemperature() As Temperature
        Get
            Return Me.returnTemperatureField
        End Get
        Set
            Me.returnTemperatureField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PumpandZoneValve() As HydronicDistributionInfoPumpandZoneValve
        Get
            Return Me.pumpandZoneValveField
        End Get
        Set
            ' Replaces the whole nested group; the three flags inside it travel together with this
            ' object.
            Me.pumpandZoneValveField = value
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class HydronicDistributionInfoPumpandZoneValve
    
    ''' <summary>
    ''' Three Boolean wrappers in the pump and zone valve group; each is optional and omitted when
    ''' Nothing.
    ''' </summary>
    Private valveCorrectionsField As HPXMLBoolean
    
    ''' <summary>
    ''' Independent of the valve corrections flag; the class keeps no rule linking the three.
    ''' </summary>
    Private thermostaticRadiatorValvesField As HPXMLBoolean
    
    ''' <summary>
    ''' Third flag in the group, serialized after the other two as its own child element.
    ''' </summary>
    Private variableSpeedPumpField As HPXMLBoolean
    
    ''' <summary>
    ''' Can carry its own dataSource attribute, separate from the one on the enclosing
    ''' HydronicDistributionInfo element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Set by the serializer only when the nested element itself carries dataSource.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property ValveCorrections() As HPXMLBoolean
        Get
            Return Me.valveCorrectionsField
        End Get
        Set
            Me.valveCorrectionsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ThermostaticRadiatorValves() As HPXMLBoolean
        Get
            Return Me.thermostaticRadiatorValvesField
        End Get
        Set
            Me.thermostaticRadiatorValvesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property VariableSpeedPump() As HPXMLBoolean
        Get
            Return Me.variableSpeedPumpField
        End Get
        Set
            Me.variableSpeedPumpField = value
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
Public Class StaticPressureSource
    
    ''' <summary>
    ''' Optional attribute on the static pressure source element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text typed as StaticPressureSource_simple. TotalExternalStaticPressureMeasurement
    ''' holds this wrapper under a property with the same name.
    ''' </summary>
    Private valueField As StaticPressureSource_simple
    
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
    Public Property Value() As StaticPressureSource_simple
        Get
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
Public Class AirHandlerStaticPressureMeasurementLocation
    
    ''' <summary>
    ''' Optional attribute for the measurement location element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text typed as AirHandlerStaticPressureMeasurementLocation_simple, the coded location
    ''' of a pressure reading.
    ''' </summary>
    Private valueField As AirHandlerStaticPressureMeasurementLocation_simple
    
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
    Public Property Value() As AirHandlerStaticPressureMeasurementLocation_simple
        Get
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
Public Class TotalExternalStaticPressureMeasurement
    
    ''' <summary>
    ''' The pressure reading itself, held as an HPXMLDouble wrapper. It may be Nothing, in which
    ''' case the element is omitted.
    ''' </summary>
    Private staticPressureField As HPXMLDouble
    
    ''' <summary>
    ''' Coded measurement location. It pairs with LocationDescription below, but the class keeps
    ''' them independent, so either, both or neither may be set.
    ''' </summary>
    Private measurementLocationField As AirHandlerStaticPressureMeasurementLocation
    
    ''' <summary>
    ''' Free-text note on the location, held as an HPXMLString wrapper so it too can carry a
    ''' dataSource attribute.
    ''' </summary>
    Private locationDescriptionField As HPXMLString
    
    ''' <summary>
    ''' Records where the reading came from, through the StaticPressureSource wrapper. The property
    ''' and its type share the name StaticPressureSource.
    ''' </summary>
    Private staticPressureSourceField As StaticPressureSource
    
    ''' <summary>
    ''' Extension point for the measurement; Nothing leaves it out.
    ''' </summary>
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Attribute on the measurement element, separate from those on StaticPressure and the other
    ''' children.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property StaticPressure() As HPXMLDouble
        Get
            ' Returns the wrapper, not a number; callers read the value through it and should
            ' expect Nothing when no reading was supplied.
            Return Me.staticPressureField
        End Get
        Set
            Me.staticPressureField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property MeasurementLocation() As AirHandlerStaticPressureMeasurementLocation
        Get
            Return Me.measurementLocationField
        End Get
        Set
            Me.measurementLocationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LocationDescription() As HPXMLString
        Get
            Return Me.locationDescriptionField
        End Get
        Set
            Me.locationDescriptionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property StaticPressureSource() As StaticPressureSource
        Get
            Return Me.staticPressureSourceField
        End Get
        Set
            Me.staticPressureSourceField = value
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
Public Class DuctShape
    
    ''' <summary>
    ''' Optional attribute on the duct shape element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text typed as DuctShape_simple.
    ''' </summary>
    Private valueField As DuctShape_simple
    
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
    Public Property Value() As DuctShape_simple
        Get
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
Public Class DuctLocation
    
    ''' <summary>
    ''' Optional attribute on a duct location element, written only when the flag below is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text typed as DuctLocation_simple, the coded place where a duct runs.
    ''' </summary>
    Private valueField As DuctLocation_simple
    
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
    Public Property Value() As DuctLocation_simple
        Get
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
Public Class DuctBuriedInsulationLevel
    
    ''' <summary>
    ''' Optional attribute on the buried duct insulation level element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text typed as DuctBuriedInsulationLevel_simple, a single coded level per element.
    ''' </summary>
    Private valueField As DuctBuriedInsulationLevel_simple
    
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
    Public Property Value() As DuctBuriedInsulationLevel_simple
        Get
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
Public Class DuctMaterial
    
    ''' <summary>
    ''' Optional attribute for the duct material element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text typed as DuctMaterial_simple.
    ''' </summary>
    Private valueField As DuctMaterial_simple
    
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
    Public Property Value() As DuctMaterial_simple
        Get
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
Public Class DuctLeakageTotalOrToOutside
    
    ''' <summary>
    ''' Optional attribute on the element that says whether a leakage figure is total or to outside.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text typed as DuctLeakageTotalOrToOutside_simple. This wrapper stands apart from
    ''' MeasuredDuctLeakage below, and nothing here ties the two together.
    ''' </summary>
    Private valueField As DuctLeakageTotalOrToOutside_simple
    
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
    Public Property Value() As DuctLeakageTotalOrToOutside_simple
        Get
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
Public Class MeasuredDuctLeakage
    
    ''' <summary>
    ''' Optional attribute on a measured duct leakage element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' False after a read means the leakage element carried no dataSource attribute.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Raw Double leakage figure with no units recorded in this class; an unassigned instance
    ''' writes 0.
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
            ' Returns the stored number unchanged for the serializer to write as element text.
            Return Me.valueField
        End Get
        Set
            ' Any Double is accepted and written back out; no range is enforced here.
            Me.valueField = value
        End Set
    End Property
End Class
