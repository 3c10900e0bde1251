' Six XML-serializable data classes come in three name pairs. Each plain class carries a
' session_token and user_key plus any values for its call, and each _result class holds values
' read back. Every property setter stores its backing field and then raises PropertyChanged with
' the property's name, so observers are told of each assignment, even one that leaves the value
' unchanged. The XmlElement Order values fix the sequence in which XmlSerializer writes and reads
' the elements. AnonymousType with the shared namespace puts every element in that namespace
' without emitting a named schema type.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace hesapi

    ''' <summary>
    ''' Three strings are written as session_token, user_key, then user_name. None is marked
    ''' nullable, so a property left as Nothing is left out of the XML rather than written as a nil
    ''' element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class get_user_info
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private session_tokenField As String

        Private user_keyField As String

        Private user_nameField As String

        ''' <summary>
        ''' Order 0 keeps session_token first. Once any member uses Order, XmlSerializer requires it
        ''' on every serialized member, so a new property added here needs its own Order, for
        ''' example 3.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
                ' This is raised after the store, so a handler that reads session_token sees the
                ' new value. There is no equality check, so assigning the same token twice
                ' notifies twice.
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

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property user_name() As String
            Get
                Return Me.user_nameField
            End Get
            Set
                Me.user_nameField = value
                Me.RaisePropertyChanged("user_name")
            End Set
        End Property

        ''' <summary>
        ''' Declared with Implements so that binding code holding only an INotifyPropertyChanged
        ''' reference can subscribe to it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Every setter in this class calls this. The string passed must match the property name
        ''' exactly, because listeners compare on that text. With no handlers attached, RaiseEvent
        ''' does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' status is a Boolean, so it is always written. The four strings carry IsNullable, so Nothing
    ''' is written as an empty element marked xsi:nil instead of being omitted, and a nil element
    ''' reads back as Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class get_user_info_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A value type defaults to False, so after deserializing, a missing status element and an
        ''' explicit false look the same.
        ''' </summary>
        Private statusField As Boolean

        Private user_rolesField As String

        Private partnerField As String

        Private quality_assurance_providerField As String

        Private provides_quality_assurance_forField As String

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
        ''' IsNullable sits alongside Order 1. Changing either one changes the element layout that a
        ''' reader of this XML expects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property user_roles() As String
            Get
                Return Me.user_rolesField
            End Get
            Set
                Me.user_rolesField = value
                ' The same pattern holds for each string property below: store first, then notify
                ' with the literal property name.
                Me.RaisePropertyChanged("user_roles")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property partner() As String
            Get
                Return Me.partnerField
            End Get
            Set
                Me.partnerField = value
                Me.RaisePropertyChanged("partner")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property quality_assurance_provider() As String
            Get
                Return Me.quality_assurance_providerField
            End Get
            Set
                Me.quality_assurance_providerField = value
                Me.RaisePropertyChanged("quality_assurance_provider")
            End Set
        End Property

        ''' <summary>
        ''' Order 4 makes this the last element. A property added after it would take Order 5 so the
        ''' existing sequence is kept.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property provides_quality_assurance_for() As String
            Get
                Return Me.provides_quality_assurance_forField
            End Get
            Set
                Me.provides_quality_assurance_forField = value
                Me.RaisePropertyChanged("provides_quality_assurance_for")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Only the session_token and user_key pair is carried, at the same Order 0 and 1 as the other
    ''' request classes, so all three can be filled from the same two values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class get_user_list
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private session_tokenField As String

        Private user_keyField As String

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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds one user_name with an Integer user_id. Because user_id is a value type it is always
    ''' written, and it reads back as 0 when its element is missing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class get_user_list_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private user_nameField As String

        ''' <summary>
        ''' Integer, unlike the string fields, cannot hold Nothing, so "no id" and 0 cannot be told
        ''' apart here.
        ''' </summary>
        Private user_idField As Integer

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property user_name() As String
            Get
                Return Me.user_nameField
            End Get
            Set
                Me.user_nameField = value
                Me.RaisePropertyChanged("user_name")
            End Set
        End Property

        ''' <summary>
        ''' Order 1 places user_id after user_name. Swapping the two Order values would reverse the
        ''' element sequence on both write and read.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property user_id() As Integer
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

    ''' <summary>
    ''' An Integer batch_id is added at Order 2, after the two credential strings. Since it cannot
    ''' be Nothing, a batch_id that was never set is serialized as 0 rather than omitted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class cancel_batch_import
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private session_tokenField As String

        Private user_keyField As String

        Private batch_idField As Integer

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
        ''' The setter accepts any Integer, including 0 or negatives. No range check is made before
        ''' the value is stored and announced.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property batch_id() As Integer
            Get
                Return Me.batch_idField
            End Get
            Set
                Me.batch_idField = value
                ' Notification follows the store, as in the other classes, so a handler reading
                ' batch_id gets the assigned number.
                Me.RaisePropertyChanged("batch_id")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' A single Boolean, result. A missing element and a false value both leave result False after
    ''' deserializing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class cancel_batch_import_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private resultField As Boolean

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property result() As Boolean
            Get
                Return Me.resultField
            End Get
            Set
                ' The value is stored before the event is raised. A handler that reads result
                ' during PropertyChanged therefore sees the value just assigned.
                Me.resultField = value
                Me.RaisePropertyChanged("result")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Each class declares its own copy of this helper rather than sharing a base class, so a
        ''' change to notification behavior must be made in all six classes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
