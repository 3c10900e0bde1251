' Plain data classes that XmlSerializer maps to and from the hesapi service's request and result
' elements: user_exists and get_session_token as requests, and user_exists_result,
' get_building_status_result, get_session_token_result, the two repair entries and
' validation_message as results. Each class keeps one private backing field per property. Each
' setter writes its field first and then raises PropertyChanged with the property's own name, so a
' bound listener reads the new value. The XmlElement Order values fix the sequence in which child
' elements are written. No value is checked, so whatever is assigned is serialized as it stands.
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.ServiceModel


Namespace hesapi
    
    <GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class retrieve_recommendations_resultRepair_now
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing field for description; it stays Nothing until assigned or read from XML, and a
        ''' Nothing string here produces no description element on output.
        ''' </summary>
        Private descriptionField As String
        
        ''' <summary>
        ''' As an Integer this defaults to 0, so an entry whose savings was never set still writes a
        ''' savings element containing 0.
        ''' </summary>
        Private savingsField As Integer
        
        '''<remarks/>
        <XmlElementAttribute(Order:=0)>  _
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                ' The field is assigned before the event fires, so a handler that reads
                ' description sees the new text. No comparison with the old value is made, so
                ' assigning identical text still raises the event.
                Me.descriptionField = value
                Me.RaisePropertyChanged("description")
            End Set
        End Property
        
        '''<remarks/>
        <XmlElementAttribute(Order:=1)>  _
        Public Property savings() As Integer
            Get
                Return Me.savingsField
            End Get
            Set
                ' Same store-then-notify order as description; a listener cannot tell an explicit
                ' 0 from the default.
                Me.savingsField = value
                Me.RaisePropertyChanged("savings")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event because it inherits only from Object; every setter
        ''' call in this class is reported through it.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by all setters of this class. RaiseEvent does nothing when no handler is
        ''' attached, so setters behave the same with or without listeners. Being Protected, a
        ''' subclass can raise it for its own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class retrieve_recommendations_resultRepair_later
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same layout as the Repair_now entry but a separate type, so each of the two anonymous
        ''' elements maps to its own class; the defaults are the same (Nothing and 0).
        ''' </summary>
        Private descriptionField As String
        
        Private savingsField As Integer
        
        '''<remarks/>
        <XmlElementAttribute(Order:=0)>  _
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                ' Raised after the store, and raised even when the text is unchanged.
                Me.RaisePropertyChanged("description")
            End Set
        End Property
        
        '''<remarks/>
        <XmlElementAttribute(Order:=1)>  _
        Public Property savings() As Integer
            Get
                Return Me.savingsField
            End Get
            Set
                Me.savingsField = value
                ' A value of 0 here is written exactly like an unset savings.
                Me.RaisePropertyChanged("savings")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class validation_message
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the text of the field element exactly as received or assigned; it is written first
        ''' because of Order 0.
        ''' </summary>
        Private fieldField As String
        
        ''' <summary>
        ''' An enum field always holds a value, so a message whose type was never set carries the
        ''' enum's zero value and is serialized with it.
        ''' </summary>
        Private typeField As validation_messageType
        
        Private messageField As String
        
        '''<remarks/>
        <XmlElementAttribute(Order:=0)>  _
        Public Property field() As String
            Get
                Return Me.fieldField
            End Get
            Set
                Me.fieldField = value
                Me.RaisePropertyChanged("field")
            End Set
        End Property
        
        '''<remarks/>
        <XmlElementAttribute(Order:=1)>  _
        Public Property type() As validation_messageType
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                ' The event carries only the name "type"; handlers must read the property to get
                ' the new enum value.
                Me.RaisePropertyChanged("type")
            End Set
        End Property
        
        '''<remarks/>
        <XmlElementAttribute(Order:=2)>  _
        Public Property message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                ' Written last (Order 2), after field and type, whatever order the setters were
                ' called in.
                Me.RaisePropertyChanged("message")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class user_exists
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Carries the token text as a plain String; nothing here checks its form or whether it is
        ''' empty.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' Written third; a Nothing value leaves this element out of the request.
        ''' </summary>
        Private qualified_assessor_idField As String
        
        '''<remarks/>
        <XmlElementAttribute(Order:=0)>  _
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
                ' Same store-then-notify pattern, so a handler sees the token already in place.
                Me.RaisePropertyChanged("session_token")
            End Set
        End Property
        
        '''<remarks/>
        <XmlElementAttribute(Order:=1)>  _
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
        <XmlElementAttribute(Order:=2)>  _
        Public Property qualified_assessor_id() As String
            Get
                Return Me.qualified_assessor_idField
            End Get
            Set
                Me.qualified_assessor_idField = value
                Me.RaisePropertyChanged("qualified_assessor_id")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class user_exists_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Boolean defaults to False, so a result object that was never filled in reports False.
        ''' </summary>
        Private resultField As Boolean
        
        Private email_addressField As String
        
        '''<remarks/>
        <XmlElementAttribute(Order:=0)>  _
        Public Property result() As Boolean
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                Me.RaisePropertyChanged("result")
            End Set
        End Property
        
        '''<remarks/>
        <XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property email_address() As String
            Get
                Return Me.email_addressField
            End Get
            Set
                ' The field is assigned before notification, including when Nothing is assigned,
                ' so handlers see the cleared value.
                Me.email_addressField = value
                Me.RaisePropertyChanged("email_address")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class get_building_status_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Like other enum fields, this always has a value; before deserialization it holds the
        ''' enum's zero value.
        ''' </summary>
        Private statusField As get_building_status_resultStatus
        
        '''<remarks/>
        <XmlElementAttribute(Order:=0)>  _
        Public Property status() As get_building_status_resultStatus
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                ' Only one property exists here, so "status" is the only name this class ever
                ' reports.
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class get_session_token
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' First of three request elements, written before user_name and password because of their
        ''' Order values.
        ''' </summary>
        Private user_keyField As String
        
        Private user_nameField As String
        
        ''' <summary>
        ''' Holds the value exactly as assigned; the serializer writes it as element text at Order
        ''' 2.
        ''' </summary>
        Private passwordField As String
        
        '''<remarks/>
        <XmlElementAttribute(Order:=0)>  _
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
        <XmlElementAttribute(Order:=1)>  _
        Public Property user_name() As String
            Get
                Return Me.user_nameField
            End Get
            Set
                Me.user_nameField = value
                Me.RaisePropertyChanged("user_name")
            End Set
        End Property
        
        '''<remarks/>
        <XmlElementAttribute(Order:=2)>  _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
                ' Listeners receive only the name "password", not the value itself.
                Me.RaisePropertyChanged("password")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class get_session_token_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Filled when the response is deserialized; it stays Nothing if the response has no
        ''' session_token element.
        ''' </summary>
        Private session_tokenField As String
        
        '''<remarks/>
        <XmlElementAttribute(Order:=0)>  _
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                ' Same store-then-notify order as the other setters.
                Me.session_tokenField = value
                Me.RaisePropertyChanged("session_token")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Like every RaisePropertyChanged here, this builds a new PropertyChangedEventArgs on each
        ''' call and does nothing when no handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
