' Plain data holders that XmlSerializer maps to and from elements for skylights, doors, wall
' furnaces, ventilation fans and combustion venting systems, all in the namespace set by each
' class's XmlType attribute. Every property just wraps a private field, so all behaviour comes
' from the serializer. On reading, it creates the object, assigns properties as their elements
' appear, and sets the matching XSpecified flag to True for each optional flagged element it
' finds. On writing, it walks the properties and skips any flagged value whose flag is False, and
' any string, array or shown class left as Nothing. The two AnnualEnergyUse classes hang under
' their parent's AnnualEnergyUse property. Because no setter checks ranges or updates a flag,
' callers must set a value and its flag together and do any validation themselves.
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2014/6")>
Partial Public Class EnclosureSkylight

    ''' <summary>
    ''' Has no Specified companion, so whether the serializer writes it depends only on the value
    ''' stored here.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType

    ''' <summary>
    ''' A Double can never be Nothing, so this field alone cannot tell a recorded zero from a
    ''' missing area; areaFieldSpecified carries that difference.
    ''' </summary>
    Private areaField As Double

    ''' <summary>
    ''' Starts False, so a newly built skylight emits no Area element even after Area is assigned.
    ''' For example, Area = 12.5 with this flag still False produces no Area element at all.
    ''' </summary>
    Private areaFieldSpecified As Boolean

    ''' <summary>
    ''' Held as text because the property is bound to the xs:integer type, which has no size limit;
    ''' a String can hold digit runs longer than any .NET integer type allows.
    ''' </summary>
    Private quantityField As String

    ''' <summary>
    ''' Also xs:integer text. It is stored apart from orientationField, and nothing in this class
    ''' keeps the two consistent.
    ''' </summary>
    Private azimuthField As String

    Private orientationField As OrientationType

    Private orientationFieldSpecified As Boolean

    ''' <summary>
    ''' Unlike most neighbours it has no presence flag, so its output follows its value alone.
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

    Private uFactorField As Double

    Private uFactorFieldSpecified As Boolean

    Private sHGCField As Double

    Private sHGCFieldSpecified As Boolean

    Private nFRCCertifiedField As Boolean

    Private nFRCCertifiedFieldSpecified As Boolean

    ''' <summary>
    ''' Holds zero or more certifications. Nothing (no array) and an empty array both write no
    ''' ThirdPartyCertification elements, so the two cannot be told apart after a write and read.
    ''' </summary>
    Private thirdPartyCertificationField() As WindowThirdPartyCertification

    Private visibleTransmittanceField As Double

    Private visibleTransmittanceFieldSpecified As Boolean

    Private interiorShadingField As InteriorShading

    Private interiorShadingFieldSpecified As Boolean

    Private interiorShadingFactorField As Double

    Private interiorShadingFactorFieldSpecified As Boolean

    Private exteriorShadingField As ExteriorShading

    Private exteriorShadingFieldSpecified As Boolean

    ''' <summary>
    ''' No presence flag; whether the Overhangs element appears follows this value alone.
    ''' </summary>
    Private overhangsField As EnclosureWindowOverhangs

    Private weatherStrippingField As Boolean

    Private weatherStrippingFieldSpecified As Boolean

    Private operableField As Boolean

    Private operableFieldSpecified As Boolean

    ''' <summary>
    ''' Stored as any Double the caller gives. Negative, NaN or infinite values are not rejected
    ''' here and would be written as-is.
    ''' </summary>
    Private movableInsulationRValueField As Double

    Private movableInsulationRValueFieldSpecified As Boolean

    Private solarTubeField As Boolean

    Private solarTubeFieldSpecified As Boolean

    Private pitchField As Double

    Private pitchFieldSpecified As Boolean

    ''' <summary>
    ''' No presence flag. The class never checks that the reference points at anything in the
    ''' document.
    ''' </summary>
    Private attachedToRoofField As LocalReference

    ''' <summary>
    ''' Holds an instance of EnclosureSkylightAnnualEnergyUse, declared below. Leaving it Nothing
    ''' omits the AnnualEnergyUse element.
    ''' </summary>
    Private annualEnergyUseField As EnclosureSkylightAnnualEnergyUse

    Private extensionField As extensionType

    ''' <summary>
    ''' Getter and setter pass the stored reference through unchanged, with no copy and no checks.
    ''' </summary>
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores only the number and leaves AreaSpecified untouched. Code that builds a
    ''' document must also set AreaSpecified = True, or the value is silently dropped on write.
    ''' </summary>
    Public Property Area() As Double
        Get
            Return Me.areaField
        End Get
        Set
            Me.areaField = Value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag from becoming its own element. The serializer finds it by the
    ''' AreaSpecified naming convention instead. Reading &lt;Area&gt;0&lt;/Area&gt; gives Area 0
    ''' with AreaSpecified True, while input with no Area element gives Area 0 with AreaSpecified
    ''' False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property AreaSpecified() As Boolean
        Get
            Return Me.areaFieldSpecified
        End Get
        Set
            Me.areaFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' DataType "integer" makes the serializer treat this string as xs:integer content rather than
    ''' xs:string. No conversion to a numeric type happens in this class, so arithmetic needs an
    ''' explicit parse.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
    Public Property Quantity() As String
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = Value
        End Set
    End Property

    ''' <summary>
    ''' Same xs:integer binding as Quantity. The setter accepts any string without a range or format
    ''' check.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
    Public Property Azimuth() As String
        Get
            Return Me.azimuthField
        End Get
        Set
            Me.azimuthField = Value
        End Set
    End Property

    ''' <summary>
    ''' Written only when OrientationSpecified is True. Assigning it here does not change that flag.
    ''' </summary>
    Public Property Orientation() As OrientationType
        Get
            Return Me.orientationField
        End Get
        Set
            Me.orientationField = Value
        End Set
    End Property

    ''' <summary>
    ''' Same naming convention as AreaSpecified. If it stays False, Orientation is left out of the
    ''' output whatever value it holds.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property OrientationSpecified() As Boolean
        Get
            Return Me.orientationFieldSpecified
        End Get
        Set
            Me.orientationFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' No Specified companion, so this property is never gated by a flag the way GlassLayers and
    ''' GlassType are.
    ''' </summary>
    Public Property FrameType() As EnclosureWindowFrameType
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

    ''' <summary>
    ''' Gates GlassLayers on write and is set True on read only when a GlassLayers element was
    ''' present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property GlassLayersSpecified() As Boolean
        Get
            Return Me.glassLayersFieldSpecified
        End Get
        Set
            Me.glassLayersFieldSpecified = Value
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

    ''' <summary>
    ''' Gates GlassType in the same way. A default GlassType value with this flag False means the
    ''' element was absent, not that it held that value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property GlassTypeSpecified() As Boolean
        Get
            Return Me.glassTypeFieldSpecified
        End Get
        Set
            Me.glassTypeFieldSpecified = Value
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

    ''' <summary>
    ''' Gates GasFill. The flag and the value are independent fields, so clearing one does not reset
    ''' the other.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property GasFillSpecified() As Boolean
        Get
            Return Me.gasFillFieldSpecified
        End Get
        Set
            Me.gasFillFieldSpecified = Value
        End Set
    End Property

    Public Property Treatments() As Treatments
        Get
            Return Me.treatmentsField
        End Get
        Set
            Me.treatmentsField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates Treatments. The value is kept even when the flag is False, but it is not written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property TreatmentsSpecified() As Boolean
        Get
            Return Me.treatmentsFieldSpecified
        End Get
        Set
            Me.treatmentsFieldSpecified = Value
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

    ''' <summary>
    ''' Gates Condition on write. After a read, a False flag means the input had no Condition
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property ConditionSpecified() As Boolean
        Get
            Return Me.conditionFieldSpecified
        End Get
        Set
            Me.conditionFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Any Double is accepted. The serializer writes special values by XML Schema rules, for
    ''' example NaN as "NaN", so a bad value is passed on rather than stopped here.
    ''' </summary>
    Public Property UFactor() As Double
        Get
            Return Me.uFactorField
        End Get
        Set
            Me.uFactorField = Value
        End Set
    End Property

    ''' <summary>
    ''' Without this flag set, a UFactor of 0 and a missing UFactor look the same to callers reading
    ''' the object.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property UFactorSpecified() As Boolean
        Get
            Return Me.uFactorFieldSpecified
        End Get
        Set
            Me.uFactorFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored without bounds checking. Whatever range the element allows must be enforced by the
    ''' caller.
    ''' </summary>
    Public Property SHGC() As Double
        Get
            Return Me.sHGCField
        End Get
        Set
            Me.sHGCField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates SHGC on write and marks its presence on read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property SHGCSpecified() As Boolean
        Get
            Return Me.sHGCFieldSpecified
        End Get
        Set
            Me.sHGCFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' False is both the Boolean default and a meaningful answer. Only NFRCCertifiedSpecified
    ''' separates "recorded as not certified" from "not recorded".
    ''' </summary>
    Public Property NFRCCertified() As Boolean
        Get
            Return Me.nFRCCertifiedField
        End Get
        Set
            Me.nFRCCertifiedField = Value
        End Set
    End Property

    ''' <summary>
    ''' Must be True for NFRCCertified to be written at all, including when NFRCCertified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property NFRCCertifiedSpecified() As Boolean
        Get
            Return Me.nFRCCertifiedFieldSpecified
        End Get
        Set
            Me.nFRCCertifiedFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Naming the element on an array property makes each item a separate ThirdPartyCertification
    ''' sibling with no wrapping element, and reading gathers all such siblings into one new array.
    ''' The getter hands back the stored array itself, so a caller changing its items changes this
    ''' object.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ThirdPartyCertification")>
    Public Property ThirdPartyCertification() As WindowThirdPartyCertification()
        Get
            Return Me.thirdPartyCertificationField
        End Get
        Set
            Me.thirdPartyCertificationField = Value
        End Set
    End Property

    ''' <summary>
    ''' Accepts any Double and does no range check.
    ''' </summary>
    Public Property VisibleTransmittance() As Double
        Get
            Return Me.visibleTransmittanceField
        End Get
        Set
            Me.visibleTransmittanceField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates VisibleTransmittance on write and marks it present on read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property VisibleTransmittanceSpecified() As Boolean
        Get
            Return Me.visibleTransmittanceFieldSpecified
        End Get
        Set
            Me.visibleTransmittanceFieldSpecified = Value
        End Set
    End Property

    Public Property InteriorShading() As InteriorShading
        Get
            Return Me.interiorShadingField
        End Get
        Set
            Me.interiorShadingField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates InteriorShading. It is independent of InteriorShadingFactorSpecified, so either can be
    ''' written without the other.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property InteriorShadingSpecified() As Boolean
        Get
            Return Me.interiorShadingFieldSpecified
        End Get
        Set
            Me.interiorShadingFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing ties this factor to the InteriorShading value, and no code here derives one from the
    ''' other.
    ''' </summary>
    Public Property InteriorShadingFactor() As Double
        Get
            Return Me.interiorShadingFactorField
        End Get
        Set
            Me.interiorShadingFactorField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates InteriorShadingFactor. Its default False means a factor set without this flag is not
    ''' written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property InteriorShadingFactorSpecified() As Boolean
        Get
            Return Me.interiorShadingFactorFieldSpecified
        End Get
        Set
            Me.interiorShadingFactorFieldSpecified = Value
        End Set
    End Property

    Public Property ExteriorShading() As ExteriorShading
        Get
            Return Me.exteriorShadingField
        End Get
        Set
            Me.exteriorShadingField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates ExteriorShading on write and is set on read when the element is found.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property ExteriorShadingSpecified() As Boolean
        Get
            Return Me.exteriorShadingFieldSpecified
        End Get
        Set
            Me.exteriorShadingFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Has no flag. Assigning Nothing removes the Overhangs element from the next write.
    ''' </summary>
    Public Property Overhangs() As EnclosureWindowOverhangs
        Get
            Return Me.overhangsField
        End Get
        Set
            Me.overhangsField = Value
        End Set
    End Property

    ''' <summary>
    ''' As with NFRCCertified, False here only means "no weather stripping" when
    ''' WeatherStrippingSpecified is True.
    ''' </summary>
    Public Property WeatherStripping() As Boolean
        Get
            Return Me.weatherStrippingField
        End Get
        Set
            Me.weatherStrippingField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property WeatherStrippingSpecified() As Boolean
        Get
            Return Me.weatherStrippingFieldSpecified
        End Get
        Set
            Me.weatherStrippingFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Only meaningful alongside OperableSpecified, because the default False is also what an
    ''' absent element leaves behind.
    ''' </summary>
    Public Property Operable() As Boolean
        Get
            Return Me.operableField
        End Get
        Set
            Me.operableField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property OperableSpecified() As Boolean
        Get
            Return Me.operableFieldSpecified
        End Get
        Set
            Me.operableFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' No unit conversion or bounds check takes place; the number is stored and written as given.
    ''' </summary>
    Public Property MovableInsulationRValue() As Double
        Get
            Return Me.movableInsulationRValueField
        End Get
        Set
            Me.movableInsulationRValueField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates MovableInsulationRValue. An R-value of 0 with this flag True is written as an explicit
    ''' zero.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property MovableInsulationRValueSpecified() As Boolean
        Get
            Return Me.movableInsulationRValueFieldSpecified
        End Get
        Set
            Me.movableInsulationRValueFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' The class does not reconcile this with any other property.
    ''' </summary>
    Public Property SolarTube() As Boolean
        Get
            Return Me.solarTubeField
        End Get
        Set
            Me.solarTubeField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property SolarTubeSpecified() As Boolean
        Get
            Return Me.solarTubeFieldSpecified
        End Get
        Set
            Me.solarTubeFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of Azimuth and Orientation, and nothing here checks that the
    ''' combination is consistent.
    ''' </summary>
    Public Property Pitch() As Double
        Get
            Return Me.pitchField
        End Get
        Set
            Me.pitchField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates Pitch on write and marks its presence on read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property PitchSpecified() As Boolean
        Get
            Return Me.pitchFieldSpecified
        End Get
        Set
            Me.pitchFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Passes the reference through with no lookup, so a dangling or empty reference survives a
    ''' write and read unchanged.
    ''' </summary>
    Public Property AttachedToRoof() As LocalReference
        Get
            Return Me.attachedToRoofField
        End Get
        Set
            Me.attachedToRoofField = Value
        End Set
    End Property

    ''' <summary>
    ''' Leaving this Nothing omits AnnualEnergyUse. Assigning a new wrapper whose ConsumptionInfo is
    ''' Nothing writes the element with that child left out.
    ''' </summary>
    Public Property AnnualEnergyUse() As EnclosureSkylightAnnualEnergyUse
        Get
            Return Me.annualEnergyUseField
        End Get
        Set
            Me.annualEnergyUseField = Value
        End Set
    End Property

    ''' <summary>
    ''' No element name is given, so the element takes the property name exactly, in lower case.
    ''' Renaming the property would rename the element in every document written or read.
    ''' </summary>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property
End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2014/6")>
Partial Public Class EnclosureSkylightAnnualEnergyUse

    ''' <summary>
    ''' The only content of the skylight's AnnualEnergyUse element. Having its own wrapper class,
    ''' which is anonymous in the schema, keeps ConsumptionInfo nested one level below the skylight
    ''' rather than directly inside it.
    ''' </summary>
    Private consumptionInfoField As ConsumptionInfoType

    ''' <summary>
    ''' A plain pass-through. Setting Nothing leaves an empty wrapper that still needs the parent to
    ''' hold it before anything is written.
    ''' </summary>
    Public Property ConsumptionInfo() As ConsumptionInfoType
        Get
            Return Me.consumptionInfoField
        End Get
        Set
            Me.consumptionInfoField = Value
        End Set
    End Property
End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2014/6")>
Partial Public Class EnclosureDoor

    ''' <summary>
    ''' Door members come in a different order from the skylight's, with AttachedToWall and Quantity
    ''' ahead of Area. The serializer writes elements in member order, so keep the declaration order
    ''' when editing.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType

    ''' <summary>
    ''' The link to a wall is kept only as a reference value. No code here checks that such a wall
    ''' exists.
    ''' </summary>
    Private attachedToWallField As LocalReference

    ''' <summary>
    ''' Held as xs:integer text, like the skylight's quantity, so any length of digits fits and no
    ''' numeric parse happens.
    ''' </summary>
    Private quantityField As String

    Private areaField As Double

    ''' <summary>
    ''' Starts False, so a door's Area is not written until this flag is set alongside it.
    ''' </summary>
    Private areaFieldSpecified As Boolean

    Private azimuthField As String

    Private orientationField As OrientationType

    Private orientationFieldSpecified As Boolean

    Private doorTypeField As DoorType

    Private doorTypeFieldSpecified As Boolean

    Private doorMaterialField As DoorMaterial

    Private doorMaterialFieldSpecified As Boolean

    ''' <summary>
    ''' A door's weather stripping flag is separate from the skylight's; the two classes share no
    ''' state.
    ''' </summary>
    Private weatherStrippingField As Boolean

    Private weatherStrippingFieldSpecified As Boolean

    ''' <summary>
    ''' The default False is indistinguishable from an absent element unless stormDoorFieldSpecified
    ''' is consulted.
    ''' </summary>
    Private stormDoorField As Boolean

    Private stormDoorFieldSpecified As Boolean

    ''' <summary>
    ''' Any Double is kept. Negative or NaN R-values are not refused here.
    ''' </summary>
    Private rValueField As Double

    Private rValueFieldSpecified As Boolean

    ''' <summary>
    ''' Typed as DoorThirdPartyCertifications, a different type from the skylight's certification
    ''' array, so arrays from one class cannot be assigned to the other.
    ''' </summary>
    Private thirdPartyCertificationField() As DoorThirdPartyCertifications

    Private annualEnergyUseField As EnclosureDoorAnnualEnergyUse

    Private extensionField As extensionType

    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = Value
        End Set
    End Property

    ''' <summary>
    ''' Has no presence flag. A value of Nothing leaves the element out on write.
    ''' </summary>
    Public Property AttachedToWall() As LocalReference
        Get
            Return Me.attachedToWallField
        End Get
        Set
            Me.attachedToWallField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
    Public Property Quantity() As String
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = Value
        End Set
    End Property

    ''' <summary>
    ''' Assigning an area does not set AreaSpecified. Both must be set for the value to appear in
    ''' output.
    ''' </summary>
    Public Property Area() As Double
        Get
            Return Me.areaField
        End Get
        Set
            Me.areaField = Value
        End Set
    End Property

    ''' <summary>
    ''' Follows the XSpecified convention. On read it is True only if an Area element was present
    ''' under this door.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property AreaSpecified() As Boolean
        Get
            Return Me.areaFieldSpecified
        End Get
        Set
            Me.areaFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' xs:integer text with no validation in the setter.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
    Public Property Azimuth() As String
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
    ''' Gates Orientation for doors exactly as the skylight's flag does for skylights.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property OrientationSpecified() As Boolean
        Get
            Return Me.orientationFieldSpecified
        End Get
        Set
            Me.orientationFieldSpecified = Value
        End Set
    End Property

    Public Property DoorType() As DoorType
        Get
            Return Me.doorTypeField
        End Get
        Set
            Me.doorTypeField = Value
        End Set
    End Property

    ''' <summary>
    ''' When False, DoorType is not written even if it was assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property DoorTypeSpecified() As Boolean
        Get
            Return Me.doorTypeFieldSpecified
        End Get
        Set
            Me.doorTypeFieldSpecified = Value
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

    ''' <summary>
    ''' Gates DoorMaterial. The flag does not reset the stored material when cleared.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property DoorMaterialSpecified() As Boolean
        Get
            Return Me.doorMaterialFieldSpecified
        End Get
        Set
            Me.doorMaterialFieldSpecified = Value
        End Set
    End Property

    Public Property WeatherStripping() As Boolean
        Get
            Return Me.weatherStrippingField
        End Get
        Set
            Me.weatherStrippingField = Value
        End Set
    End Property

    ''' <summary>
    ''' Must be True for WeatherStripping to appear, including a False answer.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property WeatherStrippingSpecified() As Boolean
        Get
            Return Me.weatherStrippingFieldSpecified
        End Get
        Set
            Me.weatherStrippingFieldSpecified = Value
        End Set
    End Property

    Public Property StormDoor() As Boolean
        Get
            Return Me.stormDoorField
        End Get
        Set
            Me.stormDoorField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates StormDoor on write and marks presence on read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property StormDoorSpecified() As Boolean
        Get
            Return Me.stormDoorFieldSpecified
        End Get
        Set
            Me.stormDoorFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored without bounds checking or unit conversion.
    ''' </summary>
    Public Property RValue() As Double
        Get
            Return Me.rValueField
        End Get
        Set
            Me.rValueField = Value
        End Set
    End Property

    ''' <summary>
    ''' Without this flag, an RValue of 0 and a missing RValue cannot be told apart.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property RValueSpecified() As Boolean
        Get
            Return Me.rValueFieldSpecified
        End Get
        Set
            Me.rValueFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Written as repeated ThirdPartyCertification siblings with no wrapper element. The getter
    ''' returns the stored array, not a copy.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ThirdPartyCertification")>
    Public Property ThirdPartyCertification() As DoorThirdPartyCertifications()
        Get
            Return Me.thirdPartyCertificationField
        End Get
        Set
            Me.thirdPartyCertificationField = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds an EnclosureDoorAnnualEnergyUse. Nothing omits the element.
    ''' </summary>
    Public Property AnnualEnergyUse() As EnclosureDoorAnnualEnergyUse
        Get
            Return Me.annualEnergyUseField
        End Get
        Set
            Me.annualEnergyUseField = Value
        End Set
    End Property

    ''' <summary>
    ''' Becomes an element named "extension" exactly, since no explicit name is given.
    ''' </summary>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property
End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2014/6")>
Partial Public Class EnclosureDoorAnnualEnergyUse

    ''' <summary>
    ''' Same shape as the skylight's energy-use wrapper but a distinct type, so an instance of one
    ''' cannot be assigned where the other is expected.
    ''' </summary>
    Private consumptionInfoField As ConsumptionInfoType

    ''' <summary>
    ''' Pass-through with no checks. The parent door must reference this wrapper for its content to
    ''' be written.
    ''' </summary>
    Public Property ConsumptionInfo() As ConsumptionInfoType
        Get
            Return Me.consumptionInfoField
        End Get
        Set
            Me.consumptionInfoField = Value
        End Set
    End Property
End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2014/6")>
Partial Public Class HeatingSystemTypeWallFurnace

    ''' <summary>
    ''' Three independent value and flag pairs. Nothing in the class stops both AtmosphericBurner
    ''' and PowerBurner from being True, or all three from being absent.
    ''' </summary>
    Private sealedCombustionField As Boolean

    Private sealedCombustionFieldSpecified As Boolean

    Private atmosphericBurnerField As Boolean

    Private atmosphericBurnerFieldSpecified As Boolean

    Private powerBurnerField As Boolean

    Private powerBurnerFieldSpecified As Boolean

    Private extensionField As extensionType

    ''' <summary>
    ''' The default False only counts as an answer when SealedCombustionSpecified is True.
    ''' </summary>
    Public Property SealedCombustion() As Boolean
        Get
            Return Me.sealedCombustionField
        End Get
        Set
            Me.sealedCombustionField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates SealedCombustion on write and is set True on read when the element appears.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property SealedCombustionSpecified() As Boolean
        Get
            Return Me.sealedCombustionFieldSpecified
        End Get
        Set
            Me.sealedCombustionFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Independent of PowerBurner. The class enforces no either-or between burner kinds.
    ''' </summary>
    Public Property AtmosphericBurner() As Boolean
        Get
            Return Me.atmosphericBurnerField
        End Get
        Set
            Me.atmosphericBurnerField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates AtmosphericBurner. Setting AtmosphericBurner alone does not make it appear in output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property AtmosphericBurnerSpecified() As Boolean
        Get
            Return Me.atmosphericBurnerFieldSpecified
        End Get
        Set
            Me.atmosphericBurnerFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' As with the other burner flags, False means "no power burner" only with PowerBurnerSpecified
    ''' True.
    ''' </summary>
    Public Property PowerBurner() As Boolean
        Get
            Return Me.powerBurnerField
        End Get
        Set
            Me.powerBurnerField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates PowerBurner on write and marks presence on read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property PowerBurnerSpecified() As Boolean
        Get
            Return Me.powerBurnerFieldSpecified
        End Get
        Set
            Me.powerBurnerFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Serialized under the exact element name "extension".
    ''' </summary>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property
End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2014/6")>
Partial Public Class SystemsMechanicalVentilationVentilationFan

    ''' <summary>
    ''' The widest holder here: fan identity, rated, calculated and tested figures, usage flags and
    ''' certifications. Each optional value has its own Specified flag, and no two values are
    ''' cross-checked.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType

    ''' <summary>
    ''' Strings have no flag. Nothing omits the element, while an empty string writes an empty
    ''' Manufacturer element.
    ''' </summary>
    Private manufacturerField As String

    Private serialNumberField As String

    ''' <summary>
    ''' The default value of this field is meaningless unless fanTypeFieldSpecified is True.
    ''' </summary>
    Private fanTypeField As VentilationFanType

    Private fanTypeFieldSpecified As Boolean

    ''' <summary>
    ''' The rated, calculated and tested flow rates are three separate fields, and none is computed
    ''' from another here.
    ''' </summary>
    Private ratedFlowRateField As Double

    Private ratedFlowRateFieldSpecified As Boolean

    Private calculatedFlowRateField As Double

    Private calculatedFlowRateFieldSpecified As Boolean

    Private testedFlowRateField As Double

    Private testedFlowRateFieldSpecified As Boolean

    ''' <summary>
    ''' Stored as given; no limit such as hours per year is enforced.
    ''' </summary>
    Private hoursInOperationField As Double

    Private hoursInOperationFieldSpecified As Boolean

    ''' <summary>
    ''' Not derived from the flow rates or hours in operation. Callers supply it directly.
    ''' </summary>
    Private deliveredVentilationField As Double

    Private deliveredVentilationFieldSpecified As Boolean

    ''' <summary>
    ''' Paired with its own flag like the plain Booleans, though typed as BooleanWithNA.
    ''' </summary>
    Private fanControlProperlyLabeledField As BooleanWithNA

    Private fanControlProperlyLabeledFieldSpecified As Boolean

    Private properlyVentedField As BooleanWithNA

    Private properlyVentedFieldSpecified As Boolean

    Private fanLocationField As VentilationFanLocation

    Private fanLocationFieldSpecified As Boolean

    ''' <summary>
    ''' The four usage flags are independent, so a fan may be marked for several uses or none.
    ''' </summary>
    Private usedForLocalVentilationField As Boolean

    Private usedForLocalVentilationFieldSpecified As Boolean

    Private usedForWholeBuildingVentilationField As Boolean

    Private usedForWholeBuildingVentilationFieldSpecified As Boolean

    Private usedForSeasonalCoolingLoadReductionField As Boolean

    Private usedForSeasonalCoolingLoadReductionFieldSpecified As Boolean

    Private usedForGarageVentilationField As Boolean

    Private usedForGarageVentilationFieldSpecified As Boolean

    Private ratedNoiseField As Double

    Private ratedNoiseFieldSpecified As Boolean

    Private testedNoiseField As Double

    Private testedNoiseFieldSpecified As Boolean

    ''' <summary>
    ''' Efficiencies are stored as any Double. The class does not check that sensible recovery stays
    ''' within total recovery or within any range.
    ''' </summary>
    Private totalRecoveryEfficiencyField As Double

    Private totalRecoveryEfficiencyFieldSpecified As Boolean

    Private sensibleRecoveryEfficiencyField As Double

    Private sensibleRecoveryEfficiencyFieldSpecified As Boolean

    ''' <summary>
    ''' No bounds check or unit handling; the value is written as given when its flag is True.
    ''' </summary>
    Private fanPowerField As Double

    Private fanPowerFieldSpecified As Boolean

    ''' <summary>
    ''' Holds zero or more VentilationFanThirdPartyCertification items, written as repeated
    ''' siblings.
    ''' </summary>
    Private thirdPartyCertificationField() As VentilationFanThirdPartyCertification

    Private extensionField As extensionType

    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = Value
        End Set
    End Property

    ''' <summary>
    ''' With no flag, presence follows the value: Nothing means absent, and any other string is
    ''' written.
    ''' </summary>
    Public Property Manufacturer() As String
        Get
            Return Me.manufacturerField
        End Get
        Set
            Me.manufacturerField = Value
        End Set
    End Property

    ''' <summary>
    ''' Handled like Manufacturer. An empty string still produces an element.
    ''' </summary>
    Public Property SerialNumber() As String
        Get
            Return Me.serialNumberField
        End Get
        Set
            Me.serialNumberField = Value
        End Set
    End Property

    Public Property FanType() As VentilationFanType
        Get
            Return Me.fanTypeField
        End Get
        Set
            Me.fanTypeField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates FanType. After a read, False means the input had no FanType element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property FanTypeSpecified() As Boolean
        Get
            Return Me.fanTypeFieldSpecified
        End Get
        Set
            Me.fanTypeFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a rate leaves RatedFlowRateSpecified unchanged. Set both to emit it.
    ''' </summary>
    Public Property RatedFlowRate() As Double
        Get
            Return Me.ratedFlowRateField
        End Get
        Set
            Me.ratedFlowRateField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates RatedFlowRate on write and marks it present on read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property RatedFlowRateSpecified() As Boolean
        Get
            Return Me.ratedFlowRateFieldSpecified
        End Get
        Set
            Me.ratedFlowRateFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as supplied. No calculation happens in this class despite the name.
    ''' </summary>
    Public Property CalculatedFlowRate() As Double
        Get
            Return Me.calculatedFlowRateField
        End Get
        Set
            Me.calculatedFlowRateField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates CalculatedFlowRate independently of the rated and tested flags.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CalculatedFlowRateSpecified() As Boolean
        Get
            Return Me.calculatedFlowRateFieldSpecified
        End Get
        Set
            Me.calculatedFlowRateFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' No check ties the tested rate to the rated one.
    ''' </summary>
    Public Property TestedFlowRate() As Double
        Get
            Return Me.testedFlowRateField
        End Get
        Set
            Me.testedFlowRateField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates TestedFlowRate. A tested rate of 0 with this flag True is written as an explicit zero.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property TestedFlowRateSpecified() As Boolean
        Get
            Return Me.testedFlowRateFieldSpecified
        End Get
        Set
            Me.testedFlowRateFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Any Double, including negative values, is accepted and stored.
    ''' </summary>
    Public Property HoursInOperation() As Double
        Get
            Return Me.hoursInOperationField
        End Get
        Set
            Me.hoursInOperationField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates HoursInOperation on write and marks it present on read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property HoursInOperationSpecified() As Boolean
        Get
            Return Me.hoursInOperationFieldSpecified
        End Get
        Set
            Me.hoursInOperationFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Independent of every flow-rate field.
    ''' </summary>
    Public Property DeliveredVentilation() As Double
        Get
            Return Me.deliveredVentilationField
        End Get
        Set
            Me.deliveredVentilationField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates DeliveredVentilation. It stays False unless the caller or the serializer sets it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property DeliveredVentilationSpecified() As Boolean
        Get
            Return Me.deliveredVentilationFieldSpecified
        End Get
        Set
            Me.deliveredVentilationFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given. Its flag, not the value, decides whether it is written.
    ''' </summary>
    Public Property FanControlProperlyLabeled() As BooleanWithNA
        Get
            Return Me.fanControlProperlyLabeledField
        End Get
        Set
            Me.fanControlProperlyLabeledField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates FanControlProperlyLabeled on write and marks it present on read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property FanControlProperlyLabeledSpecified() As Boolean
        Get
            Return Me.fanControlProperlyLabeledFieldSpecified
        End Get
        Set
            Me.fanControlProperlyLabeledFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Written only when ProperlyVentedSpecified is True.
    ''' </summary>
    Public Property ProperlyVented() As BooleanWithNA
        Get
            Return Me.properlyVentedField
        End Get
        Set
            Me.properlyVentedField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates ProperlyVented and is independent of the fan-control flag.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property ProperlyVentedSpecified() As Boolean
        Get
            Return Me.properlyVentedFieldSpecified
        End Get
        Set
            Me.properlyVentedFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Written only when FanLocationSpecified is True.
    ''' </summary>
    Public Property FanLocation() As VentilationFanLocation
        Get
            Return Me.fanLocationField
        End Get
        Set
            Me.fanLocationField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates FanLocation on write and marks presence on read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property FanLocationSpecified() As Boolean
        Get
            Return Me.fanLocationFieldSpecified
        End Get
        Set
            Me.fanLocationFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' The False default is only an answer when UsedForLocalVentilationSpecified is True.
    ''' </summary>
    Public Property UsedForLocalVentilation() As Boolean
        Get
            Return Me.usedForLocalVentilationField
        End Get
        Set
            Me.usedForLocalVentilationField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates UsedForLocalVentilation. Each usage flag needs its own Specified set to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property UsedForLocalVentilationSpecified() As Boolean
        Get
            Return Me.usedForLocalVentilationFieldSpecified
        End Get
        Set
            Me.usedForLocalVentilationFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Independent of the local, seasonal and garage usage flags.
    ''' </summary>
    Public Property UsedForWholeBuildingVentilation() As Boolean
        Get
            Return Me.usedForWholeBuildingVentilationField
        End Get
        Set
            Me.usedForWholeBuildingVentilationField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates UsedForWholeBuildingVentilation on write and marks it present on read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property UsedForWholeBuildingVentilationSpecified() As Boolean
        Get
            Return Me.usedForWholeBuildingVentilationFieldSpecified
        End Get
        Set
            Me.usedForWholeBuildingVentilationFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored independently. Setting it True does not clear any other usage flag.
    ''' </summary>
    Public Property UsedForSeasonalCoolingLoadReduction() As Boolean
        Get
            Return Me.usedForSeasonalCoolingLoadReductionField
        End Get
        Set
            Me.usedForSeasonalCoolingLoadReductionField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates UsedForSeasonalCoolingLoadReduction.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property UsedForSeasonalCoolingLoadReductionSpecified() As Boolean
        Get
            Return Me.usedForSeasonalCoolingLoadReductionFieldSpecified
        End Get
        Set
            Me.usedForSeasonalCoolingLoadReductionFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Independent of the other usage flags, and its default False means nothing without its
    ''' Specified flag.
    ''' </summary>
    Public Property UsedForGarageVentilation() As Boolean
        Get
            Return Me.usedForGarageVentilationField
        End Get
        Set
            Me.usedForGarageVentilationField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates UsedForGarageVentilation on write and marks it present on read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property UsedForGarageVentilationSpecified() As Boolean
        Get
            Return Me.usedForGarageVentilationFieldSpecified
        End Get
        Set
            Me.usedForGarageVentilationFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' The rated and tested noise values are separate, and nothing compares them.
    ''' </summary>
    Public Property RatedNoise() As Double
        Get
            Return Me.ratedNoiseField
        End Get
        Set
            Me.ratedNoiseField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates RatedNoise. A zero value with this flag True is written as zero.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property RatedNoiseSpecified() As Boolean
        Get
            Return Me.ratedNoiseFieldSpecified
        End Get
        Set
            Me.ratedNoiseFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Accepts any Double without range checks.
    ''' </summary>
    Public Property TestedNoise() As Double
        Get
            Return Me.testedNoiseField
        End Get
        Set
            Me.testedNoiseField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates TestedNoise on write and marks it present on read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property TestedNoiseSpecified() As Boolean
        Get
            Return Me.testedNoiseFieldSpecified
        End Get
        Set
            Me.testedNoiseFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' No check that the value lies between 0 and 1 or any other range.
    ''' </summary>
    Public Property TotalRecoveryEfficiency() As Double
        Get
            Return Me.totalRecoveryEfficiencyField
        End Get
        Set
            Me.totalRecoveryEfficiencyField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates TotalRecoveryEfficiency independently of SensibleRecoveryEfficiency.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property TotalRecoveryEfficiencySpecified() As Boolean
        Get
            Return Me.totalRecoveryEfficiencyFieldSpecified
        End Get
        Set
            Me.totalRecoveryEfficiencyFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Not checked against TotalRecoveryEfficiency.
    ''' </summary>
    Public Property SensibleRecoveryEfficiency() As Double
        Get
            Return Me.sensibleRecoveryEfficiencyField
        End Get
        Set
            Me.sensibleRecoveryEfficiencyField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates SensibleRecoveryEfficiency on write and marks it present on read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property SensibleRecoveryEfficiencySpecified() As Boolean
        Get
            Return Me.sensibleRecoveryEfficiencyFieldSpecified
        End Get
        Set
            Me.sensibleRecoveryEfficiencyFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given. Negative or NaN values are not refused.
    ''' </summary>
    Public Property FanPower() As Double
        Get
            Return Me.fanPowerField
        End Get
        Set
            Me.fanPowerField = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates FanPower. Assigning FanPower alone does not make it appear in output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property FanPowerSpecified() As Boolean
        Get
            Return Me.fanPowerFieldSpecified
        End Get
        Set
            Me.fanPowerFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Each item is written as its own ThirdPartyCertification element, and the getter exposes the
    ''' stored array directly.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ThirdPartyCertification")>
    Public Property ThirdPartyCertification() As VentilationFanThirdPartyCertification()
        Get
            Return Me.thirdPartyCertificationField
        End Get
        Set
            Me.thirdPartyCertificationField = Value
        End Set
    End Property

    ''' <summary>
    ''' Maps to an element named exactly "extension".
    ''' </summary>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property
End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2014/6")>
Partial Public Class SystemsCombustionVentilationSystem

    ''' <summary>
    ''' Identifies one combustion venting system, its vent type and the zone it belongs to. Only
    ''' VentSystemType has a presence flag; the other members are written according to their values
    ''' alone.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType

    ''' <summary>
    ''' The field's default value is meaningless unless ventSystemTypeFieldSpecified is True.
    ''' </summary>
    Private ventSystemTypeField As VentSystem

    Private ventSystemTypeFieldSpecified As Boolean

    ''' <summary>
    ''' The zone link is kept as a reference value only, and nothing here checks that the zone
    ''' exists.
    ''' </summary>
    Private attachedToZoneField As LocalReference

    Private extensionField As extensionType

    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = Value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a type does not set VentSystemTypeSpecified. Both must be set for it to be
    ''' written.
    ''' </summary>
    Public Property VentSystemType() As VentSystem
        Get
            Return Me.ventSystemTypeField
        End Get
        Set
            Me.ventSystemTypeField = Value
        End Set
    End Property

    ''' <summary>
    ''' Follows the XSpecified convention: it gates VentSystemType on write and is set True on read
    ''' when the element is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property VentSystemTypeSpecified() As Boolean
        Get
            Return Me.ventSystemTypeFieldSpecified
        End Get
        Set
            Me.ventSystemTypeFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Has no presence flag, so the stored value alone decides whether the element appears.
    ''' </summary>
    Public Property AttachedToZone() As LocalReference
        Get
            Return Me.attachedToZoneField
        End Get
        Set
            Me.attachedToZoneField = Value
        End Set
    End Property

    ''' <summary>
    ''' Serialized as the element "extension", named after the property exactly.
    ''' </summary>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = Value
        End Set
    End Property
End Class
