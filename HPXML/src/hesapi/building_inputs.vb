' Holds a building's input data as one XML element whose children follow a fixed sequence: result,
' message, about, zone and systems. The XML serializer reads and writes each child through the
' public properties. Every setter, including the ones the serializer calls while reading, raises
' PropertyChanged with the property's name so bound views can refresh. No member checks or
' transforms a value; the class only stores, orders and announces.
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
    Public Class building_inputs
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' None of these elements is marked nullable, so a null reference field is left out of the
        ''' output entirely. After a round trip, an absent element and a null property are
        ''' indistinguishable.
        ''' </summary>
        Private resultField As building_inputsResult
        
        Private messageField As String
        
        Private aboutField As building_inputsAbout
        
        Private zoneField As zone
        
        Private systemsField As systems
        
        ''' <summary>
        ''' Once any member uses Order, every serialized member must carry it. Renumbering changes
        ''' the element sequence that readers of this XML see.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property result() As building_inputsResult
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                ' The event is raised on every assignment, even when the new value equals the old
                ' one.
                Me.RaisePropertyChanged("result")
            End Set
        End Property
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property about() As building_inputsAbout
            Get
                Return Me.aboutField
            End Get
            Set
                Me.aboutField = value
                Me.RaisePropertyChanged("about")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property zone() As zone
            Get
                Return Me.zoneField
            End Get
            Set
                Me.zoneField = value
                Me.RaisePropertyChanged("zone")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property systems() As systems
            Get
                Return Me.systemsField
            End Get
            Set
                Me.systemsField = value
                Me.RaisePropertyChanged("systems")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' VB's RaiseEvent does nothing when no handler is attached, so setters also work on
        ''' objects that nobody listens to.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
