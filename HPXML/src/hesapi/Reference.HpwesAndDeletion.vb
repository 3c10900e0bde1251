' Defines the XML-serializable message classes for HPwES measure calls and building deletion.
' There is a request and result pair for submitting a measure, a result shape for retrieving one,
' and a request and result pair for deleting buildings by id. XmlSerializer reads and writes each
' class's properties as elements, in the sequence set by each Order value, inside the namespace
' declared on every class. Every setter stores the value and then raises PropertyChanged with its
' own property name, so bound views refresh, including while a response is being deserialized. No
' class validates or converts its values: the caller fills a request, serializes it, and reads the
' deserialized result.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace hesapi
    
    '''<summary>
    '''Represents an assocation of HPwES measure to the building record.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class retrieve_hpwes_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable so that an absent or nil start date in a response stays Nothing instead of
        ''' turning into the default Date value.
        ''' </summary>
        Private improvement_installation_start_dateField As System.Nullable(Of Date)
        
        Private improvement_installation_completion_dateField As System.Nullable(Of Date)
        
        Private contractor_zip_codeField As String
        
        Private contractor_business_nameField As String
        
        ''' <summary>
        ''' Nullable Boolean keeps three states: True, False, and not reported (Nothing).
        ''' </summary>
        Private is_income_eligible_programField As System.Nullable(Of Boolean)
        
        '''<summary>
        '''Date that HPwES began installation
        '''</summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true, Order:=0)>  _
        Public Property improvement_installation_start_date() As System.Nullable(Of Date)
            Get
                Return Me.improvement_installation_start_dateField
            End Get
            Set
                ' There is no equality check, so assigning the same date again still raises
                ' PropertyChanged.
                Me.improvement_installation_start_dateField = value
                ' The literal must match the property name exactly, because listeners look
                ' properties up by that name. Renaming the property without changing this string
                ' silently breaks binding.
                Me.RaisePropertyChanged("improvement_installation_start_date")
            End Set
        End Property
        
        '''<summary>
        '''Date that HPwES finished installation
        '''</summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true, Order:=1)>  _
        Public Property improvement_installation_completion_date() As System.Nullable(Of Date)
            Get
                Return Me.improvement_installation_completion_dateField
            End Get
            Set
                Me.improvement_installation_completion_dateField = value
                Me.RaisePropertyChanged("improvement_installation_completion_date")
            End Set
        End Property
        
        '''<summary>
        '''Zip code of the contractor who installed HPwES
        '''</summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property contractor_zip_code() As String
            Get
                Return Me.contractor_zip_codeField
            End Get
            Set
                ' The element is marked IsNullable, so a Nothing value is written as an empty
                ' element flagged nil rather than left out, and such an element reads back as
                ' Nothing.
                Me.contractor_zip_codeField = value
                Me.RaisePropertyChanged("contractor_zip_code")
            End Set
        End Property
        
        '''<summary>
        '''Name of the contractor who installed HPwES
        '''</summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property contractor_business_name() As String
            Get
                Return Me.contractor_business_nameField
            End Get
            Set
                Me.contractor_business_nameField = value
                Me.RaisePropertyChanged("contractor_business_name")
            End Set
        End Property
        
        '''<summary>
        '''The measure was installed through an income-eligible program
        '''</summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property is_income_eligible_program() As System.Nullable(Of Boolean)
            Get
                Return Me.is_income_eligible_programField
            End Get
            Set
                Me.is_income_eligible_programField = value
                Me.RaisePropertyChanged("is_income_eligible_program")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared with Implements so binding code that looks for INotifyPropertyChanged finds it.
        ''' The event carries only the property name, never the old or new value.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' All setters in this class share this helper. It is Protected so that a derived class can
        ''' raise the same notification for its own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' In VB, RaiseEvent does nothing when no handler is attached, so setters are usable
            ' before any binding exists. Handlers run synchronously inside the setter.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<summary>
    '''Represents the input HPwES measure data for the API function.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class submit_hpwes
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Request strings are not marked IsNullable, so a Nothing token, key or id is simply
        ''' omitted from the serialized request.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' The id is sent exactly as given; nothing here trims it or checks that it is unique.
        ''' </summary>
        Private building_idField As String
        
        ''' <summary>
        ''' This is a plain Date, unlike the Nullable Date in retrieve_hpwes_result, so it can never
        ''' hold Nothing. Whether it is sent is decided by the Specified flag paired with it.
        ''' </summary>
        Private improvement_installation_start_dateField As Date
        
        ''' <summary>
        ''' XmlSerializer reads this flag by naming convention. When it is False, the start date
        ''' element is left out whatever the date holds, and on deserialization the flag becomes
        ''' True when the element is present.
        ''' </summary>
        Private improvement_installation_start_dateFieldSpecified As Boolean
        
        Private improvement_installation_completion_dateField As Date
        
        Private improvement_installation_completion_dateFieldSpecified As Boolean
        
        Private contractor_zip_codeField As String
        
        Private contractor_business_nameField As String
        
        ''' <summary>
        ''' A Boolean defaults to False, so without its Specified flag an unset value could not be
        ''' told apart from an explicit False.
        ''' </summary>
        Private is_income_eligible_programField As Boolean
        
        ''' <summary>
        ''' Must be set to True together with is_income_eligible_program. Setting only the value,
        ''' for example to True, still sends no element because this flag stays False.
        ''' </summary>
        Private is_income_eligible_programFieldSpecified As Boolean
        
        '''<summary>
        '''hexadecimal session token for the accessing ST APIs
        '''</summary>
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
        
        '''<summary>
        '''user authorization key assigned on your Salesforce dashboard
        '''</summary>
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
        
        '''<summary>
        '''application specific building identifier. Must uniquely identify the building within this Partner’s Salesforce account. If the building_id matches an existing building record it will be updated with the provided information. If the building_id does not exist, a new building record will be created.
        '''</summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property building_id() As String
            Get
                Return Me.building_idField
            End Get
            Set
                Me.building_idField = value
                Me.RaisePropertyChanged("building_id")
            End Set
        End Property
        
        '''<summary>
        '''Date that HPwES began installation
        '''</summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=3)>  _
        Public Property improvement_installation_start_date() As Date
            Get
                Return Me.improvement_installation_start_dateField
            End Get
            Set
                ' Setting the date alone leaves improvement_installation_start_dateSpecified
                ' False, so the element is still omitted; set both. With DataType date, only year,
                ' month and day are written and any time of day is dropped.
                Me.improvement_installation_start_dateField = value
                Me.RaisePropertyChanged("improvement_installation_start_date")
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets a value indicating whether the improvement_installation_start_date property is specified.
        '''</summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property improvement_installation_start_dateSpecified() As Boolean
            Get
                Return Me.improvement_installation_start_dateFieldSpecified
            End Get
            Set
                ' XmlIgnore keeps the flag itself from being written as an element; it only
                ' controls whether the date is written.
                Me.improvement_installation_start_dateFieldSpecified = value
                Me.RaisePropertyChanged("improvement_installation_start_dateSpecified")
            End Set
        End Property
        
        '''<summary>
        '''Date that HPwES finished installation
        '''</summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=4)>  _
        Public Property improvement_installation_completion_date() As Date
            Get
                Return Me.improvement_installation_completion_dateField
            End Get
            Set
                ' The same pairing rule as the start date applies: the value is written only when
                ' improvement_installation_completion_dateSpecified is True.
                Me.improvement_installation_completion_dateField = value
                Me.RaisePropertyChanged("improvement_installation_completion_date")
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets a value indicating whether the improvement_installation_completion_date property is specified.
        '''</summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property improvement_installation_completion_dateSpecified() As Boolean
            Get
                Return Me.improvement_installation_completion_dateFieldSpecified
            End Get
            Set
                Me.improvement_installation_completion_dateFieldSpecified = value
                Me.RaisePropertyChanged("improvement_installation_completion_dateSpecified")
            End Set
        End Property
        
        '''<summary>
        '''Zip code of the contractor who installed HPwES
        '''</summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property contractor_zip_code() As String
            Get
                Return Me.contractor_zip_codeField
            End Get
            Set
                Me.contractor_zip_codeField = value
                Me.RaisePropertyChanged("contractor_zip_code")
            End Set
        End Property
        
        '''<summary>
        '''Name of the contractor who installed HPwES
        '''</summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property contractor_business_name() As String
            Get
                Return Me.contractor_business_nameField
            End Get
            Set
                Me.contractor_business_nameField = value
                Me.RaisePropertyChanged("contractor_business_name")
            End Set
        End Property
        
        '''<summary>
        '''The measure was installed through an income-eligible program
        '''</summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property is_income_eligible_program() As Boolean
            Get
                ' Returns False both for an explicit False and for a value never set. Check
                ' is_income_eligible_programSpecified to tell the two apart after deserialization.
                Return Me.is_income_eligible_programField
            End Get
            Set
                Me.is_income_eligible_programField = value
                Me.RaisePropertyChanged("is_income_eligible_program")
            End Set
        End Property
        
        '''<summary>
        '''Gets or sets a value indicating whether the is_income_eligible_program property is specified.
        '''</summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property is_income_eligible_programSpecified() As Boolean
            Get
                Return Me.is_income_eligible_programFieldSpecified
            End Get
            Set
                ' The flag raises its own change notification, separate from the value's, so a
                ' caller who sets both the value and the flag produces two events.
                Me.is_income_eligible_programFieldSpecified = value
                Me.RaisePropertyChanged("is_income_eligible_programSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same helper as in retrieve_hpwes_result. Each class keeps its own event and helper
        ''' because none shares a base class other than Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<summary>
    '''Returns a status message indicating whether your submitted data was successfully created or updated.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class submit_hpwes_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The status text is stored as received; nothing here parses it into success or failure.
        ''' </summary>
        Private resultField As String
        
        ''' <summary>
        ''' Order 0 matches the other classes. Once any member of a class has an Order,
        ''' XmlSerializer requires every serialized member of that class to have one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property result() As String
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                Me.RaisePropertyChanged("result")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<summary>
    '''Permanently removes the selected buildings from your Salesforce database.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class delete_buildings_by_id
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' These two fields hold the credentials sent with a delete request and come first and
        ''' second in the element sequence.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' A single string, not a collection: the ids travel as one delimited text value. This
        ''' class neither splits nor checks them, so formatting the list is up to the caller.
        ''' </summary>
        Private buildingsField As String
        
        '''<summary>
        '''hexadecimal session token for the accessing HES APIs
        '''</summary>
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
        
        '''<summary>
        '''user authorization key assigned on your Salesforce dashboard
        '''</summary>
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
        
        '''<summary>
        '''Delimited list of integer old IDs to be deleted
        '''</summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property buildings() As String
            Get
                Return Me.buildingsField
            End Get
            Set
                ' Assigning Nothing leaves the buildings element out of the request, as with the
                ' other strings not marked IsNullable.
                Me.buildingsField = value
                Me.RaisePropertyChanged("buildings")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<summary>
    '''Result of removing buildings by their id.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class delete_buildings_by_id_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A plain Boolean, so a response missing the status element deserializes as False, the
        ''' same as a reported failure.
        ''' </summary>
        Private statusField As Boolean
        
        '''<summary>
        '''True if buildings were deleted, else false.
        '''</summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property status() As Boolean
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Like the other helpers, this passes Me as the sender, so a handler shared across several
        ''' objects can tell which one changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
