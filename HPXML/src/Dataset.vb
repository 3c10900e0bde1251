' Maps part of the HPXML schema onto classes that XmlSerializer reads and writes, with every class
' bound to the same XML namespace through its XmlType attribute. Most classes wrap a single value
' written as element text, plus an optional dataSource attribute whose output is controlled by a
' paired dataSourceSpecified flag. Larger classes, such as the water-use description, consumption
' detail, calibration inputs and utility record, nest those wrappers as child elements and end
' with an extension element. The extensionType class collects arbitrary child elements, so content
' the schema classes do not model survives a read followed by a write. Option Strict Off relaxes
' type checking for the whole file, allowing implicit narrowing conversions and late binding.
Option Strict Off
Imports System.ComponentModel
Imports System.Xml.Serialization


''' <summary>
''' Wraps a FuelInterruptibility_simple value as element text and allows an optional dataSource
''' attribute. Serializable permits runtime serialization outside XML, and DebuggerStepThrough makes
''' the debugger step over these plain accessors instead of into them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class FuelInterruptibility
    
    ''' <summary>
    ''' Backing store for the dataSource attribute. It reaches the XML only while
    ''' dataSourceFieldSpecified is True, so assigning it alone changes nothing in the output.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Presence flag for dataSource. After a read, XmlSerializer leaves it True only when the
    ''' attribute appeared, so False means the attribute was absent, not that it held some default.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds the element text. No Specified flag goes with it, so XmlSerializer decides whether to
    ''' write it from the value alone.
    ''' </summary>
    Private valueField As FuelInterruptibility_simple
    
    ''' <summary>
    ''' XmlAttribute makes this an attribute named dataSource on the wrapper element rather than a
    ''' child element. Renaming the property renames the attribute in every document written or
    ''' read.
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
    ''' XmlIgnore keeps this flag out of the XML. Because its name follows the
    ''' property-plus-Specified pattern, XmlSerializer checks it before writing dataSource. Setting
    ''' dataSource without also setting this to True drops the attribute on output.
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
    
    ''' <summary>
    ''' XmlText writes Value as the character content between the element's tags. With dataSource
    ''' set and its flag True, the output is one element carrying the attribute and this value as
    ''' text.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As FuelInterruptibility_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Same wrapper shape as FuelInterruptibility, here carrying a SharedEnergySystem_simple value as
''' text with the optional dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class SharedEnergySystem
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text content of the element. It is independent of the dataSource pair, so it is written
    ''' whether or not the attribute is.
    ''' </summary>
    Private valueField As SharedEnergySystem_simple
    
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
    ''' Example: if a caller sets dataSource but leaves this False, the written element carries only
    ''' its text; setting this True adds the attribute.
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
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As SharedEnergySystem_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps an IntervalType_simple value as element text, with the same optional dataSource attribute
''' and presence flag as the other wrappers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class IntervalType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text content; on read, the element text is converted to IntervalType_simple, and text that
    ''' cannot be converted makes deserialization fail.
    ''' </summary>
    Private valueField As IntervalType_simple
    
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
    Public Property Value() As IntervalType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' String wrapper. Free text travels as element content, optionally tagged with dataSource.
''' ExternalResource uses it for its Description.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class HPXMLString
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored exactly as read; XmlText does not trim or otherwise normalize the content here.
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
    ''' A Nothing Value writes no text content, while the element itself is still written whenever
    ''' the owning property holds this wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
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
''' Wraps a PeakSeason_simple value as element text, with the standard optional dataSource
''' attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class PeakSeason
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text content of the element; the dataSource flag has no effect on whether this is written.
    ''' </summary>
    Private valueField As PeakSeason_simple
    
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
    Public Property Value() As PeakSeason_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Open container for schema extensions. XmlRoot names it extension when it is serialized as a
''' document root. When it is nested, the owning property's name sets the element name, and every
''' class below names that property extension.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09"),  _
 System.Xml.Serialization.XmlRootAttribute("extension", Namespace:="http://hpxmlonline.com/2023/09", IsNullable:=false)>  _
Public Class extensionType
    
    ''' <summary>
    ''' Holds the captured child elements in document order. It is the only element-bearing member
    ''' of this class.
    ''' </summary>
    Private anyField() As System.Xml.XmlElement
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' XmlAnyElement with no name filter catches every child element that maps to no other member.
    ''' Since this class declares no other elements, all children of an extension element land here
    ''' and are written back in array order.
    ''' </summary>
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Sits on the extension element itself, not on the captured children, which keep whatever
    ''' attributes they had inside their XmlElement objects.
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
    ''' Governs only the extension's own dataSource attribute; the captured elements are written
    ''' regardless of this flag.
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
''' Anonymous nested type, so it has no schema type name of its own and exists only as the inline
''' content of its parent element. It groups a water type, a unit, a marginal cost rate, a nested
''' use-intensity block and an extension.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class EnergyAndWaterUseTypeDescriptionWater
    
    ''' <summary>
    ''' Each reference field below stays Nothing until assigned or read, and XmlSerializer omits a
    ''' child element whose reference is Nothing.
    ''' </summary>
    Private waterTypeField As WaterType
    
    Private unitofMeasureField As waterUnitType
    
    Private marginalWaterCostRateField As HPXMLDouble
    
    Private waterUseIntensityField As EnergyAndWaterUseTypeDescriptionWaterWaterUseIntensity
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' No XmlElement attribute, so this serializes as a child element named WaterType. Its content
    ''' and attribute come from the WaterType wrapper class.
    ''' </summary>
    Public Property WaterType() As WaterType
        Get
            Return Me.waterTypeField
        End Get
        Set
            Me.waterTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element name is UnitofMeasure exactly as spelled in the property, and its value comes
    ''' from the waterUnitType wrapper.
    ''' </summary>
    Public Property UnitofMeasure() As waterUnitType
        Get
            Return Me.unitofMeasureField
        End Get
        Set
            Me.unitofMeasureField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Numeric cost held in an HPXMLDouble wrapper. Nothing here relates it to UnitofMeasure or
    ''' checks its sign.
    ''' </summary>
    Public Property MarginalWaterCostRate() As HPXMLDouble
        Get
            Return Me.marginalWaterCostRateField
        End Get
        Set
            Me.marginalWaterCostRateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested block that writes its own Units and Value child elements inside a WaterUseIntensity
    ''' element.
    ''' </summary>
    Public Property WaterUseIntensity() As EnergyAndWaterUseTypeDescriptionWaterWaterUseIntensity
        Get
            Return Me.waterUseIntensityField
        End Get
        Set
            Me.waterUseIntensityField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last child element of this block. Its content is whatever elements the extensionType
    ''' instance captured or was given.
    ''' </summary>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Attribute on the water-description element itself, independent of the dataSource attributes
    ''' its child wrappers carry.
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
''' Wrapper used by EnergyAndWaterUseTypeDescriptionWater.WaterType. It carries a WaterType_simple
''' value as text with the optional dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class WaterType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text value of the WaterType element.
    ''' </summary>
    Private valueField As WaterType_simple
    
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
    Public Property Value() As WaterType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wrapper used by EnergyAndWaterUseTypeDescriptionWater.UnitofMeasure. It holds a
''' waterUnitType_simple value as element text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class waterUnitType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text value; the lowercase class name does not affect the element name, which comes from the
    ''' owning property.
    ''' </summary>
    Private valueField As waterUnitType_simple
    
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
    Public Property Value() As waterUnitType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Anonymous nested type for WaterUseIntensity. Unlike the wrappers, it pairs two child elements,
''' Units and Value, instead of an attribute plus text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class EnergyAndWaterUseTypeDescriptionWaterWaterUseIntensity
    
    ''' <summary>
    ''' Units and Value are stored separately, and nothing in this class requires both to be set
    ''' together.
    ''' </summary>
    Private unitsField As WaterUseIntensityUnits
    
    Private valueField As HPXMLDouble
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Serialized as a Units child element whose content comes from the WaterUseIntensityUnits
    ''' wrapper.
    ''' </summary>
    Public Property Units() As WaterUseIntensityUnits
        Get
            Return Me.unitsField
        End Get
        Set
            Me.unitsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This Value has no XmlText attribute, so it is written as a child element named Value holding
    ''' an HPXMLDouble, not as the block's text. Adding XmlText here would change the document
    ''' shape.
    ''' </summary>
    Public Property Value() As HPXMLDouble
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The block's own attribute; its Units and Value children carry their own separate dataSource
    ''' attributes.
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
''' Wrapper used by the WaterUseIntensity block's Units element. It carries a
''' WaterUseIntensityUnits_simple value as text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class WaterUseIntensityUnits
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text value naming the unit the sibling Value element is measured in.
    ''' </summary>
    Private valueField As WaterUseIntensityUnits_simple
    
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
    Public Property Value() As WaterUseIntensityUnits_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Describes a linked outside resource. XmlRoot with no element name lets it be serialized as a
''' document root named after the class, and IsNullable False means a Nothing root is not written
''' with xsi:nil. It is also anonymous, so it has no schema type name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09"),  _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="http://hpxmlonline.com/2023/09", IsNullable:=false)>  _
Public Class ExternalResource
    
    ''' <summary>
    ''' Reference fields start as Nothing; the id and URL strings are omitted from output while
    ''' Nothing.
    ''' </summary>
    Private uRLField As String
    
    Private typeField As ExternalResourceType
    
    Private descriptionField As HPXMLString
    
    Private extensionField As extensionType
    
    Private idField As String
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' DataType anyURI maps the string to the schema's URI type. The value is kept as a plain
    ''' String and is not parsed into a Uri object.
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
    
    ''' <summary>
    ''' Classifies the resource through the ExternalResourceType wrapper, written as a Type child
    ''' element.
    ''' </summary>
    Public Property Type() As ExternalResourceType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free-text description, written as a Description element holding an HPXMLString.
    ''' </summary>
    Public Property Description() As HPXMLString
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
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
    
    ''' <summary>
    ''' Plain string attribute with no Specified flag, so it is written whenever it is not Nothing.
    ''' Uniqueness across resources is not checked in this class.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property id() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written alongside id on the same element, but only when dataSourceSpecified is True.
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
''' Wrapper used by ExternalResource.Type. It holds an ExternalResourceType_simple value as element
''' text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class ExternalResourceType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text value of the Type element.
    ''' </summary>
    Private valueField As ExternalResourceType_simple
    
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
    Public Property Value() As ExternalResourceType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Anonymous nested type for one consumption reading. It holds an amount, a start and end
''' timestamp, a reading type, a cost and an extension as child elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class ConsumptionInfoTypeConsumptionDetail
    
    ''' <summary>
    ''' Amount and cost below are independent numbers; no rate links ConsumptionCost to Consumption
    ''' in this class.
    ''' </summary>
    Private consumptionField As HPXMLDouble
    
    Private startDateTimeField As HPXMLDateTime
    
    Private endDateTimeField As HPXMLDateTime
    
    Private readingTypeField As MeterReadingType
    
    Private consumptionCostField As HPXMLDouble
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Written as a Consumption child element holding an HPXMLDouble.
    ''' </summary>
    Public Property Consumption() As HPXMLDouble
        Get
            Return Me.consumptionField
        End Get
        Set
            Me.consumptionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Start of the period, stored as a full date-time through HPXMLDateTime.
    ''' </summary>
    Public Property StartDateTime() As HPXMLDateTime
        Get
            Return Me.startDateTimeField
        End Get
        Set
            Me.startDateTimeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' End of the period. The class stores both ends as given; whether the end falls after the
    ''' start is not checked here.
    ''' </summary>
    Public Property EndDateTime() As HPXMLDateTime
        Get
            Return Me.endDateTimeField
        End Get
        Set
            Me.endDateTimeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Kind of reading, held by the MeterReadingType wrapper.
    ''' </summary>
    Public Property ReadingType() As MeterReadingType
        Get
            Return Me.readingTypeField
        End Get
        Set
            Me.readingTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Cost of this reading, written as its own child element after ReadingType.
    ''' </summary>
    Public Property ConsumptionCost() As HPXMLDouble
        Get
            Return Me.consumptionCostField
        End Get
        Set
            Me.consumptionCostField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Extension content for this reading, placed after the data elements.
    ''' </summary>
    Public Property extension() As extensionType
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
    ''' Controls only this detail element's dataSource attribute.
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
''' Wraps a Date as element text. Value has no DataType, so XmlSerializer writes it as xs:dateTime,
''' including the time of day, and the DateTime Kind affects whether an offset or zone marker
''' appears.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class HPXMLDateTime
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Defaults to Date's minimum value when never assigned. There is no Specified flag, so an
    ''' untouched wrapper still writes that minimum timestamp.
    ''' </summary>
    Private valueField As Date
    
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
    ''' On read, the text must parse as xs:dateTime or deserialization fails.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As Date
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wrapper used by ConsumptionInfoTypeConsumptionDetail.ReadingType. It holds a
''' MeterReadingType_simple value as element text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class MeterReadingType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text value of the ReadingType element.
    ''' </summary>
    Private valueField As MeterReadingType_simple
    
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
    Public Property Value() As MeterReadingType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Groups calibration inputs. These are a regression date window, a qualification, a CVRMSE figure,
''' three weather-normalized usages, and detailed and simplified model calibration errors, all
''' carried as wrapper-typed child elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class BPI2400Inputs
    
    ''' <summary>
    ''' Both window bounds use HPXMLDate, so only the calendar day of each is kept in the XML.
    ''' </summary>
    Private weatherRegressionBeginDateField As HPXMLDate
    
    Private weatherRegressionEndDateField As HPXMLDate
    
    Private calibrationQualificationField As BPI2400CalibrationQualification
    
    ''' <summary>
    ''' Every numeric input below is an HPXMLDouble. Their signs, ranges and relationships to one
    ''' another are not checked in this class.
    ''' </summary>
    Private calibrationWeatherRegressionCVRMSEField As HPXMLDouble
    
    Private weatherNormalizedHeatingUsageField As HPXMLDouble
    
    Private weatherNormalizedCoolingUsageField As HPXMLDouble
    
    Private weatherNormalizedBaseloadUsageField As HPXMLDouble
    
    Private detailedModelCalibrationHeatingBiasErrorField As HPXMLDouble
    
    Private detailedModelCalibrationHeatingAbsoluteErrorField As HPXMLDouble
    
    Private detailedModelCalibrationCoolingBiasErrorField As HPXMLDouble
    
    Private detailedModelCalibrationCoolingAbsoluteErrorField As HPXMLDouble
    
    Private detailedModelCalibrationBaseloadBiasErrorField As HPXMLDouble
    
    Private detailedModelCalibrationBaseloadAbsoluteErrorField As HPXMLDouble
    
    Private simplifiedModelCalibrationHeatingBiasErrorField As HPXMLDouble
    
    Private simplifiedModelCalibrationCoolingBiasErrorField As HPXMLDouble
    
    Private simplifiedModelCalibrationBaseloadBiasErrorField As HPXMLDouble
    
    Private simplifiedModelCalibrationTotalBiasErrorField As HPXMLDouble
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Written as a date-only element; any time of day on the wrapped Date is dropped when written.
    ''' </summary>
    Public Property WeatherRegressionBeginDate() As HPXMLDate
        Get
            Return Me.weatherRegressionBeginDateField
        End Get
        Set
            Me.weatherRegressionBeginDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' End of the regression window. Its ordering against WeatherRegressionBeginDate is not checked
    ''' here.
    ''' </summary>
    Public Property WeatherRegressionEndDate() As HPXMLDate
        Get
            Return Me.weatherRegressionEndDateField
        End Get
        Set
            Me.weatherRegressionEndDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Qualification outcome, held by the BPI2400CalibrationQualification wrapper.
    ''' </summary>
    Public Property CalibrationQualification() As BPI2400CalibrationQualification
        Get
            Return Me.calibrationQualificationField
        End Get
        Set
            Me.calibrationQualificationField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The name CVRMSE is used as is for the element name, so it must match the schema spelling
    ''' exactly.
    ''' </summary>
    Public Property CalibrationWeatherRegressionCVRMSE() As HPXMLDouble
        Get
            Return Me.calibrationWeatherRegressionCVRMSEField
        End Get
        Set
            Me.calibrationWeatherRegressionCVRMSEField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Heating, cooling and baseload normalized usages are separate elements; no total is derived
    ''' from them here.
    ''' </summary>
    Public Property WeatherNormalizedHeatingUsage() As HPXMLDouble
        Get
            Return Me.weatherNormalizedHeatingUsageField
        End Get
        Set
            Me.weatherNormalizedHeatingUsageField = value
        End Set
    End Property
    
    Public Property WeatherNormalizedCoolingUsage() As HPXMLDouble
        Get
            Return Me.weatherNormalizedCoolingUsageField
        End Get
        Set
            Me.weatherNormalizedCoolingUsageField = value
        End Set
    End Property
    
    Public Property WeatherNormalizedBaseloadUsage() As HPXMLDouble
        Get
            Return Me.weatherNormalizedBaseloadUsageField
        End Get
        Set
            Me.weatherNormalizedBaseloadUsageField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Detailed-model errors come in bias and absolute pairs for heating, cooling and baseload,
    ''' each stored independently.
    ''' </summary>
    Public Property DetailedModelCalibrationHeatingBiasError() As HPXMLDouble
        Get
            Return Me.detailedModelCalibrationHeatingBiasErrorField
        End Get
        Set
            Me.detailedModelCalibrationHeatingBiasErrorField = value
        End Set
    End Property
    
    Public Property DetailedModelCalibrationHeatingAbsoluteError() As HPXMLDouble
        Get
            Return Me.detailedModelCalibrationHeatingAbsoluteErrorField
        End Get
        Set
            Me.detailedModelCalibrationHeatingAbsoluteErrorField = value
        End Set
    End Property
    
    Public Property DetailedModelCalibrationCoolingBiasError() As HPXMLDouble
        Get
            Return Me.detailedModelCalibrationCoolingBiasErrorField
        End Get
        Set
            Me.detailedModelCalibrationCoolingBiasErrorField = value
        End Set
    End Property
    
    Public Property DetailedModelCalibrationCoolingAbsoluteError() As HPXMLDouble
        Get
            Return Me.detailedModelCalibrationCoolingAbsoluteErrorField
        End Get
        Set
            Me.detailedModelCalibrationCoolingAbsoluteErrorField = value
        End Set
    End Property
    
    Public Property DetailedModelCalibrationBaseloadBiasError() As HPXMLDouble
        Get
            Return Me.detailedModelCalibrationBaseloadBiasErrorField
        End Get
        Set
            Me.detailedModelCalibrationBaseloadBiasErrorField = value
        End Set
    End Property
    
    Public Property DetailedModelCalibrationBaseloadAbsoluteError() As HPXMLDouble
        Get
            Return Me.detailedModelCalibrationBaseloadAbsoluteErrorField
        End Get
        Set
            Me.detailedModelCalibrationBaseloadAbsoluteErrorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsNullable True changes how Nothing is written. Instead of omitting the element,
    ''' XmlSerializer writes an empty SimplifiedModelCalibrationHeatingBiasError element marked
    ''' xsi:nil="true", and reading that marker yields Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SimplifiedModelCalibrationHeatingBiasError() As HPXMLDouble
        Get
            Return Me.simplifiedModelCalibrationHeatingBiasErrorField
        End Get
        Set
            Me.simplifiedModelCalibrationHeatingBiasErrorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Without IsNullable, a Nothing value here omits the element entirely, unlike its heating and
    ''' baseload neighbours, so the three simplified bias errors do not appear uniformly when unset.
    ''' </summary>
    Public Property SimplifiedModelCalibrationCoolingBiasError() As HPXMLDouble
        Get
            Return Me.simplifiedModelCalibrationCoolingBiasErrorField
        End Get
        Set
            Me.simplifiedModelCalibrationCoolingBiasErrorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same nil handling as the heating bias error: Nothing writes an xsi:nil element rather than
    ''' dropping it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SimplifiedModelCalibrationBaseloadBiasError() As HPXMLDouble
        Get
            Return Me.simplifiedModelCalibrationBaseloadBiasErrorField
        End Get
        Set
            Me.simplifiedModelCalibrationBaseloadBiasErrorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as given; it is not computed from the heating, cooling and baseload bias errors.
    ''' </summary>
    Public Property SimplifiedModelCalibrationTotalBiasError() As HPXMLDouble
        Get
            Return Me.simplifiedModelCalibrationTotalBiasErrorField
        End Get
        Set
            Me.simplifiedModelCalibrationTotalBiasErrorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Extension content follows all calibration fields in the written element.
    ''' </summary>
    Public Property extension() As extensionType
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
''' Date-only wrapper. It carries a Date as element text plus the optional dataSource attribute, and
''' BPI2400Inputs uses it for its regression window.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class HPXMLDate
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Defaults to Date's minimum value, and with no Specified flag that minimum day is written
    ''' when Value is never set.
    ''' </summary>
    Private valueField As Date
    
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
    ''' DataType date writes only the year, month and day. A Value holding an afternoon time comes
    ''' back after a round trip as midnight of the same day.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute(DataType:="date")>  _
    Public Property Value() As Date
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wrapper used by BPI2400Inputs.CalibrationQualification. It holds a
''' BPI2400CalibrationQualification_simple value as element text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class BPI2400CalibrationQualification
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text value of the CalibrationQualification element.
    ''' </summary>
    Private valueField As BPI2400CalibrationQualification_simple
    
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
    Public Property Value() As BPI2400CalibrationQualification_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a ConsumptionType_simple value as element text with the optional dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class ConsumptionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text value; conversion from element text follows ConsumptionType_simple, and a value it
    ''' cannot convert fails the read.
    ''' </summary>
    Private valueField As ConsumptionType_simple
    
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
    Public Property Value() As ConsumptionType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Utility record holding one UtilitiesorFuelProviders child element and an extension, plus the
''' optional dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class Utility
    
    ''' <summary>
    ''' A single instance, not an array, so at most one UtilitiesorFuelProviders element is written
    ''' per Utility.
    ''' </summary>
    Private utilitiesorFuelProvidersField As UtilityUtilitiesorFuelProviders
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Serialized as a child element named UtilitiesorFuelProviders, and omitted while Nothing.
    ''' </summary>
    Public Property UtilitiesorFuelProviders() As UtilityUtilitiesorFuelProviders
        Get
            Return Me.utilitiesorFuelProvidersField
        End Get
        Set
            Me.utilitiesorFuelProvidersField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Extension content for the utility record, written after UtilitiesorFuelProviders.
    ''' </summary>
    Public Property extension() As extensionType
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
    ''' As elsewhere, this must be True for the utility's dataSource attribute to appear in the
    ''' output.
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
