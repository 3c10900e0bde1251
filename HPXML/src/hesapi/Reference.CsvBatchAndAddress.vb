' Defines the XML message shapes for a remote service, covering three request bodies and the
' results that come back. The first request lists CSV batches, the second asks for one batch's
' import status, and the third describes a single building address. Each request class starts with
' a session token and a user key. The result classes carry a per-batch summary, or per-address
' outcomes plus a results file link. Every class keeps its data in private backing fields behind
' properties whose setters store the value and then raise PropertyChanged with the property's
' name. XmlElement Order values fix the sequence in which XmlSerializer writes and expects the
' elements, and IsNullable makes an empty value travel as a nil element instead of being dropped.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace hesapi
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class csv_batch_list
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for the token element that Order 0 puts first in the request, so it always
        ''' precedes the user key.
        ''' </summary>
        Private session_tokenField As String
        
        ''' <summary>
        ''' Backing store for the user key, written second; with no IsNullable on the property, a
        ''' Nothing value is left out of the XML entirely.
        ''' </summary>
        Private user_keyField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
                ' The field is written before the event fires, so a handler reading session_token
                ' already sees the new value. There is no equality check, so assigning the same
                ' token again still raises the event.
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
        
        ''' <summary>
        ''' XmlSerializer handles only public fields and properties, so this event never appears in
        ''' the serialized XML.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Called by every setter in this class with a literal name. Renaming a property without
        ''' changing its literal would hand listeners a name that no longer matches any property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' With no subscribers attached, RaiseEvent does nothing, so setting properties during
            ' deserialization is cheap when nothing is bound.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class csv_batch_list_resultResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable so a nil id element deserializes to Nothing rather than 0. IsNullable on the
        ''' property writes Nothing back out as a nil element instead of omitting it.
        ''' </summary>
        Private batch_idField As System.Nullable(Of Integer)
        
        Private create_dateField As String
        
        ''' <summary>
        ''' Not nullable and without IsNullable, so it is always written; when never assigned it
        ''' holds the enum's zero value.
        ''' </summary>
        Private statusField As csv_batch_list_resultResultStatus
        
        ''' <summary>
        ''' Stored as a nullable integer, whereas the error and success counts below are strings.
        ''' Adding errors to successes therefore needs a parse first: "3" and "7" concatenate to
        ''' "37" rather than sum to 10.
        ''' </summary>
        Private total_buildingsField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Kept as text exactly as received; a nil element yields Nothing, not an empty string.
        ''' </summary>
        Private total_errorsField As String
        
        Private total_successField As String
        
        ''' <summary>
        ''' Has the same element name as the field in csv_batch_import_status_result, but each class
        ''' keeps its own copy and nothing here links the two.
        ''' </summary>
        Private results_file_urlField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property batch_id() As System.Nullable(Of Integer)
            Get
                Return Me.batch_idField
            End Get
            Set
                Me.batch_idField = value
                ' Like every setter here, this raises the event even when the new value equals the
                ' old one.
                Me.RaisePropertyChanged("batch_id")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property create_date() As String
            Get
                Return Me.create_dateField
            End Get
            Set
                Me.create_dateField = value
                Me.RaisePropertyChanged("create_date")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property status() As csv_batch_list_resultResultStatus
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property total_buildings() As System.Nullable(Of Integer)
            Get
                Return Me.total_buildingsField
            End Get
            Set
                Me.total_buildingsField = value
                Me.RaisePropertyChanged("total_buildings")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property total_errors() As String
            Get
                Return Me.total_errorsField
            End Get
            Set
                Me.total_errorsField = value
                Me.RaisePropertyChanged("total_errors")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property total_success() As String
            Get
                Return Me.total_successField
            End Get
            Set
                Me.total_successField = value
                Me.RaisePropertyChanged("total_success")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property results_file_url() As String
            Get
                Return Me.results_file_urlField
            End Get
            Set
                Me.results_file_urlField = value
                Me.RaisePropertyChanged("results_file_url")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and raiser; there is no shared base class beyond
        ''' Object.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class csv_batch_import_status
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' A plain Integer, unlike the nullable batch_id in the list result. A request built
        ''' without setting it still emits the element, carrying 0.
        ''' </summary>
        Private batch_idField As Integer
        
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
        Public Property batch_id() As Integer
            Get
                ' Returns the stored value directly; no range check is applied in either
                ' direction.
                Return Me.batch_idField
            End Get
            Set
                Me.batch_idField = value
                Me.RaisePropertyChanged("batch_id")
            End Set
        End Property
        
        ''' <summary>
        ''' Same notification pattern as the other classes; listeners attached here see only changes
        ''' to the three request values.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class csv_batch_import_status_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the per-address outcomes of one batch; it stays Nothing until assigned or filled
        ''' by deserialization.
        ''' </summary>
        Private resultField() As csv_batch_import_status_resultResult
        
        Private results_file_urlField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("result", Order:=0)>  _
        Public Property result() As csv_batch_import_status_resultResult()
            Get
                ' Returns the array reference itself, so changing an element in place raises no
                ' PropertyChanged; only assigning a new array through the setter does.
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                Me.RaisePropertyChanged("result")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property results_file_url() As String
            Get
                Return Me.results_file_urlField
            End Get
            Set
                Me.results_file_urlField = value
                Me.RaisePropertyChanged("results_file_url")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class csv_batch_import_status_resultResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' No IsNullable on its property, so a Nothing address is omitted from the XML rather than
        ''' written as nil.
        ''' </summary>
        Private addressField As String
        
        ''' <summary>
        ''' Nullable so a row whose building id element is nil deserializes to Nothing instead of 0.
        ''' </summary>
        Private building_idField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Non-nullable enum, always written; an entry created in code without assigning it carries
        ''' the enum's zero value.
        ''' </summary>
        Private statusField As csv_batch_import_status_resultResultStatus
        
        ''' <summary>
        ''' Marked IsNullable on the property, so an absent message round-trips as a nil element
        ''' rather than disappearing.
        ''' </summary>
        Private error_messageField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("address")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property building_id() As System.Nullable(Of Integer)
            Get
                Return Me.building_idField
            End Get
            Set
                Me.building_idField = value
                Me.RaisePropertyChanged("building_id")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property status() As csv_batch_import_status_resultResultStatus
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property error_message() As String
            Get
                Return Me.error_messageField
            End Get
            Set
                Me.error_messageField = value
                Me.RaisePropertyChanged("error_message")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class building_address
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Credentials come first at Orders 0 and 1, then address, city, state and zip code at
        ''' Orders 2 to 5, then the two nil-capable elements at 6 and 7.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        Private addressField As String
        
        Private cityField As String
        
        ''' <summary>
        ''' A non-nullable enum with no IsNullable, so it is always serialized. Left unset, it sends
        ''' whatever member has the value zero.
        ''' </summary>
        Private stateField As state
        
        ''' <summary>
        ''' Kept as a string, so leading zeros in a code such as "02134" survive serialization,
        ''' which an integer type would drop.
        ''' </summary>
        Private zip_codeField As String
        
        ''' <summary>
        ''' A nullable enum: Nothing becomes a nil element because of IsNullable on the property,
        ''' while a set value is written as that member's XML text.
        ''' </summary>
        Private assessment_typeField As System.Nullable(Of assessment_type)
        
        ''' <summary>
        ''' An optional identifier string. Nothing is written as a nil element at Order 7, the last
        ''' position in the request.
        ''' </summary>
        Private external_building_idField As String
        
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
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("address")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property city() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
                Me.RaisePropertyChanged("city")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property state() As state
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("state")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property zip_code() As String
            Get
                Return Me.zip_codeField
            End Get
            Set
                Me.zip_codeField = value
                Me.RaisePropertyChanged("zip_code")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property assessment_type() As System.Nullable(Of assessment_type)
            Get
                Return Me.assessment_typeField
            End Get
            Set
                Me.assessment_typeField = value
                ' As with the other setters, assigning Nothing also raises the event, so listeners
                ' must handle a missing value.
                Me.RaisePropertyChanged("assessment_type")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property external_building_id() As String
            Get
                Return Me.external_building_idField
            End Get
            Set
                Me.external_building_idField = value
                Me.RaisePropertyChanged("external_building_id")
            End Set
        End Property
        
        ''' <summary>
        ''' Not serialized; it exists only so UI or other code can observe the address as it is
        ''' being filled in.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Wraps the given name in new PropertyChangedEventArgs on each call, so listeners receive
        ''' a separate args object for every assignment.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
