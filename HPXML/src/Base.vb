Imports System.ComponentModel
Imports System.Xml
Imports System.Xml.Serialization


''' <summary>
''' Roof item class. AnonymousType:=True marks its schema type as declared inline, so the class name
''' is not used as an XML type name; the element name comes from the parent property holding the
''' object. Serializable also allows runtime serialization, and DebuggerStepThrough makes the
''' debugger pass over these one-line accessors instead of stepping into them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureRoofsRoof

    ''' <summary>
    ''' The backing fields are Private, so XmlSerializer ignores them and works only through the
    ''' public properties below. The fields are declared in the same order as those properties.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType

    ''' <summary>
    ''' Array backing field. Both Nothing and a zero-length array produce no ExternalResource
    ''' elements when written.
    ''' </summary>
    Private externalResourceField() As ExternalResource

    Private attachedToSpaceField As LocalReference

    ''' <summary>
    ''' A roof records only its interior neighbour. Rim joists, walls, foundation walls and floors
    ''' also carry an ExteriorAdjacentTo value.
    ''' </summary>
    Private interiorAdjacentToField As AdjacentTo

    Private areaField As SurfaceArea

    Private orientationField As OrientationType

    ''' <summary>
    ''' Orientation and Azimuth are stored separately. Nothing here keeps them consistent, so
    ''' updating one leaves the other as it was.
    ''' </summary>
    Private azimuthField As AzimuthType

    Private roofTypeField As RoofType

    Private roofColorField As WallAndRoofColor

    Private solarAbsorptanceField As SolarAbsorptance

    Private emittanceField As Emittance

    Private interiorFinishField As InteriorFinishInfo

    ''' <summary>
    ''' Rafters uses StudProperties, the same type walls use for Studs and floors use for
    ''' FloorJoists. A change to that type therefore alters the framing data of every such surface.
    ''' </summary>
    Private raftersField As StudProperties

    Private deckTypeField As DeckType

    Private pitchField As Pitch

    ''' <summary>
    ''' The three radiant-barrier fields are independent. Setting a location or grade does not set
    ''' RadiantBarrier, and clearing RadiantBarrier leaves the other two in place.
    ''' </summary>
    Private radiantBarrierField As HPXMLBoolean

    Private radiantBarrierLocationField As RadiantBarrierLocation

    Private radiantBarrierGradeField As InsulationGrade

    Private insulationField As InsulationInfo

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Boolean defaults to False, so a newly constructed roof writes no dataSource attribute until
    ''' this flag is raised.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Child elements are written in the order these properties are declared. Moving a property
    ''' changes the element order and can make the output fail validation against a schema that
    ''' fixes that order.
    ''' </summary>
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set(value As SystemIdentifiersInfoType)
            Me.systemIdentifierField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlElementAttribute on an array flattens it: each entry becomes its own ExternalResource
    ''' element directly under the roof, with no wrapping list element. The setter keeps the
    ''' caller's array reference rather than a copy, so later edits to that array appear here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")> _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set(value As ExternalResource())
            Me.externalResourceField = value
        End Set
    End Property

    ''' <summary>
    ''' Stores a LocalReference rather than the space object itself, so nothing in this class checks
    ''' that the referenced space exists.
    ''' </summary>
    Public Property AttachedToSpace() As LocalReference
        Get
            Return Me.attachedToSpaceField
        End Get
        Set(value As LocalReference)
            Me.attachedToSpaceField = value
        End Set
    End Property

    Public Property InteriorAdjacentTo() As AdjacentTo
        Get
            Return Me.interiorAdjacentToField
        End Get
        Set(value As AdjacentTo)
            Me.interiorAdjacentToField = value
        End Set
    End Property

    ''' <summary>
    ''' Area is held as given; no other roof property is derived from it or checked against it.
    ''' </summary>
    Public Property Area() As SurfaceArea
        Get
            Return Me.areaField
        End Get
        Set(value As SurfaceArea)
            Me.areaField = value
        End Set
    End Property

    Public Property Orientation() As OrientationType
        Get
            Return Me.orientationField
        End Get
        Set(value As OrientationType)
            Me.orientationField = value
        End Set
    End Property

    Public Property Azimuth() As AzimuthType
        Get
            Return Me.azimuthField
        End Get
        Set(value As AzimuthType)
            Me.azimuthField = value
        End Set
    End Property

    ''' <summary>
    ''' The property and its type share the name RoofType, which VB permits. The element name is
    ''' taken from the property, so renaming the property also renames the XML element.
    ''' </summary>
    Public Property RoofType() As RoofType
        Get
            Return Me.roofTypeField
        End Get
        Set(value As RoofType)
            Me.roofTypeField = value
        End Set
    End Property

    ''' <summary>
    ''' The roof stores its colour under RoofColor, while rim joists and walls use the same
    ''' WallAndRoofColor type under a property named Color. The element names therefore differ
    ''' between surfaces.
    ''' </summary>
    Public Property RoofColor() As WallAndRoofColor
        Get
            Return Me.roofColorField
        End Get
        Set(value As WallAndRoofColor)
            Me.roofColorField = value
        End Set
    End Property

    ''' <summary>
    ''' SolarAbsorptance is not derived from RoofColor or Emittance; each of the three is written
    ''' only as assigned.
    ''' </summary>
    Public Property SolarAbsorptance() As SolarAbsorptance
        Get
            Return Me.solarAbsorptanceField
        End Get
        Set(value As SolarAbsorptance)
            Me.solarAbsorptanceField = value
        End Set
    End Property

    Public Property Emittance() As Emittance
        Get
            Return Me.emittanceField
        End Get
        Set(value As Emittance)
            Me.emittanceField = value
        End Set
    End Property

    Public Property InteriorFinish() As InteriorFinishInfo
        Get
            Return Me.interiorFinishField
        End Get
        Set(value As InteriorFinishInfo)
            Me.interiorFinishField = value
        End Set
    End Property

    Public Property Rafters() As StudProperties
        Get
            Return Me.raftersField
        End Get
        Set(value As StudProperties)
            Me.raftersField = value
        End Set
    End Property

    ''' <summary>
    ''' DeckType and Pitch appear only on roofs among the surfaces shown here.
    ''' </summary>
    Public Property DeckType() As DeckType
        Get
            Return Me.deckTypeField
        End Get
        Set(value As DeckType)
            Me.deckTypeField = value
        End Set
    End Property

    Public Property Pitch() As Pitch
        Get
            Return Me.pitchField
        End Get
        Set(value As Pitch)
            Me.pitchField = value
        End Set
    End Property

    Public Property RadiantBarrier() As HPXMLBoolean
        Get
            Return Me.radiantBarrierField
        End Get
        Set(value As HPXMLBoolean)
            Me.radiantBarrierField = value
        End Set
    End Property

    ''' <summary>
    ''' Among the surfaces here, only the roof carries RadiantBarrierLocation; walls and floors have
    ''' a barrier flag and grade but no location.
    ''' </summary>
    Public Property RadiantBarrierLocation() As RadiantBarrierLocation
        Get
            Return Me.radiantBarrierLocationField
        End Get
        Set(value As RadiantBarrierLocation)
            Me.radiantBarrierLocationField = value
        End Set
    End Property

    Public Property RadiantBarrierGrade() As InsulationGrade
        Get
            Return Me.radiantBarrierGradeField
        End Get
        Set(value As InsulationGrade)
            Me.radiantBarrierGradeField = value
        End Set
    End Property

    Public Property Insulation() As InsulationInfo
        Get
            Return Me.insulationField
        End Get
        Set(value As InsulationInfo)
            Me.insulationField = value
        End Set
    End Property

    ''' <summary>
    ''' The lowercase property name yields a lowercase extension element, because the serializer
    ''' uses the property name verbatim as the element name.
    ''' </summary>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set(value As extensionType)
            Me.extensionField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlAttributeAttribute writes dataSource as an attribute on the roof element rather than as a
    ''' child element, named exactly as the property is.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' Follows the XmlSerializer name-plus-Specified convention. When this flag is False the
    ''' dataSource attribute is omitted on write, even if a value was assigned. On read, the
    ''' serializer sets the flag to True when the attribute is present. XmlIgnoreAttribute keeps the
    ''' flag itself out of the XML. For example, assigning dataSource alone and serializing yields a
    ''' roof element with no dataSource attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class



''' <summary>
''' Container for rim joists. Its own dataSource is separate from the one on each RimJoist, so
''' setting it here does not mark the items.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureRimJoists

    ''' <summary>
    ''' Nothing here yields a RimJoists element with no RimJoist children.
    ''' </summary>
    Private rimJoistField() As EnclosureRimJoistsRimJoist

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Array order is XML order. A two-entry array writes two RimJoist siblings, index 0 first, and
    ''' reading rebuilds the array in document order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("RimJoist")> _
    Public Property RimJoist() As EnclosureRimJoistsRimJoist()
        Get
            Return Me.rimJoistField
        End Get
        Set(value As EnclosureRimJoistsRimJoist())
            Me.rimJoistField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class



''' <summary>
''' Rim joist item class. Unlike a roof, it records both sides' adjacency, a Perimeter, and its own
''' nested AnnualEnergyUse object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureRimJoistsRimJoist

    Private systemIdentifierField As SystemIdentifiersInfoType

    Private externalResourceField() As ExternalResource

    Private attachedToSpaceField As LocalReference

    ''' <summary>
    ''' ExteriorAdjacentTo and InteriorAdjacentTo are separate values, and nothing stops both from
    ''' naming the same kind of space.
    ''' </summary>
    Private exteriorAdjacentToField As AdjacentTo

    Private interiorAdjacentToField As AdjacentTo

    Private areaField As SurfaceArea

    Private orientationField As OrientationType

    Private azimuthField As AzimuthType

    ''' <summary>
    ''' Perimeter and Area are both stored as supplied. Neither is computed from the other; for
    ''' example, a perimeter of 120 leaves Area unset unless it is assigned.
    ''' </summary>
    Private perimeterField As LengthMeasurement

    Private sidingField As Siding

    Private colorField As WallAndRoofColor

    Private solarAbsorptanceField As SolarAbsorptance

    Private emittanceField As Emittance

    Private insulationField As InsulationInfo

    ''' <summary>
    ''' Joist framing for a rim joist reuses StudProperties, the same type the roof uses for
    ''' Rafters.
    ''' </summary>
    Private floorJoistsField As StudProperties

    ''' <summary>
    ''' Typed as the rim-joist-specific AnnualEnergyUse class. That class has the same shape as the
    ''' wall version but is a distinct type, so an instance of one cannot be assigned to the other.
    ''' </summary>
    Private annualEnergyUseField As EnclosureRimJoistsRimJoistAnnualEnergyUse

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set(value As SystemIdentifiersInfoType)
            Me.systemIdentifierField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")> _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set(value As ExternalResource())
            Me.externalResourceField = value
        End Set
    End Property

    Public Property AttachedToSpace() As LocalReference
        Get
            Return Me.attachedToSpaceField
        End Get
        Set(value As LocalReference)
            Me.attachedToSpaceField = value
        End Set
    End Property

    Public Property ExteriorAdjacentTo() As AdjacentTo
        Get
            Return Me.exteriorAdjacentToField
        End Get
        Set(value As AdjacentTo)
            Me.exteriorAdjacentToField = value
        End Set
    End Property

    Public Property InteriorAdjacentTo() As AdjacentTo
        Get
            Return Me.interiorAdjacentToField
        End Get
        Set(value As AdjacentTo)
            Me.interiorAdjacentToField = value
        End Set
    End Property

    Public Property Area() As SurfaceArea
        Get
            Return Me.areaField
        End Get
        Set(value As SurfaceArea)
            Me.areaField = value
        End Set
    End Property

    Public Property Orientation() As OrientationType
        Get
            Return Me.orientationField
        End Get
        Set(value As OrientationType)
            Me.orientationField = value
        End Set
    End Property

    Public Property Azimuth() As AzimuthType
        Get
            Return Me.azimuthField
        End Get
        Set(value As AzimuthType)
            Me.azimuthField = value
        End Set
    End Property

    Public Property Perimeter() As LengthMeasurement
        Get
            Return Me.perimeterField
        End Get
        Set(value As LengthMeasurement)
            Me.perimeterField = value
        End Set
    End Property

    Public Property Siding() As Siding
        Get
            Return Me.sidingField
        End Get
        Set(value As Siding)
            Me.sidingField = value
        End Set
    End Property

    Public Property Color() As WallAndRoofColor
        Get
            Return Me.colorField
        End Get
        Set(value As WallAndRoofColor)
            Me.colorField = value
        End Set
    End Property

    Public Property SolarAbsorptance() As SolarAbsorptance
        Get
            Return Me.solarAbsorptanceField
        End Get
        Set(value As SolarAbsorptance)
            Me.solarAbsorptanceField = value
        End Set
    End Property

    Public Property Emittance() As Emittance
        Get
            Return Me.emittanceField
        End Get
        Set(value As Emittance)
            Me.emittanceField = value
        End Set
    End Property

    Public Property Insulation() As InsulationInfo
        Get
            Return Me.insulationField
        End Get
        Set(value As InsulationInfo)
            Me.insulationField = value
        End Set
    End Property

    Public Property FloorJoists() As StudProperties
        Get
            Return Me.floorJoistsField
        End Get
        Set(value As StudProperties)
            Me.floorJoistsField = value
        End Set
    End Property

    ''' <summary>
    ''' Left as Nothing, this property writes no AnnualEnergyUse element; setting it writes one
    ''' element holding a ConsumptionInfo child.
    ''' </summary>
    Public Property AnnualEnergyUse() As EnclosureRimJoistsRimJoistAnnualEnergyUse
        Get
            Return Me.annualEnergyUseField
        End Get
        Set(value As EnclosureRimJoistsRimJoistAnnualEnergyUse)
            Me.annualEnergyUseField = value
        End Set
    End Property

    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set(value As extensionType)
            Me.extensionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class



''' <summary>
''' Wraps a single ConsumptionInfo value together with its own dataSource attribute, for use only
''' under a rim joist.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureRimJoistsRimJoistAnnualEnergyUse

    Private consumptionInfoField As ConsumptionInfoType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property ConsumptionInfo() As ConsumptionInfoType
        Get
            Return Me.consumptionInfoField
        End Get
        Set(value As ConsumptionInfoType)
            ' Value with a capital V is the same setter parameter declared as value, because VB
            ' identifiers are case-insensitive.
            Me.consumptionInfoField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class



''' <summary>
''' Container for walls, with the same shape as the rim-joist container: one flattened item array
''' plus a dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureWalls

    Private wallField() As EnclosureWallsWall

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Each array entry becomes a Wall element directly under the Walls element, in array order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Wall")> _
    Public Property Wall() As EnclosureWallsWall()
        Get
            Return Me.wallField
        End Get
        Set(value As EnclosureWallsWall())
            Me.wallField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class


''' <summary>
''' Wall item class. It adds AtticWallType, WallType, Thickness, Studs and Siding to the shared
''' surface properties, and it lacks the roof-only Rafters, DeckType, Pitch and
''' RadiantBarrierLocation.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureWallsWall

    Private systemIdentifierField As SystemIdentifiersInfoType

    Private externalResourceField() As ExternalResource

    Private attachedToSpaceField As LocalReference

    Private exteriorAdjacentToField As AdjacentTo

    Private interiorAdjacentToField As AdjacentTo

    ''' <summary>
    ''' AtticWallType and WallType are independent fields. Both may be set on the same wall, and
    ''' neither is cleared when the other is assigned.
    ''' </summary>
    Private atticWallTypeField As AtticWallType

    Private wallTypeField As WallType

    ''' <summary>
    ''' Thickness is a LengthMeasurement, the same type foundation walls use for Length, Height,
    ''' Thickness and DepthBelowGrade.
    ''' </summary>
    Private thicknessField As LengthMeasurement

    Private areaField As SurfaceArea

    Private orientationField As OrientationType

    Private azimuthField As AzimuthType

    ''' <summary>
    ''' Studs gives the framing for the wall itself; foundation walls keep theirs under
    ''' InteriorStuds instead.
    ''' </summary>
    Private studsField As StudProperties

    Private sidingField As Siding

    Private colorField As WallAndRoofColor

    Private solarAbsorptanceField As SolarAbsorptance

    Private emittanceField As Emittance

    Private interiorFinishField As InteriorFinishInfo

    Private radiantBarrierField As HPXMLBoolean

    Private radiantBarrierGradeField As InsulationGrade

    Private insulationField As InsulationInfo

    ''' <summary>
    ''' Uses the wall-specific AnnualEnergyUse class, declared below.
    ''' </summary>
    Private annualEnergyUseField As EnclosureWallsWallAnnualEnergyUse

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set(value As SystemIdentifiersInfoType)
            Me.systemIdentifierField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")> _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set(value As ExternalResource())
            Me.externalResourceField = Value
        End Set
    End Property

    Public Property AttachedToSpace() As LocalReference
        Get
            Return Me.attachedToSpaceField
        End Get
        Set(value As LocalReference)
            Me.attachedToSpaceField = Value
        End Set
    End Property

    Public Property ExteriorAdjacentTo() As AdjacentTo
        Get
            Return Me.exteriorAdjacentToField
        End Get
        Set(value As AdjacentTo)
            Me.exteriorAdjacentToField = Value
        End Set
    End Property

    Public Property InteriorAdjacentTo() As AdjacentTo
        Get
            Return Me.interiorAdjacentToField
        End Get
        Set(value As AdjacentTo)
            Me.interiorAdjacentToField = Value
        End Set
    End Property

    ''' <summary>
    ''' Serialized as an AtticWallType element whenever the serializer chooses to write it; the
    ''' class does not tie it to the adjacency values above.
    ''' </summary>
    Public Property AtticWallType() As AtticWallType
        Get
            Return Me.atticWallTypeField
        End Get
        Set(value As AtticWallType)
            Me.atticWallTypeField = Value
        End Set
    End Property

    Public Property WallType() As WallType
        Get
            Return Me.wallTypeField
        End Get
        Set(value As WallType)
            Me.wallTypeField = Value
        End Set
    End Property

    Public Property Thickness() As LengthMeasurement
        Get
            Return Me.thicknessField
        End Get
        Set(value As LengthMeasurement)
            Me.thicknessField = Value
        End Set
    End Property

    Public Property Area() As SurfaceArea
        Get
            Return Me.areaField
        End Get
        Set(value As SurfaceArea)
            Me.areaField = Value
        End Set
    End Property

    Public Property Orientation() As OrientationType
        Get
            Return Me.orientationField
        End Get
        Set(value As OrientationType)
            Me.orientationField = Value
        End Set
    End Property

    Public Property Azimuth() As AzimuthType
        Get
            Return Me.azimuthField
        End Get
        Set(value As AzimuthType)
            Me.azimuthField = Value
        End Set
    End Property

    Public Property Studs() As StudProperties
        Get
            Return Me.studsField
        End Get
        Set(value As StudProperties)
            Me.studsField = Value
        End Set
    End Property

    Public Property Siding() As Siding
        Get
            Return Me.sidingField
        End Get
        Set(value As Siding)
            Me.sidingField = Value
        End Set
    End Property

    Public Property Color() As WallAndRoofColor
        Get
            Return Me.colorField
        End Get
        Set(value As WallAndRoofColor)
            Me.colorField = Value
        End Set
    End Property

    Public Property SolarAbsorptance() As SolarAbsorptance
        Get
            Return Me.solarAbsorptanceField
        End Get
        Set(value As SolarAbsorptance)
            Me.solarAbsorptanceField = Value
        End Set
    End Property

    Public Property Emittance() As Emittance
        Get
            Return Me.emittanceField
        End Get
        Set(value As Emittance)
            Me.emittanceField = Value
        End Set
    End Property

    Public Property InteriorFinish() As InteriorFinishInfo
        Get
            Return Me.interiorFinishField
        End Get
        Set(value As InteriorFinishInfo)
            Me.interiorFinishField = Value
        End Set
    End Property

    ''' <summary>
    ''' Set independently of RadiantBarrierGrade; the grade is written even when this flag property
    ''' is left unset.
    ''' </summary>
    Public Property RadiantBarrier() As HPXMLBoolean
        Get
            Return Me.radiantBarrierField
        End Get
        Set(value As HPXMLBoolean)
            Me.radiantBarrierField = Value
        End Set
    End Property

    Public Property RadiantBarrierGrade() As InsulationGrade
        Get
            Return Me.radiantBarrierGradeField
        End Get
        Set(value As InsulationGrade)
            Me.radiantBarrierGradeField = Value
        End Set
    End Property

    Public Property Insulation() As InsulationInfo
        Get
            Return Me.insulationField
        End Get
        Set(value As InsulationInfo)
            Me.insulationField = Value
        End Set
    End Property

    Public Property AnnualEnergyUse() As EnclosureWallsWallAnnualEnergyUse
        Get
            Return Me.annualEnergyUseField
        End Get
        Set(value As EnclosureWallsWallAnnualEnergyUse)
            Me.annualEnergyUseField = Value
        End Set
    End Property

    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set(value As extensionType)
            Me.extensionField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class



''' <summary>
''' Wall counterpart of the rim joist energy-use wrapper: one ConsumptionInfo plus a dataSource
''' attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureWallsWallAnnualEnergyUse

    Private consumptionInfoField As ConsumptionInfoType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property ConsumptionInfo() As ConsumptionInfoType
        Get
            Return Me.consumptionInfoField
        End Get
        Set(value As ConsumptionInfoType)
            Me.consumptionInfoField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            ' Lowercase value here and Value elsewhere in this file name the same parameter, since
            ' VB is case-insensitive.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Container for foundation walls: a flattened FoundationWall array plus its own dataSource
''' attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureFoundationWalls

    Private foundationWallField() As EnclosureFoundationWallsFoundationWall

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Each entry becomes a FoundationWall element; Nothing writes the container with no
    ''' FoundationWall children.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("FoundationWall")> _
    Public Property FoundationWall() As EnclosureFoundationWallsFoundationWall()
        Get
            Return Me.foundationWallField
        End Get
        Set(value As EnclosureFoundationWallsFoundationWall())
            Me.foundationWallField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class


''' <summary>
''' Foundation wall item class. Beyond the shared surface properties it records Length, Height,
''' DepthBelowGrade, a second local reference to a foundation, and its own insulation type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureFoundationWallsFoundationWall

    Private systemIdentifierField As SystemIdentifiersInfoType

    Private externalResourceField() As ExternalResource

    Private attachedToSpaceField As LocalReference

    Private exteriorAdjacentToField As AdjacentTo

    Private interiorAdjacentToField As AdjacentTo

    ''' <summary>
    ''' A property named Type writes an element named Type, holding a FoundationWallType value.
    ''' </summary>
    Private typeField As FoundationWallType

    ''' <summary>
    ''' Length, Height and Area are stored separately, and Area is not computed. For example, Length
    ''' 40 and Height 8 do not set Area to 320; it stays unset unless it is assigned.
    ''' </summary>
    Private lengthField As LengthMeasurement

    Private heightField As LengthMeasurement

    Private areaField As SurfaceArea

    Private orientationField As OrientationType

    Private azimuthField As AzimuthType

    Private thicknessField As LengthMeasurement

    ''' <summary>
    ''' No check relates DepthBelowGrade to Height, so a depth greater than the height is accepted
    ''' as given.
    ''' </summary>
    Private depthBelowGradeField As LengthMeasurement

    ''' <summary>
    ''' A second LocalReference besides AttachedToSpace. Like that one, it stores only the reference
    ''' and does not verify that its target exists.
    ''' </summary>
    Private adjacentToFoundationField As LocalReference

    ''' <summary>
    ''' Framing here is named InteriorStuds, not Studs, so the XML element name differs from the
    ''' wall's Studs element even though both use StudProperties.
    ''' </summary>
    Private interiorStudsField As StudProperties

    Private interiorFinishField As InteriorFinishInfo

    ''' <summary>
    ''' Typed as FoundationWallInsulationInfo rather than the InsulationInfo used by roofs, rim
    ''' joists, walls and floors, so those insulation objects cannot be assigned here.
    ''' </summary>
    Private insulationField As FoundationWallInsulationInfo

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set(value As SystemIdentifiersInfoType)
            Me.systemIdentifierField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")> _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set(value As ExternalResource())
            Me.externalResourceField = Value
        End Set
    End Property

    Public Property AttachedToSpace() As LocalReference
        Get
            Return Me.attachedToSpaceField
        End Get
        Set(value As LocalReference)
            Me.attachedToSpaceField = Value
        End Set
    End Property

    Public Property ExteriorAdjacentTo() As AdjacentTo
        Get
            Return Me.exteriorAdjacentToField
        End Get
        Set(value As AdjacentTo)
            Me.exteriorAdjacentToField = Value
        End Set
    End Property

    Public Property InteriorAdjacentTo() As AdjacentTo
        Get
            Return Me.interiorAdjacentToField
        End Get
        Set(value As AdjacentTo)
            Me.interiorAdjacentToField = Value
        End Set
    End Property

    Public Property Type() As FoundationWallType
        Get
            Return Me.typeField
        End Get
        Set(value As FoundationWallType)
            Me.typeField = Value
        End Set
    End Property

    Public Property Length() As LengthMeasurement
        Get
            Return Me.lengthField
        End Get
        Set(value As LengthMeasurement)
            Me.lengthField = Value
        End Set
    End Property

    Public Property Height() As LengthMeasurement
        Get
            Return Me.heightField
        End Get
        Set(value As LengthMeasurement)
            Me.heightField = Value
        End Set
    End Property

    Public Property Area() As SurfaceArea
        Get
            Return Me.areaField
        End Get
        Set(value As SurfaceArea)
            Me.areaField = Value
        End Set
    End Property

    Public Property Orientation() As OrientationType
        Get
            Return Me.orientationField
        End Get
        Set(value As OrientationType)
            Me.orientationField = Value
        End Set
    End Property

    Public Property Azimuth() As AzimuthType
        Get
            Return Me.azimuthField
        End Get
        Set(value As AzimuthType)
            Me.azimuthField = Value
        End Set
    End Property

    Public Property Thickness() As LengthMeasurement
        Get
            Return Me.thicknessField
        End Get
        Set(value As LengthMeasurement)
            Me.thicknessField = Value
        End Set
    End Property

    Public Property DepthBelowGrade() As LengthMeasurement
        Get
            Return Me.depthBelowGradeField
        End Get
        Set(value As LengthMeasurement)
            Me.depthBelowGradeField = Value
        End Set
    End Property

    Public Property AdjacentToFoundation() As LocalReference
        Get
            Return Me.adjacentToFoundationField
        End Get
        Set(value As LocalReference)
            Me.adjacentToFoundationField = Value
        End Set
    End Property

    Public Property InteriorStuds() As StudProperties
        Get
            Return Me.interiorStudsField
        End Get
        Set(value As StudProperties)
            Me.interiorStudsField = Value
        End Set
    End Property

    Public Property InteriorFinish() As InteriorFinishInfo
        Get
            Return Me.interiorFinishField
        End Get
        Set(value As InteriorFinishInfo)
            Me.interiorFinishField = Value
        End Set
    End Property

    Public Property Insulation() As FoundationWallInsulationInfo
        Get
            Return Me.insulationField
        End Get
        Set(value As FoundationWallInsulationInfo)
            Me.insulationField = Value
        End Set
    End Property

    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set(value As extensionType)
            Me.extensionField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class


''' <summary>
''' Container for floors, shaped like the other containers: one flattened item array plus a
''' dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureFloors

    Private floorField() As EnclosureFloorsFloor

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Each entry is written as a Floor sibling element in array order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Floor")> _
    Public Property Floor() As EnclosureFloorsFloor()
        Get
            Return Me.floorField
        End Get
        Set(value As EnclosureFloorsFloor())
            Me.floorField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' Floor item class. It records whether the surface acts as floor or ceiling, its framing as joists
''' or trusses, and its covering. It has no orientation, azimuth or energy-use properties.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureFloorsFloor

    Private systemIdentifierField As SystemIdentifiersInfoType

    Private externalResourceField() As ExternalResource

    Private attachedToSpaceField As LocalReference

    Private exteriorAdjacentToField As AdjacentTo

    Private interiorAdjacentToField As AdjacentTo

    ''' <summary>
    ''' FloorOrCeiling is a separate value from FloorType; nothing here derives one from the other.
    ''' </summary>
    Private floorOrCeilingField As FloorOrCeiling

    Private floorTypeField As FloorType

    ''' <summary>
    ''' FloorJoists and FloorTrusses are both StudProperties and are independent. Both can be set on
    ''' one floor, and each is written under its own element name.
    ''' </summary>
    Private floorJoistsField As StudProperties

    Private floorTrussesField As StudProperties

    ''' <summary>
    ''' FloorCovering appears only on floors among the surfaces shown.
    ''' </summary>
    Private floorCoveringField As FloorCovering

    Private areaField As SurfaceArea

    Private interiorFinishField As InteriorFinishInfo

    Private radiantBarrierField As HPXMLBoolean

    Private radiantBarrierGradeField As InsulationGrade

    ''' <summary>
    ''' Uses the general InsulationInfo type shared with roofs, rim joists and walls, not the
    ''' foundation-wall insulation type.
    ''' </summary>
    Private insulationField As InsulationInfo

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set(value As SystemIdentifiersInfoType)
            Me.systemIdentifierField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")> _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set(value As ExternalResource())
            Me.externalResourceField = Value
        End Set
    End Property

    Public Property AttachedToSpace() As LocalReference
        Get
            Return Me.attachedToSpaceField
        End Get
        Set(value As LocalReference)
            Me.attachedToSpaceField = Value
        End Set
    End Property

    Public Property ExteriorAdjacentTo() As AdjacentTo
        Get
            Return Me.exteriorAdjacentToField
        End Get
        Set(value As AdjacentTo)
            Me.exteriorAdjacentToField = Value
        End Set
    End Property

    Public Property InteriorAdjacentTo() As AdjacentTo
        Get
            Return Me.interiorAdjacentToField
        End Get
        Set(value As AdjacentTo)
            Me.interiorAdjacentToField = Value
        End Set
    End Property

    Public Property FloorOrCeiling() As FloorOrCeiling
        Get
            Return Me.floorOrCeilingField
        End Get
        Set(value As FloorOrCeiling)
            Me.floorOrCeilingField = Value
        End Set
    End Property

    Public Property FloorType() As FloorType
        Get
            Return Me.floorTypeField
        End Get
        Set(value As FloorType)
            Me.floorTypeField = Value
        End Set
    End Property

    Public Property FloorJoists() As StudProperties
        Get
            Return Me.floorJoistsField
        End Get
        Set(value As StudProperties)
            Me.floorJoistsField = Value
        End Set
    End Property

    Public Property FloorTrusses() As StudProperties
        Get
            Return Me.floorTrussesField
        End Get
        Set(value As StudProperties)
            Me.floorTrussesField = Value
        End Set
    End Property

    Public Property FloorCovering() As FloorCovering
        Get
            Return Me.floorCoveringField
        End Get
        Set(value As FloorCovering)
            Me.floorCoveringField = Value
        End Set
    End Property

    Public Property Area() As SurfaceArea
        Get
            Return Me.areaField
        End Get
        Set(value As SurfaceArea)
            Me.areaField = Value
        End Set
    End Property

    Public Property InteriorFinish() As InteriorFinishInfo
        Get
            Return Me.interiorFinishField
        End Get
        Set(value As InteriorFinishInfo)
            Me.interiorFinishField = Value
        End Set
    End Property

    Public Property RadiantBarrier() As HPXMLBoolean
        Get
            Return Me.radiantBarrierField
        End Get
        Set(value As HPXMLBoolean)
            Me.radiantBarrierField = Value
        End Set
    End Property

    Public Property RadiantBarrierGrade() As InsulationGrade
        Get
            Return Me.radiantBarrierGradeField
        End Get
        Set(value As InsulationGrade)
            Me.radiantBarrierGradeField = Value
        End Set
    End Property

    Public Property Insulation() As InsulationInfo
        Get
            Return Me.insulationField
        End Get
        Set(value As InsulationInfo)
            Me.insulationField = Value
        End Set
    End Property

    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set(value As extensionType)
            Me.extensionField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class


''' <summary>
''' Container for slabs, shaped like the other containers in this file.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureSlabs

    ''' <summary>
    ''' Each array entry is written as a Slab element directly under the Slabs element; a Nothing
    ''' array writes none.
    ''' </summary>
    Private slabField() As EnclosureSlabsSlab

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    <System.Xml.Serialization.XmlElementAttribute("Slab")> _
    Public Property Slab() As EnclosureSlabsSlab()
        Get
            Return Me.slabField
        End Get
        Set(value As EnclosureSlabsSlab())
            Me.slabField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            Me.dataSourceField = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts False, so the container's dataSource attribute is omitted until this flag is set to
    ''' True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dataSourceFieldSpecified = Value
        End Set
    End Property
End Class
