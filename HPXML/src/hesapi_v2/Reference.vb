' Defines the data classes that XmlSerializer turns into request and response elements for a
' building-scoring web service, all placed in one XML namespace as anonymous types. Request
' classes such as get_session_token, building_info, buildings_by_id and building hold what a
' caller fills in. Result classes such as label_result, buildings_by_id_result and
' calculate_result hold what comes back. Most requests share session_token and user_key members,
' and get_session_token_result is the only type here that returns a session token string. The
' classes only store values and check nothing: ranges, formats and required fields are left to
' whoever builds or reads the XML. Option Strict Off lets code that uses these classes rely on
' implicit narrowing conversions, while Option Explicit On still requires every variable to be
' declared.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace hesapi_v2
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class building_info
        
        ''' <summary>
        ''' Request for one building: session_token and user_key identify the caller and building_id
        ''' picks the record. Because the type is anonymous in the service namespace, each property
        ''' is written as a child element whose name matches the property exactly, so renaming a
        ''' property changes the XML contract.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' building_id is a plain Integer with no Specified flag beside it, so an unset value still
        ''' travels as 0 instead of being left out; set it before sending.
        ''' </summary>
        Private building_idField As Integer
        
        '''<remarks/>
        Public Property session_token() As String
            Get
                ' Getters return the stored reference directly, so a token that was never assigned
                ' reads back as Nothing, not an empty string.
                Return Me.session_tokenField
            End Get
            Set
                ' The setter stores the value unchanged, with no trimming or null check; a Nothing
                ' token is simply left out when the object is serialized.
                Me.session_tokenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property user_key() As String
            Get
                Return Me.user_keyField
            End Get
            Set
                ' A user_key left as Nothing is omitted from the XML rather than sent as an empty
                ' element, so the receiving side sees it as missing.
                Me.user_keyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property building_id() As Integer
            Get
                Return Me.building_idField
            End Get
            Set
                Me.building_idField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class retrieve_recommendations_result
        
        ''' <summary>
        ''' Response with the building's address fields, a carbon figure and two lists of repair
        ''' items; all of it is filled by deserialization and nothing here is computed.
        ''' </summary>
        Private addressField As String
        
        Private cityField As String
        
        ''' <summary>
        ''' state is a String here, while label_result uses a dedicated label_resultState type for
        ''' its state, so values from the two results cannot be assigned to each other without
        ''' conversion.
        ''' </summary>
        Private stateField As String
        
        Private zip_codeField As String
        
        ''' <summary>
        ''' carbon_savings is a Single, so it keeps only about seven significant digits; a value
        ''' such as 12345.678 reads back as about 12345.68.
        ''' </summary>
        Private carbon_savingsField As Single
        
        ''' <summary>
        ''' repair_now and repair_later use separate classes with identical members and no shared
        ''' base, so code that handles both lists has to treat them as two distinct types.
        ''' </summary>
        Private repair_nowField() As retrieve_recommendations_resultRepair_now
        
        Private repair_laterField() As retrieve_recommendations_resultRepair_later
        
        '''<remarks/>
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property city() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property state() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property zip_code() As String
            Get
                Return Me.zip_codeField
            End Get
            Set
                Me.zip_codeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property carbon_savings() As Single
            Get
                Return Me.carbon_savingsField
            End Get
            Set
                Me.carbon_savingsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("repair_now")>  _
        Public Property repair_now() As retrieve_recommendations_resultRepair_now()
            Get
                ' The named XmlElementAttribute makes the array flat: each item is a repeated
                ' repair_now element directly under the result, with no wrapper element. A Nothing
                ' array writes no elements at all, so check for Nothing before looping.
                Return Me.repair_nowField
            End Get
            Set
                ' The setter keeps the array reference it is given, so later changes the caller
                ' makes to that array show through this property.
                Me.repair_nowField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("repair_later")>  _
        Public Property repair_later() As retrieve_recommendations_resultRepair_later()
            Get
                ' Same flat layout as repair_now, matched on repair_later element names; an item
                ' written under the other name would not land in this list.
                Return Me.repair_laterField
            End Get
            Set
                Me.repair_laterField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class retrieve_recommendations_resultRepair_now
        
        ''' <summary>
        ''' One recommended improvement. savings is an Integer, so a fractional amount such as 12.5
        ''' in the XML makes deserialization fail instead of being rounded.
        ''' </summary>
        Private descriptionField As String
        
        Private savingsField As Integer
        
        '''<remarks/>
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property savings() As Integer
            Get
                ' An item whose savings element is missing reads back as 0, which looks the same
                ' as a recorded saving of zero.
                Return Me.savingsField
            End Get
            Set
                Me.savingsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class retrieve_recommendations_resultRepair_later
        
        ''' <summary>
        ''' Has the same members as retrieve_recommendations_resultRepair_now, but the serializer
        ''' binds it only to repair_later elements, so a change to one class does not carry over to
        ''' the other.
        ''' </summary>
        Private descriptionField As String
        
        Private savingsField As Integer
        
        '''<remarks/>
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property savings() As Integer
            Get
                Return Me.savingsField
            End Get
            Set
                Me.savingsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class calculate_result
        
        ''' <summary>
        ''' Calculation response: result holds the structured outcome in its own type, message holds
        ''' text, and validate_inputs_results holds any input checks reported with it.
        ''' </summary>
        Private resultField As calculate_resultResult
        
        ''' <summary>
        ''' message is plain text with no structure imposed here; it is Nothing when the element is
        ''' absent.
        ''' </summary>
        Private messageField As String
        
        Private validate_inputs_resultsField() As validate_inputs_results
        
        '''<remarks/>
        Public Property result() As calculate_resultResult
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("validate_inputs_results")>  _
        Public Property validate_inputs_results() As validate_inputs_results()
            Get
                ' Flat array of repeated validate_inputs_results elements with no wrapper; when
                ' none are present the property may be Nothing, so guard before reading its
                ' Length.
                Return Me.validate_inputs_resultsField
            End Get
            Set
                Me.validate_inputs_resultsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class validate_inputs_results
        
        ''' <summary>
        ''' Holds three flat arrays read from repeated xpath, status and error_message elements.
        ''' Nothing in the class keeps their lengths equal or links entries by index, so any pairing
        ''' of an xpath with a status and a message is up to the code that reads them.
        ''' </summary>
        Private xpathField() As String
        
        ''' <summary>
        ''' Each status element must hold a whole number; text such as ok or 1.0 makes the whole
        ''' response fail to deserialize.
        ''' </summary>
        Private statusField() As Integer
        
        Private error_messageField() As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("xpath")>  _
        Public Property xpath() As String()
            Get
                Return Me.xpathField
            End Get
            Set
                ' The setter takes the caller's array as is; assigning a shorter xpath array does
                ' not trim status or error_message to match.
                Me.xpathField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("status")>  _
        Public Property status() As Integer()
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("error_message")>  _
        Public Property error_message() As String()
            Get
                Return Me.error_messageField
            End Get
            Set
                Me.error_messageField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class label_result
        
        ''' <summary>
        ''' Label data for one building: address, floor area, scores, assessment details and figures
        ''' per fuel. Its value-type members have no Specified flags beside them, so when serialized
        ''' each Integer and the Date is written even when unset, as 0 or as the earliest Date.
        ''' </summary>
        Private addressField As String
        
        Private cityField As String
        
        ''' <summary>
        ''' state is typed as label_resultState rather than String, so which text values are
        ''' accepted, and how they map, depends on that type and not on this class.
        ''' </summary>
        Private stateField As label_resultState
        
        Private zip_codeField As String
        
        ''' <summary>
        ''' conditioned_floor_area is a whole number; a fractional area in the XML fails to parse.
        ''' </summary>
        Private conditioned_floor_areaField As Integer
        
        Private year_builtField As Integer
        
        ''' <summary>
        ''' cooling_present is an Integer, not a Boolean, so the element text is read as a number
        ''' and text like true fails to parse.
        ''' </summary>
        Private cooling_presentField As Integer
        
        ''' <summary>
        ''' base_score is a required Integer, unlike package_score and cost_savings, so a label
        ''' without a base score still reads as 0 rather than as missing.
        ''' </summary>
        Private base_scoreField As Integer
        
        ''' <summary>
        ''' package_score combines Nullable with IsNullable:=true. When the value is Nothing, the
        ''' serializer writes the element with xsi:nil set to true, and an element marked nil reads
        ''' back as Nothing, so a missing score stays distinct from a score of 0.
        ''' </summary>
        Private package_scoreField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' cost_savings follows the same nil handling as package_score; check HasValue before using
        ''' Value, since reading Value while it is Nothing throws InvalidOperationException.
        ''' </summary>
        Private cost_savingsField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' assessment_type uses a dedicated type, as state does, whereas the buildings_by_id and
        ''' buildings_by_partner filters take assessment_type as a plain String.
        ''' </summary>
        Private assessment_typeField As label_resultAssessment_type
        
        ''' <summary>
        ''' Unset, this Date holds its minimum value, which with the date data type serializes as
        ''' 0001-01-01 rather than being left out.
        ''' </summary>
        Private assessment_dateField As Date
        
        ''' <summary>
        ''' label_number has no Specified flag beside it, so an unset number is sent as 0.
        ''' </summary>
        Private label_numberField As Integer
        
        Private qualified_assessor_idField As String
        
        ''' <summary>
        ''' hescore_version is kept as text, so it is never parsed or compared as a number here;
        ''' comparing two versions means comparing strings.
        ''' </summary>
        Private hescore_versionField As String
        
        ''' <summary>
        ''' The utility_ members are separate Integers, one per fuel. Summing them in VB throws
        ''' OverflowException if the total passes 2,147,483,647, since integer overflow checks are
        ''' on by default.
        ''' </summary>
        Private utility_electricField As Integer
        
        Private utility_natural_gasField As Integer
        
        Private utility_fuel_oilField As Integer
        
        Private utility_lpgField As Integer
        
        Private utility_cord_woodField As Integer
        
        Private utility_pellet_woodField As Integer
        
        ''' <summary>
        ''' utility_generated sits alongside the fuel members but is stored the same way; the class
        ''' does not subtract it from or add it to any other figure.
        ''' </summary>
        Private utility_generatedField As Integer
        
        ''' <summary>
        ''' Two source-energy totals are kept side by side; neither is derived from the utility_
        ''' members here, both simply hold what the response supplies.
        ''' </summary>
        Private source_energy_total_baseField As Integer
        
        Private source_energy_asset_baseField As Integer
        
        '''<remarks/>
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property city() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property state() As label_resultState
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property zip_code() As String
            Get
                Return Me.zip_codeField
            End Get
            Set
                Me.zip_codeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property conditioned_floor_area() As Integer
            Get
                Return Me.conditioned_floor_areaField
            End Get
            Set
                Me.conditioned_floor_areaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property year_built() As Integer
            Get
                Return Me.year_builtField
            End Get
            Set
                Me.year_builtField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cooling_present() As Integer
            Get
                Return Me.cooling_presentField
            End Get
            Set
                Me.cooling_presentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property base_score() As Integer
            Get
                Return Me.base_scoreField
            End Get
            Set
                Me.base_scoreField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property package_score() As System.Nullable(Of Integer)
            Get
                ' Returns the Nullable as stored; comparing it with = to an Integer yields Nothing
                ' when it has no value, so test HasValue before comparing.
                Return Me.package_scoreField
            End Get
            Set
                Me.package_scoreField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property cost_savings() As System.Nullable(Of Integer)
            Get
                Return Me.cost_savingsField
            End Get
            Set
                Me.cost_savingsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property assessment_type() As label_resultAssessment_type
            Get
                Return Me.assessment_typeField
            End Get
            Set
                Me.assessment_typeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property assessment_date() As Date
            Get
                ' The date data type writes only year, month and day, so the time part of a Date
                ' is dropped on output and a value read back has its time at midnight.
                Return Me.assessment_dateField
            End Get
            Set
                Me.assessment_dateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property label_number() As Integer
            Get
                Return Me.label_numberField
            End Get
            Set
                Me.label_numberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property qualified_assessor_id() As String
            Get
                Return Me.qualified_assessor_idField
            End Get
            Set
                Me.qualified_assessor_idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property hescore_version() As String
            Get
                Return Me.hescore_versionField
            End Get
            Set
                Me.hescore_versionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property utility_electric() As Integer
            Get
                Return Me.utility_electricField
            End Get
            Set
                Me.utility_electricField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property utility_natural_gas() As Integer
            Get
                Return Me.utility_natural_gasField
            End Get
            Set
                Me.utility_natural_gasField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property utility_fuel_oil() As Integer
            Get
                Return Me.utility_fuel_oilField
            End Get
            Set
                Me.utility_fuel_oilField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property utility_lpg() As Integer
            Get
                Return Me.utility_lpgField
            End Get
            Set
                Me.utility_lpgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property utility_cord_wood() As Integer
            Get
                Return Me.utility_cord_woodField
            End Get
            Set
                Me.utility_cord_woodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property utility_pellet_wood() As Integer
            Get
                Return Me.utility_pellet_woodField
            End Get
            Set
                Me.utility_pellet_woodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property utility_generated() As Integer
            Get
                Return Me.utility_generatedField
            End Get
            Set
                Me.utility_generatedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property source_energy_total_base() As Integer
            Get
                Return Me.source_energy_total_baseField
            End Get
            Set
                Me.source_energy_total_baseField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property source_energy_asset_base() As Integer
            Get
                Return Me.source_energy_asset_baseField
            End Get
            Set
                Me.source_energy_asset_baseField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class validate_inputs
        
        ''' <summary>
        ''' Request with the same three members as building_info. The two classes share no base
        ''' type, so one cannot be passed where the other is expected; values have to be copied
        ''' member by member.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' Like building_info, this building_id is sent as 0 when left unset.
        ''' </summary>
        Private building_idField As Integer
        
        '''<remarks/>
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property user_key() As String
            Get
                Return Me.user_keyField
            End Get
            Set
                Me.user_keyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property building_id() As Integer
            Get
                Return Me.building_idField
            End Get
            Set
                Me.building_idField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class user_exists
        
        ''' <summary>
        ''' Request about a user, identified by qualified_assessor_id; unlike the building requests
        ''' it carries no building_id.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' qualified_assessor_id is text, so IDs with leading zeros or letters keep their exact
        ''' form.
        ''' </summary>
        Private qualified_assessor_idField As String
        
        '''<remarks/>
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property user_key() As String
            Get
                Return Me.user_keyField
            End Get
            Set
                Me.user_keyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property qualified_assessor_id() As String
            Get
                Return Me.qualified_assessor_idField
            End Get
            Set
                Me.qualified_assessor_idField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class user_exists_result
        
        ''' <summary>
        ''' result is a Boolean read from the text true, false, 1 or 0; any other text fails to
        ''' parse. email_address is Nothing when its element is absent.
        ''' </summary>
        Private resultField As Boolean
        
        Private email_addressField As String
        
        '''<remarks/>
        Public Property result() As Boolean
            Get
                Return Me.resultField
            End Get
            Set
                ' If the result element is missing, result stays at its default of False, which
                ' cannot be told apart from an explicit false.
                Me.resultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property email_address() As String
            Get
                Return Me.email_addressField
            End Get
            Set
                Me.email_addressField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class get_session_token
        
        ''' <summary>
        ''' The only request here that holds user_name and password; its response,
        ''' get_session_token_result, supplies the session_token string that the other request
        ''' classes carry.
        ''' </summary>
        Private user_keyField As String
        
        Private user_nameField As String
        
        ''' <summary>
        ''' password is an ordinary String property; XmlSerializer escapes characters such as &lt;
        ''' and &amp; when writing it, so callers pass the raw value without encoding it themselves.
        ''' </summary>
        Private passwordField As String
        
        '''<remarks/>
        Public Property user_key() As String
            Get
                Return Me.user_keyField
            End Get
            Set
                Me.user_keyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property user_name() As String
            Get
                Return Me.user_nameField
            End Get
            Set
                Me.user_nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class get_session_token_result
        
        ''' <summary>
        ''' Holds one value, session_token, which is Nothing if the response has no such element;
        ''' check it before copying it into later requests.
        ''' </summary>
        Private session_tokenField As String
        
        '''<remarks/>
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class destroy_session_token
        
        ''' <summary>
        ''' Needs only the session token; unlike most requests here it has no user_key member.
        ''' </summary>
        Private session_tokenField As String
        
        '''<remarks/>
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class destroy_session_token_result
        
        ''' <summary>
        ''' result is a String, not a Boolean, so the response text is kept unparsed and has to be
        ''' checked with a string comparison.
        ''' </summary>
        Private resultField As String
        
        '''<remarks/>
        Public Property result() As String
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class building_ca_id
        
        ''' <summary>
        ''' Request with the same session_token, user_key and building_id members as building_info,
        ''' in a separate class with its own element name.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        Private building_idField As Integer
        
        '''<remarks/>
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property user_key() As String
            Get
                Return Me.user_keyField
            End Get
            Set
                Me.user_keyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property building_id() As Integer
            Get
                Return Me.building_idField
            End Get
            Set
                Me.building_idField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class building_ca_id_result
        
        ''' <summary>
        ''' result is a Boolean parsed from true, false, 1 or 0, and qualified_assessor_id comes
        ''' back as text beside it.
        ''' </summary>
        Private resultField As Boolean
        
        Private qualified_assessor_idField As String
        
        '''<remarks/>
        Public Property result() As Boolean
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property qualified_assessor_id() As String
            Get
                Return Me.qualified_assessor_idField
            End Get
            Set
                Me.qualified_assessor_idField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class archive_buildings_by_id
        
        ''' <summary>
        ''' Archive request for one or more buildings. buildings is a single String, not an array,
        ''' so several ids have to be packed into one text value by the caller; the class does no
        ''' joining or splitting.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        Private buildingsField As String
        
        ''' <summary>
        ''' archive is an Integer with no Specified flag beside it, so it is sent as 0 whenever it
        ''' is not set.
        ''' </summary>
        Private archiveField As Integer
        
        '''<remarks/>
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property user_key() As String
            Get
                Return Me.user_keyField
            End Get
            Set
                Me.user_keyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property buildings() As String
            Get
                Return Me.buildingsField
            End Get
            Set
                Me.buildingsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property archive() As Integer
            Get
                Return Me.archiveField
            End Get
            Set
                Me.archiveField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class archive_buildings_by_id_result
        
        ''' <summary>
        ''' Response holding a numeric status and error text; the class gives status no meaning, so
        ''' how codes map to outcomes is decided outside it.
        ''' </summary>
        Private statusField As Integer
        
        Private errorField As String
        
        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [error]() As String
            Get
                ' The name is bracketed because Error is a VB keyword; the brackets are not part
                ' of the name, so the element is still written and read as error.
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class delete_buildings_by_id
        
        ''' <summary>
        ''' Delete request with the same buildings text field as archive_buildings_by_id but no
        ''' archive flag.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        Private buildingsField As String
        
        '''<remarks/>
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property user_key() As String
            Get
                Return Me.user_keyField
            End Get
            Set
                Me.user_keyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property buildings() As String
            Get
                Return Me.buildingsField
            End Get
            Set
                Me.buildingsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class delete_buildings_by_id_result
        
        ''' <summary>
        ''' Same members as archive_buildings_by_id_result in a separate class, so results from the
        ''' two calls cannot be assigned to each other.
        ''' </summary>
        Private statusField As Integer
        
        Private errorField As String
        
        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [error]() As String
            Get
                ' A missing error element leaves this as Nothing, so test for Nothing as well as
                ' for an empty string.
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class buildings_by_id
        
        ''' <summary>
        ''' Listing request with paging and filters. The String filters are left out of the XML when
        ''' Nothing, while rows_per_page, page_number and archive are always written, as 0 when
        ''' unset.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' rows_per_page and page_number are passed through unchecked; a zero or negative page size
        ''' is sent as given.
        ''' </summary>
        Private rows_per_pageField As Integer
        
        Private page_numberField As Integer
        
        Private archiveField As Integer
        
        Private qualified_assessor_idField As String
        
        ''' <summary>
        ''' date_range and building_id_range are single strings, so any range syntax is built by the
        ''' caller as text; nothing here parses or checks it.
        ''' </summary>
        Private date_rangeField As String
        
        Private building_id_rangeField As String
        
        Private addressField As String
        
        Private assessment_typeField As String
        
        ''' <summary>
        ''' locked is only written when lockedSpecified is True; on its own it has no effect on the
        ''' request.
        ''' </summary>
        Private lockedField As Integer
        
        ''' <summary>
        ''' lockedSpecified starts False, so setting locked to 1 sends nothing until lockedSpecified
        ''' is also set to True.
        ''' </summary>
        Private lockedFieldSpecified As Boolean
        
        Private external_building_idField As String
        
        '''<remarks/>
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property user_key() As String
            Get
                Return Me.user_keyField
            End Get
            Set
                Me.user_keyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rows_per_page() As Integer
            Get
                Return Me.rows_per_pageField
            End Get
            Set
                Me.rows_per_pageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property page_number() As Integer
            Get
                Return Me.page_numberField
            End Get
            Set
                Me.page_numberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property archive() As Integer
            Get
                Return Me.archiveField
            End Get
            Set
                Me.archiveField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property qualified_assessor_id() As String
            Get
                Return Me.qualified_assessor_idField
            End Get
            Set
                Me.qualified_assessor_idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property date_range() As String
            Get
                Return Me.date_rangeField
            End Get
            Set
                Me.date_rangeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property building_id_range() As String
            Get
                Return Me.building_id_rangeField
            End Get
            Set
                Me.building_id_rangeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property assessment_type() As String
            Get
                Return Me.assessment_typeField
            End Get
            Set
                Me.assessment_typeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property locked() As Integer
            Get
                Return Me.lockedField
            End Get
            Set
                ' Assigning locked does not change lockedSpecified; the two have to be set
                ' together.
                Me.lockedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lockedSpecified() As Boolean
            Get
                ' The name follows the XmlSerializer Specified pattern: while it is False, locked
                ' is left out of the XML, and after reading it shows whether a locked element was
                ' present. XmlIgnore keeps the flag from being written as an element of its own.
                Return Me.lockedFieldSpecified
            End Get
            Set
                Me.lockedFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property external_building_id() As String
            Get
                Return Me.external_building_idField
            End Get
            Set
                Me.external_building_idField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class buildings_by_id_result
        
        ''' <summary>
        ''' Response held column by column: each member is a flat array of repeated elements instead
        ''' of one object per building. The class does not check that the arrays have equal lengths
        ''' or line up by index.
        ''' </summary>
        Private idField() As Integer
        
        ''' <summary>
        ''' external_building_id is marked IsNullable, so a nil element becomes a Nothing entry that
        ''' keeps its place in the array; a Nothing entry is written as a nil element.
        ''' </summary>
        Private external_building_idField() As String
        
        Private qualified_assessor_idField() As String
        
        ''' <summary>
        ''' create_date and assessment_date are String arrays, not Date, so values arrive as
        ''' unparsed text and have to be converted explicitly before any date arithmetic.
        ''' </summary>
        Private create_dateField() As String
        
        Private assessment_dateField() As String
        
        Private assessment_typeField() As String
        
        Private addressField() As String
        
        Private cityField() As String
        
        Private region_codeField() As String
        
        Private postal_codeField() As String
        
        ''' <summary>
        ''' locked comes back as Integer values, so each element must be a whole number or the whole
        ''' response fails to parse.
        ''' </summary>
        Private lockedField() As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("id")>  _
        Public Property id() As Integer()
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("external_building_id", IsNullable:=true)>  _
        Public Property external_building_id() As String()
            Get
                ' Unlike external_building_id, the other String arrays have no IsNullable, so a
                ' Nothing entry in them is skipped on output and shifts every later item down one
                ' position.
                Return Me.external_building_idField
            End Get
            Set
                Me.external_building_idField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("qualified_assessor_id")>  _
        Public Property qualified_assessor_id() As String()
            Get
                Return Me.qualified_assessor_idField
            End Get
            Set
                Me.qualified_assessor_idField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("create_date")>  _
        Public Property create_date() As String()
            Get
                Return Me.create_dateField
            End Get
            Set
                Me.create_dateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("assessment_date")>  _
        Public Property assessment_date() As String()
            Get
                Return Me.assessment_dateField
            End Get
            Set
                Me.assessment_dateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("assessment_type")>  _
        Public Property assessment_type() As String()
            Get
                Return Me.assessment_typeField
            End Get
            Set
                Me.assessment_typeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("address")>  _
        Public Property address() As String()
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("city")>  _
        Public Property city() As String()
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("region_code")>  _
        Public Property region_code() As String()
            Get
                Return Me.region_codeField
            End Get
            Set
                Me.region_codeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("postal_code")>  _
        Public Property postal_code() As String()
            Get
                Return Me.postal_codeField
            End Get
            Set
                Me.postal_codeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("locked")>  _
        Public Property locked() As Integer()
            Get
                Return Me.lockedField
            End Get
            Set
                Me.lockedField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class buildings_by_partner
        
        ''' <summary>
        ''' Same paging and filter members as buildings_by_id plus partner, in a separate class, so
        ''' code that fills filters for both has to handle each type on its own.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        Private rows_per_pageField As Integer
        
        Private page_numberField As Integer
        
        Private archiveField As Integer
        
        ''' <summary>
        ''' partner is text and is left out of the XML when Nothing, like the other String filters.
        ''' </summary>
        Private partnerField As String
        
        Private qualified_assessor_idField As String
        
        Private date_rangeField As String
        
        Private building_id_rangeField As String
        
        Private addressField As String
        
        Private assessment_typeField As String
        
        Private lockedField As Integer
        
        ''' <summary>
        ''' Same Specified rule as in buildings_by_id: locked is sent only after this is set to
        ''' True.
        ''' </summary>
        Private lockedFieldSpecified As Boolean
        
        Private external_building_idField As String
        
        '''<remarks/>
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property user_key() As String
            Get
                Return Me.user_keyField
            End Get
            Set
                Me.user_keyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rows_per_page() As Integer
            Get
                Return Me.rows_per_pageField
            End Get
            Set
                Me.rows_per_pageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property page_number() As Integer
            Get
                Return Me.page_numberField
            End Get
            Set
                Me.page_numberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property archive() As Integer
            Get
                Return Me.archiveField
            End Get
            Set
                Me.archiveField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property partner() As String
            Get
                Return Me.partnerField
            End Get
            Set
                Me.partnerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property qualified_assessor_id() As String
            Get
                Return Me.qualified_assessor_idField
            End Get
            Set
                Me.qualified_assessor_idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property date_range() As String
            Get
                Return Me.date_rangeField
            End Get
            Set
                Me.date_rangeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property building_id_range() As String
            Get
                Return Me.building_id_rangeField
            End Get
            Set
                Me.building_id_rangeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property assessment_type() As String
            Get
                Return Me.assessment_typeField
            End Get
            Set
                Me.assessment_typeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property locked() As Integer
            Get
                Return Me.lockedField
            End Get
            Set
                Me.lockedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lockedSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML; it only controls whether locked is
                ' emitted.
                Return Me.lockedFieldSpecified
            End Get
            Set
                Me.lockedFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property external_building_id() As String
            Get
                Return Me.external_building_idField
            End Get
            Set
                Me.external_building_idField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class building
        
        ''' <summary>
        ''' Request that pairs the token, key and building_id with three nested objects. Each nested
        ''' object is written as a child element by its own class, and a member left as Nothing is
        ''' omitted.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        Private building_idField As Integer
        
        ''' <summary>
        ''' about, zone and systems are properties with the same names as their types, so the child
        ''' element names follow the property names.
        ''' </summary>
        Private aboutField As about
        
        Private zoneField As zone
        
        Private systemsField As systems
        
        '''<remarks/>
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property user_key() As String
            Get
                Return Me.user_keyField
            End Get
            Set
                Me.user_keyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property building_id() As Integer
            Get
                Return Me.building_idField
            End Get
            Set
                Me.building_idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property about() As about
            Get
                Return Me.aboutField
            End Get
            Set
                ' The setter keeps the given object reference, so later changes to that object
                ' show up when this request is serialized.
                Me.aboutField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property zone() As zone
            Get
                Return Me.zoneField
            End Get
            Set
                Me.zoneField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property systems() As systems
            Get
                Return Me.systemsField
            End Get
            Set
                ' Assigning Nothing here removes the systems element from the serialized request
                ' rather than sending an empty one.
                Me.systemsField = value
            End Set
        End Property
    End Class
    
End Namespace
