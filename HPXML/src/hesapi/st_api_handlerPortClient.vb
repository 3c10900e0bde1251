' Exposes a remote service's operations as ordinary blocking methods over a WCF channel supplied
' by ClientBase. Each operation appears twice. One function is bound to the st_api_handlerPort
' interface and passes a request wrapper straight to MyBase.Channel, returning the response
' wrapper. A public convenience function builds that wrapper from one body value, calls through
' the interface and returns one field of the response. The class keeps no fields of its own, so
' any value a reply carries, such as a session token, must be carried into later requests by the
' caller.
Namespace hesapi
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members rather than into them, so a
    ''' break during a call surfaces in the caller's code. Inheriting ClientBase(Of
    ''' st_api_handlerPort) supplies the channel, its opening and closing, and disposal. The
    ''' Implements clause lets an instance be passed anywhere the contract interface is expected, in
    ''' place of a raw channel. One instance's channel is shared by every call made through it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class st_api_handlerPortClient
        Inherits System.ServiceModel.ClientBase(Of HPXML.hesapi.st_api_handlerPort)
        Implements HPXML.hesapi.st_api_handlerPort
        
        ''' <summary>
        ''' Takes binding and address from the application configuration entry for the
        ''' st_api_handlerPort contract. ClientBase raises an error when there is no such entry, or
        ''' when there are several and no name chooses among them.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks one named endpoint element from the configuration, which is how a caller chooses
        ''' between several endpoints declared for the same contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the binding from the named configuration entry but replaces its address with this
        ''' string, which ClientBase turns into an EndpointAddress. A string that is not an absolute
        ''' URI therefore fails here, before any operation is called.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but takes a ready EndpointAddress, which can carry identity
        ''' and headers that a bare string cannot.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file. Binding and address both come from code, so timeouts,
        ''' message size limits and security come only from the Binding object passed in.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Interface side of each pair. The Implements clause binds the contract member
        ''' retrieve_recommendations to this differently named function. Having no access modifier,
        ''' it is public, and EditorBrowsable Advanced only hides it from default IntelliSense
        ''' lists. MyBase.Channel opens the channel on first use, so the first call on a new
        ''' instance also pays for setup. Any transport or service exception raised here reaches the
        ''' caller unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_retrieve_recommendations(ByVal request As HPXML.hesapi.retrieve_recommendationsRequest) As HPXML.hesapi.retrieve_recommendationsResponse Implements HPXML.hesapi.st_api_handlerPort.retrieve_recommendations
            Return MyBase.Channel.retrieve_recommendations(request)
        End Function
        
        ''' <summary>
        ''' Convenience side: wraps one building_info into the request object, calls the contract
        ''' member and unwraps a single field of the reply.
        ''' </summary>
        Public Function retrieve_recommendations(ByVal building_info As HPXML.hesapi.building_info) As HPXML.hesapi.retrieve_recommendations_result
            Dim inValue As HPXML.hesapi.retrieve_recommendationsRequest = New HPXML.hesapi.retrieve_recommendationsRequest()
            inValue.building_info = building_info
            ' The CType to the interface routes the call into the bound function above. A plain
            ' Me.retrieve_recommendations(inValue) would resolve against this method's own
            ' building_info signature and not compile. The call blocks until the reply arrives or
            ' the binding's timeout elapses. Nothing here catches or retries, and a ClientBase
            ' whose channel has faulted cannot be reused, so callers must abort it and build a new
            ' one.
            Dim retVal As HPXML.hesapi.retrieve_recommendationsResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).retrieve_recommendations(inValue)
            ' Returns the field exactly as deserialized; nothing here checks it for Nothing before
            ' handing it back.
            Return retVal.retrieve_recommendations_result
        End Function
        
        ''' <summary>
        ''' Same pass-through pattern; the request wrapper travels to the channel untouched and the
        ''' whole response wrapper comes back.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_validate_inputs(ByVal request As HPXML.hesapi.validate_inputsRequest) As HPXML.hesapi.validate_inputsResponse Implements HPXML.hesapi.st_api_handlerPort.validate_inputs
            Return MyBase.Channel.validate_inputs(request)
        End Function
        
        ''' <summary>
        ''' Returns an array rather than a single result. If the reply holds three validation
        ''' messages, the caller receives an array whose Length is 3. Neither an empty array nor
        ''' Nothing is ruled out by this code, so callers should test for both.
        ''' </summary>
        Public Function validate_inputs(ByVal building_info As HPXML.hesapi.building_info) As HPXML.hesapi.validation_message()
            Dim inValue As HPXML.hesapi.validate_inputsRequest = New HPXML.hesapi.validate_inputsRequest()
            inValue.building_info = building_info
            Dim retVal As HPXML.hesapi.validate_inputsResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).validate_inputs(inValue)
            Return retVal.validation_message
        End Function
        
        ''' <summary>
        ''' Bound to the contract's user_exists member; the body object inside the request is
        ''' whatever the public wrapper below placed there.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_user_exists(ByVal request As HPXML.hesapi.user_existsRequest) As HPXML.hesapi.user_existsResponse Implements HPXML.hesapi.st_api_handlerPort.user_exists
            Return MyBase.Channel.user_exists(request)
        End Function
        
        ''' <summary>
        ''' The parameter is named user_exists1 because, inside a VB function, the function's own
        ''' name is reserved as its implicit return variable, so a parameter called user_exists
        ''' would clash. The same suffix appears on every wrapper whose body type shares the
        ''' function's name.
        ''' </summary>
        Public Function user_exists(ByVal user_exists1 As HPXML.hesapi.user_exists) As HPXML.hesapi.user_exists_result
            Dim inValue As HPXML.hesapi.user_existsRequest = New HPXML.hesapi.user_existsRequest()
            inValue.user_exists = user_exists1
            Dim retVal As HPXML.hesapi.user_existsResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).user_exists(inValue)
            Return retVal.user_exists_result
        End Function
        
        ''' <summary>
        ''' Forwards the status request on the shared channel; concurrent callers on one instance
        ''' all go through that same channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_get_building_status(ByVal request As HPXML.hesapi.get_building_statusRequest) As HPXML.hesapi.get_building_statusResponse Implements HPXML.hesapi.st_api_handlerPort.get_building_status
            Return MyBase.Channel.get_building_status(request)
        End Function
        
        ''' <summary>
        ''' Takes the same building_info type as the recommendations, validation, building_ca_id,
        ''' hpwes, label results, inputs and extended results wrappers. One building_info value can
        ''' therefore be passed to each of them in turn.
        ''' </summary>
        Public Function get_building_status(ByVal building_info As HPXML.hesapi.building_info) As HPXML.hesapi.get_building_status_result
            Dim inValue As HPXML.hesapi.get_building_statusRequest = New HPXML.hesapi.get_building_statusRequest()
            inValue.building_info = building_info
            Dim retVal As HPXML.hesapi.get_building_statusResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).get_building_status(inValue)
            Return retVal.get_building_status_result
        End Function
        
        ''' <summary>
        ''' Forwards the token request; like every bound function here, it adds no headers or
        ''' credentials of its own beyond what the binding supplies.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_get_session_token(ByVal request As HPXML.hesapi.get_session_tokenRequest) As HPXML.hesapi.get_session_tokenResponse Implements HPXML.hesapi.st_api_handlerPort.get_session_token
            Return MyBase.Channel.get_session_token(request)
        End Function
        
        ''' <summary>
        ''' The token result goes only to the caller. This class neither stores it nor inserts it
        ''' into later requests, so any later body object that needs it must be filled in by the
        ''' caller.
        ''' </summary>
        Public Function get_session_token(ByVal get_session_token1 As HPXML.hesapi.get_session_token) As HPXML.hesapi.get_session_token_result
            Dim inValue As HPXML.hesapi.get_session_tokenRequest = New HPXML.hesapi.get_session_tokenRequest()
            inValue.get_session_token = get_session_token1
            Dim retVal As HPXML.hesapi.get_session_tokenResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).get_session_token(inValue)
            Return retVal.get_session_token_result
        End Function
        
        ''' <summary>
        ''' Forwards the request to end a token on the service side.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_destroy_session_token(ByVal request As HPXML.hesapi.destroy_session_tokenRequest) As HPXML.hesapi.destroy_session_tokenResponse Implements HPXML.hesapi.st_api_handlerPort.destroy_session_token
            Return MyBase.Channel.destroy_session_token(request)
        End Function
        
        ''' <summary>
        ''' Nothing on the client changes after this call. The instance and its channel stay usable
        ''' for further operations until closed or disposed.
        ''' </summary>
        Public Function destroy_session_token(ByVal destroy_session_token1 As HPXML.hesapi.destroy_session_token) As HPXML.hesapi.destroy_session_token_result
            Dim inValue As HPXML.hesapi.destroy_session_tokenRequest = New HPXML.hesapi.destroy_session_tokenRequest()
            inValue.destroy_session_token = destroy_session_token1
            Dim retVal As HPXML.hesapi.destroy_session_tokenResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).destroy_session_token(inValue)
            Return retVal.destroy_session_token_result
        End Function
        
        ''' <summary>
        ''' Forwards the building_ca_id request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_building_ca_id(ByVal request As HPXML.hesapi.building_ca_idRequest) As HPXML.hesapi.building_ca_idResponse Implements HPXML.hesapi.st_api_handlerPort.building_ca_id
            Return MyBase.Channel.building_ca_id(request)
        End Function
        
        ''' <summary>
        ''' Reads building_ca_id_result from the reply; the response field name follows the
        ''' operation name, as it does for most operations here.
        ''' </summary>
        Public Function building_ca_id(ByVal building_info As HPXML.hesapi.building_info) As HPXML.hesapi.building_ca_id_result
            Dim inValue As HPXML.hesapi.building_ca_idRequest = New HPXML.hesapi.building_ca_idRequest()
            inValue.building_info = building_info
            Dim retVal As HPXML.hesapi.building_ca_idResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).building_ca_id(inValue)
            Return retVal.building_ca_id_result
        End Function
        
        ''' <summary>
        ''' Forwards the archive request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_archive_buildings_by_id(ByVal request As HPXML.hesapi.archive_buildings_by_idRequest) As HPXML.hesapi.archive_buildings_by_idResponse Implements HPXML.hesapi.st_api_handlerPort.archive_buildings_by_id
            Return MyBase.Channel.archive_buildings_by_id(request)
        End Function
        
        ''' <summary>
        ''' Returns an array of archive results in the order the reply lists them; this wrapper
        ''' neither filters nor reorders it.
        ''' </summary>
        Public Function archive_buildings_by_id(ByVal archive_buildings_by_id1 As HPXML.hesapi.archive_buildings_by_id) As HPXML.hesapi.archive_buildings_by_id_result()
            Dim inValue As HPXML.hesapi.archive_buildings_by_idRequest = New HPXML.hesapi.archive_buildings_by_idRequest()
            inValue.archive_buildings_by_id = archive_buildings_by_id1
            Dim retVal As HPXML.hesapi.archive_buildings_by_idResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).archive_buildings_by_id(inValue)
            Return retVal.archive_buildings_by_id_result
        End Function
        
        ''' <summary>
        ''' Forwards the batch update request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_batch_update(ByVal request As HPXML.hesapi.batch_updateRequest) As HPXML.hesapi.batch_updateResponse Implements HPXML.hesapi.st_api_handlerPort.batch_update
            Return MyBase.Channel.batch_update(request)
        End Function
        
        ''' <summary>
        ''' The element type batch_update_resultResult is used as declared; the field read from the
        ''' reply is batch_update_result. Renaming either the type or the field breaks the unwrap
        ''' line.
        ''' </summary>
        Public Function batch_update(ByVal batch_update1 As HPXML.hesapi.batch_update) As HPXML.hesapi.batch_update_resultResult()
            Dim inValue As HPXML.hesapi.batch_updateRequest = New HPXML.hesapi.batch_updateRequest()
            inValue.batch_update = batch_update1
            Dim retVal As HPXML.hesapi.batch_updateResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).batch_update(inValue)
            Return retVal.batch_update_result
        End Function
        
        ''' <summary>
        ''' Forwards the hpwes retrieval request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_retrieve_hpwes(ByVal request As HPXML.hesapi.retrieve_hpwesRequest) As HPXML.hesapi.retrieve_hpwesResponse Implements HPXML.hesapi.st_api_handlerPort.retrieve_hpwes
            Return MyBase.Channel.retrieve_hpwes(request)
        End Function
        
        ''' <summary>
        ''' Reading hpwes data takes a building_info, whereas sending it through submit_hpwes below
        ''' takes a separate submit_hpwes body object. The two are not interchangeable.
        ''' </summary>
        Public Function retrieve_hpwes(ByVal building_info As HPXML.hesapi.building_info) As HPXML.hesapi.retrieve_hpwes_result
            Dim inValue As HPXML.hesapi.retrieve_hpwesRequest = New HPXML.hesapi.retrieve_hpwesRequest()
            inValue.building_info = building_info
            Dim retVal As HPXML.hesapi.retrieve_hpwesResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).retrieve_hpwes(inValue)
            Return retVal.retrieve_hpwes_result
        End Function
        
        ''' <summary>
        ''' Forwards the hpwes submission unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_submit_hpwes(ByVal request As HPXML.hesapi.submit_hpwesRequest) As HPXML.hesapi.submit_hpwesResponse Implements HPXML.hesapi.st_api_handlerPort.submit_hpwes
            Return MyBase.Channel.submit_hpwes(request)
        End Function
        
        ''' <summary>
        ''' Returns a single submit_hpwes_result, not an array.
        ''' </summary>
        Public Function submit_hpwes(ByVal submit_hpwes1 As HPXML.hesapi.submit_hpwes) As HPXML.hesapi.submit_hpwes_result
            Dim inValue As HPXML.hesapi.submit_hpwesRequest = New HPXML.hesapi.submit_hpwesRequest()
            inValue.submit_hpwes = submit_hpwes1
            Dim retVal As HPXML.hesapi.submit_hpwesResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).submit_hpwes(inValue)
            Return retVal.submit_hpwes_result
        End Function
        
        ''' <summary>
        ''' Forwards the delete request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_delete_buildings_by_id(ByVal request As HPXML.hesapi.delete_buildings_by_idRequest) As HPXML.hesapi.delete_buildings_by_idResponse Implements HPXML.hesapi.st_api_handlerPort.delete_buildings_by_id
            Return MyBase.Channel.delete_buildings_by_id(request)
        End Function
        
        ''' <summary>
        ''' Returns an array of results, one array for the whole request, passed back as delivered.
        ''' </summary>
        Public Function delete_buildings_by_id(ByVal delete_buildings_by_id1 As HPXML.hesapi.delete_buildings_by_id) As HPXML.hesapi.delete_buildings_by_id_result()
            Dim inValue As HPXML.hesapi.delete_buildings_by_idRequest = New HPXML.hesapi.delete_buildings_by_idRequest()
            inValue.delete_buildings_by_id = delete_buildings_by_id1
            Dim retVal As HPXML.hesapi.delete_buildings_by_idResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).delete_buildings_by_id(inValue)
            Return retVal.delete_buildings_by_id_result
        End Function
        
        ''' <summary>
        ''' Forwards the by-id retrieval unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_retrieve_buildings_by_id(ByVal request As HPXML.hesapi.retrieve_buildings_by_idRequest) As HPXML.hesapi.retrieve_buildings_by_idResponse Implements HPXML.hesapi.st_api_handlerPort.retrieve_buildings_by_id
            Return MyBase.Channel.retrieve_buildings_by_id(request)
        End Function
        
        ''' <summary>
        ''' Here the request field is named buildings_by_id and the response field is
        ''' buildings_by_id_result; neither is named after the operation. The three wrappers after
        ''' this one return the same buildings_by_id_result array type, so code that consumes
        ''' building lists can treat all four alike.
        ''' </summary>
        Public Function retrieve_buildings_by_id(ByVal buildings_by_id As HPXML.hesapi.buildings_by_id) As HPXML.hesapi.buildings_by_id_result()
            Dim inValue As HPXML.hesapi.retrieve_buildings_by_idRequest = New HPXML.hesapi.retrieve_buildings_by_idRequest()
            inValue.buildings_by_id = buildings_by_id
            Dim retVal As HPXML.hesapi.retrieve_buildings_by_idResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).retrieve_buildings_by_id(inValue)
            Return retVal.buildings_by_id_result
        End Function
        
        ''' <summary>
        ''' Forwards the by-assessor retrieval unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_retrieve_buildings_by_assessor(ByVal request As HPXML.hesapi.retrieve_buildings_by_assessorRequest) As HPXML.hesapi.retrieve_buildings_by_assessorResponse Implements HPXML.hesapi.st_api_handlerPort.retrieve_buildings_by_assessor
            Return MyBase.Channel.retrieve_buildings_by_assessor(request)
        End Function
        
        ''' <summary>
        ''' The body goes into a field named after the operation, but the result is read from
        ''' buildings_by_id_result, which is shared with the other building list operations.
        ''' </summary>
        Public Function retrieve_buildings_by_assessor(ByVal retrieve_buildings_by_assessor1 As HPXML.hesapi.retrieve_buildings_by_assessor) As HPXML.hesapi.buildings_by_id_result()
            Dim inValue As HPXML.hesapi.retrieve_buildings_by_assessorRequest = New HPXML.hesapi.retrieve_buildings_by_assessorRequest()
            inValue.retrieve_buildings_by_assessor = retrieve_buildings_by_assessor1
            Dim retVal As HPXML.hesapi.retrieve_buildings_by_assessorResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).retrieve_buildings_by_assessor(inValue)
            Return retVal.buildings_by_id_result
        End Function
        
        ''' <summary>
        ''' Forwards the by-partner retrieval unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_retrieve_buildings_by_partner(ByVal request As HPXML.hesapi.retrieve_buildings_by_partnerRequest) As HPXML.hesapi.retrieve_buildings_by_partnerResponse Implements HPXML.hesapi.st_api_handlerPort.retrieve_buildings_by_partner
            Return MyBase.Channel.retrieve_buildings_by_partner(request)
        End Function
        
        ''' <summary>
        ''' The parameter keeps the body type's name, buildings_by_partner, because it differs from
        ''' the function name and so causes no clash.
        ''' </summary>
        Public Function retrieve_buildings_by_partner(ByVal buildings_by_partner As HPXML.hesapi.buildings_by_partner) As HPXML.hesapi.buildings_by_id_result()
            Dim inValue As HPXML.hesapi.retrieve_buildings_by_partnerRequest = New HPXML.hesapi.retrieve_buildings_by_partnerRequest()
            inValue.buildings_by_partner = buildings_by_partner
            Dim retVal As HPXML.hesapi.retrieve_buildings_by_partnerResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).retrieve_buildings_by_partner(inValue)
            Return retVal.buildings_by_id_result
        End Function
        
        ''' <summary>
        ''' Forwards the by-mentor retrieval unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_retrieve_buildings_by_mentor(ByVal request As HPXML.hesapi.retrieve_buildings_by_mentorRequest) As HPXML.hesapi.retrieve_buildings_by_mentorResponse Implements HPXML.hesapi.st_api_handlerPort.retrieve_buildings_by_mentor
            Return MyBase.Channel.retrieve_buildings_by_mentor(request)
        End Function
        
        ''' <summary>
        ''' Same shape as the partner wrapper: the body goes into buildings_by_mentor and the result
        ''' comes from buildings_by_id_result.
        ''' </summary>
        Public Function retrieve_buildings_by_mentor(ByVal buildings_by_mentor As HPXML.hesapi.buildings_by_mentor) As HPXML.hesapi.buildings_by_id_result()
            Dim inValue As HPXML.hesapi.retrieve_buildings_by_mentorRequest = New HPXML.hesapi.retrieve_buildings_by_mentorRequest()
            inValue.buildings_by_mentor = buildings_by_mentor
            Dim retVal As HPXML.hesapi.retrieve_buildings_by_mentorResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).retrieve_buildings_by_mentor(inValue)
            Return retVal.buildings_by_id_result
        End Function
        
        ''' <summary>
        ''' Forwards the quality assurance provider retrieval unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_retrieve_buildings_by_quality_assurance_provider(ByVal request As HPXML.hesapi.retrieve_buildings_by_quality_assurance_providerRequest) As HPXML.hesapi.retrieve_buildings_by_quality_assurance_providerResponse Implements HPXML.hesapi.st_api_handlerPort.retrieve_buildings_by_quality_assurance_provider
            Return MyBase.Channel.retrieve_buildings_by_quality_assurance_provider(request)
        End Function
        
        ''' <summary>
        ''' Returns the shared building list array type, like the three retrievals above it.
        ''' </summary>
        Public Function retrieve_buildings_by_quality_assurance_provider(ByVal retrieve_buildings_by_quality_assurance_provider1 As HPXML.hesapi.retrieve_buildings_by_quality_assurance_provider) As HPXML.hesapi.buildings_by_id_result()
            Dim inValue As HPXML.hesapi.retrieve_buildings_by_quality_assurance_providerRequest = New HPXML.hesapi.retrieve_buildings_by_quality_assurance_providerRequest()
            inValue.retrieve_buildings_by_quality_assurance_provider = retrieve_buildings_by_quality_assurance_provider1
            Dim retVal As HPXML.hesapi.retrieve_buildings_by_quality_assurance_providerResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).retrieve_buildings_by_quality_assurance_provider(inValue)
            Return retVal.buildings_by_id_result
        End Function
        
        ''' <summary>
        ''' Forwards the input submission unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_submit_inputs(ByVal request As HPXML.hesapi.submit_inputsRequest) As HPXML.hesapi.submit_inputsResponse Implements HPXML.hesapi.st_api_handlerPort.submit_inputs
            Return MyBase.Channel.submit_inputs(request)
        End Function
        
        ''' <summary>
        ''' Returns building_inputs, the same type retrieve_inputs returns, so the same handling
        ''' code serves both. The reply field is building_inputs, not submit_inputs_result.
        ''' </summary>
        Public Function submit_inputs(ByVal building As HPXML.hesapi.building) As HPXML.hesapi.building_inputs
            Dim inValue As HPXML.hesapi.submit_inputsRequest = New HPXML.hesapi.submit_inputsRequest()
            inValue.building = building
            Dim retVal As HPXML.hesapi.submit_inputsResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).submit_inputs(inValue)
            Return retVal.building_inputs
        End Function
        
        ''' <summary>
        ''' Forwards the HPXML input submission unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_submit_hpxml_inputs(ByVal request As HPXML.hesapi.submit_hpxml_inputsRequest) As HPXML.hesapi.submit_hpxml_inputsResponse Implements HPXML.hesapi.st_api_handlerPort.submit_hpxml_inputs
            Return MyBase.Channel.submit_hpxml_inputs(request)
        End Function
        
        ''' <summary>
        ''' Returns create_building_response, the same type copy_building and submit_address return,
        ''' so callers can read any of the three results the same way.
        ''' </summary>
        Public Function submit_hpxml_inputs(ByVal submit_hpxml_inputs1 As HPXML.hesapi.submit_hpxml_inputs) As HPXML.hesapi.create_building_response
            Dim inValue As HPXML.hesapi.submit_hpxml_inputsRequest = New HPXML.hesapi.submit_hpxml_inputsRequest()
            inValue.submit_hpxml_inputs = submit_hpxml_inputs1
            Dim retVal As HPXML.hesapi.submit_hpxml_inputsResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).submit_hpxml_inputs(inValue)
            Return retVal.submit_hpxml_inputs_result
        End Function
        
        ''' <summary>
        ''' Forwards the copy request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_copy_building(ByVal request As HPXML.hesapi.copy_buildingRequest) As HPXML.hesapi.copy_buildingResponse Implements HPXML.hesapi.st_api_handlerPort.copy_building
            Return MyBase.Channel.copy_building(request)
        End Function
        
        ''' <summary>
        ''' The copy is requested through its own copy_building body object, not through
        ''' building_info.
        ''' </summary>
        Public Function copy_building(ByVal copy_building1 As HPXML.hesapi.copy_building) As HPXML.hesapi.create_building_response
            Dim inValue As HPXML.hesapi.copy_buildingRequest = New HPXML.hesapi.copy_buildingRequest()
            inValue.copy_building = copy_building1
            Dim retVal As HPXML.hesapi.copy_buildingResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).copy_building(inValue)
            Return retVal.copy_building_result
        End Function
        
        ''' <summary>
        ''' Forwards the batch import request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_csv_batch_import(ByVal request As HPXML.hesapi.csv_batch_importRequest) As HPXML.hesapi.csv_batch_importResponse Implements HPXML.hesapi.st_api_handlerPort.csv_batch_import
            Return MyBase.Channel.csv_batch_import(request)
        End Function
        
        ''' <summary>
        ''' Starts nothing on the client side. Import, list, status and cancel are independent
        ''' calls, and this class does not link them. Whatever identifies a batch must be taken from
        ''' one result and placed into the next body object by the caller.
        ''' </summary>
        Public Function csv_batch_import(ByVal csv_batch_import1 As HPXML.hesapi.csv_batch_import) As HPXML.hesapi.csv_batch_import_result
            Dim inValue As HPXML.hesapi.csv_batch_importRequest = New HPXML.hesapi.csv_batch_importRequest()
            inValue.csv_batch_import = csv_batch_import1
            Dim retVal As HPXML.hesapi.csv_batch_importResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).csv_batch_import(inValue)
            Return retVal.csv_batch_import_result
        End Function
        
        ''' <summary>
        ''' Forwards the batch list request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_csv_batch_list(ByVal request As HPXML.hesapi.csv_batch_listRequest) As HPXML.hesapi.csv_batch_listResponse Implements HPXML.hesapi.st_api_handlerPort.csv_batch_list
            Return MyBase.Channel.csv_batch_list(request)
        End Function
        
        ''' <summary>
        ''' Returns an array whose element type carries the doubled Result suffix as declared.
        ''' </summary>
        Public Function csv_batch_list(ByVal csv_batch_list1 As HPXML.hesapi.csv_batch_list) As HPXML.hesapi.csv_batch_list_resultResult()
            Dim inValue As HPXML.hesapi.csv_batch_listRequest = New HPXML.hesapi.csv_batch_listRequest()
            inValue.csv_batch_list = csv_batch_list1
            Dim retVal As HPXML.hesapi.csv_batch_listResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).csv_batch_list(inValue)
            Return retVal.csv_batch_list_result
        End Function
        
        ''' <summary>
        ''' Forwards the status request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_csv_batch_import_status(ByVal request As HPXML.hesapi.csv_batch_import_statusRequest) As HPXML.hesapi.csv_batch_import_statusResponse Implements HPXML.hesapi.st_api_handlerPort.csv_batch_import_status
            Return MyBase.Channel.csv_batch_import_status(request)
        End Function
        
        ''' <summary>
        ''' Polling must be done by the caller; each call here makes exactly one request and returns
        ''' one status result.
        ''' </summary>
        Public Function csv_batch_import_status(ByVal csv_batch_import_status1 As HPXML.hesapi.csv_batch_import_status) As HPXML.hesapi.csv_batch_import_status_result
            Dim inValue As HPXML.hesapi.csv_batch_import_statusRequest = New HPXML.hesapi.csv_batch_import_statusRequest()
            inValue.csv_batch_import_status = csv_batch_import_status1
            Dim retVal As HPXML.hesapi.csv_batch_import_statusResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).csv_batch_import_status(inValue)
            Return retVal.csv_batch_import_status_result
        End Function
        
        ''' <summary>
        ''' Forwards the address submission unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_submit_address(ByVal request As HPXML.hesapi.submit_addressRequest) As HPXML.hesapi.submit_addressResponse Implements HPXML.hesapi.st_api_handlerPort.submit_address
            Return MyBase.Channel.submit_address(request)
        End Function
        
        ''' <summary>
        ''' The body is a building_address placed into the request field of the same name.
        ''' </summary>
        Public Function submit_address(ByVal building_address As HPXML.hesapi.building_address) As HPXML.hesapi.create_building_response
            Dim inValue As HPXML.hesapi.submit_addressRequest = New HPXML.hesapi.submit_addressRequest()
            inValue.building_address = building_address
            Dim retVal As HPXML.hesapi.submit_addressResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).submit_address(inValue)
            Return retVal.submit_address_result
        End Function
        
        ''' <summary>
        ''' Forwards the results request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_retrieve_results(ByVal request As HPXML.hesapi.retrieve_resultsRequest) As HPXML.hesapi.retrieve_resultsResponse Implements HPXML.hesapi.st_api_handlerPort.retrieve_results
            Return MyBase.Channel.retrieve_results(request)
        End Function
        
        ''' <summary>
        ''' Unwraps building_configuration_result rather than a retrieve_results_result field; the
        ''' response wrapper names it that way.
        ''' </summary>
        Public Function retrieve_results(ByVal retrieve_results1 As HPXML.hesapi.retrieve_results) As HPXML.hesapi.building_configuration_result
            Dim inValue As HPXML.hesapi.retrieve_resultsRequest = New HPXML.hesapi.retrieve_resultsRequest()
            inValue.retrieve_results = retrieve_results1
            Dim retVal As HPXML.hesapi.retrieve_resultsResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).retrieve_results(inValue)
            Return retVal.building_configuration_result
        End Function
        
        ''' <summary>
        ''' Forwards the label generation request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_generate_label(ByVal request As HPXML.hesapi.generate_labelRequest) As HPXML.hesapi.generate_labelResponse Implements HPXML.hesapi.st_api_handlerPort.generate_label
            Return MyBase.Channel.generate_label(request)
        End Function
        
        ''' <summary>
        ''' Returns building_label_result, the same type upload_label returns.
        ''' </summary>
        Public Function generate_label(ByVal building_label As HPXML.hesapi.building_label) As HPXML.hesapi.building_label_result
            Dim inValue As HPXML.hesapi.generate_labelRequest = New HPXML.hesapi.generate_labelRequest()
            inValue.building_label = building_label
            Dim retVal As HPXML.hesapi.generate_labelResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).generate_label(inValue)
            Return retVal.building_label_result
        End Function
        
        ''' <summary>
        ''' Forwards the custom label request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_generate_custom_label(ByVal request As HPXML.hesapi.generate_custom_labelRequest) As HPXML.hesapi.generate_custom_labelResponse Implements HPXML.hesapi.st_api_handlerPort.generate_custom_label
            Return MyBase.Channel.generate_custom_label(request)
        End Function
        
        ''' <summary>
        ''' Uses separate custom_building_label types for both body and result, distinct from
        ''' generate_label's.
        ''' </summary>
        Public Function generate_custom_label(ByVal custom_building_label As HPXML.hesapi.custom_building_label) As HPXML.hesapi.custom_building_label_result
            Dim inValue As HPXML.hesapi.generate_custom_labelRequest = New HPXML.hesapi.generate_custom_labelRequest()
            inValue.custom_building_label = custom_building_label
            Dim retVal As HPXML.hesapi.generate_custom_labelResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).generate_custom_label(inValue)
            Return retVal.custom_building_label_result
        End Function
        
        ''' <summary>
        ''' Forwards the regeneration request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_label_regenerate(ByVal request As HPXML.hesapi.label_regenerateRequest) As HPXML.hesapi.label_regenerateResponse Implements HPXML.hesapi.st_api_handlerPort.label_regenerate
            Return MyBase.Channel.label_regenerate(request)
        End Function
        
        ''' <summary>
        ''' Returns an array of regeneration results as delivered by the reply.
        ''' </summary>
        Public Function label_regenerate(ByVal label_regenerate1 As HPXML.hesapi.label_regenerate) As HPXML.hesapi.label_regenerate_result()
            Dim inValue As HPXML.hesapi.label_regenerateRequest = New HPXML.hesapi.label_regenerateRequest()
            inValue.label_regenerate = label_regenerate1
            Dim retVal As HPXML.hesapi.label_regenerateResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).label_regenerate(inValue)
            Return retVal.label_regenerate_result
        End Function
        
        ''' <summary>
        ''' Forwards the upload request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_upload_label(ByVal request As HPXML.hesapi.upload_labelRequest) As HPXML.hesapi.upload_labelResponse Implements HPXML.hesapi.st_api_handlerPort.upload_label
            Return MyBase.Channel.upload_label(request)
        End Function
        
        ''' <summary>
        ''' Reads building_label_result from the reply, matching generate_label's result type.
        ''' </summary>
        Public Function upload_label(ByVal upload_label1 As HPXML.hesapi.upload_label) As HPXML.hesapi.building_label_result
            Dim inValue As HPXML.hesapi.upload_labelRequest = New HPXML.hesapi.upload_labelRequest()
            inValue.upload_label = upload_label1
            Dim retVal As HPXML.hesapi.upload_labelResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).upload_label(inValue)
            Return retVal.building_label_result
        End Function
        
        ''' <summary>
        ''' Forwards the label results request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_retrieve_label_results(ByVal request As HPXML.hesapi.retrieve_label_resultsRequest) As HPXML.hesapi.retrieve_label_resultsResponse Implements HPXML.hesapi.st_api_handlerPort.retrieve_label_results
            Return MyBase.Channel.retrieve_label_results(request)
        End Function
        
        ''' <summary>
        ''' Unwraps the field named label_result; the type and the field share that name.
        ''' </summary>
        Public Function retrieve_label_results(ByVal building_info As HPXML.hesapi.building_info) As HPXML.hesapi.label_result
            Dim inValue As HPXML.hesapi.retrieve_label_resultsRequest = New HPXML.hesapi.retrieve_label_resultsRequest()
            inValue.building_info = building_info
            Dim retVal As HPXML.hesapi.retrieve_label_resultsResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).retrieve_label_results(inValue)
            Return retVal.label_result
        End Function
        
        ''' <summary>
        ''' Forwards the inputs request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_retrieve_inputs(ByVal request As HPXML.hesapi.retrieve_inputsRequest) As HPXML.hesapi.retrieve_inputsResponse Implements HPXML.hesapi.st_api_handlerPort.retrieve_inputs
            Return MyBase.Channel.retrieve_inputs(request)
        End Function
        
        ''' <summary>
        ''' Reads back the building_inputs field, the same type submit_inputs returns.
        ''' </summary>
        Public Function retrieve_inputs(ByVal building_info As HPXML.hesapi.building_info) As HPXML.hesapi.building_inputs
            Dim inValue As HPXML.hesapi.retrieve_inputsRequest = New HPXML.hesapi.retrieve_inputsRequest()
            inValue.building_info = building_info
            Dim retVal As HPXML.hesapi.retrieve_inputsResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).retrieve_inputs(inValue)
            Return retVal.building_inputs
        End Function
        
        ''' <summary>
        ''' Forwards the extended results request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_retrieve_extended_results(ByVal request As HPXML.hesapi.retrieve_extended_resultsRequest) As HPXML.hesapi.retrieve_extended_resultsResponse Implements HPXML.hesapi.st_api_handlerPort.retrieve_extended_results
            Return MyBase.Channel.retrieve_extended_results(request)
        End Function
        
        ''' <summary>
        ''' Unwraps the field named extended_result from the reply.
        ''' </summary>
        Public Function retrieve_extended_results(ByVal building_info As HPXML.hesapi.building_info) As HPXML.hesapi.extended_result
            Dim inValue As HPXML.hesapi.retrieve_extended_resultsRequest = New HPXML.hesapi.retrieve_extended_resultsRequest()
            inValue.building_info = building_info
            Dim retVal As HPXML.hesapi.retrieve_extended_resultsResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).retrieve_extended_results(inValue)
            Return retVal.extended_result
        End Function
        
        ''' <summary>
        ''' Forwards the export request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_export_label_results(ByVal request As HPXML.hesapi.export_label_resultsRequest) As HPXML.hesapi.export_label_resultsResponse Implements HPXML.hesapi.st_api_handlerPort.export_label_results
            Return MyBase.Channel.export_label_results(request)
        End Function
        
        ''' <summary>
        ''' Returns a single export result, not an array.
        ''' </summary>
        Public Function export_label_results(ByVal export_label_results1 As HPXML.hesapi.export_label_results) As HPXML.hesapi.export_label_results_result
            Dim inValue As HPXML.hesapi.export_label_resultsRequest = New HPXML.hesapi.export_label_resultsRequest()
            inValue.export_label_results = export_label_results1
            Dim retVal As HPXML.hesapi.export_label_resultsResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).export_label_results(inValue)
            Return retVal.export_label_results_result
        End Function
        
        ''' <summary>
        ''' Forwards the partner export request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_export_partner_label_results(ByVal request As HPXML.hesapi.export_partner_label_resultsRequest) As HPXML.hesapi.export_partner_label_resultsResponse Implements HPXML.hesapi.st_api_handlerPort.export_partner_label_results
            Return MyBase.Channel.export_partner_label_results(request)
        End Function
        
        ''' <summary>
        ''' Same shape as export_label_results, with its own body and result types.
        ''' </summary>
        Public Function export_partner_label_results(ByVal export_partner_label_results1 As HPXML.hesapi.export_partner_label_results) As HPXML.hesapi.export_partner_label_results_result
            Dim inValue As HPXML.hesapi.export_partner_label_resultsRequest = New HPXML.hesapi.export_partner_label_resultsRequest()
            inValue.export_partner_label_results = export_partner_label_results1
            Dim retVal As HPXML.hesapi.export_partner_label_resultsResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).export_partner_label_results(inValue)
            Return retVal.export_partner_label_results_result
        End Function
        
        ''' <summary>
        ''' Forwards the trainee list request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_get_trainees(ByVal request As HPXML.hesapi.get_traineesRequest) As HPXML.hesapi.get_traineesResponse Implements HPXML.hesapi.st_api_handlerPort.get_trainees
            Return MyBase.Channel.get_trainees(request)
        End Function
        
        ''' <summary>
        ''' Returns an array of trainee results as delivered.
        ''' </summary>
        Public Function get_trainees(ByVal get_trainees1 As HPXML.hesapi.get_trainees) As HPXML.hesapi.get_trainees_result()
            Dim inValue As HPXML.hesapi.get_traineesRequest = New HPXML.hesapi.get_traineesRequest()
            inValue.get_trainees = get_trainees1
            Dim retVal As HPXML.hesapi.get_traineesResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).get_trainees(inValue)
            Return retVal.get_trainees_result
        End Function
        
        ''' <summary>
        ''' Forwards the pass request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_pass_trainee(ByVal request As HPXML.hesapi.pass_traineeRequest) As HPXML.hesapi.pass_traineeResponse Implements HPXML.hesapi.st_api_handlerPort.pass_trainee
            Return MyBase.Channel.pass_trainee(request)
        End Function
        
        ''' <summary>
        ''' Pass and fail are separate operations with separate body types; nothing here stops both
        ''' from being sent for the same trainee.
        ''' </summary>
        Public Function pass_trainee(ByVal pass_trainee1 As HPXML.hesapi.pass_trainee) As HPXML.hesapi.pass_trainee_result
            Dim inValue As HPXML.hesapi.pass_traineeRequest = New HPXML.hesapi.pass_traineeRequest()
            inValue.pass_trainee = pass_trainee1
            Dim retVal As HPXML.hesapi.pass_traineeResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).pass_trainee(inValue)
            Return retVal.pass_trainee_result
        End Function
        
        ''' <summary>
        ''' Forwards the fail request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_fail_trainee(ByVal request As HPXML.hesapi.fail_traineeRequest) As HPXML.hesapi.fail_traineeResponse Implements HPXML.hesapi.st_api_handlerPort.fail_trainee
            Return MyBase.Channel.fail_trainee(request)
        End Function
        
        ''' <summary>
        ''' Returns fail_trainee_result straight from the reply.
        ''' </summary>
        Public Function fail_trainee(ByVal fail_trainee1 As HPXML.hesapi.fail_trainee) As HPXML.hesapi.fail_trainee_result
            Dim inValue As HPXML.hesapi.fail_traineeRequest = New HPXML.hesapi.fail_traineeRequest()
            inValue.fail_trainee = fail_trainee1
            Dim retVal As HPXML.hesapi.fail_traineeResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).fail_trainee(inValue)
            Return retVal.fail_trainee_result
        End Function
        
        ''' <summary>
        ''' Forwards the user info request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_get_user_info(ByVal request As HPXML.hesapi.get_user_infoRequest) As HPXML.hesapi.get_user_infoResponse Implements HPXML.hesapi.st_api_handlerPort.get_user_info
            Return MyBase.Channel.get_user_info(request)
        End Function
        
        ''' <summary>
        ''' Returns a single get_user_info_result; get_user_list below returns an array instead.
        ''' </summary>
        Public Function get_user_info(ByVal get_user_info1 As HPXML.hesapi.get_user_info) As HPXML.hesapi.get_user_info_result
            Dim inValue As HPXML.hesapi.get_user_infoRequest = New HPXML.hesapi.get_user_infoRequest()
            inValue.get_user_info = get_user_info1
            Dim retVal As HPXML.hesapi.get_user_infoResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).get_user_info(inValue)
            Return retVal.get_user_info_result
        End Function
        
        ''' <summary>
        ''' Forwards the user list request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_get_user_list(ByVal request As HPXML.hesapi.get_user_listRequest) As HPXML.hesapi.get_user_listResponse Implements HPXML.hesapi.st_api_handlerPort.get_user_list
            Return MyBase.Channel.get_user_list(request)
        End Function
        
        ''' <summary>
        ''' The array comes back as delivered, with no paging or merging done here.
        ''' </summary>
        Public Function get_user_list(ByVal get_user_list1 As HPXML.hesapi.get_user_list) As HPXML.hesapi.get_user_list_result()
            Dim inValue As HPXML.hesapi.get_user_listRequest = New HPXML.hesapi.get_user_listRequest()
            inValue.get_user_list = get_user_list1
            Dim retVal As HPXML.hesapi.get_user_listResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).get_user_list(inValue)
            Return retVal.get_user_list_result
        End Function
        
        ''' <summary>
        ''' Forwards the cancel request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function hesapi_st_api_handlerPort_cancel_batch_import(ByVal request As HPXML.hesapi.cancel_batch_importRequest) As HPXML.hesapi.cancel_batch_importResponse Implements HPXML.hesapi.st_api_handlerPort.cancel_batch_import
            Return MyBase.Channel.cancel_batch_import(request)
        End Function
        
        ''' <summary>
        ''' Sends one cancel request and returns its result. Any import already running is affected
        ''' only on the service side, and no client state changes here.
        ''' </summary>
        Public Function cancel_batch_import(ByVal cancel_batch_import1 As HPXML.hesapi.cancel_batch_import) As HPXML.hesapi.cancel_batch_import_result
            Dim inValue As HPXML.hesapi.cancel_batch_importRequest = New HPXML.hesapi.cancel_batch_importRequest()
            inValue.cancel_batch_import = cancel_batch_import1
            Dim retVal As HPXML.hesapi.cancel_batch_importResponse = CType(Me,HPXML.hesapi.st_api_handlerPort).cancel_batch_import(inValue)
            Return retVal.cancel_batch_import_result
        End Function
    End Class
End Namespace
