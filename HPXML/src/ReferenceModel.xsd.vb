''' <summary>
''' Maps HPXML-namespace XML for skylights, doors, spaces, zones, green-building verification
''' values, weather stations and an earthquake flag onto plain objects that
''' System.Xml.Serialization.XmlSerializer fills on read and walks on write. Every class keeps
''' private fields behind pass-through properties with no logic, so the shape of the XML comes
''' entirely from the serialization attributes. Objects nest from a door list to each door to its
''' annual energy use, and from a zone list to each zone to its space list to each space. The small
''' wrapper classes pair one text value with a dataSource attribute. Every class has the same
''' dataSource and dataSourceSpecified pair, and the attribute is written only when the flag is
''' True.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class EnclosureSkylightsSkylight
    
    ''' <summary>
    ''' Nothing in this field leaves the SystemIdentifier element out on write, because the property
    ''' has no IsNullable setting that would force a nil element.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' This array backs the repeated ExternalResource elements. Both Nothing and a zero-length
    ''' array write no elements, and adding an entry means assigning a new, longer array.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    Private areaField As SurfaceArea
    
    Private countField As IntegerGreaterThanZero
    
    ''' <summary>
    ''' Azimuth and Orientation are stored separately. No code here derives one from the other or
    ''' keeps them consistent, so a caller may set either one, both, or values that disagree.
    ''' </summary>
    Private azimuthField As AzimuthType
    
    Private orientationField As OrientationType
    
    ''' <summary>
    ''' The frame, glass layer, glass type, gas fill and condition fields each serialize as their
    ''' own child element, named after the property because no XmlElementAttribute renames them.
    ''' </summary>
    Private frameTypeField As WindowFrameType
    
    Private glassLayersField As GlassLayers
    
    Private glassTypeField As GlassType
    
    Private gasFillField As GasFill
    
    Private conditionField As WindowCondition
    
    ''' <summary>
    ''' UFactor and SHGC are kept next to the construction fields without any link between them.
    ''' Nothing computes a rating from glass layers or gas fill, so each group is only what the
    ''' caller stored.
    ''' </summary>
    Private uFactorField As UFactor
    
    Private sHGCField As SHGC
    
    Private visibleTransmittanceField As Fraction
    
    ''' <summary>
    ''' This field has no Specified companion, unlike dataSource. Whether the element appears
    ''' depends only on the stored value.
    ''' </summary>
    Private nFRCCertifiedField As HPXMLBoolean
    
    Private thirdPartyCertificationField() As WindowThirdPartyCertification
    
    ''' <summary>
    ''' Film and shading entries use the types named for windows, not types specific to skylights.
    ''' Any change to those EnclosureWindowsWindow types also changes how skylights read and write.
    ''' </summary>
    Private windowFilmField() As EnclosureWindowsWindowWindowFilm
    
    Private exteriorShadingField() As EnclosureWindowsWindowExteriorShading
    
    Private interiorShadingField() As EnclosureWindowsWindowInteriorShading
    
    ''' <summary>
    ''' The insect screen, storm window, moveable insulation and overhang fields also use the window
    ''' types, so skylight XML follows whatever those classes define.
    ''' </summary>
    Private insectScreenField As EnclosureWindowsWindowInsectScreen
    
    Private stormWindowField As EnclosureWindowsWindowStormWindow
    
    Private moveableInsulationField As EnclosureWindowsWindowMoveableInsulation
    
    Private overhangsField As EnclosureWindowsWindowOverhangs
    
    ''' <summary>
    ''' WeatherStripping, LeakinessDescription and PerformanceClass use the same types as the
    ''' matching door fields below, so code handling both classes can share logic for these values.
    ''' </summary>
    Private weatherStrippingField As HPXMLBoolean
    
    Private fractionOperableField As Fraction
    
    Private leakinessDescriptionField As BuildingLeakiness
    
    Private performanceClassField As PerformanceClass
    
    ''' <summary>
    ''' SolarTube and Pitch are independent of the placement fields, and nothing here reads them
    ''' together.
    ''' </summary>
    Private solarTubeField As HPXMLBoolean
    
    Private pitchField As Pitch
    
    ''' <summary>
    ''' Roof and floor references are held as LocalReference values only. Nothing requires exactly
    ''' one of them, resolves either to an object, or checks that the target exists.
    ''' </summary>
    Private attachedToRoofField As LocalReference
    
    Private attachedToFloorField As LocalReference
    
    ''' <summary>
    ''' This field holds the skylight-specific class defined next, not the door's class of the same
    ''' shape. The two types cannot be swapped.
    ''' </summary>
    Private annualEnergyUseField As EnclosureSkylightsSkylightAnnualEnergyUse
    
    ''' <summary>
    ''' The property name is lowercase and has no XmlElementAttribute, so the element is written and
    ''' read as lowercase extension.
    ''' </summary>
    Private extensionField As extensionType
    
    ''' <summary>
    ''' This field holds the value of the dataSource XML attribute. It is written only while
    ''' dataSourceFieldSpecified is True, even if a value has been assigned here.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' The flag defaults to False. A newly built object therefore omits dataSource until a caller
    ''' sets dataSourceSpecified as well, and on read XmlSerializer sets the flag True when the
    ''' attribute is present.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = Value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlElementAttribute on an array property turns each item into a sibling ExternalResource
    ''' element directly under this element, with no wrapping collection element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = Value
        End Set
    End Property
    
    Public Property Area() As SurfaceArea
        Get
            Return Me.areaField
        End Get
        Set
            Me.areaField = Value
        End Set
    End Property
    
    Public Property Count() As IntegerGreaterThanZero
        Get
            Return Me.countField
        End Get
        Set
            Me.countField = Value
        End Set
    End Property
    
    Public Property Azimuth() As AzimuthType
        Get
            Return Me.azimuthField
        End Get
        Set
            Me.azimuthField = Value
        End Set
    End Property
    
    Public Property Orientation() As OrientationType
        Get
            Return Me.orientationField
        End Get
        Set
            Me.orientationField = Value
        End Set
    End Property
    
    Public Property FrameType() As WindowFrameType
        Get
            Return Me.frameTypeField
        End Get
        Set
            Me.frameTypeField = Value
        End Set
    End Property
    
    Public Property GlassLayers() As GlassLayers
        Get
            Return Me.glassLayersField
        End Get
        Set
            Me.glassLayersField = Value
        End Set
    End Property
    
    Public Property GlassType() As GlassType
        Get
            Return Me.glassTypeField
        End Get
        Set
            Me.glassTypeField = Value
        End Set
    End Property
    
    Public Property GasFill() As GasFill
        Get
            Return Me.gasFillField
        End Get
        Set
            Me.gasFillField = Value
        End Set
    End Property
    
    Public Property Condition() As WindowCondition
        Get
            Return Me.conditionField
        End Get
        Set
            Me.conditionField = Value
        End Set
    End Property
    
    Public Property UFactor() As UFactor
        Get
            Return Me.uFactorField
        End Get
        Set
            Me.uFactorField = Value
        End Set
    End Property
    
    Public Property SHGC() As SHGC
        Get
            Return Me.sHGCField
        End Get
        Set
            Me.sHGCField = Value
        End Set
    End Property
    
    Public Property VisibleTransmittance() As Fraction
        Get
            Return Me.visibleTransmittanceField
        End Get
        Set
            Me.visibleTransmittanceField = Value
        End Set
    End Property
    
    Public Property NFRCCertified() As HPXMLBoolean
        Get
            Return Me.nFRCCertifiedField
        End Get
        Set
            Me.nFRCCertifiedField = Value
        End Set
    End Property
    
    ''' <summary>
    ''' The item type here is WindowThirdPartyCertification, so the element name matches the door's
    ''' ThirdPartyCertification while the object types differ.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ThirdPartyCertification")>  _
    Public Property ThirdPartyCertification() As WindowThirdPartyCertification()
        Get
            Return Me.thirdPartyCertificationField
        End Get
        Set
            Me.thirdPartyCertificationField = Value
        End Set
    End Property
    
    ''' <summary>
    ''' On read, the serializer collects every WindowFilm element it finds into this array in
    ''' document order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("WindowFilm")>  _
    Public Property WindowFilm() As EnclosureWindowsWindowWindowFilm()
        Get
            Return Me.windowFilmField
        End Get
        Set
            Me.windowFilmField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("ExteriorShading")>  _
    Public Property ExteriorShading() As EnclosureWindowsWindowExteriorShading()
        Get
            Return Me.exteriorShadingField
        End Get
        Set
            Me.exteriorShadingField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("InteriorShading")>  _
    Public Property InteriorShading() As EnclosureWindowsWindowInteriorShading()
        Get
            Return Me.interiorShadingField
        End Get
        Set
            Me.interiorShadingField = Value
        End Set
    End Property
    
    Public Property InsectScreen() As EnclosureWindowsWindowInsectScreen
        Get
            Return Me.insectScreenField
        End Get
        Set
            Me.insectScreenField = Value
        End Set
    End Property
    
    Public Property StormWindow() As EnclosureWindowsWindowStormWindow
        Get
            Return Me.stormWindowField
        End Get
        Set
            Me.stormWindowField = Value
        End Set
    End Property
    
    Public Property MoveableInsulation() As EnclosureWindowsWindowMoveableInsulation
        Get
            Return Me.moveableInsulationField
        End Get
        Set
            Me.moveableInsulationField = Value
        End Set
    End Property
    
    Public Property Overhangs() As EnclosureWindowsWindowOverhangs
        Get
            Return Me.overhangsField
        End Get
        Set
            Me.overhangsField = Value
        End Set
    End Property
    
    Public Property WeatherStripping() As HPXMLBoolean
        Get
            Return Me.weatherStrippingField
        End Get
        Set
            Me.weatherStrippingField = Value
        End Set
    End Property
    
    Public Property FractionOperable() As Fraction
        Get
            Return Me.fractionOperableField
        End Get
        Set
            Me.fractionOperableField = Value
        End Set
    End Property
    
    Public Property LeakinessDescription() As BuildingLeakiness
        Get
            Return Me.leakinessDescriptionField
        End Get
        Set
            Me.leakinessDescriptionField = Value
        End Set
    End Property
    
    Public Property PerformanceClass() As PerformanceClass
        Get
            Return Me.performanceClassField
        End Get
        Set
            Me.performanceClassField = Value
        End Set
    End Property
    
    Public Property SolarTube() As HPXMLBoolean
        Get
            Return Me.solarTubeField
        End Get
        Set
            Me.solarTubeField = Value
        End Set
    End Property
    
    Public Property Pitch() As Pitch
        Get
            Return Me.pitchField
        End Get
        Set
            Me.pitchField = Value
        End Set
    End Property
    
    Public Property AttachedToRoof() As LocalReference
        Get
            Return Me.attachedToRoofField
        End Get
        Set
            Me.attachedToRoofField = Value
        End Set
    End Property
    
    Public Property AttachedToFloor() As LocalReference
        Get
            Return Me.attachedToFloorField
        End Get
        Set
            Me.attachedToFloorField = Value
        End Set
    End Property
    
    Public Property AnnualEnergyUse() As EnclosureSkylightsSkylightAnnualEnergyUse
        Get
            Return Me.annualEnergyUseField
        End Get
        Set
            Me.annualEnergyUseField = Value
        End Set
    End Property
    
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlAttributeAttribute makes dataSource an attribute on this element, not a child element. It
    ''' takes the property name because no name is given.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnoreAttribute keeps the flag out of the XML. XmlSerializer still links it to dataSource
    ''' through the Specified suffix, so renaming either property silently breaks that link.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            ' Setting this to True while dataSource still holds its default value writes that
            ' default as an attribute instead of omitting it.
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' This is the anonymous XML type of the skylight's AnnualEnergyUse element: one ConsumptionInfo
''' child plus the attribute pair. DebuggerStepThroughAttribute, shared by every class in the file,
''' makes the debugger step over these accessors. DesignerCategory "code" opens the file in the code
''' view.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class EnclosureSkylightsSkylightAnnualEnergyUse
    
    ''' <summary>
    ''' ConsumptionInfoType carries the consumption data. This class adds only the dataSource
    ''' attribute around it.
    ''' </summary>
    Private consumptionInfoField As ConsumptionInfoType
    
    ''' <summary>
    ''' This field works like the skylight's dataSource field: assigning it does nothing to the
    ''' output unless dataSourceFieldSpecified is also True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property ConsumptionInfo() As ConsumptionInfoType
        Get
            Return Me.consumptionInfoField
        End Get
        Set
            Me.consumptionInfoField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' This container holds only the Door list and the attribute pair. An instance with no doors and
''' the flag False serializes as an empty element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class EnclosureDoors
    
    ''' <summary>
    ''' Doors are written and read in array order. Callers that depend on that order must keep it
    ''' when they rebuild the array.
    ''' </summary>
    Private doorField() As EnclosureDoorsDoor
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Each array item becomes a sibling Door element, and the XML has no extra level between this
    ''' container and its doors.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Door")>  _
    Public Property Door() As EnclosureDoorsDoor()
        Get
            Return Me.doorField
        End Get
        Set
            Me.doorField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' This class describes one door. It has the same identifier, resource, count, area and placement
''' fields as the skylight, but replaces the glazing fields with wall attachment, door type and
''' material, storm door and an R-value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class EnclosureDoorsDoor
    
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private externalResourceField() As ExternalResource
    
    ''' <summary>
    ''' The wall is referenced only through a LocalReference value, which is stored as given and
    ''' never looked up here.
    ''' </summary>
    Private attachedToWallField As LocalReference
    
    ''' <summary>
    ''' Count is declared before Area here, which is the reverse of the skylight class. No member
    ''' sets an Order, so the serializer takes element order from member order, and moving
    ''' declarations can reorder the output.
    ''' </summary>
    Private countField As IntegerGreaterThanZero
    
    Private areaField As SurfaceArea
    
    Private azimuthField As AzimuthType
    
    Private orientationField As OrientationType
    
    Private doorTypeField As DoorType
    
    Private doorMaterialField As DoorMaterial
    
    Private weatherStrippingField As HPXMLBoolean
    
    Private stormDoorField As HPXMLBoolean
    
    ''' <summary>
    ''' A door's insulation is stored as an R-value, while the skylight stores UFactor. No
    ''' conversion between the two exists in this code.
    ''' </summary>
    Private rValueField As RValueGreaterThanZero
    
    Private leakinessDescriptionField As BuildingLeakiness
    
    Private performanceClassField As PerformanceClass
    
    ''' <summary>
    ''' The item type is DoorThirdPartyCertifications, not the skylight's
    ''' WindowThirdPartyCertification, so shared handling must deal with two separate types.
    ''' </summary>
    Private thirdPartyCertificationField() As DoorThirdPartyCertifications
    
    ''' <summary>
    ''' This field holds the door-specific energy use class, which has the same members as the
    ''' skylight's but is a separate type.
    ''' </summary>
    Private annualEnergyUseField As EnclosureDoorsDoorAnnualEnergyUse
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = Value
        End Set
    End Property
    
    Public Property AttachedToWall() As LocalReference
        Get
            Return Me.attachedToWallField
        End Get
        Set
            Me.attachedToWallField = Value
        End Set
    End Property
    
    Public Property Count() As IntegerGreaterThanZero
        Get
            Return Me.countField
        End Get
        Set
            Me.countField = Value
        End Set
    End Property
    
    Public Property Area() As SurfaceArea
        Get
            Return Me.areaField
        End Get
        Set
            Me.areaField = Value
        End Set
    End Property
    
    Public Property Azimuth() As AzimuthType
        Get
            Return Me.azimuthField
        End Get
        Set
            Me.azimuthField = Value
        End Set
    End Property
    
    Public Property Orientation() As OrientationType
        Get
            Return Me.orientationField
        End Get
        Set
            Me.orientationField = Value
        End Set
    End Property
    
    ''' <summary>
    ''' The property and its type share the name DoorType. Inside this class, an unqualified
    ''' DoorType in an expression resolves to this property, not to the type.
    ''' </summary>
    Public Property DoorType() As DoorType
        Get
            Return Me.doorTypeField
        End Get
        Set
            Me.doorTypeField = Value
        End Set
    End Property
    
    Public Property DoorMaterial() As DoorMaterial
        Get
            Return Me.doorMaterialField
        End Get
        Set
            Me.doorMaterialField = Value
        End Set
    End Property
    
    Public Property WeatherStripping() As HPXMLBoolean
        Get
            Return Me.weatherStrippingField
        End Get
        Set
            Me.weatherStrippingField = Value
        End Set
    End Property
    
    Public Property StormDoor() As HPXMLBoolean
        Get
            Return Me.stormDoorField
        End Get
        Set
            Me.stormDoorField = Value
        End Set
    End Property
    
    Public Property RValue() As RValueGreaterThanZero
        Get
            Return Me.rValueField
        End Get
        Set
            Me.rValueField = Value
        End Set
    End Property
    
    Public Property LeakinessDescription() As BuildingLeakiness
        Get
            Return Me.leakinessDescriptionField
        End Get
        Set
            Me.leakinessDescriptionField = Value
        End Set
    End Property
    
    Public Property PerformanceClass() As PerformanceClass
        Get
            Return Me.performanceClassField
        End Get
        Set
            Me.performanceClassField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("ThirdPartyCertification")>  _
    Public Property ThirdPartyCertification() As DoorThirdPartyCertifications()
        Get
            Return Me.thirdPartyCertificationField
        End Get
        Set
            Me.thirdPartyCertificationField = Value
        End Set
    End Property
    
    Public Property AnnualEnergyUse() As EnclosureDoorsDoorAnnualEnergyUse
        Get
            Return Me.annualEnergyUseField
        End Get
        Set
            Me.annualEnergyUseField = Value
        End Set
    End Property
    
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' This class is structurally identical to the skylight's AnnualEnergyUse class but is a distinct
''' anonymous type. Moving data between the two means copying ConsumptionInfo and both dataSource
''' members by hand.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class EnclosureDoorsDoorAnnualEnergyUse
    
    ''' <summary>
    ''' This field holds the only child element. Leaving it Nothing makes AnnualEnergyUse serialize
    ''' with no content.
    ''' </summary>
    Private consumptionInfoField As ConsumptionInfoType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property ConsumptionInfo() As ConsumptionInfoType
        Get
            Return Me.consumptionInfoField
        End Get
        Set
            Me.consumptionInfoField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' XmlTypeAttribute without AnonymousType gives this class a named XML type in the HPXML namespace.
''' It is the type a zone's Spaces property holds.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class Spaces
    
    ''' <summary>
    ''' This array holds the Space entries of one zone. Nothing here stops the same SpacesSpace
    ''' object from appearing twice, and it would then be written twice.
    ''' </summary>
    Private spaceField() As SpacesSpace
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Each space is written as a sibling Space element inside this container.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Space")>  _
    Public Property Space() As SpacesSpace()
        Get
            Return Me.spaceField
        End Get
        Set
            Me.spaceField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' This class holds one space within a zone: a name, a bedroom count and three size values, each
''' stored independently.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class SpacesSpace
    
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private externalResourceField() As ExternalResource
    
    Private spaceNameField As HPXMLString
    
    ''' <summary>
    ''' The bedroom count uses a different integer type from the door and skylight Count fields, so
    ''' values do not move between them without conversion.
    ''' </summary>
    Private numberOfBedroomsField As IntegerGreaterThanOrEqualToZero
    
    ''' <summary>
    ''' FloorArea, Volume and CeilingHeight are not tied together. Setting FloorArea to 500 and
    ''' CeilingHeight to 8 leaves Volume as whatever was stored, not 4000.
    ''' </summary>
    Private floorAreaField As SurfaceArea
    
    Private volumeField As Volume
    
    Private ceilingHeightField As LengthMeasurement
    
    Private extensionField As extensionType
    
    ''' <summary>
    ''' As in the other classes, this value reaches the XML only when dataSourceFieldSpecified is
    ''' True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = Value
        End Set
    End Property
    
    Public Property SpaceName() As HPXMLString
        Get
            Return Me.spaceNameField
        End Get
        Set
            Me.spaceNameField = Value
        End Set
    End Property
    
    Public Property NumberOfBedrooms() As IntegerGreaterThanOrEqualToZero
        Get
            Return Me.numberOfBedroomsField
        End Get
        Set
            Me.numberOfBedroomsField = Value
        End Set
    End Property
    
    Public Property FloorArea() As SurfaceArea
        Get
            Return Me.floorAreaField
        End Get
        Set
            Me.floorAreaField = Value
        End Set
    End Property
    
    Public Property Volume() As Volume
        Get
            Return Me.volumeField
        End Get
        Set
            Me.volumeField = Value
        End Set
    End Property
    
    Public Property CeilingHeight() As LengthMeasurement
        Get
            Return Me.ceilingHeightField
        End Get
        Set
            Me.ceilingHeightField = Value
        End Set
    End Property
    
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' This wrapper lets a ZoneType_simple value carry the dataSource attribute. Value becomes the
''' element's text and dataSource an attribute on the same element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class ZoneType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' This field holds the zone kind itself. The other two fields only describe where the value
    ''' came from.
    ''' </summary>
    Private valueField As ZoneType_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlTextAttribute serializes the value as the element's text content. The class declares no
    ''' child elements, so the text is the element's whole content.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As ZoneType_simple
        Get
            Return Me.valueField
        End Get
        Set
            ' Inside Set, Value is the implicit setter parameter, not this property, so the line
            ' stores the incoming value and does not call the property again.
            Me.valueField = Value
        End Set
    End Property
End Class

''' <summary>
''' This named container holds the Zone list. Each zone owns a Spaces container in turn, giving the
''' nesting Zones, Zone, Spaces, Space.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class Zones
    
    ''' <summary>
    ''' The zones are kept as a plain array in document order, and nothing checks their names for
    ''' duplicates.
    ''' </summary>
    Private zoneField() As ZonesZone
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("Zone")>  _
    Public Property Zone() As ZonesZone()
        Get
            Return Me.zoneField
        End Get
        Set
            Me.zoneField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' This class holds one zone: identifiers, a name, a kind wrapper and the spaces it contains.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class ZonesZone
    
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private externalResourceField() As ExternalResource
    
    Private zoneNameField As HPXMLString
    
    ''' <summary>
    ''' This field holds the ZoneType wrapper class, so the zone kind is read through
    ''' ZoneType.Value. The wrapper's dataSource pair is separate from the zone's own pair.
    ''' </summary>
    Private zoneTypeField As ZoneType
    
    ''' <summary>
    ''' When this field is Nothing, no Spaces element is written, so an unset field reads back as
    ''' Nothing rather than as an empty list.
    ''' </summary>
    Private spacesField As Spaces
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = Value
        End Set
    End Property
    
    Public Property ZoneName() As HPXMLString
        Get
            Return Me.zoneNameField
        End Get
        Set
            Me.zoneNameField = Value
        End Set
    End Property
    
    ''' <summary>
    ''' The property shares its name with its type. In expressions inside this class, ZoneType means
    ''' this property, just as Spaces does further down.
    ''' </summary>
    Public Property ZoneType() As ZoneType
        Get
            Return Me.zoneTypeField
        End Get
        Set
            Me.zoneTypeField = Value
        End Set
    End Property
    
    Public Property Spaces() As Spaces
        Get
            Return Me.spacesField
        End Get
        Set
            Me.spacesField = Value
        End Set
    End Property
    
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' This wrapper has the same shape as ZoneType: one text value of type
''' GreenBuildingVerificationStatus_simple plus an optional dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class GreenBuildingVerificationStatus
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' This field holds the text content of the element. Its allowed values come from the
    ''' GreenBuildingVerificationStatus_simple type, not from any check here.
    ''' </summary>
    Private valueField As GreenBuildingVerificationStatus_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
    
    ''' <summary>
    ''' The getter and setter only move the value in and out of valueField. As in the other
    ''' wrappers, the setter's Value is the implicit parameter.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As GreenBuildingVerificationStatus_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = Value
        End Set
    End Property
End Class

''' <summary>
''' This class repeats the status wrapper's pattern but carries a
''' GreenBuildingVerificationSource_simple value, so the two are separate types despite identical
''' members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class GreenBuildingVerificationSource
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As GreenBuildingVerificationSource_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As GreenBuildingVerificationSource_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = Value
        End Set
    End Property
End Class

''' <summary>
''' The third verification wrapper differs from the other two only in its value type,
''' GreenBuildingVerificationType_simple.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class GreenBuildingVerificationType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As GreenBuildingVerificationType_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As GreenBuildingVerificationType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = Value
        End Set
    End Property
End Class

''' <summary>
''' This is the wrapper behind WeatherStation.Use. It pairs a WeatherStationUse_simple text value
''' with the attribute pair.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class WeatherStationUse
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As WeatherStationUse_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As WeatherStationUse_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = Value
        End Set
    End Property
End Class

''' <summary>
''' This is the wrapper behind WeatherStation.Type. Its text value is a WeatherStationType_simple,
''' with the same optional dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class WeatherStationType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As WeatherStationType_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As WeatherStationType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = Value
        End Set
    End Property
End Class

''' <summary>
''' This class is a weather station record with a named XML type. It holds identifiers, name and
''' location text, station codes, and the Type and Use wrappers defined just above.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class WeatherStation
    
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private externalResourceField() As ExternalResource
    
    Private nameField As HPXMLString
    
    Private cityField As HPXMLString
    
    Private stateField As StateCode
    
    ''' <summary>
    ''' WBAN and WMO are both stored as HPXMLString values, so no numeric parsing or formatting
    ''' happens in this class.
    ''' </summary>
    Private wBANField As HPXMLString
    
    Private wMOField As HPXMLString
    
    ''' <summary>
    ''' This field holds a wrapper object, not a bare value, so the station type keeps its own
    ''' dataSource attribute apart from the station's.
    ''' </summary>
    Private typeField As WeatherStationType
    
    Private useField As WeatherStationUse
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = Value
        End Set
    End Property
    
    ''' <summary>
    ''' Name has no IsNullable setting, so a Nothing name is simply left out of the XML, unlike
    ''' City.
    ''' </summary>
    Public Property Name() As HPXMLString
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = Value
        End Set
    End Property
    
    ''' <summary>
    ''' IsNullable:=true makes a Nothing City serialize as an element marked xsi:nil instead of
    ''' being dropped. An xsi:nil City element reads back as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property City() As HPXMLString
        Get
            Return Me.cityField
        End Get
        Set
            Me.cityField = Value
        End Set
    End Property
    
    Public Property State() As StateCode
        Get
            Return Me.stateField
        End Get
        Set
            Me.stateField = Value
        End Set
    End Property
    
    Public Property WBAN() As HPXMLString
        Get
            Return Me.wBANField
        End Get
        Set
            Me.wBANField = Value
        End Set
    End Property
    
    Public Property WMO() As HPXMLString
        Get
            Return Me.wMOField
        End Get
        Set
            Me.wMOField = Value
        End Set
    End Property
    
    ''' <summary>
    ''' The property is named Type, so the element it writes and reads is named Type. Its content
    ''' and dataSource attribute come from the WeatherStationType wrapper.
    ''' </summary>
    Public Property Type() As WeatherStationType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = Value
        End Set
    End Property
    
    ''' <summary>
    ''' Use is nullable like City. Leaving it Nothing writes a nil Use element rather than omitting
    ''' it, which keeps the element present in every serialized station.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Use() As WeatherStationUse
        Get
            Return Me.useField
        End Get
        Set
            Me.useField = Value
        End Set
    End Property
    
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' This wrapper pairs a plain Boolean text value with the attribute pair. It is the only wrapper
''' here whose value is a built-in type and not a _simple type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class EarthquakeZone
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Value defaults to False. A new instance serialized without setting Value therefore writes
    ''' false, and the text is never empty.
    ''' </summary>
    Private valueField As Boolean
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = Value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
    
    ''' <summary>
    ''' The serializer parses the text with XML boolean rules on read, so 1 and 0 are accepted as
    ''' well as true and false. On write it always emits true or false.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As Boolean
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = Value
        End Set
    End Property
End Class
