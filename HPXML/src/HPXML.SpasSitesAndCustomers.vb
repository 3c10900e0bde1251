Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class BuildingDetailsTypeSpas
    
    ''' <summary>
    ''' Zero or more PermanentSpa elements are written directly inside the parent element with no
    ''' wrapper, because the XmlElementAttribute on the property flattens the array. A Nothing array
    ''' and an empty array both write no elements.
    ''' </summary>
    Private permanentSpaField() As BuildingDetailsTypeSpasPermanentSpa
    
    ''' <summary>
    ''' Holds the portable spas in the same flattened form. This array is independent of
    ''' permanentSpaField, so a document can hold any mix of the two kinds. Their elements follow
    ''' member order, so all PermanentSpa entries come before any PortableElectricSpa entries.
    ''' </summary>
    Private portableElectricSpaField() As BuildingDetailsTypeSpasPortableElectricSpa
    
    ''' <summary>
    ''' Written as the dataSource attribute only while dataSourceFieldSpecified is True. Setting
    ''' this field by itself leaves the attribute out of the output.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' XmlSerializer finds this flag by naming convention (member name plus Specified) and uses it
    ''' to decide whether to write dataSource. It also sets the flag to True when a document it
    ''' reads carries the attribute. The flag starts False, so a new object writes no dataSource.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Returns the stored array itself, not a copy, so changing an item changes this object. To add
    ''' a spa, build a longer array and assign it here, because an array cannot grow in place.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("PermanentSpa")>  _
    Public Property PermanentSpa() As BuildingDetailsTypeSpasPermanentSpa()
        Get
            Return Me.permanentSpaField
        End Get
        Set
            Me.permanentSpaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("PortableElectricSpa")>  _
    Public Property PortableElectricSpa() As BuildingDetailsTypeSpasPortableElectricSpa()
        Get
            Return Me.portableElectricSpaField
        End Get
        Set
            Me.portableElectricSpaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Callers must also set dataSourceSpecified to True. If a value is assigned but the flag stays
    ''' False, the element is written with no dataSource attribute. Reading that output back then
    ''' gives the default value, with the flag still False.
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
    ''' XmlIgnoreAttribute keeps the flag out of the XML, while the serializer still uses it as the
    ''' presence switch for dataSource.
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
Partial Public Class BuildingDetailsTypeSpasPermanentSpa
    Inherits PoolSpaType
    
    ''' <summary>
    ''' The serializer writes base-class members first, so the AttachedToPool element comes after
    ''' every element inherited from PoolSpaType. The reference is stored as given; nothing in this
    ''' class looks up its target.
    ''' </summary>
    Private attachedToPoolField As LocalReference
    
    ''' <summary>
    ''' The element name comes from the property name, so it is written in lowercase as extension.
    ''' Renaming the property would change that element name, and existing documents would no longer
    ''' read back into it.
    ''' </summary>
    Private extensionField As extensionType
    
    Public Property AttachedToPool() As LocalReference
        Get
            Return Me.attachedToPoolField
        End Get
        Set
            Me.attachedToPoolField = value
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class BuildingDetailsTypeSpasPortableElectricSpa
    
    ''' <summary>
    ''' AnonymousType:=true means this class has no named schema type of its own. Its element name
    ''' comes from the PortableElectricSpa property of the parent, and its undecorated properties
    ''' become child elements named after each property.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' Flattened like the spa arrays: each item becomes its own ExternalResource element, in array
    ''' order, with no wrapper.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    Private manufacturerField As HPXMLString
    
    Private modelField As HPXMLString
    
    ''' <summary>
    ''' The setter stores whatever reference it is given, without checking the value. Assigning
    ''' Nothing drops the Capacity element from the output.
    ''' </summary>
    Private capacityField As IntegerGreaterThanZero
    
    Private volumeField As Volume
    
    ''' <summary>
    ''' StandbyPower and MaximumStandbyPowerAllowed are stored separately and never compared here. A
    ''' StandbyPower larger than the maximum is kept and written unchanged.
    ''' </summary>
    Private standbyPowerField As Power
    
    Private maximumStandbyPowerAllowedField As Power
    
    ''' <summary>
    ''' This value is stored, not computed from StandbyPower, so the two figures can disagree. A
    ''' caller who wants them consistent must set both.
    ''' </summary>
    Private totalAnnualPowerConsumptionInStandbyModeField As RatedAnnualkWh
    
    ''' <summary>
    ''' The cover has its own Manufacturer and Model, separate from the spa's. Assigning Nothing
    ''' omits the whole Cover element, including both of its children.
    ''' </summary>
    Private coverField As BuildingDetailsTypeSpasPortableElectricSpaCover
    
    ''' <summary>
    ''' The element name follows the property name exactly, including the lowercase "of", so
    ''' documents must spell it MonthsPerYearofOperation to read back.
    ''' </summary>
    Private monthsPerYearofOperationField As MonthsPerYear
    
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
    
    Public Property Manufacturer() As HPXMLString
        Get
            Return Me.manufacturerField
        End Get
        Set
            Me.manufacturerField = value
        End Set
    End Property
    
    Public Property Model() As HPXMLString
        Get
            Return Me.modelField
        End Get
        Set
            Me.modelField = value
        End Set
    End Property
    
    Public Property Capacity() As IntegerGreaterThanZero
        Get
            Return Me.capacityField
        End Get
        Set
            Me.capacityField = value
        End Set
    End Property
    
    Public Property Volume() As Volume
        Get
            Return Me.volumeField
        End Get
        Set
            Me.volumeField = value
        End Set
    End Property
    
    Public Property StandbyPower() As Power
        Get
            Return Me.standbyPowerField
        End Get
        Set
            Me.standbyPowerField = value
        End Set
    End Property
    
    Public Property MaximumStandbyPowerAllowed() As Power
        Get
            Return Me.maximumStandbyPowerAllowedField
        End Get
        Set
            Me.maximumStandbyPowerAllowedField = value
        End Set
    End Property
    
    Public Property TotalAnnualPowerConsumptionInStandbyMode() As RatedAnnualkWh
        Get
            Return Me.totalAnnualPowerConsumptionInStandbyModeField
        End Get
        Set
            Me.totalAnnualPowerConsumptionInStandbyModeField = value
        End Set
    End Property
    
    Public Property Cover() As BuildingDetailsTypeSpasPortableElectricSpaCover
        Get
            Return Me.coverField
        End Get
        Set
            Me.coverField = value
        End Set
    End Property
    
    Public Property MonthsPerYearofOperation() As MonthsPerYear
        Get
            Return Me.monthsPerYearofOperationField
        End Get
        Set
            Me.monthsPerYearofOperationField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written last among this class's child elements because it is the last element member. The
    ''' dataSource attribute after it is an attribute, so its position does not affect element
    ''' order.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class BuildingDetailsTypeSpasPortableElectricSpaCover
    
    ''' <summary>
    ''' Both values are optional. When both are Nothing, an empty Cover element is still written as
    ''' long as the parent's Cover reference is set.
    ''' </summary>
    Private manufacturerField As HPXMLString
    
    Private modelField As HPXMLString
    
    Public Property Manufacturer() As HPXMLString
        Get
            Return Me.manufacturerField
        End Get
        Set
            Me.manufacturerField = value
        End Set
    End Property
    
    Public Property Model() As HPXMLString
        Get
            Return Me.modelField
        End Get
        Set
            Me.modelField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class UTCOffset
    
    ''' <summary>
    ''' Like the other single-value wrappers in this file, this class pairs one text value with the
    ''' optional dataSource attribute. That lets an individual value record its own source.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' A Double defaults to 0, so an instance whose Value was never set writes the text 0, which
    ''' cannot be told apart from a real zero offset. Examples: Value = -5 writes the text -5, and
    ''' Value = 5.5 writes 5.5.
    ''' </summary>
    Private valueField As Double
    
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
    ''' XmlTextAttribute maps Value to the element's own text content instead of a child element.
    ''' The serializer converts it culture-invariantly, so 5.5 is written with a period whatever the
    ''' thread culture is. Text that does not parse as a Double makes deserialization throw.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As Double
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class CambiumRegionGEAs
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The serializer converts the element text to and from CambiumRegionGEAs_simple. This wrapper
    ''' adds only the dataSource attribute around that value.
    ''' </summary>
    Private valueField As CambiumRegionGEAs_simple
    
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
    ''' BuildingSite holds one instance of this class in its CambiumRegionGEA property. The element
    ''' is therefore written with that property name, not the class name.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As CambiumRegionGEAs_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class eGridSubregions
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Read and written the same way as the eGridRegions value. BuildingSite keeps the two in
    ''' separate properties, and nothing here relates one value to the other.
    ''' </summary>
    Private valueField As eGridSubregions_simple
    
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
    Public Property Value() As eGridSubregions_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class eGridRegions
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The text converts through eGridRegions_simple. An instance that was created but never
    ''' assigned a Value writes that type's default as its text rather than being omitted.
    ''' </summary>
    Private valueField As eGridRegions_simple
    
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
    Public Property Value() As eGridRegions_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class Longitude
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The setter does no range check, so any Double, including NaN or infinity, is stored and then
    ''' written in the serializer's text form.
    ''' </summary>
    Private valueField As Double
    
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
    Public Property Value() As Double
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class Latitude
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Example: a GeoLocationInformation whose Latitude.Value is 39.5, with dataSourceSpecified
    ''' False, writes a Latitude child element with the text 39.5 and no attributes.
    ''' </summary>
    Private valueField As Double
    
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
    Public Property Value() As Double
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class GeoLocationInformation
    
    ''' <summary>
    ''' Latitude and Longitude are separate optional objects and nothing requires both. A document
    ''' carrying only one of them reads back with the other left as Nothing.
    ''' </summary>
    Private latitudeField As Latitude
    
    Private longitudeField As Longitude
    
    Private plusCodeField As HPXMLString
    
    ''' <summary>
    ''' The element is named UBID from the property name. The lowercase u in the field name has no
    ''' effect on the XML.
    ''' </summary>
    Private uBIDField As HPXMLString
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property Latitude() As Latitude
        Get
            Return Me.latitudeField
        End Get
        Set
            Me.latitudeField = value
        End Set
    End Property
    
    Public Property Longitude() As Longitude
        Get
            Return Me.longitudeField
        End Get
        Set
            Me.longitudeField = value
        End Set
    End Property
    
    Public Property PlusCode() As HPXMLString
        Get
            Return Me.plusCodeField
        End Get
        Set
            Me.plusCodeField = value
        End Set
    End Property
    
    Public Property UBID() As HPXMLString
        Get
            Return Me.uBIDField
        End Get
        Set
            Me.uBIDField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class Building
    
    ''' <summary>
    ''' A Building nests its site, details and modeled usages as objects. The customer and the
    ''' contractor are linked only through the reference properties below.
    ''' </summary>
    Private buildingIDField As SystemIdentifiersInfoType
    
    Private externalResourceField() As ExternalResource
    
    ''' <summary>
    ''' A RemoteReference is used instead of a nested Customer, so the customer's data lives in a
    ''' separate Customer object. Nothing in this class resolves or checks the reference.
    ''' </summary>
    Private customerIDField As RemoteReference
    
    ''' <summary>
    ''' Address, location, grid regions and time zone all sit under this one object. Assigning
    ''' Nothing drops the entire Site element and everything beneath it.
    ''' </summary>
    Private siteField As BuildingSite
    
    Private contractorIDField As RemoteReference
    
    Private projectStatusField As ProjectStatus
    
    ''' <summary>
    ''' The serializer writes child elements in member order, so BuildingDetails follows
    ''' ProjectStatus and precedes ModeledUsages. Reordering these members would change the element
    ''' sequence in every written document.
    ''' </summary>
    Private buildingDetailsField As BuildingDetailsType
    
    ''' <summary>
    ''' Optional. When it is Nothing, no ModeledUsages element is written, and any weather station
    ''' reference and usage list held under it go with it.
    ''' </summary>
    Private modeledUsagesField As BuildingModeledUsages
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property BuildingID() As SystemIdentifiersInfoType
        Get
            Return Me.buildingIDField
        End Get
        Set
            Me.buildingIDField = value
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
    
    Public Property CustomerID() As RemoteReference
        Get
            Return Me.customerIDField
        End Get
        Set
            Me.customerIDField = value
        End Set
    End Property
    
    Public Property Site() As BuildingSite
        Get
            Return Me.siteField
        End Get
        Set
            Me.siteField = value
        End Set
    End Property
    
    Public Property ContractorID() As RemoteReference
        Get
            Return Me.contractorIDField
        End Get
        Set
            Me.contractorIDField = value
        End Set
    End Property
    
    Public Property ProjectStatus() As ProjectStatus
        Get
            Return Me.projectStatusField
        End Get
        Set
            Me.projectStatusField = value
        End Set
    End Property
    
    Public Property BuildingDetails() As BuildingDetailsType
        Get
            Return Me.buildingDetailsField
        End Get
        Set
            Me.buildingDetailsField = value
        End Set
    End Property
    
    Public Property ModeledUsages() As BuildingModeledUsages
        Get
            Return Me.modeledUsagesField
        End Get
        Set
            Me.modeledUsagesField = value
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
Partial Public Class BuildingSite
    
    Private siteIDField As SystemIdentifiersInfoType
    
    Private externalResourceField() As ExternalResource
    
    ''' <summary>
    ''' The same AddressInformation type also backs CustomerCustomerDetails.MailingAddress. Only the
    ''' reference is stored, so if one instance is assigned to both, a later edit shows through
    ''' both.
    ''' </summary>
    Private addressField As AddressInformation
    
    Private geoLocationField As GeoLocationInformation
    
    ''' <summary>
    ''' Unlike Latitude and Longitude, elevation is held in the general HPXMLDouble wrapper rather
    ''' than a dedicated class.
    ''' </summary>
    Private elevationField As HPXMLDouble
    
    Private schoolDistrictField As HPXMLString
    
    Private eGridRegionField As eGridRegions
    
    Private eGridSubregionField As eGridSubregions
    
    Private cambiumRegionGEAField As CambiumRegionGEAs
    
    ''' <summary>
    ''' The time zone wrapper has no dataSource pair of its own. Source information can still be
    ''' given on its UTCOffset child, which has one.
    ''' </summary>
    Private timeZoneField As BuildingSiteTimeZone
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property SiteID() As SystemIdentifiersInfoType
        Get
            Return Me.siteIDField
        End Get
        Set
            Me.siteIDField = value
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
    
    Public Property Address() As AddressInformation
        Get
            Return Me.addressField
        End Get
        Set
            Me.addressField = value
        End Set
    End Property
    
    Public Property GeoLocation() As GeoLocationInformation
        Get
            Return Me.geoLocationField
        End Get
        Set
            Me.geoLocationField = value
        End Set
    End Property
    
    Public Property Elevation() As HPXMLDouble
        Get
            Return Me.elevationField
        End Get
        Set
            Me.elevationField = value
        End Set
    End Property
    
    Public Property SchoolDistrict() As HPXMLString
        Get
            Return Me.schoolDistrictField
        End Get
        Set
            Me.schoolDistrictField = value
        End Set
    End Property
    
    Public Property eGridRegion() As eGridRegions
        Get
            Return Me.eGridRegionField
        End Get
        Set
            Me.eGridRegionField = value
        End Set
    End Property
    
    Public Property eGridSubregion() As eGridSubregions
        Get
            Return Me.eGridSubregionField
        End Get
        Set
            Me.eGridSubregionField = value
        End Set
    End Property
    
    Public Property CambiumRegionGEA() As CambiumRegionGEAs
        Get
            Return Me.cambiumRegionGEAField
        End Get
        Set
            Me.cambiumRegionGEAField = value
        End Set
    End Property
    
    Public Property TimeZone() As BuildingSiteTimeZone
        Get
            Return Me.timeZoneField
        End Get
        Set
            Me.timeZoneField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class AddressInformation
    
    ''' <summary>
    ''' Every field is optional and stored as given. For example, an address with only ZipCode set
    ''' writes just that one child element inside the address element.
    ''' </summary>
    Private addressTypeField As AddressTypeCode
    
    Private address1Field As HPXMLString
    
    Private address2Field As HPXMLString
    
    Private cityMunicipalityField As HPXMLString
    
    Private stateCodeField As StateCode
    
    ''' <summary>
    ''' ZipCode.Value is a String, so leading zeros survive a round trip. The text 02134, for
    ''' example, reads back as 02134, not 2134.
    ''' </summary>
    Private zipCodeField As ZipCode
    
    Private uSPSBarCodeField As USPSBarCode
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property AddressType() As AddressTypeCode
        Get
            Return Me.addressTypeField
        End Get
        Set
            Me.addressTypeField = value
        End Set
    End Property
    
    Public Property Address1() As HPXMLString
        Get
            Return Me.address1Field
        End Get
        Set
            Me.address1Field = value
        End Set
    End Property
    
    Public Property Address2() As HPXMLString
        Get
            Return Me.address2Field
        End Get
        Set
            Me.address2Field = value
        End Set
    End Property
    
    Public Property CityMunicipality() As HPXMLString
        Get
            Return Me.cityMunicipalityField
        End Get
        Set
            Me.cityMunicipalityField = value
        End Set
    End Property
    
    Public Property StateCode() As StateCode
        Get
            Return Me.stateCodeField
        End Get
        Set
            Me.stateCodeField = value
        End Set
    End Property
    
    Public Property ZipCode() As ZipCode
        Get
            Return Me.zipCodeField
        End Get
        Set
            Me.zipCodeField = value
        End Set
    End Property
    
    Public Property USPSBarCode() As USPSBarCode
        Get
            Return Me.uSPSBarCodeField
        End Get
        Set
            Me.uSPSBarCodeField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class AddressTypeCode
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Converted to and from AddressTypeCode_simple as element text. The wrapper lets one address
    ''' type value carry its own dataSource attribute.
    ''' </summary>
    Private valueField As AddressTypeCode_simple
    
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
    Public Property Value() As AddressTypeCode_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class ZipCode
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' A String defaults to Nothing, so an unset Value gives an element with no text. The
    ''' serializer does not trim or reformat a value that is set.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class USPSBarCode
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Kept as a String with no format check in this class, so whatever text a document holds is
    ''' stored and written back unchanged.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class BuildingSiteTimeZone
    
    Private nameField As HPXMLString
    
    Private abbreviationField As HPXMLString
    
    ''' <summary>
    ''' Name, Abbreviation, UTCOffset and DSTObserved are stored independently and never
    ''' cross-checked. For example, a UTCOffset of -5 stays -5 whether DSTObserved is true or false.
    ''' </summary>
    Private uTCOffsetField As UTCOffset
    
    Private dSTObservedField As HPXMLBoolean
    
    Private extensionField As extensionType
    
    Public Property Name() As HPXMLString
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    Public Property Abbreviation() As HPXMLString
        Get
            Return Me.abbreviationField
        End Get
        Set
            Me.abbreviationField = value
        End Set
    End Property
    
    Public Property UTCOffset() As UTCOffset
        Get
            Return Me.uTCOffsetField
        End Get
        Set
            Me.uTCOffsetField = value
        End Set
    End Property
    
    Public Property DSTObserved() As HPXMLBoolean
        Get
            Return Me.dSTObservedField
        End Get
        Set
            Me.dSTObservedField = value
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class BuildingModeledUsages
    
    ''' <summary>
    ''' A LocalReference pointing at a weather station entry elsewhere in the same document. It is
    ''' stored as given and not resolved here.
    ''' </summary>
    Private weatherStationField As LocalReference
    
    ''' <summary>
    ''' Flattened, so each usage becomes its own ModeledUsage element directly inside ModeledUsages.
    ''' The element name is singular for every item even though the property holds an array.
    ''' </summary>
    Private modeledUsageField() As ModeledUsageType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property WeatherStation() As LocalReference
        Get
            Return Me.weatherStationField
        End Get
        Set
            Me.weatherStationField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("ModeledUsage")>  _
    Public Property ModeledUsage() As ModeledUsageType()
        Get
            Return Me.modeledUsageField
        End Get
        Set
            Me.modeledUsageField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class Customer
    
    ''' <summary>
    ''' Holds the person and mailing address. Comments and OtherContact sit beside it as siblings
    ''' rather than inside it.
    ''' </summary>
    Private customerDetailsField As CustomerCustomerDetails
    
    Private commentsField As CustomerComments
    
    ''' <summary>
    ''' Each entry is written as a separate OtherContact element in array order. A Nothing array
    ''' writes no OtherContact elements.
    ''' </summary>
    Private otherContactField() As CustomerOtherContact
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property CustomerDetails() As CustomerCustomerDetails
        Get
            Return Me.customerDetailsField
        End Get
        Set
            Me.customerDetailsField = value
        End Set
    End Property
    
    Public Property Comments() As CustomerComments
        Get
            Return Me.commentsField
        End Get
        Set
            Me.commentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("OtherContact")>  _
    Public Property OtherContact() As CustomerOtherContact()
        Get
            Return Me.otherContactField
        End Get
        Set
            Me.otherContactField = value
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
Partial Public Class CustomerCustomerDetails
    
    Private personField As IndividualInfo
    
    Private mailingAddressField As AddressInformation
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property Person() As IndividualInfo
        Get
            Return Me.personField
        End Get
        Set
            Me.personField = value
        End Set
    End Property
    
    Public Property MailingAddress() As AddressInformation
        Get
            Return Me.mailingAddressField
        End Get
        Set
            Me.mailingAddressField = value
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
Partial Public Class CustomerComments
    
    ''' <summary>
    ''' Each string becomes its own Comment element inside Comments. Three entries, for example,
    ''' write three sibling Comment elements in array order, and reading them back gives an array in
    ''' document order.
    ''' </summary>
    Private commentField() As HPXMLString
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("Comment")>  _
    Public Property Comment() As HPXMLString()
        Get
            Return Me.commentField
        End Get
        Set
            Me.commentField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The attribute sits on the Comments container and describes the list as a whole. It is not
    ''' copied onto the individual Comment entries.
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
