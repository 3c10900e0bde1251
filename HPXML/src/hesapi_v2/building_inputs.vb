' Defines the object tree that XmlSerializer reads from and writes to a building_inputs XML
' document. building_inputs is the root and holds a result, a message and three branches: about,
' zone and systems. Those branches hold, in turn, roof, floor, wall, window, skylight, hvac and
' heating records. Every class here is a plain holder whose properties read and write one private
' backing field with no checks, so any range or consistency rule must be kept by the code that
' fills or reads these objects. On input the serializer builds the tree top down by calling the
' setters; on output it walks the tree through the getters. Nothing is shared between instances,
' and no order of property calls is required.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace hesapi_v2
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class building_inputs
        
        ''' <summary>
        ''' Each of the five fields starts at its type's default until a setter or the serializer
        ''' assigns it. The constructor sets nothing, so a document that lacks an element leaves the
        ''' matching field untouched rather than reset.
        ''' </summary>
        Private resultField As building_inputsResult
        
        ''' <summary>
        ''' A Nothing message is left out of the XML on write, while an empty string is written as
        ''' an empty element. After reading, a missing message element leaves this field Nothing, so
        ''' callers must treat Nothing and empty as two cases.
        ''' </summary>
        Private messageField As String
        
        ''' <summary>
        ''' about, zone and systems are the three branches of the tree, and each is Nothing until
        ''' set or read. Code that walks the tree must test for Nothing at every level: for example,
        ''' zone.zone_roof(0).zone_skylight can fail at zone, at the array, or at the skylight.
        ''' </summary>
        Private aboutField As building_inputsAbout
        
        Private zoneField As building_inputsZone
        
        Private systemsField As building_inputsSystems
        
        ''' <summary>
        ''' With no XmlElementAttribute, the element name comes from the property name, so renaming
        ''' a property here changes the XML it reads and writes. XmlSerializer also emits elements
        ''' in the order the properties are declared, so moving a property block reorders the
        ''' output.
        ''' </summary>
        Public Property result() As building_inputsResult
            Get
                Return Me.resultField
            End Get
            Set
                ' The setter stores whatever it is given with no validation, and the serializer
                ' calls this same setter when reading. A value that parses as the right type is
                ' accepted as is.
                Me.resultField = value
            End Set
        End Property
        
        Public Property message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' about, zone and systems carry no IsNullable setting, so a Nothing branch is simply
        ''' omitted on write instead of appearing as an xsi:nil element.
        ''' </summary>
        Public Property about() As building_inputsAbout
            Get
                Return Me.aboutField
            End Get
            Set
                Me.aboutField = value
            End Set
        End Property
        
        Public Property zone() As building_inputsZone
            Get
                Return Me.zoneField
            End Get
            Set
                Me.zoneField = value
            End Set
        End Property
        
        Public Property systems() As building_inputsSystems
            Get
                Return Me.systemsField
            End Get
            Set
                Me.systemsField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class building_inputsAbout
        
        ''' <summary>
        ''' Every value-type field in this class is Nullable, so an absent or nil element can be
        ''' told apart from a real value. For example, year_built = Nothing means no year was given,
        ''' while 0 is a year the document actually stated.
        ''' </summary>
        Private assessment_typeField As Nullable(Of building_inputsAboutAssessment_type)
        
        ''' <summary>
        ''' Holds only a calendar date once written out; see the DataType setting on its property
        ''' for what is lost on a round trip.
        ''' </summary>
        Private assessment_dateField As Nullable(Of Date)
        
        Private commentsField As String
        
        Private addressField As String
        
        Private cityField As String
        
        Private stateField As Nullable(Of building_inputsAboutState)
        
        ''' <summary>
        ''' Kept as text rather than a number, so leading zeros survive a round trip. No length or
        ''' digit pattern is checked.
        ''' </summary>
        Private zip_codeField As String
        
        Private shapeField As Nullable(Of building_inputsAboutShape)
        
        Private town_house_wallsField As Nullable(Of building_inputsAboutTown_house_walls)
        
        Private year_builtField As Nullable(Of Integer)
        
        Private number_bedroomsField As Nullable(Of Integer)
        
        Private num_floor_above_gradeField As Nullable(Of Integer)
        
        Private floor_to_ceiling_heightField As Nullable(Of Integer)
        
        Private conditioned_floor_areaField As Nullable(Of Integer)
        
        Private orientationField As Nullable(Of building_inputsAboutOrientation)
        
        Private blower_door_testField As Nullable(Of Integer)
        
        Private air_sealing_presentField As Nullable(Of Integer)
        
        Private envelope_leakageField As Nullable(Of Integer)
        
        Private external_building_idField As String
        
        ''' <summary>
        ''' IsNullable:=true makes a Nothing value serialize as an empty element marked
        ''' xsi:nil="true" instead of leaving it out, and lets such an element read back as Nothing.
        ''' Every property in this class uses this setting, so each about child always appears in
        ''' the output, set or not.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property assessment_type() As Nullable(Of building_inputsAboutAssessment_type)
            Get
                Return Me.assessment_typeField
            End Get
            Set
                Me.assessment_typeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataType:="date" writes only the calendar date in yyyy-MM-dd form and drops any time of
        ''' day. A value set to three in the afternoon reads back as midnight of the same day, so
        ''' comparisons made after a round trip should use the Date part only.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
        Public Property assessment_date() As Nullable(Of Date)
            Get
                Return Me.assessment_dateField
            End Get
            Set
                Me.assessment_dateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' For String properties, IsNullable controls how Nothing differs from empty: Nothing
        ''' becomes an xsi:nil element, and an empty string becomes a plain empty element. The two
        ''' read back as Nothing and as an empty string respectively.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property comments() As String
            Get
                Return Me.commentsField
            End Get
            Set
                Me.commentsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property city() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Nullable enum is written using the enum member's serialized name. An element whose
        ''' text matches no member makes deserialization throw InvalidOperationException rather than
        ''' store Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property state() As Nullable(Of building_inputsAboutState)
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property zip_code() As String
            Get
                Return Me.zip_codeField
            End Get
            Set
                Me.zip_codeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property shape() As Nullable(Of building_inputsAboutShape)
            Get
                Return Me.shapeField
            End Get
            Set
                Me.shapeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property town_house_walls() As Nullable(Of building_inputsAboutTown_house_walls)
            Get
                Return Me.town_house_wallsField
            End Get
            Set
                Me.town_house_wallsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer elements must hold whole numbers. Text such as 1975.5, or an empty element
        ''' without xsi:nil, makes XmlSerializer throw InvalidOperationException while reading the
        ''' whole document, not just skip this field.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property year_built() As Nullable(Of Integer)
            Get
                Return Me.year_builtField
            End Get
            Set
                Me.year_builtField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No range check is made. Zero, negative or very large counts pass straight through to
        ''' whatever consumes the tree.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property number_bedrooms() As Nullable(Of Integer)
            Get
                Return Me.number_bedroomsField
            End Get
            Set
                Me.number_bedroomsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property num_floor_above_grade() As Nullable(Of Integer)
            Get
                Return Me.num_floor_above_gradeField
            End Get
            Set
                Me.num_floor_above_gradeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer storage means a height with a fraction cannot be carried: a document value of
        ''' 8.5 fails to deserialize instead of being rounded to 8 or 9.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property floor_to_ceiling_height() As Nullable(Of Integer)
            Get
                Return Me.floor_to_ceiling_heightField
            End Get
            Set
                Me.floor_to_ceiling_heightField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Whole numbers only, with no lower bound enforced. A zero or negative area is stored and
        ''' written back unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property conditioned_floor_area() As Nullable(Of Integer)
            Get
                Return Me.conditioned_floor_areaField
            End Get
            Set
                Me.conditioned_floor_areaField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property orientation() As Nullable(Of building_inputsAboutOrientation)
            Get
                Return Me.orientationField
            End Get
            Set
                Me.orientationField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as Integer rather than Boolean, so any whole number is accepted. The setter does
        ''' not restrict the field to particular values, and neither do the neighbouring integer
        ''' fields.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property blower_door_test() As Nullable(Of Integer)
            Get
                Return Me.blower_door_testField
            End Get
            Set
                Me.blower_door_testField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property air_sealing_present() As Nullable(Of Integer)
            Get
                Return Me.air_sealing_presentField
            End Get
            Set
                Me.air_sealing_presentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of blower_door_test and air_sealing_present. Nothing here checks that a
        ''' value is present only when one of them is set, so every combination serializes as given.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property envelope_leakage() As Nullable(Of Integer)
            Get
                Return Me.envelope_leakageField
            End Get
            Set
                Me.envelope_leakageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free text with no format check. The caller's identifier round-trips exactly as written,
        ''' and Nothing becomes an xsi:nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property external_building_id() As String
            Get
                Return Me.external_building_idField
            End Get
            Set
                Me.external_building_idField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class building_inputsZone
        
        ''' <summary>
        ''' Both flags are plain integers with no link to the wall or window records. Setting one
        ''' does not copy any wall_assembly_code or window value across the zone_wall array.
        ''' </summary>
        Private wall_construction_sameField As Nullable(Of Integer)
        
        Private window_construction_sameField As Nullable(Of Integer)
        
        ''' <summary>
        ''' The three arrays start as Nothing. A tree built in code without assigning them writes no
        ''' roof, floor or wall elements at all.
        ''' </summary>
        Private zone_roofField() As building_inputsZoneZone_roof
        
        Private zone_floorField() As building_inputsZoneZone_floor
        
        Private zone_wallField() As building_inputsZoneZone_wall
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property wall_construction_same() As Nullable(Of Integer)
            Get
                Return Me.wall_construction_sameField
            End Get
            Set
                Me.wall_construction_sameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property window_construction_same() As Nullable(Of Integer)
            Get
                Return Me.window_construction_sameField
            End Get
            Set
                Me.window_construction_sameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlElementAttribute("zone_roof") on an array makes each item its own zone_roof element
        ''' directly under zone, with no wrapping list element. A two-item array writes two sibling
        ''' zone_roof elements, and reading collects consecutive ones back into the array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("zone_roof")>  _
        Public Property zone_roof() As building_inputsZoneZone_roof()
            Get
                Return Me.zone_roofField
            End Get
            Set
                ' The getter returns this stored array itself, not a copy, so changing an item in
                ' a returned array changes this object. Replacing the whole list requires calling
                ' the setter with a new array.
                Me.zone_roofField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The roof, floor and wall lists are independent arrays. Nothing here links a floor to a
        ''' roof or checks that their counts or areas agree.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("zone_floor")>  _
        Public Property zone_floor() As building_inputsZoneZone_floor()
            Get
                Return Me.zone_floorField
            End Get
            Set
                Me.zone_floorField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Walls are stored in array order. The side field on each item is not checked for
        ''' duplicates, so two walls with the same side are both kept and written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("zone_wall")>  _
        Public Property zone_wall() As building_inputsZoneZone_wall()
            Get
                Return Me.zone_wallField
            End Get
            Set
                Me.zone_wallField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class building_inputsZoneZone_roof
        
        ''' <summary>
        ''' Each roof record pairs assembly and ceiling codes with optional measured values. All
        ''' fields are Nullable so that a roof can be described partly.
        ''' </summary>
        Private roof_nameField As Nullable(Of building_inputsZoneZone_roofRoof_name)
        
        Private roof_areaField As Nullable(Of Single)
        
        Private roof_assembly_codeField As Nullable(Of building_inputsZoneZone_roofRoof_assembly_code)
        
        Private roof_colorField As Nullable(Of building_inputsZoneZone_roofRoof_color)
        
        Private roof_absorptanceField As Nullable(Of Single)
        
        Private roof_typeField As Nullable(Of building_inputsZoneZone_roofRoof_type)
        
        Private ceiling_assembly_codeField As Nullable(Of building_inputsZoneZone_roofCeiling_assembly_code)
        
        Private zone_skylightField As building_inputsZoneZone_roofZone_skylight
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property roof_name() As Nullable(Of building_inputsZoneZone_roofRoof_name)
            Get
                Return Me.roof_nameField
            End Get
            Set
                Me.roof_nameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Single keeps about seven significant digits. An area of 1234.5 round-trips exactly, but
        ''' 12345678.9 comes back as 12345679.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property roof_area() As Nullable(Of Single)
            Get
                Return Me.roof_areaField
            End Get
            Set
                Me.roof_areaField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property roof_assembly_code() As Nullable(Of building_inputsZoneZone_roofRoof_assembly_code)
            Get
                Return Me.roof_assembly_codeField
            End Get
            Set
                Me.roof_assembly_codeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property roof_color() As Nullable(Of building_inputsZoneZone_roofRoof_color)
            Get
                Return Me.roof_colorField
            End Get
            Set
                Me.roof_colorField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored independently of roof_color. Both can be set at once, and nothing here reconciles
        ''' them or limits the number to a range such as zero to one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property roof_absorptance() As Nullable(Of Single)
            Get
                Return Me.roof_absorptanceField
            End Get
            Set
                Me.roof_absorptanceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property roof_type() As Nullable(Of building_inputsZoneZone_roofRoof_type)
            Get
                Return Me.roof_typeField
            End Get
            Set
                Me.roof_typeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ceiling_assembly_code() As Nullable(Of building_inputsZoneZone_roofCeiling_assembly_code)
            Get
                Return Me.ceiling_assembly_codeField
            End Get
            Set
                Me.ceiling_assembly_codeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' One optional skylight per roof rather than an array. Without an IsNullable setting, a
        ''' Nothing skylight is omitted from the XML instead of being written as nil.
        ''' </summary>
        Public Property zone_skylight() As building_inputsZoneZone_roofZone_skylight
            Get
                Return Me.zone_skylightField
            End Get
            Set
                Me.zone_skylightField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class building_inputsZoneZone_roofZone_skylight
        
        ''' <summary>
        ''' skylight_code and the pair skylight_u_value and skylight_shgc are separate fields. The
        ''' class does not check that they fit skylight_method, so any combination can be set and
        ''' serialized.
        ''' </summary>
        Private skylight_areaField As Nullable(Of Single)
        
        Private skylight_methodField As Nullable(Of building_inputsZoneZone_roofZone_skylightSkylight_method)
        
        Private skylight_codeField As Nullable(Of building_inputsZoneZone_roofZone_skylightSkylight_code)
        
        Private skylight_u_valueField As Nullable(Of Single)
        
        Private skylight_shgcField As Nullable(Of Single)
        
        ''' <summary>
        ''' A Nothing area writes an xsi:nil element, while 0 writes a real zero. Readers must not
        ''' treat the two alike when deciding whether a skylight exists.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property skylight_area() As Nullable(Of Single)
            Get
                Return Me.skylight_areaField
            End Get
            Set
                Me.skylight_areaField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property skylight_method() As Nullable(Of building_inputsZoneZone_roofZone_skylightSkylight_method)
            Get
                Return Me.skylight_methodField
            End Get
            Set
                Me.skylight_methodField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property skylight_code() As Nullable(Of building_inputsZoneZone_roofZone_skylightSkylight_code)
            Get
                Return Me.skylight_codeField
            End Get
            Set
                Me.skylight_codeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Single precision applies here as well. A value like 0.35 is stored as the nearest
        ''' Single, so an equality test against a Double 0.35 can fail after reading.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property skylight_u_value() As Nullable(Of Single)
            Get
                Return Me.skylight_u_valueField
            End Get
            Set
                Me.skylight_u_valueField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property skylight_shgc() As Nullable(Of Single)
            Get
                Return Me.skylight_shgcField
            End Get
            Set
                Me.skylight_shgcField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class building_inputsZoneZone_floor
        
        ''' <summary>
        ''' Each floor record combines a foundation type with an area and codes. Like the roof,
        ''' every field may be Nothing on its own.
        ''' </summary>
        Private floor_nameField As Nullable(Of building_inputsZoneZone_floorFloor_name)
        
        Private floor_areaField As Nullable(Of Single)
        
        Private foundation_typeField As Nullable(Of building_inputsZoneZone_floorFoundation_type)
        
        Private foundation_insulation_levelField As Nullable(Of Integer)
        
        Private floor_assembly_codeField As Nullable(Of building_inputsZoneZone_floorFloor_assembly_code)
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property floor_name() As Nullable(Of building_inputsZoneZone_floorFloor_name)
            Get
                Return Me.floor_nameField
            End Get
            Set
                Me.floor_nameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Whole-number and fractional areas are both accepted because the field is Single. For
        ''' example, 812.5 is kept, unlike the Integer area in the about section.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property floor_area() As Nullable(Of Single)
            Get
                Return Me.floor_areaField
            End Get
            Set
                Me.floor_areaField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property foundation_type() As Nullable(Of building_inputsZoneZone_floorFoundation_type)
            Get
                Return Me.foundation_typeField
            End Get
            Set
                Me.foundation_typeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer only. A fractional level in the document stops deserialization with
        ''' InvalidOperationException.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property foundation_insulation_level() As Nullable(Of Integer)
            Get
                Return Me.foundation_insulation_levelField
            End Get
            Set
                Me.foundation_insulation_levelField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property floor_assembly_code() As Nullable(Of building_inputsZoneZone_floorFloor_assembly_code)
            Get
                Return Me.floor_assembly_codeField
            End Get
            Set
                Me.floor_assembly_codeField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class building_inputsZoneZone_wall
        
        ''' <summary>
        ''' A wall holds its side, its assembly code and at most one window. A wall with no window
        ''' leaves zone_window as Nothing, and the window element is then absent.
        ''' </summary>
        Private sideField As Nullable(Of building_inputsZoneZone_wallSide)
        
        Private wall_assembly_codeField As Nullable(Of building_inputsZoneZone_wallWall_assembly_code)
        
        Private zone_windowField As building_inputsZoneZone_wallZone_window
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property side() As Nullable(Of building_inputsZoneZone_wallSide)
            Get
                Return Me.sideField
            End Get
            Set
                Me.sideField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property wall_assembly_code() As Nullable(Of building_inputsZoneZone_wallWall_assembly_code)
            Get
                Return Me.wall_assembly_codeField
            End Get
            Set
                Me.wall_assembly_codeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' One window object per wall. With no IsNullable setting, a Nothing window is omitted on
        ''' write, so after reading, a missing window shows up as Nothing here.
        ''' </summary>
        Public Property zone_window() As building_inputsZoneZone_wallZone_window
            Get
                Return Me.zone_windowField
            End Get
            Set
                Me.zone_windowField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class building_inputsZoneZone_wallZone_window
        
        ''' <summary>
        ''' Same field layout as the skylight holder but a separate class, so a change made to one
        ''' does not carry over to the other or to code that handles both.
        ''' </summary>
        Private window_areaField As Nullable(Of Single)
        
        Private window_methodField As Nullable(Of building_inputsZoneZone_wallZone_windowWindow_method)
        
        Private window_codeField As Nullable(Of building_inputsZoneZone_wallZone_windowWindow_code)
        
        Private window_u_valueField As Nullable(Of Single)
        
        Private window_shgcField As Nullable(Of Single)
        
        ''' <summary>
        ''' Nothing writes an xsi:nil window_area element, and 0 writes a zero area. Neither is
        ''' rejected, and no sum is checked against any wall size.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property window_area() As Nullable(Of Single)
            Get
                Return Me.window_areaField
            End Get
            Set
                Me.window_areaField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property window_method() As Nullable(Of building_inputsZoneZone_wallZone_windowWindow_method)
            Get
                Return Me.window_methodField
            End Get
            Set
                Me.window_methodField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property window_code() As Nullable(Of building_inputsZoneZone_wallZone_windowWindow_code)
            Get
                Return Me.window_codeField
            End Get
            Set
                Me.window_codeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' window_u_value and window_shgc are kept even when window_code is also set. Nothing here
        ''' chooses between them; that choice is left to the consumer, which should read
        ''' window_method.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property window_u_value() As Nullable(Of Single)
            Get
                Return Me.window_u_valueField
            End Get
            Set
                Me.window_u_valueField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property window_shgc() As Nullable(Of Single)
            Get
                Return Me.window_shgcField
            End Get
            Set
                Me.window_shgcField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class building_inputsSystems
        
        ''' <summary>
        ''' hvac is a repeated list, while domestic_hot_water and generation are single optional
        ''' objects. All three start as Nothing.
        ''' </summary>
        Private hvacField() As building_inputsSystemsHvac
        
        Private domestic_hot_waterField As building_inputsSystemsDomestic_hot_water
        
        Private generationField As building_inputsSystemsGeneration
        
        ''' <summary>
        ''' Each array item is written as its own hvac element under systems, with no wrapper.
        ''' Reading several consecutive hvac elements fills the array in document order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("hvac")>  _
        Public Property hvac() As building_inputsSystemsHvac()
            Get
                Return Me.hvacField
            End Get
            Set
                Me.hvacField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A single object, omitted from the XML when Nothing, because this property has no
        ''' IsNullable setting.
        ''' </summary>
        Public Property domestic_hot_water() As building_inputsSystemsDomestic_hot_water
            Get
                Return Me.domestic_hot_waterField
            End Get
            Set
                Me.domestic_hot_waterField = value
            End Set
        End Property
        
        Public Property generation() As building_inputsSystemsGeneration
            Get
                Return Me.generationField
            End Get
            Set
                Me.generationField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class building_inputsSystemsHvac
        
        ''' <summary>
        ''' Each hvac entry names itself, states its share and optionally carries heating, cooling
        ''' and a list of distribution records.
        ''' </summary>
        Private hvac_nameField As Nullable(Of building_inputsSystemsHvacHvac_name)
        
        Private hvac_fractionField As Nullable(Of Single)
        
        Private heatingField As building_inputsSystemsHvacHeating
        
        Private coolingField As building_inputsSystemsHvacCooling
        
        Private hvac_distributionField() As building_inputsSystemsHvacHvac_distribution
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property hvac_name() As Nullable(Of building_inputsSystemsHvacHvac_name)
            Get
                Return Me.hvac_nameField
            End Get
            Set
                Me.hvac_nameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No check is made that the fractions across the hvac array add up to 1. Two entries of
        ''' 0.6 are stored and written as given, for a total of 1.2.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property hvac_fraction() As Nullable(Of Single)
            Get
                Return Me.hvac_fractionField
            End Get
            Set
                Me.hvac_fractionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' heating and cooling are single objects omitted when Nothing. An hvac entry can therefore
        ''' carry heating only, cooling only, both or neither.
        ''' </summary>
        Public Property heating() As building_inputsSystemsHvacHeating
            Get
                Return Me.heatingField
            End Get
            Set
                Me.heatingField = value
            End Set
        End Property
        
        Public Property cooling() As building_inputsSystemsHvacCooling
            Get
                Return Me.coolingField
            End Get
            Set
                Me.coolingField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Repeated hvac_distribution elements map to this array in order. The getter returns the
        ''' stored array itself, so edits to a returned array change this entry.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("hvac_distribution")>  _
        Public Property hvac_distribution() As building_inputsSystemsHvacHvac_distribution()
            Get
                Return Me.hvac_distributionField
            End Get
            Set
                Me.hvac_distributionField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class building_inputsSystemsHvacHeating
        
        ''' <summary>
        ''' Every heating field is Nullable, so a heating record can give a type without a fuel or
        ''' an efficiency, and each missing one is written as xsi:nil.
        ''' </summary>
        Private typeField As Nullable(Of building_inputsSystemsHvacHeatingType)
        
        Private fuel_primaryField As Nullable(Of building_inputsSystemsHvacHeatingFuel_primary)
        
        Private efficiency_methodField As Nullable(Of building_inputsSystemsHvacHeatingEfficiency_method)
        
        Private efficiencyField As Nullable(Of Single)
        
        Private yearField As Nullable(Of Integer)
        
        ''' <summary>
        ''' The name is bracketed because Type is a Visual Basic keyword. The serializer still uses
        ''' the bare name type for the XML element, so the brackets do not change the output.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property [type]() As Nullable(Of building_inputsSystemsHvacHeatingType)
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property fuel_primary() As Nullable(Of building_inputsSystemsHvacHeatingFuel_primary)
            Get
                Return Me.fuel_primaryField
            End Get
            Set
                Me.fuel_primaryField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property efficiency_method() As Nullable(Of building_inputsSystemsHvacHeatingEfficiency_method)
            Get
                Return Me.efficiency_methodField
            End Get
            Set
                Me.efficiency_methodField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A bare Single. Nothing here ties it to efficiency_method or checks a range, so a value
        ''' such as 95 or 0.95 is stored exactly as supplied.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property efficiency() As Nullable(Of Single)
            Get
                Return Me.efficiencyField
            End Get
            Set
                Me.efficiencyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An Integer read from a whole-number element. A missing or nil year stays Nothing instead
        ''' of becoming 0, so callers can tell that no year was given.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property year() As Nullable(Of Integer)
            Get
                Return Me.yearField
            End Get
            Set
                Me.yearField = value
            End Set
        End Property
    End Class
    
End Namespace
