' Defines three XML request bodies for paged building lookups, differing in the string at element
' position 5: partner, mentee or quality_assurance_provider. Each class holds credentials, paging,
' an archive flag, date and building-id ranges, an address, an assessment type, a locked flag and
' an external id. XmlSerializer writes these as child elements in the fixed sequence set by each
' Order value, 0 to 14. A value-type filter reaches the XML only while its paired Specified flag
' is True. A Nothing string is left out. Every setter raises PropertyChanged, so bound views can
' track edits, including edits made only to a Specified flag.
Namespace hesapi

    ''' <summary>
    ''' Request body carrying a partner string. AnonymousType means the serializer maps it without a
    ''' named schema type, and its elements are qualified with the namespace given in the attribute.
    ''' A freshly constructed instance serializes as an empty element. Its strings are Nothing and
    ''' omitted, and every value-type member here has a Specified flag that starts False. Nothing
    ''' reaches the XML until it is assigned, and for value types its flag must also be raised.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class buildings_by_partner
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing store for the first element. XmlSerializer skips a Nothing string rather than
        ''' writing an empty element, so an unassigned token sends nothing at all.
        ''' </summary>
        Private session_tokenField As String

        Private user_keyField As String

        ''' <summary>
        ''' Integer defaults to 0. Whether that 0, or any other value, is sent depends only on
        ''' rows_per_pageFieldSpecified, not on the number itself.
        ''' </summary>
        Private rows_per_pageField As Integer

        ''' <summary>
        ''' Presence flag for rows_per_page. The serializer reads it through the
        ''' rows_per_pageSpecified property, not this field directly.
        ''' </summary>
        Private rows_per_pageFieldSpecified As Boolean

        Private page_numberField As Integer

        Private page_numberFieldSpecified As Boolean

        ''' <summary>
        ''' Archive filter stored as a plain Integer. The code puts no limit on which numbers are
        ''' accepted.
        ''' </summary>
        Private archiveField As Integer

        Private archiveFieldSpecified As Boolean

        Private partnerField As String

        Private qualified_assessor_idField As String

        ''' <summary>
        ''' Starts at Date.MinValue. It is unused on output until min_dateFieldSpecified becomes
        ''' True.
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

        ''' <summary>
        ''' Value-type filter, so it cannot be Nothing. Its companion flag below is what makes it
        ''' optional in the XML.
        ''' </summary>
        Private assessment_typeField As assessment_type

        Private assessment_typeFieldSpecified As Boolean

        Private lockedField As Integer

        Private lockedFieldSpecified As Boolean

        Private external_building_idField As String

        ''' <summary>
        ''' Order fixes where the element appears. XmlSerializer rejects a class where some
        ''' serialized members have Order and others do not, so any new element here needs its own
        ''' Order value placed in the 0 to 14 sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
                ' Raised on every assignment, even when the new value equals the old one, so
                ' listeners may receive repeated notifications.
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
        ''' Example: assigning rows_per_page = 25 alone writes nothing. Also setting
        ''' rows_per_pageSpecified = True makes &lt;rows_per_page&gt;25&lt;/rows_per_page&gt; appear
        ''' between user_key and page_number.
        ''' </summary>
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
        ''' XmlIgnore keeps the flag out of the XML itself. The serializer links it to rows_per_page
        ''' by the name-plus-Specified convention, and sets it True when reading a document that
        ''' contains the element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property rows_per_pageSpecified() As Boolean
            Get
                Return Me.rows_per_pageFieldSpecified
            End Get
            Set
                ' Changing the flag leaves rows_per_pageField untouched. Turning it off and on
                ' again resends the last stored number.
                Me.rows_per_pageFieldSpecified = value
                Me.RaisePropertyChanged("rows_per_pageSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Same pairing as rows_per_page. With page_numberSpecified left False, the service
        ''' receives no page element regardless of the number stored here.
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

        ''' <summary>
        ''' Deserialization sets this to True when page_number is present. A False after reading
        ''' means the element was absent, not that the page was 0.
        ''' </summary>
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

        ''' <summary>
        ''' Written only alongside archiveSpecified. A stored 0 with the flag False is omitted,
        ''' while the same 0 with the flag True is sent as a real value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property archive() As Integer
            Get
                Return Me.archiveField
            End Get
            Set
                Me.archiveField = value
                Me.RaisePropertyChanged("archive")
            End Set
        End Property

        ''' <summary>
        ''' Unlike buildings_by_mentor, this class gives archive a presence flag, so an untouched
        ''' instance sends no archive element.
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
        ''' The filter string that distinguishes this class. As a reference type it needs no flag:
        ''' Nothing omits the element, and an empty string still writes one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property partner() As String
            Get
                Return Me.partnerField
            End Get
            Set
                Me.partnerField = value
                Me.RaisePropertyChanged("partner")
            End Set
        End Property

        ''' <summary>
        ''' Optional string at position 6. It is omitted when Nothing and written as text otherwise,
        ''' with no format checks here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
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
        ''' DataType date writes only the calendar day, so a value holding 14:30 on some day is sent
        ''' as that day alone. On reading, the time comes back as midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Order]:=7, DataType:="date")>  _
        Public Property min_date() As Date
            Get
                Return Me.min_dateField
            End Get
            Set
                Me.min_dateField = value
                Me.RaisePropertyChanged("min_date")
            End Set
        End Property

        ''' <summary>
        ''' Must be set True for min_date to be sent. Assigning min_date by itself leaves the range
        ''' open at the lower end.
        ''' </summary>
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

        ''' <summary>
        ''' The two bounds are independent: either may be sent without the other. Nothing here
        ''' checks that min_date is no later than max_date.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Order]:=8, DataType:="date")>  _
        Public Property max_date() As Date
            Get
                Return Me.max_dateField
            End Get
            Set
                Me.max_dateField = value
                Me.RaisePropertyChanged("max_date")
            End Set
        End Property

        ''' <summary>
        ''' Presence flag for the upper date bound. It defaults to False, so an unset max_date does
        ''' not send Date.MinValue.
        ''' </summary>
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
        ''' Lower building-id bound, sent only with min_building_idSpecified. No ordering against
        ''' max_building_id is enforced.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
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

        ''' <summary>
        ''' Upper building-id bound. Setting both bounds with both flags True sends the pair in
        ''' positions 9 and 10.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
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
        ''' Free-text string sent verbatim when not Nothing. XmlSerializer escapes any markup
        ''' characters in the text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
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
        ''' Written in its XML text form only while assessment_typeSpecified is True. Otherwise the
        ''' default stored value is never sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property assessment_type() As assessment_type
            Get
                Return Me.assessment_typeField
            End Get
            Set
                Me.assessment_typeField = value
                Me.RaisePropertyChanged("assessment_type")
            End Set
        End Property

        ''' <summary>
        ''' Without this flag the type filter could not be left out, because the backing field
        ''' always holds some value.
        ''' </summary>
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
        ''' Integer flag sent only with lockedSpecified. The class does not restrict it to any
        ''' particular set of numbers.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property locked() As Integer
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
        ''' Last element, at position 14. As a string it is omitted when Nothing, and there is no
        ''' Specified flag for it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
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
        ''' Handlers get the exact literal passed by each setter, including names ending in
        ''' Specified. A listener can therefore tell a value change from a presence change.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so derived classes can notify too. RaiseEvent does nothing when no handler is
        ''' attached, so setters also run on instances no one listens to, such as those filled
        ''' during deserialization.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Property names travel as string literals. Renaming a property without updating its
            ' literal leaves listeners watching the old name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Request body with the same element sequence as buildings_by_partner, except that mentee
    ''' takes position 5. It also differs in that archive has no Specified companion, so it is
    ''' always serialized.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class buildings_by_mentor
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private session_tokenField As String

        Private user_keyField As String

        Private rows_per_pageField As Integer

        Private rows_per_pageFieldSpecified As Boolean

        Private page_numberField As Integer

        Private page_numberFieldSpecified As Boolean

        ''' <summary>
        ''' With no presence flag, this value is always written. A fresh instance sends
        ''' &lt;archive&gt;0&lt;/archive&gt;, and the only way to change the request is to change
        ''' the number.
        ''' </summary>
        Private archiveField As Integer

        ''' <summary>
        ''' Mentee filter string. It is left out of the XML while Nothing and written verbatim
        ''' otherwise.
        ''' </summary>
        Private menteeField As String

        Private qualified_assessor_idField As String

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

        Private lockedField As Integer

        Private lockedFieldSpecified As Boolean

        Private external_building_idField As String

        ''' <summary>
        ''' Element order matches the partner request. Because Order must appear on every serialized
        ''' member once it is used, any added element needs its own slot.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
                ' Notifies even when the token is reassigned to the same value.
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
        ''' Page size is sent only together with rows_per_pageSpecified. Example: rows_per_page = 10
        ''' with the flag False produces no page-size element.
        ''' </summary>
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
        ''' Ignored as an element. The serializer consults it by name to decide whether
        ''' rows_per_page is written.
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

        ''' <summary>
        ''' Page index, written only when page_numberSpecified is True. No lower or upper limit is
        ''' applied here.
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

        ''' <summary>
        ''' No archiveSpecified exists for this class, so this element is written on every
        ''' serialization, unlike in the other two request types.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property archive() As Integer
            Get
                Return Me.archiveField
            End Get
            Set
                Me.archiveField = value
                Me.RaisePropertyChanged("archive")
            End Set
        End Property

        ''' <summary>
        ''' Sits at position 5, the slot the other classes use for partner or
        ''' quality_assurance_provider.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property mentee() As String
            Get
                Return Me.menteeField
            End Get
            Set
                Me.menteeField = value
                Me.RaisePropertyChanged("mentee")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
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
        ''' Only the day part goes out, because of DataType date. Its presence is governed by
        ''' min_dateSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Order]:=7, DataType:="date")>  _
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

        ''' <summary>
        ''' Upper date bound, gated by max_dateSpecified. It is not compared against min_date.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Order]:=8, DataType:="date")>  _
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
        ''' Lower building-id bound. It is sent only when min_building_idSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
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

        ''' <summary>
        ''' Upper building-id bound. A value below min_building_id is passed through unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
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
        ''' Address string. It is omitted while Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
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
        ''' Sent only with assessment_typeSpecified set. A stored value with the flag False is
        ''' dropped from the request.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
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
        ''' Sent only with lockedSpecified. The stored Integer defaults to 0 but stays absent until
        ''' the flag is raised.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property locked() As Integer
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
        ''' Final element of the sequence. Nothing suppresses it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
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
        ''' Raised by RaisePropertyChanged for every property, flags included.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raises PropertyChanged with this instance as sender. No handler is required.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Request body keyed by a quality_assurance_provider string at position 5. Otherwise it
    ''' matches buildings_by_partner, including the archive presence flag, so a fresh instance again
    ''' serializes with no child elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class retrieve_buildings_by_quality_assurance_provider
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private session_tokenField As String

        Private user_keyField As String

        Private rows_per_pageField As Integer

        Private rows_per_pageFieldSpecified As Boolean

        Private page_numberField As Integer

        Private page_numberFieldSpecified As Boolean

        ''' <summary>
        ''' Archive value, paired with archiveFieldSpecified. The number is sent only while that
        ''' flag is True.
        ''' </summary>
        Private archiveField As Integer

        ''' <summary>
        ''' Starts False, which keeps archive out of requests until a caller opts in.
        ''' </summary>
        Private archiveFieldSpecified As Boolean

        ''' <summary>
        ''' Provider filter string. Nothing omits it, while an empty string still produces an empty
        ''' element.
        ''' </summary>
        Private quality_assurance_providerField As String

        Private qualified_assessor_idField As String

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

        Private lockedField As Integer

        Private lockedFieldSpecified As Boolean

        Private external_building_idField As String

        ''' <summary>
        ''' First element of the sequence. Order values run 0 to 14 across the serialized members,
        ''' as in the other two classes.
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
        ''' Controls whether rows_per_page is emitted. It is also set True by the serializer when
        ''' the element is read back.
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

        ''' <summary>
        ''' Example: archive = 1 with archiveSpecified False sends nothing. Setting the flag True
        ''' writes &lt;archive&gt;1&lt;/archive&gt; after page_number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property archive() As Integer
            Get
                Return Me.archiveField
            End Get
            Set
                Me.archiveField = value
                Me.RaisePropertyChanged("archive")
            End Set
        End Property

        ''' <summary>
        ''' The change notification names the flag, not archive. A listener watching archive alone
        ''' misses presence toggles.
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
        ''' Identifies the provider for this request. It is written verbatim after archive when not
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property quality_assurance_provider() As String
            Get
                Return Me.quality_assurance_providerField
            End Get
            Set
                Me.quality_assurance_providerField = value
                Me.RaisePropertyChanged("quality_assurance_provider")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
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
        ''' Calendar-day lower bound. Time of day is discarded on output.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Order]:=7, DataType:="date")>  _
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

        <System.Xml.Serialization.XmlElementAttribute([Order]:=8, DataType:="date")>  _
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
        ''' Lower building-id bound. It needs min_building_idSpecified to be sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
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

        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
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

        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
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
        ''' Assessment-type filter. It is dropped unless assessment_typeSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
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
        ''' Locked filter, written only with lockedSpecified True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property locked() As Integer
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
        ''' Last element of this request. It is omitted when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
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
        ''' Carries notifications from every setter in this class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Notifies any attached handlers and does nothing when there are none, so plain and
        ''' deserialized instances behave the same.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
