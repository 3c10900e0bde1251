' Plain data classes carry parts of an HPXML-namespace document through XmlSerializer: emission
' factors, saved resources, an energy score, and the attic, roof and foundation parts of a
' building enclosure with their insulation layers and annual energy use. The types nest so that
' EnclosureAtticAndRoof holds arrays of roofs and attics, EnclosureFoundation holds arrays of
' frame floors, foundation walls and slabs, and those leaves hold measurements, insulation and
' references to other parts. Every property only stores into or returns its backing field, so
' nothing here validates, converts or derives a value. Optional value-type members come with a
' Boolean Specified partner, and a caller that sets such a value must also set its flag to True or
' the serializer leaves the element out of the XML.
Imports System.ServiceModel
Imports System.Xml.Serialization


''' <summary>
''' The XmlType attribute places these elements in the HPXML namespace and marks the class as an
''' anonymous schema type, so the class name itself never appears in the XML. DebuggerStepThrough
''' makes the debugger step over the one-line accessors, and Serializable lets the runtime's binary
''' serialization handle instances as well.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Class EnergyAndWaterUseTypeDescriptionEnergyEmissionsFactor
    
    ''' <summary>
    ''' Private backing field; XmlSerializer works only with public members, so this value reaches
    ''' the XML only through the EmissionType property.
    ''' </summary>
    Private emissionTypeField As EmissionType
    
    ''' <summary>
    ''' Backing field for EmissionUnits; like the other two members of this class it has no
    ''' Specified partner, so it is written on every serialization.
    ''' </summary>
    Private emissionUnitsField As EmissionUnits
    
    ''' <summary>
    ''' Emissions has no EmissionsSpecified flag, so the serializer always writes this element, and
    ''' a factor that was never assigned goes out as 0 rather than being left out.
    ''' </summary>
    Private emissionsField As Double
    
    '''<remarks/>
    Public Property EmissionType() As EmissionType
        Get
            Return Me.emissionTypeField
        End Get
        Set
            Me.emissionTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property EmissionUnits() As EmissionUnits
        Get
            Return Me.emissionUnitsField
        End Get
        Set
            Me.emissionUnitsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Emissions() As Double
        Get
            ' Returns the stored Double as is; no unit conversion happens here, so the meaning of
            ' the number depends on EmissionUnits.
            Return Me.emissionsField
        End Get
        Set
            Me.emissionsField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Class MeasureDetailsTypeResourcesSaved
    
    ''' <summary>
    ''' A String member left as Nothing produces no ResourceTypeCode element, because the property
    ''' is not marked nullable; an empty string, by contrast, still writes the element.
    ''' </summary>
    Private resourceTypeCodeField As String
    
    ''' <summary>
    ''' Kept as plain text; any value the schema allows for the load profile is passed through
    ''' without checks.
    ''' </summary>
    Private loadProfileField As String
    
    ''' <summary>
    ''' Quantity is a Decimal with no Specified flag, so it is always serialized, as 0 when unset;
    ''' Decimal keeps exact base-10 digits, so a value such as 0.1 round-trips without binary
    ''' rounding.
    ''' </summary>
    Private quantityField As Decimal
    
    ''' <summary>
    ''' AnnualAmount is held as a String rather than a number, so the text read from XML is returned
    ''' unchanged and no numeric parsing or range check takes place.
    ''' </summary>
    Private annualAmountField As String
    
    ''' <summary>
    ''' Holds the schema's extension content; when left as Nothing no extension element is written
    ''' for this class.
    ''' </summary>
    Private extensionField As extensionType
    
    '''<remarks/>
    Public Property ResourceTypeCode() As String
        Get
            Return Me.resourceTypeCodeField
        End Get
        Set
            Me.resourceTypeCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LoadProfile() As String
        Get
            Return Me.loadProfileField
        End Get
        Set
            Me.loadProfileField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Quantity() As Decimal
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AnnualAmount() As String
        Get
            Return Me.annualAmountField
        End Get
        Set
            Me.annualAmountField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Class EnergyScoreType
    
    ''' <summary>
    ''' EnergyScoreType is declared without AnonymousType, so it maps to a named schema type that
    ''' other elements can share. ScoreType has no Specified flag and is always written.
    ''' </summary>
    Private scoreTypeField As EnergyScoreTypeScoreType
    
    ''' <summary>
    ''' Typed as Object, so any value can be assigned and the runtime type after deserialization
    ''' depends on the XML content; callers should check the type before casting.
    ''' </summary>
    Private otherScoreTypeField As Object
    
    ''' <summary>
    ''' ScoreDate is serialized with the xs:date data type, so only the calendar date is written and
    ''' any time-of-day part is dropped; a value read back has its time at midnight.
    ''' </summary>
    Private scoreDateField As Date
    
    ''' <summary>
    ''' Companion flag for ScoreDate: while False the serializer omits the ScoreDate element, and on
    ''' reading it becomes True only when the element is present.
    ''' </summary>
    Private scoreDateFieldSpecified As Boolean
    
    Private scoreField As String
    
    Private extensionField As extensionType
    
    '''<remarks/>
    Public Property ScoreType() As EnergyScoreTypeScoreType
        Get
            Return Me.scoreTypeField
        End Get
        Set
            Me.scoreTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property OtherScoreType() As Object
        Get
            Return Me.otherScoreTypeField
        End Get
        Set
            Me.otherScoreTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public Property ScoreDate() As Date
        Get
            ' Returns the stored Date even when ScoreDateSpecified is False, in which case the
            ' value is the Date default rather than anything read from XML.
            Return Me.scoreDateField
        End Get
        Set
            Me.scoreDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ScoreDateSpecified() As Boolean
        Get
            ' Marked XmlIgnore, so the flag itself is never written as an element; it only steers
            ' whether ScoreDate is.
            Return Me.scoreDateFieldSpecified
        End Get
        Set
            Me.scoreDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
    Public Property Score() As String
        Get
            ' Score maps to xs:integer but is stored as a String, so a value such as "42" is kept
            ' as text; no conversion to a .NET integer type takes place, so no numeric range limit
            ' applies here.
            Return Me.scoreField
        End Get
        Set
            Me.scoreField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Class EnclosureAtticAndRoof
    
    ''' <summary>
    ''' Roofs serializes as a wrapper Roofs element with one Roof child per array item; with two
    ''' roofs the output is a Roofs element holding two Roof elements, and IsNullable False keeps
    ''' null entries from being written as nil elements.
    ''' </summary>
    Private roofsField() As EnclosureAtticAndRoofRoof
    
    ''' <summary>
    ''' Attics follows the same wrapper pattern as Roofs, each item written as an Attic child of an
    ''' Attics element.
    ''' </summary>
    Private atticsField() As EnclosureAtticAndRoofAttic
    
    ''' <summary>
    ''' A single nested object; when Nothing, no AnnualEnergyUse element is written for the attic
    ''' and roof section.
    ''' </summary>
    Private annualEnergyUseField As EnclosureAtticAndRoofAnnualEnergyUse
    
    Private extensionField As extensionType
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Roof", IsNullable:=false)>  _
    Public Property Roofs() As EnclosureAtticAndRoofRoof()
        Get
            Return Me.roofsField
        End Get
        Set
            ' Stores the caller's array reference without copying it, so later edits to that array
            ' change what gets serialized.
            Me.roofsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Attic", IsNullable:=false)>  _
    Public Property Attics() As EnclosureAtticAndRoofAttic()
        Get
            Return Me.atticsField
        End Get
        Set
            Me.atticsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AnnualEnergyUse() As EnclosureAtticAndRoofAnnualEnergyUse
        Get
            Return Me.annualEnergyUseField
        End Get
        Set
            Me.annualEnergyUseField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Class EnclosureAtticAndRoofRoof
    
    ''' <summary>
    ''' Identifier block for this roof; other parts of the document point at it through
    ''' LocalReference values such as an attic's AttachedToRoof.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' Reference to the space this roof belongs to; nothing here checks that the referenced
    ''' identifier exists elsewhere in the document.
    ''' </summary>
    Private attachedToSpaceField As LocalReference
    
    ''' <summary>
    ''' RoofColor is paired with RoofColorSpecified below; assigning a color alone leaves the
    ''' element out of the XML until the flag is set to True.
    ''' </summary>
    Private roofColorField As WallAndRoofColor
    
    Private roofColorFieldSpecified As Boolean
    
    Private roofTypeField As RoofType
    
    Private roofTypeFieldSpecified As Boolean
    
    Private deckTypeField As DeckType
    
    Private deckTypeFieldSpecified As Boolean
    
    ''' <summary>
    ''' Pitch and its flag work together: a pitch of 0 with PitchSpecified True writes an explicit
    ''' 0, while the same 0 with the flag False writes nothing, which lets a flat roof be told apart
    ''' from an unknown pitch.
    ''' </summary>
    Private pitchField As Double
    
    Private pitchFieldSpecified As Boolean
    
    ''' <summary>
    ''' RoofArea is stored as given; it is not derived from Pitch or from any other member.
    ''' </summary>
    Private roofAreaField As Double
    
    Private roofAreaFieldSpecified As Boolean
    
    ''' <summary>
    ''' RadiantBarrier defaults to False, so without its Specified flag an explicit "no barrier"
    ''' could not be told apart from a missing value; set RadiantBarrierSpecified to True to write
    ''' False deliberately.
    ''' </summary>
    Private radiantBarrierField As Boolean
    
    Private radiantBarrierFieldSpecified As Boolean
    
    ''' <summary>
    ''' The location and its flag are independent of RadiantBarrier; nothing here stops a location
    ''' being written while RadiantBarrier is False or absent.
    ''' </summary>
    Private radiantBarrierLocationField As RadiantBarrierLocation
    
    Private radiantBarrierLocationFieldSpecified As Boolean
    
    Private extensionField As extensionType
    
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
    Public Property AttachedToSpace() As LocalReference
        Get
            Return Me.attachedToSpaceField
        End Get
        Set
            Me.attachedToSpaceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RoofColor() As WallAndRoofColor
        Get
            Return Me.roofColorField
        End Get
        Set
            Me.roofColorField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RoofColorSpecified() As Boolean
        Get
            ' Each Specified property in this class is XmlIgnore, so only the data member appears
            ' in the XML and the flag lives only in memory.
            Return Me.roofColorFieldSpecified
        End Get
        Set
            Me.roofColorFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RoofType() As RoofType
        Get
            Return Me.roofTypeField
        End Get
        Set
            Me.roofTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RoofTypeSpecified() As Boolean
        Get
            Return Me.roofTypeFieldSpecified
        End Get
        Set
            Me.roofTypeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DeckType() As DeckType
        Get
            Return Me.deckTypeField
        End Get
        Set
            Me.deckTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DeckTypeSpecified() As Boolean
        Get
            Return Me.deckTypeFieldSpecified
        End Get
        Set
            Me.deckTypeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Pitch() As Double
        Get
            Return Me.pitchField
        End Get
        Set
            Me.pitchField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PitchSpecified() As Boolean
        Get
            Return Me.pitchFieldSpecified
        End Get
        Set
            Me.pitchFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RoofArea() As Double
        Get
            Return Me.roofAreaField
        End Get
        Set
            Me.roofAreaField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RoofAreaSpecified() As Boolean
        Get
            Return Me.roofAreaFieldSpecified
        End Get
        Set
            Me.roofAreaFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RadiantBarrier() As Boolean
        Get
            Return Me.radiantBarrierField
        End Get
        Set
            Me.radiantBarrierField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RadiantBarrierSpecified() As Boolean
        Get
            Return Me.radiantBarrierFieldSpecified
        End Get
        Set
            Me.radiantBarrierFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RadiantBarrierLocation() As RadiantBarrierLocation
        Get
            Return Me.radiantBarrierLocationField
        End Get
        Set
            Me.radiantBarrierLocationField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RadiantBarrierLocationSpecified() As Boolean
        Get
            Return Me.radiantBarrierLocationFieldSpecified
        End Get
        Set
            Me.radiantBarrierLocationFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Class EnclosureAtticAndRoofAttic
    
    ''' <summary>
    ''' An attic can point both at a space and at a roof through separate LocalReference values;
    ''' each is written only when not Nothing.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private attachedToSpaceField As LocalReference
    
    Private attachedToRoofField As LocalReference
    
    ''' <summary>
    ''' Exterior and interior adjacency share the AdjacentTo type but have separate Specified flags,
    ''' so either side can be written without the other.
    ''' </summary>
    Private exteriorAdjacentToField As AdjacentTo
    
    Private exteriorAdjacentToFieldSpecified As Boolean
    
    Private interiorAdjacentToField As AdjacentTo
    
    Private interiorAdjacentToFieldSpecified As Boolean
    
    ''' <summary>
    ''' AtticKneeWall uses XmlElement rather than XmlArrayItem, so each reference is written as its
    ''' own AtticKneeWall element directly inside the attic, with no wrapper element, unlike Roofs
    ''' and Attics.
    ''' </summary>
    Private atticKneeWallField() As LocalReference
    
    ''' <summary>
    ''' AtticType is optional through AtticTypeSpecified; leaving the flag False omits the element
    ''' even if a type was assigned.
    ''' </summary>
    Private atticTypeField As AtticType
    
    Private atticTypeFieldSpecified As Boolean
    
    ''' <summary>
    ''' Floor and roof insulation are separate InsulationInfo objects; either may be Nothing, and
    ''' each is omitted from the XML when it is.
    ''' </summary>
    Private atticFloorInsulationField As InsulationInfo
    
    Private atticRoofInsulationField As InsulationInfo
    
    ''' <summary>
    ''' Area is stored as assigned and is not computed from the roof or from any knee walls.
    ''' </summary>
    Private areaField As Double
    
    Private areaFieldSpecified As Boolean
    
    ''' <summary>
    ''' Rafter framing reuses the StudProperties type also used for floor joists, trusses and
    ''' interior studs elsewhere in this code.
    ''' </summary>
    Private raftersField As StudProperties
    
    Private extensionField As extensionType
    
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
    Public Property AttachedToSpace() As LocalReference
        Get
            Return Me.attachedToSpaceField
        End Get
        Set
            Me.attachedToSpaceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AttachedToRoof() As LocalReference
        Get
            Return Me.attachedToRoofField
        End Get
        Set
            Me.attachedToRoofField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ExteriorAdjacentTo() As AdjacentTo
        Get
            Return Me.exteriorAdjacentToField
        End Get
        Set
            Me.exteriorAdjacentToField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ExteriorAdjacentToSpecified() As Boolean
        Get
            Return Me.exteriorAdjacentToFieldSpecified
        End Get
        Set
            Me.exteriorAdjacentToFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property InteriorAdjacentTo() As AdjacentTo
        Get
            Return Me.interiorAdjacentToField
        End Get
        Set
            Me.interiorAdjacentToField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property InteriorAdjacentToSpecified() As Boolean
        Get
            Return Me.interiorAdjacentToFieldSpecified
        End Get
        Set
            Me.interiorAdjacentToFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AtticKneeWall")>  _
    Public Property AtticKneeWall() As LocalReference()
        Get
            Return Me.atticKneeWallField
        End Get
        Set
            ' Stores the array reference itself, so the caller and this object share the same
            ' knee-wall array.
            Me.atticKneeWallField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AtticType() As AtticType
        Get
            Return Me.atticTypeField
        End Get
        Set
            Me.atticTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AtticTypeSpecified() As Boolean
        Get
            Return Me.atticTypeFieldSpecified
        End Get
        Set
            Me.atticTypeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AtticFloorInsulation() As InsulationInfo
        Get
            Return Me.atticFloorInsulationField
        End Get
        Set
            Me.atticFloorInsulationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AtticRoofInsulation() As InsulationInfo
        Get
            Return Me.atticRoofInsulationField
        End Get
        Set
            Me.atticRoofInsulationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Area() As Double
        Get
            Return Me.areaField
        End Get
        Set
            Me.areaField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AreaSpecified() As Boolean
        Get
            Return Me.areaFieldSpecified
        End Get
        Set
            Me.areaFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Rafters() As StudProperties
        Get
            Return Me.raftersField
        End Get
        Set
            Me.raftersField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Class InsulationInfoLayer
    
    ''' <summary>
    ''' Installation type is optional and is written only when InstallationTypeSpecified is True.
    ''' </summary>
    Private installationTypeField As InstallationType
    
    Private installationTypeFieldSpecified As Boolean
    
    ''' <summary>
    ''' InsulationMaterial has no Specified partner in this class, so whether it appears in the XML
    ''' depends only on its own type and value.
    ''' </summary>
    Private insulationMaterialField As InsulationMaterial
    
    ''' <summary>
    ''' NominalRValue defaults to 0; set NominalRValueSpecified to True to write a real value,
    ''' including an explicit 0.
    ''' </summary>
    Private nominalRValueField As Double
    
    Private nominalRValueFieldSpecified As Boolean
    
    ''' <summary>
    ''' Thickness is stored independently of NominalRValue; neither is derived from the other here.
    ''' </summary>
    Private thicknessField As Double
    
    Private thicknessFieldSpecified As Boolean
    
    Private extensionField As extensionType
    
    '''<remarks/>
    Public Property InstallationType() As InstallationType
        Get
            Return Me.installationTypeField
        End Get
        Set
            Me.installationTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property InstallationTypeSpecified() As Boolean
        Get
            Return Me.installationTypeFieldSpecified
        End Get
        Set
            Me.installationTypeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property InsulationMaterial() As InsulationMaterial
        Get
            Return Me.insulationMaterialField
        End Get
        Set
            Me.insulationMaterialField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NominalRValue() As Double
        Get
            Return Me.nominalRValueField
        End Get
        Set
            Me.nominalRValueField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NominalRValueSpecified() As Boolean
        Get
            Return Me.nominalRValueFieldSpecified
        End Get
        Set
            Me.nominalRValueFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Thickness() As Double
        Get
            Return Me.thicknessField
        End Get
        Set
            Me.thicknessField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ThicknessSpecified() As Boolean
        Get
            Return Me.thicknessFieldSpecified
        End Get
        Set
            Me.thicknessFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Class EnclosureAtticAndRoofAnnualEnergyUse
    
    ''' <summary>
    ''' Only wrapper around the consumption data; an instance whose ConsumptionInfo is Nothing still
    ''' serializes as an empty AnnualEnergyUse element, while a Nothing instance of this class
    ''' writes no element.
    ''' </summary>
    Private consumptionInfoField As ConsumptionInfoType
    
    '''<remarks/>
    Public Property ConsumptionInfo() As ConsumptionInfoType
        Get
            Return Me.consumptionInfoField
        End Get
        Set
            Me.consumptionInfoField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Class EnclosureFoundation
    
    ''' <summary>
    ''' Identifier for this foundation; a foundation wall's AdjacentToFoundation reference can point
    ''' at it.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private attachedToSpaceField As LocalReference
    
    ''' <summary>
    ''' FoundationType has no Specified flag, so whether it is written depends only on its own
    ''' value.
    ''' </summary>
    Private foundationTypeField As FoundationType
    
    ''' <summary>
    ''' ThermalBoundary is optional and is serialized only when ThermalBoundarySpecified is True.
    ''' </summary>
    Private thermalBoundaryField As FoundationThermalBoundary
    
    Private thermalBoundaryFieldSpecified As Boolean
    
    ''' <summary>
    ''' FrameFloor, FoundationWall and Slab are XmlElement arrays, so their items appear as repeated
    ''' sibling elements directly inside the foundation; two walls give two FoundationWall elements
    ''' with no wrapper around them.
    ''' </summary>
    Private frameFloorField() As EnclosureFoundationFrameFloor
    
    Private foundationWallField() As EnclosureFoundationFoundationWall
    
    Private slabField() As EnclosureFoundationSlab
    
    Private annualEnergyUseField As EnclosureFoundationAnnualEnergyUse
    
    Private extensionField As extensionType
    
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
    Public Property AttachedToSpace() As LocalReference
        Get
            Return Me.attachedToSpaceField
        End Get
        Set
            Me.attachedToSpaceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FoundationType() As FoundationType
        Get
            Return Me.foundationTypeField
        End Get
        Set
            Me.foundationTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ThermalBoundary() As FoundationThermalBoundary
        Get
            Return Me.thermalBoundaryField
        End Get
        Set
            Me.thermalBoundaryField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ThermalBoundarySpecified() As Boolean
        Get
            Return Me.thermalBoundaryFieldSpecified
        End Get
        Set
            Me.thermalBoundaryFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("FrameFloor")>  _
    Public Property FrameFloor() As EnclosureFoundationFrameFloor()
        Get
            Return Me.frameFloorField
        End Get
        Set
            ' The array is stored by reference; replacing it swaps the whole set of frame floors,
            ' while editing its items changes them in place.
            Me.frameFloorField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("FoundationWall")>  _
    Public Property FoundationWall() As EnclosureFoundationFoundationWall()
        Get
            Return Me.foundationWallField
        End Get
        Set
            Me.foundationWallField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Slab")>  _
    Public Property Slab() As EnclosureFoundationSlab()
        Get
            Return Me.slabField
        End Get
        Set
            Me.slabField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AnnualEnergyUse() As EnclosureFoundationAnnualEnergyUse
        Get
            Return Me.annualEnergyUseField
        End Get
        Set
            Me.annualEnergyUseField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Class EnclosureFoundationFrameFloor
    
    ''' <summary>
    ''' Joists and trusses are separate StudProperties members; both may be set at once, and nothing
    ''' here picks one over the other.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private floorJoistsField As StudProperties
    
    Private floorTrussesField As StudProperties
    
    ''' <summary>
    ''' FloorCovering is written only when FloorCoveringSpecified is True; the same pattern guards
    ''' Area below.
    ''' </summary>
    Private floorCoveringField As FloorCovering
    
    Private floorCoveringFieldSpecified As Boolean
    
    Private areaField As Double
    
    Private areaFieldSpecified As Boolean
    
    ''' <summary>
    ''' Insulation for this frame floor; Nothing omits the element.
    ''' </summary>
    Private insulationField As InsulationInfo
    
    Private extensionField As extensionType
    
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
    Public Property FloorJoists() As StudProperties
        Get
            Return Me.floorJoistsField
        End Get
        Set
            Me.floorJoistsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FloorTrusses() As StudProperties
        Get
            Return Me.floorTrussesField
        End Get
        Set
            Me.floorTrussesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FloorCovering() As FloorCovering
        Get
            Return Me.floorCoveringField
        End Get
        Set
            Me.floorCoveringField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FloorCoveringSpecified() As Boolean
        Get
            Return Me.floorCoveringFieldSpecified
        End Get
        Set
            Me.floorCoveringFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Area() As Double
        Get
            Return Me.areaField
        End Get
        Set
            Me.areaField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AreaSpecified() As Boolean
        Get
            Return Me.areaFieldSpecified
        End Get
        Set
            Me.areaFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Insulation() As InsulationInfo
        Get
            Return Me.insulationField
        End Get
        Set
            Me.insulationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Class EnclosureFoundationFoundationWall
    
    ''' <summary>
    ''' Identifier for this foundation wall, written when not Nothing.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' The wall type is optional; TypeSpecified must be True for the element to appear.
    ''' </summary>
    Private typeField As FoundationWallType
    
    Private typeFieldSpecified As Boolean
    
    ''' <summary>
    ''' Length, Height and Area are stored independently: with Length 10 and Height 8, Area stays at
    ''' whatever was assigned and becomes 80 only if a caller sets it, and each of the three needs
    ''' its own Specified flag to be written.
    ''' </summary>
    Private lengthField As Double
    
    Private lengthFieldSpecified As Boolean
    
    Private heightField As Double
    
    Private heightFieldSpecified As Boolean
    
    Private areaField As Double
    
    Private areaFieldSpecified As Boolean
    
    ''' <summary>
    ''' Thickness defaults to 0 and is written only when ThicknessSpecified is True.
    ''' </summary>
    Private thicknessField As Double
    
    Private thicknessFieldSpecified As Boolean
    
    ''' <summary>
    ''' BelowGradeDepth is not checked against Height, so a depth larger than the wall height is
    ''' kept as given.
    ''' </summary>
    Private belowGradeDepthField As Double
    
    Private belowGradeDepthFieldSpecified As Boolean
    
    ''' <summary>
    ''' AdjacentToFoundation is a reference to another foundation, while AdjacentTo below is a
    ''' separate value with its own flag; both can be set at once and nothing reconciles them.
    ''' </summary>
    Private adjacentToFoundationField As LocalReference
    
    Private adjacentToField As AdjacentTo
    
    Private adjacentToFieldSpecified As Boolean
    
    ''' <summary>
    ''' Interior stud framing, written only when not Nothing.
    ''' </summary>
    Private interiorStudsField As StudProperties
    
    ''' <summary>
    ''' Insulation for this wall; Nothing omits the element.
    ''' </summary>
    Private insulationField As InsulationInfo
    
    Private extensionField As extensionType
    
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
    Public Property Type() As FoundationWallType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TypeSpecified() As Boolean
        Get
            Return Me.typeFieldSpecified
        End Get
        Set
            Me.typeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Length() As Double
        Get
            Return Me.lengthField
        End Get
        Set
            Me.lengthField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LengthSpecified() As Boolean
        Get
            Return Me.lengthFieldSpecified
        End Get
        Set
            Me.lengthFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Height() As Double
        Get
            Return Me.heightField
        End Get
        Set
            Me.heightField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HeightSpecified() As Boolean
        Get
            Return Me.heightFieldSpecified
        End Get
        Set
            Me.heightFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Area() As Double
        Get
            Return Me.areaField
        End Get
        Set
            Me.areaField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AreaSpecified() As Boolean
        Get
            Return Me.areaFieldSpecified
        End Get
        Set
            Me.areaFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Thickness() As Double
        Get
            Return Me.thicknessField
        End Get
        Set
            Me.thicknessField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ThicknessSpecified() As Boolean
        Get
            Return Me.thicknessFieldSpecified
        End Get
        Set
            Me.thicknessFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property BelowGradeDepth() As Double
        Get
            Return Me.belowGradeDepthField
        End Get
        Set
            Me.belowGradeDepthField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BelowGradeDepthSpecified() As Boolean
        Get
            Return Me.belowGradeDepthFieldSpecified
        End Get
        Set
            Me.belowGradeDepthFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AdjacentToFoundation() As LocalReference
        Get
            Return Me.adjacentToFoundationField
        End Get
        Set
            Me.adjacentToFoundationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AdjacentTo() As AdjacentTo
        Get
            Return Me.adjacentToField
        End Get
        Set
            Me.adjacentToField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AdjacentToSpecified() As Boolean
        Get
            Return Me.adjacentToFieldSpecified
        End Get
        Set
            Me.adjacentToFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property InteriorStuds() As StudProperties
        Get
            Return Me.interiorStudsField
        End Get
        Set
            Me.interiorStudsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Insulation() As InsulationInfo
        Get
            Return Me.insulationField
        End Get
        Set
            Me.insulationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Class EnclosureFoundationSlab
    
    ''' <summary>
    ''' Identifier for this slab, written when not Nothing.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' Area, Perimeter and ExposedPerimeter are independent values; nothing checks, for example,
    ''' that ExposedPerimeter is no larger than Perimeter, and each needs its Specified flag to be
    ''' written.
    ''' </summary>
    Private areaField As Double
    
    Private areaFieldSpecified As Boolean
    
    Private perimeterField As Double
    
    Private perimeterFieldSpecified As Boolean
    
    Private exposedPerimeterField As Double
    
    Private exposedPerimeterFieldSpecified As Boolean
    
    ''' <summary>
    ''' PerimeterInsulationDepth is kept apart from the PerimeterInsulation object below; either can
    ''' be written without the other.
    ''' </summary>
    Private perimeterInsulationDepthField As Double
    
    Private perimeterInsulationDepthFieldSpecified As Boolean
    
    ''' <summary>
    ''' UnderSlabInsulationWidth likewise stands apart from UnderSlabInsulation and is written only
    ''' when its flag is True.
    ''' </summary>
    Private underSlabInsulationWidthField As Double
    
    Private underSlabInsulationWidthFieldSpecified As Boolean
    
    ''' <summary>
    ''' OnGradeExposedPerimeter is a third perimeter figure alongside Perimeter and
    ''' ExposedPerimeter, again not derived from them.
    ''' </summary>
    Private onGradeExposedPerimeterField As Double
    
    Private onGradeExposedPerimeterFieldSpecified As Boolean
    
    ''' <summary>
    ''' DepthBelowGrade defaults to 0; with DepthBelowGradeSpecified True that 0 is written
    ''' explicitly, otherwise the element is omitted.
    ''' </summary>
    Private depthBelowGradeField As Double
    
    Private depthBelowGradeFieldSpecified As Boolean
    
    ''' <summary>
    ''' FloorCovering for the slab follows the same optional pattern as on frame floors.
    ''' </summary>
    Private floorCoveringField As FloorCovering
    
    Private floorCoveringFieldSpecified As Boolean
    
    ''' <summary>
    ''' Perimeter and under-slab insulation are separate InsulationInfo objects, each omitted when
    ''' Nothing.
    ''' </summary>
    Private perimeterInsulationField As InsulationInfo
    
    Private underSlabInsulationField As InsulationInfo
    
    Private extensionField As extensionType
    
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
    Public Property Area() As Double
        Get
            Return Me.areaField
        End Get
        Set
            Me.areaField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AreaSpecified() As Boolean
        Get
            Return Me.areaFieldSpecified
        End Get
        Set
            Me.areaFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Perimeter() As Double
        Get
            Return Me.perimeterField
        End Get
        Set
            Me.perimeterField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PerimeterSpecified() As Boolean
        Get
            Return Me.perimeterFieldSpecified
        End Get
        Set
            Me.perimeterFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ExposedPerimeter() As Double
        Get
            Return Me.exposedPerimeterField
        End Get
        Set
            Me.exposedPerimeterField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ExposedPerimeterSpecified() As Boolean
        Get
            Return Me.exposedPerimeterFieldSpecified
        End Get
        Set
            Me.exposedPerimeterFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PerimeterInsulationDepth() As Double
        Get
            Return Me.perimeterInsulationDepthField
        End Get
        Set
            Me.perimeterInsulationDepthField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PerimeterInsulationDepthSpecified() As Boolean
        Get
            Return Me.perimeterInsulationDepthFieldSpecified
        End Get
        Set
            Me.perimeterInsulationDepthFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property UnderSlabInsulationWidth() As Double
        Get
            Return Me.underSlabInsulationWidthField
        End Get
        Set
            Me.underSlabInsulationWidthField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UnderSlabInsulationWidthSpecified() As Boolean
        Get
            Return Me.underSlabInsulationWidthFieldSpecified
        End Get
        Set
            Me.underSlabInsulationWidthFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property OnGradeExposedPerimeter() As Double
        Get
            Return Me.onGradeExposedPerimeterField
        End Get
        Set
            Me.onGradeExposedPerimeterField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OnGradeExposedPerimeterSpecified() As Boolean
        Get
            Return Me.onGradeExposedPerimeterFieldSpecified
        End Get
        Set
            Me.onGradeExposedPerimeterFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DepthBelowGrade() As Double
        Get
            Return Me.depthBelowGradeField
        End Get
        Set
            Me.depthBelowGradeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DepthBelowGradeSpecified() As Boolean
        Get
            Return Me.depthBelowGradeFieldSpecified
        End Get
        Set
            Me.depthBelowGradeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FloorCovering() As FloorCovering
        Get
            Return Me.floorCoveringField
        End Get
        Set
            Me.floorCoveringField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FloorCoveringSpecified() As Boolean
        Get
            Return Me.floorCoveringFieldSpecified
        End Get
        Set
            Me.floorCoveringFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PerimeterInsulation() As InsulationInfo
        Get
            Return Me.perimeterInsulationField
        End Get
        Set
            Me.perimeterInsulationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property UnderSlabInsulation() As InsulationInfo
        Get
            Return Me.underSlabInsulationField
        End Get
        Set
            Me.underSlabInsulationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2014/6")>  _
Public Class EnclosureFoundationAnnualEnergyUse
    
    ''' <summary>
    ''' Same single-member wrapper as the attic and roof energy use: a present instance with no
    ''' ConsumptionInfo still writes an empty element.
    ''' </summary>
    Private consumptionInfoField As ConsumptionInfoType
    
    '''<remarks/>
    Public Property ConsumptionInfo() As ConsumptionInfoType
        Get
            Return Me.consumptionInfoField
        End Get
        Set
            Me.consumptionInfoField = value
        End Set
    End Property
End Class
