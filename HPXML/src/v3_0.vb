' Maps the lighting section of an XML document onto plain objects that XmlSerializer can read and
' write. Lighting is the container: its four arrays hold lighting groups, fixtures, controls and
' ceiling fans, and those records in turn hold wrapper objects such as Fraction, SurfaceArea or
' FanSpeed that carry one value as element text. No class here runs logic of its own; every
' property just stores or returns its backing field, and the serialization attributes alone decide
' whether a member becomes a child element, an XML attribute or text. Callers must set two pairs
' of members together: each dataSource with its dataSourceSpecified flag, and Item with
' ItemElementName in the high-intensity-discharge type.
Imports System.Xml.Serialization

''' <summary>
''' Lamp subtype whose content is one of three child elements: MercuryVapor, MetalHalide or Sodium.
''' All three share the single Item slot, so assigning a second choice replaces the first.
''' AnonymousType:=True tells XmlSerializer that the type has no schema type name of its own, so the
''' element it appears under is named by whatever property refers to it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
                                           [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class LightingTypeHighIntensityDischargeType

    ''' <summary>
    ''' Backing store for the one chosen child. Only the Sodium choice has a dedicated class.
    ''' MercuryVapor and MetalHalide are declared as Object, so whatever instance is assigned is
    ''' what the serializer writes.
    ''' </summary>
    Private itemField As Object

    ''' <summary>
    ''' Records which of the three element names itemField is written under. It carries a choice
    ''' that the runtime type of itemField cannot express by itself when that type is Object.
    ''' </summary>
    Private itemElementNameField As ItemChoiceType4

    ''' <summary>
    ''' Holds the value of the dataSource XML attribute. The value is written only while
    ''' dataSourceFieldSpecified is True, so assigning it alone does not change the output.
    ''' </summary>
    Private dataSourceField As DataSource

    ''' <summary>
    ''' Follows the XmlSerializer XxxSpecified convention. The serializer checks dataSourceSpecified
    ''' before writing dataSource, and sets it to True when it finds the attribute while reading.
    ''' This lets an absent attribute be told apart from one that holds the default value.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Each XmlElementAttribute pairs an element name with the type allowed under it. MercuryVapor
    ''' and MetalHalide both map to Object, so the type of Item cannot choose between them;
    ''' XmlChoiceIdentifierAttribute makes the serializer take the name from ItemElementName
    ''' instead. Example: Item set to a new LightingTypeHighIntensityDischargeTypeSodium, with
    ''' ItemElementName set to its Sodium value, is written as a Sodium element. Reading a
    ''' MetalHalide element sets ItemElementName to the MetalHalide value and puts the element's
    ''' content in Item. If the chosen name does not allow the runtime type of Item, the serializer
    ''' raises an error.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("MercuryVapor", GetType(Object)),
     System.Xml.Serialization.XmlElementAttribute("MetalHalide", GetType(Object)),
     System.Xml.Serialization.XmlElementAttribute("Sodium", GetType(LightingTypeHighIntensityDischargeTypeSodium)),
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property

    ''' <summary>
    ''' Not written as XML itself; its only role is to name Item's element. Set it whenever Item is
    ''' set. Left unassigned, it keeps the default value of ItemChoiceType4, and the serializer uses
    ''' that default as the element name whatever Item holds.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property ItemElementName() As ItemChoiceType4
        Get
            Return Me.itemElementNameField
        End Get
        Set
            Me.itemElementNameField = value
        End Set
    End Property

    ''' <summary>
    ''' Serialized as a dataSource attribute on the high-intensity-discharge element itself, next to
    ''' whichever single child Item produces.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' The caller must set this to True after assigning dataSource, or the attribute is dropped on
    ''' write. After a read, it reports whether the attribute was present in the input.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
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
''' Content of the Sodium choice above. None of its properties carries an XmlElementAttribute, so
''' each is written as a child element named exactly after the property, in the namespace given on
''' the type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
                                           [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class LightingTypeHighIntensityDischargeTypeSodium

    Private pressureField As SodiumLight_Pressure

    ''' <summary>
    ''' Written as an element named extension in lower case, because the element name comes straight
    ''' from the property name. Renaming the property changes the XML this class reads and writes.
    ''' </summary>
    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property Pressure() As SodiumLight_Pressure
        Get
            Return Me.pressureField
        End Get
        Set
            Me.pressureField = value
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

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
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
''' Incandescent lamp subtype. Besides the shared extension element and dataSource attribute, it
''' records only whether the lamp is halogen, through the Halogen element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
                                           [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class LightingTypeIncandescent

    Private halogenField As HPXMLBoolean

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property Halogen() As HPXMLBoolean
        Get
            Return Me.halogenField
        End Get
        Set
            Me.halogenField = value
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

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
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
''' Light-emitting-diode subtype with no lamp-specific properties. The presence of this element
''' under its parent is what records the lamp kind; only extension and the dataSource attribute can
''' be attached to it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
                                           [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class LightingTypeLightEmittingDiode

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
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
''' Subtype for lamps outside the named kinds. Its Description element holds the text, next to the
''' usual extension element and dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
                                           [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class LightingTypeOther

    Private descriptionField As HPXMLString

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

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

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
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
''' Named schema type (no AnonymousType), so XmlSerializer knows it by the XML type name Lighting.
''' The group, fixture, control and fan records are repeated children of this one element, not
''' nested inside each other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class Lighting

    ''' <summary>
    ''' Backing array for the LightingGroup elements. Nothing and a zero-length array both produce
    ''' no LightingGroup elements on write.
    ''' </summary>
    Private lightingGroupField() As LightingLightingGroup

    Private lightingFixtureField() As LightingLightingFixture

    Private lightingControlField() As LightingLightingControl

    Private ceilingFanField() As LightingCeilingFan

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' XmlElementAttribute on an array property makes each entry a sibling LightingGroup element
    ''' directly under Lighting, with no wrapper element. Example: a three-entry array is written as
    ''' three consecutive LightingGroup elements, and reading that XML back yields a three-entry
    ''' array. The getter hands out the stored array itself, so changing an entry changes this
    ''' object. Adding entries means assigning a new, longer array.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("LightingGroup")>
    Public Property LightingGroup() As LightingLightingGroup()
        Get
            Return Me.lightingGroupField
        End Get
        Set
            Me.lightingGroupField = value
        End Set
    End Property

    ''' <summary>
    ''' Same unwrapped layout as LightingGroup: every entry becomes its own LightingFixture element
    ''' under Lighting.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("LightingFixture")>
    Public Property LightingFixture() As LightingLightingFixture()
        Get
            Return Me.lightingFixtureField
        End Get
        Set
            Me.lightingFixtureField = value
        End Set
    End Property

    ''' <summary>
    ''' Each entry becomes a LightingControl element. Controls point at groups through
    ''' LocalReference values rather than being nested under them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("LightingControl")>
    Public Property LightingControl() As LightingLightingControl()
        Get
            Return Me.lightingControlField
        End Get
        Set
            Me.lightingControlField = value
        End Set
    End Property

    ''' <summary>
    ''' Each entry becomes a CeilingFan element. Fans sit beside the lighting records rather than
    ''' inside a group.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CeilingFan")>
    Public Property CeilingFan() As LightingCeilingFan()
        Get
            Return Me.ceilingFanField
        End Get
        Set
            Me.ceilingFanField = value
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
    ''' Attribute on the Lighting element itself. It does not flow down to the child records, each
    ''' of which has its own dataSource and flag.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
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
''' One lighting group: a set of lamps described by count, location, lamp type, lumens, wattage,
''' hours of use, floor area and load. Links to a fixture and to a space are held as LocalReference
''' values rather than as object references. Keeping those links consistent with the rest of the
''' document is up to the code that fills them in.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
                                           [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class LightingLightingGroup

    Private systemIdentifierField As SystemIdentifiersInfoType

    ''' <summary>
    ''' Repeated ExternalResource children written without a wrapper. As with the other arrays here,
    ''' Nothing writes no elements.
    ''' </summary>
    Private externalResourceField() As ExternalResource

    Private connectedDeviceField As ConnectedDevice

    ''' <summary>
    ''' Refers to a fixture by LocalReference. Nothing in this class checks that a matching entry
    ''' exists in Lighting.LightingFixture.
    ''' </summary>
    Private fixtureField As LocalReference

    ''' <summary>
    ''' Same kind of reference, here pointing at the space the group is attached to.
    ''' </summary>
    Private attachedToSpaceField As LocalReference

    Private locationField As LightingAndPlugLoadLocation

    Private countField As HPXMLInteger

    ''' <summary>
    ''' Fraction wrapper whose Value is written as the element's text (see Fraction below).
    ''' </summary>
    Private fractionofUnitsInLocationField As Fraction

    Private lightingTypeField As LightingType

    ''' <summary>
    ''' Lumens and wattage are stored side by side and are not derived from one another here. For
    ''' example, 800 lumens and 10 watts are kept as given; any ratio, such as 80 lumens per watt,
    ''' is left for the caller to compute.
    ''' </summary>
    Private averageLumensField As HPXMLDouble

    Private averageWattageField As HPXMLDouble

    Private thirdPartyCertificationField() As LightingThirdPartyCertification

    ''' <summary>
    ''' AverageHoursPerDay and LightingDailyHours are separate properties. Nothing in this class
    ''' makes them exclusive of each other.
    ''' </summary>
    Private averageHoursPerDayField As HoursPerDay

    Private lightingDailyHoursField As LightingDailyHours

    ''' <summary>
    ''' SurfaceArea wrapper; its Value is the element text, and FloorAreaServed is the element name
    ''' it is written under.
    ''' </summary>
    Private floorAreaServedField As SurfaceArea

    ''' <summary>
    ''' Load is a nested element with its own Units and Value children, unlike the text-valued
    ''' wrappers.
    ''' </summary>
    Private loadField As LightingLightingGroupLoad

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

    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>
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

    Public Property Fixture() As LocalReference
        Get
            Return Me.fixtureField
        End Get
        Set
            Me.fixtureField = value
        End Set
    End Property

    Public Property AttachedToSpace() As LocalReference
        Get
            Return Me.attachedToSpaceField
        End Get
        Set
            Me.attachedToSpaceField = value
        End Set
    End Property

    Public Property Location() As LightingAndPlugLoadLocation
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property

    Public Property Count() As HPXMLInteger
        Get
            Return Me.countField
        End Get
        Set
            Me.countField = value
        End Set
    End Property

    Public Property FractionofUnitsInLocation() As Fraction
        Get
            Return Me.fractionofUnitsInLocationField
        End Get
        Set
            Me.fractionofUnitsInLocationField = value
        End Set
    End Property

    Public Property LightingType() As LightingType
        Get
            Return Me.lightingTypeField
        End Get
        Set
            Me.lightingTypeField = value
        End Set
    End Property

    Public Property AverageLumens() As HPXMLDouble
        Get
            Return Me.averageLumensField
        End Get
        Set
            Me.averageLumensField = value
        End Set
    End Property

    Public Property AverageWattage() As HPXMLDouble
        Get
            Return Me.averageWattageField
        End Get
        Set
            Me.averageWattageField = value
        End Set
    End Property

    ''' <summary>
    ''' Certification entries are written as repeated sibling ThirdPartyCertification elements under
    ''' the group, with no wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ThirdPartyCertification")>
    Public Property ThirdPartyCertification() As LightingThirdPartyCertification()
        Get
            Return Me.thirdPartyCertificationField
        End Get
        Set
            Me.thirdPartyCertificationField = value
        End Set
    End Property

    Public Property AverageHoursPerDay() As HoursPerDay
        Get
            Return Me.averageHoursPerDayField
        End Get
        Set
            Me.averageHoursPerDayField = value
        End Set
    End Property

    Public Property LightingDailyHours() As LightingDailyHours
        Get
            Return Me.lightingDailyHoursField
        End Get
        Set
            Me.lightingDailyHoursField = value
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

    Public Property Load() As LightingLightingGroupLoad
        Get
            Return Me.loadField
        End Get
        Set
            Me.loadField = value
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

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' Flag for the group's own dataSource attribute only. Child wrappers such as FloorAreaServed
    ''' and FractionofUnitsInLocation carry separate flags, so setting this one leaves theirs
    ''' unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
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
''' Wrapper that puts one Double in an element's text, with the optional dataSource attribute on the
''' same element. Example: Value = 0.25 with dataSourceSpecified False is written as an element
''' containing just 0.25 and no attribute. The element's name comes from the property that refers to
''' it, such as FractionofUnitsInLocation.
''' </summary>
<System.Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class Fraction

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' A Double cannot be Nothing, so an existing Fraction always writes a number; a fresh instance
    ''' writes 0 until Value is assigned. The setter stores any Double as given, and the class
    ''' itself places no bound on it.
    ''' </summary>
    Private valueField As Double

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' XmlTextAttribute makes Value the element's character content, instead of a child element
    ''' named Value.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As Double
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property

End Class

''' <summary>
''' Same shape as Fraction: the area is the element text, and the dataSource attribute sits beside
''' it on the same element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class SurfaceArea

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Stored without unit conversion or range check; whatever Double is assigned is the text that
    ''' gets written.
    ''' </summary>
    Private valueField As Double

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As Double
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property

End Class

''' <summary>
''' A lighting group's load, split into two child elements, Units and Value. The number and its unit
''' are read and written as separate elements rather than as text plus an attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
                                           [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class LightingLightingGroupLoad

    ''' <summary>
    ''' Names the unit for Value. The two are independent properties, so changing one does not
    ''' rescale the other.
    ''' </summary>
    Private unitsField As PlugLoadUnits

    ''' <summary>
    ''' Unlike Fraction.Value, this Value is a child element named Value holding an HPXMLDouble, not
    ''' the text of the Load element.
    ''' </summary>
    Private valueField As HPXMLDouble

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property Units() As PlugLoadUnits
        Get
            Return Me.unitsField
        End Get
        Set
            Me.unitsField = value
        End Set
    End Property

    Public Property Value() As HPXMLDouble
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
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
''' One lighting fixture: identifiers, external resources, a connected device and certifications,
''' with no lamp data of its own. Groups point at it through their Fixture reference.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
                                           [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class LightingLightingFixture

    Private systemIdentifierField As SystemIdentifiersInfoType

    Private externalResourceField() As ExternalResource

    Private connectedDeviceField As ConnectedDevice

    ''' <summary>
    ''' Uses LightingFixtureThirdPartyCertification, a different type from the one
    ''' LightingLightingGroup uses for its certifications, so the two lists are not interchangeable.
    ''' </summary>
    Private thirdPartyCertificationField() As LightingFixtureThirdPartyCertification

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

    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>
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

    <System.Xml.Serialization.XmlElementAttribute("ThirdPartyCertification")>
    Public Property ThirdPartyCertification() As LightingFixtureThirdPartyCertification()
        Get
            Return Me.thirdPartyCertificationField
        End Get
        Set
            Me.thirdPartyCertificationField = value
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

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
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
''' One lighting control record, tied to a group through AttachedToLightingGroup and counted through
''' NumberofLightingControls.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
                                           [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class LightingLightingControl

    Private systemIdentifierField As SystemIdentifiersInfoType

    Private externalResourceField() As ExternalResource

    Private connectedDeviceField As ConnectedDevice

    ''' <summary>
    ''' LocalReference to a group. The control is not nested inside the group it refers to, and
    ''' nothing here confirms that the referenced group exists.
    ''' </summary>
    Private attachedToLightingGroupField As LocalReference

    Private lightingControlTypeField As LightingControls

    ''' <summary>
    ''' Held as IntegerGreaterThanOrEqualToZero, a distinct type from the IntegerGreaterThanZero
    ''' used for a ceiling fan's Count.
    ''' </summary>
    Private numberofLightingControlsField As IntegerGreaterThanOrEqualToZero

    ''' <summary>
    ''' Same LightingAndPlugLoadLocation type that LightingLightingGroup uses for its Location.
    ''' </summary>
    Private locationField As LightingAndPlugLoadLocation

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

    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>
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

    Public Property AttachedToLightingGroup() As LocalReference
        Get
            Return Me.attachedToLightingGroupField
        End Get
        Set
            Me.attachedToLightingGroupField = value
        End Set
    End Property

    Public Property LightingControlType() As LightingControls
        Get
            Return Me.lightingControlTypeField
        End Get
        Set
            Me.lightingControlTypeField = value
        End Set
    End Property

    Public Property NumberofLightingControls() As IntegerGreaterThanOrEqualToZero
        Get
            Return Me.numberofLightingControlsField
        End Get
        Set
            Me.numberofLightingControlsField = value
        End Set
    End Property

    Public Property Location() As LightingAndPlugLoadLocation
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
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

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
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
''' One ceiling fan record: repeated airflow measurements by speed, certifications, a count and four
''' label figures, each figure in its own HPXMLDoubleGreaterThanZero wrapper.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
                                           [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class LightingCeilingFan

    Private systemIdentifierField As SystemIdentifiersInfoType

    Private externalResourceField() As ExternalResource

    Private connectedDeviceField As ConnectedDevice

    ''' <summary>
    ''' One entry per Airflow element; each entry pairs a FanSpeed with an airflow figure and an
    ''' Efficiency.
    ''' </summary>
    Private airflowField() As LightingCeilingFanAirflow

    ''' <summary>
    ''' Certifications here use the ApplianceThirdPartyCertifications wrapper, whose value is the
    ''' text of each ThirdPartyCertification element.
    ''' </summary>
    Private thirdPartyCertificationField() As ApplianceThirdPartyCertifications

    ''' <summary>
    ''' Count uses IntegerGreaterThanZero, which stores its number as a string (see that class
    ''' below).
    ''' </summary>
    Private countField As IntegerGreaterThanZero

    ''' <summary>
    ''' LabelEnergyUse, LabelAnnualCost, LabelElectricRate and LabelUsage are four independent
    ''' values; this class computes none of them from the others.
    ''' </summary>
    Private labelEnergyUseField As HPXMLDoubleGreaterThanZero

    Private labelAnnualCostField As HPXMLDoubleGreaterThanZero

    Private labelElectricRateField As HPXMLDoubleGreaterThanZero

    Private labelUsageField As HPXMLDoubleGreaterThanZero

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

    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>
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

    ''' <summary>
    ''' The outer Airflow elements each contain an inner Airflow element from
    ''' LightingCeilingFanAirflow.Airflow, so the same element name appears at two nesting levels.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Airflow")>
    Public Property Airflow() As LightingCeilingFanAirflow()
        Get
            Return Me.airflowField
        End Get
        Set
            Me.airflowField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("ThirdPartyCertification")>
    Public Property ThirdPartyCertification() As ApplianceThirdPartyCertifications()
        Get
            Return Me.thirdPartyCertificationField
        End Get
        Set
            Me.thirdPartyCertificationField = value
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

    Public Property LabelEnergyUse() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.labelEnergyUseField
        End Get
        Set
            Me.labelEnergyUseField = value
        End Set
    End Property

    Public Property LabelAnnualCost() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.labelAnnualCostField
        End Get
        Set
            Me.labelAnnualCostField = value
        End Set
    End Property

    Public Property LabelElectricRate() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.labelElectricRateField
        End Get
        Set
            Me.labelElectricRateField = value
        End Set
    End Property

    Public Property LabelUsage() As HPXMLDoubleGreaterThanZero
        Get
            Return Me.labelUsageField
        End Get
        Set
            Me.labelUsageField = value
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

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' Flag for the fan's own dataSource attribute. Each airflow entry and each label wrapper
    ''' carries its own flag, so setting this one leaves theirs unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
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
''' One airflow measurement of a ceiling fan: FanSpeed, Airflow and Efficiency child elements, plus
''' the dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
                                           [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class LightingCeilingFanAirflow

    Private fanSpeedField As FanSpeed

    ''' <summary>
    ''' The inner Airflow number. It shares its element name with the enclosing entry, and only
    ''' nesting depth tells the two apart in the XML.
    ''' </summary>
    Private airflowField As HPXMLDouble

    Private efficiencyField As Efficiency

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property FanSpeed() As FanSpeed
        Get
            Return Me.fanSpeedField
        End Get
        Set
            Me.fanSpeedField = value
        End Set
    End Property

    Public Property Airflow() As HPXMLDouble
        Get
            Return Me.airflowField
        End Get
        Set
            Me.airflowField = value
        End Set
    End Property

    Public Property Efficiency() As Efficiency
        Get
            Return Me.efficiencyField
        End Get
        Set
            Me.efficiencyField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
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
''' Wrapper that writes a FanSpeed_simple value as element text, with the optional dataSource
''' attribute on the same element.
''' </summary>
<System.Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class FanSpeed

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' The FanSpeed_simple type and the serializer decide how this value turns into text; the
    ''' accessors add no conversion.
    ''' </summary>
    Private valueField As FanSpeed_simple

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As FanSpeed_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property

End Class

''' <summary>
''' Wrapper for one certification entry. The value is the text of each ThirdPartyCertification
''' element, and each entry has its own dataSource attribute and flag.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class ApplianceThirdPartyCertifications

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As ApplianceThirdPartyCertifications_simple

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As ApplianceThirdPartyCertifications_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property

End Class

''' <summary>
''' Positive-integer wrapper whose number is kept as text, with the dataSource attribute on the same
''' element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class IntegerGreaterThanZero

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Held as a String because DataType "integer" is the unbounded XML integer type, which
    ''' XmlSerializer maps to String rather than to a fixed-width number. The setter stores the
    ''' string as given, with no parse or sign check. Code that needs the number must parse the
    ''' string itself, choosing a type wide enough for the values it expects.
    ''' </summary>
    Private valueField As String

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' DataType:="integer" tells the serializer which XML schema type the text has, while the .NET
    ''' value stays a String.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute(DataType:="integer")>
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
''' Double wrapper used for the ceiling fan's label figures. The number is the element text, and
''' dataSource is an attribute beside it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class HPXMLDoubleGreaterThanZero

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' The setter takes any Double as given, zero and negatives included. A fresh instance holds 0
    ''' and writes it, because a Double has no empty state.
    ''' </summary>
    Private valueField As Double

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written as element text rather than a child element, so a label value appears as just its
    ''' number, for example 12.5, between the LabelEnergyUse tags.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As Double
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property

End Class
