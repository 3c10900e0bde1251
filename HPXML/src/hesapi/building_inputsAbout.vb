Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ComponentModel


Namespace hesapi
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class building_inputsAbout
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Wrapping the enum in Nullable lets the field stay Nothing until it is set; a plain enum
        ''' field would always serialize its zero value.
        ''' </summary>
        Private assessment_typeField As System.Nullable(Of assessment_type)
        
        ''' <summary>
        ''' Only the calendar day survives serialization, because of the date data type on the
        ''' property below.
        ''' </summary>
        Private assessment_dateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' String fields need no Nullable wrapper, since Nothing already means unset. An empty
        ''' string is written as an empty element without the nil flag, so Nothing and an empty
        ''' string stay distinct on a round trip.
        ''' </summary>
        Private commentsField As String
        
        Private addressField As String
        
        Private cityField As String
        
        ''' <summary>
        ''' This is a Nullable enum like the other choice fields, so Nothing stays distinct from the
        ''' enum's zero value.
        ''' </summary>
        Private stateField As System.Nullable(Of state)
        
        Private zip_codeField As String
        
        Private shapeField As System.Nullable(Of building_inputsAboutShape)
        
        Private town_house_wallsField As System.Nullable(Of building_inputsAboutTown_house_walls)
        
        ''' <summary>
        ''' Integer fields accept any Int32 value here; no range is enforced for years, counts or
        ''' areas.
        ''' </summary>
        Private year_builtField As System.Nullable(Of Integer)
        
        Private number_bedroomsField As System.Nullable(Of Integer)
        
        Private num_floor_above_gradeField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' The value is stored as a whole number, so a fractional value such as 8.5 in incoming XML
        ''' cannot be parsed into this field. Reading then fails rather than rounding.
        ''' </summary>
        Private floor_to_ceiling_heightField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Only whole numbers fit here, so a value such as 1500.5 cannot be stored and must be
        ''' rounded before it is assigned.
        ''' </summary>
        Private conditioned_floor_areaField As System.Nullable(Of Integer)
        
        Private orientationField As System.Nullable(Of building_inputsAboutOrientation)
        
        Private blower_door_testField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' This field is typed Integer, so the XML must carry a number here; text such as true
        ''' fails to parse on reading.
        ''' </summary>
        Private air_sealing_presentField As System.Nullable(Of Integer)
        
        Private envelope_leakageField As System.Nullable(Of Integer)
        
        Private external_building_idField As String
        
        ''' <summary>
        ''' IsNullable makes the serializer emit xsi:nil for Nothing. Without it, unset values would
        ''' be dropped from the output instead.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property assessment_type() As System.Nullable(Of assessment_type)
            Get
                Return Me.assessment_typeField
            End Get
            Set
                Me.assessment_typeField = value
                ' The event is raised for every assignment, including the ones the serializer
                ' makes while reading, before any caller could attach a handler.
                Me.RaisePropertyChanged("assessment_type")
            End Set
        End Property
        
        ''' <summary>
        ''' DataType date writes only the yyyy-MM-dd part. A value carrying a time of day loses that
        ''' time, so reading it back gives midnight of the same day.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true, Order:=1)>  _
        Public Property assessment_date() As System.Nullable(Of Date)
            Get
                Return Me.assessment_dateField
            End Get
            Set
                Me.assessment_dateField = value
                Me.RaisePropertyChanged("assessment_date")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property comments() As String
            Get
                Return Me.commentsField
            End Get
            Set
                Me.commentsField = value
                Me.RaisePropertyChanged("comments")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("address")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property city() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
                Me.RaisePropertyChanged("city")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property state() As System.Nullable(Of state)
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("state")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property zip_code() As String
            Get
                Return Me.zip_codeField
            End Get
            Set
                Me.zip_codeField = value
                Me.RaisePropertyChanged("zip_code")
            End Set
        End Property
        
        ''' <summary>
        ''' Because the property is enum-typed, incoming text must match one of the enum's member
        ''' names exactly, or reading fails. An empty element flagged xsi:nil yields Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property shape() As System.Nullable(Of building_inputsAboutShape)
            Get
                Return Me.shapeField
            End Get
            Set
                Me.shapeField = value
                Me.RaisePropertyChanged("shape")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
        Public Property town_house_walls() As System.Nullable(Of building_inputsAboutTown_house_walls)
            Get
                Return Me.town_house_wallsField
            End Get
            Set
                Me.town_house_wallsField = value
                Me.RaisePropertyChanged("town_house_walls")
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing is written as an empty year_built element flagged xsi:nil, not as 0, so a
        ''' missing year never reads back as year zero.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>  _
        Public Property year_built() As System.Nullable(Of Integer)
            Get
                Return Me.year_builtField
            End Get
            Set
                Me.year_builtField = value
                Me.RaisePropertyChanged("year_built")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=10)>  _
        Public Property number_bedrooms() As System.Nullable(Of Integer)
            Get
                Return Me.number_bedroomsField
            End Get
            Set
                Me.number_bedroomsField = value
                Me.RaisePropertyChanged("number_bedrooms")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=11)>  _
        Public Property num_floor_above_grade() As System.Nullable(Of Integer)
            Get
                Return Me.num_floor_above_gradeField
            End Get
            Set
                Me.num_floor_above_gradeField = value
                Me.RaisePropertyChanged("num_floor_above_grade")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=12)>  _
        Public Property floor_to_ceiling_height() As System.Nullable(Of Integer)
            Get
                Return Me.floor_to_ceiling_heightField
            End Get
            Set
                Me.floor_to_ceiling_heightField = value
                Me.RaisePropertyChanged("floor_to_ceiling_height")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=13)>  _
        Public Property conditioned_floor_area() As System.Nullable(Of Integer)
            Get
                Return Me.conditioned_floor_areaField
            End Get
            Set
                Me.conditioned_floor_areaField = value
                Me.RaisePropertyChanged("conditioned_floor_area")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=14)>  _
        Public Property orientation() As System.Nullable(Of building_inputsAboutOrientation)
            Get
                Return Me.orientationField
            End Get
            Set
                Me.orientationField = value
                Me.RaisePropertyChanged("orientation")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=15)>  _
        Public Property blower_door_test() As System.Nullable(Of Integer)
            Get
                Return Me.blower_door_testField
            End Get
            Set
                Me.blower_door_testField = value
                Me.RaisePropertyChanged("blower_door_test")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=16)>  _
        Public Property air_sealing_present() As System.Nullable(Of Integer)
            Get
                Return Me.air_sealing_presentField
            End Get
            Set
                Me.air_sealing_presentField = value
                Me.RaisePropertyChanged("air_sealing_present")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=17)>  _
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
        ''' This is the last element in the sequence; a new element must take the next Order number
        ''' to keep the existing order intact.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=18)>  _
        Public Property external_building_id() As String
            Get
                Return Me.external_building_idField
            End Get
            Set
                Me.external_building_idField = value
                Me.RaisePropertyChanged("external_building_id")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' All setters share this method. With no handler attached, RaiseEvent has no effect, so
        ''' assignments never fail for lack of listeners.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The event argument carries only the property name, so listeners re-read the property
            ' to get the new value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
