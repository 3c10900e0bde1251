' Defines the fixed value sets and the service contract a client uses to exchange XML messages
' with the hesapi service. Each enum lists the exact text a value may carry. XmlSerializer writes
' a member's name, or its XmlEnumAttribute text when one is present, and reading any other text
' fails the message. The st_api_handlerPort interface declares one operation per service action,
' each taking a single request message and returning a single response message, both serialized by
' XmlSerializer. Nothing here holds state, and the interface imposes no order of calls. Option
' Strict Off relaxes type checks for this file, while Option Explicit On still requires every
' variable to be declared.
Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization

Namespace hesapi
    
    ''' <summary>
    ''' AnonymousType:=true ties this enum to a schema type defined inline on one element rather
    ''' than a named global type. Members are written by name, so storage goes out as "storage".
    ''' Underlying values start at 0 in declaration order, so an unassigned field of this type holds
    ''' storage.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum domestic_hot_waterType
        
        storage
        
        indirect
        
        tankless_coil
        
        ''' <summary>
        ''' This member shares its name with heatingType.heat_pump, but the two are unrelated types
        ''' with different numbers: here it is 3, there it is 0. Convert between the two enums
        ''' through the name text, never through CInt.
        ''' </summary>
        heat_pump
    End Enum
    
    ''' <summary>
    ''' Declaration order sets only the integer values (initializing 0 through none 5). The
    ''' serializer uses the names, so a comparison such as status &lt; locked tests declaration
    ''' position, not anything the service defines.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum get_building_status_resultStatus
        
        initializing
        
        base_calculated
        
        locked
        
        completed
        
        deleted
        
        ''' <summary>
        ''' A status field that was never assigned holds initializing (0), not none (5), because an
        ''' enum defaults to its zero member.
        ''' </summary>
        none
    End Enum
    
    ''' <summary>
    ''' Two values, user = 0 and shipment_weighted = 1. Matching on read is exact text, so any
    ''' casing other than the member names is rejected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum heatingEfficiency_method
        
        user
        
        shipment_weighted
    End Enum
    
    ''' <summary>
    ''' XmlSerializer matches enum text case-sensitively: "natural_gas" reads as natural_gas, while
    ''' "Natural_Gas" makes deserialization throw. The numeric values, electric 0 through cord_wood
    ''' 5, are never sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum heatingFuel_primary
        
        electric
        
        natural_gas
        
        lpg
        
        fuel_oil
        
        pellet_wood
        
        cord_wood
    End Enum
    
    ''' <summary>
    ''' There are nine members, and none is 7, not the last, because wood_stove (8) follows it. Add
    ''' new members at the end to keep the current integers. Inserting one shifts every later value,
    ''' which matters only where these integers are stored or compared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum heatingType
        
        heat_pump
        
        central_furnace
        
        wall_furnace
        
        baseboard
        
        boiler
        
        gchp
        
        mini_split
        
        none
        
        wood_stove
    End Enum
    
    ''' <summary>
    ''' The number in each name is text only: CInt(hvacHvac_name.hvac2) is 1, not 2. To get a member
    ''' from a string such as "hvac2", use [Enum].Parse rather than arithmetic.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum hvacHvac_name
        
        hvac1
        
        hvac2
    End Enum
    
    ''' <summary>
    ''' The values cond_space through uncond_attic are 0 to 4. vented_crawl is 3 here but 2 in
    ''' zone_floorFoundation_type, so a location and a foundation type with the same name cannot be
    ''' swapped by casting.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum hvac_distributionLocation
        
        cond_space
        
        uncond_basement
        
        unvented_crawl
        
        vented_crawl
        
        uncond_attic
    End Enum
    
    ''' <summary>
    ''' duct1 is 0, so an unassigned duct name reads as duct1, and CInt(duct3) is 2, not 3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum hvac_distributionName
        
        duct1
        
        duct2
        
        duct3
    End Enum
    
    ''' <summary>
    ''' The members carrying XmlEnumAttribute go on the wire as the attribute text, and the rest go
    ''' by name. ToString and [Enum].Parse still work with member names only:
    ''' OfficialCorrected.ToString() gives "OfficialCorrected", and [Enum].Parse of "Official -
    ''' Corrected" throws. Building or reading this XML by hand must therefore use the attribute
    ''' text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum label_resultAssessment_type
        
        ''' <summary>
        ''' The attribute string, including its spaces, hyphen and spelling, is the exact text
        ''' written and the only text accepted on read. Changing any character changes which server
        ''' value this member maps to.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("Official - Initital")>  _
        OfficialInitital
        
        <System.Xml.Serialization.XmlEnumAttribute("Official - Corrected")>  _
        OfficialCorrected
        
        <System.Xml.Serialization.XmlEnumAttribute("Official - Final")>  _
        OfficialFinal
        
        <System.Xml.Serialization.XmlEnumAttribute("Alternative EEM")>  _
        AlternativeEEM
        
        ''' <summary>
        ''' QA has no XmlEnumAttribute, so it is sent as the literal name "QA".
        ''' </summary>
        QA
        
        Mentor
        
        Test
        
        Preconstruction
        
        Void
        
        ''' <summary>
        ''' Official is a separate value from OfficialFinal: this member writes "Official", while
        ''' OfficialFinal writes "Official - Final". Reading either text gives back only its own
        ''' member.
        ''' </summary>
        Official
        
        ''' <summary>
        ''' The identifier drops the hyphen and space, which cannot appear in a VB name, and the
        ''' attribute restores the text "Non-Official Score" for serialization.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("Non-Official Score")>  _
        NonOfficialScore
        
        <System.Xml.Serialization.XmlEnumAttribute("Corrections included")>  _
        Correctionsincluded
    End Enum
    
    ''' <summary>
    ''' Eight values, with end_use at 0 as the default. They are written as their names, for example
    ''' large_appliance becomes "large_appliance".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum retrieve_resultsEnd_use
        
        end_use
        
        total
        
        heating
        
        cooling
        
        hot_water
        
        large_appliance
        
        small_appliance
        
        lighting
    End Enum
    
    ''' <summary>
    ''' The Item prefix exists because an identifier cannot start with a digit, and XmlEnumAttribute
    ''' supplies the bare digits for the wire. Item1 writes "1" but has the integer value 0, so
    ''' CInt(Item12) is 11. For a period number n from 1 to 12, the member is CType(n - 1,
    ''' retrieve_resultsPeriod_number). An n outside that range yields a value with no matching
    ''' text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum retrieve_resultsPeriod_number
        
        <System.Xml.Serialization.XmlEnumAttribute("1")>  _
        Item1
        
        <System.Xml.Serialization.XmlEnumAttribute("2")>  _
        Item2
        
        <System.Xml.Serialization.XmlEnumAttribute("3")>  _
        Item3
        
        <System.Xml.Serialization.XmlEnumAttribute("4")>  _
        Item4
        
        <System.Xml.Serialization.XmlEnumAttribute("5")>  _
        Item5
        
        <System.Xml.Serialization.XmlEnumAttribute("6")>  _
        Item6
        
        <System.Xml.Serialization.XmlEnumAttribute("7")>  _
        Item7
        
        <System.Xml.Serialization.XmlEnumAttribute("8")>  _
        Item8
        
        <System.Xml.Serialization.XmlEnumAttribute("9")>  _
        Item9
        
        <System.Xml.Serialization.XmlEnumAttribute("10")>  _
        Item10
        
        <System.Xml.Serialization.XmlEnumAttribute("11")>  _
        Item11
        
        <System.Xml.Serialization.XmlEnumAttribute("12")>  _
        Item12
    End Enum
    
    ''' <summary>
    ''' Declared from hour (0) to year (4). Only the names are serialized, so this numbering exists
    ''' only inside the program.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum retrieve_resultsPeriod_type
        
        hour
        
        day
        
        week
        
        month
        
        year
    End Enum
    
    ''' <summary>
    ''' Nine values. electric is 0 both here and in heatingFuel_primary only because it comes first
    ''' in each. natural_gas is 2 here and 1 there, so casting between the two enums silently
    ''' changes the meaning.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum retrieve_resultsResource_type
        
        electric
        
        demand
        
        natural_gas
        
        lpg
        
        fuel_oil
        
        cold_water
        
        hot_water
        
        carbon
        
        currency
    End Enum
    
    ''' <summary>
    ''' The eight directions are declared clockwise from north, which gives the integers 0 to 7
    ''' (south is 4). The serializer still sends only the names, such as "south_west".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum solar_electricArray_azimuth
        
        north
        
        north_east
        
        east
        
        south_east
        
        south
        
        south_west
        
        west
        
        north_west
    End Enum
    
    ''' <summary>
    ''' ServiceContractAttribute sets the XML namespace used for the operation messages.
    ''' ConfigurationName is the name an endpoint in application configuration must give as its
    ''' contract, so renaming either side breaks the binding between them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://hesapi.labworks.org/st_api/serve", ConfigurationName:="hesapi.st_api_handlerPort")>  _
    Public Interface st_api_handlerPort
        
        ''' <summary>
        ''' Action is the SOAP action sent with the call and must match the server's value exactly
        ''' for the request to be dispatched. ReplyAction "*" lets the client accept a reply with
        ''' any action. XmlSerializerFormat makes the request and response use XmlSerializer. With
        ''' no FaultContractAttribute here, a server fault reaches the caller as a FaultException.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#retrieve_recommendations", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function retrieve_recommendations(ByVal request As retrieve_recommendationsRequest) As retrieve_recommendationsResponse
        
        ''' <summary>
        ''' Like every operation in this contract, this call is synchronous. A channel or proxy
        ''' built on the interface blocks until the response message arrives or the binding's
        ''' timeout throws.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#validate_inputs", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function validate_inputs(ByVal request As validate_inputsRequest) As validate_inputsResponse
        
        ''' <summary>
        ''' The request and response types are the message bodies for this action. Their XML layout,
        ''' not the interface, decides which elements are sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#user_exists", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function user_exists(ByVal request As user_existsRequest) As user_existsResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#get_building_status", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function get_building_status(ByVal request As get_building_statusRequest) As get_building_statusResponse
        
        ''' <summary>
        ''' This operation and destroy_session_token have matching request and response pairs. The
        ''' contract itself does not enforce calling one before the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#get_session_token", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function get_session_token(ByVal request As get_session_tokenRequest) As get_session_tokenResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#destroy_session_token", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function destroy_session_token(ByVal request As destroy_session_tokenRequest) As destroy_session_tokenResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#building_ca_id", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function building_ca_id(ByVal request As building_ca_idRequest) As building_ca_idResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#archive_buildings_by_id", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function archive_buildings_by_id(ByVal request As archive_buildings_by_idRequest) As archive_buildings_by_idResponse
        
        ''' <summary>
        ''' Each operation is identified to the server only by its Action text, so renaming the VB
        ''' method while keeping the Action leaves the call unchanged on the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#batch_update", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function batch_update(ByVal request As batch_updateRequest) As batch_updateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#retrieve_hpwes", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function retrieve_hpwes(ByVal request As retrieve_hpwesRequest) As retrieve_hpwesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#submit_hpwes", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function submit_hpwes(ByVal request As submit_hpwesRequest) As submit_hpwesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#delete_buildings_by_id", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function delete_buildings_by_id(ByVal request As delete_buildings_by_idRequest) As delete_buildings_by_idResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#retrieve_buildings_by_id", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function retrieve_buildings_by_id(ByVal request As retrieve_buildings_by_idRequest) As retrieve_buildings_by_idResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#retrieve_buildings_by_assessor", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function retrieve_buildings_by_assessor(ByVal request As retrieve_buildings_by_assessorRequest) As retrieve_buildings_by_assessorResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#retrieve_buildings_by_partner", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function retrieve_buildings_by_partner(ByVal request As retrieve_buildings_by_partnerRequest) As retrieve_buildings_by_partnerResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#retrieve_buildings_by_mentor", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function retrieve_buildings_by_mentor(ByVal request As retrieve_buildings_by_mentorRequest) As retrieve_buildings_by_mentorResponse
        
        ''' <summary>
        ''' The Action literal is split with &amp; only to wrap the line. The pieces are joined into
        ''' one constant string at compile time, so the action sent is the single name ending in
        ''' quality_assurance_provider.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#retrieve_buildings_by_quality_assurance_prov"& _ 
            "ider", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function retrieve_buildings_by_quality_assurance_provider(ByVal request As retrieve_buildings_by_quality_assurance_providerRequest) As retrieve_buildings_by_quality_assurance_providerResponse
        
        ''' <summary>
        ''' The operations submit_inputs and submit_hpxml_inputs are distinct actions with separate
        ''' request types, and each is dispatched by its own Action string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#submit_inputs", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function submit_inputs(ByVal request As submit_inputsRequest) As submit_inputsResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#submit_hpxml_inputs", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function submit_hpxml_inputs(ByVal request As submit_hpxml_inputsRequest) As submit_hpxml_inputsResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#copy_building", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function copy_building(ByVal request As copy_buildingRequest) As copy_buildingResponse
        
        ''' <summary>
        ''' The three csv_batch operations and cancel_batch_import below are independent calls in
        ''' this contract. Any ordering among them is up to the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#csv_batch_import", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function csv_batch_import(ByVal request As csv_batch_importRequest) As csv_batch_importResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#csv_batch_list", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function csv_batch_list(ByVal request As csv_batch_listRequest) As csv_batch_listResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#csv_batch_import_status", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function csv_batch_import_status(ByVal request As csv_batch_import_statusRequest) As csv_batch_import_statusResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#submit_address", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function submit_address(ByVal request As submit_addressRequest) As submit_addressResponse
        
        ''' <summary>
        ''' The retrieve_results enums above (end use, period number, period type and resource type)
        ''' share this operation's name prefix. Their integer values are never sent, only their
        ''' text.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#retrieve_results", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function retrieve_results(ByVal request As retrieve_resultsRequest) As retrieve_resultsResponse
        
        ''' <summary>
        ''' Each label operation below follows the same pattern as the rest: one request message in
        ''' and one response message out, with the same Action and serializer settings.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#generate_label", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function generate_label(ByVal request As generate_labelRequest) As generate_labelResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#generate_custom_label", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function generate_custom_label(ByVal request As generate_custom_labelRequest) As generate_custom_labelResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#label_regenerate", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function label_regenerate(ByVal request As label_regenerateRequest) As label_regenerateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#upload_label", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function upload_label(ByVal request As upload_labelRequest) As upload_labelResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#retrieve_label_results", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function retrieve_label_results(ByVal request As retrieve_label_resultsRequest) As retrieve_label_resultsResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#retrieve_inputs", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function retrieve_inputs(ByVal request As retrieve_inputsRequest) As retrieve_inputsResponse
        
        ''' <summary>
        ''' Adding an operation here requires an Action the server recognises. Otherwise the call
        ''' fails at runtime even though it compiles.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#retrieve_extended_results", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function retrieve_extended_results(ByVal request As retrieve_extended_resultsRequest) As retrieve_extended_resultsResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#export_label_results", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function export_label_results(ByVal request As export_label_resultsRequest) As export_label_resultsResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#export_partner_label_results", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function export_partner_label_results(ByVal request As export_partner_label_resultsRequest) As export_partner_label_resultsResponse
        
        ''' <summary>
        ''' The trainee operations follow the same one-request, one-response pattern and are not
        ''' linked to each other by the interface.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#get_trainees", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function get_trainees(ByVal request As get_traineesRequest) As get_traineesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#pass_trainee", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function pass_trainee(ByVal request As pass_traineeRequest) As pass_traineeResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#fail_trainee", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function fail_trainee(ByVal request As fail_traineeRequest) As fail_traineeResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#get_user_info", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function get_user_info(ByVal request As get_user_infoRequest) As get_user_infoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#get_user_list", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function get_user_list(ByVal request As get_user_listRequest) As get_user_listResponse
        
        ''' <summary>
        ''' This is the last operation in the contract, and its Action string follows the same
        ''' shared prefix as the others.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://hesapi.labworks.org/st_api/serve#cancel_batch_import", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function cancel_batch_import(ByVal request As cancel_batch_importRequest) As cancel_batch_importResponse
    End Interface
    
    ''' <summary>
    ''' Unlike the other enums, this one omits AnonymousType, so it maps to a named schema type
    ''' called state that several elements can reuse. There are 51 members, with DC last at value 50
    ''' and AL first, so AL is the default. The order is not alphabetical by code (AK follows AL),
    ''' so sorting by integer is not sorting by text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum state
        
        AL
        
        AK
        
        AZ
        
        AR
        
        CA
        
        CO
        
        CT
        
        DE
        
        FL
        
        GA
        
        HI
        
        ID
        
        IL
        
        ''' <summary>
        ''' The brackets escape In, a VB keyword. They are not part of the name, so this member is
        ''' written and read as "IN".
        ''' </summary>
        [IN]
        
        IA
        
        KS
        
        KY
        
        LA
        
        ''' <summary>
        ''' Me is a VB keyword, so the brackets escape it. The serialized text is "ME".
        ''' </summary>
        [ME]
        
        MD
        
        MA
        
        MI
        
        MN
        
        MS
        
        MO
        
        MT
        
        NE
        
        NV
        
        NH
        
        NJ
        
        NM
        
        NY
        
        NC
        
        ND
        
        OH
        
        OK
        
        ''' <summary>
        ''' Or is a VB operator keyword, so the brackets escape it. The serialized text is "OR".
        ''' </summary>
        [OR]
        
        PA
        
        RI
        
        SC
        
        SD
        
        TN
        
        TX
        
        UT
        
        VT
        
        VA
        
        WA
        
        WV
        
        WI
        
        WY
        
        DC
    End Enum
    
    ''' <summary>
    ''' Three values, blocker = 0, error = 1 and mandatory = 2. On the wire they are the lowercase
    ''' names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum validation_messageType
        
        blocker
        
        ''' <summary>
        ''' Error is a VB keyword, so the brackets escape it. The member still serializes as
        ''' "error".
        ''' </summary>
        [error]
        
        mandatory
    End Enum
    
    ''' <summary>
    ''' The codes are sent exactly as spelled, so each identifier must stay as written. Pick members
    ''' by name rather than by position, because their integers 0 to 8 carry no meaning to the
    ''' serializer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_floorFloor_assembly_code
        
        efwf00ca
        
        efwf11ca
        
        efwf13ca
        
        efwf15ca
        
        efwf19ca
        
        efwf21ca
        
        efwf25ca
        
        efwf30ca
        
        efwf38ca
    End Enum
    
    ''' <summary>
    ''' floor1 is 0 and floor2 is 1. An unassigned floor name reads as floor1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_floorFloor_name
        
        floor1
        
        floor2
    End Enum
    
    ''' <summary>
    ''' Five values. uncond_basement is 0 here but 1 in hvac_distributionLocation, so converting
    ''' between them has to go through the name text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_floorFoundation_type
        
        uncond_basement
        
        cond_basement
        
        vented_crawl
        
        unvented_crawl
        
        slab_on_grade
    End Enum
    
    ''' <summary>
    ''' Thirteen codes with integers 0 to 12 in declaration order. Only the spelled name is sent, so
    ''' renaming a member changes the value the server receives.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_roofCeiling_assembly_code
        
        ecwf00
        
        ecwf03
        
        ecwf06
        
        ecwf09
        
        ecwf11
        
        ecwf19
        
        ecwf21
        
        ecwf25
        
        ecwf30
        
        ecwf38
        
        ecwf44
        
        ecwf49
        
        ecwf60
    End Enum
    
    ''' <summary>
    ''' The later rfwf and rfps members come after the rfps21tg group instead of beside their
    ''' similar names. An integer therefore predicts nothing about its neighbours. Select these
    ''' codes by name, and append new ones at the end so existing integers stay fixed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_roofRoof_assembly_code
        
        rfwf00co
        
        rfwf11co
        
        rfwf13co
        
        rfwf15co
        
        rfwf00wo
        
        rfwf11wo
        
        rfwf13wo
        
        rfwf15wo
        
        rfwf19wo
        
        rfwf21wo
        
        rfwf27wo
        
        rfwf00rc
        
        rfwf11rc
        
        rfwf13rc
        
        rfwf15rc
        
        rfwf19rc
        
        rfwf21rc
        
        rfwf27rc
        
        rfwf00lc
        
        rfwf11lc
        
        rfwf13lc
        
        rfwf15lc
        
        rfwf19lc
        
        rfwf21lc
        
        rfwf27lc
        
        rfwf00tg
        
        rfwf11tg
        
        rfwf13tg
        
        rfwf15tg
        
        rfwf19tg
        
        rfwf21tg
        
        rfwf27tg
        
        rfrb00co
        
        rfrb00wo
        
        rfrb00rc
        
        rfrb00lc
        
        rfrb00tg
        
        rfps00co
        
        rfps11co
        
        rfps13co
        
        rfps15co
        
        rfps00wo
        
        rfps11wo
        
        rfps13wo
        
        rfps15wo
        
        rfps19wo
        
        rfps21wo
        
        rfps00rc
        
        rfps11rc
        
        rfps13rc
        
        rfps15rc
        
        rfps19rc
        
        rfps21rc
        
        rfps00lc
        
        rfps11lc
        
        rfps13lc
        
        rfps15lc
        
        rfps19lc
        
        rfps21lc
        
        rfps00tg
        
        rfps11tg
        
        rfps13tg
        
        rfps15tg
        
        rfps19tg
        
        rfps21tg
        
        rfwf19co
        
        rfwf21co
        
        rfwf27co
        
        rfwf30co
        
        rfwf30wo
        
        rfwf30rc
        
        rfwf30lc
        
        rfwf30tg
        
        rfps19co
        
        rfps21co
    End Enum
    
    ''' <summary>
    ''' Six colours, white = 0 through cool_color = 5. The text sent is the name, for example
    ''' "medium_dark".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_roofRoof_color
        
        white
        
        light
        
        medium
        
        medium_dark
        
        dark
        
        cool_color
    End Enum
    
    ''' <summary>
    ''' roof1 is 0 and roof2 is 1. The digit in the name is unrelated to the integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_roofRoof_name
        
        roof1
        
        roof2
    End Enum
    
    ''' <summary>
    ''' Three roof types, with vented_attic at 0 as the default.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_roofRoof_type
        
        vented_attic
        
        cond_attic
        
        cath_ceiling
    End Enum
    
    ''' <summary>
    ''' Eighteen codes written verbatim as their names. Any text outside this list fails
    ''' deserialization of the enclosing message.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_skylightSkylight_code
        
        dcaa
        
        dcab
        
        dcaw
        
        dpeaab
        
        dpeaaw
        
        dpeaw
        
        dseaa
        
        dseaaw
        
        dseab
        
        dseaw
        
        dtaa
        
        dtab
        
        dtaw
        
        scna
        
        scnw
        
        stna
        
        stnw
        
        thmabw
    End Enum
    
    ''' <summary>
    ''' Two values, code = 0 and custom = 1. A field never set therefore reads as code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_skylightSkylight_method
        
        code
        
        custom
    End Enum
    
    ''' <summary>
    ''' Four sides, front = 0 through left = 3. Only the names front, back, right and left appear in
    ''' the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_wallSide
        
        front
        
        back
        
        right
        
        left
    End Enum
    
End Namespace
