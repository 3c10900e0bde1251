' Data classes that XmlSerializer maps to and from elements of the service namespace named in each
' XmlType attribute. They cover building system inputs for cooling, HVAC distribution, hot water
' and solar generation, plus the classes that submit HPXML, submit an address, retrieve results
' and ask for labels, along with their results. Apart from one constructor, the classes hold only
' private fields behind get/set properties, so attributes and field types alone decide the XML
' shape. IsNullable members are written as nil elements when empty. Hidden Boolean ...Specified
' companions decide whether their partner element is written at all.
Imports System.Xml.Serialization
Imports HPXML.hesapi_v2

Namespace hesapi_v2
<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.2102.0"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 XmlType(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")> _
Partial Public Class building_inputsSystemsHvacCooling

    ''' <summary>
    ''' Nothing here means no cooling type was given; a set value is written using the enum's XML
    ''' name for that member.
    ''' </summary>
    Private typeField As System.Nullable(Of building_inputsSystemsHvacCoolingType)

    ''' <summary>
    ''' Nothing in this class ties this value to efficiency, so setting one never changes or checks
    ''' the other.
    ''' </summary>
    Private efficiency_methodField As System.Nullable(Of building_inputsSystemsHvacCoolingEfficiency_method)

    ''' <summary>
    ''' Single rather than Double, so a rating keeps only about seven significant digits.
    ''' </summary>
    Private efficiencyField As System.Nullable(Of Single)

    ''' <summary>
    ''' Any Integer is accepted, including 0 or negative values; no range is enforced before
    ''' serialization.
    ''' </summary>
    Private yearField As System.Nullable(Of Integer)

    ''' <summary>
    ''' With IsNullable set, XmlSerializer writes a Nothing value as an empty element flagged
    ''' xsi:nil="true" instead of leaving it out, and reading that element back gives Nothing. If
    ''' the element's text matches none of the enum's names, deserialization throws.
    ''' </summary>
    <XmlElement(IsNullable:=True)> _
    Public Property type() As System.Nullable(Of building_inputsSystemsHvacCoolingType)
        Get
            Return Me.typeField
        End Get
        Set(value As System.Nullable(Of building_inputsSystemsHvacCoolingType))
            Me.typeField = value
        End Set
    End Property

    ''' <summary>
    ''' When reading, an absent element also leaves Nothing, so after a round trip a missing element
    ''' and a nil one look the same to callers.
    ''' </summary>
    <XmlElement(IsNullable:=True)> _
    Public Property efficiency_method() As System.Nullable(Of building_inputsSystemsHvacCoolingEfficiency_method)
        Get
            Return Me.efficiency_methodField
        End Get
        Set(value As System.Nullable(Of building_inputsSystemsHvacCoolingEfficiency_method))
            Me.efficiency_methodField = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property efficiency() As System.Nullable(Of Single)
        Get
            ' The stored Nullable is returned as is; callers should test HasValue first, because
            ' reading .Value on Nothing throws InvalidOperationException.
            Return Me.efficiencyField
        End Get
        Set(value As System.Nullable(Of Single))
            Me.efficiencyField = value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores whatever it is given, so a year of 0 is written as 0, not as nil.
    ''' </summary>
    <XmlElement(IsNullable:=True)> _
    Public Property year() As System.Nullable(Of Integer)
        Get
            Return Me.yearField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.yearField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.2102.0"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 XmlType(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")> _
Partial Public Class building_inputsSystemsHvacHvac_distribution

    ''' <summary>
    ''' Nullable enum; Nothing is sent as a nil name element rather than being dropped.
    ''' </summary>
    Private nameField As System.Nullable(Of building_inputsSystemsHvacHvac_distributionName)

    Private locationField As System.Nullable(Of building_inputsSystemsHvacHvac_distributionLocation)

    ''' <summary>
    ''' A whole-number Integer, so fractional values cannot be held, and the setter keeps
    ''' out-of-range input: 150 or -1 is stored and written unchanged.
    ''' </summary>
    Private fractionField As System.Nullable(Of Integer)

    ''' <summary>
    ''' Typed Integer, not Boolean, so it serializes as a number, and any Integer besides 0 or 1
    ''' passes through untouched.
    ''' </summary>
    Private insulatedField As System.Nullable(Of Integer)

    ''' <summary>
    ''' Same Integer typing as insulated; the class does not keep the two consistent with each other
    ''' or with fraction.
    ''' </summary>
    Private sealedField As System.Nullable(Of Integer)

    ''' <summary>
    ''' No property in this class has a Specified companion, so all five elements are always
    ''' written, and a freshly created instance serializes as five nil elements.
    ''' </summary>
    <XmlElement(IsNullable:=True)> _
    Public Property name() As System.Nullable(Of building_inputsSystemsHvacHvac_distributionName)
        Get
            Return Me.nameField
        End Get
        Set(value As System.Nullable(Of building_inputsSystemsHvacHvac_distributionName))
            Me.nameField = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property location() As System.Nullable(Of building_inputsSystemsHvacHvac_distributionLocation)
        Get
            Return Me.locationField
        End Get
        Set(value As System.Nullable(Of building_inputsSystemsHvacHvac_distributionLocation))
            Me.locationField = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property fraction() As System.Nullable(Of Integer)
        Get
            Return Me.fractionField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.fractionField = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property insulated() As System.Nullable(Of Integer)
        Get
            Return Me.insulatedField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.insulatedField = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property sealed() As System.Nullable(Of Integer)
        Get
            Return Me.sealedField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.sealedField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.2102.0"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 XmlType(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")> _
Partial Public Class building_inputsSystemsDomestic_hot_water

    ''' <summary>
    ''' Every field in this class is a Nullable value type, so Nothing is the starting state of each
    ''' one.
    ''' </summary>
    Private categoryField As System.Nullable(Of building_inputsSystemsDomestic_hot_waterCategory)

    Private typeField As System.Nullable(Of building_inputsSystemsDomestic_hot_waterType)

    ''' <summary>
    ''' Nothing is written as nil, so the receiver sees the fuel element present but empty rather
    ''' than missing.
    ''' </summary>
    Private fuel_primaryField As System.Nullable(Of building_inputsSystemsDomestic_hot_waterFuel_primary)

    ''' <summary>
    ''' Nothing in this class links this value to energy_factor; each is stored and sent
    ''' independently.
    ''' </summary>
    Private efficiency_methodField As System.Nullable(Of building_inputsSystemsDomestic_hot_waterEfficiency_method)

    Private yearField As System.Nullable(Of Integer)

    ''' <summary>
    ''' Single precision, with the same nil handling as the other nullable inputs.
    ''' </summary>
    Private energy_factorField As System.Nullable(Of Single)

    ''' <summary>
    ''' With no Specified flags here, a new instance writes all six elements as nil.
    ''' </summary>
    <XmlElement(IsNullable:=True)> _
    Public Property category() As System.Nullable(Of building_inputsSystemsDomestic_hot_waterCategory)
        Get
            Return Me.categoryField
        End Get
        Set(value As System.Nullable(Of building_inputsSystemsDomestic_hot_waterCategory))
            Me.categoryField = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property type() As System.Nullable(Of building_inputsSystemsDomestic_hot_waterType)
        Get
            Return Me.typeField
        End Get
        Set(value As System.Nullable(Of building_inputsSystemsDomestic_hot_waterType))
            Me.typeField = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property fuel_primary() As System.Nullable(Of building_inputsSystemsDomestic_hot_waterFuel_primary)
        Get
            Return Me.fuel_primaryField
        End Get
        Set(value As System.Nullable(Of building_inputsSystemsDomestic_hot_waterFuel_primary))
            Me.fuel_primaryField = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property efficiency_method() As System.Nullable(Of building_inputsSystemsDomestic_hot_waterEfficiency_method)
        Get
            Return Me.efficiency_methodField
        End Get
        Set(value As System.Nullable(Of building_inputsSystemsDomestic_hot_waterEfficiency_method))
            Me.efficiency_methodField = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property year() As System.Nullable(Of Integer)
        Get
            Return Me.yearField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.yearField = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property energy_factor() As System.Nullable(Of Single)
        Get
            Return Me.energy_factorField
        End Get
        Set(value As System.Nullable(Of Single))
            Me.energy_factorField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.2102.0"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 XmlType(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")> _
Partial Public Class building_inputsSystemsGeneration

    ''' <summary>
    ''' Reference-typed and not marked IsNullable, so a Nothing value makes XmlSerializer omit the
    ''' solar_electric element entirely. An absent element leaves the field Nothing after reading,
    ''' so code reading the nested fields must check for Nothing first.
    ''' </summary>
    Private solar_electricField As building_inputsSystemsGenerationSolar_electric

    ''' <summary>
    ''' Returns the same instance it stores, so changes made through the result show up in this
    ''' object's output.
    ''' </summary>
    Public Property solar_electric() As building_inputsSystemsGenerationSolar_electric
        Get
            Return Me.solar_electricField
        End Get
        Set(value As building_inputsSystemsGenerationSolar_electric)
            Me.solar_electricField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.2102.0"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 XmlType(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")> _
Partial Public Class building_inputsSystemsGenerationSolar_electric

    ''' <summary>
    ''' Every nullable field in this class has a Boolean partner. XmlSerializer writes the element
    ''' only when that partner is True, and then writes nil if the value is Nothing.
    ''' </summary>
    Private capacity_knownField As System.Nullable(Of Integer)

    ''' <summary>
    ''' The capacity_known setter does not touch this flag. Assigning a value leaves it False, so
    ''' the element stays out of the output until the caller also sets capacity_knownSpecified.
    ''' </summary>
    Private capacity_knownFieldSpecified As Boolean

    ''' <summary>
    ''' Single precision; only written when system_capacityFieldSpecified is True.
    ''' </summary>
    Private system_capacityField As System.Nullable(Of Single)

    Private system_capacityFieldSpecified As Boolean

    ''' <summary>
    ''' Integer panel count; no check that it is positive.
    ''' </summary>
    Private num_panelsField As System.Nullable(Of Integer)

    Private num_panelsFieldSpecified As Boolean

    Private yearField As System.Nullable(Of Integer)

    Private yearFieldSpecified As Boolean

    ''' <summary>
    ''' Nullable enum under the same Specified rule as the fields above it.
    ''' </summary>
    Private array_azimuthField As System.Nullable(Of building_inputsSystemsGenerationSolar_electricArray_azimuth)

    Private array_azimuthFieldSpecified As Boolean

    ''' <summary>
    ''' IsNullable plus a Specified flag gives three outcomes: flag False omits the element, flag
    ''' True with Nothing writes nil, and flag True with a value writes that value.
    ''' </summary>
    <XmlElement(IsNullable:=True)> _
    Public Property capacity_known() As System.Nullable(Of Integer)
        Get
            Return Me.capacity_knownField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.capacity_knownField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag out of the XML. XmlSerializer still finds it by its name pattern,
    ''' uses it when writing, and sets it True when it reads the partner element.
    ''' </summary>
    <XmlIgnore()> _
    Public Property capacity_knownSpecified() As Boolean
        Get
            Return Me.capacity_knownFieldSpecified
        End Get
        Set(value As Boolean)
            Me.capacity_knownFieldSpecified = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property system_capacity() As System.Nullable(Of Single)
        Get
            Return Me.system_capacityField
        End Get
        Set(value As System.Nullable(Of Single))
            Me.system_capacityField = value
        End Set
    End Property

    ''' <summary>
    ''' The flags are independent of the values, so copying only the values from one instance to
    ''' another drops those elements on the next serialization.
    ''' </summary>
    <XmlIgnore()> _
    Public Property system_capacitySpecified() As Boolean
        Get
            Return Me.system_capacityFieldSpecified
        End Get
        Set(value As Boolean)
            Me.system_capacityFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Example: num_panels = 12 with num_panelsSpecified left False produces no num_panels element;
    ''' setting the flag True writes 12.
    ''' </summary>
    <XmlElement(IsNullable:=True)> _
    Public Property num_panels() As System.Nullable(Of Integer)
        Get
            Return Me.num_panelsField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.num_panelsField = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property num_panelsSpecified() As Boolean
        Get
            Return Me.num_panelsFieldSpecified
        End Get
        Set(value As Boolean)
            Me.num_panelsFieldSpecified = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property year() As System.Nullable(Of Integer)
        Get
            Return Me.yearField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.yearField = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property yearSpecified() As Boolean
        Get
            Return Me.yearFieldSpecified
        End Get
        Set(value As Boolean)
            Me.yearFieldSpecified = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property array_azimuth() As System.Nullable(Of building_inputsSystemsGenerationSolar_electricArray_azimuth)
        Get
            Return Me.array_azimuthField
        End Get
        Set(value As System.Nullable(Of building_inputsSystemsGenerationSolar_electricArray_azimuth))
            Me.array_azimuthField = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property array_azimuthSpecified() As Boolean
        Get
            Return Me.array_azimuthFieldSpecified
        End Get
        Set(value As Boolean)
            Me.array_azimuthFieldSpecified = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.2102.0"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 XmlType(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")> _
Partial Public Class submit_hpxml_inputs

    ''' <summary>
    ''' These four strings have no IsNullable, so Nothing omits the element, while an empty string
    ''' writes an empty element; the two reach the receiver differently.
    ''' </summary>
    Private session_tokenField As String

    ''' <summary>
    ''' Serialized as ordinary element text next to session_token; this class applies no masking or
    ''' encoding of its own.
    ''' </summary>
    Private user_keyField As String

    ''' <summary>
    ''' Kept as a String, so an identifier containing letters or leading zeros is sent exactly as
    ''' assigned.
    ''' </summary>
    Private hpxml_building_idField As String

    ''' <summary>
    ''' If this string holds XML markup, XmlSerializer escapes characters such as &lt; and &amp;.
    ''' The markup then travels as the text content of this one element, not as nested elements, and
    ''' reading it back restores the original text.
    ''' </summary>
    Private hpxmlField As String

    Public Property session_token() As String
        Get
            Return Me.session_tokenField
        End Get
        Set(value As String)
            Me.session_tokenField = value
        End Set
    End Property

    Public Property user_key() As String
        Get
            Return Me.user_keyField
        End Get
        Set(value As String)
            Me.user_keyField = value
        End Set
    End Property

    Public Property hpxml_building_id() As String
        Get
            Return Me.hpxml_building_idField
        End Get
        Set(value As String)
            Me.hpxml_building_idField = value
        End Set
    End Property

    Public Property hpxml() As String
        Get
            Return Me.hpxmlField
        End Get
        Set(value As String)
            Me.hpxmlField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.2102.0"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 XmlType(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")> _
Partial Public Class submit_hpxml_inputs_result

    ''' <summary>
    ''' Plain Integer with no Specified flag, so a result lacking building_id leaves 0, which cannot
    ''' be told apart from an id of 0.
    ''' </summary>
    Private building_idField As Integer

    ''' <summary>
    ''' Non-nullable enum. If the element is absent, the field keeps the enum's zero value,
    ''' whichever member that is.
    ''' </summary>
    Private resultField As submit_hpxml_inputs_resultResult

    ''' <summary>
    ''' Nothing when the element is absent, so callers must check for Nothing before using the text.
    ''' </summary>
    Private messageField As String

    Public Property building_id() As Integer
        Get
            Return Me.building_idField
        End Get
        Set(value As Integer)
            Me.building_idField = value
        End Set
    End Property

    Public Property result() As submit_hpxml_inputs_resultResult
        Get
            Return Me.resultField
        End Get
        Set(value As submit_hpxml_inputs_resultResult)
            Me.resultField = value
        End Set
    End Property

    Public Property message() As String
        Get
            Return Me.messageField
        End Get
        Set(value As String)
            Me.messageField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.2102.0"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 XmlType(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")> _
Partial Public Class building_address

    Private session_tokenField As String

    Private user_keyField As String

    Private addressField As String

    Private cityField As String

    ''' <summary>
    ''' Non-nullable enum with no Specified flag, so it is always written, and a new instance sends
    ''' the enum's zero member unless the caller sets it.
    ''' </summary>
    Private stateField As building_addressState

    ''' <summary>
    ''' A String, so a value such as "01234" keeps its leading zero, which an Integer would turn
    ''' into 1234.
    ''' </summary>
    Private zip_codeField As String

    ''' <summary>
    ''' Like state, always written; leaving it unset sends the enum's zero member.
    ''' </summary>
    Private assessment_typeField As building_addressAssessment_type

    Private external_building_idField As String

    Public Property session_token() As String
        Get
            Return Me.session_tokenField
        End Get
        Set(value As String)
            Me.session_tokenField = value
        End Set
    End Property

    Public Property user_key() As String
        Get
            Return Me.user_keyField
        End Get
        Set(value As String)
            Me.user_keyField = value
        End Set
    End Property

    Public Property address() As String
        Get
            Return Me.addressField
        End Get
        Set(value As String)
            Me.addressField = value
        End Set
    End Property

    Public Property city() As String
        Get
            Return Me.cityField
        End Get
        Set(value As String)
            Me.cityField = value
        End Set
    End Property

    Public Property state() As building_addressState
        Get
            Return Me.stateField
        End Get
        Set(value As building_addressState)
            Me.stateField = value
        End Set
    End Property

    Public Property zip_code() As String
        Get
            Return Me.zip_codeField
        End Get
        Set(value As String)
            Me.zip_codeField = value
        End Set
    End Property

    Public Property assessment_type() As building_addressAssessment_type
        Get
            Return Me.assessment_typeField
        End Get
        Set(value As building_addressAssessment_type)
            Me.assessment_typeField = value
        End Set
    End Property

    ''' <summary>
    ''' The one string in this class marked IsNullable. Nothing is written as a nil element, while
    ''' Nothing in address or city drops the element.
    ''' </summary>
    <XmlElement(IsNullable:=True)> _
    Public Property external_building_id() As String
        Get
            Return Me.external_building_idField
        End Get
        Set(value As String)
            Me.external_building_idField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.2102.0"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 XmlType(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")> _
Partial Public Class submit_address_result

    ''' <summary>
    ''' Same shape as submit_hpxml_inputs_result but a separate type with its own result enum, so
    ''' neither can be assigned to the other without conversion.
    ''' </summary>
    Private building_idField As Integer

    Private resultField As submit_address_resultResult

    Private messageField As String

    Public Property building_id() As Integer
        Get
            Return Me.building_idField
        End Get
        Set(value As Integer)
            Me.building_idField = value
        End Set
    End Property

    Public Property result() As submit_address_resultResult
        Get
            Return Me.resultField
        End Get
        Set(value As submit_address_resultResult)
            Me.resultField = value
        End Set
    End Property

    Public Property message() As String
        Get
            Return Me.messageField
        End Get
        Set(value As String)
            Me.messageField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.2102.0"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 XmlType(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")> _
Partial Public Class retrieve_results

    Private session_tokenField As String

    Private user_keyField As String

    ''' <summary>
    ''' Always written because it has no Specified flag, so an unset id goes out as 0.
    ''' </summary>
    Private building_idField As Integer

    ''' <summary>
    ''' Four optional filters follow, each a non-nullable enum with a Specified flag. Unlike the
    ''' solar fields, they have no nil form, so each filter is either written with a value or left
    ''' out.
    ''' </summary>
    Private period_typeField As retrieve_resultsPeriod_type

    ''' <summary>
    ''' Example: period_type set while period_typeSpecified is still False means the output has no
    ''' period_type element at all.
    ''' </summary>
    Private period_typeFieldSpecified As Boolean

    Private period_numberField As retrieve_resultsPeriod_number

    Private period_numberFieldSpecified As Boolean

    ''' <summary>
    ''' Omitted unless resource_typeFieldSpecified is True, whatever value is stored here.
    ''' </summary>
    Private resource_typeField As retrieve_resultsResource_type

    Private resource_typeFieldSpecified As Boolean

    Private end_useField As retrieve_resultsEnd_use

    Private end_useFieldSpecified As Boolean

    Public Property session_token() As String
        Get
            Return Me.session_tokenField
        End Get
        Set(value As String)
            Me.session_tokenField = value
        End Set
    End Property

    Public Property user_key() As String
        Get
            Return Me.user_keyField
        End Get
        Set(value As String)
            Me.user_keyField = value
        End Set
    End Property

    Public Property building_id() As Integer
        Get
            Return Me.building_idField
        End Get
        Set(value As Integer)
            Me.building_idField = value
        End Set
    End Property

    Public Property period_type() As retrieve_resultsPeriod_type
        Get
            Return Me.period_typeField
        End Get
        Set(value As retrieve_resultsPeriod_type)
            Me.period_typeField = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property period_typeSpecified() As Boolean
        Get
            Return Me.period_typeFieldSpecified
        End Get
        Set(value As Boolean)
            Me.period_typeFieldSpecified = value
        End Set
    End Property

    Public Property period_number() As retrieve_resultsPeriod_number
        Get
            Return Me.period_numberField
        End Get
        Set(value As retrieve_resultsPeriod_number)
            Me.period_numberField = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property period_numberSpecified() As Boolean
        Get
            Return Me.period_numberFieldSpecified
        End Get
        Set(value As Boolean)
            Me.period_numberFieldSpecified = value
        End Set
    End Property

    Public Property resource_type() As retrieve_resultsResource_type
        Get
            Return Me.resource_typeField
        End Get
        Set(value As retrieve_resultsResource_type)
            Me.resource_typeField = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property resource_typeSpecified() As Boolean
        Get
            Return Me.resource_typeFieldSpecified
        End Get
        Set(value As Boolean)
            Me.resource_typeFieldSpecified = value
        End Set
    End Property

    Public Property end_use() As retrieve_resultsEnd_use
        Get
            Return Me.end_useField
        End Get
        Set(value As retrieve_resultsEnd_use)
            Me.end_useField = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property end_useSpecified() As Boolean
        Get
            Return Me.end_useFieldSpecified
        End Get
        Set(value As Boolean)
            Me.end_useFieldSpecified = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.2102.0"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 XmlType(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")> _
Partial Public Class building_configuration_result

    ''' <summary>
    ''' Plain Integer, so an absent id element reads back as 0.
    ''' </summary>
    Private idField As Integer

    ''' <summary>
    ''' Nullable with IsNullable, so a missing configuration id is written as nil instead of 0.
    ''' </summary>
    Private building_configuration_idField As System.Nullable(Of Integer)

    Private calc_resultsField() As building_configuration_resultCalc_results

    Public Property id() As Integer
        Get
            Return Me.idField
        End Get
        Set(value As Integer)
            Me.idField = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property building_configuration_id() As System.Nullable(Of Integer)
        Get
            Return Me.building_configuration_idField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.building_configuration_idField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlElement on an array flattens it: each entry is written as its own calc_results element
    ''' directly under the parent, with no wrapper. Three entries give three sibling calc_results
    ''' elements, and reading gathers every such sibling back into the array.
    ''' </summary>
    <XmlElement("calc_results")> _
    Public Property calc_results() As building_configuration_resultCalc_results()
        Get
            ' Returns the stored array itself, so changing an entry through the returned reference
            ' changes this object's contents.
            Return Me.calc_resultsField
        End Get
        Set(value As building_configuration_resultCalc_results())
            Me.calc_resultsField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.2102.0"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 XmlType(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")> _
Partial Public Class building_configuration_resultCalc_results

    ''' <summary>
    ''' Single-precision amount; it is meaningful only together with the units and tag fields of the
    ''' same entry.
    ''' </summary>
    Private quantityField As System.Nullable(Of Single)

    ''' <summary>
    ''' Each entry carries its own period, end-use, resource and units tags, and any of them may be
    ''' nil, so consumers must not assume they are filled.
    ''' </summary>
    Private period_typeField As System.Nullable(Of building_configuration_resultCalc_resultsPeriod_type)

    Private period_numberField As System.Nullable(Of building_configuration_resultCalc_resultsPeriod_number)

    Private end_useField As System.Nullable(Of building_configuration_resultCalc_resultsEnd_use)

    Private resource_typeField As System.Nullable(Of building_configuration_resultCalc_resultsResource_type)

    ''' <summary>
    ''' Nullable enum; Nothing is written as nil.
    ''' </summary>
    Private unitsField As System.Nullable(Of building_configuration_resultCalc_resultsUnits)

    <XmlElement(IsNullable:=True)> _
    Public Property quantity() As System.Nullable(Of Single)
        Get
            Return Me.quantityField
        End Get
        Set(value As System.Nullable(Of Single))
            Me.quantityField = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property period_type() As System.Nullable(Of building_configuration_resultCalc_resultsPeriod_type)
        Get
            Return Me.period_typeField
        End Get
        Set(value As System.Nullable(Of building_configuration_resultCalc_resultsPeriod_type))
            Me.period_typeField = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property period_number() As System.Nullable(Of building_configuration_resultCalc_resultsPeriod_number)
        Get
            Return Me.period_numberField
        End Get
        Set(value As System.Nullable(Of building_configuration_resultCalc_resultsPeriod_number))
            Me.period_numberField = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property end_use() As System.Nullable(Of building_configuration_resultCalc_resultsEnd_use)
        Get
            Return Me.end_useField
        End Get
        Set(value As System.Nullable(Of building_configuration_resultCalc_resultsEnd_use))
            Me.end_useField = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property resource_type() As System.Nullable(Of building_configuration_resultCalc_resultsResource_type)
        Get
            Return Me.resource_typeField
        End Get
        Set(value As System.Nullable(Of building_configuration_resultCalc_resultsResource_type))
            Me.resource_typeField = value
        End Set
    End Property

    <XmlElement(IsNullable:=True)> _
    Public Property units() As System.Nullable(Of building_configuration_resultCalc_resultsUnits)
        Get
            Return Me.unitsField
        End Get
        Set(value As System.Nullable(Of building_configuration_resultCalc_resultsUnits))
            Me.unitsField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.2102.0"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 XmlType(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")> _
Partial Public Class building_label

    Private session_tokenField As String

    Private user_keyField As String

    Private building_idField As Integer

    ''' <summary>
    ''' Integer, not Boolean; any Integer is accepted, and it is sent only when
    ''' force_regenerateFieldSpecified is True.
    ''' </summary>
    Private force_regenerateField As Integer

    Private force_regenerateFieldSpecified As Boolean

    ''' <summary>
    ''' Has no Specified partner, so it is always serialized, as the text true or false.
    ''' </summary>
    Private is_finalField As Boolean

    ''' <summary>
    ''' Starts is_final at False, so a new instance is written with is_final false unless the caller
    ''' changes it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.is_finalField = False
    End Sub

    Public Property session_token() As String
        Get
            Return Me.session_tokenField
        End Get
        Set(value As String)
            Me.session_tokenField = value
        End Set
    End Property

    Public Property user_key() As String
        Get
            Return Me.user_keyField
        End Get
        Set(value As String)
            Me.user_keyField = value
        End Set
    End Property

    Public Property building_id() As Integer
        Get
            Return Me.building_idField
        End Get
        Set(value As Integer)
            Me.building_idField = value
        End Set
    End Property

    Public Property force_regenerate() As Integer
        Get
            Return Me.force_regenerateField
        End Get
        Set(value As Integer)
            Me.force_regenerateField = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property force_regenerateSpecified() As Boolean
        Get
            Return Me.force_regenerateFieldSpecified
        End Get
        Set(value As Boolean)
            Me.force_regenerateFieldSpecified = value
        End Set
    End Property

    Public Property is_final() As Boolean
        Get
            Return Me.is_finalField
        End Get
        Set(value As Boolean)
            Me.is_finalField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.2102.0"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 XmlType(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")> _
Partial Public Class building_label_result

    Private resultField As building_label_resultResult

    Private messageField As String

    ''' <summary>
    ''' Nothing on a new instance, so code that loops over file must handle Nothing.
    ''' </summary>
    Private fileField() As building_label_resultFile

    Public Property result() As building_label_resultResult
        Get
            Return Me.resultField
        End Get
        Set(value As building_label_resultResult)
            Me.resultField = value
        End Set
    End Property

    Public Property message() As String
        Get
            Return Me.messageField
        End Get
        Set(value As String)
            Me.messageField = value
        End Set
    End Property

    ''' <summary>
    ''' Flattened like calc_results: every entry becomes its own file element under the parent.
    ''' </summary>
    <XmlElement("file")> _
    Public Property file() As building_label_resultFile()
        Get
            Return Me.fileField
        End Get
        Set(value As building_label_resultFile())
            Me.fileField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.2102.0"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 XmlType(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")> _
Partial Public Class building_label_resultFile

    ''' <summary>
    ''' Non-nullable enum, always written, and holding the enum's zero value if never set.
    ''' </summary>
    Private typeField As building_label_resultFileType

    ''' <summary>
    ''' Plain string with no IsNullable, so Nothing omits the url element.
    ''' </summary>
    Private urlField As String

    Public Property type() As building_label_resultFileType
        Get
            Return Me.typeField
        End Get
        Set(value As building_label_resultFileType)
            Me.typeField = value
        End Set
    End Property

    Public Property url() As String
        Get
            Return Me.urlField
        End Get
        Set(value As String)
            Me.urlField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.2102.0"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 XmlType(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")> _
Partial Public Class custom_building_label

    Private session_tokenField As String

    Private user_keyField As String

    ''' <summary>
    ''' Both building ids are plain Integers with no Specified flag, so each is always written and
    ''' defaults to 0.
    ''' </summary>
    Private base_building_idField As Integer

    Private custom_building_idField As Integer

    ''' <summary>
    ''' Same Integer-plus-Specified pattern as building_label. This class has no is_final member, so
    ''' none is written.
    ''' </summary>
    Private force_regenerateField As Integer

    Private force_regenerateFieldSpecified As Boolean

    Public Property session_token() As String
        Get
            Return Me.session_tokenField
        End Get
        Set(value As String)
            Me.session_tokenField = value
        End Set
    End Property

    Public Property user_key() As String
        Get
            Return Me.user_keyField
        End Get
        Set(value As String)
            Me.user_keyField = value
        End Set
    End Property

    Public Property base_building_id() As Integer
        Get
            Return Me.base_building_idField
        End Get
        Set(value As Integer)
            Me.base_building_idField = value
        End Set
    End Property

    Public Property custom_building_id() As Integer
        Get
            Return Me.custom_building_idField
        End Get
        Set(value As Integer)
            Me.custom_building_idField = value
        End Set
    End Property

    Public Property force_regenerate() As Integer
        Get
            Return Me.force_regenerateField
        End Get
        Set(value As Integer)
            Me.force_regenerateField = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property force_regenerateSpecified() As Boolean
        Get
            Return Me.force_regenerateFieldSpecified
        End Get
        Set(value As Boolean)
            Me.force_regenerateFieldSpecified = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.2102.0"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 XmlType(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")> _
Partial Public Class custom_building_label_result

    ''' <summary>
    ''' Parallels building_label_result, but it and its file type are distinct classes, so instances
    ''' are not interchangeable.
    ''' </summary>
    Private resultField As custom_building_label_resultResult

    Private messageField As String

    Private fileField() As custom_building_label_resultFile

    Public Property result() As custom_building_label_resultResult
        Get
            Return Me.resultField
        End Get
        Set(value As custom_building_label_resultResult)
            Me.resultField = value
        End Set
    End Property

    Public Property message() As String
        Get
            Return Me.messageField
        End Get
        Set(value As String)
            Me.messageField = value
        End Set
    End Property

    ''' <summary>
    ''' Flattened into repeated file elements; Nothing until assigned or read.
    ''' </summary>
    <XmlElement("file")> _
    Public Property file() As custom_building_label_resultFile()
        Get
            Return Me.fileField
        End Get
        Set(value As custom_building_label_resultFile())
            Me.fileField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.2102.0"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 XmlType(AnonymousType:=True, [Namespace]:="http://hesapi.labworks.org/st_api/serve")> _
Partial Public Class custom_building_label_resultFile

    ''' <summary>
    ''' Always written; an unset value sends the enum's zero member.
    ''' </summary>
    Private typeField As custom_building_label_resultFileType

    ''' <summary>
    ''' Omitted from the output when Nothing, since it is not marked IsNullable.
    ''' </summary>
    Private urlField As String

    Public Property type() As custom_building_label_resultFileType
        Get
            Return Me.typeField
        End Get
        Set(value As custom_building_label_resultFileType)
            Me.typeField = value
        End Set
    End Property

    Public Property url() As String
        Get
            Return Me.urlField
        End Get
        Set(value As String)
            Me.urlField = value
        End Set
    End Property
End Class
End Namespace
