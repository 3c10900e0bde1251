Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace hesapi_v2
    
    ''' <summary>
    ''' Reply holding one label's scores and energy figures, mostly in pairs of _base and _package
    ''' values. No property sets an element name, so each property name is its XML element name.
    ''' Renaming a property makes it miss its element on read and stay at its default. The namespace
    ''' must match the service's schema exactly, or no element is recognised and every field keeps
    ''' its default.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class extended_result
        
        ''' <summary>
        ''' Integer and Boolean fields are value types with no matching Specified flag. They are
        ''' therefore always written, and an element missing from a reply reads as 0 or False. A
        ''' zero cannot tell an absent figure from a real zero.
        ''' </summary>
        Private session_tokenField As String
        
        ''' <summary>
        ''' label_number is stored exactly as received, and this type never compares it with any
        ''' number sent in a request. A caller that must match replies to requests has to do that
        ''' check itself.
        ''' </summary>
        Private label_numberField As Integer
        
        ''' <summary>
        ''' To confirm that a reply belongs to the expected building, compare this value with the id
        ''' sent in the request. Nothing in this type links it back to that request.
        ''' </summary>
        Private building_idField As Integer
        
        ''' <summary>
        ''' Unlike the integer fields, a missing weather_station_location element leaves Nothing
        ''' rather than an empty string. String methods called on it need a Nothing test first.
        ''' </summary>
        Private weather_station_locationField As String
        
        Private create_label_dateField As Date
        
        ''' <summary>
        ''' Read as a number, so the element text must be an integer, not a word such as true.
        ''' </summary>
        Private cooling_presentField As Integer
        
        ''' <summary>
        ''' An integer element with a fractional part, or one above 2,147,483,647, makes the whole
        ''' reply fail to deserialize, not only this field.
        ''' </summary>
        Private source_energy_total_baseField As Integer
        
        ''' <summary>
        ''' This field pairs with source_energy_total_base, and callers compute the difference. With
        ''' base 150 and package 110 the saving is 40. If the package element is absent it reads 0,
        ''' and the same subtraction gives 150.
        ''' </summary>
        Private source_energy_total_packageField As Integer
        
        ''' <summary>
        ''' The asset pair is read from its own elements, apart from the total pair. Nothing here
        ''' makes the asset figure part of the total, so the two can change independently in a
        ''' reply.
        ''' </summary>
        Private source_energy_asset_baseField As Integer
        
        Private source_energy_asset_packageField As Integer
        
        ''' <summary>
        ''' Only whole numbers fit here. A cost the service sends with a fractional part is not
        ''' rounded; it falls under the whole-reply failure described for the energy fields.
        ''' </summary>
        Private base_costField As Integer
        
        Private package_costField As Integer
        
        ''' <summary>
        ''' No member relates source_eui_base to source_energy_total_base. Each is read from its own
        ''' element, so a reply can change one and leave the other as it was.
        ''' </summary>
        Private source_eui_baseField As Integer
        
        Private source_eui_packageField As Integer
        
        Private base_scoreField As Integer
        
        Private package_scoreField As Integer
        
        ''' <summary>
        ''' Site figures and source figures are separate elements, and this type converts neither
        ''' into the other.
        ''' </summary>
        Private site_energy_baseField As Integer
        
        Private site_energy_packageField As Integer
        
        Private site_eui_baseField As Integer
        
        Private site_eui_packageField As Integer
        
        ''' <summary>
        ''' carbon_base follows the same base and package pattern. The reduction is carbon_base
        ''' minus carbon_package, so 9 and 6 give 3.
        ''' </summary>
        Private carbon_baseField As Integer
        
        Private carbon_packageField As Integer
        
        ''' <summary>
        ''' The seven _base utility fields are independent, so any total across fuels is the
        ''' caller's own sum. With electric 800, natural gas 400 and every other fuel absent, the
        ''' sum is 1200, because each absent fuel reads 0 and adds nothing.
        ''' </summary>
        Private utility_electric_baseField As Integer
        
        Private utility_natural_gas_baseField As Integer
        
        Private utility_fuel_oil_baseField As Integer
        
        Private utility_lpg_baseField As Integer
        
        Private utility_cord_wood_baseField As Integer
        
        Private utility_pellet_wood_baseField As Integer
        
        ''' <summary>
        ''' utility_generated_base is kept apart from the fuel figures. Nothing here adds it to them
        ''' or subtracts it from them, so a net figure needs an explicit choice by the caller.
        ''' </summary>
        Private utility_generated_baseField As Integer
        
        ''' <summary>
        ''' The _package utility fields mirror the _base ones fuel by fuel. The change for one fuel
        ''' is the matching pair's difference: utility_electric_base 800 and
        ''' utility_electric_package 650 give 150.
        ''' </summary>
        Private utility_electric_packageField As Integer
        
        Private utility_natural_gas_packageField As Integer
        
        Private utility_fuel_oil_packageField As Integer
        
        Private utility_lpg_packageField As Integer
        
        Private utility_cord_wood_packageField As Integer
        
        Private utility_pellet_wood_packageField As Integer
        
        Private utility_generated_packageField As Integer
        
        ''' <summary>
        ''' In this type session_token is only reply data. Assigning it opens, checks or ends no
        ''' session; it changes what this object holds and what it would write.
        ''' </summary>
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter keeps any Integer, including zero and negatives, because no validation runs
        ''' on assignment.
        ''' </summary>
        Public Property label_number() As Integer
            Get
                Return Me.label_numberField
            End Get
            Set
                Me.label_numberField = value
            End Set
        End Property
        
        Public Property building_id() As Integer
            Get
                Return Me.building_idField
            End Get
            Set
                Me.building_idField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The text is passed through unchanged, with no trimming or case folding. Code comparing
        ''' locations must handle those differences itself.
        ''' </summary>
        Public Property weather_station_location() As String
            Get
                Return Me.weather_station_locationField
            End Get
            Set
                Me.weather_station_locationField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only the calendar date is carried, so a time of day is dropped on write and comes back
        ''' as midnight. Left unset, the field holds Date.MinValue and is sent as 0001-01-01.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property create_label_date() As Date
            Get
                ' The stored date carries no time of day after a read. Comparing it with a value
                ' that has one, such as DateTime.Now, treats the label date as midnight, so
                ' equality tests against such values fail.
                Return Me.create_label_dateField
            End Get
            Set
                ' A time of day set here stays in memory until the object is serialized. Only the
                ' written element loses it.
                Me.create_label_dateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any Integer is kept and written back unchanged. This type gives no meaning to particular
        ''' values of this field.
        ''' </summary>
        Public Property cooling_present() As Integer
            Get
                Return Me.cooling_presentField
            End Get
            Set
                Me.cooling_presentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Every property in this class is a plain pass-through to its field. Reading after a write
        ''' returns the same value, and nothing is computed or checked on access.
        ''' </summary>
        Public Property source_energy_total_base() As Integer
            Get
                Return Me.source_energy_total_baseField
            End Get
            Set
                Me.source_energy_total_baseField = value
            End Set
        End Property
        
        Public Property source_energy_total_package() As Integer
            Get
                Return Me.source_energy_total_packageField
            End Get
            Set
                Me.source_energy_total_packageField = value
            End Set
        End Property
        
        Public Property source_energy_asset_base() As Integer
            Get
                Return Me.source_energy_asset_baseField
            End Get
            Set
                Me.source_energy_asset_baseField = value
            End Set
        End Property
        
        Public Property source_energy_asset_package() As Integer
            Get
                Return Me.source_energy_asset_packageField
            End Get
            Set
                Me.source_energy_asset_packageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' base_cost and package_cost are independent. A reply where package_cost exceeds base_cost
        ''' is stored as given, and a subtraction by the caller then yields a negative number.
        ''' </summary>
        Public Property base_cost() As Integer
            Get
                Return Me.base_costField
            End Get
            Set
                Me.base_costField = value
            End Set
        End Property
        
        Public Property package_cost() As Integer
            Get
                Return Me.package_costField
            End Get
            Set
                Me.package_costField = value
            End Set
        End Property
        
        Public Property source_eui_base() As Integer
            Get
                Return Me.source_eui_baseField
            End Get
            Set
                Me.source_eui_baseField = value
            End Set
        End Property
        
        Public Property source_eui_package() As Integer
            Get
                Return Me.source_eui_packageField
            End Get
            Set
                Me.source_eui_packageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Neither score is checked against a range on read or write. A caller that shows scores on
        ''' a fixed scale must apply its own bounds.
        ''' </summary>
        Public Property base_score() As Integer
            Get
                Return Me.base_scoreField
            End Get
            Set
                Me.base_scoreField = value
            End Set
        End Property
        
        Public Property package_score() As Integer
            Get
                Return Me.package_scoreField
            End Get
            Set
                Me.package_scoreField = value
            End Set
        End Property
        
        Public Property site_energy_base() As Integer
            Get
                Return Me.site_energy_baseField
            End Get
            Set
                Me.site_energy_baseField = value
            End Set
        End Property
        
        Public Property site_energy_package() As Integer
            Get
                Return Me.site_energy_packageField
            End Get
            Set
                Me.site_energy_packageField = value
            End Set
        End Property
        
        Public Property site_eui_base() As Integer
            Get
                Return Me.site_eui_baseField
            End Get
            Set
                Me.site_eui_baseField = value
            End Set
        End Property
        
        Public Property site_eui_package() As Integer
            Get
                Return Me.site_eui_packageField
            End Get
            Set
                Me.site_eui_packageField = value
            End Set
        End Property
        
        Public Property carbon_base() As Integer
            Get
                Return Me.carbon_baseField
            End Get
            Set
                Me.carbon_baseField = value
            End Set
        End Property
        
        Public Property carbon_package() As Integer
            Get
                Return Me.carbon_packageField
            End Get
            Set
                Me.carbon_packageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Subtracting or summing these Integer figures is checked arithmetic in VB by default. A
        ''' result beyond the Integer range raises OverflowException rather than wrapping.
        ''' </summary>
        Public Property utility_electric_base() As Integer
            Get
                Return Me.utility_electric_baseField
            End Get
            Set
                Me.utility_electric_baseField = value
            End Set
        End Property
        
        Public Property utility_natural_gas_base() As Integer
            Get
                Return Me.utility_natural_gas_baseField
            End Get
            Set
                Me.utility_natural_gas_baseField = value
            End Set
        End Property
        
        Public Property utility_fuel_oil_base() As Integer
            Get
                Return Me.utility_fuel_oil_baseField
            End Get
            Set
                Me.utility_fuel_oil_baseField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each fuel has its own field and no shared unit field, so nothing in this type says
        ''' whether two of them can be added directly.
        ''' </summary>
        Public Property utility_lpg_base() As Integer
            Get
                Return Me.utility_lpg_baseField
            End Get
            Set
                Me.utility_lpg_baseField = value
            End Set
        End Property
        
        Public Property utility_cord_wood_base() As Integer
            Get
                Return Me.utility_cord_wood_baseField
            End Get
            Set
                Me.utility_cord_wood_baseField = value
            End Set
        End Property
        
        Public Property utility_pellet_wood_base() As Integer
            Get
                Return Me.utility_pellet_wood_baseField
            End Get
            Set
                Me.utility_pellet_wood_baseField = value
            End Set
        End Property
        
        Public Property utility_generated_base() As Integer
            Get
                Return Me.utility_generated_baseField
            End Get
            Set
                Me.utility_generated_baseField = value
            End Set
        End Property
        
        Public Property utility_electric_package() As Integer
            Get
                Return Me.utility_electric_packageField
            End Get
            Set
                Me.utility_electric_packageField = value
            End Set
        End Property
        
        Public Property utility_natural_gas_package() As Integer
            Get
                Return Me.utility_natural_gas_packageField
            End Get
            Set
                Me.utility_natural_gas_packageField = value
            End Set
        End Property
        
        Public Property utility_fuel_oil_package() As Integer
            Get
                Return Me.utility_fuel_oil_packageField
            End Get
            Set
                Me.utility_fuel_oil_packageField = value
            End Set
        End Property
        
        Public Property utility_lpg_package() As Integer
            Get
                Return Me.utility_lpg_packageField
            End Get
            Set
                Me.utility_lpg_packageField = value
            End Set
        End Property
        
        Public Property utility_cord_wood_package() As Integer
            Get
                Return Me.utility_cord_wood_packageField
            End Get
            Set
                Me.utility_cord_wood_packageField = value
            End Set
        End Property
        
        Public Property utility_pellet_wood_package() As Integer
            Get
                Return Me.utility_pellet_wood_packageField
            End Get
            Set
                Me.utility_pellet_wood_packageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A new element from the service needs a field and property named exactly after it.
        ''' Without one, the serializer skips that element and this object never sees its value.
        ''' </summary>
        Public Property utility_generated_package() As Integer
            Get
                Return Me.utility_generated_packageField
            End Get
            Set
                Me.utility_generated_packageField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request for an export of label results over a date range, with optional exclusions. Property
    ''' names are the element names, so they must stay as the service spells them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class export_label_results
        
        ''' <summary>
        ''' A String left as Nothing is left out of the request entirely, unlike the nullable url
        ''' fields, which are written as nil.
        ''' </summary>
        Private session_tokenField As String
        
        ''' <summary>
        ''' user_key is sent beside session_token, and neither is checked here. A request built with
        ''' only one of them still serializes and goes out.
        ''' </summary>
        Private user_keyField As String
        
        ''' <summary>
        ''' Both dates are value types, so an unset bound is still sent, as 0001-01-01, and is not
        ''' omitted.
        ''' </summary>
        Private start_dateField As Date
        
        ''' <summary>
        ''' No check ties end_date to start_date. An end before the start is sent as given, and only
        ''' the reply shows how the service treats it.
        ''' </summary>
        Private end_dateField As Date
        
        ''' <summary>
        ''' Sent as one text element, so any separator between several ids must already be part of
        ''' the string.
        ''' </summary>
        Private exclude_user_idsField As String
        
        ''' <summary>
        ''' This field is handled like exclude_user_ids: one text element, written as is, and
        ''' omitted when Nothing.
        ''' </summary>
        Private exclude_assessment_idsField As String
        
        ''' <summary>
        ''' Always sent. Left unset, it goes out as 0.
        ''' </summary>
        Private forkField As Integer
        
        ''' <summary>
        ''' Assigning the token only sets this field. It opens, refreshes or checks no session.
        ''' </summary>
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
            End Set
        End Property
        
        Public Property user_key() As String
            Get
                Return Me.user_keyField
            End Get
            Set
                Me.user_keyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only the date part is sent. Bounds meant to include a whole day need no time of day.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property start_date() As Date
            Get
                ' Until the object is written, the field keeps any time of day assigned. Only the
                ' serialized element is cut to the calendar day.
                Return Me.start_dateField
            End Get
            Set
                Me.start_dateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' end_date also reaches the service as a calendar day only. Whether that day falls inside
        ''' the range is decided by the service, not here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property end_date() As Date
            Get
                Return Me.end_dateField
            End Get
            Set
                Me.end_dateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter stores the string unchanged, so spaces or separators inside it are sent
        ''' exactly as written.
        ''' </summary>
        Public Property exclude_user_ids() As String
            Get
                Return Me.exclude_user_idsField
            End Get
            Set
                Me.exclude_user_idsField = value
            End Set
        End Property
        
        Public Property exclude_assessment_ids() As String
            Get
                Return Me.exclude_assessment_idsField
            End Get
            Set
                Me.exclude_assessment_idsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any Integer is accepted and sent. Nothing here limits the value or gives it a meaning.
        ''' </summary>
        Public Property fork() As Integer
            Get
                Return Me.forkField
            End Get
            Set
                Me.forkField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to export_label_results, with a success flag and a nullable link.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class export_label_results_result
        
        ''' <summary>
        ''' A reply without a status element reads as False, the same as an explicit false.
        ''' </summary>
        Private statusField As Boolean
        
        ''' <summary>
        ''' This field is Nothing both when the reply marks url as nil and when it leaves the
        ''' element out. The two cases cannot be told apart after reading.
        ''' </summary>
        Private urlField As String
        
        ''' <summary>
        ''' Nothing ties status to url. A reply can carry status True with a nil url, so each needs
        ''' its own check.
        ''' </summary>
        Public Property status() As Boolean
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable makes Nothing go out as an element marked xsi:nil rather than being left out,
        ''' and a nil element reads back as Nothing. Test for Nothing before using the value as a
        ''' link.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property url() As String
            Get
                Return Me.urlField
            End Get
            Set
                Me.urlField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request like export_label_results but with an is_async flag and no exclusion or fork fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class export_partner_label_results
        
        ''' <summary>
        ''' The two string fields are omitted when Nothing, while both dates and is_async are always
        ''' written. Leaving a date unset is therefore not the same as leaving it out of the
        ''' request.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' Unset, this is sent as 0001-01-01, not left out.
        ''' </summary>
        Private start_dateField As Date
        
        ''' <summary>
        ''' No order is checked between start_date and end_date, so an inverted range goes out
        ''' unchanged.
        ''' </summary>
        Private end_dateField As Date
        
        ''' <summary>
        ''' Always sent, and False when never set.
        ''' </summary>
        Private is_asyncField As Boolean
        
        ''' <summary>
        ''' The token is stored as given, without trimming, and is written only when the request is
        ''' serialized.
        ''' </summary>
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
            End Set
        End Property
        
        Public Property user_key() As String
            Get
                Return Me.user_keyField
            End Get
            Set
                Me.user_keyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only the date part is sent. Unset, this is 0001-01-01.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property start_date() As Date
            Get
                Return Me.start_dateField
            End Get
            Set
                Me.start_dateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' As with start_date, only the calendar day of end_date reaches the service, and a time
        ''' set here is dropped on write.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property end_date() As Date
            Get
                Return Me.end_dateField
            End Get
            Set
                Me.end_dateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this changes only the flag written into the request. Nothing in this type reacts
        ''' to it, and the reply type stays export_partner_label_results_result.
        ''' </summary>
        Public Property is_async() As Boolean
            Get
                Return Me.is_asyncField
            End Get
            Set
                Me.is_asyncField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to export_partner_label_results. It has the same shape as export_label_results_result
    ''' but is a separate type, so one cannot be cast to the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class export_partner_label_results_result
        
        ''' <summary>
        ''' A missing status element and an explicit false both read as False here. A False value
        ''' alone does not prove the service sent one.
        ''' </summary>
        Private statusField As Boolean
        
        ''' <summary>
        ''' This field is also Nothing when the reply has no url element at all, not only when that
        ''' element is marked nil.
        ''' </summary>
        Private urlField As String
        
        Public Property status() As Boolean
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nil on the wire reads back as Nothing. Check before use.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property url() As String
            Get
                Return Me.urlField
            End Get
            Set
                Me.urlField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request for user details. Either string left as Nothing is left out of the request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class get_user_info
        
        ''' <summary>
        ''' All three strings go out as plain text elements. Nothing omits an element, while an
        ''' empty string still sends an empty element.
        ''' </summary>
        Private session_tokenField As String
        
        Private user_keyField As String
        
        ''' <summary>
        ''' user_name is sent beside user_key, and this type requires neither. Which one identifies
        ''' the user is left to the service.
        ''' </summary>
        Private user_nameField As String
        
        Public Property session_token() As String
            Get
                Return Me.session_tokenField
            End Get
            Set
                Me.session_tokenField = value
            End Set
        End Property
        
        Public Property user_key() As String
            Get
                Return Me.user_keyField
            End Get
            Set
                Me.user_keyField = value
            End Set
        End Property
        
        Public Property user_name() As String
            Get
                Return Me.user_nameField
            End Get
            Set
                Me.user_nameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to get_user_info. Both strings are nullable, so code reading them must allow for
    ''' Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class get_user_info_result
        
        ''' <summary>
        ''' status is read as an XML Boolean. Element text other than true, false, 1 or 0 makes the
        ''' whole reply fail to deserialize.
        ''' </summary>
        Private statusField As Boolean
        
        ''' <summary>
        ''' Arrives as one string. Any list inside it is not split here.
        ''' </summary>
        Private user_rolesField As String
        
        ''' <summary>
        ''' partner is marked nullable, so a nil element and a missing one both leave Nothing here.
        ''' </summary>
        Private partnerField As String
        
        ''' <summary>
        ''' A False status says nothing here about user_roles or partner, so read each on its own.
        ''' </summary>
        Public Property status() As Boolean
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable also affects writing: Nothing produces a nil element instead of omitting the
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property user_roles() As String
            Get
                Return Me.user_rolesField
            End Get
            Set
                Me.user_rolesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property partner() As String
            Get
                Return Me.partnerField
            End Get
            Set
                Me.partnerField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the outcome of an asynchronous retrieve_recommendations call to its Completed
    ''' handler. The sibling classes below follow the same pattern for their own calls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class retrieve_recommendationsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The array holds the call's return values in order, and Result reads only index 0. The
        ''' constructor writes the field once and nothing in the class reassigns it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only code in this assembly can create these arguments. The array is stored by reference,
        ''' not copied, so later writes to it by the caller show through Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passing exception and cancelled to the base class lets Error, Cancelled and
            ' RaiseExceptionIfNecessary report the outcome. userState comes back unchanged as
            ' UserState, so one handler can tell concurrent calls apart.
            MyBase.New(exception, cancelled, userState)
            ' The array is not checked here. A Nothing array fails only when Result reads slot 0,
            ' with NullReferenceException, and an empty one fails the same way with
            ' IndexOutOfRangeException.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Each read repeats the error check and the cast, so reading Result twice after a failure
        ''' throws twice. Once Error and Cancelled are clear, keep the value in a local.
        ''' </summary>
        Public ReadOnly Property Result() As retrieve_recommendations_result
            Get
                ' Throws before the cast if the call failed or was cancelled. A failure comes back
                ' wrapped in a TargetInvocationException and a cancel as an
                ' InvalidOperationException. Check Error and Cancelled first when a Completed
                ' handler must not throw.
                Me.RaiseExceptionIfNecessary
                ' Only slot 0 is read. A value of another type there raises InvalidCastException,
                ' and Nothing passes through as Nothing.
                Return CType(Me.results(0),retrieve_recommendations_result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result here is a calculate_result, the same type calculate_base_buildingCompletedEventArgs
    ''' gives. Only this arguments type records which calculation finished.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class calculate_package_buildingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only the constructor below writes this field, and nothing in the class changes it
        ''' afterward.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend keeps construction inside this assembly. Code elsewhere can receive these
        ''' arguments from a Completed event but cannot build its own, for instance in tests.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As calculate_result
            Get
                ' Running the check before the cast means a failed or cancelled call reports its
                ' own error, not a cast or index failure from slot 0.
                Me.RaiseExceptionIfNecessary
                ' Shares calculate_result with the base-building call. The type alone does not say
                ' which calculation produced it, so keep track of which call was made.
                Return CType(Me.results(0),calculate_result)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class commit_resultsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Like every results array here, only the first element is read. Any further elements are
        ''' kept but cannot be reached through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The base class stores exception and cancelled. If both are set,
        ''' RaiseExceptionIfNecessary reports the exception, because it tests Error before
        ''' Cancelled.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A handler shared with retrieve_label_results cannot tell from the Result type which call
        ''' finished. UserState, or the event it subscribed to, must carry that.
        ''' </summary>
        Public ReadOnly Property Result() As label_result
            Get
                Me.RaiseExceptionIfNecessary
                ' Shares label_result with retrieve_label_results, so the same handling applies to
                ' both replies.
                Return CType(Me.results(0),label_result)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class validate_inputsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' A Nothing exception with cancelled False marks success, and only then does Result reach
        ''' the cast.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The array itself is returned, not a copy. Changes a handler makes to its elements are
        ''' seen by any other code holding the same Result.
        ''' </summary>
        Public ReadOnly Property Result() As validate_inputs_results()
            Get
                Me.RaiseExceptionIfNecessary
                ' If slot 0 holds Nothing, this yields Nothing rather than an empty array, so test
                ' for Nothing before looping.
                Return CType(Me.results(0),validate_inputs_results())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class user_existsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The arguments go straight to the base class and the field, with no check that results
        ''' has at least one slot.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As user_exists_result
            Get
                Me.RaiseExceptionIfNecessary
                ' When slot 0 holds Nothing, the cast passes it through. A successful call can
                ' still yield Nothing, so test the object before reading its members.
                Return CType(Me.results(0),user_exists_result)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class get_session_tokenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Once Error and Cancelled are clear, this returns the object in slot 0. Reading it again
        ''' returns the same instance, not a fresh copy.
        ''' </summary>
        Public ReadOnly Property Result() As get_session_token_result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),get_session_token_result)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class destroy_session_tokenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A handler that never looks at Error still sees a failure, because this getter throws it
        ''' rather than returning Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As destroy_session_token_result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),destroy_session_token_result)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class building_ca_idCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As building_ca_id_result
            Get
                Me.RaiseExceptionIfNecessary
                ' A cast to a class type raises InvalidCastException for an unrelated object in
                ' slot 0, but an instance of a derived class passes.
                Return CType(Me.results(0),building_ca_id_result)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class archive_buildings_by_idCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The array length comes straight from slot 0 and is not checked. Index only up to Length
        ''' - 1, or use For Each.
        ''' </summary>
        Public ReadOnly Property Result() As archive_buildings_by_id_result()
            Get
                Me.RaiseExceptionIfNecessary
                ' As with the other array results, Nothing in slot 0 gives Nothing here, not an
                ' empty array.
                Return CType(Me.results(0),archive_buildings_by_id_result())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class delete_buildings_by_idCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Indexing past the end of this array raises IndexOutOfRangeException, so take the loop
        ''' bound from Length rather than from any count sent in the request.
        ''' </summary>
        Public ReadOnly Property Result() As delete_buildings_by_id_result()
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 gives Nothing here, not an empty array.
                Return CType(Me.results(0),delete_buildings_by_id_result())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class retrieve_buildings_by_idCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The array handed back is the one in slot 0. A handler that sorts it in place reorders it
        ''' for every other holder of this Result.
        ''' </summary>
        Public ReadOnly Property Result() As buildings_by_id_result()
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 gives Nothing here, not an empty array.
                Return CType(Me.results(0),buildings_by_id_result())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class retrieve_buildings_by_partnerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As buildings_by_id_result()
            Get
                Me.RaiseExceptionIfNecessary
                ' Partner lookups return the same element type as the by-id lookup, so one handler
                ' can process either reply.
                Return CType(Me.results(0),buildings_by_id_result())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class submit_inputsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' This returns one building_inputs object, and Nothing in slot 0 passes through as
        ''' Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As building_inputs
            Get
                Me.RaiseExceptionIfNecessary
                ' Shares building_inputs with retrieve_inputs.
                Return CType(Me.results(0),building_inputs)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class submit_hpxml_inputsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The cast targets submit_hpxml_inputs_result, not building_inputs. The reply to this
        ''' submission is therefore handled apart from the submit_inputs reply.
        ''' </summary>
        Public ReadOnly Property Result() As submit_hpxml_inputs_result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),submit_hpxml_inputs_result)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class submit_addressCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As submit_address_result
            Get
                Me.RaiseExceptionIfNecessary
                ' Reading Result in a handler without first checking Error moves the call's
                ' failure into that handler, where it must be caught.
                Return CType(Me.results(0),submit_address_result)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class retrieve_resultsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The reply type is building_configuration_result, so retrieve_results and retrieve_inputs
        ''' hand back different types.
        ''' </summary>
        Public ReadOnly Property Result() As building_configuration_result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),building_configuration_result)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class calculate_base_buildingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As calculate_result
            Get
                Me.RaiseExceptionIfNecessary
                ' Same result type as the package-building call. Only the event that fired tells
                ' the two apart.
                Return CType(Me.results(0),calculate_result)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class generate_labelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As building_label_result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),building_label_result)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class generate_custom_labelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' generate_label and generate_custom_label return different types. Code handling both
        ''' needs a separate branch for each event.
        ''' </summary>
        Public ReadOnly Property Result() As custom_building_label_result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),custom_building_label_result)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class retrieve_label_resultsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As label_result
            Get
                Me.RaiseExceptionIfNecessary
                ' Same result type as commit_results.
                Return CType(Me.results(0),label_result)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class retrieve_inputsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As building_inputs
            Get
                Me.RaiseExceptionIfNecessary
                ' Same result type as submit_inputs.
                Return CType(Me.results(0),building_inputs)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The asynchronous counterpart for retrieve_extended_results. Its Result is an
    ''' extended_result, so every caveat about zero and missing integers applies to it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class retrieve_extended_resultsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As extended_result
            Get
                Me.RaiseExceptionIfNecessary
                ' Every Integer in the returned extended_result can be 0 because its element was
                ' absent, even when Error is Nothing and the cast succeeds.
                Return CType(Me.results(0),extended_result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers export_label_results_result. Its url can be Nothing even when Result itself is not.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class export_label_resultsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As export_label_results_result
            Get
                Me.RaiseExceptionIfNecessary
                ' Reading Result does not test status. A handler must check status and url itself
                ' after the cast.
                Return CType(Me.results(0),export_label_results_result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers export_partner_label_results_result. Its url is nullable in the same way.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class export_partner_label_resultsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As export_partner_label_results_result
            Get
                Me.RaiseExceptionIfNecessary
                ' The returned object is separate from any request object. Changing it does not
                ' alter what was sent.
                Return CType(Me.results(0),export_partner_label_results_result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers get_user_info_result. Its user_roles and partner may each be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class get_user_infoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As get_user_info_result
            Get
                Me.RaiseExceptionIfNecessary
                ' A non-Nothing Result can still carry a False status, so test status before
                ' trusting user_roles or partner.
                Return CType(Me.results(0),get_user_info_result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Each member's name is its XML text, so renaming a member changes what is sent and what can
    ''' be read. A value in a reply that is not listed here fails deserialization. Read as numbers,
    ''' the members run clockwise in 45-degree steps from north = 0. For example, south_west is 5,
    ''' and 5 × 45 = 225.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum aboutOrientation
        
        ''' <summary>
        ''' Being 0, this is the value of any unset field of this type, so an orientation that was
        ''' never assigned is sent as north.
        ''' </summary>
        north
        
        ''' <summary>
        ''' north_east is 1, so its bearing is 1 × 45 = 45 degrees.
        ''' </summary>
        north_east
        
        ''' <summary>
        ''' east is 2, giving 2 × 45 = 90 degrees.
        ''' </summary>
        east
        
        ''' <summary>
        ''' south_east is 3, giving 135 degrees. VB lets any Integer be cast to this Enum, but a
        ''' value outside 0 to 7 has no member name, so the serializer cannot write it and throws.
        ''' </summary>
        south_east
        
        ''' <summary>
        ''' south is 4, giving 4 × 45 = 180 degrees, opposite north at 0.
        ''' </summary>
        south
        
        ''' <summary>
        ''' The opposite direction is 4 steps away, taken modulo 8. south_west (5) faces north_east
        ''' because 5 + 4 = 9 and 9 mod 8 = 1.
        ''' </summary>
        south_west
        
        ''' <summary>
        ''' west is 6, giving 270 degrees. Going the other way, dividing a multiple of 45 by 45
        ''' recovers the member: 270 / 45 = 6.
        ''' </summary>
        west
        
        ''' <summary>
        ''' Appending a member after this one keeps the existing numbers. Inserting one earlier
        ''' shifts every later member's number.
        ''' </summary>
        north_west
    End Enum
    
End Namespace
