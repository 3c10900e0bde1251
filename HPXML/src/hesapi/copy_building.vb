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
    Public Class copy_building
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' This is a plain Integer with no Specified partner, so an unset id is still sent as 0.
        ''' </summary>
        Private building_idField As Integer
        
        ''' <summary>
        ''' Unless addressSpecified is set, this Boolean is omitted from the output whatever its
        ''' value, so assigning address alone sends nothing; both must be set.
        ''' </summary>
        Private addressField As Boolean
        
        Private addressFieldSpecified As Boolean
        
        ''' <summary>
        ''' Unlike the same-named property in building_inputsAbout, this field is not Nullable, so
        ''' it is always written and cannot express "not given".
        ''' </summary>
        Private assessment_typeField As assessment_type
        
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
        Public Property building_id() As Integer
            Get
                Return Me.building_idField
            End Get
            Set
                Me.building_idField = value
                Me.RaisePropertyChanged("building_id")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property address() As Boolean
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("address")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer only consults it to
        ''' decide whether address is emitted, and sets it when address appears on reading.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property addressSpecified() As Boolean
            Get
                Return Me.addressFieldSpecified
            End Get
            Set
                Me.addressFieldSpecified = value
                Me.RaisePropertyChanged("addressSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property assessment_type() As assessment_type
            Get
                Return Me.assessment_typeField
            End Get
            Set
                Me.assessment_typeField = value
                Me.RaisePropertyChanged("assessment_type")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
