' Maps a project record and its contact entries onto XML elements in the namespace named in each
' XmlType attribute, so that XmlSerializer can write them out and read them back. Project points
' to a ProjectDetailsType, which holds wrapper objects such as ProjectStatus, StartDate, Hours and
' the cost, savings and measure groups. TelephoneInfoType and EmailInfoType hold contact entries
' whose type codes sit in small wrapper classes. Every class keeps its data in private backing
' fields behind pass-through properties that check nothing, so bad values surface only when a
' schema or the serializer sees them. Each class has an optional dataSource attribute, which
' reaches the XML only when its matching dataSourceSpecified flag is True.
Imports System.Xml.Serialization

''' <summary>
''' Root of the project record. The serializer writes ProjectID, PreBuildingID, PostBuildingID,
''' ProjectDetails and extension as child elements named after the properties, and dataSource as an
''' attribute. XmlSerializer normally follows the order in which the properties are declared, so
''' moving a property can reorder the output. DebuggerStepThrough makes the debugger skip these
''' trivial accessors when stepping.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
  System.SerializableAttribute(),
  System.Diagnostics.DebuggerStepThroughAttribute(),
  System.ComponentModel.DesignerCategoryAttribute("code"),
  System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class Project
    Inherits System.Object

    ''' <summary>
    ''' The getter hands back this same stored object, so edits made through the returned value
    ''' change this Project directly.
    ''' </summary>
    Private projectIDField As SystemIdentifiersInfoType

    ''' <summary>
    ''' A Nothing value leaves the PreBuildingID element out of the output; the same holds for
    ''' PostBuildingID below.
    ''' </summary>
    Private preBuildingIDField As RemoteReference

    Private postBuildingIDField As RemoteReference

    ''' <summary>
    ''' Holds nearly all of the project's content; while this is Nothing, the output has no
    ''' ProjectDetails element.
    ''' </summary>
    Private projectDetailsField As ProjectDetailsType

    Private extensionField As extensionType

    ''' <summary>
    ''' The attribute value itself, which is used only when dataSourceFieldSpecified is True.
    ''' </summary>
    Private dataSourceField As DataSource

    ''' <summary>
    ''' Starts False, so a new Project writes no dataSource attribute even after dataSource is
    ''' assigned. For example, if a caller sets only dataSource and serializes, the element comes
    ''' out without the attribute until dataSourceSpecified is also set to True.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    '''<remarks/>
    Public Property ProjectID() As SystemIdentifiersInfoType
        Get
            Return Me.projectIDField
        End Get
        Set
            Me.projectIDField = value
        End Set
    End Property

    '''<remarks/>
    Public Property PreBuildingID() As RemoteReference
        Get
            Return Me.preBuildingIDField
        End Get
        Set
            Me.preBuildingIDField = value
        End Set
    End Property

    '''<remarks/>
    Public Property PostBuildingID() As RemoteReference
        Get
            Return Me.postBuildingIDField
        End Get
        Set
            Me.postBuildingIDField = value
        End Set
    End Property

    '''<remarks/>
    Public Property ProjectDetails() As ProjectDetailsType
        Get
            Return Me.projectDetailsField
        End Get
        Set
            Me.projectDetailsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            ' Returns the stored value whether or not the flag is set, so after reading XML that
            ' lacks the attribute, check dataSourceSpecified before trusting this value.
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            ' The XmlIgnore marking keeps the flag itself out of the XML. XmlSerializer finds it
            ' by the name pattern dataSource plus Specified to decide whether to write the
            ' attribute, and sets it to True when a document it reads contains the attribute.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            ' Setting this to False suppresses the attribute on output but leaves the stored
            ' dataSource value in place.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Holds the project's descriptive data: program, sponsor, type, title, status, schedule, hours,
''' costs, incentives, savings and measures. Non-array properties become single child elements named
''' after the property, while the three arrays are written as repeated sibling elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
  System.SerializableAttribute(),
  System.Diagnostics.DebuggerStepThroughAttribute(),
  System.ComponentModel.DesignerCategoryAttribute("code"),
  System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class ProjectDetailsType
    Inherits System.Object

    ''' <summary>
    ''' Because of the XmlElement marking on the property, each array item is written as its own
    ''' ExternalResource element with no wrapping element, so a Nothing array and an empty array
    ''' both produce no elements.
    ''' </summary>
    Private externalResourceField() As ExternalResource

    Private programNameField As ProgramName

    ''' <summary>
    ''' The ContractorSystemIdentifiers class below also declares its own XmlRoot, so an instance
    ''' can be serialized alone as well as through this field.
    ''' </summary>
    Private contractorSystemIdentifiersField As ContractorSystemIdentifiers

    Private programSponsorField As ProgramSponsor

    Private projectTypeField As ProjectType

    Private titleField As Title

    ''' <summary>
    ''' A single ProjectStatus object, so this class can carry one event type and date at a time.
    ''' </summary>
    Private projectStatusField As ProjectStatus

    Private notesField As Notes

    ''' <summary>
    ''' Each of the three date fields is a separate wrapper object. A Nothing value drops that
    ''' element entirely, while a non-Nothing wrapper always writes a date, even one never set.
    ''' </summary>
    Private startDateField As StartDate

    Private completeDateEstimatedField As CompleteDateEstimated

    Private completeDateActualField As CompleteDateActual

    Private hoursField As Hours

    ''' <summary>
    ''' The element is named FeeCost after the property even though its type is Cost, so renaming
    ''' the property renames the XML element.
    ''' </summary>
    Private feeCostField As Cost

    Private projectCostField As TotalCostType

    Private incentivesField As ProjectDetailsTypeIncentives

    ''' <summary>
    ''' Written as repeated EnergySavingsInfo elements straight under this element, with no wrapper.
    ''' A single savings record still needs a one-item array.
    ''' </summary>
    Private energySavingsInfoField() As EnergySavingsType

    ''' <summary>
    ''' Same repeated-element layout as energySavingsInfoField, under the name WaterSavingsInfo.
    ''' </summary>
    Private waterSavingsInfoField() As WaterSavingsType

    Private measuresField As ProjectDetailsTypeMeasures

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Starts False, so the attribute stays off the ProjectDetails element until this flag is set,
    ''' independently of the flags on its child objects.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>
    Public Property ExternalResource() As ExternalResource()
        Get
            ' Returns the stored array itself, so replacing an item in the returned array changes
            ' this object without going through the setter.
            Return Me.externalResourceField
        End Get
        Set
            ' Keeps the caller's array reference rather than a copy, so later writes the caller
            ' makes into that array show up here.
            Me.externalResourceField = value
        End Set
    End Property

    '''<remarks/>
    Public Property ProgramName() As ProgramName
        Get
            Return Me.programNameField
        End Get
        Set
            Me.programNameField = value
        End Set
    End Property

    '''<remarks/>
    Public Property ContractorSystemIdentifiers() As ContractorSystemIdentifiers
        Get
            Return Me.contractorSystemIdentifiersField
        End Get
        Set
            Me.contractorSystemIdentifiersField = value
        End Set
    End Property

    '''<remarks/>
    Public Property ProgramSponsor() As ProgramSponsor
        Get
            Return Me.programSponsorField
        End Get
        Set
            Me.programSponsorField = value
        End Set
    End Property

    '''<remarks/>
    Public Property ProjectType() As ProjectType
        Get
            Return Me.projectTypeField
        End Get
        Set
            Me.projectTypeField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Title() As Title
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property

    '''<remarks/>
    Public Property ProjectStatus() As ProjectStatus
        Get
            Return Me.projectStatusField
        End Get
        Set
            Me.projectStatusField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Notes() As Notes
        Get
            Return Me.notesField
        End Get
        Set
            Me.notesField = value
        End Set
    End Property

    '''<remarks/>
    Public Property StartDate() As StartDate
        Get
            Return Me.startDateField
        End Get
        Set
            Me.startDateField = value
        End Set
    End Property

    '''<remarks/>
    Public Property CompleteDateEstimated() As CompleteDateEstimated
        Get
            Return Me.completeDateEstimatedField
        End Get
        Set
            Me.completeDateEstimatedField = value
        End Set
    End Property

    '''<remarks/>
    Public Property CompleteDateActual() As CompleteDateActual
        Get
            Return Me.completeDateActualField
        End Get
        Set
            Me.completeDateActualField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Hours() As Hours
        Get
            Return Me.hoursField
        End Get
        Set
            Me.hoursField = value
        End Set
    End Property

    '''<remarks/>
    Public Property FeeCost() As Cost
        Get
            Return Me.feeCostField
        End Get
        Set
            Me.feeCostField = value
        End Set
    End Property

    '''<remarks/>
    Public Property ProjectCost() As TotalCostType
        Get
            Return Me.projectCostField
        End Get
        Set
            Me.projectCostField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Incentives() As ProjectDetailsTypeIncentives
        Get
            Return Me.incentivesField
        End Get
        Set
            Me.incentivesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("EnergySavingsInfo")>
    Public Property EnergySavingsInfo() As EnergySavingsType()
        Get
            ' Like the other array getters, this may return Nothing when no elements were assigned
            ' or read, so callers should test for it before looping.
            Return Me.energySavingsInfoField
        End Get
        Set
            Me.energySavingsInfoField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("WaterSavingsInfo")>
    Public Property WaterSavingsInfo() As WaterSavingsType()
        Get
            Return Me.waterSavingsInfoField
        End Get
        Set
            Me.waterSavingsInfoField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Measures() As ProjectDetailsTypeMeasures
        Get
            Return Me.measuresField
        End Get
        Set
            Me.measuresField = value
        End Set
    End Property

    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Declared as an anonymous schema type with its own XmlRoot, so it can be serialized on its own as
''' a document rooted at ContractorSystemIdentifiers. Inside ProjectDetailsType it is written
''' through that class's property of the same name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
  System.SerializableAttribute(),
  System.Diagnostics.DebuggerStepThroughAttribute(),
  System.ComponentModel.DesignerCategoryAttribute("code"),
  System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09"),
  System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://hpxmlonline.com/2023/09", IsNullable:=False)>
Public Class ContractorSystemIdentifiers
    Inherits System.Object

    ''' <summary>
    ''' Each item becomes a repeated SystemIdentifiersInfo element directly inside
    ''' ContractorSystemIdentifiers, so the item count in the array equals the element count in the
    ''' XML.
    ''' </summary>
    Private systemIdentifiersInfoField() As SystemIdentifiersInfoType

    Private dataSourceField As DataSource

    ''' <summary>
    ''' This flag governs only this element's attribute, not the dataSource attributes of the
    ''' identifier items inside the array.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("SystemIdentifiersInfo")>
    Public Property SystemIdentifiersInfo() As SystemIdentifiersInfoType()
        Get
            Return Me.systemIdentifiersInfoField
        End Get
        Set
            Me.systemIdentifiersInfoField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Another anonymous type with its own root element. It pairs an EventType with a Date, and with
''' the dataSource attribute on the outer element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
  System.SerializableAttribute(),
  System.Diagnostics.DebuggerStepThroughAttribute(),
  System.ComponentModel.DesignerCategoryAttribute("code"),
  System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09"),
  System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://hpxmlonline.com/2023/09", IsNullable:=False)>
Public Class ProjectStatus
    Inherits System.Object

    ''' <summary>
    ''' Holds the EventType wrapper, which carries its own dataSource attribute separate from the
    ''' one on ProjectStatus.
    ''' </summary>
    Private eventTypeField As EventType

    ''' <summary>
    ''' Backs the property [Date], which needs brackets because Date is a Visual Basic keyword and
    ''' type name. The serializer still writes the element under the plain name Date.
    ''' </summary>
    Private dateField As HPXMLDate

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    '''<remarks/>
    Public Property EventType() As EventType
        Get
            Return Me.eventTypeField
        End Get
        Set
            Me.eventTypeField = value
        End Set
    End Property

    '''<remarks/>
    Public Property [Date]() As HPXMLDate
        Get
            ' Returns HPXMLDate, not the framework Date type, so the date rules of StartDate below
            ' do not apply here.
            Return Me.dateField
        End Get
        Set
            Me.dateField = value
        End Set
    End Property

    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' A simple-content element: the XmlText marking on Value makes the value the element's text, and
''' dataSource is its only attribute, so the element has no child elements. StartDate, the other
''' date classes, Hours, IndividualType, TelephoneTypeCode and EmailTypeCode follow the same layout.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
  System.SerializableAttribute(),
  System.Diagnostics.DebuggerStepThroughAttribute(),
  System.ComponentModel.DesignerCategoryAttribute("code"),
  System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class EventType
    Inherits System.Object

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' The value written as the element's text. If it is never assigned, it keeps the default of
    ''' EventType_simple.
    ''' </summary>
    Private valueField As EventType_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As EventType_simple
        Get
            ' Because of XmlText, this value is read from and written to the text between the
            ' EventType tags rather than to a named child element.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a calendar date as element text with an optional dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
  System.SerializableAttribute(),
  System.Diagnostics.DebuggerStepThroughAttribute(),
  System.ComponentModel.DesignerCategoryAttribute("code"),
  System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class StartDate
    Inherits System.Object

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Date is a value type, so an unset StartDate still holds Date.MinValue and is written as that
    ''' date rather than left out. Only leaving the StartDate reference Nothing in
    ''' ProjectDetailsType drops the element.
    ''' </summary>
    Private valueField As Date

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute(DataType:="date")>
    Public Property Value() As Date
        Get
            ' The DataType date marking writes only year, month and day: a Value carrying a 14:30
            ' time of day serializes without it, so the time part is lost on a round trip.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Same layout and date rules as StartDate; the class name becomes the XML type name the serializer
''' uses.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
  System.SerializableAttribute(),
  System.Diagnostics.DebuggerStepThroughAttribute(),
  System.ComponentModel.DesignerCategoryAttribute("code"),
  System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class CompleteDateEstimated
    Inherits System.Object

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Defaults to Date.MinValue, which is written out if the wrapper exists but Value is never
    ''' set.
    ''' </summary>
    Private valueField As Date

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute(DataType:="date")>
    Public Property Value() As Date
        Get
            ' Only the date part survives serialization, because of DataType date.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Same layout and date rules as StartDate and CompleteDateEstimated.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
  System.SerializableAttribute(),
  System.Diagnostics.DebuggerStepThroughAttribute(),
  System.ComponentModel.DesignerCategoryAttribute("code"),
  System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class CompleteDateActual
    Inherits System.Object

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Defaults to Date.MinValue when unset, like the other two date wrappers.
    ''' </summary>
    Private valueField As Date

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute(DataType:="date")>
    Public Property Value() As Date
        Get
            ' Any time of day on this value is dropped on output, because of DataType date.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a whole number of hours, held as text, together with the optional dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
  System.SerializableAttribute(),
  System.Diagnostics.DebuggerStepThroughAttribute(),
  System.ComponentModel.DesignerCategoryAttribute("code"),
  System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class Hours
    Inherits System.Object

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' A String rather than a numeric type, because DataType integer maps the schema's unbounded
    ''' integer to text. A value of 1200 is kept as the characters 1200, and this class neither
    ''' parses it nor checks its range.
    ''' </summary>
    Private valueField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute(DataType:="integer")>
    Public Property Value() As String
        Get
            ' Returns the raw text, so callers that need arithmetic must parse it themselves and
            ' handle Nothing or non-numeric input.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Simple-content wrapper whose text is an IndividualType_simple value, with the same optional
''' dataSource attribute as the other wrappers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
  System.SerializableAttribute(),
  System.Diagnostics.DebuggerStepThroughAttribute(),
  System.ComponentModel.DesignerCategoryAttribute("code"),
  System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class IndividualType
    Inherits System.Object

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' The value written as element text; if never assigned, it holds the default of
    ''' IndividualType_simple.
    ''' </summary>
    Private valueField As IndividualType_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As IndividualType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' One telephone entry: its type code, number, preferred-contact flag and telephone extension, plus
''' the shared extension element and dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
  SerializableAttribute(),
  System.Diagnostics.DebuggerStepThroughAttribute(),
  System.ComponentModel.DesignerCategoryAttribute("code"),
  System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class TelephoneInfoType
    Inherits System.Object

    ''' <summary>
    ''' The code lives in a TelephoneTypeCode wrapper, so it can carry its own dataSource attribute
    ''' separate from this entry's.
    ''' </summary>
    Private telephoneTypeField As TelephoneTypeCode

    Private telephoneNumberField As TelephoneNumber

    ''' <summary>
    ''' HPXMLBoolean rather than Boolean, so leaving it Nothing omits the element instead of writing
    ''' False.
    ''' </summary>
    Private preferredContactMethodField As HPXMLBoolean

    ''' <summary>
    ''' Distinct from extensionField below: TelephoneExtension becomes its own element, while
    ''' [extension] maps to an element named extension, so the two must not be merged.
    ''' </summary>
    Private telephoneExtensionField As TelephoneExtension

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Controls the attribute on this entry only; the nested TelephoneTypeCode keeps its own flag.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    '''<remarks/>
    Public Property TelephoneType() As TelephoneTypeCode
        Get
            Return Me.telephoneTypeField
        End Get
        Set
            Me.telephoneTypeField = value
        End Set
    End Property

    '''<remarks/>
    Public Property TelephoneNumber() As TelephoneNumber
        Get
            Return Me.telephoneNumberField
        End Get
        Set
            Me.telephoneNumberField = value
        End Set
    End Property

    '''<remarks/>
    Public Property PreferredContactMethod() As HPXMLBoolean
        Get
            Return Me.preferredContactMethodField
        End Get
        Set
            Me.preferredContactMethodField = value
        End Set
    End Property

    '''<remarks/>
    Public Property TelephoneExtension() As TelephoneExtension
        Get
            Return Me.telephoneExtensionField
        End Get
        Set
            Me.telephoneExtensionField = value
        End Set
    End Property

    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Simple-content wrapper whose text is a TelephoneTypeCode_simple value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
  SerializableAttribute(),
  System.Diagnostics.DebuggerStepThroughAttribute(),
  System.ComponentModel.DesignerCategoryAttribute("code"),
  System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class TelephoneTypeCode
    Inherits System.Object

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' The value written as element text; if never set, it keeps the default of
    ''' TelephoneTypeCode_simple.
    ''' </summary>
    Private valueField As TelephoneTypeCode_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As TelephoneTypeCode_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' One e-mail entry: its type code, address and preferred-contact flag, plus extension and
''' dataSource. Unlike TelephoneInfoType, it has no telephone-extension element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
  SerializableAttribute(),
  System.Diagnostics.DebuggerStepThroughAttribute(),
  System.ComponentModel.DesignerCategoryAttribute("code"),
  System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class EmailInfoType
    Inherits System.Object

    ''' <summary>
    ''' Held in an EmailTypeCode wrapper, so the code can carry its own dataSource attribute.
    ''' </summary>
    Private emailTypeField As EmailTypeCode

    Private emailAddressField As EmailAddress

    ''' <summary>
    ''' A Nothing value leaves the PreferredContactMethod element out of this entry's output.
    ''' </summary>
    Private preferredContactMethodField As HPXMLBoolean

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Starts False, so the entry's dataSource attribute is written only after this is set to True.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    '''<remarks/>
    Public Property EmailType() As EmailTypeCode
        Get
            Return Me.emailTypeField
        End Get
        Set
            Me.emailTypeField = value
        End Set
    End Property

    '''<remarks/>
    Public Property EmailAddress() As EmailAddress
        Get
            Return Me.emailAddressField
        End Get
        Set
            Me.emailAddressField = value
        End Set
    End Property

    '''<remarks/>
    Public Property PreferredContactMethod() As HPXMLBoolean
        Get
            Return Me.preferredContactMethodField
        End Get
        Set
            Me.preferredContactMethodField = value
        End Set
    End Property

    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Simple-content wrapper whose text is an EmailTypeCode_simple value, with the usual optional
''' dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
  SerializableAttribute(),
  System.Diagnostics.DebuggerStepThroughAttribute(),
  System.ComponentModel.DesignerCategoryAttribute("code"),
  System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class EmailTypeCode
    Inherits System.Object

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' The value written as element text; if never set, it holds the default of
    ''' EmailTypeCode_simple.
    ''' </summary>
    Private valueField As EmailTypeCode_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As EmailTypeCode_simple
        Get
            ' Because of XmlText, this value is the whole text content of the EmailType element.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class
