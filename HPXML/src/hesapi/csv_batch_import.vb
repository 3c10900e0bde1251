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
    Public Class csv_batch_import
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' The content is kept as a plain string and nothing here encodes or checks it. The caller
        ''' must therefore supply Base64 text before assigning and decode it after reading.
        ''' </summary>
        Private csv_file_base64Field As String
        
        ''' <summary>
        ''' The value appears in the XML only after the Specified flag is set. For example, id 42
        ''' with the flag False produces no element at all.
        ''' </summary>
        Private trigger_import_run_for_batch_idField As Integer
        
        Private trigger_import_run_for_batch_idFieldSpecified As Boolean
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property csv_file_base64() As String
            Get
                Return Me.csv_file_base64Field
            End Get
            Set
                Me.csv_file_base64Field = value
                Me.RaisePropertyChanged("csv_file_base64")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property trigger_import_run_for_batch_id() As Integer
            Get
                Return Me.trigger_import_run_for_batch_idField
            End Get
            Set
                Me.trigger_import_run_for_batch_idField = value
                Me.RaisePropertyChanged("trigger_import_run_for_batch_id")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML. The serializer finds it by its name pattern,
        ''' so renaming either it or the paired property silently breaks the pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property trigger_import_run_for_batch_idSpecified() As Boolean
            Get
                Return Me.trigger_import_run_for_batch_idFieldSpecified
            End Get
            Set
                Me.trigger_import_run_for_batch_idFieldSpecified = value
                Me.RaisePropertyChanged("trigger_import_run_for_batch_idSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handlers receive the property name, including
            ' trigger_import_run_for_batch_idSpecified when the flag changes.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
