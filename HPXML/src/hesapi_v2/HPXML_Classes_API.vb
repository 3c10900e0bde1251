' Defines the data classes that XmlSerializer reads and writes for an assessment request in one
' fixed XML namespace. These classes cover the home's general facts, roof, skylight, floor, wall
' and window surfaces, and heating, cooling and duct distribution. Each optional value is held as
' a Nullable backing field with a Boolean companion whose name ends in Specified. The serializer
' writes the element only when that companion is True, and writes it as xsi:nil when the companion
' is True but the value is Nothing. Objects nest by reference: a roof holds one skylight, a wall
' holds one window, and the systems object holds a repeated hvac list beside its hot water and
' generation parts. The accessors only store and return, so no defaulting, range checks or
' cross-field rules happen here, and Option Strict Off lets callers assign narrower or wider
' numeric types with implicit VB conversion.
Option Strict Off
Option Explicit On


Namespace hesapi_v2

    <System.CodeDom.[Compiler].GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class about

        Inherits Object

        ''' <summary>
        ''' General facts about the assessed home, kept as value-plus-flag pairs. On a new instance
        ''' every value is Nothing and every flag is False, so the about element serializes with no
        ''' children until a caller sets flags.
        ''' </summary>
        Private assessment_dateField As System.Nullable(Of Date)

        ''' <summary>
        ''' Read by the serializer through assessment_dateSpecified; while it is False the date is
        ''' left out of the output even if assessment_dateField holds a value.
        ''' </summary>
        Private assessment_dateFieldSpecified As Boolean

        ''' <summary>
        ''' A reference-typed string with no Specified companion: it stays Nothing until assigned,
        ''' and because its property is marked IsNullable, Nothing is written as an xsi:nil comments
        ''' element rather than being left out.
        ''' </summary>
        Private commentsField As String

        Private comment_api_onlyField As String

        ''' <summary>
        ''' Nullable wrapping lets "no value" be told apart from every member of aboutShape; the
        ''' text written for a set value comes from how aboutShape maps its own members.
        ''' </summary>
        Private shapeField As System.Nullable(Of aboutShape)

        Private shapeFieldSpecified As Boolean

        Private town_house_wallsField As System.Nullable(Of aboutTown_house_walls)

        Private town_house_wallsFieldSpecified As Boolean

        ''' <summary>
        ''' A plain Integer with no range check in this class; whatever the caller assigns, negative
        ''' or otherwise, is written as its digits.
        ''' </summary>
        Private year_builtField As System.Nullable(Of Integer)

        Private year_builtFieldSpecified As Boolean

        Private number_bedroomsField As System.Nullable(Of Integer)

        Private number_bedroomsFieldSpecified As Boolean

        Private num_floor_above_gradeField As System.Nullable(Of Integer)

        Private num_floor_above_gradeFieldSpecified As Boolean

        ''' <summary>
        ''' Whole numbers only: on read, an incoming element whose text has a fractional part cannot
        ''' be parsed as Integer and makes deserialization throw instead of rounding.
        ''' </summary>
        Private floor_to_ceiling_heightField As System.Nullable(Of Integer)

        Private floor_to_ceiling_heightFieldSpecified As Boolean

        Private conditioned_floor_areaField As System.Nullable(Of Integer)

        Private conditioned_floor_areaFieldSpecified As Boolean

        Private orientationField As System.Nullable(Of aboutOrientation)

        Private orientationFieldSpecified As Boolean

        ''' <summary>
        ''' Kept as Integer rather than Boolean, so the element carries numeric text and not
        ''' true/false; nothing here limits which integers may be stored.
        ''' </summary>
        Private blower_door_testField As System.Nullable(Of Integer)

        Private blower_door_testFieldSpecified As Boolean

        Private air_sealing_presentField As System.Nullable(Of Integer)

        Private air_sealing_presentFieldSpecified As Boolean

        Private envelope_leakageField As System.Nullable(Of Integer)

        Private envelope_leakageFieldSpecified As Boolean

        ''' <summary>
        ''' DataType date makes the serializer write only the calendar part in xs:date form
        ''' (year-month-day), so any time of day in the assigned value is dropped on output and
        ''' reads back as midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=True)>
        Public Property assessment_date() As System.Nullable(Of Date)
            Get
                Return Me.assessment_dateField
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me.assessment_dateField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this flag from becoming an element of its own; the serializer still
        ''' finds it by its name (the member name plus Specified) and uses it to decide whether
        ''' assessment_date is written. On read the serializer sets it True when it meets the
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property assessment_dateSpecified() As Boolean
            Get
                Return Me.assessment_dateFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.assessment_dateFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Having no Specified flag, this element is written whenever the about object is written,
        ''' either with its text or as xsi:nil when the value is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property comments() As String
            Get
                Return Me.commentsField
            End Get
            Set(ByVal value As String)
                Me.commentsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property comment_api_only() As String
            Get
                Return Me.comment_api_onlyField
            End Get
            Set(ByVal value As String)
                Me.comment_api_onlyField = value
            End Set
        End Property

        ''' <summary>
        ''' Worked case of the three output states: with shapeSpecified False nothing is written;
        ''' with it True and shape Nothing an empty shape element marked xsi:nil is written; with it
        ''' True and shape set, the member's XML text is written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property shape() As System.Nullable(Of aboutShape)
            Get
                Return Me.shapeField
            End Get
            Set(ByVal value As System.Nullable(Of aboutShape))
                Me.shapeField = value
            End Set
        End Property

        ''' <summary>
        ''' The shape setter does not touch this flag, so assigning shape alone still leaves the
        ''' element out; callers must set both, and clearing the flag hides a value without erasing
        ''' it.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property shapeSpecified() As Boolean
            Get
                Return Me.shapeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.shapeFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property town_house_walls() As System.Nullable(Of aboutTown_house_walls)
            Get
                Return Me.town_house_wallsField
            End Get
            Set(ByVal value As System.Nullable(Of aboutTown_house_walls))
                Me.town_house_wallsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property town_house_wallsSpecified() As Boolean
            Get
                Return Me.town_house_wallsFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.town_house_wallsFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' After deserialization, year_built is Nothing both when the element was absent and when
        ''' it arrived as nil. Only year_builtSpecified separates the two, because the serializer
        ''' sets it when it reads the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property year_built() As System.Nullable(Of Integer)
            Get
                Return Me.year_builtField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.year_builtField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property year_builtSpecified() As Boolean
            Get
                Return Me.year_builtFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.year_builtFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' A zero is an ordinary value here: with number_bedroomsSpecified True, 0 is written as 0
        ''' and is not treated as missing, since only the flag marks absence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property number_bedrooms() As System.Nullable(Of Integer)
            Get
                Return Me.number_bedroomsField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.number_bedroomsField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property number_bedroomsSpecified() As Boolean
            Get
                Return Me.number_bedroomsFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.number_bedroomsFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property num_floor_above_grade() As System.Nullable(Of Integer)
            Get
                Return Me.num_floor_above_gradeField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.num_floor_above_gradeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property num_floor_above_gradeSpecified() As Boolean
            Get
                Return Me.num_floor_above_gradeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.num_floor_above_gradeFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property floor_to_ceiling_height() As System.Nullable(Of Integer)
            Get
                Return Me.floor_to_ceiling_heightField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.floor_to_ceiling_heightField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property floor_to_ceiling_heightSpecified() As Boolean
            Get
                Return Me.floor_to_ceiling_heightFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.floor_to_ceiling_heightFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Holds whole numbers only. A fractional area assigned under Option Strict Off is
        ''' converted the way CInt does, rounding halves to even, so 1500.5 is stored as 1500 and
        ''' 1501.5 as 1502, and no error is raised.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property conditioned_floor_area() As System.Nullable(Of Integer)
            Get
                Return Me.conditioned_floor_areaField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.conditioned_floor_areaField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property conditioned_floor_areaSpecified() As Boolean
            Get
                Return Me.conditioned_floor_areaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.conditioned_floor_areaFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property orientation() As System.Nullable(Of aboutOrientation)
            Get
                Return Me.orientationField
            End Get
            Set(ByVal value As System.Nullable(Of aboutOrientation))
                Me.orientationField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property orientationSpecified() As Boolean
            Get
                Return Me.orientationFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.orientationFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property blower_door_test() As System.Nullable(Of Integer)
            Get
                Return Me.blower_door_testField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.blower_door_testField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property blower_door_testSpecified() As Boolean
            Get
                Return Me.blower_door_testFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.blower_door_testFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property air_sealing_present() As System.Nullable(Of Integer)
            Get
                Return Me.air_sealing_presentField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.air_sealing_presentField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property air_sealing_presentSpecified() As Boolean
            Get
                Return Me.air_sealing_presentFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.air_sealing_presentFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Its flag is independent of blower_door_test and air_sealing_present; setting one of the
        ''' three changes neither of the others, and no rule in this class keeps them consistent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property envelope_leakage() As System.Nullable(Of Integer)
            Get
                Return Me.envelope_leakageField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.envelope_leakageField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property envelope_leakageSpecified() As Boolean
            Get
                Return Me.envelope_leakageFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.envelope_leakageFieldSpecified = value
            End Set
        End Property
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class zone_roof

        Inherits Object

        ''' <summary>
        ''' One roof surface plus an optional skylight. roof_nameField has neither a Nullable
        ''' wrapper nor a Specified companion, so nothing in this class can suppress it apart from
        ''' the roof element as a whole.
        ''' </summary>
        Private roof_nameField As zone_roofRoof_name

        ''' <summary>
        ''' Single keeps about seven significant digits, so an area given with more precision loses
        ''' its trailing digits when stored and is written in that shortened form.
        ''' </summary>
        Private roof_areaField As System.Nullable(Of Single)

        Private roof_areaFieldSpecified As Boolean

        Private roof_assembly_codeField As System.Nullable(Of zone_roofRoof_assembly_code)

        Private roof_assembly_codeFieldSpecified As Boolean

        Private roof_colorField As System.Nullable(Of zone_roofRoof_color)

        Private roof_colorFieldSpecified As Boolean

        Private roof_absorptanceField As System.Nullable(Of Single)

        Private roof_absorptanceFieldSpecified As Boolean

        Private roof_typeField As System.Nullable(Of zone_roofRoof_type)

        Private roof_typeFieldSpecified As Boolean

        Private ceiling_assembly_codeField As System.Nullable(Of zone_roofCeiling_assembly_code)

        Private ceiling_assembly_codeFieldSpecified As Boolean

        ''' <summary>
        ''' Holds one skylight by reference. Its property has no IsNullable setting, so when this is
        ''' Nothing the zone_skylight element is simply left out, and a roof read without that
        ''' element comes back with Nothing here.
        ''' </summary>
        Private zone_skylightField As zone_skylight

        ''' <summary>
        ''' Without an XmlElement attribute, the element takes the property's own name and follows
        ''' the serializer's default handling for its type.
        ''' </summary>
        Public Property roof_name() As zone_roofRoof_name
            Get
                Return Me.roof_nameField
            End Get
            Set(ByVal value As zone_roofRoof_name)
                Me.roof_nameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property roof_area() As System.Nullable(Of Single)
            Get
                Return Me.roof_areaField
            End Get
            Set(ByVal value As System.Nullable(Of Single))
                Me.roof_areaField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property roof_areaSpecified() As Boolean
            Get
                Return Me.roof_areaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.roof_areaFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property roof_assembly_code() As System.Nullable(Of zone_roofRoof_assembly_code)
            Get
                Return Me.roof_assembly_codeField
            End Get
            Set(ByVal value As System.Nullable(Of zone_roofRoof_assembly_code))
                Me.roof_assembly_codeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property roof_assembly_codeSpecified() As Boolean
            Get
                Return Me.roof_assembly_codeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.roof_assembly_codeFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' roof_color and roof_absorptance are stored and flagged independently; both can be
        ''' written in the same roof, and this class does not choose between them or derive one from
        ''' the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property roof_color() As System.Nullable(Of zone_roofRoof_color)
            Get
                Return Me.roof_colorField
            End Get
            Set(ByVal value As System.Nullable(Of zone_roofRoof_color))
                Me.roof_colorField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property roof_colorSpecified() As Boolean
            Get
                Return Me.roof_colorFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.roof_colorFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property roof_absorptance() As System.Nullable(Of Single)
            Get
                Return Me.roof_absorptanceField
            End Get
            Set(ByVal value As System.Nullable(Of Single))
                Me.roof_absorptanceField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property roof_absorptanceSpecified() As Boolean
            Get
                Return Me.roof_absorptanceFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.roof_absorptanceFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property roof_type() As System.Nullable(Of zone_roofRoof_type)
            Get
                Return Me.roof_typeField
            End Get
            Set(ByVal value As System.Nullable(Of zone_roofRoof_type))
                Me.roof_typeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property roof_typeSpecified() As Boolean
            Get
                Return Me.roof_typeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.roof_typeFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property ceiling_assembly_code() As System.Nullable(Of zone_roofCeiling_assembly_code)
            Get
                Return Me.ceiling_assembly_codeField
            End Get
            Set(ByVal value As System.Nullable(Of zone_roofCeiling_assembly_code))
                Me.ceiling_assembly_codeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ceiling_assembly_codeSpecified() As Boolean
            Get
                Return Me.ceiling_assembly_codeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.ceiling_assembly_codeFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the stored object itself, not a copy, so edits made through the returned
        ''' reference show up the next time the roof is serialized.
        ''' </summary>
        Public Property zone_skylight() As zone_skylight
            Get
                Return Me.zone_skylightField
            End Get
            Set(ByVal value As zone_skylight)
                Me.zone_skylightField = value
            End Set
        End Property
    End Class


    <System.Serializable()>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0")>
    <System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    Partial Public Class zone_skylight
        Inherits Object

        ''' <summary>
        ''' One skylight, with area, method, code, U-value and SHGC each carried as a separate
        ''' optional pair; the class does not enforce which of them must be present together.
        ''' </summary>
        Private skylight_areaField As System.Nullable(Of Single)

        Private skylight_areaFieldSpecified As Boolean

        Private skylight_methodField As System.Nullable(Of zone_skylightSkylight_method)

        Private skylight_methodFieldSpecified As Boolean

        Private skylight_codeField As System.Nullable(Of zone_skylightSkylight_code)

        Private skylight_codeFieldSpecified As Boolean

        Private skylight_u_valueField As System.Nullable(Of Single)

        Private skylight_u_valueFieldSpecified As Boolean

        Private skylight_shgcField As System.Nullable(Of Single)

        Private skylight_shgcFieldSpecified As Boolean

        ''' <summary>
        ''' A Single of 0 with skylight_areaSpecified True is written as 0; leaving the element out
        ''' depends only on the flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property skylight_area() As System.Nullable(Of Single)
            Get
                Return Me.skylight_areaField
            End Get
            Set(ByVal value As System.Nullable(Of Single))
                Me.skylight_areaField = value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to False, so a skylight object attached to a roof but never flagged produces an
        ''' empty zone_skylight element with no area.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property skylight_areaSpecified() As Boolean
            Get
                Return Me.skylight_areaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.skylight_areaFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing here ties skylight_method to which of skylight_code, skylight_u_value or
        ''' skylight_shgc are flagged; the serializer writes each flagged member regardless of the
        ''' chosen method.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property skylight_method() As System.Nullable(Of zone_skylightSkylight_method)
            Get
                Return Me.skylight_methodField
            End Get
            Set(ByVal value As System.Nullable(Of zone_skylightSkylight_method))
                Me.skylight_methodField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property skylight_methodSpecified() As Boolean
            Get
                Return Me.skylight_methodFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.skylight_methodFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property skylight_code() As System.Nullable(Of zone_skylightSkylight_code)
            Get
                Return Me.skylight_codeField
            End Get
            Set(ByVal value As System.Nullable(Of zone_skylightSkylight_code))
                Me.skylight_codeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property skylight_codeSpecified() As Boolean
            Get
                Return Me.skylight_codeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.skylight_codeFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property skylight_u_value() As System.Nullable(Of Single)
            Get
                Return Me.skylight_u_valueField
            End Get
            Set(ByVal value As System.Nullable(Of Single))
                Me.skylight_u_valueField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property skylight_u_valueSpecified() As Boolean
            Get
                Return Me.skylight_u_valueFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.skylight_u_valueFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property skylight_shgc() As System.Nullable(Of Single)
            Get
                Return Me.skylight_shgcField
            End Get
            Set(ByVal value As System.Nullable(Of Single))
                Me.skylight_shgcField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property skylight_shgcSpecified() As Boolean
            Get
                Return Me.skylight_shgcFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.skylight_shgcFieldSpecified = value
            End Set
        End Property

    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class zone_floor

        Inherits Object

        ''' <summary>
        ''' One floor surface: the name is carried with the floor element, and the area, foundation
        ''' type, insulation level and assembly code are optional pairs.
        ''' </summary>
        Private floor_nameField As zone_floorFloor_name

        Private floor_areaField As System.Nullable(Of Single)

        Private floor_areaFieldSpecified As Boolean

        Private foundation_typeField As System.Nullable(Of zone_floorFoundation_type)

        Private foundation_typeFieldSpecified As Boolean

        ''' <summary>
        ''' Integer with no range check; the level is written exactly as assigned once its flag is
        ''' set.
        ''' </summary>
        Private foundation_insulation_levelField As System.Nullable(Of Integer)

        Private foundation_insulation_levelFieldSpecified As Boolean

        Private floor_assembly_codeField As System.Nullable(Of zone_floorFloor_assembly_code)

        Private floor_assembly_codeFieldSpecified As Boolean

        ''' <summary>
        ''' No Specified companion and no IsNullable setting, so its presence follows the
        ''' serializer's default handling for its type rather than any flag.
        ''' </summary>
        Public Property floor_name() As zone_floorFloor_name
            Get
                Return Me.floor_nameField
            End Get
            Set(ByVal value As zone_floorFloor_name)
                Me.floor_nameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property floor_area() As System.Nullable(Of Single)
            Get
                Return Me.floor_areaField
            End Get
            Set(ByVal value As System.Nullable(Of Single))
                Me.floor_areaField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property floor_areaSpecified() As Boolean
            Get
                Return Me.floor_areaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.floor_areaFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property foundation_type() As System.Nullable(Of zone_floorFoundation_type)
            Get
                Return Me.foundation_typeField
            End Get
            Set(ByVal value As System.Nullable(Of zone_floorFoundation_type))
                Me.foundation_typeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property foundation_typeSpecified() As Boolean
            Get
                Return Me.foundation_typeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.foundation_typeFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property foundation_insulation_level() As System.Nullable(Of Integer)
            Get
                Return Me.foundation_insulation_levelField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.foundation_insulation_levelField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property foundation_insulation_levelSpecified() As Boolean
            Get
                Return Me.foundation_insulation_levelFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.foundation_insulation_levelFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property floor_assembly_code() As System.Nullable(Of zone_floorFloor_assembly_code)
            Get
                Return Me.floor_assembly_codeField
            End Get
            Set(ByVal value As System.Nullable(Of zone_floorFloor_assembly_code))
                Me.floor_assembly_codeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property floor_assembly_codeSpecified() As Boolean
            Get
                Return Me.floor_assembly_codeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.floor_assembly_codeFieldSpecified = value
            End Set
        End Property

    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class zone_wall

        Inherits Object

        ''' <summary>
        ''' One wall identified by its side, with an optional assembly code and a nested window that
        ''' travels by reference the same way a roof's skylight does.
        ''' </summary>
        Private sideField As zone_wallSide

        Private wall_assembly_codeField As System.Nullable(Of zone_wallWall_assembly_code)

        Private wall_assembly_codeFieldSpecified As Boolean

        ''' <summary>
        ''' Holds one window object; Nothing here means the wall carries no zone_window element.
        ''' </summary>
        Private zone_windowField As zone_window

        Public Property side() As zone_wallSide
            Get
                Return Me.sideField
            End Get
            Set(ByVal value As zone_wallSide)
                Me.sideField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property wall_assembly_code() As System.Nullable(Of zone_wallWall_assembly_code)
            Get
                Return Me.wall_assembly_codeField
            End Get
            Set(ByVal value As System.Nullable(Of zone_wallWall_assembly_code))
                Me.wall_assembly_codeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property wall_assembly_codeSpecified() As Boolean
            Get
                Return Me.wall_assembly_codeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.wall_assembly_codeFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing leaves the element out, but assigning a zone_window whose flags are all False
        ''' still writes an empty zone_window element, because the object itself exists.
        ''' </summary>
        Public Property zone_window() As zone_window
            Get
                Return Me.zone_windowField
            End Get
            Set(ByVal value As zone_window)
                Me.zone_windowField = value
            End Set
        End Property
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class zone_window

        Inherits Object

        ''' <summary>
        ''' One window, mirroring zone_skylight's five optional pairs with its own enumeration types
        ''' for method and code, so values of the two types are not interchangeable under strict
        ''' typing.
        ''' </summary>
        Private window_areaField As System.Nullable(Of Single)

        Private window_areaFieldSpecified As Boolean

        Private window_methodField As System.Nullable(Of zone_windowWindow_method)

        Private window_methodFieldSpecified As Boolean

        Private window_codeField As System.Nullable(Of zone_windowWindow_code)

        Private window_codeFieldSpecified As Boolean

        Private window_u_valueField As System.Nullable(Of Single)

        Private window_u_valueFieldSpecified As Boolean

        Private window_shgcField As System.Nullable(Of Single)

        Private window_shgcFieldSpecified As Boolean

        ''' <summary>
        ''' The area setter leaves window_areaSpecified alone; a window with an area assigned but
        ''' the flag False serializes without any area.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property window_area() As System.Nullable(Of Single)
            Get
                Return Me.window_areaField
            End Get
            Set(ByVal value As System.Nullable(Of Single))
                Me.window_areaField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property window_areaSpecified() As Boolean
            Get
                Return Me.window_areaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.window_areaFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' As with skylights, the chosen method does not filter which of code, U-value or SHGC are
        ''' written; each flagged member is emitted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property window_method() As System.Nullable(Of zone_windowWindow_method)
            Get
                Return Me.window_methodField
            End Get
            Set(ByVal value As System.Nullable(Of zone_windowWindow_method))
                Me.window_methodField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property window_methodSpecified() As Boolean
            Get
                Return Me.window_methodFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.window_methodFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property window_code() As System.Nullable(Of zone_windowWindow_code)
            Get
                Return Me.window_codeField
            End Get
            Set(ByVal value As System.Nullable(Of zone_windowWindow_code))
                Me.window_codeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property window_codeSpecified() As Boolean
            Get
                Return Me.window_codeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.window_codeFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property window_u_value() As System.Nullable(Of Single)
            Get
                Return Me.window_u_valueField
            End Get
            Set(ByVal value As System.Nullable(Of Single))
                Me.window_u_valueField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property window_u_valueSpecified() As Boolean
            Get
                Return Me.window_u_valueFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.window_u_valueFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property window_shgc() As System.Nullable(Of Single)
            Get
                Return Me.window_shgcField
            End Get
            Set(ByVal value As System.Nullable(Of Single))
                Me.window_shgcField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property window_shgcSpecified() As Boolean
            Get
                Return Me.window_shgcFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.window_shgcFieldSpecified = value
            End Set
        End Property

    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class systems

        Inherits Object

        ''' <summary>
        ''' Array field for the house's HVAC entries; it stays Nothing until assigned, and nothing
        ''' here limits how many entries it holds.
        ''' </summary>
        Private hvacField()  As hvac

        Private domestic_hot_waterField As domestic_hot_water

        Private generationField As generation

        ''' <summary>
        ''' XmlElement("hvac") flattens the array: each entry is written as a sibling hvac element
        ''' directly under systems with no wrapping list element, and both Nothing and an empty
        ''' array produce no hvac elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("hvac")>
        Public Property hvac() As hvac()
            Get
                ' Returns the stored array itself, so replacing an item in the returned array
                ' changes what this object serializes.
                Return Me.hvacField
            End Get
            Set(ByVal value() As hvac)
                Me.hvacField = value
            End Set
        End Property

        ''' <summary>
        ''' No Specified flag and no IsNullable setting, so whether this element appears is governed
        ''' only by the value itself.
        ''' </summary>
        Public Property domestic_hot_water() As domestic_hot_water
            Get
                Return Me.domestic_hot_waterField
            End Get
            Set(ByVal value As domestic_hot_water)
                Me.domestic_hot_waterField = value
            End Set
        End Property

        ''' <summary>
        ''' Same handling as domestic_hot_water: no flag, written or omitted by the serializer's
        ''' default rule for its value.
        ''' </summary>
        Public Property generation() As generation
            Get
                Return Me.generationField
            End Get
            Set(ByVal value As generation)
                Me.generationField = value
            End Set
        End Property

    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class heating

        Inherits Object

        ''' <summary>
        ''' Heating equipment as optional pairs. heating and cooling declare their own types for
        ''' type and efficiency_method, so the two classes do not share these value types even where
        ''' the element names match.
        ''' </summary>
        Private typeField As System.Nullable(Of heatingType)

        Private typeFieldSpecified As Boolean

        ''' <summary>
        ''' The cooling class has no counterpart to this field; only heating carries a primary fuel.
        ''' </summary>
        Private fuel_primaryField As System.Nullable(Of heatingFuel_primary)

        Private fuel_primaryFieldSpecified As Boolean

        Private efficiency_methodField As System.Nullable(Of heatingEfficiency_method)

        Private efficiency_methodFieldSpecified As Boolean

        Private yearField As System.Nullable(Of Integer)

        Private yearFieldSpecified As Boolean

        Private efficiencyField As System.Nullable(Of Single)

        Private efficiencyFieldSpecified As Boolean

        ''' <summary>
        ''' The element is named type after the property; its Specified flag works exactly like the
        ''' others, so assigning a type without setting typeSpecified leaves it unwritten.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property type() As System.Nullable(Of heatingType)
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As System.Nullable(Of heatingType))
                Me.typeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property typeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.typeFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property fuel_primary() As System.Nullable(Of heatingFuel_primary)
            Get
                Return Me.fuel_primaryField
            End Get
            Set(ByVal value As System.Nullable(Of heatingFuel_primary))
                Me.fuel_primaryField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property fuel_primarySpecified() As Boolean
            Get
                Return Me.fuel_primaryFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.fuel_primaryFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property efficiency_method() As System.Nullable(Of heatingEfficiency_method)
            Get
                Return Me.efficiency_methodField
            End Get
            Set(ByVal value As System.Nullable(Of heatingEfficiency_method))
                Me.efficiency_methodField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property efficiency_methodSpecified() As Boolean
            Get
                Return Me.efficiency_methodFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.efficiency_methodFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' year and efficiency are flagged separately, so a caller can send one without the other;
        ''' this class does not require them together.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property year() As System.Nullable(Of Integer)
            Get
                Return Me.yearField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.yearField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property yearSpecified() As Boolean
            Get
                Return Me.yearFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.yearFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Stored as assigned, with no scaling or check against efficiency_method; whatever number
        ''' is set is written once efficiencySpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property efficiency() As System.Nullable(Of Single)
            Get
                Return Me.efficiencyField
            End Get
            Set(ByVal value As System.Nullable(Of Single))
                Me.efficiencyField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property efficiencySpecified() As Boolean
            Get
                Return Me.efficiencyFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.efficiencyFieldSpecified = value
            End Set
        End Property

    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cooling

        Inherits Object

        ''' <summary>
        ''' Cooling equipment with the same pairing as heating minus a fuel field; type, efficiency
        ''' method, year and efficiency are each optional.
        ''' </summary>
        Private typeField As System.Nullable(Of coolingType)

        Private typeFieldSpecified As Boolean

        Private efficiency_methodField As System.Nullable(Of coolingEfficiency_method)

        Private efficiency_methodFieldSpecified As Boolean

        Private yearField As System.Nullable(Of Integer)

        Private yearFieldSpecified As Boolean

        Private efficiencyField As System.Nullable(Of Single)

        Private efficiencyFieldSpecified As Boolean

        ''' <summary>
        ''' The setter does not set typeSpecified; both are needed for the type element to appear.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property type() As System.Nullable(Of coolingType)
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As System.Nullable(Of coolingType))
                Me.typeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property typeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.typeFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property efficiency_method() As System.Nullable(Of coolingEfficiency_method)
            Get
                Return Me.efficiency_methodField
            End Get
            Set(ByVal value As System.Nullable(Of coolingEfficiency_method))
                Me.efficiency_methodField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property efficiency_methodSpecified() As Boolean
            Get
                Return Me.efficiency_methodFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.efficiency_methodFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property year() As System.Nullable(Of Integer)
            Get
                Return Me.yearField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.yearField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property yearSpecified() As Boolean
            Get
                Return Me.yearFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.yearFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property efficiency() As System.Nullable(Of Single)
            Get
                Return Me.efficiencyField
            End Get
            Set(ByVal value As System.Nullable(Of Single))
                Me.efficiencyField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property efficiencySpecified() As Boolean
            Get
                Return Me.efficiencyFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.efficiencyFieldSpecified = value
            End Set
        End Property

    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class hvac_distribution

        Inherits Object

        ''' <summary>
        ''' One duct distribution entry; its name has no flag, and location, insulated and sealed
        ''' are optional pairs, while fraction follows a different rule.
        ''' </summary>
        Private nameField As hvac_distributionName

        Private locationField As System.Nullable(Of hvac_distributionLocation)

        Private locationFieldSpecified As Boolean

        ''' <summary>
        ''' Unlike the other nullable members, fraction has no Specified companion, so the
        ''' serializer writes it whenever the entry is written: Nothing becomes an xsi:nil fraction
        ''' element and a number becomes its digits.
        ''' </summary>
        Private fractionField As System.Nullable(Of Integer)

        Private insulatedField As System.Nullable(Of Integer)

        Private insulatedFieldSpecified As Boolean

        Private sealedField As System.Nullable(Of Integer)

        Private sealedFieldSpecified As Boolean

        Public Property name() As hvac_distributionName
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As hvac_distributionName)
                Me.nameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property location() As System.Nullable(Of hvac_distributionLocation)
            Get
                Return Me.locationField
            End Get
            Set(ByVal value As System.Nullable(Of hvac_distributionLocation))
                Me.locationField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property locationSpecified() As Boolean
            Get
                Return Me.locationFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.locationFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' On read, Nothing here covers both a missing fraction element and a nil one; with no flag
        ''' the two cannot be told apart.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property fraction() As System.Nullable(Of Integer)
            Get
                Return Me.fractionField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.fractionField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer rather than Boolean, so the element carries numeric text; nothing here limits
        ''' the stored value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property insulated() As System.Nullable(Of Integer)
            Get
                Return Me.insulatedField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.insulatedField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property insulatedSpecified() As Boolean
            Get
                Return Me.insulatedFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.insulatedFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' The brackets only escape the identifier in VB; the serialized element is still named
        ''' sealed, and sealedSpecified governs it like any other flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property [sealed]() As System.Nullable(Of Integer)
            Get
                Return Me.sealedField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.sealedField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property sealedSpecified() As Boolean
            Get
                Return Me.sealedFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.sealedFieldSpecified = value
            End Set
        End Property
    End Class

End Namespace
