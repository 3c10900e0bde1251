' These classes are the XML data contracts for a building-label service: upload_label and
' label_regenerate are request bodies, and label_result, custom_building_label_result with its
' file entries, and label_regenerate_result hold parsed replies. Each value is kept in a private
' backing field. Every property setter writes its field and then calls RaisePropertyChanged with
' the property's own name, so listeners are told of every assignment, even one that leaves the
' value unchanged. XmlSerializer maps the public properties to child elements in the namespace
' given on each class, in the sequence set by their Order arguments.
Namespace hesapi
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
Public Class upload_label
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Credentials sent with the upload; they are serialized as ordinary string elements, and a
    ''' Nothing value leaves the element out of the output.
    ''' </summary>
    Private session_tokenField As String
    
    Private user_keyField As String
    
    ''' <summary>
    ''' Holds the PDF payload as text, either inline content or a location string;
    ''' itemElementNameField alone records which of the two element names it is written under.
    ''' </summary>
    Private itemField As String
    
    ''' <summary>
    ''' Selector paired with itemField through the XmlChoiceIdentifier on Item; it is not serialized
    ''' as an element of its own.
    ''' </summary>
    Private itemElementNameField As ItemChoiceType
    
    ''' <summary>
    ''' A plain Integer with no Specified companion, so it is always written, and it reads back as 0
    ''' when the element is missing from the input.
    ''' </summary>
    Private building_idField As Integer
    
    ''' <summary>
    ''' Starts as false to agree with the DefaultValueAttribute(false) on is_final, so XmlSerializer
    ''' writes no is_final element unless the value has been set to true.
    ''' </summary>
    Private is_finalField As Boolean = false
    
    Private custom_building_idField As Integer
    
    ''' <summary>
    ''' Follows the XmlSerializer "Specified" convention for custom_building_id: while it is False
    ''' that element is not written, and on reading it is set to True when the element is present.
    ''' </summary>
    Private custom_building_idFieldSpecified As Boolean
    
    ''' <summary>
    ''' Once one serialized member carries an Order, every serialized member in the class needs one;
    ''' the values 0 to 6 fix the sequence of child elements.
    ''' </summary>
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
    ''' Both element names share slot 2 and are both String, so the type cannot tell them apart.
    ''' XmlSerializer reads ItemElementName to choose the tag. For example, a base64 string in Item
    ''' with ItemElementName set to the pdf_base64 value writes
    ''' &lt;pdf_base64&gt;…&lt;/pdf_base64&gt;. When reading, the tag that appears sets
    ''' ItemElementName. The names of the enum members must match the element names.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("pdf_base64", GetType(String), Order:=2),  _
     System.Xml.Serialization.XmlElementAttribute("pdf_url", GetType(String), Order:=2),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>  _
    Public Property Item() As String
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this selector out of the XML. It still has to be set before serializing, or
    ''' Item goes out under whatever element name the enum default selects.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ItemElementName() As ItemChoiceType
        Get
            Return Me.itemElementNameField
        End Get
        Set
            Me.itemElementNameField = value
            Me.RaisePropertyChanged("ItemElementName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property building_id() As Integer
        Get
            Return Me.building_idField
        End Get
        Set
            Me.building_idField = value
            Me.RaisePropertyChanged("building_id")
        End Set
    End Property
    
    ''' <summary>
    ''' Because of the DefaultValue, setting false removes the element from the output, and a
    ''' missing element reads back as false.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property is_final() As Boolean
        Get
            Return Me.is_finalField
        End Get
        Set
            Me.is_finalField = value
            Me.RaisePropertyChanged("is_final")
        End Set
    End Property
    
    ''' <summary>
    ''' Setting this property does not set custom_building_idSpecified. That flag must also be True,
    ''' or the value is silently left out of the request.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property custom_building_id() As Integer
        Get
            Return Me.custom_building_idField
        End Get
        Set
            Me.custom_building_idField = value
            Me.RaisePropertyChanged("custom_building_id")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore stops the flag from being emitted as an element; it only steers whether
    ''' custom_building_id is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property custom_building_idSpecified() As Boolean
        Get
            Return Me.custom_building_idFieldSpecified
        End Get
        Set
            Me.custom_building_idFieldSpecified = value
            Me.RaisePropertyChanged("custom_building_idSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Shared by every property setter in the class; with no subscribers, raising it does nothing.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' The name passed in must match the property name as a string, because renaming a property
    ''' does not update these literals and listeners match on the name. Being Protected, derived
    ''' classes can raise it too.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reply data for one label: location, building facts, scores, assessment details and per-fuel
''' figures, in element order 0 to 23.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
Public Class label_result
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private addressField As String
    
    Private cityField As String
    
    ''' <summary>
    ''' Typed as the state enum, so an incoming value that is not a member name fails
    ''' deserialization rather than being kept as text.
    ''' </summary>
    Private stateField As state
    
    Private zip_codeField As String
    
    ''' <summary>
    ''' The Integer fields below have no Nullable type and no Specified flag, so a missing element
    ''' leaves 0, which cannot be told apart from a real zero.
    ''' </summary>
    Private conditioned_floor_areaField As Integer
    
    Private year_builtField As Integer
    
    Private cooling_presentField As Integer
    
    Private base_scoreField As Integer
    
    ''' <summary>
    ''' Nullable together with IsNullable:=true makes Nothing travel as an empty element marked
    ''' xsi:nil="true" instead of being omitted; an incoming nil element reads back as Nothing.
    ''' </summary>
    Private package_scoreField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Same nil handling as package_score, so Nothing here means the reply explicitly carried no
    ''' value.
    ''' </summary>
    Private cost_savingsField As System.Nullable(Of Integer)
    
    Private assessment_typeField As label_resultAssessment_type
    
    ''' <summary>
    ''' Stored as a full Date, but the DataType "date" mapping on the property writes and reads only
    ''' the calendar day, so any time of day is lost in a round trip.
    ''' </summary>
    Private assessment_dateField As Date
    
    Private label_numberField As Integer
    
    Private qualified_assessor_idField As String
    
    Private hescore_versionField As String
    
    ''' <summary>
    ''' The seven utility_ fields take consecutive orders 15 to 21, each a whole-number Integer, so
    ''' fractional values in the XML would fail to parse.
    ''' </summary>
    Private utility_electricField As Integer
    
    Private utility_natural_gasField As Integer
    
    Private utility_fuel_oilField As Integer
    
    Private utility_lpgField As Integer
    
    Private utility_cord_woodField As Integer
    
    Private utility_pellet_woodField As Integer
    
    Private utility_generatedField As Integer
    
    ''' <summary>
    ''' The two source energy totals close the sequence at orders 22 and 23 and follow the same
    ''' zero-when-absent rule.
    ''' </summary>
    Private source_energy_total_baseField As Integer
    
    Private source_energy_asset_baseField As Integer
    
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
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property state() As state
        Get
            Return Me.stateField
        End Get
        Set
            Me.stateField = value
            Me.RaisePropertyChanged("state")
        End Set
    End Property
    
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
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property conditioned_floor_area() As Integer
        Get
            Return Me.conditioned_floor_areaField
        End Get
        Set
            Me.conditioned_floor_areaField = value
            Me.RaisePropertyChanged("conditioned_floor_area")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property year_built() As Integer
        Get
            Return Me.year_builtField
        End Get
        Set
            Me.year_builtField = value
            Me.RaisePropertyChanged("year_built")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property cooling_present() As Integer
        Get
            Return Me.cooling_presentField
        End Get
        Set
            Me.cooling_presentField = value
            Me.RaisePropertyChanged("cooling_present")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property base_score() As Integer
        Get
            Return Me.base_scoreField
        End Get
        Set
            Me.base_scoreField = value
            Me.RaisePropertyChanged("base_score")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
    Public Property package_score() As System.Nullable(Of Integer)
        Get
            Return Me.package_scoreField
        End Get
        Set
            Me.package_scoreField = value
            Me.RaisePropertyChanged("package_score")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>  _
    Public Property cost_savings() As System.Nullable(Of Integer)
        Get
            Return Me.cost_savingsField
        End Get
        Set
            Me.cost_savingsField = value
            Me.RaisePropertyChanged("cost_savings")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property assessment_type() As label_resultAssessment_type
        Get
            Return Me.assessment_typeField
        End Get
        Set
            Me.assessment_typeField = value
            Me.RaisePropertyChanged("assessment_type")
        End Set
    End Property
    
    ''' <summary>
    ''' The "date" data type emits a form like 2020-01-31 with no time part.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=11)>  _
    Public Property assessment_date() As Date
        Get
            Return Me.assessment_dateField
        End Get
        Set
            Me.assessment_dateField = value
            Me.RaisePropertyChanged("assessment_date")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
    Public Property label_number() As Integer
        Get
            Return Me.label_numberField
        End Get
        Set
            Me.label_numberField = value
            Me.RaisePropertyChanged("label_number")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
    Public Property qualified_assessor_id() As String
        Get
            Return Me.qualified_assessor_idField
        End Get
        Set
            Me.qualified_assessor_idField = value
            Me.RaisePropertyChanged("qualified_assessor_id")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
    Public Property hescore_version() As String
        Get
            Return Me.hescore_versionField
        End Get
        Set
            Me.hescore_versionField = value
            Me.RaisePropertyChanged("hescore_version")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
    Public Property utility_electric() As Integer
        Get
            Return Me.utility_electricField
        End Get
        Set
            Me.utility_electricField = value
            Me.RaisePropertyChanged("utility_electric")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
    Public Property utility_natural_gas() As Integer
        Get
            Return Me.utility_natural_gasField
        End Get
        Set
            Me.utility_natural_gasField = value
            Me.RaisePropertyChanged("utility_natural_gas")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
    Public Property utility_fuel_oil() As Integer
        Get
            Return Me.utility_fuel_oilField
        End Get
        Set
            Me.utility_fuel_oilField = value
            Me.RaisePropertyChanged("utility_fuel_oil")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
    Public Property utility_lpg() As Integer
        Get
            Return Me.utility_lpgField
        End Get
        Set
            Me.utility_lpgField = value
            Me.RaisePropertyChanged("utility_lpg")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
    Public Property utility_cord_wood() As Integer
        Get
            Return Me.utility_cord_woodField
        End Get
        Set
            Me.utility_cord_woodField = value
            Me.RaisePropertyChanged("utility_cord_wood")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
    Public Property utility_pellet_wood() As Integer
        Get
            Return Me.utility_pellet_woodField
        End Get
        Set
            Me.utility_pellet_woodField = value
            Me.RaisePropertyChanged("utility_pellet_wood")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
    Public Property utility_generated() As Integer
        Get
            Return Me.utility_generatedField
        End Get
        Set
            Me.utility_generatedField = value
            Me.RaisePropertyChanged("utility_generated")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
    Public Property source_energy_total_base() As Integer
        Get
            Return Me.source_energy_total_baseField
        End Get
        Set
            Me.source_energy_total_baseField = value
            Me.RaisePropertyChanged("source_energy_total_base")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=23)>  _
    Public Property source_energy_asset_base() As Integer
        Get
            Return Me.source_energy_asset_baseField
        End Get
        Set
            Me.source_energy_asset_baseField = value
            Me.RaisePropertyChanged("source_energy_asset_base")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Request that asks for labels to be produced again for existing buildings, sent with the same two
''' credential elements as upload_label.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
Public Class label_regenerate
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private session_tokenField As String
    
    Private user_keyField As String
    
    ''' <summary>
    ''' Carries building ids as one string. Nothing here splits or checks it, so any list format is
    ''' left to the caller and the service.
    ''' </summary>
    Private building_idsField As String
    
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
    Public Property building_ids() As String
        Get
            Return Me.building_idsField
        End Get
        Set
            Me.building_idsField = value
            Me.RaisePropertyChanged("building_ids")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reply to a custom-building label request: a result enum, an optional message, and zero or more
''' file entries.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
Public Class custom_building_label_result
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Enum-typed, so a result value outside the enum's member names makes deserialization fail.
    ''' </summary>
    Private resultField As custom_building_label_resultResult
    
    Private messageField As String
    
    ''' <summary>
    ''' The array is replaced wholesale through the property; changing an element in place raises no
    ''' PropertyChanged.
    ''' </summary>
    Private fileField() As custom_building_label_resultFile
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property result() As custom_building_label_resultResult
        Get
            Return Me.resultField
        End Get
        Set
            Me.resultField = value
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
    
    <System.Xml.Serialization.XmlElementAttribute("file", Order:=2)>  _
    Public Property file() As custom_building_label_resultFile()
        Get
            Return Me.fileField
        End Get
        Set
            Me.fileField = value
            Me.RaisePropertyChanged("file")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One returned file, described by its type and the location it can be fetched from.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
Public Class custom_building_label_resultFile
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private typeField As custom_building_label_resultFileType
    
    Private urlField As String
    
    ''' <summary>
    ''' The brackets escape the Type keyword, while the element name and the raised property name
    ''' stay "type".
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property [type]() As custom_building_label_resultFileType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
            Me.RaisePropertyChanged("type")
        End Set
    End Property
    
    ''' <summary>
    ''' Kept as a plain string; it is not parsed or checked as a URI.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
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

''' <summary>
''' Reply to a regenerate request. Its content is a run of building_id and message elements mixed in
''' one list.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
Public Class label_regenerate_result
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds items of two runtime types, so readers must test each entry's type before casting.
    ''' </summary>
    Private itemsField() As Object
    
    ''' <summary>
    ''' Both mappings share Order 0, so the two element kinds may appear interleaved in any order.
    ''' The element name picks the CLR type, and the reverse holds when writing. For example,
    ''' &lt;building_id&gt;5&lt;/building_id&gt;&lt;message&gt;done&lt;/message&gt; reads back as
    ''' Items = {5 as Integer, "done" as String}, in document order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("building_id", GetType(Integer), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("message", GetType(String), Order:=0)>  _
    Public Property Items() As Object()
        Get
            Return Me.itemsField
        End Get
        Set
            Me.itemsField = value
            Me.RaisePropertyChanged("Items")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Identical in behaviour to the helper in the other classes: one event per setter call,
    ''' carrying the literal "Items" here.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
