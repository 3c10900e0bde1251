' Defines the XML message shapes for a building-results and label service: a results request
' (retrieve_results), a configuration result that carries a list of calculated quantities, a label
' request and its file-list reply, and a custom-label request that names its building through a
' choice of elements. Every class stores each value in a private backing field, and its public
' property writes the field and then raises PropertyChanged with the property's own name, so data
' binding and XmlSerializer both go through the same setters. XmlElementAttribute Order values fix
' the element sequence on output and the sequence expected on input. Optional value-type elements
' are controlled either by a companion *Specified Boolean, by Nullable with IsNullable (written as
' nil), or by DefaultValue (omitted when equal to the default).
Option Strict On
Option Explicit On

Imports System

Namespace hesapi
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve"),  _
     System.SerializableAttribute()>  _
    Partial Public Class retrieve_results
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Written first (Order 0). When it is Nothing, XmlSerializer leaves the element out rather
        ''' than writing an empty one, because the attribute does not set IsNullable.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' A plain Integer with no Specified companion, so it is always written; an unset request
        ''' sends 0.
        ''' </summary>
        Private building_idField As Integer
        
        ''' <summary>
        ''' Optional filter. XmlSerializer writes period_type only while period_typeSpecified is
        ''' True, and on reading it sets that flag to True when the element is present. Assigning
        ''' period_type alone does not set the flag, so a caller must set both or the filter is
        ''' silently dropped.
        ''' </summary>
        Private period_typeField As retrieve_resultsPeriod_type
        
        ''' <summary>
        ''' Backing flag for period_typeSpecified; it defaults to False, so a new request carries no
        ''' period_type element.
        ''' </summary>
        Private period_typeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Same optional pattern as period_type: it is sent only when period_numberSpecified is
        ''' True, and the two can be set independently of each other.
        ''' </summary>
        Private period_numberField As retrieve_resultsPeriod_number
        
        Private period_numberFieldSpecified As Boolean
        
        ''' <summary>
        ''' Optional in the same way. Its flag resource_typeSpecified must be True for the element
        ''' to appear at Order 5.
        ''' </summary>
        Private resource_typeField As retrieve_resultsResource_type
        
        Private resource_typeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Optional end-use filter, emitted last (Order 6) and only while end_useSpecified is True.
        ''' </summary>
        Private end_useField As retrieve_resultsEnd_use
        
        Private end_useFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
                ' The field is stored before the event is raised, so a handler that reads
                ' session_token sees the new value. The event fires on every assignment, even when
                ' the value is unchanged.
                Me.RaisePropertyChanged("session_token")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property period_type() As retrieve_resultsPeriod_type
            Get
                Return Me.period_typeField
            End Get
            Set
                Me.period_typeField = value
                Me.RaisePropertyChanged("period_type")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property period_typeSpecified() As Boolean
            Get
                Return Me.period_typeFieldSpecified
            End Get
            Set
                Me.period_typeFieldSpecified = value
                ' Changes to a Specified flag raise their own notification under the flag's name,
                ' separate from the notification for the value it guards.
                Me.RaisePropertyChanged("period_typeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property period_number() As retrieve_resultsPeriod_number
            Get
                Return Me.period_numberField
            End Get
            Set
                Me.period_numberField = value
                Me.RaisePropertyChanged("period_number")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property period_numberSpecified() As Boolean
            Get
                Return Me.period_numberFieldSpecified
            End Get
            Set
                Me.period_numberFieldSpecified = value
                Me.RaisePropertyChanged("period_numberSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property resource_type() As retrieve_resultsResource_type
            Get
                Return Me.resource_typeField
            End Get
            Set
                Me.resource_typeField = value
                Me.RaisePropertyChanged("resource_type")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property resource_typeSpecified() As Boolean
            Get
                Return Me.resource_typeFieldSpecified
            End Get
            Set
                Me.resource_typeFieldSpecified = value
                Me.RaisePropertyChanged("resource_typeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property end_use() As retrieve_resultsEnd_use
            Get
                Return Me.end_useField
            End Get
            Set
                Me.end_useField = value
                Me.RaisePropertyChanged("end_use")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property end_useSpecified() As Boolean
            Get
                Return Me.end_useFieldSpecified
            End Get
            Set
                Me.end_useFieldSpecified = value
                Me.RaisePropertyChanged("end_useSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The event is shared by every property in the class; listeners tell properties apart
        ''' through the PropertyName carried in the event arguments.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' All setters in the class call this with the literal property name, so renaming a
        ''' property also requires changing the string passed here or listeners will watch the wrong
        ''' name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The compiler-backed PropertyChangedEvent delegate is copied to a local first. If the
            ' last handler is removed between the null test and the call, the local copy still
            ' holds a delegate, so the invocation does not hit Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the notification is skipped;
            ' assignments still take effect.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve"),  _
     System.SerializableAttribute()>  _
    Partial Public Class building_configuration_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A required Integer with no Specified flag, so it is always serialized; a reply without
        ''' this element reads as 0.
        ''' </summary>
        Private idField As Integer
        
        ''' <summary>
        ''' Because IsNullable is True, a Nothing value is written as an element marked xsi:nil
        ''' rather than omitted, and a nil element read back becomes Nothing, not 0.
        ''' </summary>
        Private building_configuration_idField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' The named XmlElementAttribute on an array puts each entry out as a sibling calc_results
        ''' element with no wrapper. An array of three entries gives three consecutive calc_results
        ''' elements, and a Nothing array writes none. When reading, no elements leave the property
        ''' Nothing, not an empty array.
        ''' </summary>
        Private calc_resultsField() As building_configuration_resultCalc_results
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("id")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property building_configuration_id() As System.Nullable(Of Integer)
            Get
                Return Me.building_configuration_idField
            End Get
            Set
                Me.building_configuration_idField = value
                Me.RaisePropertyChanged("building_configuration_id")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("calc_results", Order:=2)>  _
        Public Property calc_results() As building_configuration_resultCalc_results()
            Get
                ' The array itself is returned, so changing its items directly changes this object
                ' without raising PropertyChanged; only replacing the whole array notifies.
                Return Me.calc_resultsField
            End Get
            Set
                Me.calc_resultsField = value
                Me.RaisePropertyChanged("calc_results")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve"),  _
     System.SerializableAttribute()>  _
    Partial Public Class building_configuration_resultCalc_results
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' All six fields in this class are Nullable and marked IsNullable, so a missing number or
        ''' category travels as a nil element. Consumers must test HasValue before reading Value, or
        ''' an absent quantity will throw.
        ''' </summary>
        Private quantityField As System.Nullable(Of Single)
        
        Private period_typeField As System.Nullable(Of building_configuration_resultCalc_resultsPeriod_type)
        
        Private period_numberField As System.Nullable(Of building_configuration_resultCalc_resultsPeriod_number)
        
        Private end_useField As System.Nullable(Of building_configuration_resultCalc_resultsEnd_use)
        
        Private resource_typeField As System.Nullable(Of building_configuration_resultCalc_resultsResource_type)
        
        ''' <summary>
        ''' Unit of the quantity above; it is read and written in the same nil-aware way as the
        ''' other fields of the entry.
        ''' </summary>
        Private unitsField As System.Nullable(Of building_configuration_resultCalc_resultsUnits)
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property quantity() As System.Nullable(Of Single)
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
                Me.RaisePropertyChanged("quantity")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property period_type() As System.Nullable(Of building_configuration_resultCalc_resultsPeriod_type)
            Get
                Return Me.period_typeField
            End Get
            Set
                Me.period_typeField = value
                Me.RaisePropertyChanged("period_type")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property period_number() As System.Nullable(Of building_configuration_resultCalc_resultsPeriod_number)
            Get
                Return Me.period_numberField
            End Get
            Set
                Me.period_numberField = value
                Me.RaisePropertyChanged("period_number")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property end_use() As System.Nullable(Of building_configuration_resultCalc_resultsEnd_use)
            Get
                Return Me.end_useField
            End Get
            Set
                Me.end_useField = value
                Me.RaisePropertyChanged("end_use")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property resource_type() As System.Nullable(Of building_configuration_resultCalc_resultsResource_type)
            Get
                Return Me.resource_typeField
            End Get
            Set
                Me.resource_typeField = value
                Me.RaisePropertyChanged("resource_type")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property units() As System.Nullable(Of building_configuration_resultCalc_resultsUnits)
            Get
                Return Me.unitsField
            End Get
            Set
                Me.unitsField = value
                Me.RaisePropertyChanged("units")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve"),  _
     System.SerializableAttribute()>  _
    Partial Public Class building_label
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private session_tokenField As String
        
        Private user_keyField As String
        
        Private building_idField As Integer
        
        ''' <summary>
        ''' Its property has DefaultValue(false), so XmlSerializer writes force_regenerate only when
        ''' it is True; False is omitted and the receiver is left to assume false.
        ''' </summary>
        Private force_regenerateField As Boolean
        
        ''' <summary>
        ''' Handled like force_regenerate: is_final is written only when True, because of its
        ''' DefaultValue(false).
        ''' </summary>
        Private is_finalField As Boolean
        
        ''' <summary>
        ''' The constructor sets both flags to false explicitly so that a new object starts equal to
        ''' the DefaultValue the serializer compares against, which keeps a fresh request free of
        ''' these elements.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigns the field directly rather than through the property, so construction raises
            ' no PropertyChanged events.
            Me.force_regenerateField = false
            Me.is_finalField = false
        End Sub
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property building_id() As Integer
            Get
                ' A required Integer with no Specified flag; it is always sent, as 0 if never
                ' assigned.
                Return Me.building_idField
            End Get
            Set
                Me.building_idField = value
                Me.RaisePropertyChanged("building_id")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
         System.ComponentModel.DefaultValueAttribute(false)>  _
        Public Property force_regenerate() As Boolean
            Get
                Return Me.force_regenerateField
            End Get
            Set
                Me.force_regenerateField = value
                Me.RaisePropertyChanged("force_regenerate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4),  _
         System.ComponentModel.DefaultValueAttribute(false)>  _
        Public Property is_final() As Boolean
            Get
                Return Me.is_finalField
            End Get
            Set
                Me.is_finalField = value
                Me.RaisePropertyChanged("is_final")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve"),  _
     System.SerializableAttribute()>  _
    Partial Public Class building_label_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A plain enum value with no Specified flag, so it is always read and written; if a reply
        ''' omits it, it keeps the enum's zero-valued member.
        ''' </summary>
        Private resultField As building_label_resultResult
        
        ''' <summary>
        ''' Free-text message; when the element is missing in a reply it stays Nothing.
        ''' </summary>
        Private messageField As String
        
        ''' <summary>
        ''' Each entry is serialized as its own file element with no wrapping element. A reply with
        ''' two files gives a two-entry array; a reply with none leaves the property Nothing.
        ''' </summary>
        Private fileField() As building_label_resultFile
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property result() As building_label_resultResult
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                Me.RaisePropertyChanged("result")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("file", Order:=2)>  _
        Public Property file() As building_label_resultFile()
            Get
                ' The stored array is returned as is, so editing its items does not raise
                ' notifications; only assigning a new array does.
                Return Me.fileField
            End Get
            Set
                Me.fileField = value
                Me.RaisePropertyChanged("file")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve"),  _
     System.SerializableAttribute()>  _
    Partial Public Class building_label_resultFile
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The enum's property is named [type] in brackets because Type is a Visual Basic keyword;
        ''' the notification and the XML element still use the plain name type.
        ''' </summary>
        Private typeField As building_label_resultFileType
        
        ''' <summary>
        ''' A plain string with no IsNullable, so a Nothing value is left out of the output rather
        ''' than written as nil.
        ''' </summary>
        Private urlField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property [type]() As building_label_resultFileType
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("type")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property url() As String
            Get
                Return Me.urlField
            End Get
            Set
                Me.urlField = value
                Me.RaisePropertyChanged("url")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve"),  _
     System.SerializableAttribute()>  _
    Partial Public Class custom_building_label
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' Holds one or more integers whose XML element names vary. Each XmlElementAttribute lists
        ''' an allowed name (base_building_id, building_id, custom_building_id), all at Order 2, and
        ''' XmlChoiceIdentifier points to ItemsElementName, which picks the name for each entry by
        ''' index.
        ''' </summary>
        Private itemsField() As Integer
        
        ''' <summary>
        ''' Must have the same length as Items and line up with it by index. If Items is {5, 7} and
        ''' this array holds the ItemsChoiceType1 values for base_building_id and building_id, the
        ''' output is base_building_id 5 followed by building_id 7.
        ''' </summary>
        Private itemsElementNameField() As ItemsChoiceType1
        
        Private force_regenerateField As Boolean
        
        ''' <summary>
        ''' Unlike building_label, this request marks force_regenerate as optional with a Specified
        ''' flag rather than a DefaultValue. The element is sent only while
        ''' force_regenerateSpecified is True, even if force_regenerate itself is True.
        ''' </summary>
        Private force_regenerateFieldSpecified As Boolean
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("base_building_id", GetType(Integer), Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute("building_id", GetType(Integer), Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute("custom_building_id", GetType(Integer), Order:=2),  _
         System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemsElementName")>  _
        Public Property Items() As Integer()
            Get
                ' The array is returned directly, so changing an entry does not notify listeners
                ' and does not update ItemsElementName.
                Return Me.itemsField
            End Get
            Set
                ' Replacing Items does not resize or refill ItemsElementName, so both properties
                ' have to be assigned together to keep the two arrays aligned.
                Me.itemsField = value
                Me.RaisePropertyChanged("Items")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("ItemsElementName", Order:=3),  _
         System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItemsElementName() As ItemsChoiceType1()
            Get
                ' XmlIgnore keeps this array out of the XML itself. The serializer only uses it to
                ' pick each Items entry's element name, and it fills it in by index when reading.
                Return Me.itemsElementNameField
            End Get
            Set
                Me.itemsElementNameField = value
                Me.RaisePropertyChanged("ItemsElementName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property force_regenerate() As Boolean
            Get
                ' On reading, this is set only when the element is present, and
                ' force_regenerateSpecified becomes True at the same time. An absent element
                ' leaves both False.
                Return Me.force_regenerateField
            End Get
            Set
                Me.force_regenerateField = value
                Me.RaisePropertyChanged("force_regenerate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property force_regenerateSpecified() As Boolean
            Get
                ' The default is False, so a new custom_building_label leaves force_regenerate out
                ' until a caller sets this flag to True.
                Return Me.force_regenerateFieldSpecified
            End Get
            Set
                Me.force_regenerateFieldSpecified = value
                Me.RaisePropertyChanged("force_regenerateSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same notification pattern as the other classes; setters pass the XML-facing property
        ''' name, including Items and ItemsElementName, so listeners can tell the choice arrays
        ''' apart.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is this request object, which lets one handler serve several
                ' instances and tell them apart.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
