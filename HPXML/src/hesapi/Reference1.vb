' Defines the XML shapes sent to and received from a SOAP service: a wrapped response message that
' carries an array of buildings_by_id_result, and a nested tree of building, about, zone and
' zone_roof. A building holds credentials, a numeric id and one each of about, zone and systems; a
' zone holds two flags plus arrays of roof, floor and wall records; and each roof holds one
' skylight. Every setter stores its value and then raises PropertyChanged with the property's own
' name, so bound views follow each edit. Most optional scalars pair a nullable value with an
' XmlIgnore'd Specified flag, which the XmlSerializer reads to decide whether to write the element
' at all, so callers must set both. The Order attributes fix the sequence in which the serializer
' writes child elements.
Namespace hesapi
    
    ''' <summary>
    ''' Response message contract: with IsWrapped true, the body members are enclosed in one wrapper
    ''' element named by WrapperName in the service namespace, and EditorBrowsable Advanced hides
    ''' the type from default IntelliSense lists.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="retrieve_buildings_by_quality_assurance_providerResponse", WrapperNamespace:= _
        "http://hesapi.labworks.org/st_api/serve", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class retrieve_buildings_by_quality_assurance_providerResponse
        
        ''' <summary>
        ''' The array has XmlElement and no XmlArray, so each item becomes its own repeated
        ''' buildings_by_id_result element directly inside the wrapper, with no enclosing list
        ''' element; Order 0 puts it first in the body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hesapi.labworks.org/st_api/serve", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("buildings_by_id_result")>  _
        Public buildings_by_id_result() As buildings_by_id_result
        
        ''' <summary>
        ''' A parameterless constructor is needed so the message formatter can create an empty
        ''' instance before it fills the body members during deserialization.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Lets a caller build a reply in one step from an array that already exists.
        ''' </summary>
        Public Sub New(ByVal buildings_by_id_result() As buildings_by_id_result)
            MyBase.New
            ' Array assignment copies only the reference, so later changes to the caller's array
            ' elements show up in this message too.
            Me.buildings_by_id_result = buildings_by_id_result
        End Sub
    End Class
    
    ''' <summary>
    ''' A building record in the service namespace. AnonymousType true makes the serializer treat it
    ''' as an inline element type with no named schema type, so no xsi:type is written for it. Its
    ''' six child elements are written in the order set by Order 0 through 5.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class building
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds a session credential string that is sent as the first child element; a Nothing
        ''' value is left out, because the element has no IsNullable.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' A plain Integer with no Specified partner, so the serializer always writes it, and an
        ''' instance whose id was never set goes out as 0.
        ''' </summary>
        Private building_idField As Integer
        
        Private aboutField As about
        
        Private zoneField As zone
        
        Private systemsField As systems
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
                Me.RaisePropertyChanged("session_token")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property user_key() As String
            Get
                Return Me.user_keyField
            End Get
            Set
                Me.user_keyField = value
                Me.RaisePropertyChanged("user_key")
            End Set
        End Property
        
        ''' <summary>
        ''' Storing the id also raises PropertyChanged("building_id"), even when the new value
        ''' equals the old one, because no setter here checks for equality.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property building_id() As Integer
            Get
                Return Me.building_idField
            End Get
            Set
                Me.building_idField = value
                Me.RaisePropertyChanged("building_id")
            End Set
        End Property
        
        ''' <summary>
        ''' A reference to the nested about record; if it is Nothing, the serializer writes no about
        ''' element, because IsNullable is not set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property about() As about
            Get
                Return Me.aboutField
            End Get
            Set
                Me.aboutField = value
                Me.RaisePropertyChanged("about")
            End Set
        End Property
        
        ''' <summary>
        ''' The zone subtree carries the roof, floor and wall arrays, so a building with no zone
        ''' sends none of those surfaces.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property zone() As zone
            Get
                Return Me.zoneField
            End Get
            Set
                Me.zoneField = value
                Me.RaisePropertyChanged("zone")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 5 makes systems the last child, after zone, in the building element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property systems() As systems
            Get
                Return Me.systemsField
            End Get
            Set
                Me.systemsField = value
                Me.RaisePropertyChanged("systems")
            End Set
        End Property
        
        ''' <summary>
        ''' Every setter in this class raises this one event; a raise with no subscribers does
        ''' nothing in VB, so plain serializer use costs only the event-args allocation.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that a derived class can raise notifications for its own added properties
        ''' with the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Descriptive record for a building. Every member except comments is a Nullable paired with a
    ''' Boolean Specified property, which gives each element three states on the wire: left out
    ''' (Specified False), written as xsi:nil (Specified True with value Nothing), or written with a
    ''' value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class about
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The value and its Specified flag are separate fields, so setting one does not change the
        ''' other; code that sets assessment_date must also set assessment_dateSpecified to True, or
        ''' the date is not sent.
        ''' </summary>
        Private assessment_dateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' When the serializer reads XML that contains the assessment_date element, it sets this
        ''' flag to True, so after a read the flag shows whether the element was present.
        ''' </summary>
        Private assessment_dateFieldSpecified As Boolean
        
        Private commentsField As String
        
        Private shapeField As System.Nullable(Of aboutShape)
        
        Private shapeFieldSpecified As Boolean
        
        Private town_house_wallsField As System.Nullable(Of aboutTown_house_walls)
        
        Private town_house_wallsFieldSpecified As Boolean
        
        Private year_builtField As System.Nullable(Of Integer)
        
        Private year_builtFieldSpecified As Boolean
        
        Private number_bedroomsField As System.Nullable(Of Integer)
        
        Private number_bedroomsFieldSpecified As Boolean
        
        Private num_floor_above_gradeField As System.Nullable(Of Integer)
        
        Private num_floor_above_gradeFieldSpecified As Boolean
        
        Private floor_to_ceiling_heightField As System.Nullable(Of Integer)
        
        Private floor_to_ceiling_heightFieldSpecified As Boolean
        
        Private conditioned_floor_areaField As System.Nullable(Of Integer)
        
        Private conditioned_floor_areaFieldSpecified As Boolean
        
        Private orientationField As System.Nullable(Of aboutOrientation)
        
        Private orientationFieldSpecified As Boolean
        
        Private blower_door_testField As System.Nullable(Of Boolean)
        
        Private blower_door_testFieldSpecified As Boolean
        
        Private air_sealing_presentField As System.Nullable(Of Boolean)
        
        Private air_sealing_presentFieldSpecified As Boolean
        
        Private envelope_leakageField As System.Nullable(Of Integer)
        
        Private envelope_leakageFieldSpecified As Boolean
        
        ''' <summary>
        ''' DataType date writes the value as an xsd:date with no time part, so a Date of any time
        ''' on a given day goes out as just that day; IsNullable lets a Nothing value be written as
        ''' xsi:nil when Specified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true, Order:=0)>  _
        Public Property assessment_date() As System.Nullable(Of Date)
            Get
                Return Me.assessment_dateField
            End Get
            Set
                Me.assessment_dateField = value
                Me.RaisePropertyChanged("assessment_date")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; the serializer finds it by the member
        ''' name plus the Specified suffix and uses it only to decide whether assessment_date is
        ''' written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property assessment_dateSpecified() As Boolean
            Get
                Return Me.assessment_dateFieldSpecified
            End Get
            Set
                Me.assessment_dateFieldSpecified = value
                Me.RaisePropertyChanged("assessment_dateSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' comments is a reference type with no Specified flag, so Nothing is written as an xsi:nil
        ''' element rather than left out, and any text is written as is.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property comments() As String
            Get
                Return Me.commentsField
            End Get
            Set
                Me.commentsField = value
                Me.RaisePropertyChanged("comments")
            End Set
        End Property
        
        ''' <summary>
        ''' The type is a nullable enum, so the value must be one of the aboutShape members; the
        ''' enum member's XML name, not its number, is written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property shape() As System.Nullable(Of aboutShape)
            Get
                Return Me.shapeField
            End Get
            Set
                Me.shapeField = value
                Me.RaisePropertyChanged("shape")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property shapeSpecified() As Boolean
            Get
                Return Me.shapeFieldSpecified
            End Get
            Set
                Me.shapeFieldSpecified = value
                Me.RaisePropertyChanged("shapeSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property town_house_walls() As System.Nullable(Of aboutTown_house_walls)
            Get
                Return Me.town_house_wallsField
            End Get
            Set
                Me.town_house_wallsField = value
                Me.RaisePropertyChanged("town_house_walls")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property town_house_wallsSpecified() As Boolean
            Get
                Return Me.town_house_wallsFieldSpecified
            End Get
            Set
                Me.town_house_wallsFieldSpecified = value
                Me.RaisePropertyChanged("town_house_wallsSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' For example, year_built = 1985 with year_builtSpecified = True writes a year_built
        ''' element containing 1985; the same value with the flag False writes nothing, and the
        ''' service gets no year.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property year_built() As System.Nullable(Of Integer)
            Get
                Return Me.year_builtField
            End Get
            Set
                Me.year_builtField = value
                Me.RaisePropertyChanged("year_built")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property year_builtSpecified() As Boolean
            Get
                Return Me.year_builtFieldSpecified
            End Get
            Set
                Me.year_builtFieldSpecified = value
                Me.RaisePropertyChanged("year_builtSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property number_bedrooms() As System.Nullable(Of Integer)
            Get
                Return Me.number_bedroomsField
            End Get
            Set
                Me.number_bedroomsField = value
                Me.RaisePropertyChanged("number_bedrooms")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property number_bedroomsSpecified() As Boolean
            Get
                Return Me.number_bedroomsFieldSpecified
            End Get
            Set
                Me.number_bedroomsFieldSpecified = value
                Me.RaisePropertyChanged("number_bedroomsSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property num_floor_above_grade() As System.Nullable(Of Integer)
            Get
                Return Me.num_floor_above_gradeField
            End Get
            Set
                Me.num_floor_above_gradeField = value
                Me.RaisePropertyChanged("num_floor_above_grade")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property num_floor_above_gradeSpecified() As Boolean
            Get
                Return Me.num_floor_above_gradeFieldSpecified
            End Get
            Set
                Me.num_floor_above_gradeFieldSpecified = value
                Me.RaisePropertyChanged("num_floor_above_gradeSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property floor_to_ceiling_height() As System.Nullable(Of Integer)
            Get
                Return Me.floor_to_ceiling_heightField
            End Get
            Set
                Me.floor_to_ceiling_heightField = value
                Me.RaisePropertyChanged("floor_to_ceiling_height")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property floor_to_ceiling_heightSpecified() As Boolean
            Get
                Return Me.floor_to_ceiling_heightFieldSpecified
            End Get
            Set
                Me.floor_to_ceiling_heightFieldSpecified = value
                Me.RaisePropertyChanged("floor_to_ceiling_heightSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' An Integer, so any fractional area must be rounded by the caller before it is assigned
        ''' here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
        Public Property conditioned_floor_area() As System.Nullable(Of Integer)
            Get
                Return Me.conditioned_floor_areaField
            End Get
            Set
                Me.conditioned_floor_areaField = value
                Me.RaisePropertyChanged("conditioned_floor_area")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property conditioned_floor_areaSpecified() As Boolean
            Get
                Return Me.conditioned_floor_areaFieldSpecified
            End Get
            Set
                Me.conditioned_floor_areaFieldSpecified = value
                Me.RaisePropertyChanged("conditioned_floor_areaSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>  _
        Public Property orientation() As System.Nullable(Of aboutOrientation)
            Get
                Return Me.orientationField
            End Get
            Set
                Me.orientationField = value
                Me.RaisePropertyChanged("orientation")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property orientationSpecified() As Boolean
            Get
                Return Me.orientationFieldSpecified
            End Get
            Set
                Me.orientationFieldSpecified = value
                Me.RaisePropertyChanged("orientationSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' A nullable Boolean is written as true or false when set, and as an xsi:nil element when
        ''' Nothing with Specified True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=10)>  _
        Public Property blower_door_test() As System.Nullable(Of Boolean)
            Get
                Return Me.blower_door_testField
            End Get
            Set
                Me.blower_door_testField = value
                Me.RaisePropertyChanged("blower_door_test")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property blower_door_testSpecified() As Boolean
            Get
                Return Me.blower_door_testFieldSpecified
            End Get
            Set
                Me.blower_door_testFieldSpecified = value
                Me.RaisePropertyChanged("blower_door_testSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=11)>  _
        Public Property air_sealing_present() As System.Nullable(Of Boolean)
            Get
                Return Me.air_sealing_presentField
            End Get
            Set
                Me.air_sealing_presentField = value
                Me.RaisePropertyChanged("air_sealing_present")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property air_sealing_presentSpecified() As Boolean
            Get
                Return Me.air_sealing_presentFieldSpecified
            End Get
            Set
                Me.air_sealing_presentFieldSpecified = value
                Me.RaisePropertyChanged("air_sealing_presentSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=12)>  _
        Public Property envelope_leakage() As System.Nullable(Of Integer)
            Get
                Return Me.envelope_leakageField
            End Get
            Set
                Me.envelope_leakageField = value
                Me.RaisePropertyChanged("envelope_leakage")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting the flag raises its own notification named envelope_leakageSpecified, separate
        ''' from the one for the value, so a listener that watches only envelope_leakage misses
        ''' changes that decide whether the value is sent.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property envelope_leakageSpecified() As Boolean
            Get
                Return Me.envelope_leakageFieldSpecified
            End Get
            Set
                Me.envelope_leakageFieldSpecified = value
                Me.RaisePropertyChanged("envelope_leakageSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The same per-class event pattern as in building; each class declares its own event, so
        ''' subscribers attach to each nested object separately.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Groups the building envelope: two optional nullable flags with Specified partners, then
    ''' unbounded lists of roof, floor and wall records, in that fixed element order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class zone
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Uses the same nullable plus Specified pattern as about, so this flag has the same three
        ''' wire states.
        ''' </summary>
        Private wall_construction_sameField As System.Nullable(Of Boolean)
        
        Private wall_construction_sameFieldSpecified As Boolean
        
        Private window_construction_sameField As System.Nullable(Of Boolean)
        
        Private window_construction_sameFieldSpecified As Boolean
        
        ''' <summary>
        ''' Backing arrays hold the surface records; the property setters replace the whole array,
        ''' and changing one element in place raises no PropertyChanged.
        ''' </summary>
        Private zone_roofField() As zone_roof
        
        Private zone_floorField() As zone_floor
        
        Private zone_wallField() As zone_wall
        
        ''' <summary>
        ''' When it is True together with wall_construction_sameSpecified, this flag is written as
        ''' true; if the Specified flag stays False, the element is left out even when the value is
        ''' set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property wall_construction_same() As System.Nullable(Of Boolean)
            Get
                Return Me.wall_construction_sameField
            End Get
            Set
                Me.wall_construction_sameField = value
                Me.RaisePropertyChanged("wall_construction_same")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property wall_construction_sameSpecified() As Boolean
            Get
                Return Me.wall_construction_sameFieldSpecified
            End Get
            Set
                Me.wall_construction_sameFieldSpecified = value
                Me.RaisePropertyChanged("wall_construction_sameSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property window_construction_same() As System.Nullable(Of Boolean)
            Get
                Return Me.window_construction_sameField
            End Get
            Set
                Me.window_construction_sameField = value
                Me.RaisePropertyChanged("window_construction_same")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property window_construction_sameSpecified() As Boolean
            Get
                Return Me.window_construction_sameFieldSpecified
            End Get
            Set
                Me.window_construction_sameFieldSpecified = value
                Me.RaisePropertyChanged("window_construction_sameSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlElement on an array property writes one zone_roof element per item, directly under
        ''' zone with no wrapper; a Nothing array writes no zone_roof elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("zone_roof", Order:=2)>  _
        Public Property zone_roof() As zone_roof()
            Get
                Return Me.zone_roofField
            End Get
            Set
                Me.zone_roofField = value
                Me.RaisePropertyChanged("zone_roof")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute("zone_floor", Order:=3)>  _
        Public Property zone_floor() As zone_floor()
            Get
                Return Me.zone_floorField
            End Get
            Set
                Me.zone_floorField = value
                Me.RaisePropertyChanged("zone_floor")
            End Set
        End Property
        
        ''' <summary>
        ''' Walls are written last, after every roof and floor element, because of Order 4; when
        ''' reading, the elements are gathered by name into this array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("zone_wall", Order:=4)>  _
        Public Property zone_wall() As zone_wall()
            Get
                Return Me.zone_wallField
            End Get
            Set
                Me.zone_wallField = value
                Me.RaisePropertyChanged("zone_wall")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One roof surface. Its name is a required enum value that is always written, six optional
    ''' attributes use the nullable plus Specified pattern, and an optional nested skylight comes
    ''' last.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class zone_roof
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' roof_name is a plain enum with no Nullable and no Specified, so it is always written,
        ''' and a new instance goes out with the enum's zero-valued member unless a caller assigns a
        ''' name.
        ''' </summary>
        Private roof_nameField As zone_roofRoof_name
        
        ''' <summary>
        ''' The area is a Single, so large values keep only about seven significant digits; the
        ''' value is sent only when roof_areaSpecified is True.
        ''' </summary>
        Private roof_areaField As System.Nullable(Of Single)
        
        Private roof_areaFieldSpecified As Boolean
        
        Private roof_assembly_codeField As System.Nullable(Of zone_roofRoof_assembly_code)
        
        Private roof_assembly_codeFieldSpecified As Boolean
        
        Private roof_colorField As System.Nullable(Of zone_roofRoof_color)
        
        Private roof_colorFieldSpecified As Boolean
        
        ''' <summary>
        ''' Like roof_area, roof_absorptance is a Single sent only when its Specified flag is True;
        ''' roof_color is a separate nullable element with its own flag, so the two can be sent
        ''' together or one at a time.
        ''' </summary>
        Private roof_absorptanceField As System.Nullable(Of Single)
        
        Private roof_absorptanceFieldSpecified As Boolean
        
        Private roof_typeField As System.Nullable(Of zone_roofRoof_type)
        
        Private roof_typeFieldSpecified As Boolean
        
        Private ceiling_assembly_codeField As System.Nullable(Of zone_roofCeiling_assembly_code)
        
        Private ceiling_assembly_codeFieldSpecified As Boolean
        
        Private zone_skylightField As zone_skylight
        
        ''' <summary>
        ''' Order 0 puts the name element first inside each zone_roof, ahead of every optional
        ''' element, as required for the sequence the serializer writes.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property roof_name() As zone_roofRoof_name
            Get
                Return Me.roof_nameField
            End Get
            Set
                Me.roof_nameField = value
                Me.RaisePropertyChanged("roof_name")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property roof_area() As System.Nullable(Of Single)
            Get
                Return Me.roof_areaField
            End Get
            Set
                Me.roof_areaField = value
                Me.RaisePropertyChanged("roof_area")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property roof_areaSpecified() As Boolean
            Get
                Return Me.roof_areaFieldSpecified
            End Get
            Set
                Me.roof_areaFieldSpecified = value
                Me.RaisePropertyChanged("roof_areaSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property roof_assembly_code() As System.Nullable(Of zone_roofRoof_assembly_code)
            Get
                Return Me.roof_assembly_codeField
            End Get
            Set
                Me.roof_assembly_codeField = value
                Me.RaisePropertyChanged("roof_assembly_code")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property roof_assembly_codeSpecified() As Boolean
            Get
                Return Me.roof_assembly_codeFieldSpecified
            End Get
            Set
                Me.roof_assembly_codeFieldSpecified = value
                Me.RaisePropertyChanged("roof_assembly_codeSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property roof_color() As System.Nullable(Of zone_roofRoof_color)
            Get
                Return Me.roof_colorField
            End Get
            Set
                Me.roof_colorField = value
                Me.RaisePropertyChanged("roof_color")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property roof_colorSpecified() As Boolean
            Get
                Return Me.roof_colorFieldSpecified
            End Get
            Set
                Me.roof_colorFieldSpecified = value
                Me.RaisePropertyChanged("roof_colorSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property roof_absorptance() As System.Nullable(Of Single)
            Get
                Return Me.roof_absorptanceField
            End Get
            Set
                Me.roof_absorptanceField = value
                Me.RaisePropertyChanged("roof_absorptance")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property roof_absorptanceSpecified() As Boolean
            Get
                Return Me.roof_absorptanceFieldSpecified
            End Get
            Set
                Me.roof_absorptanceFieldSpecified = value
                Me.RaisePropertyChanged("roof_absorptanceSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property roof_type() As System.Nullable(Of zone_roofRoof_type)
            Get
                Return Me.roof_typeField
            End Get
            Set
                Me.roof_typeField = value
                Me.RaisePropertyChanged("roof_type")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property roof_typeSpecified() As Boolean
            Get
                Return Me.roof_typeFieldSpecified
            End Get
            Set
                Me.roof_typeFieldSpecified = value
                Me.RaisePropertyChanged("roof_typeSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property ceiling_assembly_code() As System.Nullable(Of zone_roofCeiling_assembly_code)
            Get
                Return Me.ceiling_assembly_codeField
            End Get
            Set
                Me.ceiling_assembly_codeField = value
                Me.RaisePropertyChanged("ceiling_assembly_code")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ceiling_assembly_codeSpecified() As Boolean
            Get
                Return Me.ceiling_assembly_codeFieldSpecified
            End Get
            Set
                Me.ceiling_assembly_codeFieldSpecified = value
                Me.RaisePropertyChanged("ceiling_assembly_codeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The skylight is an object reference with no IsNullable, so a roof with no skylight
        ''' simply leaves out the zone_skylight element; Order 7 makes it the last child.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property zone_skylight() As zone_skylight
            Get
                Return Me.zone_skylightField
            End Get
            Set
                Me.zone_skylightField = value
                Me.RaisePropertyChanged("zone_skylight")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Builds a new PropertyChangedEventArgs on each call and sends this instance as the
        ''' sender, so a handler shared by many roofs can tell which roof changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
