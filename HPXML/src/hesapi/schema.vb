' Defines the XML-serializable data classes for a building's window, HVAC, hot-water and
' solar-generation inputs, and for the reply to an inputs submission, all bound to one XML
' namespace for use with XmlSerializer. The classes nest: systems holds a list of HVAC entries
' plus hot-water and generation objects, each HVAC entry holds heating, cooling and a list of
' distribution entries, and generation holds one solar-electric object. Each class keeps its
' values in private backing fields, and every setter stores the new value and then raises
' PropertyChanged with the property's name, so bound views can refresh. The Order numbers fix the
' element sequence on output, and nullable elements marked IsNullable are written as nil elements
' when they hold Nothing. The solar-electric class also carries Specified flags that decide
' whether each of its elements is written at all.
Imports System.Xml.Serialization

Namespace hesapi
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class building_inputsZoneZone_wallZone_window
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds Nothing until a value is set or read from the XML. A nil element in the input also
    ''' leaves it Nothing. As a Single, it keeps about seven significant digits, so a value read and
    ''' written back may not match the input text digit for digit.
    ''' </summary>
    Private window_areaField As System.Nullable(Of Single)
    
    ''' <summary>
    ''' Nullable over a value type, so Nothing is the only way to say "no choice recorded". Because
    ''' IsNullable is true, Nothing is written as a nil element rather than left out.
    ''' </summary>
    Private window_methodField As System.Nullable(Of building_inputsZoneZone_wallZone_windowWindow_method)
    
    ''' <summary>
    ''' Same storage rule as the method field: Nothing here serializes as a nil element at position
    ''' 2 of the window's element sequence.
    ''' </summary>
    Private window_codeField As System.Nullable(Of building_inputsZoneZone_wallZone_windowWindow_code)
    
    ''' <summary>
    ''' Shares the Single precision limit of the area field. The getter and setter pass values
    ''' through unchanged, with no range check.
    ''' </summary>
    Private window_u_valueField As System.Nullable(Of Single)
    
    ''' <summary>
    ''' Last element of the window, at Order 4. Swapping Order numbers between properties changes
    ''' the written element sequence, not the field layout.
    ''' </summary>
    Private window_shgcField As System.Nullable(Of Single)
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
    Public Property window_area() As System.Nullable(Of Single)
        Get
            ' Returns the stored value as is, with no default substituted, so callers must handle
            ' Nothing themselves.
            Return Me.window_areaField
        End Get
        Set
            ' The field is assigned before the event is raised, so a handler that reads the
            ' property back inside the event sees the new value.
            Me.window_areaField = value
            ' Fires on every assignment, including one that stores the same value again, so
            ' handlers should tolerate repeat notifications.
            Me.RaisePropertyChanged("window_area")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
    Public Property window_method() As System.Nullable(Of building_inputsZoneZone_wallZone_windowWindow_method)
        Get
            Return Me.window_methodField
        End Get
        Set
            Me.window_methodField = value
            ' The string must match the property name exactly, because binding consumers compare
            ' it against property names and a mismatch leaves them stale.
            Me.RaisePropertyChanged("window_method")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
    Public Property window_code() As System.Nullable(Of building_inputsZoneZone_wallZone_windowWindow_code)
        Get
            Return Me.window_codeField
        End Get
        Set
            Me.window_codeField = value
            Me.RaisePropertyChanged("window_code")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
    Public Property window_u_value() As System.Nullable(Of Single)
        Get
            Return Me.window_u_valueField
        End Get
        Set
            Me.window_u_valueField = value
            Me.RaisePropertyChanged("window_u_value")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
    Public Property window_shgc() As System.Nullable(Of Single)
        Get
            Return Me.window_shgcField
        End Get
        Set
            Me.window_shgcField = value
            Me.RaisePropertyChanged("window_shgc")
        End Set
    End Property
    
    ''' <summary>
    ''' In Visual Basic, RaiseEvent with no subscribers does nothing, so setters work the same
    ''' whether or not anything is listening.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected, so a subclass can announce changes for properties it adds. The handler runs
    ''' synchronously on the thread that called the setter.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Passes Me as sender, so one handler attached to several window objects can tell which
        ' object changed.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class building_inputsSystems
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Serialized as repeated sibling hvac elements with no wrapper element around them. Nothing
    ''' writes no elements, and on reading, each hvac element found becomes one array entry, in
    ''' document order.
    ''' </summary>
    Private hvacField() As building_inputsSystemsHvac
    
    ''' <summary>
    ''' An object reference without IsNullable, so Nothing causes the element to be left out
    ''' entirely instead of written as nil.
    ''' </summary>
    Private domestic_hot_waterField As building_inputsSystemsDomestic_hot_water
    
    ''' <summary>
    ''' Follows the same omit-on-Nothing rule as the hot-water field. It is the last child element
    ''' of systems, at Order 2.
    ''' </summary>
    Private generationField As building_inputsSystemsGeneration
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("hvac", Order:=0)>  _
    Public Property hvac() As building_inputsSystemsHvac()
        Get
            ' Returns the array reference itself. Changing entries in place does not raise
            ' PropertyChanged. Only assigning a new array through the setter does.
            Return Me.hvacField
        End Get
        Set
            ' Stores the caller's array reference, so later edits the caller makes to that array
            ' show up here without any notification.
            Me.hvacField = value
            ' Notifies with "hvac", the property name, whether the new array is Nothing, empty, or
            ' a different length.
            Me.RaisePropertyChanged("hvac")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property domestic_hot_water() As building_inputsSystemsDomestic_hot_water
        Get
            ' May return Nothing when the input had no hot-water element. Callers walking the tree
            ' must check before reading its members.
            Return Me.domestic_hot_waterField
        End Get
        Set
            Me.domestic_hot_waterField = value
            Me.RaisePropertyChanged("domestic_hot_water")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property generation() As building_inputsSystemsGeneration
        Get
            ' Returns Nothing when the input had no generation element, which in turn means there
            ' is no solar-electric object to reach.
            Return Me.generationField
        End Get
        Set
            Me.generationField = value
            Me.RaisePropertyChanged("generation")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class building_inputsSystemsHvac
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nullable over a value type and marked IsNullable, so an absent name and a nil name element
    ''' both read back as Nothing.
    ''' </summary>
    Private hvac_nameField As System.Nullable(Of building_inputsSystemsHvacHvac_name)
    
    ''' <summary>
    ''' Stored as Single. Any constraint tying this fraction to sibling HVAC entries is not enforced
    ''' here.
    ''' </summary>
    Private hvac_fractionField As System.Nullable(Of Single)
    
    ''' <summary>
    ''' Child object written at Order 2. Nothing omits the heating element instead of writing it as
    ''' nil.
    ''' </summary>
    Private heatingField As building_inputsSystemsHvacHeating
    
    ''' <summary>
    ''' Has the same omit-on-Nothing rule as heating. It is written after heating because its Order
    ''' is 3.
    ''' </summary>
    Private coolingField As building_inputsSystemsHvacCooling
    
    ''' <summary>
    ''' Written as repeated hvac_distribution elements directly under this HVAC entry, with no
    ''' wrapper element. Nothing writes none.
    ''' </summary>
    Private hvac_distributionField() As building_inputsSystemsHvacHvac_distribution
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
    Public Property hvac_name() As System.Nullable(Of building_inputsSystemsHvacHvac_name)
        Get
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
            Me.hvac_fractionField = value
            Me.RaisePropertyChanged("hvac_fraction")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property heating() As building_inputsSystemsHvacHeating
        Get
            Return Me.heatingField
        End Get
        Set
            Me.heatingField = value
            Me.RaisePropertyChanged("heating")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property cooling() As building_inputsSystemsHvacCooling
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
    Public Property hvac_distribution() As building_inputsSystemsHvacHvac_distribution()
        Get
            ' Hands out the live array, so in-place edits skip the PropertyChanged notification.
            Return Me.hvac_distributionField
        End Get
        Set
            Me.hvac_distributionField = value
            Me.RaisePropertyChanged("hvac_distribution")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class building_inputsSystemsHvacHeating
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Its type is distinct from the cooling type field's enum-like type, so values cannot be
    ''' copied between heating and cooling without conversion.
    ''' </summary>
    Private typeField As System.Nullable(Of building_inputsSystemsHvacHeatingType)
    
    ''' <summary>
    ''' Nothing is written as a nil element because IsNullable is true on the property.
    ''' </summary>
    Private fuel_primaryField As System.Nullable(Of building_inputsSystemsHvacHeatingFuel_primary)
    
    ''' <summary>
    ''' Stored separately from the efficiency value. The class does not check that the two agree or
    ''' are set together.
    ''' </summary>
    Private efficiency_methodField As System.Nullable(Of building_inputsSystemsHvacHeatingEfficiency_method)
    
    ''' <summary>
    ''' Single-precision value with no range check in the setter, so zero or negative numbers are
    ''' stored as given.
    ''' </summary>
    Private efficiencyField As System.Nullable(Of Single)
    
    ''' <summary>
    ''' Nullable Integer. A non-integer value in the XML fails deserialization rather than being
    ''' rounded.
    ''' </summary>
    Private yearField As System.Nullable(Of Integer)
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
    Public Property [type]() As System.Nullable(Of building_inputsSystemsHvacHeatingType)
        Get
            ' The property is declared with brackets because Type is a Visual Basic keyword. The
            ' XML element name is still type.
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
            ' The notification name is "type" without brackets, which matches the property name
            ' that reflection and binding see.
            Me.RaisePropertyChanged("type")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
    Public Property fuel_primary() As System.Nullable(Of building_inputsSystemsHvacHeatingFuel_primary)
        Get
            Return Me.fuel_primaryField
        End Get
        Set
            Me.fuel_primaryField = value
            Me.RaisePropertyChanged("fuel_primary")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
    Public Property efficiency_method() As System.Nullable(Of building_inputsSystemsHvacHeatingEfficiency_method)
        Get
            Return Me.efficiency_methodField
        End Get
        Set
            Me.efficiency_methodField = value
            Me.RaisePropertyChanged("efficiency_method")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
    Public Property efficiency() As System.Nullable(Of Single)
        Get
            Return Me.efficiencyField
        End Get
        Set
            Me.efficiencyField = value
            Me.RaisePropertyChanged("efficiency")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
    Public Property year() As System.Nullable(Of Integer)
        Get
            Return Me.yearField
        End Get
        Set
            Me.yearField = value
            Me.RaisePropertyChanged("year")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class building_inputsSystemsHvacCooling
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Its type is separate from the heating type, even though both properties share the name type.
    ''' </summary>
    Private typeField As System.Nullable(Of building_inputsSystemsHvacCoolingType)
    
    ''' <summary>
    ''' Nothing here is written as a nil element at Order 1. Cooling has no fuel element, so its
    ''' numbering is one lower than heating's from this point on.
    ''' </summary>
    Private efficiency_methodField As System.Nullable(Of building_inputsSystemsHvacCoolingEfficiency_method)
    
    ''' <summary>
    ''' Holds Nothing or a Single, unchecked. It is written at Order 2, after the method element.
    ''' </summary>
    Private efficiencyField As System.Nullable(Of Single)
    
    ''' <summary>
    ''' A Nullable Integer written as the final cooling element. Text that is not a whole number
    ''' causes a deserialization failure.
    ''' </summary>
    Private yearField As System.Nullable(Of Integer)
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
    Public Property [type]() As System.Nullable(Of building_inputsSystemsHvacCoolingType)
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
            ' Raises "type", the unbracketed property name, so handlers filtering by name must use
            ' that spelling.
            Me.RaisePropertyChanged("type")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
    Public Property efficiency_method() As System.Nullable(Of building_inputsSystemsHvacCoolingEfficiency_method)
        Get
            Return Me.efficiency_methodField
        End Get
        Set
            Me.efficiency_methodField = value
            Me.RaisePropertyChanged("efficiency_method")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
    Public Property efficiency() As System.Nullable(Of Single)
        Get
            Return Me.efficiencyField
        End Get
        Set
            Me.efficiencyField = value
            Me.RaisePropertyChanged("efficiency")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
    Public Property year() As System.Nullable(Of Integer)
        Get
            Return Me.yearField
        End Get
        Set
            Me.yearField = value
            Me.RaisePropertyChanged("year")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class building_inputsSystemsHvacHvac_distribution
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nullable over a value type, with Nothing written as a nil element. It is first in the
    ''' distribution element sequence.
    ''' </summary>
    Private nameField As System.Nullable(Of building_inputsSystemsHvacHvac_distributionName)
    
    ''' <summary>
    ''' Written at Order 1, right after the name. Nothing yields a nil location element.
    ''' </summary>
    Private locationField As System.Nullable(Of building_inputsSystemsHvacHvac_distributionLocation)
    
    ''' <summary>
    ''' An Integer, unlike the Single HVAC fraction, so a decimal value such as 0.5 in the XML fails
    ''' deserialization instead of being stored.
    ''' </summary>
    Private fractionField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Nullable Integer. The class places no limit on which whole numbers are accepted.
    ''' </summary>
    Private insulatedField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Shares the integer storage and the nil-on-Nothing rule of the insulated field. It is the
    ''' last element of a distribution entry, at Order 4.
    ''' </summary>
    Private sealedField As System.Nullable(Of Integer)
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
    Public Property name() As System.Nullable(Of building_inputsSystemsHvacHvac_distributionName)
        Get
            ' Returns Nothing when the name was absent or nil in the source XML.
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("name")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
    Public Property location() As System.Nullable(Of building_inputsSystemsHvacHvac_distributionLocation)
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
            Me.RaisePropertyChanged("location")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
    Public Property fraction() As System.Nullable(Of Integer)
        Get
            ' Returns the whole-number value as stored. No conversion to a proportion happens
            ' here.
            Return Me.fractionField
        End Get
        Set
            Me.fractionField = value
            Me.RaisePropertyChanged("fraction")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
    Public Property insulated() As System.Nullable(Of Integer)
        Get
            Return Me.insulatedField
        End Get
        Set
            Me.insulatedField = value
            Me.RaisePropertyChanged("insulated")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
    Public Property sealed() As System.Nullable(Of Integer)
        Get
            Return Me.sealedField
        End Get
        Set
            Me.sealedField = value
            Me.RaisePropertyChanged("sealed")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class building_inputsSystemsDomestic_hot_water
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' First hot-water element at Order 0. Nothing is written as a nil element.
    ''' </summary>
    Private categoryField As System.Nullable(Of building_inputsSystemsDomestic_hot_waterCategory)
    
    ''' <summary>
    ''' The property is bracketed in code for the same keyword reason as in heating, while the
    ''' element and notification name stay type.
    ''' </summary>
    Private typeField As System.Nullable(Of building_inputsSystemsDomestic_hot_waterType)
    
    ''' <summary>
    ''' Nullable over a value type. No check ties it to the category or type fields.
    ''' </summary>
    Private fuel_primaryField As System.Nullable(Of building_inputsSystemsDomestic_hot_waterFuel_primary)
    
    ''' <summary>
    ''' Stored independently of the energy factor. The setter does not require both to be present.
    ''' </summary>
    Private efficiency_methodField As System.Nullable(Of building_inputsSystemsDomestic_hot_waterEfficiency_method)
    
    ''' <summary>
    ''' Written at Order 4, before the energy factor, so the XML puts year ahead of the efficiency
    ''' figure.
    ''' </summary>
    Private yearField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Single-precision value written last, at Order 5. Nothing becomes a nil element.
    ''' </summary>
    Private energy_factorField As System.Nullable(Of Single)
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
    Public Property category() As System.Nullable(Of building_inputsSystemsDomestic_hot_waterCategory)
        Get
            ' May be Nothing both for an absent element and for a nil one, because the two read
            ' back the same.
            Return Me.categoryField
        End Get
        Set
            Me.categoryField = value
            Me.RaisePropertyChanged("category")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
    Public Property [type]() As System.Nullable(Of building_inputsSystemsDomestic_hot_waterType)
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
            Me.RaisePropertyChanged("type")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
    Public Property fuel_primary() As System.Nullable(Of building_inputsSystemsDomestic_hot_waterFuel_primary)
        Get
            Return Me.fuel_primaryField
        End Get
        Set
            Me.fuel_primaryField = value
            Me.RaisePropertyChanged("fuel_primary")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
    Public Property efficiency_method() As System.Nullable(Of building_inputsSystemsDomestic_hot_waterEfficiency_method)
        Get
            Return Me.efficiency_methodField
        End Get
        Set
            Me.efficiency_methodField = value
            Me.RaisePropertyChanged("efficiency_method")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
    Public Property year() As System.Nullable(Of Integer)
        Get
            Return Me.yearField
        End Get
        Set
            Me.yearField = value
            Me.RaisePropertyChanged("year")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
    Public Property energy_factor() As System.Nullable(Of Single)
        Get
            ' Returns the stored Single as is. A value read from XML keeps only about seven
            ' significant digits.
            Return Me.energy_factorField
        End Get
        Set
            Me.energy_factorField = value
            Me.RaisePropertyChanged("energy_factor")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class building_inputsSystemsGeneration
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The only child of generation. Nothing leaves out the solar_electric element, because the
    ''' property is not marked IsNullable.
    ''' </summary>
    Private solar_electricField As building_inputsSystemsGenerationSolar_electric
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property solar_electric() As building_inputsSystemsGenerationSolar_electric
        Get
            ' Callers must check for Nothing before reading solar fields, because the generation
            ' element can be present without this child.
            Return Me.solar_electricField
        End Get
        Set
            Me.solar_electricField = value
            Me.RaisePropertyChanged("solar_electric")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class building_inputsSystemsGenerationSolar_electric
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the value, while the paired Specified flag decides whether the element is written at
    ''' all.
    ''' </summary>
    Private capacity_knownField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Defaults to False, so until it is set True, the capacity_known element is left out of the
    ''' output even when the value field holds a number.
    ''' </summary>
    Private capacity_knownFieldSpecified As Boolean
    
    ''' <summary>
    ''' Paired with its own Specified flag. Setting the value property does not set that flag, so
    ''' callers must set both.
    ''' </summary>
    Private system_capacityField As System.Nullable(Of Single)
    
    ''' <summary>
    ''' XmlSerializer finds this flag by the property name pattern "member name plus Specified".
    ''' Renaming either property breaks the pairing.
    ''' </summary>
    Private system_capacityFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable Integer. When its flag is True and the value is Nothing, a nil num_panels element
    ''' is written.
    ''' </summary>
    Private num_panelsField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Set to True by the deserializer when a num_panels element, even a nil one, is read. It stays
    ''' False when the element is absent.
    ''' </summary>
    Private num_panelsFieldSpecified As Boolean
    
    ''' <summary>
    ''' Whole-number storage that goes with its own flag. A non-integer year in the XML fails
    ''' deserialization.
    ''' </summary>
    Private yearField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' With this flag False, the year element is omitted whatever the year field holds, for example
    ''' a year set but never flagged.
    ''' </summary>
    Private yearFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable over a value type, with both nil output and omission available through the flag
    ''' that follows.
    ''' </summary>
    Private array_azimuthField As System.Nullable(Of building_inputsSystemsGenerationSolar_electricArray_azimuth)
    
    ''' <summary>
    ''' Last flag of the class. It controls the array_azimuth element at Order 4 in the same way as
    ''' the others.
    ''' </summary>
    Private array_azimuthFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
    Public Property capacity_known() As System.Nullable(Of Integer)
        Get
            ' Returns the value regardless of the Specified flag, so a value can be present while
            ' the flag keeps it out of the XML.
            Return Me.capacity_knownField
        End Get
        Set
            Me.capacity_knownField = value
            Me.RaisePropertyChanged("capacity_known")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property capacity_knownSpecified() As Boolean
        Get
            ' XmlIgnore keeps the flag itself out of the XML. It only steers whether the matching
            ' element is written.
            Return Me.capacity_knownFieldSpecified
        End Get
        Set
            ' Setting this to True with a Nothing value produces a nil capacity_known element.
            ' Setting it to False drops the element.
            Me.capacity_knownFieldSpecified = value
            ' Notifies under the flag's own name, so a consumer watching capacity_known gets no
            ' event when only the flag changes.
            Me.RaisePropertyChanged("capacity_knownSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
    Public Property system_capacity() As System.Nullable(Of Single)
        Get
            Return Me.system_capacityField
        End Get
        Set
            ' Setting the value alone leaves system_capacitySpecified as it was. If that is False,
            ' the new capacity never reaches the XML.
            Me.system_capacityField = value
            Me.RaisePropertyChanged("system_capacity")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property system_capacitySpecified() As Boolean
        Get
            Return Me.system_capacityFieldSpecified
        End Get
        Set
            Me.system_capacityFieldSpecified = value
            Me.RaisePropertyChanged("system_capacitySpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
    Public Property num_panels() As System.Nullable(Of Integer)
        Get
            Return Me.num_panelsField
        End Get
        Set
            ' Stores the panel count without a range check, so zero or negative counts are kept as
            ' given.
            Me.num_panelsField = value
            Me.RaisePropertyChanged("num_panels")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property num_panelsSpecified() As Boolean
        Get
            Return Me.num_panelsFieldSpecified
        End Get
        Set
            ' Flipping this flag changes what the serializer writes without touching the stored
            ' panel count.
            Me.num_panelsFieldSpecified = value
            Me.RaisePropertyChanged("num_panelsSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
    Public Property year() As System.Nullable(Of Integer)
        Get
            Return Me.yearField
        End Get
        Set
            ' Assigning a year here does not mark it for output. The yearSpecified setter must
            ' also be called with True.
            Me.yearField = value
            Me.RaisePropertyChanged("year")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property yearSpecified() As Boolean
        Get
            Return Me.yearFieldSpecified
        End Get
        Set
            Me.yearFieldSpecified = value
            Me.RaisePropertyChanged("yearSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
    Public Property array_azimuth() As System.Nullable(Of building_inputsSystemsGenerationSolar_electricArray_azimuth)
        Get
            Return Me.array_azimuthField
        End Get
        Set
            ' Assigning the azimuth does not set its flag. Both must be set for the element to
            ' appear.
            Me.array_azimuthField = value
            Me.RaisePropertyChanged("array_azimuth")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property array_azimuthSpecified() As Boolean
        Get
            Return Me.array_azimuthFieldSpecified
        End Get
        Set
            ' When False, the azimuth element is omitted, so a deserializer on the other side sees
            ' no azimuth rather than a nil one.
            Me.array_azimuthFieldSpecified = value
            Me.RaisePropertyChanged("array_azimuthSpecified")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2556.0")>  _
<System.SerializableAttribute()>  _
<System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
<System.ComponentModel.DesignerCategoryAttribute("code")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class submit_hpxml_inputs_result
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Non-nullable Integer, so it is always written. An unset result reports 0.
    ''' </summary>
    Private building_idField As Integer
    
    ''' <summary>
    ''' Without IsNullable, a Nothing value is left out of the output instead of being written as
    ''' nil. A missing element on reading leaves this field at its default.
    ''' </summary>
    Private resultField As submit_hpxml_inputs_resultResult
    
    ''' <summary>
    ''' A String without IsNullable, so Nothing is left out when serialized. An empty element reads
    ''' back as an empty string, not Nothing.
    ''' </summary>
    Private messageField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property building_id() As Integer
        Get
            ' Returns 0 both when the element held 0 and when the object was built without reading
            ' XML, so 0 alone does not show the identifier was supplied.
            Return Me.building_idField
        End Get
        Set
            Me.building_idField = value
            Me.RaisePropertyChanged("building_id")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property result() As submit_hpxml_inputs_resultResult
        Get
            Return Me.resultField
        End Get
        Set
            Me.resultField = value
            Me.RaisePropertyChanged("result")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property message() As String
        Get
            ' May be Nothing when no message element was present in the reply.
            Return Me.messageField
        End Get
        Set
            Me.messageField = value
            Me.RaisePropertyChanged("message")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Fires for each of the three properties with its exact name, after the new value is
        ' already stored.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
