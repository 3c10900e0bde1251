' Defines XML-serializable message shapes for a remote service: a request for trainees between two
' dates and its per-trainee result record, requests that mark one trainee as passed or failed with
' their status replies, and a reply that carries a status flag and a URL. Each class keeps its
' values in private backing fields, and each property setter stores the new value and then raises
' PropertyChanged with that property's own name, so bound controls or other listeners see every
' assignment. XmlElement Order values fix the element sequence the serializer writes and expects,
' and every type is placed in the same XML namespace. A caller fills a request object, serializes
' it, and reads the matching result object back; no class here calls another.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace hesapi
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hesapi.labworks.org/st_api/serve", AnonymousType:=true)>  _
    Partial Public Class get_trainees
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Stays Nothing until assigned; because this element is not marked nullable, a Nothing
        ''' token leaves the element out of the serialized request entirely rather than writing it
        ''' empty.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' A Date is a value type, so if the caller never sets it the field holds the minimum date,
        ''' the first day of year one, and that value is still serialized because a Date can never
        ''' be Nothing.
        ''' </summary>
        Private start_dateField As Date
        
        Private end_dateField As Date
        
        ''' <summary>
        ''' Once any member carries an Order, XmlSerializer requires Order on every serialized
        ''' member of the class, so a new property added here must get the next number (4) or
        ''' serializer construction fails.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
                ' The event fires after the field is written, so a handler that reads the property
                ' back sees the new value; it also fires when the new value equals the old one,
                ' since no comparison is made first.
                Me.RaisePropertyChanged("session_token")
            End Set
        End Property
        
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
        ''' DataType "date" writes only the calendar day as xs:date, so a value holding a time of
        ''' 14:30 goes out without that time, and reading it back yields midnight of the same day.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property start_date() As Date
            Get
                Return Me.start_dateField
            End Get
            Set
                Me.start_dateField = value
                Me.RaisePropertyChanged("start_date")
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing here checks that end_date falls on or after start_date; any ordering rule must
        ''' be enforced by the caller or the service.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=3)>  _
        Public Property end_date() As Date
            Get
                Return Me.end_dateField
            End Get
            Set
                Me.end_dateField = value
                Me.RaisePropertyChanged("end_date")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so no null check is needed; the
        ''' name passed must match the property name exactly, or data bindings will not refresh that
        ''' property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hesapi.labworks.org/st_api/serve", AnonymousType:=true)>  _
    Partial Public Class export_partner_label_results_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Defaults to False, so a reply that lacks this element reads back as False, the same as
        ''' an explicit false.
        ''' </summary>
        Private statusField As Boolean
        
        Private urlField As String
        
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
        
        ''' <summary>
        ''' IsNullable makes a Nothing URL serialize as an empty element marked xsi:nil="true"
        ''' instead of being omitted, and such an element reads back as Nothing rather than an empty
        ''' string.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hesapi.labworks.org/st_api/serve", AnonymousType:=true)>  _
    Partial Public Class get_trainees_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private nameField As String
        
        Private partnerField As String
        
        Private emailField As String
        
        ''' <summary>
        ''' Held as text, so identifiers are copied through as received without any numeric parsing.
        ''' </summary>
        Private idField As String
        
        Private dateField As Date
        
        Private training_completeField As Boolean
        
        Private training_resultField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike name and email, this element is nullable, so a missing partner arrives as an
        ''' xsi:nil element and reads back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property partner() As String
            Get
                Return Me.partnerField
            End Get
            Set
                Me.partnerField = value
                Me.RaisePropertyChanged("partner")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
                Me.RaisePropertyChanged("email")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("id")
            End Set
        End Property
        
        ''' <summary>
        ''' The brackets only escape the Visual Basic keyword; the XML element name and the
        ''' notification string are both the plain word date.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=4)>  _
        Public Property [date]() As Date
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
                ' The string has no brackets because listeners match against the member name,
                ' which is date without them.
                Me.RaisePropertyChanged("date")
            End Set
        End Property
        
        ''' <summary>
        ''' A Boolean, so when the element is absent this reads as False, indistinguishable from a
        ''' reply that sent false.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property training_complete() As Boolean
            Get
                Return Me.training_completeField
            End Get
            Set
                Me.training_completeField = value
                Me.RaisePropertyChanged("training_complete")
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable like partner, so it can be Nothing whatever the value of training_complete;
        ''' nothing in this class ties the two together.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property training_result() As String
            Get
                Return Me.training_resultField
            End Get
            Set
                Me.training_resultField = value
                Me.RaisePropertyChanged("training_result")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hesapi.labworks.org/st_api/serve", AnonymousType:=true)>  _
    Partial Public Class pass_trainee
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' pass_trainee and fail_trainee carry the same three members in the same order, so they
        ''' differ only in their type name.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        Private user_idField As String
        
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
        ''' Order 2 places user_id after the session token and user key, matching the layout of
        ''' fail_trainee.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property user_id() As String
            Get
                Return Me.user_idField
            End Get
            Set
                Me.user_idField = value
                Me.RaisePropertyChanged("user_id")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hesapi.labworks.org/st_api/serve", AnonymousType:=true)>  _
    Partial Public Class pass_trainee_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unlike the Boolean status on export_partner_label_results_result, this status is text,
        ''' so callers compare string values instead of testing a flag, and a missing element reads
        ''' back as Nothing.
        ''' </summary>
        Private statusField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class declares its own event and raiser rather than sharing a base class, so a
        ''' change to notification behaviour must be repeated in every class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hesapi.labworks.org/st_api/serve", AnonymousType:=true)>  _
    Partial Public Class fail_trainee
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing until set; like the pass request, a Nothing token leaves its element out of the
        ''' serialized message.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        Private user_idField As String
        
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
        ''' Order 2 places user_id last, after session_token and user_key.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property user_id() As String
            Get
                Return Me.user_idField
            End Get
            Set
                Me.user_idField = value
                Me.RaisePropertyChanged("user_id")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hesapi.labworks.org/st_api/serve", AnonymousType:=true)>  _
    Partial Public Class fail_trainee_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Text status, like pass_trainee_result; missing elements read back as Nothing.
        ''' </summary>
        Private statusField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so only code in this class or a class derived from it can raise the
        ''' notification directly.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
