' Plain data classes that XmlSerializer maps to and from the consumption part of an HPXML
' document. A Consumption record refers to a building and a customer through RemoteReference and
' holds a ConsumptionConsumptionDetails, whose ConsumptionInfo array holds ConsumptionInfoType
' entries. Each entry names its utility, describes its use through
' EnergyAndWaterUseTypeDescription (energy or water, chosen by element name) and carries numbers
' as HPXMLDouble. Leaf classes such as FuelType and EmissionUnits wrap one value as element text.
' Every class repeats an optional dataSource attribute that is written only when its
' dataSourceSpecified flag is True, and no member validates or computes anything, so every rule
' comes from the serializer attributes.
Imports System.Xml.Serialization

''' <summary>
'''Consumption information for an energy or water consumption account (also known as an account, a service, a point of delivery).
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class Consumption
    
    ''' <summary>
    ''' Reference to the building record rather than an embedded copy; when this is Nothing the
    ''' serializer leaves the BuildingID element out entirely.
    ''' </summary>
    Private buildingIDField As RemoteReference
    
    ''' <summary>
    ''' Customer reference, held the same way as the building reference; it is a separate
    ''' RemoteReference object with its own identifiers and dataSource flag.
    ''' </summary>
    Private customerIDField As RemoteReference
    
    ''' <summary>
    ''' Holds the list of consumption entries one level down; if it is Nothing, no
    ''' ConsumptionDetails element is written, even when other members are set.
    ''' </summary>
    Private consumptionDetailsField As ConsumptionConsumptionDetails
    
    ''' <summary>
    ''' Written as an element named extension when set; this class never reads or fills it.
    ''' </summary>
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Value for the dataSource attribute; on write it is ignored unless dataSourceFieldSpecified
    ''' is True, so setting dataSource alone emits nothing.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Boolean defaults to False, so a newly built Consumption writes no dataSource attribute; when
    ''' reading, the serializer sets this True only if the attribute is present.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' No XmlElement attribute, so the element name comes from the property name; renaming the
    ''' property changes the XML it reads and writes.
    ''' </summary>
    Public Property BuildingID() As RemoteReference
        Get
            Return Me.buildingIDField
        End Get
        Set
            Me.buildingIDField = value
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
    
    Public Property ConsumptionDetails() As ConsumptionConsumptionDetails
        Get
            Return Me.consumptionDetailsField
        End Get
        Set
            Me.consumptionDetailsField = value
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
    ''' Mapped to an XML attribute rather than a child element; the serializer pairs it with
    ''' dataSourceSpecified by the Specified suffix of that property's name.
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
    ''' XmlIgnore keeps the flag itself out of the XML, so it acts only as a switch for dataSource.
    ''' For example, with dataSource set and this left False, Consumption is written with no
    ''' dataSource attribute; setting it True makes the attribute appear.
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
'''Reference to a data record by that record's ID and the unique identifier of the sending and receiving systems.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class RemoteReference
    
    ''' <summary>
    ''' Sending and receiving identifiers are stored as separate type and value fields; nothing here
    ''' checks that a Type has a matching Value or that either side is set.
    ''' </summary>
    Private sendingSystemIdentifierTypeField As SendingSystemIdentifierType
    
    Private sendingSystemIdentifierValueField As SendingSystemIdentifierValue
    
    Private receivingSystemIdentifierTypeField As ReceivingSystemIdentifierType
    
    Private receivingSystemIdentifierValueField As ReceivingSystemIdentifierValue
    
    ''' <summary>
    ''' A plain string, not an object link: it holds the id of another element in the same document,
    ''' and resolving that id to an object is left to the caller.
    ''' </summary>
    Private idrefField As String
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property SendingSystemIdentifierType() As SendingSystemIdentifierType
        Get
            Return Me.sendingSystemIdentifierTypeField
        End Get
        Set
            Me.sendingSystemIdentifierTypeField = value
        End Set
    End Property
    
    Public Property SendingSystemIdentifierValue() As SendingSystemIdentifierValue
        Get
            Return Me.sendingSystemIdentifierValueField
        End Get
        Set
            Me.sendingSystemIdentifierValueField = value
        End Set
    End Property
    
    Public Property ReceivingSystemIdentifierType() As ReceivingSystemIdentifierType
        Get
            Return Me.receivingSystemIdentifierTypeField
        End Get
        Set
            Me.receivingSystemIdentifierTypeField = value
        End Set
    End Property
    
    Public Property ReceivingSystemIdentifierValue() As ReceivingSystemIdentifierValue
        Get
            Return Me.receivingSystemIdentifierValueField
        End Get
        Set
            Me.receivingSystemIdentifierValueField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType IDREF sets only the schema type of the idref attribute; reading gives back the raw
    ''' id string, and Nothing leaves the attribute out.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")>  _
    Public Property idref() As String
        Get
            Return Me.idrefField
        End Get
        Set
            Me.idrefField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each RemoteReference has its own attribute and flag, so a source set on the owning
    ''' Consumption does not carry over to its BuildingID or CustomerID reference.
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
'''Consumption details for a consumption account (also known as an account, a service, a point of delivery).
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class ConsumptionConsumptionDetails
    
    ''' <summary>
    ''' Array rather than a list, so adding an entry means assigning a new, larger array; Nothing
    ''' and an empty array both write no ConsumptionInfo elements.
    ''' </summary>
    Private consumptionInfoField() As ConsumptionInfoType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Naming the element flattens the array: each item becomes its own ConsumptionInfo sibling
    ''' with no wrapper element, so three items give three ConsumptionInfo elements directly inside
    ''' ConsumptionDetails.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ConsumptionInfo")>  _
    Public Property ConsumptionInfo() As ConsumptionInfoType()
        Get
            Return Me.consumptionInfoField
        End Get
        Set
            Me.consumptionInfoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Marked AnonymousType at class level, this type appears only as the ConsumptionDetails
    ''' element of Consumption, and its dataSource is independent of both its parent's and its
    ''' items'.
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
'''Consumption information for an energy or water consumption account (also known as an account, a service, a point of delivery).
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class ConsumptionInfoType
    
    ''' <summary>
    ''' The utility is referred to through a RemoteReference by id instead of being embedded here.
    ''' </summary>
    Private utilityIDField As RemoteReference
    
    ''' <summary>
    ''' Decides whether the entry describes energy or water; the actual choice sits in the Item of
    ''' the referenced object.
    ''' </summary>
    Private consumptionTypeField As EnergyAndWaterUseTypeDescription
    
    ''' <summary>
    ''' Repeated ExternalResource elements, flattened the same way as ConsumptionInfo; the order of
    ''' the array is the order written.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    ''' <summary>
    ''' Each item of this array becomes one ConsumptionDetail element placed directly in this entry,
    ''' with no enclosing list element.
    ''' </summary>
    Private consumptionDetailField() As ConsumptionInfoTypeConsumptionDetail
    
    ''' <summary>
    ''' A wrapper class instead of a bare Double, because a Double cannot be Nothing; holding
    ''' Nothing here is what lets the MarginalRate element be left out, and the wrapper also lets
    ''' the number carry its own dataSource.
    ''' </summary>
    Private marginalRateField As HPXMLDouble
    
    ''' <summary>
    ''' Same wrapper pattern as the marginal rate: Nothing omits BaseLoad, while an HPXMLDouble left
    ''' at its default writes a zero.
    ''' </summary>
    Private baseLoadField As HPXMLDouble
    
    ''' <summary>
    ''' Written as a BPI2400Inputs element when set and omitted when Nothing.
    ''' </summary>
    Private bPI2400InputsField As BPI2400Inputs
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property UtilityID() As RemoteReference
        Get
            Return Me.utilityIDField
        End Get
        Set
            Me.utilityIDField = value
        End Set
    End Property
    
    Public Property ConsumptionType() As EnergyAndWaterUseTypeDescription
        Get
            Return Me.consumptionTypeField
        End Get
        Set
            Me.consumptionTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The string argument fixes the element name for each array item, so the XML name stays
    ''' ExternalResource even if the property were renamed.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same flattening as ExternalResource: the items are written in array order as
    ''' ConsumptionDetail siblings between ExternalResource and MarginalRate, following the order in
    ''' which the properties are declared.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ConsumptionDetail")>  _
    Public Property ConsumptionDetail() As ConsumptionInfoTypeConsumptionDetail()
        Get
            Return Me.consumptionDetailField
        End Get
        Set
            Me.consumptionDetailField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Element name from this property, text from HPXMLDouble.Value: a MarginalRate holding 0.12
    ''' writes &lt;MarginalRate&gt;0.12&lt;/MarginalRate&gt;.
    ''' </summary>
    Public Property MarginalRate() As HPXMLDouble
        Get
            Return Me.marginalRateField
        End Get
        Set
            Me.marginalRateField = value
        End Set
    End Property
    
    Public Property BaseLoad() As HPXMLDouble
        Get
            Return Me.baseLoadField
        End Get
        Set
            Me.baseLoadField = value
        End Set
    End Property
    
    Public Property BPI2400Inputs() As BPI2400Inputs
        Get
            Return Me.bPI2400InputsField
        End Get
        Set
            Me.bPI2400InputsField = value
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
    ''' Attribute on the ConsumptionInfo element itself; it is separate from the dataSource carried
    ''' by each HPXMLDouble inside.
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
    ''' Must be True for the entry-level dataSource to be written, and reading sets it only when the
    ''' attribute is present.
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
'''Energy or water type and units, and optionally energy-specific emissions information.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class EnergyAndWaterUseTypeDescription
    
    ''' <summary>
    ''' Typed Object so it can hold either choice class; the compiler does not limit what is
    ''' assigned, so callers test the runtime type when reading it.
    ''' </summary>
    Private itemField As Object
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The element name picks the class on read: an Energy child becomes
    ''' EnergyAndWaterUseTypeDescriptionEnergy and a Water child becomes
    ''' EnergyAndWaterUseTypeDescriptionWater. On write, the runtime type of Item picks the name, so
    ''' an object of any other type has no element name and serialization fails.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Energy", GetType(EnergyAndWaterUseTypeDescriptionEnergy)),  _
     System.Xml.Serialization.XmlElementAttribute("Water", GetType(EnergyAndWaterUseTypeDescriptionWater))>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This attribute belongs to the ConsumptionType wrapper, not to the Energy or Water child,
    ''' each of which keeps its own.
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
'''Energy specific type and units and optionally energy-specific emissions information.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class EnergyAndWaterUseTypeDescriptionEnergy
    
    ''' <summary>
    ''' These become child elements of Energy in property declaration order, so reordering the
    ''' properties reorders the elements that are written.
    ''' </summary>
    Private fuelTypeField As FuelType
    
    ''' <summary>
    ''' Unit wrapper for the consumption figures; nothing here converts values or checks them
    ''' against the fuel.
    ''' </summary>
    Private unitofMeasureField As energyUnitType
    
    Private meteringConfigurationField As MeteringConfiguration
    
    ''' <summary>
    ''' Container for any number of emissions factors; Nothing writes no EmissionsFactors element.
    ''' </summary>
    Private emissionsFactorsField As EnergyAndWaterUseTypeDescriptionEnergyEmissionsFactors
    
    Private fuelInterruptibilityField As FuelInterruptibility
    
    Private sharedEnergySystemField As SharedEnergySystem
    
    Private intervalTypeField As IntervalType
    
    ''' <summary>
    ''' Stored as an HPXMLString wrapper, so it can be left out by leaving it Nothing.
    ''' </summary>
    Private readingTimeZoneField As HPXMLString
    
    ''' <summary>
    ''' Cost rate and energy use intensity each use HPXMLDouble, so each can be absent independently
    ''' and can carry its own dataSource.
    ''' </summary>
    Private marginalEnergyCostRateField As HPXMLDouble
    
    Private energyUseIntensityField As HPXMLDouble
    
    Private peakSeasonField As PeakSeason
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' FuelType is a class wrapping a FuelType_simple value, so Nothing here omits the FuelType
    ''' element rather than writing a default fuel.
    ''' </summary>
    Public Property FuelType() As FuelType
        Get
            Return Me.fuelTypeField
        End Get
        Set
            Me.fuelTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The property name UnitofMeasure, with its lower-case "of", is also the element name used in
    ''' the XML.
    ''' </summary>
    Public Property UnitofMeasure() As energyUnitType
        Get
            Return Me.unitofMeasureField
        End Get
        Set
            Me.unitofMeasureField = value
        End Set
    End Property
    
    Public Property MeteringConfiguration() As MeteringConfiguration
        Get
            Return Me.meteringConfigurationField
        End Get
        Set
            Me.meteringConfigurationField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The long class name is only a .NET name; the element written is EmissionsFactors, taken from
    ''' this property.
    ''' </summary>
    Public Property EmissionsFactors() As EnergyAndWaterUseTypeDescriptionEnergyEmissionsFactors
        Get
            Return Me.emissionsFactorsField
        End Get
        Set
            Me.emissionsFactorsField = value
        End Set
    End Property
    
    Public Property FuelInterruptibility() As FuelInterruptibility
        Get
            Return Me.fuelInterruptibilityField
        End Get
        Set
            Me.fuelInterruptibilityField = value
        End Set
    End Property
    
    Public Property SharedEnergySystem() As SharedEnergySystem
        Get
            Return Me.sharedEnergySystemField
        End Get
        Set
            Me.sharedEnergySystemField = value
        End Set
    End Property
    
    Public Property IntervalType() As IntervalType
        Get
            Return Me.intervalTypeField
        End Get
        Set
            Me.intervalTypeField = value
        End Set
    End Property
    
    Public Property ReadingTimeZone() As HPXMLString
        Get
            Return Me.readingTimeZoneField
        End Get
        Set
            Me.readingTimeZoneField = value
        End Set
    End Property
    
    Public Property MarginalEnergyCostRate() As HPXMLDouble
        Get
            Return Me.marginalEnergyCostRateField
        End Get
        Set
            Me.marginalEnergyCostRateField = value
        End Set
    End Property
    
    Public Property EnergyUseIntensity() As HPXMLDouble
        Get
            Return Me.energyUseIntensityField
        End Get
        Set
            Me.energyUseIntensityField = value
        End Set
    End Property
    
    Public Property PeakSeason() As PeakSeason
        Get
            Return Me.peakSeasonField
        End Get
        Set
            Me.peakSeasonField = value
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
    ''' Attribute of the Energy element; the FuelType, UnitofMeasure and other children each have
    ''' their own.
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
    ''' Left False, no dataSource is written on Energy even when one is set.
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
'''The type of energy consumed.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class FuelType
    
    ''' <summary>
    ''' Leaf wrapper: the dataSource attribute plus one value written as element text, with no child
    ''' elements.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds the fuel choice itself; the allowed values come from FuelType_simple.
    ''' </summary>
    Private valueField As FuelType_simple
    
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
    ''' XmlText makes Value the text of the element instead of a child, so a FuelType is written as
    ''' &lt;FuelType&gt;value&lt;/FuelType&gt;, with the attribute added only if its flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As FuelType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
'''The unit of measure.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class energyUnitType
    
    ''' <summary>
    ''' Same attribute and flag pair; on an UnitofMeasure element, dataSource describes only the
    ''' unit, not the figures.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The unit itself, taken from energyUnitType_simple and written as element text.
    ''' </summary>
    Private valueField As energyUnitType_simple
    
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
    ''' Text content mapping: the element written is named by the owning property (UnitofMeasure),
    ''' not by this class.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As energyUnitType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
'''Describes the metering configuration for the building.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class MeteringConfiguration
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Metering choice from MeteringConfiguration_simple, stored as text of the
    ''' MeteringConfiguration element.
    ''' </summary>
    Private valueField As MeteringConfiguration_simple
    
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
    ''' Unlike the reference-typed members of its parent, this property has no Specified flag, so it
    ''' is written whenever the MeteringConfiguration object itself is present.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As MeteringConfiguration_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
'''These elements capture per-fuel unit site-specific emissions factors. The emissions factors should produce an emissions value in the appropriate emissions units per the applicable fuel unit of measure.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class EnergyAndWaterUseTypeDescriptionEnergyEmissionsFactors
    
    ''' <summary>
    ''' Array of factor entries; to add one, assign a new array, and Nothing or an empty array
    ''' writes no EmissionsFactor elements.
    ''' </summary>
    Private emissionsFactorField() As EnergyAndWaterUseTypeDescriptionEnergyEmissionsFactorsEmissionsFactor
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Flattened like the other arrays: each factor becomes an EmissionsFactor element directly
    ''' inside EmissionsFactors.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("EmissionsFactor")>  _
    Public Property EmissionsFactor() As EnergyAndWaterUseTypeDescriptionEnergyEmissionsFactorsEmissionsFactor()
        Get
            Return Me.emissionsFactorField
        End Get
        Set
            Me.emissionsFactorField = value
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
'''Contains site-specific emission factor information.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class EnergyAndWaterUseTypeDescriptionEnergyEmissionsFactorsEmissionsFactor
    
    ''' <summary>
    ''' Type, units and amount are three separate elements; nothing here checks that Emissions is
    ''' expressed in EmissionUnits or matches the fuel unit.
    ''' </summary>
    Private emissionTypeField As EmissionType
    
    Private emissionUnitsField As EmissionUnits
    
    Private emissionsField As HPXMLDouble
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property EmissionType() As EmissionType
        Get
            Return Me.emissionTypeField
        End Get
        Set
            Me.emissionTypeField = value
        End Set
    End Property
    
    Public Property EmissionUnits() As EmissionUnits
        Get
            Return Me.emissionUnitsField
        End Get
        Set
            Me.emissionUnitsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Amount as an HPXMLDouble: an emissions factor of 117.0 is written as
    ''' &lt;Emissions&gt;117&lt;/Emissions&gt;, and Nothing leaves the element out.
    ''' </summary>
    Public Property Emissions() As HPXMLDouble
        Get
            Return Me.emissionsField
        End Get
        Set
            Me.emissionsField = value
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
    ''' Controls only this factor's own dataSource attribute; the flags on its EmissionType,
    ''' EmissionUnits and Emissions children are separate.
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
'''Identifies to which emission the associated emission factor applies.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class EmissionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds the emission choice from EmissionType_simple, written as the text of the EmissionType
    ''' element.
    ''' </summary>
    Private valueField As EmissionType_simple
    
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
    Public Property Value() As EmissionType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
'''The unit of measure for the associated emissions.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class EmissionUnits
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Unit choice from EmissionUnits_simple, written as element text; nothing links it to
    ''' EmissionType.
    ''' </summary>
    Private valueField As EmissionUnits_simple
    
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
    Public Property Value() As EmissionUnits_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
'''A double value with an optional data source attribute.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class HPXMLDouble
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Defaults to 0.0, so an HPXMLDouble created without setting Value writes 0 rather than being
    ''' omitted; leaving a number out means leaving the reference Nothing.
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
    ''' Written as element text in invariant xs:double form, so 1234.5 is written as 1234.5 under
    ''' any culture; element text that is not a valid double fails to deserialize.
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
