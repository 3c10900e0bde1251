' Models the solar-generation part of a message in the hesapi XML namespace so that XmlSerializer
' can read and write it. generation wraps at most one solar_electric element, and solar_electric
' carries five optional nullable values. Each optional value is paired with a Boolean Specified
' flag that decides whether its element is written at all. Both types raise PropertyChanged from
' every setter so that bound views can follow edits.
Namespace hesapi
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
Public Class generation
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the nested element. While it is Nothing, the serializer leaves the solar_electric
    ''' element out, because the attribute does not mark it nullable.
    ''' </summary>
    Private solar_electricField As solar_electric
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property solar_electric() As solar_electric
        Get
            Return Me.solar_electricField
        End Get
        Set
            Me.solar_electricField = value
            ' Raised on every assignment, even when the new value equals the old one, so listeners
            ' cannot take the event to mean the value actually changed.
            Me.RaisePropertyChanged("solar_electric")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when no handler is attached, so setting properties before
        ' anything subscribes does not throw.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
Public Class solar_electric
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each nullable field holds an element's value. Whether that element is written is decided
    ''' separately by the matching FieldSpecified flag declared further down.
    ''' </summary>
    Private capacity_knownField As System.Nullable(Of Boolean)
    
    Private system_capacityField As System.Nullable(Of Single)
    
    Private num_panelsField As System.Nullable(Of Integer)
    
    Private yearField As System.Nullable(Of Integer)
    
    Private array_azimuthField As System.Nullable(Of solar_electricArray_azimuth)
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
    Public Property capacity_known() As System.Nullable(Of Boolean)
        Get
            Return Me.capacity_knownField
        End Get
        Set
            ' Assigning a value does not set capacity_knownSpecified. A caller must set both, or
            ' the serializer omits the element.
            Me.capacity_knownField = value
            Me.RaisePropertyChanged("capacity_known")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property capacity_knownSpecified() As Boolean
        Get
            ' XmlSerializer reads this flag before writing capacity_known. When deserializing, it
            ' sets the flag to True whenever the element appears in the input.
            Return Me.capacity_knownFieldSpecified
        End Get
        Set
            Me.capacity_knownFieldSpecified = value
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
            ' Example: system_capacity = 5.0 with system_capacitySpecified still False writes
            ' nothing. With the flag True and the value Nothing, the element is written as an
            ' xsi:nil element, because IsNullable is set.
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
    Public Property array_azimuth() As System.Nullable(Of solar_electricArray_azimuth)
        Get
            Return Me.array_azimuthField
        End Get
        Set
            ' Order 4 makes array_azimuth the last of the five elements, since the Order values
            ' alone fix the sequence in which the serializer emits them.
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
            Me.array_azimuthFieldSpecified = value
            Me.RaisePropertyChanged("array_azimuthSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' These flags default to False, so a freshly constructed solar_electric serializes as an empty
    ''' element until its flags are set.
    ''' </summary>
    Private capacity_knownFieldSpecified As Boolean
    
    Private system_capacityFieldSpecified As Boolean
    
    Private num_panelsFieldSpecified As Boolean
    
    Private yearFieldSpecified As Boolean
    
    Private array_azimuthFieldSpecified As Boolean
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so that derived classes can raise the same event for their own members.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
