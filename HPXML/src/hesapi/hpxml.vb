' Defines XML-bound data classes for a building description: zone skylights, floors, and walls
' that each carry one window, plus a systems block that lists HVAC units, each with heating,
' cooling and distribution parts. An XmlSerializer reads and writes these objects, using the Order
' values to fix element sequence. Each optional scalar is paired with a Boolean Specified flag
' that alone decides whether its element appears. Objects nest by reference: systems holds an hvac
' array and single domestic hot water and generation objects, and zone_wall holds a zone_window.
' Every setter stores its value and then raises PropertyChanged through its class's
' RaisePropertyChanged, so listeners hear of each assignment, including those made while
' deserializing.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace hesapi
    
    ''' <summary>
    ''' Skylight data for a zone, written as five optional elements in the order area, method, code,
    ''' U-value, SHGC. AnonymousType:=true maps the class to an element whose type is declared
    ''' inline rather than as a named schema type, under the namespace given here. Serializable lets
    ''' runtime serialization copy every private field, the Specified flags included.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class zone_skylight
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing value for skylight_area. If the flag is set and this is Nothing, the element is
        ''' written with xsi:nil="true". If the flag is clear, the element is left out whatever this
        ''' holds.
        ''' </summary>
        Private skylight_areaField As System.Nullable(Of Single)
        
        ''' <summary>
        ''' Tells the serializer whether to write skylight_area. Reading sets it to True when the
        ''' element is present, but assigning skylight_area never changes it, so callers who want a
        ''' new area written must also set skylight_areaSpecified.
        ''' </summary>
        Private skylight_areaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Holds a member of zone_skylightSkylight_method, written as that member's XML name.
        ''' Reading a name the enum lacks makes deserialization throw.
        ''' </summary>
        Private skylight_methodField As System.Nullable(Of zone_skylightSkylight_method)
        
        ''' <summary>
        ''' Same pairing rule as the area flag: method is emitted only when this is True.
        ''' </summary>
        Private skylight_methodFieldSpecified As Boolean
        
        ''' <summary>
        ''' Enum-typed like the method, so the XML can carry only names defined in
        ''' zone_skylightSkylight_code.
        ''' </summary>
        Private skylight_codeField As System.Nullable(Of zone_skylightSkylight_code)
        
        Private skylight_codeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Single precision keeps only about seven significant digits of whatever decimal text is
        ''' read.
        ''' </summary>
        Private skylight_u_valueField As System.Nullable(Of Single)
        
        Private skylight_u_valueFieldSpecified As Boolean
        
        ''' <summary>
        ''' Stored independently of the U-value. No rule here ties the two to each other or to the
        ''' code or method.
        ''' </summary>
        Private skylight_shgcField As System.Nullable(Of Single)
        
        Private skylight_shgcFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property skylight_area() As System.Nullable(Of Single)
            Get
                ' Returns Nothing both when the element was absent and when it was read as nil;
                ' only skylight_areaSpecified tells these cases apart.
                Return Me.skylight_areaField
            End Get
            Set
                ' Stores before raising, so a handler that reads skylight_area during the event
                ' sees the new value.
                Me.skylight_areaField = value
                ' Fires on every assignment, even when the value is unchanged.
                Me.RaisePropertyChanged("skylight_area")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property skylight_areaSpecified() As Boolean
            Get
                ' The serializer reads this getter when writing, to decide whether to emit the
                ' skylight_area element.
                Return Me.skylight_areaFieldSpecified
            End Get
            Set
                ' Clearing the flag drops the element on the next write but keeps the stored area,
                ' so setting it to True again restores the old value.
                Me.skylight_areaFieldSpecified = value
                ' The flag raises its own change name, so listeners can follow presence separately
                ' from value.
                Me.RaisePropertyChanged("skylight_areaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property skylight_method() As System.Nullable(Of zone_skylightSkylight_method)
            Get
                ' Also Nothing if the element was written as nil; check skylight_methodSpecified
                ' to learn whether it was present.
                Return Me.skylight_methodField
            End Get
            Set
                Me.skylight_methodField = value
                Me.RaisePropertyChanged("skylight_method")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property skylight_methodSpecified() As Boolean
            Get
                Return Me.skylight_methodFieldSpecified
            End Get
            Set
                ' Only the flag changes here; skylight_method keeps its value.
                Me.skylight_methodFieldSpecified = value
                Me.RaisePropertyChanged("skylight_methodSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property skylight_code() As System.Nullable(Of zone_skylightSkylight_code)
            Get
                Return Me.skylight_codeField
            End Get
            Set
                ' Setting Nothing with the flag left True writes a nil element rather than
                ' omitting it.
                Me.skylight_codeField = value
                Me.RaisePropertyChanged("skylight_code")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property skylight_codeSpecified() As Boolean
            Get
                Return Me.skylight_codeFieldSpecified
            End Get
            Set
                Me.skylight_codeFieldSpecified = value
                Me.RaisePropertyChanged("skylight_codeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property skylight_u_value() As System.Nullable(Of Single)
            Get
                ' The value is returned as stored; no range or unit conversion is applied.
                Return Me.skylight_u_valueField
            End Get
            Set
                Me.skylight_u_valueField = value
                Me.RaisePropertyChanged("skylight_u_value")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property skylight_u_valueSpecified() As Boolean
            Get
                Return Me.skylight_u_valueFieldSpecified
            End Get
            Set
                Me.skylight_u_valueFieldSpecified = value
                Me.RaisePropertyChanged("skylight_u_valueSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property skylight_shgc() As System.Nullable(Of Single)
            Get
                Return Me.skylight_shgcField
            End Get
            Set
                ' Any Single, including negatives or values above one, is accepted and raises the
                ' event; nothing here checks the range.
                Me.skylight_shgcField = value
                Me.RaisePropertyChanged("skylight_shgc")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property skylight_shgcSpecified() As Boolean
            Get
                Return Me.skylight_shgcFieldSpecified
            End Get
            Set
                Me.skylight_shgcFieldSpecified = value
                Me.RaisePropertyChanged("skylight_shgcSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers receive this instance as sender and the public property name used in each
        ''' setter, not the backing field's name.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so derived classes can report their own changes through the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' In Visual Basic, RaiseEvent does nothing when no handler is attached, so no null
            ' check is needed. A new PropertyChangedEventArgs is created per call.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class zone_floor
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Has no Specified flag and is not nullable, so floor_name is always written. A new
        ''' instance holds the enum's zero value, and that value is emitted if the caller never
        ''' assigns one.
        ''' </summary>
        Private floor_nameField As zone_floorFloor_name
        
        ''' <summary>
        ''' Optional area: written only when floor_areaSpecified is True, and as a nil element if
        ''' the value is Nothing.
        ''' </summary>
        Private floor_areaField As System.Nullable(Of Single)
        
        Private floor_areaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Enum member from zone_floorFoundation_type. An unknown name in the XML fails
        ''' deserialization.
        ''' </summary>
        Private foundation_typeField As System.Nullable(Of zone_floorFoundation_type)
        
        Private foundation_typeFieldSpecified As Boolean
        
        ''' <summary>
        ''' An Integer rather than an enum, so any whole number in the XML is accepted; non-integer
        ''' text such as 3.5 makes reading throw.
        ''' </summary>
        Private foundation_insulation_levelField As System.Nullable(Of Integer)
        
        Private foundation_insulation_levelFieldSpecified As Boolean
        
        ''' <summary>
        ''' Assembly code is an enum and is kept separately from foundation_insulation_level;
        ''' nothing in this class makes either depend on the other.
        ''' </summary>
        Private floor_assembly_codeField As System.Nullable(Of zone_floorFloor_assembly_code)
        
        Private floor_assembly_codeFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property floor_name() As zone_floorFloor_name
            Get
                ' Order:=0 puts floor_name first, ahead of the four optional elements in Order 1
                ' to 4.
                Return Me.floor_nameField
            End Get
            Set
                ' Assigning the same name again still raises the event.
                Me.floor_nameField = value
                Me.RaisePropertyChanged("floor_name")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property floor_area() As System.Nullable(Of Single)
            Get
                ' Nothing here can mean absent or nil; floor_areaSpecified tells which.
                Return Me.floor_areaField
            End Get
            Set
                Me.floor_areaField = value
                Me.RaisePropertyChanged("floor_area")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property floor_areaSpecified() As Boolean
            Get
                Return Me.floor_areaFieldSpecified
            End Get
            Set
                ' Only the flag changes; floor_area keeps its value for a later write.
                Me.floor_areaFieldSpecified = value
                Me.RaisePropertyChanged("floor_areaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property foundation_type() As System.Nullable(Of zone_floorFoundation_type)
            Get
                Return Me.foundation_typeField
            End Get
            Set
                ' Leaves foundation_typeSpecified as it is, so a newly set type is not written
                ' unless that flag is also True.
                Me.foundation_typeField = value
                Me.RaisePropertyChanged("foundation_type")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property foundation_typeSpecified() As Boolean
            Get
                Return Me.foundation_typeFieldSpecified
            End Get
            Set
                Me.foundation_typeFieldSpecified = value
                Me.RaisePropertyChanged("foundation_typeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property foundation_insulation_level() As System.Nullable(Of Integer)
            Get
                ' Returns the stored Integer, or Nothing when the element was absent or nil.
                Return Me.foundation_insulation_levelField
            End Get
            Set
                ' No bounds are enforced; negative levels are stored and written as given.
                Me.foundation_insulation_levelField = value
                Me.RaisePropertyChanged("foundation_insulation_level")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property foundation_insulation_levelSpecified() As Boolean
            Get
                Return Me.foundation_insulation_levelFieldSpecified
            End Get
            Set
                Me.foundation_insulation_levelFieldSpecified = value
                Me.RaisePropertyChanged("foundation_insulation_levelSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property floor_assembly_code() As System.Nullable(Of zone_floorFloor_assembly_code)
            Get
                Return Me.floor_assembly_codeField
            End Get
            Set
                ' Same pairing rule: emitted only while floor_assembly_codeSpecified is True.
                Me.floor_assembly_codeField = value
                Me.RaisePropertyChanged("floor_assembly_code")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property floor_assembly_codeSpecified() As Boolean
            Get
                Return Me.floor_assembly_codeFieldSpecified
            End Get
            Set
                Me.floor_assembly_codeFieldSpecified = value
                Me.RaisePropertyChanged("floor_assembly_codeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners see the property names used in the setters, such as floor_name and
        ''' floor_nameSpecified.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A no-op when nothing has subscribed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class zone_wall
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Which side of the zone this wall faces. Required and always written, so a wall built
        ''' without assigning side carries the enum's zero value.
        ''' </summary>
        Private sideField As zone_wallSide
        
        ''' <summary>
        ''' Optional wall assembly code, written only when wall_assembly_codeSpecified is True, and
        ''' as nil when it is also Nothing.
        ''' </summary>
        Private wall_assembly_codeField As System.Nullable(Of zone_wallWall_assembly_code)
        
        ''' <summary>
        ''' Reading sets this to True when the element is present; assigning wall_assembly_code does
        ''' not.
        ''' </summary>
        Private wall_assembly_codeFieldSpecified As Boolean
        
        ''' <summary>
        ''' One window per wall, held by reference. Because this member is not marked nullable,
        ''' Nothing leaves the zone_window element out entirely instead of writing nil.
        ''' </summary>
        Private zone_windowField As zone_window
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property side() As zone_wallSide
            Get
                ' Order:=0 places side ahead of the assembly code and the window.
                Return Me.sideField
            End Get
            Set
                Me.sideField = value
                Me.RaisePropertyChanged("side")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property wall_assembly_code() As System.Nullable(Of zone_wallWall_assembly_code)
            Get
                Return Me.wall_assembly_codeField
            End Get
            Set
                ' Storing Nothing with the flag True writes a nil assembly-code element.
                Me.wall_assembly_codeField = value
                Me.RaisePropertyChanged("wall_assembly_code")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property wall_assembly_codeSpecified() As Boolean
            Get
                Return Me.wall_assembly_codeFieldSpecified
            End Get
            Set
                Me.wall_assembly_codeFieldSpecified = value
                Me.RaisePropertyChanged("wall_assembly_codeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property zone_window() As zone_window
            Get
                ' Returns the shared instance, so edits made through it change this wall's data
                ' without raising this wall's PropertyChanged.
                Return Me.zone_windowField
            End Get
            Set
                ' Only replacing the whole window raises an event here. Changes inside the window
                ' raise the window's own PropertyChanged, which this class does not forward.
                Me.zone_windowField = value
                Me.RaisePropertyChanged("zone_window")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Sender is the wall, so a handler attached to several walls can tell them apart.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class zone_window
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing value for window_area. Like the skylight fields, it is written only when its
        ''' flag is True, and as nil if it is Nothing.
        ''' </summary>
        Private window_areaField As System.Nullable(Of Single)
        
        Private window_areaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Enum member from zone_windowWindow_method. An unrecognised name in the XML makes reading
        ''' throw.
        ''' </summary>
        Private window_methodField As System.Nullable(Of zone_windowWindow_method)
        
        Private window_methodFieldSpecified As Boolean
        
        ''' <summary>
        ''' Enum member from zone_windowWindow_code, with its own Specified flag.
        ''' </summary>
        Private window_codeField As System.Nullable(Of zone_windowWindow_code)
        
        Private window_codeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Single precision, as with the skylight U-value.
        ''' </summary>
        Private window_u_valueField As System.Nullable(Of Single)
        
        Private window_u_valueFieldSpecified As Boolean
        
        ''' <summary>
        ''' Stored independently of the U-value; no cross-check happens here.
        ''' </summary>
        Private window_shgcField As System.Nullable(Of Single)
        
        Private window_shgcFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property window_area() As System.Nullable(Of Single)
            Get
                ' Nothing means the element was either missing or nil; window_areaSpecified
                ' separates the two.
                Return Me.window_areaField
            End Get
            Set
                Me.window_areaField = value
                Me.RaisePropertyChanged("window_area")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property window_areaSpecified() As Boolean
            Get
                Return Me.window_areaFieldSpecified
            End Get
            Set
                ' Turning the flag off hides the area from the next write but keeps the stored
                ' value.
                Me.window_areaFieldSpecified = value
                Me.RaisePropertyChanged("window_areaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property window_method() As System.Nullable(Of zone_windowWindow_method)
            Get
                Return Me.window_methodField
            End Get
            Set
                ' Does not set window_methodSpecified, so the method is written only if the caller
                ' also sets that flag.
                Me.window_methodField = value
                Me.RaisePropertyChanged("window_method")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property window_methodSpecified() As Boolean
            Get
                Return Me.window_methodFieldSpecified
            End Get
            Set
                Me.window_methodFieldSpecified = value
                Me.RaisePropertyChanged("window_methodSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property window_code() As System.Nullable(Of zone_windowWindow_code)
            Get
                Return Me.window_codeField
            End Get
            Set
                ' The event fires even when the same code is assigned again.
                Me.window_codeField = value
                Me.RaisePropertyChanged("window_code")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property window_codeSpecified() As Boolean
            Get
                Return Me.window_codeFieldSpecified
            End Get
            Set
                Me.window_codeFieldSpecified = value
                Me.RaisePropertyChanged("window_codeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property window_u_value() As System.Nullable(Of Single)
            Get
                Return Me.window_u_valueField
            End Get
            Set
                ' Accepts any Single without range checks.
                Me.window_u_valueField = value
                Me.RaisePropertyChanged("window_u_value")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property window_u_valueSpecified() As Boolean
            Get
                Return Me.window_u_valueFieldSpecified
            End Get
            Set
                Me.window_u_valueFieldSpecified = value
                Me.RaisePropertyChanged("window_u_valueSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property window_shgc() As System.Nullable(Of Single)
            Get
                Return Me.window_shgcField
            End Get
            Set
                ' Stores before raising, so handlers see the new SHGC.
                Me.window_shgcField = value
                Me.RaisePropertyChanged("window_shgc")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property window_shgcSpecified() As Boolean
            Get
                Return Me.window_shgcFieldSpecified
            End Get
            Set
                Me.window_shgcFieldSpecified = value
                Me.RaisePropertyChanged("window_shgcSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Each window has its own event; a wall holding it forwards nothing.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Does nothing when no handler is attached.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class systems
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' hvac entries. Because the XmlElement attribute names the member, each array item becomes
        ''' a repeated hvac element directly under systems, with no wrapper element, in array order.
        ''' </summary>
        Private hvacField() As hvac
        
        ''' <summary>
        ''' A single child object. Nothing leaves its element out of the written XML.
        ''' </summary>
        Private domestic_hot_waterField As domestic_hot_water
        
        ''' <summary>
        ''' Like domestic_hot_water, generation is held by reference and omitted when Nothing.
        ''' </summary>
        Private generationField As generation
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("hvac", Order:=0)>  _
        Public Property hvac() As hvac()
            Get
                ' Returns the live array, so changing an item in it alters this object without
                ' raising PropertyChanged.
                Return Me.hvacField
            End Get
            Set
                ' Only assigning a whole new array raises the event. Resizing or replacing an item
                ' in place must be followed by reassigning the array if listeners need to know.
                Me.hvacField = value
                Me.RaisePropertyChanged("hvac")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property domestic_hot_water() As domestic_hot_water
            Get
                ' Order:=1 places the hot water element after all hvac elements and before
                ' generation.
                Return Me.domestic_hot_waterField
            End Get
            Set
                Me.domestic_hot_waterField = value
                Me.RaisePropertyChanged("domestic_hot_water")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property generation() As generation
            Get
                Return Me.generationField
            End Get
            Set
                ' Replacing the reference raises this event; edits inside the generation object
                ' raise that object's own event instead.
                Me.generationField = value
                Me.RaisePropertyChanged("generation")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Sender is this systems instance.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class hvac
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Required name, always written and never nil. A fresh instance carries the enum's zero
        ''' value.
        ''' </summary>
        Private hvac_nameField As hvacHvac_name
        
        ''' <summary>
        ''' Optional Single, written only when hvac_fractionSpecified is True, and as nil if it is
        ''' also Nothing. Nothing here checks that the fractions of several hvac entries add up to
        ''' anything.
        ''' </summary>
        Private hvac_fractionField As System.Nullable(Of Single)
        
        ''' <summary>
        ''' Set to True on read when the element is present; assigning hvac_fraction leaves it
        ''' unchanged.
        ''' </summary>
        Private hvac_fractionFieldSpecified As Boolean
        
        ''' <summary>
        ''' Single heating child held by reference; Nothing omits the element.
        ''' </summary>
        Private heatingField As heating
        
        ''' <summary>
        ''' Same rule as heating: one cooling child, omitted when Nothing.
        ''' </summary>
        Private coolingField As cooling
        
        ''' <summary>
        ''' Distribution entries, written as repeated hvac_distribution elements after cooling,
        ''' since this member has Order:=4, the last in the sequence.
        ''' </summary>
        Private hvac_distributionField() As hvac_distribution
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property hvac_name() As hvacHvac_name
            Get
                ' Order:=0 keeps the name first in each hvac element.
                Return Me.hvac_nameField
            End Get
            Set
                Me.hvac_nameField = value
                Me.RaisePropertyChanged("hvac_name")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property hvac_fraction() As System.Nullable(Of Single)
            Get
                Return Me.hvac_fractionField
            End Get
            Set
                ' Setting a value alone does not make it appear in the output;
                ' hvac_fractionSpecified must also be True.
                Me.hvac_fractionField = value
                Me.RaisePropertyChanged("hvac_fraction")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property hvac_fractionSpecified() As Boolean
            Get
                Return Me.hvac_fractionFieldSpecified
            End Get
            Set
                ' Clearing the flag leaves hvac_fraction stored but drops it from the next write.
                Me.hvac_fractionFieldSpecified = value
                Me.RaisePropertyChanged("hvac_fractionSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property heating() As heating
            Get
                Return Me.heatingField
            End Get
            Set
                ' Replacing the heating object raises this event; edits inside it do not.
                Me.heatingField = value
                Me.RaisePropertyChanged("heating")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property cooling() As cooling
            Get
                Return Me.coolingField
            End Get
            Set
                Me.coolingField = value
                Me.RaisePropertyChanged("cooling")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("hvac_distribution", Order:=4)>  _
        Public Property hvac_distribution() As hvac_distribution()
            Get
                ' Returns the live array, so changing an item in place raises no event on this
                ' hvac.
                Return Me.hvac_distributionField
            End Get
            Set
                ' Only assigning a whole array raises PropertyChanged("hvac_distribution").
                Me.hvac_distributionField = value
                Me.RaisePropertyChanged("hvac_distribution")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers receive this hvac as sender and the public property name set.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A no-op when nothing has subscribed; otherwise it creates a new event-args object
            ' for each assignment.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
