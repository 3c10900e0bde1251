' Defines the XML shapes of two request messages, which carry credentials, paging and building
' filters, and of one result message that carries a single building record as a tagged list of
' values. XmlSerializer reads the attributes to write each element in its Order position. It
' leaves out any value-type member whose companion Specified flag is False, and it omits string
' members left as Nothing. Callers build a request by assigning a value and, for value types, also
' setting its Specified flag, because no setter links the two. Every setter, including those of
' the Specified flags, raises PropertyChanged with the member's name after storing the value, so
' listeners see each assignment.
Option Strict On
Option Explicit On


Namespace hesapi
    
    ''' <summary>
    ''' AnonymousType means the schema declares this shape inline under its element rather than as a
    ''' named type. DebuggerStepThrough makes the debugger step over these accessors, and
    ''' DesignerCategory "code" keeps designers from treating the class as a component.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class buildings_by_id
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Strings carry no Specified flag: XmlSerializer writes no element for a field still set
        ''' to Nothing, so an unset token or key is left out of the request, not sent as an empty
        ''' tag.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' Integer defaults to 0, but while rows_per_pageFieldSpecified stays False (its default)
        ''' no rows_per_page element is written. Assigning 25 without setting the flag therefore
        ''' sends nothing.
        ''' </summary>
        Private rows_per_pageField As Integer
        
        ''' <summary>
        ''' The Specified flag is what decides output for the paired value. On deserialization
        ''' XmlSerializer sets it to True only when the element is present, so it tells an absent
        ''' element from an explicit 0.
        ''' </summary>
        Private rows_per_pageFieldSpecified As Boolean
        
        Private page_numberField As Integer
        
        Private page_numberFieldSpecified As Boolean
        
        ''' <summary>
        ''' Pairing a Boolean with a Specified flag gives three request states: element omitted,
        ''' true, or false. A plain Boolean alone could never be left out.
        ''' </summary>
        Private archiveField As Boolean
        
        Private archiveFieldSpecified As Boolean
        
        ''' <summary>
        ''' This member exists only in this class, and it is why every Order from min_date onward is
        ''' one higher here than in retrieve_buildings_by_assessor.
        ''' </summary>
        Private qualified_assessor_idField As String
        
        ''' <summary>
        ''' Min and max dates are independent: either bound can be sent alone by setting just its
        ''' own Specified flag.
        ''' </summary>
        Private min_dateField As Date
        
        Private min_dateFieldSpecified As Boolean
        
        Private max_dateField As Date
        
        Private max_dateFieldSpecified As Boolean
        
        ''' <summary>
        ''' The building id bounds work like the dates, each with its own flag. Nothing here checks
        ''' that min is not above max.
        ''' </summary>
        Private min_building_idField As Integer
        
        Private min_building_idFieldSpecified As Boolean
        
        Private max_building_idField As Integer
        
        Private max_building_idFieldSpecified As Boolean
        
        Private addressField As String
        
        ''' <summary>
        ''' Stored with a Specified companion, so the chosen value reaches the XML only after
        ''' assessment_typeSpecified is set to True.
        ''' </summary>
        Private assessment_typeField As assessment_type
        
        Private assessment_typeFieldSpecified As Boolean
        
        Private lockedField As Boolean
        
        Private lockedFieldSpecified As Boolean
        
        ''' <summary>
        ''' Another optional string. Unlike external_building_id in the result class, it is not
        ''' marked IsNullable, so Nothing omits the element instead of writing a nil one.
        ''' </summary>
        Private external_building_idField As String
        
        ''' <summary>
        ''' Order fixes the element sequence. XmlSerializer rejects a type where some serialized
        ''' members have Order and others do not, so any new serialized property here needs its own
        ''' unique Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
                ' The event fires after the field is assigned, so a handler that reads the
                ' property sees the new value. It fires even when the value is unchanged.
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
        Public Property rows_per_page() As Integer
            Get
                Return Me.rows_per_pageField
            End Get
            Set
                Me.rows_per_pageField = value
                Me.RaisePropertyChanged("rows_per_page")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML itself. XmlSerializer still finds it by the name
        ''' pattern member plus "Specified", so renaming either property breaks the pairing
        ''' silently.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property rows_per_pageSpecified() As Boolean
            Get
                Return Me.rows_per_pageFieldSpecified
            End Get
            Set
                ' Changing the flag raises its own notification under the Specified name, separate
                ' from the one raised for rows_per_page.
                Me.rows_per_pageFieldSpecified = value
                Me.RaisePropertyChanged("rows_per_pageSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Sent only when page_numberSpecified is True. It can be set independently of
        ''' rows_per_page; no check here ties the two together.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property page_number() As Integer
            Get
                Return Me.page_numberField
            End Get
            Set
                Me.page_numberField = value
                Me.RaisePropertyChanged("page_number")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property page_numberSpecified() As Boolean
            Get
                Return Me.page_numberFieldSpecified
            End Get
            Set
                Me.page_numberFieldSpecified = value
                Me.RaisePropertyChanged("page_numberSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property archive() As Boolean
            Get
                Return Me.archiveField
            End Get
            Set
                Me.archiveField = value
                Me.RaisePropertyChanged("archive")
            End Set
        End Property
        
        ''' <summary>
        ''' As with every flag in this class, the default is False, so a freshly built request sends
        ''' only the strings that were assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property archiveSpecified() As Boolean
            Get
                Return Me.archiveFieldSpecified
            End Get
            Set
                Me.archiveFieldSpecified = value
                Me.RaisePropertyChanged("archiveSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Written at Order 5, between archive and min_date. Moving it would change the element
        ''' sequence the receiver parses.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property qualified_assessor_id() As String
            Get
                Return Me.qualified_assessor_idField
            End Get
            Set
                Me.qualified_assessor_idField = value
                Me.RaisePropertyChanged("qualified_assessor_id")
            End Set
        End Property
        
        ''' <summary>
        ''' DataType "date" writes only the calendar date in xs:date form. Any time of day on the
        ''' assigned value is dropped on output, and a read value carries midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=6)>  _
        Public Property min_date() As Date
            Get
                Return Me.min_dateField
            End Get
            Set
                Me.min_dateField = value
                Me.RaisePropertyChanged("min_date")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property min_dateSpecified() As Boolean
            Get
                Return Me.min_dateFieldSpecified
            End Get
            Set
                Me.min_dateFieldSpecified = value
                Me.RaisePropertyChanged("min_dateSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=7)>  _
        Public Property max_date() As Date
            Get
                Return Me.max_dateField
            End Get
            Set
                Me.max_dateField = value
                Me.RaisePropertyChanged("max_date")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property max_dateSpecified() As Boolean
            Get
                Return Me.max_dateFieldSpecified
            End Get
            Set
                Me.max_dateFieldSpecified = value
                Me.RaisePropertyChanged("max_dateSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Written as a plain integer element at Order 8, but only when min_building_idSpecified is
        ''' True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property min_building_id() As Integer
            Get
                Return Me.min_building_idField
            End Get
            Set
                Me.min_building_idField = value
                Me.RaisePropertyChanged("min_building_id")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property min_building_idSpecified() As Boolean
            Get
                Return Me.min_building_idFieldSpecified
            End Get
            Set
                Me.min_building_idFieldSpecified = value
                Me.RaisePropertyChanged("min_building_idSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property max_building_id() As Integer
            Get
                Return Me.max_building_idField
            End Get
            Set
                Me.max_building_idField = value
                Me.RaisePropertyChanged("max_building_id")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property max_building_idSpecified() As Boolean
            Get
                Return Me.max_building_idFieldSpecified
            End Get
            Set
                Me.max_building_idFieldSpecified = value
                Me.RaisePropertyChanged("max_building_idSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 10, after the id bounds. Like the other strings, it is left out when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("address")
            End Set
        End Property
        
        ''' <summary>
        ''' Its serialized text is whatever XmlSerializer produces for the stored value of the
        ''' assessment_type type. It is written only alongside assessment_typeSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property assessment_type() As assessment_type
            Get
                Return Me.assessment_typeField
            End Get
            Set
                Me.assessment_typeField = value
                Me.RaisePropertyChanged("assessment_type")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property assessment_typeSpecified() As Boolean
            Get
                Return Me.assessment_typeFieldSpecified
            End Get
            Set
                Me.assessment_typeFieldSpecified = value
                Me.RaisePropertyChanged("assessment_typeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 12. Sending false needs lockedSpecified set to True as well; otherwise false and
        ''' "not given" look the same on the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property locked() As Boolean
            Get
                Return Me.lockedField
            End Get
            Set
                Me.lockedField = value
                Me.RaisePropertyChanged("locked")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lockedSpecified() As Boolean
            Get
                Return Me.lockedFieldSpecified
            End Get
            Set
                Me.lockedFieldSpecified = value
                Me.RaisePropertyChanged("lockedSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The last element, at Order 13. A new member added after it would take Order 14.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property external_building_id() As String
            Get
                Return Me.external_building_idField
            End Get
            Set
                Me.external_building_idField = value
                Me.RaisePropertyChanged("external_building_id")
            End Set
        End Property
        
        ''' <summary>
        ''' The event backs INotifyPropertyChanged. With no handler attached, RaiseEvent does
        ''' nothing, so setters work the same on objects nobody listens to.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name is passed as a literal string and is not checked against real properties.
        ''' Renaming a property means editing its literal too, or listeners receive a stale name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds one result record. Instead of one property per field, it keeps values and their
    ''' element names in two parallel arrays, which XmlSerializer fills from whatever mix of the
    ''' listed elements arrives.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class buildings_by_id_result
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds boxed values of differing types (String, Boolean, Integer, Date and Nullable(Of
        ''' Date)), so readers must cast each item by the name at the same index.
        ''' </summary>
        Private itemsField() As Object
        
        ''' <summary>
        ''' Parallel to itemsField: entry i names the element that item i came from or will be
        ''' written as. Both arrays must have the same length and alignment.
        ''' </summary>
        Private itemsElementNameField() As ItemsChoiceType
        
        ''' <summary>
        ''' Several choices share a CLR type (address, city, postal_code and others are all String;
        ''' id, parent_id and ultimate_ancestor_id are all Integer), so the type alone cannot pick
        ''' the element name. XmlChoiceIdentifier makes the serializer take the name from
        ''' ItemsElementName instead. Example: Items(0)=42 with the id entry writes an id element
        ''' holding 42, while the same 42 with the parent_id entry writes parent_id.
        ''' external_building_id is IsNullable, so a nil element maps to Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("address", GetType(String), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("archived", GetType(Boolean), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("assessment_date", GetType(System.Nullable(Of Date)), DataType:="date", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("assessment_type", GetType(String), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("city", GetType(String), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("create_date", GetType(Date), DataType:="date", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("external_building_id", GetType(String), IsNullable:=true, Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("id", GetType(Integer), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("locked", GetType(Boolean), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("parent_id", GetType(Integer), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("postal_code", GetType(String), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("qualified_assessor_id", GetType(String), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("region_code", GetType(String), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("ultimate_ancestor_id", GetType(Integer), Order:=0),  _
         System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemsElementName")>  _
        Public Property Items() As Object()
            Get
                Return Me.itemsField
            End Get
            Set
                ' The setter does not touch ItemsElementName. Before serializing, assign both
                ' arrays so that each index lines up; a length mismatch makes the serializer fail.
                Me.itemsField = value
                Me.RaisePropertyChanged("Items")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this array out of the XML. It exists only as the choice identifier that
        ''' the Items attribute names, and the serializer fills it in step with Items when reading.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ItemsElementName", Order:=1),  _
         System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItemsElementName() As ItemsChoiceType()
            Get
                Return Me.itemsElementNameField
            End Get
            Set
                Me.itemsElementNameField = value
                Me.RaisePropertyChanged("ItemsElementName")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same notification helper as in the request class. Items and ItemsElementName notify
            ' separately, so a listener may observe one array updated before the other.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the same members as buildings_by_id except qualified_assessor_id, so min_date sits
    ''' at Order 5 here rather than 6 and every later Order is one lower. The two classes share no
    ''' code, and a change to one is not reflected in the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class retrieve_buildings_by_assessor
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' Paging works as in the other request. Example: to send rows_per_page 50 and page_number
        ''' 2, set both values and both Specified flags to True; leaving either flag False drops
        ''' just that element.
        ''' </summary>
        Private rows_per_pageField As Integer
        
        Private rows_per_pageFieldSpecified As Boolean
        
        Private page_numberField As Integer
        
        Private page_numberFieldSpecified As Boolean
        
        Private archiveField As Boolean
        
        Private archiveFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 5 here. The date bounds follow archive directly because this class has no assessor
        ''' id element between them.
        ''' </summary>
        Private min_dateField As Date
        
        Private min_dateFieldSpecified As Boolean
        
        Private max_dateField As Date
        
        Private max_dateFieldSpecified As Boolean
        
        Private min_building_idField As Integer
        
        Private min_building_idFieldSpecified As Boolean
        
        Private max_building_idField As Integer
        
        Private max_building_idFieldSpecified As Boolean
        
        Private addressField As String
        
        Private assessment_typeField As assessment_type
        
        Private assessment_typeFieldSpecified As Boolean
        
        Private lockedField As Boolean
        
        Private lockedFieldSpecified As Boolean
        
        Private external_building_idField As String
        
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
        Public Property rows_per_page() As Integer
            Get
                Return Me.rows_per_pageField
            End Get
            Set
                Me.rows_per_pageField = value
                Me.RaisePropertyChanged("rows_per_page")
            End Set
        End Property
        
        ''' <summary>
        ''' Like every Specified flag in this file, the XML never carries it; it only controls
        ''' whether rows_per_page is written and reports whether it was read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property rows_per_pageSpecified() As Boolean
            Get
                Return Me.rows_per_pageFieldSpecified
            End Get
            Set
                Me.rows_per_pageFieldSpecified = value
                Me.RaisePropertyChanged("rows_per_pageSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property page_number() As Integer
            Get
                Return Me.page_numberField
            End Get
            Set
                Me.page_numberField = value
                Me.RaisePropertyChanged("page_number")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property page_numberSpecified() As Boolean
            Get
                Return Me.page_numberFieldSpecified
            End Get
            Set
                Me.page_numberFieldSpecified = value
                Me.RaisePropertyChanged("page_numberSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property archive() As Boolean
            Get
                Return Me.archiveField
            End Get
            Set
                Me.archiveField = value
                Me.RaisePropertyChanged("archive")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property archiveSpecified() As Boolean
            Get
                Return Me.archiveFieldSpecified
            End Get
            Set
                Me.archiveFieldSpecified = value
                Me.RaisePropertyChanged("archiveSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' xs:date output again: a time of day on the assigned value is not sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=5)>  _
        Public Property min_date() As Date
            Get
                Return Me.min_dateField
            End Get
            Set
                Me.min_dateField = value
                Me.RaisePropertyChanged("min_date")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property min_dateSpecified() As Boolean
            Get
                Return Me.min_dateFieldSpecified
            End Get
            Set
                Me.min_dateFieldSpecified = value
                Me.RaisePropertyChanged("min_dateSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=6)>  _
        Public Property max_date() As Date
            Get
                Return Me.max_dateField
            End Get
            Set
                Me.max_dateField = value
                Me.RaisePropertyChanged("max_date")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property max_dateSpecified() As Boolean
            Get
                Return Me.max_dateFieldSpecified
            End Get
            Set
                Me.max_dateFieldSpecified = value
                Me.RaisePropertyChanged("max_dateSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The building id range starts at Order 7 here, one lower than in buildings_by_id.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property min_building_id() As Integer
            Get
                Return Me.min_building_idField
            End Get
            Set
                Me.min_building_idField = value
                Me.RaisePropertyChanged("min_building_id")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property min_building_idSpecified() As Boolean
            Get
                Return Me.min_building_idFieldSpecified
            End Get
            Set
                Me.min_building_idFieldSpecified = value
                Me.RaisePropertyChanged("min_building_idSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property max_building_id() As Integer
            Get
                Return Me.max_building_idField
            End Get
            Set
                Me.max_building_idField = value
                Me.RaisePropertyChanged("max_building_id")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property max_building_idSpecified() As Boolean
            Get
                Return Me.max_building_idFieldSpecified
            End Get
            Set
                Me.max_building_idFieldSpecified = value
                Me.RaisePropertyChanged("max_building_idSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("address")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 10 in this class. It needs assessment_typeSpecified set to True before the value
        ''' reaches the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property assessment_type() As assessment_type
            Get
                Return Me.assessment_typeField
            End Get
            Set
                Me.assessment_typeField = value
                Me.RaisePropertyChanged("assessment_type")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property assessment_typeSpecified() As Boolean
            Get
                Return Me.assessment_typeFieldSpecified
            End Get
            Set
                Me.assessment_typeFieldSpecified = value
                Me.RaisePropertyChanged("assessment_typeSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property locked() As Boolean
            Get
                Return Me.lockedField
            End Get
            Set
                Me.lockedField = value
                Me.RaisePropertyChanged("locked")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lockedSpecified() As Boolean
            Get
                Return Me.lockedFieldSpecified
            End Get
            Set
                Me.lockedFieldSpecified = value
                Me.RaisePropertyChanged("lockedSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Final element at Order 12, one below its position in buildings_by_id. It is omitted when
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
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
        
        ''' <summary>
        ''' Raised after each field store by every setter above, under the exact property name, so a
        ''' rename must keep this literal in step.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
