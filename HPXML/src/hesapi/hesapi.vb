' Defines XmlSerializer data classes for the heating, cooling, hvac_distribution and
' domestic_hot_water elements of the hesapi message namespace. Each class keeps one nullable
' backing field per element plus a Boolean FieldSpecified flag, and exposes both through public
' properties. On output the serializer reads each value property and checks its Specified partner
' to decide whether to write the element. On input it sets that flag when the element is present.
' Every setter stores the value and then raises PropertyChanged with the property's name, so a
' value change and a flag change reach listeners as two separate notifications. Order arguments
' fix the element sequence within each class.
Imports System.Xml.Serialization

Namespace hesapi
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
Public Class heating
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Fields start as Nothing and their Specified flags as False, so a new heating object produces
    ''' an empty heating element until both values and flags are set.
    ''' </summary>
    Private typeField As System.Nullable(Of heatingType)
    
    Private fuel_primaryField As System.Nullable(Of heatingFuel_primary)
    
    Private efficiency_methodField As System.Nullable(Of heatingEfficiency_method)
    
    Private yearField As System.Nullable(Of Integer)
    
    Private efficiencyField As System.Nullable(Of Single)
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
    Public Property type() As System.Nullable(Of heatingType)
        Get
            Return Me.typeField
        End Get
        Set
            ' Setting type leaves typeSpecified untouched. Code that fills this object by hand
            ' must also set the flag, or the value is dropped from the output without any error.
            Me.typeField = value
            Me.RaisePropertyChanged("type")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property typeSpecified() As Boolean
        Get
            ' XmlSerializer pairs this member with type by the name pattern of property name plus
            ' Specified. If either side is renamed, the pairing breaks and the element is then
            ' always written, as nil when empty.
            Return Me.typeFieldSpecified
        End Get
        Set
            ' Setting the flag to False while type holds a value hides the value from output
            ' without clearing it, so setting the flag back to True restores the same element.
            Me.typeFieldSpecified = value
            Me.RaisePropertyChanged("typeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
    Public Property fuel_primary() As System.Nullable(Of heatingFuel_primary)
        Get
            Return Me.fuel_primaryField
        End Get
        Set
            Me.fuel_primaryField = value
            ' Setting fuel_primary and then fuel_primarySpecified raises two events, named
            ' fuel_primary and then fuel_primarySpecified, in that order.
            Me.RaisePropertyChanged("fuel_primary")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property fuel_primarySpecified() As Boolean
        Get
            Return Me.fuel_primaryFieldSpecified
        End Get
        Set
            Me.fuel_primaryFieldSpecified = value
            Me.RaisePropertyChanged("fuel_primarySpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
    Public Property efficiency_method() As System.Nullable(Of heatingEfficiency_method)
        Get
            Return Me.efficiency_methodField
        End Get
        Set
            Me.efficiency_methodField = value
            Me.RaisePropertyChanged("efficiency_method")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property efficiency_methodSpecified() As Boolean
        Get
            Return Me.efficiency_methodFieldSpecified
        End Get
        Set
            ' Checking the flag alone does not tell whether efficiency_method has a value. A True
            ' flag with a Nothing value still emits an element marked xsi:nil.
            Me.efficiency_methodFieldSpecified = value
            Me.RaisePropertyChanged("efficiency_methodSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
    Public Property year() As System.Nullable(Of Integer)
        Get
            Return Me.yearField
        End Get
        Set
            ' No range check is made. Any Integer, including zero or a negative number, is stored
            ' and serialized as given.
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
    Public Property efficiency() As System.Nullable(Of Single)
        Get
            Return Me.efficiencyField
        End Get
        Set
            ' The serializer formats this Single with invariant-culture rules, so 0.8 is written
            ' as 0.8 and never as 0,8, whatever the machine's locale.
            Me.efficiencyField = value
            Me.RaisePropertyChanged("efficiency")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property efficiencySpecified() As Boolean
        Get
            Return Me.efficiencyFieldSpecified
        End Get
        Set
            Me.efficiencyFieldSpecified = value
            Me.RaisePropertyChanged("efficiencySpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' These flags are declared after the properties. Declaration order does not affect element
    ''' order when Order arguments are present.
    ''' </summary>
    Private typeFieldSpecified As Boolean
    
    Private fuel_primaryFieldSpecified As Boolean
    
    Private efficiency_methodFieldSpecified As Boolean
    
    Private yearFieldSpecified As Boolean
    
    Private efficiencyFieldSpecified As Boolean
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Every setter goes through here. The string passed must match the property name exactly,
        ' or data-bound views listening for that name will not refresh.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
Public Class cooling
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Same layout as heating but with no fuel element. Order runs from 0 to 3 here, so efficiency
    ''' is the last element written.
    ''' </summary>
    Private typeField As System.Nullable(Of coolingType)
    
    Private efficiency_methodField As System.Nullable(Of coolingEfficiency_method)
    
    Private yearField As System.Nullable(Of Integer)
    
    Private efficiencyField As System.Nullable(Of Single)
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
    Public Property type() As System.Nullable(Of coolingType)
        Get
            Return Me.typeField
        End Get
        Set
            ' Deserializing input that contains a type element sets both this field and
            ' typeSpecified, but assigning type in code sets only this field.
            Me.typeField = value
            Me.RaisePropertyChanged("type")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property typeSpecified() As Boolean
        Get
            Return Me.typeFieldSpecified
        End Get
        Set
            Me.typeFieldSpecified = value
            ' The flag change is announced separately, so a listener that watches only type will
            ' not see the element being switched on or off.
            Me.RaisePropertyChanged("typeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
    Public Property efficiency_method() As System.Nullable(Of coolingEfficiency_method)
        Get
            Return Me.efficiency_methodField
        End Get
        Set
            ' No check ties efficiency_method to efficiency. The two are stored and written
            ' independently, and a method without a number, or a number without a method, is
            ' accepted.
            Me.efficiency_methodField = value
            Me.RaisePropertyChanged("efficiency_method")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property efficiency_methodSpecified() As Boolean
        Get
            Return Me.efficiency_methodFieldSpecified
        End Get
        Set
            Me.efficiency_methodFieldSpecified = value
            Me.RaisePropertyChanged("efficiency_methodSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
    Public Property year() As System.Nullable(Of Integer)
        Get
            Return Me.yearField
        End Get
        Set
            Me.yearField = value
            ' Nothing is validated here. A year of 0 is written as 0, so only the Specified flag
            ' and Nothing distinguish absent from present.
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
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
    Public Property efficiency() As System.Nullable(Of Single)
        Get
            Return Me.efficiencyField
        End Get
        Set
            ' Changing efficiency alone leaves efficiencySpecified as it was. If the flag was
            ' False, the new number still does not appear in the output.
            Me.efficiencyField = value
            Me.RaisePropertyChanged("efficiency")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property efficiencySpecified() As Boolean
        Get
            Return Me.efficiencyFieldSpecified
        End Get
        Set
            Me.efficiencyFieldSpecified = value
            Me.RaisePropertyChanged("efficiencySpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Default False, so every cooling element starts out empty on output.
    ''' </summary>
    Private typeFieldSpecified As Boolean
    
    Private efficiency_methodFieldSpecified As Boolean
    
    Private yearFieldSpecified As Boolean
    
    Private efficiencyFieldSpecified As Boolean
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The sender passed is Me, so a handler shared across several cooling instances can tell
        ' which one changed.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
Public Class hvac_distribution
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' name is the only member in this file without IsNullable or a Specified flag, so its output
    ''' is not gated by a flag the way the other members are.
    ''' </summary>
    Private nameField As hvac_distributionName
    
    Private locationField As System.Nullable(Of hvac_distributionLocation)
    
    ''' <summary>
    ''' fraction is an Integer, so input text such as 0.5 makes deserialization fail instead of
    ''' being rounded.
    ''' </summary>
    Private fractionField As System.Nullable(Of Integer)
    
    Private insulatedField As System.Nullable(Of Boolean)
    
    Private sealedField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property name() As hvac_distributionName
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            ' Raised even though name has no Specified partner, so a listener sees only this one
            ' notification for name changes.
            Me.RaisePropertyChanged("name")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
    Public Property location() As System.Nullable(Of hvac_distributionLocation)
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
            ' If locationSpecified is True and location is Nothing, the element is written as nil.
            ' It is left out only when the flag is False.
            Me.RaisePropertyChanged("location")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property locationSpecified() As Boolean
        Get
            Return Me.locationFieldSpecified
        End Get
        Set
            Me.locationFieldSpecified = value
            Me.RaisePropertyChanged("locationSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
    Public Property fraction() As System.Nullable(Of Integer)
        Get
            Return Me.fractionField
        End Get
        Set
            Me.fractionField = value
            ' No bounds are enforced, so values outside any expected range, negative ones
            ' included, are kept and serialized unchanged.
            Me.RaisePropertyChanged("fraction")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property fractionSpecified() As Boolean
        Get
            Return Me.fractionFieldSpecified
        End Get
        Set
            Me.fractionFieldSpecified = value
            Me.RaisePropertyChanged("fractionSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
    Public Property insulated() As System.Nullable(Of Boolean)
        Get
            Return Me.insulatedField
        End Get
        Set
            Me.insulatedField = value
            ' Nullable Boolean elements are written as true or false, and on input the serializer
            ' also accepts 1 and 0.
            Me.RaisePropertyChanged("insulated")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property insulatedSpecified() As Boolean
        Get
            Return Me.insulatedFieldSpecified
        End Get
        Set
            Me.insulatedFieldSpecified = value
            Me.RaisePropertyChanged("insulatedSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
    Public Property sealed() As System.Nullable(Of Boolean)
        Get
            Return Me.sealedField
        End Get
        Set
            Me.sealedField = value
            ' As elsewhere, the value and sealedSpecified must both be set for the element to
            ' appear in the output.
            Me.RaisePropertyChanged("sealed")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property sealedSpecified() As Boolean
        Get
            Return Me.sealedFieldSpecified
        End Get
        Set
            Me.sealedFieldSpecified = value
            Me.RaisePropertyChanged("sealedSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' There are four flags here, one fewer than the five elements, because name has no flag.
    ''' </summary>
    Private locationFieldSpecified As Boolean
    
    Private fractionFieldSpecified As Boolean
    
    Private insulatedFieldSpecified As Boolean
    
    Private sealedFieldSpecified As Boolean
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Every property of hvac_distribution, including name, reports its change through this one
        ' method.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
Public Class domestic_hot_water
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Six elements, Order 0 through 5, each with its own Specified flag. This is the widest of the
    ''' classes in this file.
    ''' </summary>
    Private categoryField As System.Nullable(Of domestic_hot_waterCategory)
    
    Private typeField As System.Nullable(Of domestic_hot_waterType)
    
    Private fuel_primaryField As System.Nullable(Of domestic_hot_waterFuel_primary)
    
    Private efficiency_methodField As System.Nullable(Of domestic_hot_waterEfficiency_method)
    
    Private yearField As System.Nullable(Of Integer)
    
    Private energy_factorField As System.Nullable(Of Single)
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
    Public Property category() As System.Nullable(Of domestic_hot_waterCategory)
        Get
            Return Me.categoryField
        End Get
        Set
            Me.categoryField = value
            ' The event fires after the field is stored, so a handler that reads category sees the
            ' new value.
            Me.RaisePropertyChanged("category")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property categorySpecified() As Boolean
        Get
            Return Me.categoryFieldSpecified
        End Get
        Set
            Me.categoryFieldSpecified = value
            Me.RaisePropertyChanged("categorySpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
    Public Property type() As System.Nullable(Of domestic_hot_waterType)
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
            ' type and category are independent fields, and no check rejects a combination of the
            ' two.
            Me.RaisePropertyChanged("type")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property typeSpecified() As Boolean
        Get
            Return Me.typeFieldSpecified
        End Get
        Set
            Me.typeFieldSpecified = value
            Me.RaisePropertyChanged("typeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
    Public Property fuel_primary() As System.Nullable(Of domestic_hot_waterFuel_primary)
        Get
            Return Me.fuel_primaryField
        End Get
        Set
            Me.fuel_primaryField = value
            ' Clearing fuel_primary to Nothing does not reset fuel_primarySpecified. If the flag
            ' stays True, the output keeps a nil fuel_primary element.
            Me.RaisePropertyChanged("fuel_primary")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property fuel_primarySpecified() As Boolean
        Get
            Return Me.fuel_primaryFieldSpecified
        End Get
        Set
            Me.fuel_primaryFieldSpecified = value
            Me.RaisePropertyChanged("fuel_primarySpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
    Public Property efficiency_method() As System.Nullable(Of domestic_hot_waterEfficiency_method)
        Get
            Return Me.efficiency_methodField
        End Get
        Set
            Me.efficiency_methodField = value
            Me.RaisePropertyChanged("efficiency_method")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property efficiency_methodSpecified() As Boolean
        Get
            Return Me.efficiency_methodFieldSpecified
        End Get
        Set
            Me.efficiency_methodFieldSpecified = value
            Me.RaisePropertyChanged("efficiency_methodSpecified")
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
            ' Same unchecked Integer handling as the year members of the other classes.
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
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
    Public Property energy_factor() As System.Nullable(Of Single)
        Get
            Return Me.energy_factorField
        End Get
        Set
            Me.energy_factorField = value
            ' energy_factor takes Order 5, so it is emitted last, after year.
            Me.RaisePropertyChanged("energy_factor")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property energy_factorSpecified() As Boolean
        Get
            Return Me.energy_factorFieldSpecified
        End Get
        Set
            Me.energy_factorFieldSpecified = value
            ' Example: a reader that sets energy_factor = 0.62 and energy_factorSpecified = True
            ' raises energy_factor then energy_factorSpecified, and the output then contains an
            ' energy_factor element holding 0.62.
            Me.RaisePropertyChanged("energy_factorSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' The flags start False. Deserialization turns a flag on only for elements actually present,
    ''' so comparing flags shows which elements the incoming message carried.
    ''' </summary>
    Private categoryFieldSpecified As Boolean
    
    Private typeFieldSpecified As Boolean
    
    Private fuel_primaryFieldSpecified As Boolean
    
    Private efficiency_methodFieldSpecified As Boolean
    
    Private yearFieldSpecified As Boolean
    
    Private energy_factorFieldSpecified As Boolean
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The argument is built fresh on each call, so handlers may keep it without it being
        ' changed by later notifications.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
