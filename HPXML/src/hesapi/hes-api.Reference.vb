' Holds the XmlSerializer message shapes exchanged with the hesapi service, in the service's own
' namespace. Each property setter stores its value and then raises PropertyChanged with the
' property name, so bound listeners see every assignment. XmlElement Order values fix the order of
' the child elements on the wire. building_info carries a session token, a user key and a building
' id; create_building_response and retrieve_recommendations_result hold the fields read back.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace hesapi
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class building_info
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Written first because of Order 0; the Order values of the three members fix the element
        ''' sequence session_token, user_key, building_id.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' An Integer with no Specified flag, so building_id is always written, and an unset object
        ''' sends 0.
        ''' </summary>
        Private building_idField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
                ' The event fires after the field is updated, so a handler reading session_token
                ' gets the new value. No equality check is made, so assigning the same value still
                ' raises it.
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
                ' The string passed must match the property name exactly, because listeners
                ' compare it by name; renaming the property without updating this string stops
                ' those notifications.
                Me.RaisePropertyChanged("building_id")
            End Set
        End Property
        
        ''' <summary>
        ''' Subscribers receive this object as the sender, together with the name of the property
        ''' that changed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so derived classes can raise notifications for their own properties through
        ''' the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when there are no subscribers, so setters stay cheap on
            ' objects nobody observes.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class create_building_response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Read first among the response elements (Order 0); it stays 0 when the element is absent.
        ''' </summary>
        Private building_idField As Integer
        
        ''' <summary>
        ''' The element at Order 1; its type is create_building_responseResult, a separate type
        ''' defined outside this class.
        ''' </summary>
        Private resultField As create_building_responseResult
        
        Private messageField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property result() As create_building_responseResult
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                ' Raised on every assignment, including the ones XmlSerializer makes while reading
                ' a response, if handlers are already attached.
                Me.RaisePropertyChanged("result")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                ' The message text is stored as received; it is Nothing when the response holds no
                ' message element.
                Me.RaisePropertyChanged("message")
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
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class retrieve_recommendations_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The address, city, state and zip_code strings are elements in Order 0 to 3 and are
        ''' returned exactly as sent.
        ''' </summary>
        Private addressField As String
        
        Private cityField As String
        
        Private stateField As String
        
        Private zip_codeField As String
        
        ''' <summary>
        ''' A Single, so it carries about seven significant digits; it stays 0 when the element is
        ''' missing.
        ''' </summary>
        Private carbon_savingsField As Single
        
        ''' <summary>
        ''' Each array item maps to a repeated repair_now element with no wrapper element, placed at
        ''' Order 5 before the repair_later elements.
        ''' </summary>
        Private repair_nowField() As retrieve_recommendations_resultRepair_now
        
        Private repair_laterField() As retrieve_recommendations_resultRepair_later
        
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
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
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
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property state() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("state")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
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
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property carbon_savings() As Single
            Get
                Return Me.carbon_savingsField
            End Get
            Set
                Me.carbon_savingsField = value
                Me.RaisePropertyChanged("carbon_savings")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("repair_now", Order:=5)>  _
        Public Property repair_now() As retrieve_recommendations_resultRepair_now()
            Get
                Return Me.repair_nowField
            End Get
            Set
                Me.repair_nowField = value
                ' Replacing the whole array raises the notification, but changing items inside the
                ' existing array does not, because only this setter raises it.
                Me.RaisePropertyChanged("repair_now")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("repair_later", Order:=6)>  _
        Public Property repair_later() As retrieve_recommendations_resultRepair_later()
            Get
                Return Me.repair_laterField
            End Get
            Set
                Me.repair_laterField = value
                ' Stores the caller's array reference directly, so later edits to that array are
                ' visible through repair_later without any notification.
                Me.RaisePropertyChanged("repair_later")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each call creates a new PropertyChangedEventArgs that carries only the name, so a
            ' handler has to read the property to get its value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
