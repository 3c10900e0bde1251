' Maps the rim joist, wall, window, window frame and window overhang elements of an HPXML
' enclosure onto .NET objects that XmlSerializer reads and writes in the 2014/6 HPXML namespace.
' Each class keeps every element in a private backing field behind a pass-through property, with
' no checks or computation, so the serializer sees exactly what a caller assigned. Optional
' value-typed elements are paired with an XmlIgnore Boolean named with a Specified suffix. That
' flag decides whether the element is written and records whether it was read. A window names its
' frame material through EnclosureWindowFrameType, whose single Item holds one of seven frame
' element objects. It holds its shading geometry in an EnclosureWindowOverhangs object.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Partial Public Class EnclosureRimJoist
    
    ''' <summary>
    ''' Reference-typed elements like this one need no Specified flag: XmlSerializer skips them on
    ''' write while they are Nothing and leaves them Nothing on read when the element is absent.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private attachedToSpaceField As LocalReference
    
    ''' <summary>
    ''' The enum value alone cannot show that the element was absent, so
    ''' exteriorAdjacentToFieldSpecified carries that fact separately.
    ''' </summary>
    Private exteriorAdjacentToField As AdjacentTo
    
    Private exteriorAdjacentToFieldSpecified As Boolean
    
    Private interiorAdjacentToField As AdjacentTo
    
    Private interiorAdjacentToFieldSpecified As Boolean
    
    ''' <summary>
    ''' Defaults to 0, so a rim joist never given an area and one read from XML without an Area
    ''' element both report 0 here. Only areaFieldSpecified tells them apart.
    ''' </summary>
    Private areaField As Double
    
    Private areaFieldSpecified As Boolean
    
    Private insulationField As InsulationInfo
    
    ''' <summary>
    ''' Uses the same StudProperties type as the wall's Studs, so a change to that type alters both
    ''' the rim joist and the wall output.
    ''' </summary>
    Private floorJoistsField As StudProperties
    
    Private annualEnergyUseField As EnclosureRimJoistAnnualEnergyUse
    
    ''' <summary>
    ''' With no XmlElement override, the lower-case property name becomes the element name
    ''' "extension" as written.
    ''' </summary>
    Private extensionField As extensionType
    
    ''' <summary>
    ''' XmlSerializer emits child elements in the order the properties are declared here. Moving a
    ''' property reorders the output, which a schema sequence check may then reject.
    ''' </summary>
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = value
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
    
    ''' <summary>
    ''' Assigning a value here does not by itself put ExteriorAdjacentTo in the output;
    ''' ExteriorAdjacentToSpecified must also be True.
    ''' </summary>
    Public Property ExteriorAdjacentTo() As AdjacentTo
        Get
            Return Me.exteriorAdjacentToField
        End Get
        Set
            Me.exteriorAdjacentToField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag out of the XML. XmlSerializer matches the Specified suffix to
    ''' ExteriorAdjacentTo, writing that element only when the flag is True and setting the flag
    ''' True when it reads the element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ExteriorAdjacentToSpecified() As Boolean
        Get
            Return Me.exteriorAdjacentToFieldSpecified
        End Get
        Set
            Me.exteriorAdjacentToFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of ExteriorAdjacentTo: each side has its own flag, so one side can be written
    ''' without the other.
    ''' </summary>
    Public Property InteriorAdjacentTo() As AdjacentTo
        Get
            Return Me.interiorAdjacentToField
        End Get
        Set
            Me.interiorAdjacentToField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property InteriorAdjacentToSpecified() As Boolean
        Get
            Return Me.interiorAdjacentToFieldSpecified
        End Get
        Set
            Me.interiorAdjacentToFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: Area = 120 with AreaSpecified left False writes no Area element. Setting
    ''' AreaSpecified = True makes the output contain an Area element with text 120.
    ''' </summary>
    Public Property Area() As Double
        Get
            Return Me.areaField
        End Get
        Set
            Me.areaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' After reading a rim joist that has no Area element, this stays False and Area stays 0.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AreaSpecified() As Boolean
        Get
            Return Me.areaFieldSpecified
        End Get
        Set
            Me.areaFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds a reference, not a copy: assigning one InsulationInfo object to two surfaces makes
    ''' both serialize the same content, and a change made through either shows in both.
    ''' </summary>
    Public Property Insulation() As InsulationInfo
        Get
            Return Me.insulationField
        End Get
        Set
            Me.insulationField = value
        End Set
    End Property
    
    Public Property FloorJoists() As StudProperties
        Get
            Return Me.floorJoistsField
        End Get
        Set
            Me.floorJoistsField = value
        End Set
    End Property
    
    Public Property AnnualEnergyUse() As EnclosureRimJoistAnnualEnergyUse
        Get
            Return Me.annualEnergyUseField
        End Get
        Set
            Me.annualEnergyUseField = value
        End Set
    End Property
    
    ''' <summary>
    ''' While Nothing, no extension element is written for this rim joist.
    ''' </summary>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Partial Public Class EnclosureWall
    
    ''' <summary>
    ''' The wall repeats the rim joist's identifier, space reference and adjacency members with the
    ''' same presence rules. It then adds construction, geometry and finish members.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private attachedToSpaceField As LocalReference
    
    Private exteriorAdjacentToField As AdjacentTo
    
    Private exteriorAdjacentToFieldSpecified As Boolean
    
    Private interiorAdjacentToField As AdjacentTo
    
    Private interiorAdjacentToFieldSpecified As Boolean
    
    ''' <summary>
    ''' No Specified flag accompanies this member, so whether it is written depends only on its own
    ''' value.
    ''' </summary>
    Private wallTypeField As WallType
    
    ''' <summary>
    ''' A thickness of 0 is written only if thicknessFieldSpecified is True, so a caller that must
    ''' record a real zero has to set the flag explicitly.
    ''' </summary>
    Private thicknessField As Double
    
    Private thicknessFieldSpecified As Boolean
    
    Private areaField As Double
    
    Private areaFieldSpecified As Boolean
    
    ''' <summary>
    ''' Orientation and azimuth are stored independently and nothing here checks that they agree. A
    ''' wall can carry an Orientation and an Azimuth that point different ways, and both are written
    ''' as given.
    ''' </summary>
    Private orientationField As OrientationType
    
    Private orientationFieldSpecified As Boolean
    
    ''' <summary>
    ''' Held as text even though the element is an integer; Nothing means the Azimuth element is
    ''' omitted, since no Specified flag exists for it.
    ''' </summary>
    Private azimuthField As String
    
    ''' <summary>
    ''' Nothing means no Studs element; an empty StudProperties object still produces a Studs
    ''' element.
    ''' </summary>
    Private studsField As StudProperties
    
    ''' <summary>
    ''' Siding and color follow the value-plus-flag pattern: the enum field always holds some value,
    ''' and the paired flag decides whether it reaches the XML.
    ''' </summary>
    Private sidingField As Siding
    
    Private sidingFieldSpecified As Boolean
    
    Private colorField As WallAndRoofColor
    
    Private colorFieldSpecified As Boolean
    
    Private insulationField As InsulationInfo
    
    Private annualEnergyUseField As EnclosureWallAnnualEnergyUse
    
    Private extensionField As extensionType
    
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = value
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
    
    Public Property ExteriorAdjacentTo() As AdjacentTo
        Get
            Return Me.exteriorAdjacentToField
        End Get
        Set
            Me.exteriorAdjacentToField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ExteriorAdjacentToSpecified() As Boolean
        Get
            Return Me.exteriorAdjacentToFieldSpecified
        End Get
        Set
            Me.exteriorAdjacentToFieldSpecified = value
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
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property InteriorAdjacentToSpecified() As Boolean
        Get
            Return Me.interiorAdjacentToFieldSpecified
        End Get
        Set
            Me.interiorAdjacentToFieldSpecified = value
        End Set
    End Property
    
    Public Property WallType() As WallType
        Get
            Return Me.wallTypeField
        End Get
        Set
            Me.wallTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored exactly as assigned; no unit conversion or range check happens on get or set.
    ''' </summary>
    Public Property Thickness() As Double
        Get
            Return Me.thicknessField
        End Get
        Set
            Me.thicknessField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ThicknessSpecified() As Boolean
        Get
            Return Me.thicknessFieldSpecified
        End Get
        Set
            Me.thicknessFieldSpecified = value
        End Set
    End Property
    
    Public Property Area() As Double
        Get
            Return Me.areaField
        End Get
        Set
            Me.areaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AreaSpecified() As Boolean
        Get
            Return Me.areaFieldSpecified
        End Get
        Set
            Me.areaFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting Orientation also requires OrientationSpecified = True, or the element is dropped on
    ''' write.
    ''' </summary>
    Public Property Orientation() As OrientationType
        Get
            Return Me.orientationField
        End Get
        Set
            Me.orientationField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OrientationSpecified() As Boolean
        Get
            Return Me.orientationFieldSpecified
        End Get
        Set
            Me.orientationFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType "integer" maps to the unbounded xs:integer, so the value is kept as a String rather
    ''' than a .NET numeric type. Callers must parse it themselves, for example Integer.Parse("270")
    ''' gives 270.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
    Public Property Azimuth() As String
        Get
            Return Me.azimuthField
        End Get
        Set
            Me.azimuthField = value
        End Set
    End Property
    
    Public Property Studs() As StudProperties
        Get
            Return Me.studsField
        End Get
        Set
            Me.studsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written only together with SidingSpecified = True; after a read, SidingSpecified False means
    ''' the document had no Siding element.
    ''' </summary>
    Public Property Siding() As Siding
        Get
            Return Me.sidingField
        End Get
        Set
            Me.sidingField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SidingSpecified() As Boolean
        Get
            Return Me.sidingFieldSpecified
        End Get
        Set
            Me.sidingFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern as Siding, with ColorSpecified controlling presence.
    ''' </summary>
    Public Property Color() As WallAndRoofColor
        Get
            Return Me.colorField
        End Get
        Set
            Me.colorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ColorSpecified() As Boolean
        Get
            Return Me.colorFieldSpecified
        End Get
        Set
            Me.colorFieldSpecified = value
        End Set
    End Property
    
    Public Property Insulation() As InsulationInfo
        Get
            Return Me.insulationField
        End Get
        Set
            Me.insulationField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each surface class uses its own annual-energy-use type, so rim joist, wall and window energy
    ''' data are not interchangeable objects.
    ''' </summary>
    Public Property AnnualEnergyUse() As EnclosureWallAnnualEnergyUse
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Partial Public Class EnclosureWindow
    
    ''' <summary>
    ''' Window members cover size, count, facing, glazing build-up, thermal ratings, shading,
    ''' operation and the wall it belongs to.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private areaField As Double
    
    Private areaFieldSpecified As Boolean
    
    ''' <summary>
    ''' Like Azimuth, the count is an integer element held as text; Nothing omits it.
    ''' </summary>
    Private quantityField As String
    
    Private azimuthField As String
    
    Private orientationField As OrientationType
    
    Private orientationFieldSpecified As Boolean
    
    ''' <summary>
    ''' A reference to the frame wrapper; Nothing omits FrameType entirely, while an object with no
    ''' Item writes an empty FrameType element.
    ''' </summary>
    Private frameTypeField As EnclosureWindowFrameType
    
    Private glassLayersField As GlassLayers
    
    Private glassLayersFieldSpecified As Boolean
    
    Private glassTypeField As GlassType
    
    Private glassTypeFieldSpecified As Boolean
    
    Private gasFillField As GasFill
    
    Private gasFillFieldSpecified As Boolean
    
    Private treatmentsField As Treatments
    
    Private treatmentsFieldSpecified As Boolean
    
    Private conditionField As WindowCondition
    
    Private conditionFieldSpecified As Boolean
    
    ''' <summary>
    ''' U-factor and SHGC are plain Doubles with no range enforcement; a value such as 1.2 for SHGC
    ''' is written unchanged.
    ''' </summary>
    Private uFactorField As Double
    
    Private uFactorFieldSpecified As Boolean
    
    Private sHGCField As Double
    
    Private sHGCFieldSpecified As Boolean
    
    ''' <summary>
    ''' A Boolean with a flag gives three states: flag False means no element, flag True writes true
    ''' or false.
    ''' </summary>
    Private nFRCCertifiedField As Boolean
    
    Private nFRCCertifiedFieldSpecified As Boolean
    
    ''' <summary>
    ''' An array rather than a single value, so a window can list any number of certifications.
    ''' </summary>
    Private thirdPartyCertificationField() As WindowThirdPartyCertification
    
    Private visibleTransmittanceField As Double
    
    Private visibleTransmittanceFieldSpecified As Boolean
    
    Private interiorShadingField As InteriorShading
    
    Private interiorShadingFieldSpecified As Boolean
    
    ''' <summary>
    ''' Separate from InteriorShading: either can be written without the other, and nothing relates
    ''' the factor to the chosen shading kind.
    ''' </summary>
    Private interiorShadingFactorField As Double
    
    Private interiorShadingFactorFieldSpecified As Boolean
    
    Private exteriorShadingField As ExteriorShading
    
    Private exteriorShadingFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nothing means no Overhangs element is written.
    ''' </summary>
    Private overhangsField As EnclosureWindowOverhangs
    
    ''' <summary>
    ''' Weather stripping and operability use the same three-state Boolean-plus-flag pattern as NFRC
    ''' certification.
    ''' </summary>
    Private weatherStrippingField As Boolean
    
    Private weatherStrippingFieldSpecified As Boolean
    
    Private operableField As Boolean
    
    Private operableFieldSpecified As Boolean
    
    Private movableInsulationRValueField As Double
    
    Private movableInsulationRValueFieldSpecified As Boolean
    
    ''' <summary>
    ''' Held on the window itself; no code here computes it from window and wall areas.
    ''' </summary>
    Private windowtoWallRatioField As Double
    
    Private windowtoWallRatioFieldSpecified As Boolean
    
    ''' <summary>
    ''' Links the window to a wall by reference, but this class neither resolves the reference nor
    ''' checks that the wall exists.
    ''' </summary>
    Private attachedToWallField As LocalReference
    
    Private annualEnergyUseField As EnclosureWindowAnnualEnergyUse
    
    Private extensionField As extensionType
    
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = value
        End Set
    End Property
    
    Public Property Area() As Double
        Get
            Return Me.areaField
        End Get
        Set
            Me.areaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AreaSpecified() As Boolean
        Get
            Return Me.areaFieldSpecified
        End Get
        Set
            Me.areaFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: Quantity = "4" writes a Quantity element with text 4. Quantity = Nothing writes
    ''' none, because no Specified flag exists for it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
    Public Property Quantity() As String
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
    Public Property Azimuth() As String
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
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OrientationSpecified() As Boolean
        Get
            Return Me.orientationFieldSpecified
        End Get
        Set
            Me.orientationFieldSpecified = value
        End Set
    End Property
    
    Public Property FrameType() As EnclosureWindowFrameType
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
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GlassLayersSpecified() As Boolean
        Get
            Return Me.glassLayersFieldSpecified
        End Get
        Set
            Me.glassLayersFieldSpecified = value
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
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GlassTypeSpecified() As Boolean
        Get
            Return Me.glassTypeFieldSpecified
        End Get
        Set
            Me.glassTypeFieldSpecified = value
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
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GasFillSpecified() As Boolean
        Get
            Return Me.gasFillFieldSpecified
        End Get
        Set
            Me.gasFillFieldSpecified = value
        End Set
    End Property
    
    Public Property Treatments() As Treatments
        Get
            Return Me.treatmentsField
        End Get
        Set
            Me.treatmentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TreatmentsSpecified() As Boolean
        Get
            Return Me.treatmentsFieldSpecified
        End Get
        Set
            Me.treatmentsFieldSpecified = value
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
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ConditionSpecified() As Boolean
        Get
            Return Me.conditionFieldSpecified
        End Get
        Set
            Me.conditionFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written only when UFactorSpecified is True; a read that leaves that flag False means the
    ''' document gave no U-factor, even though UFactor reads as 0.
    ''' </summary>
    Public Property UFactor() As Double
        Get
            Return Me.uFactorField
        End Get
        Set
            Me.uFactorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UFactorSpecified() As Boolean
        Get
            Return Me.uFactorFieldSpecified
        End Get
        Set
            Me.uFactorFieldSpecified = value
        End Set
    End Property
    
    Public Property SHGC() As Double
        Get
            Return Me.sHGCField
        End Get
        Set
            Me.sHGCField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SHGCSpecified() As Boolean
        Get
            Return Me.sHGCFieldSpecified
        End Get
        Set
            Me.sHGCFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: NFRCCertified = False with NFRCCertifiedSpecified = True writes false explicitly,
    ''' while leaving the flag False omits the element.
    ''' </summary>
    Public Property NFRCCertified() As Boolean
        Get
            Return Me.nFRCCertifiedField
        End Get
        Set
            Me.nFRCCertifiedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NFRCCertifiedSpecified() As Boolean
        Get
            Return Me.nFRCCertifiedFieldSpecified
        End Get
        Set
            Me.nFRCCertifiedFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Naming the element with XmlElement and no XmlArray writes each entry as a repeated
    ''' ThirdPartyCertification sibling, with no wrapper element. An array of two produces two
    ''' adjacent elements; Nothing produces none.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ThirdPartyCertification")>  _
    Public Property ThirdPartyCertification() As WindowThirdPartyCertification()
        Get
            Return Me.thirdPartyCertificationField
        End Get
        Set
            Me.thirdPartyCertificationField = value
        End Set
    End Property
    
    Public Property VisibleTransmittance() As Double
        Get
            Return Me.visibleTransmittanceField
        End Get
        Set
            Me.visibleTransmittanceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property VisibleTransmittanceSpecified() As Boolean
        Get
            Return Me.visibleTransmittanceFieldSpecified
        End Get
        Set
            Me.visibleTransmittanceFieldSpecified = value
        End Set
    End Property
    
    Public Property InteriorShading() As InteriorShading
        Get
            Return Me.interiorShadingField
        End Get
        Set
            Me.interiorShadingField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property InteriorShadingSpecified() As Boolean
        Get
            Return Me.interiorShadingFieldSpecified
        End Get
        Set
            Me.interiorShadingFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flagged separately from InteriorShading, so setting one flag does not make the other element
    ''' appear.
    ''' </summary>
    Public Property InteriorShadingFactor() As Double
        Get
            Return Me.interiorShadingFactorField
        End Get
        Set
            Me.interiorShadingFactorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property InteriorShadingFactorSpecified() As Boolean
        Get
            Return Me.interiorShadingFactorFieldSpecified
        End Get
        Set
            Me.interiorShadingFactorFieldSpecified = value
        End Set
    End Property
    
    Public Property ExteriorShading() As ExteriorShading
        Get
            Return Me.exteriorShadingField
        End Get
        Set
            Me.exteriorShadingField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ExteriorShadingSpecified() As Boolean
        Get
            Return Me.exteriorShadingFieldSpecified
        End Get
        Set
            Me.exteriorShadingFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The overhang object is shared by reference, like Insulation on the surfaces.
    ''' </summary>
    Public Property Overhangs() As EnclosureWindowOverhangs
        Get
            Return Me.overhangsField
        End Get
        Set
            Me.overhangsField = value
        End Set
    End Property
    
    Public Property WeatherStripping() As Boolean
        Get
            Return Me.weatherStrippingField
        End Get
        Set
            Me.weatherStrippingField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property WeatherStrippingSpecified() As Boolean
        Get
            Return Me.weatherStrippingFieldSpecified
        End Get
        Set
            Me.weatherStrippingFieldSpecified = value
        End Set
    End Property
    
    Public Property Operable() As Boolean
        Get
            Return Me.operableField
        End Get
        Set
            Me.operableField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OperableSpecified() As Boolean
        Get
            Return Me.operableFieldSpecified
        End Get
        Set
            Me.operableFieldSpecified = value
        End Set
    End Property
    
    Public Property MovableInsulationRValue() As Double
        Get
            Return Me.movableInsulationRValueField
        End Get
        Set
            Me.movableInsulationRValueField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MovableInsulationRValueSpecified() As Boolean
        Get
            Return Me.movableInsulationRValueFieldSpecified
        End Get
        Set
            Me.movableInsulationRValueFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as given when WindowtoWallRatioSpecified is True; no bounds such as 0 to 1 are
    ''' applied here.
    ''' </summary>
    Public Property WindowtoWallRatio() As Double
        Get
            Return Me.windowtoWallRatioField
        End Get
        Set
            Me.windowtoWallRatioField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property WindowtoWallRatioSpecified() As Boolean
        Get
            Return Me.windowtoWallRatioFieldSpecified
        End Get
        Set
            Me.windowtoWallRatioFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing omits the AttachedToWall element; the window is still serialized normally.
    ''' </summary>
    Public Property AttachedToWall() As LocalReference
        Get
            Return Me.attachedToWallField
        End Get
        Set
            Me.attachedToWallField = value
        End Set
    End Property
    
    Public Property AnnualEnergyUse() As EnclosureWindowAnnualEnergyUse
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Partial Public Class EnclosureWindowFrameType
    
    ''' <summary>
    ''' Holds exactly one frame element object, or Nothing.
    ''' </summary>
    Private itemField As Object
    
    ''' <summary>
    ''' XmlSerializer picks the child element name from the runtime type of Item. An
    ''' EnclosureWindowFrameTypeVinyl is written as a Vinyl element, and reading a Wood element
    ''' creates an EnclosureWindowFrameTypeWood. Assigning an object of any type not listed here
    ''' makes serialization fail.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Aluminum", GetType(EnclosureWindowFrameTypeAluminum)),  _
     System.Xml.Serialization.XmlElementAttribute("Composite", GetType(EnclosureWindowFrameTypeComposite)),  _
     System.Xml.Serialization.XmlElementAttribute("Fiberglass", GetType(EnclosureWindowFrameTypeFiberglass)),  _
     System.Xml.Serialization.XmlElementAttribute("Metal", GetType(EnclosureWindowFrameTypeMetal)),  _
     System.Xml.Serialization.XmlElementAttribute("Other", GetType(EnclosureWindowFrameTypeOther)),  _
     System.Xml.Serialization.XmlElementAttribute("Vinyl", GetType(EnclosureWindowFrameTypeVinyl)),  _
     System.Xml.Serialization.XmlElementAttribute("Wood", GetType(EnclosureWindowFrameTypeWood))>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Partial Public Class EnclosureWindowOverhangs
    
    ''' <summary>
    ''' Depth has no Specified flag, so it is always written, including a value of 0. The two
    ''' distances that follow are omitted unless their flags are set.
    ''' </summary>
    Private depthField As Double
    
    Private distanceToTopOfWindowField As Double
    
    Private distanceToTopOfWindowFieldSpecified As Boolean
    
    Private distanceToBottomOfWindowField As Double
    
    Private distanceToBottomOfWindowFieldSpecified As Boolean
    
    Public Property Depth() As Double
        Get
            Return Me.depthField
        End Get
        Set
            Me.depthField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: Depth = 2 and DistanceToTopOfWindow = 1 with only the top-distance flag set writes
    ''' Depth and DistanceToTopOfWindow but no DistanceToBottomOfWindow.
    ''' </summary>
    Public Property DistanceToTopOfWindow() As Double
        Get
            Return Me.distanceToTopOfWindowField
        End Get
        Set
            Me.distanceToTopOfWindowField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The serializer sets this True when the element is read, so it also reports whether the
    ''' source document supplied the top distance.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DistanceToTopOfWindowSpecified() As Boolean
        Get
            Return Me.distanceToTopOfWindowFieldSpecified
        End Get
        Set
            Me.distanceToTopOfWindowFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' No check ties this to DistanceToTopOfWindow; a bottom distance smaller than the top distance
    ''' is written unchanged.
    ''' </summary>
    Public Property DistanceToBottomOfWindow() As Double
        Get
            Return Me.distanceToBottomOfWindowField
        End Get
        Set
            Me.distanceToBottomOfWindowField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Controls DistanceToBottomOfWindow the same way the top-distance flag controls its element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DistanceToBottomOfWindowSpecified() As Boolean
        Get
            Return Me.distanceToBottomOfWindowFieldSpecified
        End Get
        Set
            Me.distanceToBottomOfWindowFieldSpecified = value
        End Set
    End Property
End Class
