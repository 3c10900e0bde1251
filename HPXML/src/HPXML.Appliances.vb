' Maps the appliance section of an XML home-performance document onto plain .NET objects that
' XmlSerializer reads and writes. No property validates, converts or copies anything; each one
' only stores what it is given. Appliances holds one array per appliance kind, and every item in
' those arrays is a subclass of ApplianceTypeSummaryInfo. That base class supplies the identity,
' manufacturer, count and sharing elements, which are written ahead of each subclass's own
' elements. Leaf values such as type, style, location, manufacturer, model, year and rated kWh use
' small wrapper classes that put the value in the element text and carry an optional dataSource
' attribute beside it. That attribute is written only when its paired dataSourceSpecified flag is
' True.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization



''' <summary>
''' Root container for the appliance records. Because each array property carries an
''' XmlElementAttribute, it is written as repeated sibling elements directly inside this element,
''' with no wrapper element per list. For example, a two-item Refrigerator array becomes two
''' consecutive Refrigerator elements. The XmlType namespace places every element name of this class
''' in that namespace, so a document in another namespace will not bind to these properties.
''' Serializable lets runtime serializers copy the private fields, and DebuggerStepThrough makes the
''' debugger step over these accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class Appliances
    
    ''' <summary>
    ''' A null array and an empty array both produce no ClothesWasher elements when written, so
    ''' readers of this field should treat Nothing and zero length alike as "no washers".
    ''' </summary>
    Private clothesWasherField() As ClothesWasherInfoType
    
    Private clothesDryerField() As ClothesDryerInfoType
    
    Private dishwasherField() As DishwasherInfoType
    
    Private refrigeratorField() As RefrigeratorInfoType
    
    Private freezerField() As FreezerInfoType
    
    Private dehumidifierField() As DehumidifierInfoType
    
    Private cookingRangeField() As CookingRangeInfoType
    
    Private ovenField() As OvenInfoType
    
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Stored together with dataSourceFieldSpecified. The flag, not this value, decides whether the
    ''' attribute appears in the output.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' XmlSerializer pairs this flag with dataSource by the "Specified" name suffix. It only writes
    ''' the attribute while the flag is True, and it sets the flag to True when a document it reads
    ''' contains the attribute.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ClothesWasher")>  _
    Public Property ClothesWasher() As ClothesWasherInfoType()
        Get
            ' Returns the array itself, so a caller that edits an item in place changes this
            ' object directly. Adding or removing items requires building a new array and passing
            ' it to the setter.
            Return Me.clothesWasherField
        End Get
        Set
            ' Stores the caller's array reference, so later changes the caller makes to that same
            ' array show up here too.
            Me.clothesWasherField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ClothesDryer")>  _
    Public Property ClothesDryer() As ClothesDryerInfoType()
        Get
            ' Works like the washer list: each array item becomes one ClothesDryer element, in
            ' array order.
            Return Me.clothesDryerField
        End Get
        Set
            Me.clothesDryerField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Dishwasher")>  _
    Public Property Dishwasher() As DishwasherInfoType()
        Get
            ' Each item becomes one Dishwasher element. A Nothing value writes none.
            Return Me.dishwasherField
        End Get
        Set
            Me.dishwasherField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Refrigerator")>  _
    Public Property Refrigerator() As RefrigeratorInfoType()
        Get
            ' Each item becomes one Refrigerator element. RefrigeratorInfoType marks one unit
            ' through PrimaryIndicator, but this container does not check that marker.
            Return Me.refrigeratorField
        End Get
        Set
            Me.refrigeratorField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Freezer")>  _
    Public Property Freezer() As FreezerInfoType()
        Get
            ' Each item becomes one Freezer element, in array order.
            Return Me.freezerField
        End Get
        Set
            Me.freezerField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Dehumidifier")>  _
    Public Property Dehumidifier() As DehumidifierInfoType()
        Get
            ' Each item becomes one Dehumidifier element, and its nested Airflow list is written
            ' inside it.
            Return Me.dehumidifierField
        End Get
        Set
            Me.dehumidifierField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("CookingRange")>  _
    Public Property CookingRange() As CookingRangeInfoType()
        Get
            ' Each item becomes one CookingRange element, in array order.
            Return Me.cookingRangeField
        End Get
        Set
            Me.cookingRangeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Oven")>  _
    Public Property Oven() As OvenInfoType()
        Get
            ' Each item becomes one Oven element, in array order.
            Return Me.ovenField
        End Get
        Set
            Me.ovenField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            ' With no attribute, this is written as an element named after the property. It is
            ' omitted when Nothing.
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
            ' Written as an XML attribute of the Appliances element, but only while
            ' dataSourceSpecified is True. Setting this value alone does not make it appear.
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
            ' After a read, False means the document had no dataSource attribute here, and
            ' dataSource then holds only its type's default.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            ' Set this to True when dataSource is assigned, otherwise the value is silently
            ' dropped on write. Set it to False to remove the attribute.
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
Public Class ClothesWasherInfoType
    Inherits ApplianceTypeSummaryInfo
    
    ''' <summary>
    ''' Holds one reference that goes out under one of two element names. ItemElementName chooses
    ''' which name.
    ''' </summary>
    Private itemField As LocalReference
    
    ''' <summary>
    ''' Names which of the two allowed elements Item stands for. It is required because both choices
    ''' carry the same LocalReference type, so the value's type alone cannot tell them apart.
    ''' </summary>
    Private itemElementNameField As ItemChoiceType
    
    ''' <summary>
    ''' Elements are written in declaration order after all inherited ApplianceTypeSummaryInfo
    ''' elements, so moving a property here changes the element order in the output.
    ''' </summary>
    Private typeField As ClothesWasherType
    
    Private locationField As LaundryMachineLocation
    
    Private modifiedEnergyFactorField As HPXMLDoubleGreaterThanZero
    
    Private integratedModifiedEnergyFactorField As HPXMLDoubleGreaterThanZero
    
    Private waterFactorField As HPXMLDoubleGreaterThanZero
    
    Private integratedWaterFactorField As HPXMLDoubleGreaterThanZero
    
    Private usageField As HPXMLDouble
    
    Private ratedAnnualkWhField As RatedAnnualkWh
    
    Private labelElectricRateField As HPXMLDoubleGreaterThanZero
    
    Private labelGasRateField As HPXMLDoubleGreaterThanZero
    
    Private labelAnnualGasCostField As HPXMLDoubleGreaterThanZero
    
    Private labelUsageField As HPXMLDoubleGreaterThanZero
    
    Private capacityField As HPXMLDoubleGreaterThanZero
    
    Private extensionField As extensionType
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AttachedToHotWaterDistribution", GetType(LocalReference)),  _
     System.Xml.Serialization.XmlElementAttribute("AttachedToWaterHeatingSystem", GetType(LocalReference)),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>  _
    Public Property Item() As LocalReference
        Get
            ' When writing, XmlSerializer reads ItemElementName to pick between
            ' AttachedToHotWaterDistribution and AttachedToWaterHeatingSystem. For example, with
            ' ItemElementName set to the AttachedToWaterHeatingSystem member, this reference is
            ' written under that element name. When Item is Nothing, neither element is written.
            Return Me.itemField
        End Get
        Set
            ' Assigning a new reference does not change ItemElementName, so switching from one
            ' attachment kind to the other needs both properties set.
            Me.itemField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ItemElementName() As ItemChoiceType
        Get
            ' XmlIgnore keeps this out of the XML itself. On read, the serializer fills it in from
            ' whichever of the two element names it found.
            Return Me.itemElementNameField
        End Get
        Set
            Me.itemElementNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Type() As ClothesWasherType
        Get
            ' A wrapper that writes the washer type as element text with an optional dataSource
            ' attribute. It is omitted entirely when Nothing.
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Location() As LaundryMachineLocation
        Get
            ' Uses LaundryMachineLocation, a different location wrapper from the
            ' RefrigeratorLocation shared by the refrigerator, freezer, oven and cooking range.
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ModifiedEnergyFactor() As HPXMLDoubleGreaterThanZero
        Get
            ' This and the three factors below are independent elements. Nothing here derives one
            ' from another or checks that they agree.
            Return Me.modifiedEnergyFactorField
        End Get
        Set
            Me.modifiedEnergyFactorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IntegratedModifiedEnergyFactor() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.integratedModifiedEnergyFactorField
        End Get
        Set
            Me.integratedModifiedEnergyFactorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property WaterFactor() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.waterFactorField
        End Get
        Set
            Me.waterFactorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IntegratedWaterFactor() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.integratedWaterFactorField
        End Get
        Set
            Me.integratedWaterFactorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Usage() As HPXMLDouble
        Get
            ' Typed HPXMLDouble, unlike the surrounding rating values, which are typed
            ' HPXMLDoubleGreaterThanZero.
            Return Me.usageField
        End Get
        Set
            Me.usageField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RatedAnnualkWh() As RatedAnnualkWh
        Get
            ' Uses the same RatedAnnualkWh wrapper as RefrigeratorInfoType and FreezerInfoType, so
            ' its text is a Double written with the attribute pattern.
            Return Me.ratedAnnualkWhField
        End Get
        Set
            Me.ratedAnnualkWhField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LabelElectricRate() As HPXMLDoubleGreaterThanZero
        Get
            ' The label values below are separate elements. Nothing in this class computes
            ' LabelAnnualGasCost from LabelGasRate or relates them in any other way.
            Return Me.labelElectricRateField
        End Get
        Set
            Me.labelElectricRateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LabelGasRate() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.labelGasRateField
        End Get
        Set
            Me.labelGasRateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LabelAnnualGasCost() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.labelAnnualGasCostField
        End Get
        Set
            Me.labelAnnualGasCostField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LabelUsage() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.labelUsageField
        End Get
        Set
            Me.labelUsageField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Capacity() As HPXMLDoubleGreaterThanZero
        Get
            ' Capacity is the last washer-specific element before the extension element in the
            ' written order.
            Return Me.capacityField
        End Get
        Set
            Me.capacityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            ' Written last among this class's elements because it is declared last.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class ClothesWasherType
    
    ''' <summary>
    ''' Wraps one washer-type value so it can carry a dataSource attribute. It serializes as Type
    ''' element text plus that optional attribute.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The XmlText mapping on Value puts this into the element's character content rather than a
    ''' child element.
    ''' </summary>
    Private valueField As ClothesWasherType_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Like every dataSource setter here, this has no effect on output unless
            ' dataSourceSpecified is also True.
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
    Public Property Value() As ClothesWasherType_simple
        Get
            ' Read back from the element text on deserialize. It cannot be omitted on write while
            ' the wrapper object exists.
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
Public Class LaundryMachineLocation
    
    ''' <summary>
    ''' Same value-plus-provenance shape as ClothesWasherType, with LaundryMachineLocation_simple as
    ''' the text value.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As LaundryMachineLocation_simple
    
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
            ' True only when dataSource should be written or was read from the document.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As LaundryMachineLocation_simple
        Get
            ' Serialized as the Location element's text, with dataSource as an attribute of that
            ' same element.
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
Public Class RatedAnnualkWh
    
    ''' <summary>
    ''' Shared by washers, refrigerators and freezers, so a change here affects the RatedAnnualkWh
    ''' element of all three.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' A non-nullable Double that starts at 0, so a RatedAnnualkWh object attached without setting
    ''' Value writes the text 0 instead of being omitted.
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
            ' XmlSerializer formats the Double culture-invariantly. For example, 450.5 is written
            ' as the text 450.5 even under a locale that uses a decimal comma.
            Return Me.valueField
        End Get
        Set
            ' No range check happens here. Negative or non-finite Doubles are stored and written
            ' as given.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(OvenInfoType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CookingRangeInfoType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DehumidifierInfoType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RefrigeratorInfoType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FreezerInfoType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DishwasherInfoType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClothesWasherInfoType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ClothesDryerInfoType))>  _
Public Class ApplianceTypeSummaryInfo
    
    ''' <summary>
    ''' XmlInclude lists all eight appliance subclasses. Where only this base type is declared, the
    ''' serializer can therefore write any of them with an xsi:type marker and rebuild the right
    ''' subclass on read. A new subclass needs its own XmlInclude line here for the same to work.
    ''' The base members below are written before any subclass member.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' Each array item becomes one ExternalResource element, in array order. A Nothing array writes
    ''' none.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    Private connectedDeviceField As ConnectedDevice
    
    Private attachedToSpaceField As LocalReference
    
    ''' <summary>
    ''' Kept as its own element. Nothing in these classes multiplies other values by it.
    ''' </summary>
    Private countField As IntegerGreaterThanOrEqualToZero
    
    Private manufacturerField As Manufacturer
    
    Private modelNumberField As Model
    
    ''' <summary>
    ''' A plain HPXMLString element, unlike Manufacturer and ModelNumber, which use dedicated
    ''' wrapper types.
    ''' </summary>
    Private aHRINumberField As HPXMLString
    
    Private serialNumberField As HPXMLString
    
    Private modelYearField As Year
    
    ''' <summary>
    ''' Repeated ThirdPartyCertification elements, one per item, with no wrapper element around
    ''' them.
    ''' </summary>
    Private thirdPartyCertificationField() As ApplianceThirdPartyCertifications
    
    Private isSharedApplianceField As HPXMLBoolean
    
    Private numberofUnitsServedField As HPXMLInteger
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            ' The first element written for every appliance subclass, because base members precede
            ' the subclass's own members.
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
            ' Returns the live array, so in-place edits to its items change this appliance.
            Return Me.externalResourceField
        End Get
        Set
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
    Public Property AttachedToSpace() As LocalReference
        Get
            Return Me.attachedToSpaceField
        End Get
        Set
            Me.attachedToSpaceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Count() As IntegerGreaterThanOrEqualToZero
        Get
            ' Null means the Count element is absent, which is different from a count of zero.
            Return Me.countField
        End Get
        Set
            Me.countField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Manufacturer() As Manufacturer
        Get
            ' The property shares its name with its type. Inside this class, code naming
            ' Manufacturer may resolve to the property before the type.
            Return Me.manufacturerField
        End Get
        Set
            Me.manufacturerField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ModelNumber() As Model
        Get
            Return Me.modelNumberField
        End Get
        Set
            Me.modelNumberField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AHRINumber() As HPXMLString
        Get
            Return Me.aHRINumberField
        End Get
        Set
            Me.aHRINumberField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SerialNumber() As HPXMLString
        Get
            Return Me.serialNumberField
        End Get
        Set
            Me.serialNumberField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ModelYear() As Year
        Get
            ' Uses the Year wrapper, whose value is a String, not a number.
            Return Me.modelYearField
        End Get
        Set
            Me.modelYearField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ThirdPartyCertification")>  _
    Public Property ThirdPartyCertification() As ApplianceThirdPartyCertifications()
        Get
            ' Items appear as sibling ThirdPartyCertification elements in array order. Reordering
            ' the array reorders the output.
            Return Me.thirdPartyCertificationField
        End Get
        Set
            Me.thirdPartyCertificationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IsSharedAppliance() As HPXMLBoolean
        Get
            ' Written independently of NumberofUnitsServed. Nothing here requires one when the
            ' other is present.
            Return Me.isSharedApplianceField
        End Get
        Set
            Me.isSharedApplianceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumberofUnitsServed() As HPXMLInteger
        Get
            Return Me.numberofUnitsServedField
        End Get
        Set
            Me.numberofUnitsServedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            ' The attribute appears on every subclass element, for example on a Refrigerator, when
            ' dataSourceSpecified is True.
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
            ' After a read, tells whether the appliance element itself carried a dataSource
            ' attribute.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            ' Clearing this drops the attribute on the next write while leaving the stored
            ' dataSource value untouched.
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
Public Class Manufacturer
    
    ''' <summary>
    ''' Pairs the manufacturer name text with an optional dataSource attribute on the same element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Free text. Nothing here trims, normalizes or length-checks it.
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
            ' Serialized as the element's character content.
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
Public Class Model
    
    ''' <summary>
    ''' Same shape as Manufacturer, used for ModelNumber, so the element is named ModelNumber even
    ''' though this type is Model.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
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
            ' Free-text model number, held unchanged.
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
Public Class Year
    
    ''' <summary>
    ''' Holds a model year with the same optional dataSource attribute as the other wrappers.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' A String rather than an Integer. The integer DataType maps to xsd:integer, which has no
    ''' fixed range, so the text is carried as written with no .NET integer width limiting it.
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
    <System.Xml.Serialization.XmlTextAttribute(DataType:="integer")>  _
    Public Property Value() As String
        Get
            ' The DataType "integer" mapping tells the serializer to treat this text as
            ' xsd:integer. Callers still hold it as a String and must parse it themselves to do
            ' arithmetic.
            Return Me.valueField
        End Get
        Set
            ' No parsing happens on set, so any string is stored as given.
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
Public Class OvenInfoType
    Inherits ApplianceTypeSummaryInfo
    
    ''' <summary>
    ''' The oven's Location uses the same RefrigeratorLocation wrapper as refrigerators, freezers
    ''' and cooking ranges, so all four draw on one set of location values.
    ''' </summary>
    Private locationField As RefrigeratorLocation
    
    ''' <summary>
    ''' The property shares its name with its type, as FuelType does in CookingRangeInfoType.
    ''' </summary>
    Private fuelTypeField As FuelType
    
    ''' <summary>
    ''' Written as a separate IsConvection element. Nothing here links it to FuelType.
    ''' </summary>
    Private isConvectionField As HPXMLBoolean
    
    Private extensionField As extensionType
    
    '''<remarks/>
    Public Property Location() As RefrigeratorLocation
        Get
            ' Nothing means no Location element is written for this oven.
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FuelType() As FuelType
        Get
            Return Me.fuelTypeField
        End Get
        Set
            Me.fuelTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IsConvection() As HPXMLBoolean
        Get
            Return Me.isConvectionField
        End Get
        Set
            Me.isConvectionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            ' Written after IsConvection because it is declared last.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class RefrigeratorLocation
    
    ''' <summary>
    ''' A location wrapper reused by four appliance kinds. Changing its members changes the Location
    ''' element of every one of them.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Written as the Location element's text.
    ''' </summary>
    Private valueField As RefrigeratorLocation_simple
    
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
            ' Only controls whether dataSource is written. It does not affect Value.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As RefrigeratorLocation_simple
        Get
            ' Read back from the element text on deserialize.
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
Public Class CookingRangeInfoType
    Inherits ApplianceTypeSummaryInfo
    
    ''' <summary>
    ''' Mirrors OvenInfoType except for the induction flag, and elements follow the inherited base
    ''' elements in the order declared here.
    ''' </summary>
    Private locationField As RefrigeratorLocation
    
    Private fuelTypeField As FuelType
    
    ''' <summary>
    ''' Kept independent of FuelType. Nothing in this class checks that the two agree.
    ''' </summary>
    Private isInductionField As HPXMLBoolean
    
    Private extensionField As extensionType
    
    '''<remarks/>
    Public Property Location() As RefrigeratorLocation
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FuelType() As FuelType
        Get
            Return Me.fuelTypeField
        End Get
        Set
            Me.fuelTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IsInduction() As HPXMLBoolean
        Get
            ' Null omits the IsInduction element, which is distinct from an explicit False.
            Return Me.isInductionField
        End Get
        Set
            Me.isInductionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            ' The last element written for a cooking range.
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class DehumidifierInfoType
    Inherits ApplianceTypeSummaryInfo
    
    ''' <summary>
    ''' The dehumidifier elements follow the inherited base elements in this declaration order:
    ''' type, location, ratings, setpoint, the airflow list, load fraction, then extension.
    ''' </summary>
    Private typeField As DehumidifierType
    
    ''' <summary>
    ''' Uses the AdjacentTo wrapper instead of the RefrigeratorLocation wrapper used by the kitchen
    ''' appliances.
    ''' </summary>
    Private locationField As AdjacentTo
    
    ''' <summary>
    ''' Capacity, case volume and both energy factors are independent HPXMLDouble elements. None of
    ''' them is derived from another here.
    ''' </summary>
    Private capacityField As HPXMLDouble
    
    Private caseVolumeField As HPXMLDouble
    
    Private energyFactorField As HPXMLDouble
    
    Private integratedEnergyFactorField As HPXMLDouble
    
    ''' <summary>
    ''' DehumidistatSetpoint and FractionDehumidificationLoadServed share the Fraction type but are
    ''' unrelated elements.
    ''' </summary>
    Private dehumidistatSetpointField As Fraction
    
    ''' <summary>
    ''' One entry per fan speed, written as repeated Airflow elements directly inside the
    ''' Dehumidifier element.
    ''' </summary>
    Private airflowField() As DehumidifierInfoTypeAirflow
    
    Private fractionDehumidificationLoadServedField As Fraction
    
    Private extensionField As extensionType
    
    '''<remarks/>
    Public Property Type() As DehumidifierType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Location() As AdjacentTo
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Capacity() As HPXMLDouble
        Get
            Return Me.capacityField
        End Get
        Set
            Me.capacityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CaseVolume() As HPXMLDouble
        Get
            Return Me.caseVolumeField
        End Get
        Set
            Me.caseVolumeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property EnergyFactor() As HPXMLDouble
        Get
            Return Me.energyFactorField
        End Get
        Set
            Me.energyFactorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IntegratedEnergyFactor() As HPXMLDouble
        Get
            Return Me.integratedEnergyFactorField
        End Get
        Set
            Me.integratedEnergyFactorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DehumidistatSetpoint() As Fraction
        Get
            Return Me.dehumidistatSetpointField
        End Get
        Set
            Me.dehumidistatSetpointField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Airflow")>  _
    Public Property Airflow() As DehumidifierInfoTypeAirflow()
        Get
            ' Returns the live array. Nothing here enforces unique fan speeds, so duplicate
            ' entries are kept and written as given.
            Return Me.airflowField
        End Get
        Set
            Me.airflowField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FractionDehumidificationLoadServed() As Fraction
        Get
            ' Written after the Airflow list, following the declaration order.
            Return Me.fractionDehumidificationLoadServedField
        End Get
        Set
            Me.fractionDehumidificationLoadServedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [extension]() As extensionType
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class DehumidifierType
    
    ''' <summary>
    ''' Wraps the dehumidifier type as element text plus the optional dataSource attribute.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As DehumidifierType_simple
    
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
    Public Property Value() As DehumidifierType_simple
        Get
            ' Written as the Type element's text.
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
Public Class AdjacentTo
    
    ''' <summary>
    ''' Location wrapper used by the dehumidifier, with the same text-plus-attribute shape as the
    ''' other wrappers.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As AdjacentTo_simple
    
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
    Public Property Value() As AdjacentTo_simple
        Get
            ' Read from and written to the Location element's text.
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class DehumidifierInfoTypeAirflow
    
    ''' <summary>
    ''' AnonymousType marks this as an element-local type with no named type of its own. Each entry
    ''' pairs one FanSpeed with one Airflow value and has no dataSource attribute.
    ''' </summary>
    Private fanSpeedField As FanSpeed
    
    ''' <summary>
    ''' Shares its element name, Airflow, with the outer list, so the document nests an Airflow
    ''' element inside each Airflow entry.
    ''' </summary>
    Private airflowField As HPXMLDouble
    
    '''<remarks/>
    Public Property FanSpeed() As FanSpeed
        Get
            Return Me.fanSpeedField
        End Get
        Set
            Me.fanSpeedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Airflow() As HPXMLDouble
        Get
            ' Null omits the inner Airflow element, leaving the entry with only its fan speed.
            Return Me.airflowField
        End Get
        Set
            Me.airflowField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class RefrigeratorInfoType
    Inherits ApplianceTypeSummaryInfo
    
    ''' <summary>
    ''' Refrigerator elements follow the inherited base elements in this order: type, location,
    ''' rated kWh, primary flag, the three volumes, then extension.
    ''' </summary>
    Private typeField As RefrigeratorStyle
    
    Private locationField As RefrigeratorLocation
    
    Private ratedAnnualkWhField As RatedAnnualkWh
    
    ''' <summary>
    ''' A per-unit flag. Nothing in these classes ensures that only one refrigerator in Appliances
    ''' has it set.
    ''' </summary>
    Private primaryIndicatorField As HPXMLBoolean
    
    ''' <summary>
    ''' Volume, FreshVolume and FrozenVolume are three independent elements. Nothing here checks
    ''' that the total equals fresh plus frozen.
    ''' </summary>
    Private volumeField As Volume
    
    Private freshVolumeField As Volume
    
    Private frozenVolumeField As Volume
    
    Private extensionField As extensionType
    
    '''<remarks/>
    Public Property Type() As RefrigeratorStyle
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Location() As RefrigeratorLocation
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RatedAnnualkWh() As RatedAnnualkWh
        Get
            ' Uses the same Double-text wrapper as washers and freezers, so an attached but unset
            ' value writes 0.
            Return Me.ratedAnnualkWhField
        End Get
        Set
            Me.ratedAnnualkWhField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PrimaryIndicator() As HPXMLBoolean
        Get
            Return Me.primaryIndicatorField
        End Get
        Set
            Me.primaryIndicatorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Volume() As Volume
        Get
            ' The property shares its name with its Volume type, as in FreezerInfoType.
            Return Me.volumeField
        End Get
        Set
            Me.volumeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FreshVolume() As Volume
        Get
            Return Me.freshVolumeField
        End Get
        Set
            Me.freshVolumeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FrozenVolume() As Volume
        Get
            Return Me.frozenVolumeField
        End Get
        Set
            Me.frozenVolumeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [extension]() As extensionType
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class RefrigeratorStyle
    
    ''' <summary>
    ''' Wraps the refrigerator style as element text with the optional dataSource attribute.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As RefrigeratorStyle_simple
    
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
    Public Property Value() As RefrigeratorStyle_simple
        Get
            ' Serialized as the Type element's text under the refrigerator.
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
Public Class FreezerInfoType
    Inherits ApplianceTypeSummaryInfo
    
    ''' <summary>
    ''' Freezer elements follow the inherited base elements in this order: location, rated kWh,
    ''' configuration, volume, then extension.
    ''' </summary>
    Private locationField As RefrigeratorLocation
    
    Private ratedAnnualkWhField As RatedAnnualkWh
    
    ''' <summary>
    ''' Typed FreezerStyle but exposed as Configuration, so the element is named Configuration and
    ''' not Type.
    ''' </summary>
    Private configurationField As FreezerStyle
    
    Private volumeField As Volume
    
    Private extensionField As extensionType
    
    '''<remarks/>
    Public Property Location() As RefrigeratorLocation
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RatedAnnualkWh() As RatedAnnualkWh
        Get
            Return Me.ratedAnnualkWhField
        End Get
        Set
            Me.ratedAnnualkWhField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Configuration() As FreezerStyle
        Get
            ' Null omits the Configuration element.
            Return Me.configurationField
        End Get
        Set
            Me.configurationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Volume() As Volume
        Get
            ' A single volume element, unlike the refrigerator's three-way split.
            Return Me.volumeField
        End Get
        Set
            Me.volumeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [extension]() As extensionType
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
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class FreezerStyle
    
    ''' <summary>
    ''' Same text-plus-attribute wrapper shape, here carrying a FreezerStyle_simple value.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As FreezerStyle_simple
    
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
            ' As in the other wrappers, leaving this False drops any dataSource value when the
            ' object is written.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As FreezerStyle_simple
        Get
            ' Written as the Configuration element's text.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class
