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
    Public Class submit_hpxml_inputs
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' The id is held as a string, not a number, so values with letters or leading zeros, such
        ''' as 007, pass through unchanged.
        ''' </summary>
        Private hpxml_building_idField As String
        
        ''' <summary>
        ''' The whole HPXML document travels as text inside this element. The serializer escapes its
        ''' markup, writing each angle bracket as &amp;lt; or &amp;gt;, and reading restores the
        ''' original text.
        ''' </summary>
        Private hpxmlField As String
        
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
        Public Property hpxml_building_id() As String
            Get
                Return Me.hpxml_building_idField
            End Get
            Set
                Me.hpxml_building_idField = value
                Me.RaisePropertyChanged("hpxml_building_id")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property hpxml() As String
            Get
                Return Me.hpxmlField
            End Get
            Set
                Me.hpxmlField = value
                Me.RaisePropertyChanged("hpxml")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' This runs after the field is updated, so a handler that reads the property sees the
            ' new value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
