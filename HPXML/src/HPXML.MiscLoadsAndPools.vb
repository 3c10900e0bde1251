' Maps HPXML elements for connected devices, miscellaneous plug and fuel loads, and pools with
' their pumps onto plain objects that XmlSerializer reads and writes. Each class keeps private
' fields behind pass-through properties, and the serializer walks them: ordinary properties become
' child elements, attribute-marked ones become attributes, and XmlText ones become the element's
' text. Data nests from Pools to PoolsPool items, which inherit PoolSpaType, then to
' PoolSpaTypePumps and its Pump items, each of which can carry a ConnectedDevice and a
' PoolPumpType. Every class carries a dataSource attribute, directly or through its base, paired
' with a dataSourceSpecified flag that must be True for the attribute to be written. No setter
' checks its value, so range and required-element rules are left to whatever produces or validates
' the XML. With Option Strict off, the file also permits implicit narrowing conversions and late
' binding.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization


''' <summary>
''' Describes one device's connectivity: its identity, external resources, links to other elements
''' by id, protocols, and capability flags. Because of XmlRoot, an instance serialized on its own
''' produces a root ConnectedDevice element. When it is nested inside a plug load control, a fuel
''' load or a pool pump, the element name comes from that parent's property instead. No constructor
''' is declared, so a new instance has every reference field Nothing and dataSourceSpecified False,
''' and it serializes as an empty element with no attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://hpxmlonline.com/2023/09", IsNullable:=false)>  _
Public Class ConnectedDevice
    
    ''' <summary>
    ''' Left as Nothing, no SystemIdentifier element is written, because XmlSerializer omits null
    ''' reference members that are not marked nullable.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' XmlElement on an array tells the serializer to write each item as its own ExternalResource
    ''' element directly under the parent, with no wrapping list element. A Nothing or empty array
    ''' writes no element.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    ''' <summary>
    ''' When this is Nothing the IsConnected element is left out entirely, so "not stated" stays
    ''' distinct from any value stored inside the wrapper.
    ''' </summary>
    Private isConnectedField As HPXMLBoolean
    
    ''' <summary>
    ''' Each LocalReference holds only an idref string naming another element's id. Nothing here
    ''' resolves that string to an object, so if the target's id is renamed or removed elsewhere,
    ''' these references must be updated to match.
    ''' </summary>
    Private communicatesWithField() As LocalReference
    
    ''' <summary>
    ''' Written as repeated CommunicationProtocol elements, so one device can list several
    ''' protocols. Each protocol carries its own text value and its own optional dataSource
    ''' attribute.
    ''' </summary>
    Private communicationProtocolField() As ConnectedDeviceCommunicationProtocol
    
    ''' <summary>
    ''' Like IsConnected, this is written only when it is not Nothing.
    ''' </summary>
    Private demandResponseCapabilityField As HPXMLBoolean
    
    ''' <summary>
    ''' It is emitted as an OccupancySensor element only when set, and read back as Nothing when the
    ''' element is absent.
    ''' </summary>
    Private occupancySensorField As HPXMLBoolean
    
    ''' <summary>
    ''' Holds the schema's open extension element. XmlSerializer writes child elements in the order
    ''' the properties are declared, so moving a property changes where its element appears in the
    ''' output.
    ''' </summary>
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Backing store for the dataSource attribute. Its value is ignored on write unless
    ''' dataSourceFieldSpecified is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' This is XmlSerializer's name-matched "Specified" pairing. The public dataSourceSpecified
    ''' property is XmlIgnore'd and consulted only to decide whether dataSource is emitted. The
    ''' reader sets it True when the attribute is present in the input.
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
            ' Returns the stored array itself, not a copy, so a caller that edits its items
            ' changes what this object will serialize.
            Return Me.externalResourceField
        End Get
        Set
            ' Keeps the caller's array reference as is. Later changes the caller makes to that
            ' same array show up here too.
            Me.externalResourceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IsConnected() As HPXMLBoolean
        Get
            Return Me.isConnectedField
        End Get
        Set
            Me.isConnectedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("CommunicatesWith")>  _
    Public Property CommunicatesWith() As LocalReference()
        Get
            Return Me.communicatesWithField
        End Get
        Set
            Me.communicatesWithField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("CommunicationProtocol")>  _
    Public Property CommunicationProtocol() As ConnectedDeviceCommunicationProtocol()
        Get
            Return Me.communicationProtocolField
        End Get
        Set
            Me.communicationProtocolField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DemandResponseCapability() As HPXMLBoolean
        Get
            Return Me.demandResponseCapabilityField
        End Get
        Set
            Me.demandResponseCapabilityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property OccupancySensor() As HPXMLBoolean
        Get
            Return Me.occupancySensorField
        End Get
        Set
            Me.occupancySensorField = value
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Assigning dataSource does not touch dataSourceSpecified. A value set here alone is
            ' silently dropped when serializing until the flag is also set True.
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
            ' Set this True together with dataSource to make the attribute appear. Setting it
            ' False keeps the stored value but hides it from the output.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09"),  _
 System.Xml.Serialization.XmlRootAttribute("AttachedToSpace", [Namespace]:="http://hpxmlonline.com/2023/09", IsNullable:=false)>  _
Public Class LocalReference
    
    ''' <summary>
    ''' An IDREF-typed attribute, so in the XML it should match the id of another element in the
    ''' same document. Here it is just a String stored unchanged, with no lookup or existence check.
    ''' LocalReference's XmlRoot name, AttachedToSpace, applies only when an instance is itself the
    ''' document root. As the value of CommunicatesWith, ControlsPlugLoad or AttachedToSpace, the
    ''' element takes the property's name instead.
    ''' </summary>
    Private idrefField As String
    
    ''' <summary>
    ''' Optional attribute, emitted only while dataSourceFieldSpecified is True, following the same
    ''' pairing used throughout these classes.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")>  _
    Public Property idref() As String
        Get
            Return Me.idrefField
        End Get
        Set
            ' Stores the id text verbatim, so a caller that changes another element's id has to
            ' update this string to keep the link pointing at it.
            Me.idrefField = value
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
Public Class ConnectedDeviceCommunicationProtocol
    
    ''' <summary>
    ''' This is a simple-content element: the XmlText Value becomes the element's text and
    ''' dataSource becomes its only attribute. LightingAndPlugLoadLocation, PlugLoadUnits, PoolType,
    ''' Volume, MonthsPerYear, LengthMeasurement, PoolFilterType and PoolPumpType follow the same
    ''' text-plus-attribute shape and differ only in the type of Value.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The text content of the CommunicationProtocol element is produced from this value on write
    ''' and parsed into it on read.
    ''' </summary>
    Private valueField As ConnectedDeviceCommunicationProtocol_simple
    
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
    Public Property Value() As ConnectedDeviceCommunicationProtocol_simple
        Get
            Return Me.valueField
        End Get
        Set
            ' Stored without validation. Only the serializer's conversion of the value's type
            ' determines what text is written.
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
Public Class LightingAndPlugLoadLocation
    
    ''' <summary>
    ''' Text-plus-attribute wrapper used as the Location of MiscLoadsFuelLoad. Its Value supplies
    ''' the element text and dataSource the optional attribute.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Serialized as the element's text rather than as a child element, because of the XmlText
    ''' attribute on Value.
    ''' </summary>
    Private valueField As LightingAndPlugLoadLocation_simple
    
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
    Public Property Value() As LightingAndPlugLoadLocation_simple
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class MiscLoadsPlugLoadLoad
    
    ''' <summary>
    ''' Pairs a Units element with a Value element as two children. This differs from the text-only
    ''' wrappers because the number needs its unit beside it. Nothing here requires both to be set,
    ''' so a Value written without Units leaves the quantity's unit unstated in the output.
    ''' </summary>
    Private unitsField As PlugLoadUnits
    
    ''' <summary>
    ''' The numeric amount, held in an HPXMLDouble element. Its meaning depends on the sibling
    ''' Units, and no conversion between units happens in this class.
    ''' </summary>
    Private valueField As HPXMLDouble
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property Units() As PlugLoadUnits
        Get
            Return Me.unitsField
        End Get
        Set
            Me.unitsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Value() As HPXMLDouble
        Get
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
Public Class PlugLoadUnits
    
    ''' <summary>
    ''' Text-plus-attribute wrapper naming the unit for MiscLoadsPlugLoadLoad.Value. The unit is
    ''' carried as element text alongside the optional dataSource attribute.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As PlugLoadUnits_simple
    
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
    Public Property Value() As PlugLoadUnits_simple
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class MiscLoadsPlugLoadControl
    
    ''' <summary>
    ''' A plug load control device. ControlsPlugLoad names the controlled load by id and
    ''' AttachedToSpace names the space by id, both through LocalReference. ConnectedDevice nests a
    ''' full connectivity description inside the control. Count and PlugLoadControlType describe the
    ''' control itself.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private externalResourceField() As ExternalResource
    
    Private connectedDeviceField As ConnectedDevice
    
    ''' <summary>
    ''' Only the id text is kept. The controlled load is found by matching this idref against
    ''' element ids elsewhere in the document, not through an object reference.
    ''' </summary>
    Private controlsPlugLoadField As LocalReference
    
    ''' <summary>
    ''' This is written as an AttachedToSpace element because the property name, not
    ''' LocalReference's root name, decides the element name when the reference is nested.
    ''' </summary>
    Private attachedToSpaceField As LocalReference
    
    ''' <summary>
    ''' Stored as given: the setter performs no range check, so any limit implied by the type's name
    ''' is not enforced by this class.
    ''' </summary>
    Private countField As IntegerGreaterThanOrEqualToZero
    
    Private plugLoadControlTypeField As PlugLoadControlType
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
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
    Public Property ControlsPlugLoad() As LocalReference
        Get
            ' Returns the reference object itself, so changing its idref through this getter
            ' retargets the control in place.
            Return Me.controlsPlugLoadField
        End Get
        Set
            Me.controlsPlugLoadField = value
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
            Return Me.countField
        End Get
        Set
            Me.countField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PlugLoadControlType() As PlugLoadControlType
        Get
            Return Me.plugLoadControlTypeField
        End Get
        Set
            Me.plugLoadControlTypeField = value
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
Public Class MiscLoadsFuelLoad
    
    ''' <summary>
    ''' A fuel-burning miscellaneous load. It combines a FuelLoadType, a Location wrapper, a Count,
    ''' a Load amount with units, and the FuelType. The ConnectedDevice and AttachedToSpace members
    ''' work as they do on the plug load control.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private externalResourceField() As ExternalResource
    
    Private connectedDeviceField As ConnectedDevice
    
    Private attachedToSpaceField As LocalReference
    
    Private fuelLoadTypeField As FuelLoadType
    
    ''' <summary>
    ''' Uses the same LightingAndPlugLoadLocation wrapper as lighting and plug loads, so its
    ''' location text and optional dataSource attribute travel together.
    ''' </summary>
    Private locationField As LightingAndPlugLoadLocation
    
    Private countField As IntegerGreaterThanOrEqualToZero
    
    ''' <summary>
    ''' Nests Units and Value together, so reading a fuel load's amount takes two steps, Load.Value
    ''' and Load.Units, and either may be Nothing.
    ''' </summary>
    Private loadField As MiscLoadsFuelLoadLoad
    
    ''' <summary>
    ''' The fuel burned, kept separate from FuelLoadType, which describes the kind of appliance
    ''' rather than the fuel.
    ''' </summary>
    Private fuelTypeField As FuelType
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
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
    Public Property FuelLoadType() As FuelLoadType
        Get
            Return Me.fuelLoadTypeField
        End Get
        Set
            Me.fuelLoadTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Location() As LightingAndPlugLoadLocation
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Count() As IntegerGreaterThanOrEqualToZero
        Get
            Return Me.countField
        End Get
        Set
            Me.countField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Load() As MiscLoadsFuelLoadLoad
        Get
            ' Returns Nothing when the input document had no Load element. Callers reading
            ' Load.Value must check for that first to avoid a NullReferenceException.
            Return Me.loadField
        End Get
        Set
            Me.loadField = value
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
    Public Property [extension]() As extensionType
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
Public Class MiscLoadsFuelLoadLoad
    
    ''' <summary>
    ''' Same Units-plus-Value shape as MiscLoadsPlugLoadLoad, but with FuelLoadUnits as the unit
    ''' type, so plug and fuel amounts cannot share a unit object.
    ''' </summary>
    Private unitsField As FuelLoadUnits
    
    ''' <summary>
    ''' The fuel amount, whose meaning depends on the sibling Units element.
    ''' </summary>
    Private valueField As HPXMLDouble
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property Units() As FuelLoadUnits
        Get
            Return Me.unitsField
        End Get
        Set
            Me.unitsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Value() As HPXMLDouble
        Get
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
Public Class Pools
    
    ''' <summary>
    ''' Written as repeated Pool elements directly inside the Pools element, with no extra wrapper.
    ''' If this Pools object exists but the array is Nothing, the output is an empty Pools element
    ''' that may still carry dataSource.
    ''' </summary>
    Private poolField() As PoolsPool
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Pool")>  _
    Public Property Pool() As PoolsPool()
        Get
            Return Me.poolField
        End Get
        Set
            ' Replaces the whole list at once. To add one pool, a caller builds a longer array,
            ' for example with ReDim Preserve, because arrays do not grow on their own.
            Me.poolField = value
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
Public Class PoolsPool
    Inherits PoolSpaType
    
    ''' <summary>
    ''' PoolsPool adds only this extension to what it inherits from PoolSpaType. XmlSerializer
    ''' writes base-class members before a derived class's own, so for a pool this element comes
    ''' after Heater, and the dataSource attribute comes from the base class.
    ''' </summary>
    Private extensionField As extensionType
    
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class PoolSpaType
    
    ''' <summary>
    ''' Shared shape for a pool or spa body: type, volume, months of operation, pipe diameters,
    ''' filter, and the nested pumps, cleaner and heater. It is a named schema type rather than an
    ''' anonymous one, so PoolsPool can derive from it and reuse every member unchanged.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private externalResourceField() As ExternalResource
    
    Private typeField As PoolType
    
    ''' <summary>
    ''' Volume has no ValueSpecified companion, so a Volume object whose Value was never assigned
    ''' still writes its text as 0. To leave the volume unstated, set this property to Nothing
    ''' rather than creating an empty Volume.
    ''' </summary>
    Private volumeField As Volume
    
    ''' <summary>
    ''' The month count is held as integer text inside MonthsPerYear. The setter accepts any object,
    ''' including one whose text is outside a calendar's range.
    ''' </summary>
    Private monthsPerYearofOperationField As MonthsPerYear
    
    ''' <summary>
    ''' ReturnPipeDiameter and SuctionPipeDiameter share LengthMeasurement, whose only content is a
    ''' Double value plus dataSource. No unit member exists on it here, so the two diameters can
    ''' only be compared directly as raw numbers.
    ''' </summary>
    Private returnPipeDiameterField As LengthMeasurement
    
    Private suctionPipeDiameterField As LengthMeasurement
    
    Private filterTypeField As PoolFilterType
    
    ''' <summary>
    ''' Pump data sits one level down: a pool's pumps are reached as Pumps.Pump(i), and Pumps itself
    ''' may be Nothing when the document lists none.
    ''' </summary>
    Private pumpsField As PoolSpaTypePumps
    
    Private cleanerField As PoolSpaTypeCleaner
    
    ''' <summary>
    ''' Left Nothing, no Heater element is written. When PoolsPool serializes, its extension element
    ''' follows this position.
    ''' </summary>
    Private heaterField As PoolSpaTypeHeater
    
    Private dataSourceField As DataSource
    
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
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Type() As PoolType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Volume() As Volume
        Get
            Return Me.volumeField
        End Get
        Set
            Me.volumeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property MonthsPerYearofOperation() As MonthsPerYear
        Get
            Return Me.monthsPerYearofOperationField
        End Get
        Set
            Me.monthsPerYearofOperationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ReturnPipeDiameter() As LengthMeasurement
        Get
            Return Me.returnPipeDiameterField
        End Get
        Set
            Me.returnPipeDiameterField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SuctionPipeDiameter() As LengthMeasurement
        Get
            Return Me.suctionPipeDiameterField
        End Get
        Set
            Me.suctionPipeDiameterField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FilterType() As PoolFilterType
        Get
            Return Me.filterTypeField
        End Get
        Set
            Me.filterTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Pumps() As PoolSpaTypePumps
        Get
            Return Me.pumpsField
        End Get
        Set
            Me.pumpsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Cleaner() As PoolSpaTypeCleaner
        Get
            Return Me.cleanerField
        End Get
        Set
            Me.cleanerField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Heater() As PoolSpaTypeHeater
        Get
            Return Me.heaterField
        End Get
        Set
            Me.heaterField = value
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
Public Class PoolType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text for the pool's type, with an optional dataSource attribute beside it.
    ''' </summary>
    Private valueField As PoolType_simple
    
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
    Public Property Value() As PoolType_simple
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
Public Class Volume
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Written as element text through XmlConvert, which is culture-invariant, so 1234.5 appears as
    ''' "1234.5" even on machines that use a comma as the decimal separator. Because Double defaults
    ''' to 0, an unset value writes "0".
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
            ' No range check is made, so negative or NaN volumes are stored and serialized exactly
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class MonthsPerYear
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Declared as String with DataType integer because xs:integer has no size limit, so the text
    ''' is stored rather than a number. Arithmetic needs a conversion: with Option Strict Off, Value
    ''' + 1 compiles and gives 13 when Value is "12", but throws InvalidCastException at run time
    ''' when the text is not numeric.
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
            Return Me.valueField
        End Get
        Set
            ' Stores the text unchanged. A leading zero or surrounding whitespace is kept exactly
            ' as supplied.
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
Public Class LengthMeasurement
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Like Volume, this Double is written as culture-invariant text and defaults to 0 when unset,
    ''' so a wrapper that exists but was never filled reads as a zero diameter.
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
Public Class PoolFilterType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text value for the filter kind, emitted as the content of the FilterType element.
    ''' </summary>
    Private valueField As PoolFilterType_simple
    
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
    Public Property Value() As PoolFilterType_simple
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class PoolSpaTypePumps
    
    ''' <summary>
    ''' Written as repeated Pump elements directly inside the Pumps element. The array's order is
    ''' the order the pumps appear in the document, both when reading and when writing.
    ''' </summary>
    Private pumpField() As PoolSpaTypePumpsPump
    
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Specified flag for the Pumps wrapper's own dataSource attribute, which is independent of
    ''' each pump's dataSource.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Pump")>  _
    Public Property Pump() As PoolSpaTypePumpsPump()
        Get
            Return Me.pumpField
        End Get
        Set
            Me.pumpField = value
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
Public Class PoolSpaTypePumpsPump
    
    ''' <summary>
    ''' One pool pump. It holds identity and connectivity, the pump type, manufacturer, serial and
    ''' model strings, certifications, energy factor, speed setting, horsepower values, service
    ''' factor, per-speed entries and a load. Each member maps to its own child element, and any
    ''' member left Nothing is simply omitted.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private externalResourceField() As ExternalResource
    
    Private connectedDeviceField As ConnectedDevice
    
    Private typeField As PoolPumpType
    
    Private manufacturerField As HPXMLString
    
    Private serialNumberField As HPXMLString
    
    Private modelNumberField As HPXMLString
    
    ''' <summary>
    ''' Repeated ThirdPartyCertification elements, one per array item, so a pump can carry several
    ''' certifications.
    ''' </summary>
    Private thirdPartyCertificationField() As PoolPump3rdPartyCertification
    
    ''' <summary>
    ''' The pump's efficiency, kept as given. Nothing in this class derives it from the horsepower
    ''' or speed values.
    ''' </summary>
    Private energyFactorField As Efficiency
    
    Private speedSettingField As PoolPumpSpeedSetting
    
    ''' <summary>
    ''' RatedHorsepower and TotalHorsepower are separate Power objects. Neither is computed from the
    ''' other or from ServiceFactor, so changing one leaves the others as they were.
    ''' </summary>
    Private ratedHorsepowerField As Power
    
    Private totalHorsepowerField As Power
    
    ''' <summary>
    ''' Stored independently of the horsepower members. Any relation between them has to be applied
    ''' by the caller.
    ''' </summary>
    Private serviceFactorField As HPXMLDouble
    
    ''' <summary>
    ''' One PumpSpeed element per array item, in array order. This lets a multi-speed pump describe
    ''' each speed separately alongside the single SpeedSetting.
    ''' </summary>
    Private pumpSpeedField() As PoolSpaTypePumpsPumpPumpSpeed
    
    ''' <summary>
    ''' The pump's load data in its own nested element, separate from the per-speed entries above.
    ''' </summary>
    Private loadField As PoolSpaTypePumpsPumpLoad
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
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
    Public Property Type() As PoolPumpType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Manufacturer() As HPXMLString
        Get
            Return Me.manufacturerField
        End Get
        Set
            Me.manufacturerField = value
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
    Public Property ModelNumber() As HPXMLString
        Get
            Return Me.modelNumberField
        End Get
        Set
            Me.modelNumberField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ThirdPartyCertification")>  _
    Public Property ThirdPartyCertification() As PoolPump3rdPartyCertification()
        Get
            Return Me.thirdPartyCertificationField
        End Get
        Set
            Me.thirdPartyCertificationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property EnergyFactor() As Efficiency
        Get
            Return Me.energyFactorField
        End Get
        Set
            Me.energyFactorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SpeedSetting() As PoolPumpSpeedSetting
        Get
            Return Me.speedSettingField
        End Get
        Set
            Me.speedSettingField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RatedHorsepower() As Power
        Get
            Return Me.ratedHorsepowerField
        End Get
        Set
            Me.ratedHorsepowerField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TotalHorsepower() As Power
        Get
            Return Me.totalHorsepowerField
        End Get
        Set
            Me.totalHorsepowerField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ServiceFactor() As HPXMLDouble
        Get
            Return Me.serviceFactorField
        End Get
        Set
            Me.serviceFactorField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("PumpSpeed")>  _
    Public Property PumpSpeed() As PoolSpaTypePumpsPumpPumpSpeed()
        Get
            ' Returns the live array, so editing an entry's members here changes the pump's
            ' serialized speed data without reassigning the property.
            Return Me.pumpSpeedField
        End Get
        Set
            Me.pumpSpeedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Load() As PoolSpaTypePumpsPumpLoad
        Get
            Return Me.loadField
        End Get
        Set
            Me.loadField = value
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
Public Class PoolPumpType
    
    ''' <summary>
    ''' Text-plus-attribute wrapper for the pump's type, used by PoolSpaTypePumpsPump.Type. As with
    ''' the other wrappers, its dataSource is written only when dataSourceSpecified is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Serialized as the text of the pump's Type element.
    ''' </summary>
    Private valueField As PoolPumpType_simple
    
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
    Public Property Value() As PoolPumpType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class
