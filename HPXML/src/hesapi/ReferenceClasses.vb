' Defines the XML message shapes exchanged with a remote service: request and result pairs for
' invalidating a session token and for archiving buildings, a lookup result carrying a qualified
' assessor id, and a batch update request with its per-building inputs and per-building result.
' Each class keeps plain backing fields behind properties whose setters store the value and then
' call the class's own RaisePropertyChanged, so bound listeners see every assignment. The
' System.Xml.Serialization attributes drive serialization: Order fixes the element sequence,
' IsNullable controls nil output, and XmlIgnore keeps helper flags out of the XML. A batch_update
' request nests an array of batch_updateBatch_update_inputs, whose assessment_type is written only
' when its companion Specified flag is set.
Namespace hesapi

''' <summary>
''' Invalidate the supplied session token.
''' </summary>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>
Public Class destroy_session_token
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Request credentials are sent as-is with no validation here; a Nothing value is left out of
    ''' the XML because these elements are not marked nullable.
    ''' </summary>
    Private session_tokenField As String

    Private user_keyField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
    Public Property session_token() As String
        Get
            Return Me.session_tokenField
        End Get
        Set
            ' The field is stored before the event is raised, so handlers that read session_token
            ' see the new value; the event fires even when the new value equals the old one.
            Me.session_tokenField = value
            Me.RaisePropertyChanged("session_token")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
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
    ''' Declared with Implements so binding code that only knows INotifyPropertyChanged can
    ''' subscribe; Visual Basic backs it with the implicit PropertyChangedEvent delegate field read
    ''' in RaisePropertyChanged.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Each setter passes its property name as a literal string, so renaming a property without
    ''' updating that literal leaves listeners watching the old name.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Copying the delegate into a local first means a handler removed on another thread
        ' between the check and the call cannot turn the invocation into a call on Nothing.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers the delegate is Nothing and the method does nothing.
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class

''' <remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>
Public Class destroy_session_token_result
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Holds whatever text the service returns for the invalidation; this class does not interpret
    ''' it.
    ''' </summary>
    Private resultField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
    Public Property result() As String
        Get
            Return Me.resultField
        End Get
        Set
            Me.resultField = value
            Me.RaisePropertyChanged("result")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Same notification pattern as destroy_session_token; each class keeps its own copy rather
    ''' than sharing a base class, so a change to the pattern has to be repeated in every class.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class

''' <remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>
Public Class building_ca_id_result
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The only value this result carries; it stays Nothing if the response has no
    ''' qualified_assessor_id element.
    ''' </summary>
    Private qualified_assessor_idField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
    Public Property qualified_assessor_id() As String
        Get
            Return Me.qualified_assessor_idField
        End Get
        Set
            Me.qualified_assessor_idField = value
            Me.RaisePropertyChanged("qualified_assessor_id")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class

''' <remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>
Public Class archive_buildings_by_id
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Every serialized property carries an Order, which XmlSerializer requires of all elements
    ''' once any member uses it, so a property added to these classes needs its own Order value or
    ''' building the serializer fails.
    ''' </summary>
    Private session_tokenField As String

    Private user_keyField As String

    ''' <summary>
    ''' The building selection travels as one string; any splitting or formatting of several ids is
    ''' left to the caller and the service.
    ''' </summary>
    Private buildingsField As String

    ''' <summary>
    ''' A Boolean has no Nothing state and this class has no Specified companion for it, so archive
    ''' is always written, as false when never set.
    ''' </summary>
    Private archiveField As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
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
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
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
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
    Public Property buildings() As String
        Get
            Return Me.buildingsField
        End Get
        Set
            Me.buildingsField = value
            Me.RaisePropertyChanged("buildings")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
    Public Property archive() As Boolean
        Get
            Return Me.archiveField
        End Get
        Set
            Me.archiveField = value
            Me.RaisePropertyChanged("archive")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class

''' <remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>
Public Class archive_buildings_by_id_result
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Defaults to False, so a response missing the status element deserializes the same as an
    ''' explicit false.
    ''' </summary>
    Private statusField As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
    Public Property status() As Boolean
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
            Me.RaisePropertyChanged("status")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class

''' <remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>
Public Class batch_update
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private session_tokenField As String

    Private user_keyField As String

    ''' <summary>
    ''' Serialized as repeated sibling batch_update_inputs elements with no wrapper; Nothing or an
    ''' empty array writes none of them.
    ''' </summary>
    Private batch_update_inputsField() As batch_updateBatch_update_inputs

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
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
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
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
    <System.Xml.Serialization.XmlElementAttribute("batch_update_inputs", Order:=2)>
    Public Property batch_update_inputs() As batch_updateBatch_update_inputs()
        Get
            Return Me.batch_update_inputsField
        End Get
        Set
            ' Assigning a new array raises the event, but changing an element inside the existing
            ' array does not, since this setter is not called.
            Me.batch_update_inputsField = value
            Me.RaisePropertyChanged("batch_update_inputs")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class

''' <remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>
Public Class batch_updateBatch_update_inputs
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Building ids for this input, kept as a single string like the other id fields.
    ''' </summary>
    Private building_idsField As String

    ''' <summary>
    ''' Nullable so the value can be sent or received as nil; the allowed values come from the
    ''' assessment_type enum.
    ''' </summary>
    Private assessment_typeField As System.Nullable(Of assessment_type)

    ''' <summary>
    ''' XmlSerializer reads this flag by its Specified naming convention: when False the
    ''' assessment_type element is omitted on write, and on read the serializer sets it to True when
    ''' the element is present.
    ''' </summary>
    Private assessment_typeFieldSpecified As Boolean

    ''' <summary>
    ''' IsNullable on this String means Nothing is written as an empty element carrying xsi:nil
    ''' rather than being left out.
    ''' </summary>
    Private external_building_idField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
    Public Property building_ids() As String
        Get
            Return Me.building_idsField
        End Get
        Set
            Me.building_idsField = value
            Me.RaisePropertyChanged("building_ids")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>
    Public Property assessment_type() As System.Nullable(Of assessment_type)
        Get
            Return Me.assessment_typeField
        End Get
        Set
            ' Setting assessment_type does not touch assessment_typeSpecified, so a caller must
            ' also set that flag to True or the value is not serialized.
            Me.assessment_typeField = value
            Me.RaisePropertyChanged("assessment_type")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property assessment_typeSpecified() As Boolean
        Get
            Return Me.assessment_typeFieldSpecified
        End Get
        Set
            ' Raises its own change notification, separate from the one for assessment_type, so
            ' listeners see the two assignments as two events.
            Me.assessment_typeFieldSpecified = value
            Me.RaisePropertyChanged("assessment_typeSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>
    Public Property external_building_id() As String
        Get
            Return Me.external_building_idField
        End Get
        Set
            Me.external_building_idField = value
            Me.RaisePropertyChanged("external_building_id")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class

''' <remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>
Public Class batch_update_resultResult
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Mirrors the fields of batch_updateBatch_update_inputs for one entry of a batch update
    ''' result, plus an error text.
    ''' </summary>
    Private building_idsField As String

    ''' <summary>
    ''' Unlike the input class, assessment_type here is a plain String, so any text the service
    ''' returns is accepted without being matched against the enum.
    ''' </summary>
    Private assessment_typeField As String

    Private external_building_idField As String

    ''' <summary>
    ''' Backs the [error] property; the brackets are needed because Error is a Visual Basic keyword,
    ''' and the XML element name is still error.
    ''' </summary>
    Private errorField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
    Public Property building_ids() As String
        Get
            Return Me.building_idsField
        End Get
        Set
            Me.building_idsField = value
            Me.RaisePropertyChanged("building_ids")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>
    Public Property assessment_type() As String
        Get
            Return Me.assessment_typeField
        End Get
        Set
            Me.assessment_typeField = value
            Me.RaisePropertyChanged("assessment_type")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>
    Public Property external_building_id() As String
        Get
            Return Me.external_building_idField
        End Get
        Set
            Me.external_building_idField = value
            Me.RaisePropertyChanged("external_building_id")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>
    Public Property [error]() As String
        Get
            ' An error element that is absent or marked nil both leave this as Nothing, so callers
            ' cannot tell those two cases apart from this value.
            Return Me.errorField
        End Get
        Set
            Me.errorField = value
            Me.RaisePropertyChanged("error")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Same local-copy guard as in the other classes, for the same reason.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class

End Namespace
