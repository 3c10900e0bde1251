' Defines the XML-serializable data types and WCF message wrappers that carry building zone
' inputs, calculation results and validation entries for one service namespace. Each data class
' keeps its values in private fields behind public properties. Each setter stores the value and
' then raises PropertyChanged with the property's name, so any listener learns of every
' assignment. XmlSerializer reads and writes these properties in their Order values, which gives
' the nesting: a zone holds lists of roofs, floors and walls, a roof holds one skylight and a wall
' one window. The request and response classes each hold a single body member and are paired by
' their wrapper names.
Namespace hesapi

    ''' <summary>
    ''' Holds one zone: two nullable integers written first, then unwrapped lists of roofs, floors
    ''' and walls. AnonymousType:=true maps the class to a schema type with no name of its own, so
    ''' the XML element name comes from the member that contains it, not from this class name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class building_inputsZone
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable, so an unset value stays distinct from zero. Because the property has
        ''' IsNullable:=true, Nothing is written as an empty element marked xsi:nil rather than
        ''' being dropped.
        ''' </summary>
        Private wall_construction_sameField As System.Nullable(Of Integer)
        
        Private window_construction_sameField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Each array entry becomes one sibling zone_roof element directly inside the zone, with no
        ''' wrapper element around the list. A Nothing array writes no zone_roof elements at all.
        ''' </summary>
        Private zone_roofField() As building_inputsZoneZone_roof
        
        ''' <summary>
        ''' Same unwrapped list form as the roofs; floors are written after all roofs because of
        ''' their Order, whatever order the caller assigned them in.
        ''' </summary>
        Private zone_floorField() As building_inputsZoneZone_floor
        
        ''' <summary>
        ''' Walls come last among the zone's elements (Order 4), each as its own zone_wall sibling.
        ''' </summary>
        Private zone_wallField() As building_inputsZoneZone_wall
        
        ''' <summary>
        ''' Orders 0 to 4 fix the element sequence on write and the sequence expected on read.
        ''' XmlSerializer requires every serialized member to have an Order once any member in the
        ''' class does, so a new property added here also needs one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property wall_construction_same() As System.Nullable(Of Integer)
            Get
                Return Me.wall_construction_sameField
            End Get
            Set
                ' The setter stores and notifies with no check for an unchanged value. Assigning
                ' the same value again still raises PropertyChanged, here and in every setter in
                ' this document.
                Me.wall_construction_sameField = value
                ' The event uses the literal property name as a string. A property rename must
                ' change this string too, or listeners that filter by name stop seeing the update.
                Me.RaisePropertyChanged("wall_construction_same")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property window_construction_same() As System.Nullable(Of Integer)
            Get
                Return Me.window_construction_sameField
            End Get
            Set
                Me.window_construction_sameField = value
                Me.RaisePropertyChanged("window_construction_same")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute("zone_roof", Order:=2)>  _
        Public Property zone_roof() As building_inputsZoneZone_roof()
            Get
                Return Me.zone_roofField
            End Get
            Set
                ' Assigning replaces only the array reference. Changing an element inside the
                ' stored array, or a property of one of its roofs, raises nothing on this zone.
                Me.zone_roofField = value
                Me.RaisePropertyChanged("zone_roof")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute("zone_floor", Order:=3)>  _
        Public Property zone_floor() As building_inputsZoneZone_floor()
            Get
                Return Me.zone_floorField
            End Get
            Set
                Me.zone_floorField = value
                Me.RaisePropertyChanged("zone_floor")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute("zone_wall", Order:=4)>  _
        Public Property zone_wall() As building_inputsZoneZone_wall()
            Get
                Return Me.zone_wallField
            End Get
            Set
                Me.zone_wallField = value
                Me.RaisePropertyChanged("zone_wall")
            End Set
        End Property
        
        ''' <summary>
        ''' Required by INotifyPropertyChanged. Each setter raises it after the field is stored, so
        ''' a handler that reads the property back sees the new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so only this class or a subclass can raise the event. RaiseEvent does nothing
        ''' when no handler is attached, so setters behave the same with or without listeners.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEventArgs carries only the name, not the old or new value, so a
            ' handler must read the property to learn what changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One roof surface of a zone, with its ceiling code and an optional skylight. All seven value
    ''' members are nullables marked IsNullable, so each is always written, as an xsi:nil element
    ''' when unset. The skylight object lacks IsNullable and is simply left out when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class building_inputsZoneZone_roof
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The enum is wrapped in a Nullable so "no value chosen" stays distinct from the enum's
        ''' first member, which a plain enum field would hold by default.
        ''' </summary>
        Private roof_nameField As System.Nullable(Of building_inputsZoneZone_roofRoof_name)
        
        ''' <summary>
        ''' Single keeps about seven significant digits, so an area given as 1234.5678 is held as
        ''' roughly 1234.568.
        ''' </summary>
        Private roof_areaField As System.Nullable(Of Single)
        
        Private roof_assembly_codeField As System.Nullable(Of building_inputsZoneZone_roofRoof_assembly_code)
        
        ''' <summary>
        ''' Color and absorptance are separate members. Nothing in this class derives one from the
        ''' other, so each is written exactly as assigned.
        ''' </summary>
        Private roof_colorField As System.Nullable(Of building_inputsZoneZone_roofRoof_color)
        
        Private roof_absorptanceField As System.Nullable(Of Single)
        
        Private roof_typeField As System.Nullable(Of building_inputsZoneZone_roofRoof_type)
        
        Private ceiling_assembly_codeField As System.Nullable(Of building_inputsZoneZone_roofCeiling_assembly_code)
        
        ''' <summary>
        ''' A single object rather than an array, so a roof serializes at most one zone_skylight
        ''' element.
        ''' </summary>
        Private zone_skylightField As building_inputsZoneZone_roofZone_skylight
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property roof_name() As System.Nullable(Of building_inputsZoneZone_roofRoof_name)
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
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property roof_assembly_code() As System.Nullable(Of building_inputsZoneZone_roofRoof_assembly_code)
            Get
                Return Me.roof_assembly_codeField
            End Get
            Set
                Me.roof_assembly_codeField = value
                Me.RaisePropertyChanged("roof_assembly_code")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property roof_color() As System.Nullable(Of building_inputsZoneZone_roofRoof_color)
            Get
                Return Me.roof_colorField
            End Get
            Set
                Me.roof_colorField = value
                Me.RaisePropertyChanged("roof_color")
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
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property roof_type() As System.Nullable(Of building_inputsZoneZone_roofRoof_type)
            Get
                Return Me.roof_typeField
            End Get
            Set
                Me.roof_typeField = value
                Me.RaisePropertyChanged("roof_type")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property ceiling_assembly_code() As System.Nullable(Of building_inputsZoneZone_roofCeiling_assembly_code)
            Get
                Return Me.ceiling_assembly_codeField
            End Get
            Set
                Me.ceiling_assembly_codeField = value
                Me.RaisePropertyChanged("ceiling_assembly_code")
            End Set
        End Property
        
        ''' <summary>
        ''' Without IsNullable, a Nothing skylight produces no element. This differs from the
        ''' nullable members above, which write an xsi:nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property zone_skylight() As building_inputsZoneZone_roofZone_skylight
            Get
                Return Me.zone_skylightField
            End Get
            Set
                ' Replacing the skylight raises zone_skylight here. Later changes to the
                ' skylight's own properties raise events only on the skylight object, so a
                ' listener that needs those must subscribe to it as well.
                Me.zone_skylightField = value
                Me.RaisePropertyChanged("zone_skylight")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A roof's skylight: an area, a method enum, a code enum, and two Single numbers. All five
    ''' members are IsNullable nullables, so an existing skylight object always writes five
    ''' elements, using xsi:nil for the unset ones.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class building_inputsZoneZone_roofZone_skylight
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' An area of Nothing still writes an element (xsi:nil), so the absence of a skylight is
        ''' expressed only by a Nothing zone_skylight on the roof.
        ''' </summary>
        Private skylight_areaField As System.Nullable(Of Single)
        
        ''' <summary>
        ''' Method and code come before the two numbers (Orders 1 and 2 versus 3 and 4). The class
        ''' does not check which of these members are filled or whether they agree.
        ''' </summary>
        Private skylight_methodField As System.Nullable(Of building_inputsZoneZone_roofZone_skylightSkylight_method)
        
        Private skylight_codeField As System.Nullable(Of building_inputsZoneZone_roofZone_skylightSkylight_code)
        
        Private skylight_u_valueField As System.Nullable(Of Single)
        
        ''' <summary>
        ''' Held as the nearest Single value, so a decimal such as 0.3 is stored only approximately.
        ''' </summary>
        Private skylight_shgcField As System.Nullable(Of Single)
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property skylight_area() As System.Nullable(Of Single)
            Get
                Return Me.skylight_areaField
            End Get
            Set
                Me.skylight_areaField = value
                Me.RaisePropertyChanged("skylight_area")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property skylight_method() As System.Nullable(Of building_inputsZoneZone_roofZone_skylightSkylight_method)
            Get
                Return Me.skylight_methodField
            End Get
            Set
                Me.skylight_methodField = value
                Me.RaisePropertyChanged("skylight_method")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property skylight_code() As System.Nullable(Of building_inputsZoneZone_roofZone_skylightSkylight_code)
            Get
                Return Me.skylight_codeField
            End Get
            Set
                Me.skylight_codeField = value
                Me.RaisePropertyChanged("skylight_code")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property skylight_u_value() As System.Nullable(Of Single)
            Get
                Return Me.skylight_u_valueField
            End Get
            Set
                Me.skylight_u_valueField = value
                Me.RaisePropertyChanged("skylight_u_value")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property skylight_shgc() As System.Nullable(Of Single)
            Get
                Return Me.skylight_shgcField
            End Get
            Set
                Me.skylight_shgcField = value
                Me.RaisePropertyChanged("skylight_shgc")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One floor of a zone: name, area, foundation type, integer insulation level and assembly
    ''' code, in that order. All are nullables written as xsi:nil when unset.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class building_inputsZoneZone_floor
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private floor_nameField As System.Nullable(Of building_inputsZoneZone_floorFloor_name)
        
        Private floor_areaField As System.Nullable(Of Single)
        
        Private foundation_typeField As System.Nullable(Of building_inputsZoneZone_floorFoundation_type)
        
        ''' <summary>
        ''' An Integer rather than an enum, so any integer value passes through unchanged. No range
        ''' is enforced here.
        ''' </summary>
        Private foundation_insulation_levelField As System.Nullable(Of Integer)
        
        Private floor_assembly_codeField As System.Nullable(Of building_inputsZoneZone_floorFloor_assembly_code)
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property floor_name() As System.Nullable(Of building_inputsZoneZone_floorFloor_name)
            Get
                Return Me.floor_nameField
            End Get
            Set
                Me.floor_nameField = value
                Me.RaisePropertyChanged("floor_name")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property floor_area() As System.Nullable(Of Single)
            Get
                Return Me.floor_areaField
            End Get
            Set
                Me.floor_areaField = value
                Me.RaisePropertyChanged("floor_area")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property foundation_type() As System.Nullable(Of building_inputsZoneZone_floorFoundation_type)
            Get
                Return Me.foundation_typeField
            End Get
            Set
                Me.foundation_typeField = value
                Me.RaisePropertyChanged("foundation_type")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property foundation_insulation_level() As System.Nullable(Of Integer)
            Get
                Return Me.foundation_insulation_levelField
            End Get
            Set
                Me.foundation_insulation_levelField = value
                Me.RaisePropertyChanged("foundation_insulation_level")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property floor_assembly_code() As System.Nullable(Of building_inputsZoneZone_floorFloor_assembly_code)
            Get
                Return Me.floor_assembly_codeField
            End Get
            Set
                Me.floor_assembly_codeField = value
                Me.RaisePropertyChanged("floor_assembly_code")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One wall of a zone, identified by a side enum, with its assembly code and one optional
    ''' window. Nothing in this class or the zone stops two walls from sharing the same side.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class building_inputsZoneZone_wall
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable, so a wall with no side set writes an xsi:nil side element rather than the
        ''' enum's default member.
        ''' </summary>
        Private sideField As System.Nullable(Of building_inputsZoneZone_wallSide)
        
        Private wall_assembly_codeField As System.Nullable(Of building_inputsZoneZone_wallWall_assembly_code)
        
        ''' <summary>
        ''' A single window per wall, held by reference. Its own property changes are raised on the
        ''' window object, not on this wall.
        ''' </summary>
        Private zone_windowField As building_inputsZoneZone_wallZone_window
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property side() As System.Nullable(Of building_inputsZoneZone_wallSide)
            Get
                Return Me.sideField
            End Get
            Set
                Me.sideField = value
                Me.RaisePropertyChanged("side")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property wall_assembly_code() As System.Nullable(Of building_inputsZoneZone_wallWall_assembly_code)
            Get
                Return Me.wall_assembly_codeField
            End Get
            Set
                Me.wall_assembly_codeField = value
                Me.RaisePropertyChanged("wall_assembly_code")
            End Set
        End Property
        
        ''' <summary>
        ''' Like the roof's skylight, this lacks IsNullable, so a wall without a window writes no
        ''' zone_window element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property zone_window() As building_inputsZoneZone_wallZone_window
            Get
                Return Me.zone_windowField
            End Get
            Set
                Me.zone_windowField = value
                Me.RaisePropertyChanged("zone_window")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Outcome of a calculation: a result object, a text message and any number of validation
    ''' entries. None of the three members is marked IsNullable, so each is omitted from the XML
    ''' when Nothing instead of appearing as xsi:nil.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class calculate_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Written first (Order 0). When it is Nothing, the message element follows directly inside
        ''' the result.
        ''' </summary>
        Private resultField As calculate_resultResult
        
        Private messageField As String
        
        Private validate_inputs_resultsField() As validate_inputs_results
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property result() As calculate_resultResult
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                Me.RaisePropertyChanged("result")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                Me.RaisePropertyChanged("message")
            End Set
        End Property
        
        ''' <summary>
        ''' The element name and the class name are both validate_inputs_results. The array is
        ''' unwrapped, so each entry is a sibling element directly inside the result, and a Nothing
        ''' or empty array writes none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("validate_inputs_results", Order:=2)>  _
        Public Property validate_inputs_results() As validate_inputs_results()
            Get
                Return Me.validate_inputs_resultsField
            End Get
            Set
                Me.validate_inputs_resultsField = value
                Me.RaisePropertyChanged("validate_inputs_results")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A mixed run of error_message, xpath and status elements in document order, handled with
    ''' XmlSerializer's choice pattern. Items holds the values, and ItemsElementName records which
    ''' element each value is read from or written as.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class validate_inputs_results
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Typed Object because an entry may be a String (error_message or xpath) or an Integer
        ''' (status).
        ''' </summary>
        Private itemsField() As Object
        
        ''' <summary>
        ''' Parallel to itemsField: entry i names the element for Items(i), so the two arrays must
        ''' keep the same length and order.
        ''' </summary>
        Private itemsElementNameField() As ItemsChoiceType
        
        ''' <summary>
        ''' The three element names share Order 0 because they form one choice group, not three
        ''' fixed positions. Both error_message and xpath map to String, so an item's type cannot
        ''' pick its element name; XmlChoiceIdentifier makes the serializer read the ItemsChoiceType
        ''' at the same index instead. Example: Items {"Bad value", "/a/b", 1} with names for
        ''' error_message, xpath and status writes those three elements in that order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("error_message", GetType(String), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("xpath", GetType(String), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("status", GetType(Integer), Order:=0),  _
         System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemsElementName")>  _
        Public Property Items() As Object()
            Get
                Return Me.itemsField
            End Get
            Set
                ' Reading XML fills both arrays together. When building an instance by hand, set
                ' both so their entries line up; each assignment raises its own PropertyChanged.
                Me.itemsField = value
                Me.RaisePropertyChanged("Items")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this array out of the XML itself. It only steers how Items is named, so
        ''' its Order:=1 never shows in the output.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ItemsElementName", Order:=1),  _
         System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItemsElementName() As ItemsChoiceType()
            Get
                Return Me.itemsElementNameField
            End Get
            Set
                Me.itemsElementNameField = value
                Me.RaisePropertyChanged("ItemsElementName")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A body of three elements in fixed order: session token, user key, building id. The two
    ''' strings are omitted when Nothing, but building_id is a plain Integer, so it is always
    ''' written and is 0 if never set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class validate_inputs
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' Not Nullable, so the element cannot be left out; a default-constructed instance sends
        ''' building id 0.
        ''' </summary>
        Private building_idField As Integer
        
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same members, types and order as validate_inputs, but a distinct type. The two serialize
    ''' their members the same way yet cannot be used in place of each other in code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class building_ca_id
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' As in validate_inputs, an unset id is sent as 0 rather than being omitted.
        ''' </summary>
        Private building_idField As Integer
        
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' WCF message contract whose body is wrapped in a calculate_package_buildingRequest element
    ''' holding one building_info element. IsWrapped:=true takes the wrapper's name and namespace
    ''' from this attribute, not from the class.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="calculate_package_buildingRequest", WrapperNamespace:="http://hesapi.labworks.org/st_api/serve", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class calculate_package_buildingRequest
        
        ''' <summary>
        ''' A public field rather than a property, so setting it raises no change notification.
        ''' MessageBodyMember applies to fields and properties alike.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hesapi.labworks.org/st_api/serve", Order:=0)>  _
        Public building_info As building_info
        
        ''' <summary>
        ''' Leaves building_info as Nothing, for callers that set the field afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Only stores the given reference in the body field; no checks are made on it.
        ''' </summary>
        Public Sub New(ByVal building_info As building_info)
            MyBase.New
            Me.building_info = building_info
        End Sub
    End Class
    
    ''' <summary>
    ''' Response wrapper matched to calculate_package_buildingRequest by name. Its single body
    ''' member carries the calculate_result class above, whose validation entries arrive through
    ''' validate_inputs_results.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="calculate_package_buildingResponse", WrapperNamespace:="http://hesapi.labworks.org/st_api/serve", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class calculate_package_buildingResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hesapi.labworks.org/st_api/serve", Order:=0)>  _
        Public calculate_result As calculate_result
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal calculate_result As calculate_result)
            MyBase.New
            Me.calculate_result = calculate_result
        End Sub
    End Class
    
    ''' <summary>
    ''' Same body as calculate_package_buildingRequest, a single building_info, but under the
    ''' commit_resultsRequest wrapper name. On the wire the two messages differ only in that outer
    ''' element.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="commit_resultsRequest", WrapperNamespace:="http://hesapi.labworks.org/st_api/serve", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class commit_resultsRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hesapi.labworks.org/st_api/serve", Order:=0)>  _
        Public building_info As building_info
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal building_info As building_info)
            MyBase.New
            Me.building_info = building_info
        End Sub
    End Class
    
    ''' <summary>
    ''' Paired with commit_resultsRequest. Where the calculation response returns a
    ''' calculate_result, this one returns a label_result.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="commit_resultsResponse", WrapperNamespace:="http://hesapi.labworks.org/st_api/serve", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class commit_resultsResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://hesapi.labworks.org/st_api/serve", Order:=0)>  _
        Public label_result As label_result
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal label_result As label_result)
            MyBase.New
            Me.label_result = label_result
        End Sub
    End Class
End Namespace
