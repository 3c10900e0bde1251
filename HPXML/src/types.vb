' Defines plain data classes that XmlSerializer maps to and from XML elements in the namespace
' named on each XmlType attribute. Most classes wrap one value written as element text (a Double,
' a String or a *_simple type), while five compose other classes as child elements or as arrays of
' repeated elements. Every class also carries an optional dataSource attribute governed by a
' dataSourceSpecified flag, which the serializer checks when writing and sets when reading. No
' member holds logic or shared state: every property is a bare get/set over its own private field,
' and DebuggerStepThrough makes the debugger step over these accessors. Option Strict Off permits
' implicit narrowing conversions and late binding throughout the file.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class PVSystemOwnership
    
    ''' <summary>
    ''' Holds the value written as the dataSource XML attribute of this element; it is only written
    ''' when the paired dataSourceFieldSpecified flag below is True, the same pairing every class in
    ''' this file uses.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' XmlSerializer finds dataSourceSpecified by its name. When writing, it emits dataSource only
    ''' if this flag is True; when reading, it sets the flag True whenever the attribute is present.
    ''' Leaving it False drops the attribute even after dataSource was assigned, so a caller that
    ''' sets dataSource must set this flag as well.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds the element's text content. Because of XmlText, no child element wraps it, so an
    ''' instance reads as an element with an optional dataSource attribute and this value as its
    ''' text.
    ''' </summary>
    Private valueField As PVSystemOwnership_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Assigning here does not touch dataSourceFieldSpecified. The two are independent, and
            ' nothing resets the flag when the attribute value changes.
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag out of the XML itself; it only steers whether dataSource
            ' is written.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As PVSystemOwnership_simple
        Get
            Return Me.valueField
        End Get
        Set
            ' Stored exactly as given, with no check; conversion to text happens only when the
            ' serializer writes the object.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class PVSystemLocation
    
    ''' <summary>
    ''' Same dataSource and flag pairing as PVSystemOwnership. Each instance keeps its own copy, so
    ''' the attribute on one element says nothing about any other element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As PVSystemLocation_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Example: setting only dataSource and then serializing yields the element with its
            ' text but no attribute; also setting dataSourceSpecified to True adds the attribute.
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
    Public Property Value() As PVSystemLocation_simple
        Get
            ' Returns the stored PVSystemLocation_simple. On a freshly created object this is the
            ' field's default, because no constructor assigns it.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SolarThermalSystemEnergyFactor
    
    ''' <summary>
    ''' First of the classes whose text is a plain Double rather than a _simple type; otherwise the
    ''' layout matches the classes above.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Starts at 0.0 until set. A Double cannot be absent, so an unset instance still writes 0 as
    ''' its text whenever the element itself is written.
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
            ' The serializer formats the Double through XmlConvert: 0.5 becomes "0.5", NaN becomes
            ' "NaN" and positive infinity becomes "INF". Reading parses the same forms, and text
            ' that is not a valid double makes deserialization fail.
            Return Me.valueField
        End Get
        Set
            ' No range is enforced here; any Double, negative or large, is kept and written
            ' unchanged.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SolarFraction
    
    ''' <summary>
    ''' Attribute field for SolarFraction, serialized under the lowercase name dataSource because
    ''' XmlAttribute is given no explicit name.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Example: Value = 0.6 with dataSource assigned and dataSourceSpecified True serializes as
    ''' text "0.6" carrying the attribute; with the flag False, only the 0.6 remains.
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
            ' Returns whatever was last set or read. The serializer flips it to True while parsing
            ' an element that carries dataSource and otherwise leaves it as it was.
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
            ' Writes straight to valueField. These classes raise no change notification, so
            ' nothing else is updated when the value changes.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class CollectorRatedThermalLosses
    
    ''' <summary>
    ''' The three fields are declared again in this class, as in every other class of this file, so
    ''' a change to the dataSource pattern has to be repeated in each class.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text-only Double: the element holds no child elements, only the dataSource attribute and
    ''' this number.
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
            ' Set by the serializer while reading, or by caller code before writing; both routes
            ' go through this same setter.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As Double
        Get
            ' Formatting does not follow the thread's culture, because the serializer uses
            ' invariant XmlConvert rules, so 1.5 is always written with a dot.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class CollectorRatedOpticalEfficiency
    
    ''' <summary>
    ''' Attribute value for CollectorRatedOpticalEfficiency; like the other classes, it is written
    ''' only when dataSourceSpecified is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Unlike the reference-typed members elsewhere, this Double has no missing state, so a reader
    ''' of the XML cannot tell an explicit 0 from a Value that was never set.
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
            ' Reports the flag the serializer consults before emitting dataSource for this
            ' element.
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
            ' Returns the number as stored; any formatting into text happens only during
            ' serialization.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class Tilt
    
    ''' <summary>
    ''' Each Tilt instance carries its own dataSource, independent of the attribute on any enclosing
    ''' element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Example: Value = 30 writes the text "30", and Value = 22.5 writes "22.5". The class stores
    ''' only the number and no unit.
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
            ' Returns the raw Double without normalising it; for example, 390 stays 390.
            Return Me.valueField
        End Get
        Set
            ' Accepts any Double, including negative values, so callers must keep the number in
            ' whatever range their readers expect.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SolarThermalCollectorType
    
    ''' <summary>
    ''' Attribute field; the attribute is omitted unless the flag below is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' XmlText only works with types the serializer can render as plain text, so
    ''' SolarThermalCollectorType_simple must remain such a type; a complex type here would make
    ''' building the serializer fail.
    ''' </summary>
    Private valueField As SolarThermalCollectorType_simple
    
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
    Public Property Value() As SolarThermalCollectorType_simple
        Get
            ' Returns the stored SolarThermalCollectorType_simple value unchanged.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SolarThermalCollectorLoopType
    
    ''' <summary>
    ''' Per-instance dataSource for SolarThermalCollectorLoopType, following the same
    ''' write-only-when-flagged rule.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text comes from this SolarThermalCollectorLoopType_simple value, converted by the
    ''' serializer on write and parsed back on read.
    ''' </summary>
    Private valueField As SolarThermalCollectorLoopType_simple
    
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
            ' False by default, so a newly built instance writes no dataSource attribute until a
            ' caller sets this flag.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As SolarThermalCollectorLoopType_simple
        Get
            ' Returns the same value the serializer will write as text.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SolarThermalSystemType
    
    ''' <summary>
    ''' The dataSource attribute field for SolarThermalSystemType, paired with the flag below.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The text value of this element, held as SolarThermalSystemType_simple.
    ''' </summary>
    Private valueField As SolarThermalSystemType_simple
    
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
    Public Property Value() As SolarThermalSystemType_simple
        Get
            ' Returns the stored value; no default is applied here beyond the field's own initial
            ' value.
            Return Me.valueField
        End Get
        Set
            ' Replaces the text value; the dataSource attribute and its flag stay as they were.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WaterFixtureThirdPartyCertification
    
    ''' <summary>
    ''' Attribute field, written only when dataSourceFieldSpecified is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The element text for WaterFixtureThirdPartyCertification, held as a _simple value rather
    ''' than a free String.
    ''' </summary>
    Private valueField As WaterFixtureThirdPartyCertification_simple
    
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
    Public Property Value() As WaterFixtureThirdPartyCertification_simple
        Get
            ' Returns the stored certification value exactly as last set or read.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class MinutesPerDay
    
    ''' <summary>
    ''' The dataSource attribute for MinutesPerDay, independent of any enclosing element's
    ''' attribute.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored as a Double, so fractional values such as 7.5 are kept and written as "7.5"; nothing
    ''' here rounds to whole minutes.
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
            ' Returns the raw number; 0 can mean either an explicit zero or a value that was never
            ' set.
            Return Me.valueField
        End Get
        Set
            ' Any Double is accepted, including negatives, since no validation runs in this
            ' setter.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WaterFixtureType
    
    ''' <summary>
    ''' Attribute field for WaterFixtureType, following the same flagged write rule as the other
    ''' classes.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The element text, held as WaterFixtureType_simple.
    ''' </summary>
    Private valueField As WaterFixtureType_simple
    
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
    Public Property Value() As WaterFixtureType_simple
        Get
            ' Returns the stored WaterFixtureType_simple unchanged.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class DrainWaterHeatRecoveryFacilitiesConnected
    
    ''' <summary>
    ''' The dataSource attribute field, written only when its flag is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds the element text as DrainWaterHeatRecoveryFacilitiesConnected_simple.
    ''' </summary>
    Private valueField As DrainWaterHeatRecoveryFacilitiesConnected_simple
    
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
    Public Property Value() As DrainWaterHeatRecoveryFacilitiesConnected_simple
        Get
            ' Returns the stored value; reading XML replaces it with the value parsed from the
            ' element text.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class PipeInsulationType
    
    ''' <summary>
    ''' Unlike the wrapper classes above, this type has no text value; its data lives in child
    ''' elements. PipeRValue is written as a PipeRValue element holding an RValue, and when it is
    ''' Nothing the element is omitted.
    ''' </summary>
    Private pipeRValueField As RValue
    
    ''' <summary>
    ''' A LengthMeasurement reference; when it is left Nothing, no PipeLengthInsulated element is
    ''' written.
    ''' </summary>
    Private pipeLengthInsulatedField As LengthMeasurement
    
    ''' <summary>
    ''' Holds one PipeDiameterType container, which in turn carries an array of PipeDiameter
    ''' entries, so the diameters sit one level deeper than the other children.
    ''' </summary>
    Private pipeDiameterInsulatedField As PipeDiameterType
    
    ''' <summary>
    ''' Fraction reference for the FractionPipeInsulation child element; its inner content is
    ''' whatever Fraction defines.
    ''' </summary>
    Private fractionPipeInsulationField As Fraction
    
    ''' <summary>
    ''' Serialized under the lowercase element name extension, matching the property name, because
    ''' no XmlElement name is given.
    ''' </summary>
    Private extensionField As extensionType
    
    ''' <summary>
    ''' This container's own dataSource, separate from the dataSource on each child; setting one
    ''' does not copy its value into the others.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property PipeRValue() As RValue
        Get
            ' Returns the held RValue object itself, since RValue is a class, so changes made
            ' through the returned reference alter what this object serializes.
            Return Me.pipeRValueField
        End Get
        Set
            Me.pipeRValueField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PipeLengthInsulated() As LengthMeasurement
        Get
            ' Child elements are written in declaration order: PipeRValue, PipeLengthInsulated,
            ' PipeDiameterInsulated, FractionPipeInsulation and then extension, with dataSource as
            ' an attribute on the opening tag.
            Return Me.pipeLengthInsulatedField
        End Get
        Set
            Me.pipeLengthInsulatedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PipeDiameterInsulated() As PipeDiameterType
        Get
            Return Me.pipeDiameterInsulatedField
        End Get
        Set
            ' Assigning Nothing removes the PipeDiameterInsulated element from the next write.
            Me.pipeDiameterInsulatedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FractionPipeInsulation() As Fraction
        Get
            Return Me.fractionPipeInsulationField
        End Get
        Set
            Me.fractionPipeInsulationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            ' Replaces the extension reference; Nothing omits the extension element.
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
            ' Sets the container-level attribute only; the child wrappers keep their own
            ' dataSource values.
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' Controls whether the container's dataSource attribute is written; it has no effect
            ' on the children's flags.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class RValue
    
    ''' <summary>
    ''' Attribute field for RValue, following the same flagged pattern.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Example: Value = 4 writes the text "4". When used through PipeInsulationType.PipeRValue, it
    ''' appears as a PipeRValue element containing 4, plus the attribute when the flag is set.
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
            ' Returns the stored Double; an unset instance yields 0.
            Return Me.valueField
        End Get
        Set
            ' No lower bound is enforced, so negative numbers are stored and written too.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class PipeDiameterType
    
    ''' <summary>
    ''' An array of entries. XmlElement("PipeDiameter") writes each item as its own PipeDiameter
    ''' element directly inside this one, with no wrapping list element, so two items yield two
    ''' sibling PipeDiameter elements.
    ''' </summary>
    Private pipeDiameterField() As PipeDiameterTypePipeDiameter
    
    ''' <summary>
    ''' Attribute field for the container, separate from the dataSource on each PipeDiameter entry.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("PipeDiameter")>  _
    Public Property PipeDiameter() As PipeDiameterTypePipeDiameter()
        Get
            ' Returns the array itself, so a caller can replace items in place. Its length is
            ' fixed, so adding an entry means assigning a new, longer array.
            Return Me.pipeDiameterField
        End Get
        Set
            ' Nothing and a zero-length array both produce no PipeDiameter elements on write; on
            ' read, the serializer builds a new array from the elements it finds.
            Me.pipeDiameterField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            ' Returns the container-level attribute value.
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
            ' Reports whether the container's dataSource will be written.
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class PipeDiameterTypePipeDiameter
    
    ''' <summary>
    ''' AnonymousType:=true marks this as the unnamed type of the PipeDiameter element, so it has no
    ''' schema type name of its own; in this file it is reached through
    ''' PipeDiameterType.PipeDiameter. Dimension holds a DiameterDimension child.
    ''' </summary>
    Private dimensionField As DiameterDimension
    
    ''' <summary>
    ''' Despite the name, Value here is a child element holding a LengthMeasurement rather than
    ''' XmlText, so the text-value pattern of the wrapper classes does not apply.
    ''' </summary>
    Private valueField As LengthMeasurement
    
    ''' <summary>
    ''' Per-entry dataSource, letting two entries in the same array carry different attribute
    ''' values.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property Dimension() As DiameterDimension
        Get
            ' Returns the DiameterDimension reference; when it is Nothing, the entry is written
            ' without a Dimension element.
            Return Me.dimensionField
        End Get
        Set
            Me.dimensionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Value() As LengthMeasurement
        Get
            ' An entry serializes as a PipeDiameter element containing a Dimension element and
            ' then a Value element, each omitted when its property is Nothing.
            Return Me.valueField
        End Get
        Set
            ' Replaces the LengthMeasurement reference for this entry only; other entries in the
            ' array are unaffected.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class DiameterDimension
    
    ''' <summary>
    ''' Attribute field for DiameterDimension, written only when flagged.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text of the Dimension element inside one PipeDiameter entry. Each entry holds one such
    ''' value, so recording several dimensions takes several PipeDiameter entries.
    ''' </summary>
    Private valueField As DiameterDimension_simple
    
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
    Public Property Value() As DiameterDimension_simple
        Get
            ' Returns the stored DiameterDimension_simple value.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class RecirculationControlType
    
    ''' <summary>
    ''' Attribute field for RecirculationControlType, paired with the flag below.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The element text, held as RecirculationControlType_simple.
    ''' </summary>
    Private valueField As RecirculationControlType_simple
    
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
    Public Property Value() As RecirculationControlType_simple
        Get
            ' Returns the stored value unchanged.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class DHWTemperatureControl
    
    ''' <summary>
    ''' The dataSource attribute for DHWTemperatureControl, independent per instance.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The element text, held as DHWTemperatureControl_simple.
    ''' </summary>
    Private valueField As DHWTemperatureControl_simple
    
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
    Public Property Value() As DHWTemperatureControl_simple
        Get
            ' Returns the value the serializer writes as text.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class DHWControllerTechnology
    
    ''' <summary>
    ''' Attribute field for DHWControllerTechnology, following the flagged write rule.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The element text, held as DHWControllerTechnology_simple.
    ''' </summary>
    Private valueField As DHWControllerTechnology_simple
    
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
    Public Property Value() As DHWControllerTechnology_simple
        Get
            ' Returns the stored value unchanged.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class DispositionofExistingSystem
    
    ''' <summary>
    ''' Attribute field for DispositionofExistingSystem, written only when its flag is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Free text rather than a _simple type, so any String is accepted without mapping; Nothing
    ''' leaves the element with no text.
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
            ' Returns the string exactly as read or set, with no trimming.
            Return Me.valueField
        End Get
        Set
            ' The XML writer escapes characters such as < and & on output, so the stored string
            ' needs no manual encoding.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WaterHeaterImprovementInfo
    
    ''' <summary>
    ''' Composite record in which each field refers to a wrapper or composite class and becomes a
    ''' child element named after its property, or is left out when Nothing.
    ''' JacketInstalledIndicator holds an HPXMLBoolean.
    ''' </summary>
    Private jacketInstalledIndicatorField As HPXMLBoolean
    
    ''' <summary>
    ''' Holds one DispositionofExistingSystem element, whose content is free text.
    ''' </summary>
    Private dispositionofExistingSystemField As DispositionofExistingSystem
    
    ''' <summary>
    ''' An array of HPXMLString written as repeated RepairsDescription elements with no wrapper; the
    ''' order of the array is the order in the XML.
    ''' </summary>
    Private repairsDescriptionField() As HPXMLString
    
    ''' <summary>
    ''' PipeInsulated, LengthofPipeInsulated and DiameterofPipeInsulated are separate fields with
    ''' nothing tying them together, so a length may be set while PipeInsulated is Nothing.
    ''' </summary>
    Private pipeInsulatedField As HPXMLBoolean
    
    Private lengthofPipeInsulatedField As LengthMeasurement
    
    ''' <summary>
    ''' Reuses PipeDiameterType, the same container PipeInsulationType uses for
    ''' PipeDiameterInsulated, so both write their diameters the same way.
    ''' </summary>
    Private diameterofPipeInsulatedField As PipeDiameterType
    
    ''' <summary>
    ''' An HPXMLBoolean reference, omitted from the XML when Nothing.
    ''' </summary>
    Private systemReplacedField As HPXMLBoolean
    
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Record-level dataSource, separate from the attributes on each child element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property JacketInstalledIndicator() As HPXMLBoolean
        Get
            Return Me.jacketInstalledIndicatorField
        End Get
        Set
            Me.jacketInstalledIndicatorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DispositionofExistingSystem() As DispositionofExistingSystem
        Get
            Return Me.dispositionofExistingSystemField
        End Get
        Set
            Me.dispositionofExistingSystemField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("RepairsDescription")>  _
    Public Property RepairsDescription() As HPXMLString()
        Get
            ' Returns the array itself; Nothing and an empty array both mean no RepairsDescription
            ' elements are written.
            Return Me.repairsDescriptionField
        End Get
        Set
            ' Replaces the whole array. Element order on the next write follows the new array's
            ' order.
            Me.repairsDescriptionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PipeInsulated() As HPXMLBoolean
        Get
            Return Me.pipeInsulatedField
        End Get
        Set
            Me.pipeInsulatedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LengthofPipeInsulated() As LengthMeasurement
        Get
            Return Me.lengthofPipeInsulatedField
        End Get
        Set
            Me.lengthofPipeInsulatedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DiameterofPipeInsulated() As PipeDiameterType
        Get
            Return Me.diameterofPipeInsulatedField
        End Get
        Set
            Me.diameterofPipeInsulatedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SystemReplaced() As HPXMLBoolean
        Get
            Return Me.systemReplacedField
        End Get
        Set
            Me.systemReplacedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
        Get
            ' Returns the extension reference, written under the lowercase element name extension.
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
            ' Returns the record-level attribute value.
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
            ' Setting this to True makes the record's dataSource attribute appear on the next
            ' write.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class StandbyLossUnits
    
    ''' <summary>
    ''' Attribute field for StandbyLossUnits, written only when flagged.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text of the Units element inside StandbyLossType, held as StandbyLossUnits_simple.
    ''' </summary>
    Private valueField As StandbyLossUnits_simple
    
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
    Public Property Value() As StandbyLossUnits_simple
        Get
            ' Returns the stored unit value.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class StandbyLossType
    
    ''' <summary>
    ''' Units and Value are two separate child elements, and nothing here checks that both are
    ''' present, so a record can carry a number with no unit or a unit with no number.
    ''' </summary>
    Private unitsField As StandbyLossUnits
    
    ''' <summary>
    ''' Value is an HPXMLDouble child element rather than XmlText, so the output nests a Units
    ''' element and then a Value element, each with its own optional dataSource.
    ''' </summary>
    Private valueField As HPXMLDouble
    
    ''' <summary>
    ''' Container-level attribute, independent of the attributes on the Units and Value children.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property Units() As StandbyLossUnits
        Get
            ' Returns the StandbyLossUnits reference; when it is Nothing, no Units element is
            ' written.
            Return Me.unitsField
        End Get
        Set
            Me.unitsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Value() As HPXMLDouble
        Get
            ' Returns the HPXMLDouble reference, not a number, so callers reach the figure through
            ' that object.
            Return Me.valueField
        End Get
        Set
            ' Replacing Value leaves Units unchanged, so a caller who changes the number must also
            ' keep the unit consistent.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class ThermalEfficiency
    
    ''' <summary>
    ''' Attribute field for ThermalEfficiency, written only when flagged.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' A Double written as element text; for example, 0.82 is written as "0.82".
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
            ' Returns the stored Double; an unset instance reports 0.
            Return Me.valueField
        End Get
        Set
            ' Stores any Double unchanged; values above 1 or below 0 are not rejected here.
            Me.valueField = value
        End Set
    End Property
End Class
