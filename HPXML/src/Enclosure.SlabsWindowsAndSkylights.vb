' Maps the slab, window and skylight parts of a building enclosure to XML for the XmlSerializer,
' with each class bound to the schema namespace set in its XmlType attribute. The windows and
' skylights containers each hold an array of item objects. Each window holds more objects for
' films, exterior and interior shading, insect screen, storm window, movable insulation, overhangs
' and annual energy use. No member computes anything: every getter returns its backing field and
' every setter stores the value unchecked. The one rule shared by all twelve classes is the
' dataSource and dataSourceSpecified pair, where the flag decides whether the dataSource attribute
' is written.
Option Explicit On
Option Strict On

Imports System.Xml
Imports System.Xml.Serialization
'''<summary>
'''Slab information.
'''</summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureSlabsSlab

    ''' <summary>
    ''' Identifier for the slab. Like the other properties of this class that carry no XML
    ''' attribute, it is written as a child element named after its property. Renaming a property
    ''' therefore changes the XML name, while renaming a private field has no effect on the XML.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType

    ''' <summary>
    ''' The array starts as Nothing. The setter keeps the very array passed in rather than a copy,
    ''' so changing its items later through another reference also changes what this slab
    ''' serializes.
    ''' </summary>
    Private externalResourceField() As ExternalResource

    ''' <summary>
    ''' Stores only the reference value for the space the slab belongs to. Nothing in this class
    ''' resolves it or checks that it matches an existing space.
    ''' </summary>
    Private attachedToSpaceField As LocalReference

    Private interiorAdjacentToField As AdjacentTo

    ''' <summary>
    ''' Area and the five length members that follow are stored independently. Nothing here relates
    ''' one to another, so an exposed perimeter larger than the total perimeter is kept exactly as
    ''' given.
    ''' </summary>
    Private areaField As SurfaceArea

    Private thicknessField As LengthMeasurement

    Private perimeterField As LengthMeasurement

    Private exposedPerimeterField As LengthMeasurement

    Private onGradeExposedPerimeterField As LengthMeasurement

    Private depthBelowGradeField As LengthMeasurement

    Private floorCoveringField As FloorCovering

    ''' <summary>
    ''' The three insulation members are separate objects. A slab may carry any combination of them,
    ''' including none, and each is written only when set.
    ''' </summary>
    Private perimeterInsulationField As SlabPerimeterInsulationInfo

    Private exteriorHorizontalInsulationField As SlabExteriorHorizontalInsulationInfo

    Private underSlabInsulationField As UnderSlabInsulationInfo

    ''' <summary>
    ''' The lowercase property name becomes the element name, so the element written is "extension",
    ''' not "Extension".
    ''' </summary>
    Private extensionField As extensionType

    ''' <summary>
    ''' Backing value for the dataSource attribute. On its own it does not decide whether the
    ''' attribute appears in the output; the flag in the next field does.
    ''' </summary>
    Private dataSourceField As DataSource

    ''' <summary>
    ''' Presence flag for dataSource, exposed through dataSourceSpecified. It is not an XML item
    ''' itself, but runtime serialization under the Serializable attribute copies it along with the
    ''' other private fields.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            ' No validation runs in this setter or in any other setter of these classes. Values of
            ' any size or sign are stored as given.
            Me.systemIdentifierField = value
        End Set
    End Property

    ''' <summary>
    ''' The fixed element name writes each array item as its own "ExternalResource" element directly
    ''' inside the slab element, with no wrapper element. A Nothing or empty array writes none.
    ''' Because the name is pinned here, renaming this property would not change the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")> _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            ' Assignment replaces the whole array. VB arrays cannot grow in place, so adding a
            ' resource means building a larger array and assigning it back.
            Me.externalResourceField = value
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

    Public Property InteriorAdjacentTo() As AdjacentTo
        Get
            Return Me.interiorAdjacentToField
        End Get
        Set
            Me.interiorAdjacentToField = value
        End Set
    End Property

    Public Property Area() As SurfaceArea
        Get
            Return Me.areaField
        End Get
        Set
            Me.areaField = value
        End Set
    End Property

    Public Property Thickness() As LengthMeasurement
        Get
            Return Me.thicknessField
        End Get
        Set
            Me.thicknessField = value
        End Set
    End Property

    Public Property Perimeter() As LengthMeasurement
        Get
            Return Me.perimeterField
        End Get
        Set
            Me.perimeterField = value
        End Set
    End Property

    Public Property ExposedPerimeter() As LengthMeasurement
        Get
            Return Me.exposedPerimeterField
        End Get
        Set
            Me.exposedPerimeterField = value
        End Set
    End Property

    Public Property OnGradeExposedPerimeter() As LengthMeasurement
        Get
            Return Me.onGradeExposedPerimeterField
        End Get
        Set
            Me.onGradeExposedPerimeterField = value
        End Set
    End Property

    Public Property DepthBelowGrade() As LengthMeasurement
        Get
            Return Me.depthBelowGradeField
        End Get
        Set
            Me.depthBelowGradeField = value
        End Set
    End Property

    Public Property FloorCovering() As FloorCovering
        Get
            Return Me.floorCoveringField
        End Get
        Set
            Me.floorCoveringField = value
        End Set
    End Property

    Public Property PerimeterInsulation() As SlabPerimeterInsulationInfo
        Get
            Return Me.perimeterInsulationField
        End Get
        Set
            Me.perimeterInsulationField = value
        End Set
    End Property

    Public Property ExteriorHorizontalInsulation() As SlabExteriorHorizontalInsulationInfo
        Get
            Return Me.exteriorHorizontalInsulationField
        End Get
        Set
            Me.exteriorHorizontalInsulationField = value
        End Set
    End Property

    Public Property UnderSlabInsulation() As UnderSlabInsulationInfo
        Get
            Return Me.underSlabInsulationField
        End Get
        Set
            Me.underSlabInsulationField = value
        End Set
    End Property

    ''' <summary>
    ''' Renaming this property would rename the XML element, because no XmlElement attribute fixes
    ''' its name.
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
    ''' Written as an attribute named dataSource on the slab element itself rather than as a child
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer pairs a Boolean named after another member plus "Specified" with that member.
    ''' When this flag is False the dataSource attribute is left out; when it is True the attribute
    ''' is written. On reading, the flag becomes True if the attribute is present and otherwise
    ''' keeps its default of False. For example, setting dataSource while leaving this False gives
    ''' output with no dataSource attribute. XmlIgnore keeps the flag itself out of the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            ' Setting dataSource does not touch this flag. Code that wants the attribute written
            ' must set this to True itself. Renaming the property breaks the pairing, because the
            ' serializer matches on the property name, not on the field name.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<summary>
'''Window information.
'''</summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureWindows

    ''' <summary>
    ''' Each array item becomes one "Window" element directly under the windows element, written in
    ''' array order. A Nothing or empty array writes no Window elements.
    ''' </summary>
    Private windowField() As EnclosureWindowsWindow

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' The element name is fixed as Window, so the XML name stays the same even if this property is
    ''' renamed.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Window")> _
    Public Property Window() As EnclosureWindowsWindow()
        Get
            Return Me.windowField
        End Get
        Set
            ' There is no add method. Adding a window means building a larger array and assigning
            ' it back here, because the getter hands out the stored array and resizing it creates
            ' a new one.
            Me.windowField = value
        End Set
    End Property

    ''' <summary>
    ''' The dataSource attribute of the windows container, separate from the dataSource that each
    ''' window object in the array holds.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same presence rule as the slab. While this is False, the container's dataSource
    ''' attribute is left out even if a value was assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<summary>
'''Window information.
'''</summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureWindowsWindow

    ''' <summary>
    ''' Each window carries its own identifier. Nothing in the container checks that identifiers are
    ''' unique across the array.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType

    Private externalResourceField() As ExternalResource

    Private areaField As SurfaceArea

    ''' <summary>
    ''' Count is typed IntegerGreaterThanZero, but this class performs no check of its own. Any
    ''' limit on the value depends entirely on that type.
    ''' </summary>
    Private countField As IntegerGreaterThanZero

    ''' <summary>
    ''' Azimuth and Orientation are separate members with no link in this class. Setting one leaves
    ''' the other unchanged, and both may be written together.
    ''' </summary>
    Private azimuthField As AzimuthType

    Private orientationField As OrientationType

    Private frameTypeField As WindowFrameType

    Private glassLayersField As GlassLayers

    Private glassTypeField As GlassType

    Private gasFillField As GasFill

    Private conditionField As WindowCondition

    ''' <summary>
    ''' The U-factor and SHGC are stored as given. The properties expose them under the element
    ''' names UFactor and SHGC, and the casing of the field names does not reach the XML.
    ''' </summary>
    Private uFactorField As UFactor

    Private sHGCField As SHGC

    Private visibleTransmittanceField As Fraction

    Private nFRCCertifiedField As HPXMLBoolean

    ''' <summary>
    ''' This array and the three after it each map to repeated elements. One window can therefore
    ''' list several certifications, films, exterior shadings and interior shadings, written in
    ''' array order.
    ''' </summary>
    Private thirdPartyCertificationField() As WindowThirdPartyCertification

    Private windowFilmField() As EnclosureWindowsWindowWindowFilm

    Private exteriorShadingField() As EnclosureWindowsWindowExteriorShading

    Private interiorShadingField() As EnclosureWindowsWindowInteriorShading

    ''' <summary>
    ''' Unlike the arrays above, the next four members are single objects. A window holds at most
    ''' one insect screen, storm window, movable insulation record and overhang record, and any left
    ''' Nothing writes no element.
    ''' </summary>
    Private insectScreenField As EnclosureWindowsWindowInsectScreen

    Private stormWindowField As EnclosureWindowsWindowStormWindow

    Private moveableInsulationField As EnclosureWindowsWindowMoveableInsulation

    Private overhangsField As EnclosureWindowsWindowOverhangs

    ''' <summary>
    ''' Weather stripping, operable fraction and leakiness are recorded independently. None of them
    ''' is derived from the others here.
    ''' </summary>
    Private weatherStrippingField As HPXMLBoolean

    Private fractionOperableField As Fraction

    Private leakinessDescriptionField As BuildingLeakiness

    Private performanceClassField As PerformanceClass

    Private windowTypeField As WindowType

    ''' <summary>
    ''' The window-to-wall ratio is stored as given. It is not computed here from Area or from the
    ''' wall named in AttachedToWall.
    ''' </summary>
    Private windowtoWallRatioField As Fraction

    ''' <summary>
    ''' Keeps only the reference value for the wall. This class neither resolves it nor checks it
    ''' against any wall.
    ''' </summary>
    Private attachedToWallField As LocalReference

    ''' <summary>
    ''' Nested annual energy use record. It is written as an AnnualEnergyUse element only when this
    ''' field is not Nothing.
    ''' </summary>
    Private annualEnergyUseField As EnclosureWindowsWindowAnnualEnergyUse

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

    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")> _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property

    Public Property Area() As SurfaceArea
        Get
            Return Me.areaField
        End Get
        Set
            Me.areaField = value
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

    Public Property Azimuth() As AzimuthType
        Get
            Return Me.azimuthField
        End Get
        Set
            Me.azimuthField = value
        End Set
    End Property

    Public Property Orientation() As OrientationType
        Get
            Return Me.orientationField
        End Get
        Set
            Me.orientationField = value
        End Set
    End Property

    Public Property FrameType() As WindowFrameType
        Get
            Return Me.frameTypeField
        End Get
        Set
            Me.frameTypeField = value
        End Set
    End Property

    Public Property GlassLayers() As GlassLayers
        Get
            Return Me.glassLayersField
        End Get
        Set
            Me.glassLayersField = value
        End Set
    End Property

    Public Property GlassType() As GlassType
        Get
            Return Me.glassTypeField
        End Get
        Set
            Me.glassTypeField = value
        End Set
    End Property

    Public Property GasFill() As GasFill
        Get
            Return Me.gasFillField
        End Get
        Set
            Me.gasFillField = value
        End Set
    End Property

    Public Property Condition() As WindowCondition
        Get
            Return Me.conditionField
        End Get
        Set
            Me.conditionField = value
        End Set
    End Property

    Public Property UFactor() As UFactor
        Get
            Return Me.uFactorField
        End Get
        Set
            Me.uFactorField = value
        End Set
    End Property

    Public Property SHGC() As SHGC
        Get
            Return Me.sHGCField
        End Get
        Set
            Me.sHGCField = value
        End Set
    End Property

    Public Property VisibleTransmittance() As Fraction
        Get
            Return Me.visibleTransmittanceField
        End Get
        Set
            Me.visibleTransmittanceField = value
        End Set
    End Property

    Public Property NFRCCertified() As HPXMLBoolean
        Get
            Return Me.nFRCCertifiedField
        End Get
        Set
            Me.nFRCCertifiedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("ThirdPartyCertification")> _
    Public Property ThirdPartyCertification() As WindowThirdPartyCertification()
        Get
            Return Me.thirdPartyCertificationField
        End Get
        Set
            Me.thirdPartyCertificationField = value
        End Set
    End Property

    ''' <summary>
    ''' Films repeat as sibling WindowFilm elements inside the window, with no wrapper element
    ''' around them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("WindowFilm")> _
    Public Property WindowFilm() As EnclosureWindowsWindowWindowFilm()
        Get
            Return Me.windowFilmField
        End Get
        Set
            Me.windowFilmField = value
        End Set
    End Property

    ''' <summary>
    ''' Exterior shadings repeat as sibling ExteriorShading elements. Each item carries its own
    ''' summer and winter values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ExteriorShading")> _
    Public Property ExteriorShading() As EnclosureWindowsWindowExteriorShading()
        Get
            Return Me.exteriorShadingField
        End Get
        Set
            Me.exteriorShadingField = value
        End Set
    End Property

    ''' <summary>
    ''' Interior shadings repeat as sibling InteriorShading elements. This property's type is an
    ''' array of the window-level class, not the InteriorShading type used inside that class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("InteriorShading")> _
    Public Property InteriorShading() As EnclosureWindowsWindowInteriorShading()
        Get
            Return Me.interiorShadingField
        End Get
        Set
            Me.interiorShadingField = value
        End Set
    End Property

    Public Property InsectScreen() As EnclosureWindowsWindowInsectScreen
        Get
            Return Me.insectScreenField
        End Get
        Set
            Me.insectScreenField = value
        End Set
    End Property

    Public Property StormWindow() As EnclosureWindowsWindowStormWindow
        Get
            Return Me.stormWindowField
        End Get
        Set
            Me.stormWindowField = value
        End Set
    End Property

    Public Property MoveableInsulation() As EnclosureWindowsWindowMoveableInsulation
        Get
            Return Me.moveableInsulationField
        End Get
        Set
            Me.moveableInsulationField = value
        End Set
    End Property

    Public Property Overhangs() As EnclosureWindowsWindowOverhangs
        Get
            Return Me.overhangsField
        End Get
        Set
            Me.overhangsField = value
        End Set
    End Property

    Public Property WeatherStripping() As HPXMLBoolean
        Get
            Return Me.weatherStrippingField
        End Get
        Set
            Me.weatherStrippingField = value
        End Set
    End Property

    Public Property FractionOperable() As Fraction
        Get
            Return Me.fractionOperableField
        End Get
        Set
            Me.fractionOperableField = value
        End Set
    End Property

    Public Property LeakinessDescription() As BuildingLeakiness
        Get
            Return Me.leakinessDescriptionField
        End Get
        Set
            Me.leakinessDescriptionField = value
        End Set
    End Property

    Public Property PerformanceClass() As PerformanceClass
        Get
            Return Me.performanceClassField
        End Get
        Set
            Me.performanceClassField = value
        End Set
    End Property

    Public Property WindowType() As WindowType
        Get
            Return Me.windowTypeField
        End Get
        Set
            Me.windowTypeField = value
        End Set
    End Property

    Public Property WindowtoWallRatio() As Fraction
        Get
            Return Me.windowtoWallRatioField
        End Get
        Set
            Me.windowtoWallRatioField = value
        End Set
    End Property

    Public Property AttachedToWall() As LocalReference
        Get
            Return Me.attachedToWallField
        End Get
        Set
            Me.attachedToWallField = value
        End Set
    End Property

    Public Property AnnualEnergyUse() As EnclosureWindowsWindowAnnualEnergyUse
        Get
            Return Me.annualEnergyUseField
        End Get
        Set
            Me.annualEnergyUseField = value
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
    ''' The dataSource attribute of this window element. Each nested object in the window keeps its
    ''' own separate dataSource pair.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' While this flag is False, the window's dataSource attribute is omitted regardless of the
    ''' dataSource value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<summary>
'''Window film.
'''</summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureWindowsWindowWindowFilm

    Private systemIdentifierField As SystemIdentifiersInfoType

    Private externalResourceField() As ExternalResource

    ''' <summary>
    ''' The shading coefficient is the only measured value a film record holds. The other members
    ''' are identifier, external resources, extension and the dataSource pair.
    ''' </summary>
    Private shadingCoefficientField As Fraction

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Same presence rule as the other classes. The film's dataSource attribute is written only
    ''' while this flag is True.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")> _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property

    Public Property ShadingCoefficient() As Fraction
        Get
            Return Me.shadingCoefficientField
        End Get
        Set
            Me.shadingCoefficientField = value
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

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<summary>
'''Exterior solar shading.
'''</summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureWindowsWindowExteriorShading

    Private systemIdentifierField As SystemIdentifiersInfoType

    Private externalResourceField() As ExternalResource

    ''' <summary>
    ''' Type is written as an element named "Type" and holds the ExteriorShading kind. The window
    ''' property of the same name holds arrays of this class, not values of that type.
    ''' </summary>
    Private typeField As ExteriorShading

    ''' <summary>
    ''' Fractions covered and shading coefficients are kept as four independent per-season fields.
    ''' Nothing here combines them into one effective value or falls back from winter to summer.
    ''' </summary>
    Private summerFractionCoveredField As Fraction

    Private winterFractionCoveredField As Fraction

    Private summerShadingCoefficientField As Fraction

    Private winterShadingCoefficientField As Fraction

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Presence flag for this shading record's own dataSource attribute, separate from the window's
    ''' flag.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")> _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property

    Public Property Type() As ExteriorShading
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property

    Public Property SummerFractionCovered() As Fraction
        Get
            Return Me.summerFractionCoveredField
        End Get
        Set
            Me.summerFractionCoveredField = value
        End Set
    End Property

    Public Property WinterFractionCovered() As Fraction
        Get
            Return Me.winterFractionCoveredField
        End Get
        Set
            Me.winterFractionCoveredField = value
        End Set
    End Property

    Public Property SummerShadingCoefficient() As Fraction
        Get
            Return Me.summerShadingCoefficientField
        End Get
        Set
            Me.summerShadingCoefficientField = value
        End Set
    End Property

    Public Property WinterShadingCoefficient() As Fraction
        Get
            Return Me.winterShadingCoefficientField
        End Get
        Set
            Me.winterShadingCoefficientField = value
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

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<summary>
'''Interior solar shading.
'''</summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureWindowsWindowInteriorShading

    Private systemIdentifierField As SystemIdentifiersInfoType

    Private externalResourceField() As ExternalResource

    ''' <summary>
    ''' Holds the InteriorShading kind. The window property named InteriorShading is a different
    ''' member whose type is an array of this class.
    ''' </summary>
    Private typeField As InteriorShading

    ''' <summary>
    ''' The blinds open-or-closed setting is recorded separately for summer and winter. It is
    ''' independent of the covered fractions and shading coefficients stored after it.
    ''' </summary>
    Private blindsSummerClosedOrOpenField As BlindsClosedOrOpen

    Private blindsWinterClosedOrOpenField As BlindsClosedOrOpen

    Private summerFractionCoveredField As Fraction

    Private winterFractionCoveredField As Fraction

    Private summerShadingCoefficientField As Fraction

    Private winterShadingCoefficientField As Fraction

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    ''' <summary>
    ''' While this is False, the interior shading record writes no dataSource attribute.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")> _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property

    Public Property Type() As InteriorShading
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property

    Public Property BlindsSummerClosedOrOpen() As BlindsClosedOrOpen
        Get
            Return Me.blindsSummerClosedOrOpenField
        End Get
        Set
            Me.blindsSummerClosedOrOpenField = value
        End Set
    End Property

    Public Property BlindsWinterClosedOrOpen() As BlindsClosedOrOpen
        Get
            Return Me.blindsWinterClosedOrOpenField
        End Get
        Set
            Me.blindsWinterClosedOrOpenField = value
        End Set
    End Property

    Public Property SummerFractionCovered() As Fraction
        Get
            Return Me.summerFractionCoveredField
        End Get
        Set
            Me.summerFractionCoveredField = value
        End Set
    End Property

    Public Property WinterFractionCovered() As Fraction
        Get
            Return Me.winterFractionCoveredField
        End Get
        Set
            Me.winterFractionCoveredField = value
        End Set
    End Property

    Public Property SummerShadingCoefficient() As Fraction
        Get
            Return Me.summerShadingCoefficientField
        End Get
        Set
            Me.summerShadingCoefficientField = value
        End Set
    End Property

    Public Property WinterShadingCoefficient() As Fraction
        Get
            Return Me.winterShadingCoefficientField
        End Get
        Set
            Me.winterShadingCoefficientField = value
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

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<summary>
'''Insect screen.
'''</summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureWindowsWindowInsectScreen

    Private systemIdentifierField As SystemIdentifiersInfoType

    Private externalResourceField() As ExternalResource

    ''' <summary>
    ''' Location uses the StormLocation type, the same type the storm window uses for its own
    ''' location. The two values are still stored separately.
    ''' </summary>
    Private locationField As StormLocation

    Private screenMaterialField As ScreenMaterial

    ''' <summary>
    ''' Seasonal covered fractions and shading coefficients for the screen. They are stored apart
    ''' from any shading records on the window.
    ''' </summary>
    Private summerFractionCoveredField As Fraction

    Private winterFractionCoveredField As Fraction

    Private summerShadingCoefficientField As Fraction

    Private winterShadingCoefficientField As Fraction

    ''' <summary>
    ''' Uses WindowCondition, the same type as the window's own Condition, but the value is not
    ''' copied from or shared with the window.
    ''' </summary>
    Private conditionField As WindowCondition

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

    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")> _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property

    Public Property Location() As StormLocation
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property

    Public Property ScreenMaterial() As ScreenMaterial
        Get
            Return Me.screenMaterialField
        End Get
        Set
            Me.screenMaterialField = value
        End Set
    End Property

    Public Property SummerFractionCovered() As Fraction
        Get
            Return Me.summerFractionCoveredField
        End Get
        Set
            Me.summerFractionCoveredField = value
        End Set
    End Property

    Public Property WinterFractionCovered() As Fraction
        Get
            Return Me.winterFractionCoveredField
        End Get
        Set
            Me.winterFractionCoveredField = value
        End Set
    End Property

    Public Property SummerShadingCoefficient() As Fraction
        Get
            Return Me.summerShadingCoefficientField
        End Get
        Set
            Me.summerShadingCoefficientField = value
        End Set
    End Property

    Public Property WinterShadingCoefficient() As Fraction
        Get
            Return Me.winterShadingCoefficientField
        End Get
        Set
            Me.winterShadingCoefficientField = value
        End Set
    End Property

    Public Property Condition() As WindowCondition
        Get
            Return Me.conditionField
        End Get
        Set
            Me.conditionField = value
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

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<summary>
'''Storm window.
'''</summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureWindowsWindowStormWindow

    Private systemIdentifierField As SystemIdentifiersInfoType

    Private externalResourceField() As ExternalResource

    ''' <summary>
    ''' Glazing material, glass type and frame type describe the storm unit itself. GlassType and
    ''' FrameType reuse the window's types but are not copied from the window.
    ''' </summary>
    Private glazingMaterialField As GlazingMaterial

    Private glassTypeField As GlassType

    Private frameTypeField As WindowFrameType

    Private locationField As StormLocation

    ''' <summary>
    ''' The operable fraction of the storm unit. It is stored separately from the window's own
    ''' FractionOperable.
    ''' </summary>
    Private fractionOperableField As Fraction

    Private conditionField As WindowCondition

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Presence flag for the storm window's dataSource attribute.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")> _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property

    Public Property GlazingMaterial() As GlazingMaterial
        Get
            Return Me.glazingMaterialField
        End Get
        Set
            Me.glazingMaterialField = value
        End Set
    End Property

    Public Property GlassType() As GlassType
        Get
            Return Me.glassTypeField
        End Get
        Set
            Me.glassTypeField = value
        End Set
    End Property

    Public Property FrameType() As WindowFrameType
        Get
            Return Me.frameTypeField
        End Get
        Set
            Me.frameTypeField = value
        End Set
    End Property

    Public Property Location() As StormLocation
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property

    Public Property FractionOperable() As Fraction
        Get
            Return Me.fractionOperableField
        End Get
        Set
            Me.fractionOperableField = value
        End Set
    End Property

    Public Property Condition() As WindowCondition
        Get
            Return Me.conditionField
        End Get
        Set
            Me.conditionField = value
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

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<summary>
'''Window movable insulation.
'''</summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureWindowsWindowMoveableInsulation

    Private systemIdentifierField As SystemIdentifiersInfoType

    Private externalResourceField() As ExternalResource

    ''' <summary>
    ''' The R-value is the only thermal value this record holds.
    ''' </summary>
    Private rValueField As RValue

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

    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")> _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property

    Public Property RValue() As RValue
        Get
            Return Me.rValueField
        End Get
        Set
            Me.rValueField = value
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

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<summary>
'''Window overhangs.
'''</summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureWindowsWindowOverhangs

    ''' <summary>
    ''' Overhangs carry no identifier, external resources or extension element. They hold only three
    ''' lengths and the dataSource pair.
    ''' </summary>
    Private depthField As LengthMeasurement

    ''' <summary>
    ''' The two distances and the depth are stored as given. Nothing here orders, compares or
    ''' derives them from one another.
    ''' </summary>
    Private distanceToTopOfWindowField As LengthMeasurement

    Private distanceToBottomOfWindowField As LengthMeasurement

    Private dataSourceField As DataSource

    ''' <summary>
    ''' While this is False, the overhang element is written without a dataSource attribute.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Public Property Depth() As LengthMeasurement
        Get
            Return Me.depthField
        End Get
        Set
            Me.depthField = value
        End Set
    End Property

    Public Property DistanceToTopOfWindow() As LengthMeasurement
        Get
            Return Me.distanceToTopOfWindowField
        End Get
        Set
            Me.distanceToTopOfWindowField = value
        End Set
    End Property

    Public Property DistanceToBottomOfWindow() As LengthMeasurement
        Get
            Return Me.distanceToBottomOfWindowField
        End Get
        Set
            Me.distanceToBottomOfWindowField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<summary>
'''Annual energy use.
'''</summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureWindowsWindowAnnualEnergyUse

    ''' <summary>
    ''' Holds a single consumption record. Around it, the class adds only the dataSource attribute
    ''' pair.
    ''' </summary>
    Private consumptionInfoField As ConsumptionInfoType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property ConsumptionInfo() As ConsumptionInfoType
        Get
            Return Me.consumptionInfoField
        End Get
        Set
            Me.consumptionInfoField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<summary>
'''Skylight information.
'''</summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="http://hpxmlonline.com/2023/09")> _
Public Class EnclosureSkylights

    ''' <summary>
    ''' Follows the same container pattern as the windows container. Each item is written as a
    ''' repeated Skylight element in array order, and a Nothing or empty array writes none.
    ''' </summary>
    Private skylightField() As EnclosureSkylightsSkylight

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    <System.Xml.Serialization.XmlElementAttribute("Skylight")> _
    Public Property Skylight() As EnclosureSkylightsSkylight()
        Get
            Return Me.skylightField
        End Get
        Set
            ' Assignment replaces the whole skylight array. Adding an item means assigning a
            ' larger array.
            Me.skylightField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    ''' <summary>
    ''' While this is False, the skylights container's dataSource attribute is left out even if
    ''' dataSource holds a value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class
