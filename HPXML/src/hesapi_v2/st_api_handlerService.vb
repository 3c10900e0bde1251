' Calls a remote SOAP service over HTTP, offering each remote operation as a blocking function and
' as a pair of event-based asynchronous methods. A blocking call passes its single argument to the
' base protocol's Invoke. Invoke serializes the argument into the request body, posts it to Url
' and returns the parsed reply, whose first element is cast to that operation's result type. An
' asynchronous call passes the same argument to InvokeAsync along with a per-operation callback
' that is created once and then cached. When the reply arrives, that callback repackages the base
' completion data into an operation-specific event args object and raises the matching Completed
' event. The Url and UseDefaultCredentials properties share one flag. Default credentials that
' were switched on automatically for a localhost endpoint are switched off again when the endpoint
' moves elsewhere, unless a caller has set credentials explicitly.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace hesapi_v2
    
    ''' <summary>
    ''' The binding attribute names the SOAP binding and namespace that every operation in the class
    ''' belongs to. DebuggerStepThrough makes the debugger step over these members instead of into
    ''' them. The designer category keeps Visual Studio from opening this Component-derived class in
    ''' the component designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="st_api_handlerBinding", [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Class st_api_handlerService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for asynchronous retrieve_recommendations calls. It stays Nothing
        ''' until the first retrieve_recommendationsAsync call creates it, and every later call of
        ''' that operation reuses the same delegate. Each remote operation below has a field of this
        ''' kind with the same lifecycle.
        ''' </summary>
        Private retrieve_recommendationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private calculate_package_buildingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private commit_resultsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private validate_inputsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private user_existsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private get_session_tokenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private destroy_session_tokenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private building_ca_idOperationCompleted As System.Threading.SendOrPostCallback
        
        Private archive_buildings_by_idOperationCompleted As System.Threading.SendOrPostCallback
        
        Private delete_buildings_by_idOperationCompleted As System.Threading.SendOrPostCallback
        
        Private retrieve_buildings_by_idOperationCompleted As System.Threading.SendOrPostCallback
        
        Private retrieve_buildings_by_partnerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private submit_inputsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private submit_hpxml_inputsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private submit_addressOperationCompleted As System.Threading.SendOrPostCallback
        
        Private retrieve_resultsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private calculate_base_buildingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private generate_labelOperationCompleted As System.Threading.SendOrPostCallback
        
        Private generate_custom_labelOperationCompleted As System.Threading.SendOrPostCallback
        
        Private retrieve_label_resultsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private retrieve_inputsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private retrieve_extended_resultsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private export_label_resultsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private export_partner_label_resultsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private get_user_infoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether the credential choice must be left alone when Url changes. It is False
        ''' only when the constructor switched default credentials on by itself for a local
        ''' endpoint. A non-local starting Url, or any write through the shadowed
        ''' UseDefaultCredentials property, makes it True, and nothing in this class sets it back to
        ''' False afterwards.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowed setter below. The endpoint therefore
            ' comes from the application settings and passes through the same check as any later
            ' change. A caller can still point a single instance elsewhere by setting Url after
            ' construction.
            Me.Url = My.MySettings.Default.HPXML_org_labworks_hesapi_sandbeta_st_api_handlerService
            ' Uses the helper at the end of the class. An endpoint counts as local only when it
            ' names localhost on a port of 1024 or higher.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Goes through the shadowed property, which also sets the explicit flag to True as
                ' a side effect.
                Me.UseDefaultCredentials = true
                ' This line must stay after the line above, because it undoes that side effect so
                ' the choice counts as automatic. That is what lets a later move to a non-local
                ' Url switch default credentials off again.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Any other starting endpoint marks the credential choice as explicit. Later Url
                ' changes then never touch UseDefaultCredentials, which keeps whatever value the
                ' base class or a caller gives it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Declared Shadows rather than Overrides, so the extra logic runs only when the property
        ''' is reached through a reference typed as st_api_handlerService. Setting Url through a
        ''' base-type reference goes straight to the base property and skips the credential check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current endpoint is local, the credential
                ' choice is still the automatic one, and the new endpoint is not local. Example:
                ' an instance built with localhost on port 8080 has default credentials on and the
                ' flag False, and setting Url to a remote host switches them off. Had the caller
                ' written UseDefaultCredentials in between, the flag would be True and nothing
                ' would change.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes MyBase directly instead of the shadowed property, so the flag stays
                    ' False. Moving back to a local Url later does not switch credentials on
                    ' again, because this setter only ever turns them off.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The check above reads MyBase.Url before this assignment replaces it, which is
                ' why the new value is stored last.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadowed like Url, so any assignment made through this class counts as an explicit
        ''' choice. An assignment through a base-type reference bypasses this setter and leaves the
        ''' flag unchanged.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Once this is True, the Url setter no longer turns default credentials off,
                ' whether the value just written was True or False.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event retrieve_recommendationsCompleted As retrieve_recommendationsCompletedEventHandler
        
        '''<remarks/>
        Public Event calculate_package_buildingCompleted As calculate_package_buildingCompletedEventHandler
        
        '''<remarks/>
        Public Event commit_resultsCompleted As commit_resultsCompletedEventHandler
        
        '''<remarks/>
        Public Event validate_inputsCompleted As validate_inputsCompletedEventHandler
        
        '''<remarks/>
        Public Event user_existsCompleted As user_existsCompletedEventHandler
        
        '''<remarks/>
        Public Event get_session_tokenCompleted As get_session_tokenCompletedEventHandler
        
        '''<remarks/>
        Public Event destroy_session_tokenCompleted As destroy_session_tokenCompletedEventHandler
        
        '''<remarks/>
        Public Event building_ca_idCompleted As building_ca_idCompletedEventHandler
        
        '''<remarks/>
        Public Event archive_buildings_by_idCompleted As archive_buildings_by_idCompletedEventHandler
        
        '''<remarks/>
        Public Event delete_buildings_by_idCompleted As delete_buildings_by_idCompletedEventHandler
        
        '''<remarks/>
        Public Event retrieve_buildings_by_idCompleted As retrieve_buildings_by_idCompletedEventHandler
        
        '''<remarks/>
        Public Event retrieve_buildings_by_partnerCompleted As retrieve_buildings_by_partnerCompletedEventHandler
        
        '''<remarks/>
        Public Event submit_inputsCompleted As submit_inputsCompletedEventHandler
        
        '''<remarks/>
        Public Event submit_hpxml_inputsCompleted As submit_hpxml_inputsCompletedEventHandler
        
        '''<remarks/>
        Public Event submit_addressCompleted As submit_addressCompletedEventHandler
        
        '''<remarks/>
        Public Event retrieve_resultsCompleted As retrieve_resultsCompletedEventHandler
        
        '''<remarks/>
        Public Event calculate_base_buildingCompleted As calculate_base_buildingCompletedEventHandler
        
        '''<remarks/>
        Public Event generate_labelCompleted As generate_labelCompletedEventHandler
        
        '''<remarks/>
        Public Event generate_custom_labelCompleted As generate_custom_labelCompletedEventHandler
        
        '''<remarks/>
        Public Event retrieve_label_resultsCompleted As retrieve_label_resultsCompletedEventHandler
        
        '''<remarks/>
        Public Event retrieve_inputsCompleted As retrieve_inputsCompletedEventHandler
        
        '''<remarks/>
        Public Event retrieve_extended_resultsCompleted As retrieve_extended_resultsCompletedEventHandler
        
        '''<remarks/>
        Public Event export_label_resultsCompleted As export_label_resultsCompletedEventHandler
        
        '''<remarks/>
        Public Event export_partner_label_resultsCompleted As export_partner_label_resultsCompletedEventHandler
        
        '''<remarks/>
        Public Event get_user_infoCompleted As get_user_infoCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#retrieve_recommendations", RequestElementName:="retrieve_recommendationsRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function retrieve_recommendations(ByVal building_info As building_info) As <System.Xml.Serialization.XmlElementAttribute("retrieve_recommendations_result")> retrieve_recommendations_result
            ' Invoke finds this method's SOAP attributes by the name string, so the string must
            ' match the function's own name. It writes the argument array, in order, as children
            ' of the wrapper request element and posts it to Url, blocking until the reply is
            ' parsed. With no XmlElement attribute on the parameter, its element is named after
            ' the parameter, so renaming building_info would change the request XML. A SOAP fault
            ' comes back as a SoapException and an HTTP failure as a WebException, both thrown to
            ' the caller.
            Dim results() As Object = Me.Invoke("retrieve_recommendations", New Object() {building_info})
            ' The reply carries one return value, so element 0 is the whole result. The cast
            ' throws InvalidCastException if the parsed object is of another type.
            Return CType(results(0),retrieve_recommendations_result)
        End Function
        
        '''<remarks/>
        Public Overloads Sub retrieve_recommendationsAsync(ByVal building_info As building_info)
            ' This form passes Nothing as the user state, so calls made through it cannot be told
            ' apart by their state in the Completed handler.
            Me.retrieve_recommendationsAsync(building_info, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub retrieve_recommendationsAsync(ByVal building_info As building_info, ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous call only and kept in the
            ' field, so later calls do not allocate a new one.
            If (Me.retrieve_recommendationsOperationCompleted Is Nothing) Then
                Me.retrieve_recommendationsOperationCompleted = AddressOf Me.Onretrieve_recommendationsOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class captures the caller's synchronization
            ' context, so on a UI thread the completion callback later runs on that thread. The
            ' userState reaches the Completed event untouched and is the key CancelAsync uses to
            ' find this call. The base class rejects a non-Nothing state that is already in use by
            ' a pending call.
            Me.InvokeAsync("retrieve_recommendations", New Object() {building_info}, Me.retrieve_recommendationsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync passes this method an InvokeCompletedEventArgs as a plain Object, which is
        ''' the type the cast below expects.
        ''' </summary>
        Private Sub Onretrieve_recommendationsOperationCompleted(ByVal arg As Object)
            ' retrieve_recommendationsCompletedEvent is the hidden delegate field VB creates for
            ' the event declared above. Testing it skips building event args when no handler is
            ' attached. The reply is then dropped, together with any error it carries.
            If (Not (Me.retrieve_recommendationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is still the raw response array. It is handed on with Error, Cancelled
                ' and the caller's userState copied as they are, so a handler must test the error
                ' and cancel values itself before reading a result.
                RaiseEvent retrieve_recommendationsCompleted(Me, New retrieve_recommendationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#calculate_package_building", RequestElementName:="calculate_package_buildingRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function calculate_package_building(ByVal building_info As building_info) As <System.Xml.Serialization.XmlElementAttribute("calculate_result")> calculate_result
            ' The SOAP action header for this request comes from the first argument of the
            ' attribute above. The body is wrapped in a calculate_package_buildingRequest element
            ' in the request namespace, and the server tells operations apart by the action and
            ' the wrapper name.
            Dim results() As Object = Me.Invoke("calculate_package_building", New Object() {building_info})
            ' Shares the calculate_result type with calculate_base_building, which takes the same
            ' building_info input. The two calls differ only in operation name, SOAP action and
            ' wrapper element.
            Return CType(results(0),calculate_result)
        End Function
        
        '''<remarks/>
        Public Overloads Sub calculate_package_buildingAsync(ByVal building_info As building_info)
            Me.calculate_package_buildingAsync(building_info, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub calculate_package_buildingAsync(ByVal building_info As building_info, ByVal userState As Object)
            If (Me.calculate_package_buildingOperationCompleted Is Nothing) Then
                Me.calculate_package_buildingOperationCompleted = AddressOf Me.Oncalculate_package_buildingOperationCompleted
            End If
            ' Each operation has its own callback and event. A handler on
            ' calculate_package_buildingCompleted never sees replies to calculate_base_building,
            ' even though both produce a calculate_result.
            Me.InvokeAsync("calculate_package_building", New Object() {building_info}, Me.calculate_package_buildingOperationCompleted, userState)
        End Sub
        
        Private Sub Oncalculate_package_buildingOperationCompleted(ByVal arg As Object)
            If (Not (Me.calculate_package_buildingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Runs for failed and cancelled calls as well as successful ones, and only the
                ' event args tell the handler which case it got.
                RaiseEvent calculate_package_buildingCompleted(Me, New calculate_package_buildingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#commit_results", RequestElementName:="commit_resultsRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function commit_results(ByVal building_info As building_info) As <System.Xml.Serialization.XmlElementAttribute("label_result")> label_result
            ' label_result is also what retrieve_label_results returns for the same building_info
            ' input, so code that reads a label_result can serve both calls.
            Dim results() As Object = Me.Invoke("commit_results", New Object() {building_info})
            Return CType(results(0),label_result)
        End Function
        
        '''<remarks/>
        Public Overloads Sub commit_resultsAsync(ByVal building_info As building_info)
            Me.commit_resultsAsync(building_info, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub commit_resultsAsync(ByVal building_info As building_info, ByVal userState As Object)
            If (Me.commit_resultsOperationCompleted Is Nothing) Then
                Me.commit_resultsOperationCompleted = AddressOf Me.Oncommit_resultsOperationCompleted
            End If
            ' On this path a SOAP fault or network failure is not thrown to the caller. It reaches
            ' commit_resultsCompleted through the Error value instead.
            Me.InvokeAsync("commit_results", New Object() {building_info}, Me.commit_resultsOperationCompleted, userState)
        End Sub
        
        Private Sub Oncommit_resultsOperationCompleted(ByVal arg As Object)
            If (Not (Me.commit_resultsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent commit_resultsCompleted(Me, New commit_resultsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#validate_inputs", RequestElementName:="validate_inputsRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function validate_inputs(<System.Xml.Serialization.XmlElementAttribute("validate_inputs")> ByVal validate_inputs1 As validate_inputs) As <System.Xml.Serialization.XmlElementAttribute("validate_inputs_results")> validate_inputs_results()
            ' The VB parameter carries a 1 suffix, but the XmlElement attribute on it keeps the
            ' request element named validate_inputs. Renaming the parameter leaves the request XML
            ' unchanged, while editing the attribute string changes it.
            Dim results() As Object = Me.Invoke("validate_inputs", New Object() {validate_inputs1})
            ' Cast to an array type, because the reply may hold several validate_inputs_results
            ' elements. The serializer gathers them all into the single array at element 0.
            Return CType(results(0),validate_inputs_results())
        End Function
        
        '''<remarks/>
        Public Overloads Sub validate_inputsAsync(ByVal validate_inputs1 As validate_inputs)
            Me.validate_inputsAsync(validate_inputs1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub validate_inputsAsync(ByVal validate_inputs1 As validate_inputs, ByVal userState As Object)
            If (Me.validate_inputsOperationCompleted Is Nothing) Then
                Me.validate_inputsOperationCompleted = AddressOf Me.Onvalidate_inputsOperationCompleted
            End If
            ' The asynchronous request is built from the same one-element argument array as the
            ' blocking call, so both forms send the same XML.
            Me.InvokeAsync("validate_inputs", New Object() {validate_inputs1}, Me.validate_inputsOperationCompleted, userState)
        End Sub
        
        Private Sub Onvalidate_inputsOperationCompleted(ByVal arg As Object)
            If (Not (Me.validate_inputsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent validate_inputsCompleted(Me, New validate_inputsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#user_exists", RequestElementName:="user_existsRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function user_exists(<System.Xml.Serialization.XmlElementAttribute("user_exists")> ByVal user_exists1 As user_exists) As <System.Xml.Serialization.XmlElementAttribute("user_exists_result")> user_exists_result
            ' Returns a user_exists_result object rather than a Boolean, so the answer has to be
            ' read from that object's members.
            Dim results() As Object = Me.Invoke("user_exists", New Object() {user_exists1})
            Return CType(results(0),user_exists_result)
        End Function
        
        '''<remarks/>
        Public Overloads Sub user_existsAsync(ByVal user_exists1 As user_exists)
            Me.user_existsAsync(user_exists1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub user_existsAsync(ByVal user_exists1 As user_exists, ByVal userState As Object)
            If (Me.user_existsOperationCompleted Is Nothing) Then
                Me.user_existsOperationCompleted = AddressOf Me.Onuser_existsOperationCompleted
            End If
            ' A call started here can be abandoned with CancelAsync by passing the same userState
            ' given here.
            Me.InvokeAsync("user_exists", New Object() {user_exists1}, Me.user_existsOperationCompleted, userState)
        End Sub
        
        Private Sub Onuser_existsOperationCompleted(ByVal arg As Object)
            If (Not (Me.user_existsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent user_existsCompleted(Me, New user_existsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#get_session_token", RequestElementName:="get_session_tokenRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function get_session_token(<System.Xml.Serialization.XmlElementAttribute("get_session_token")> ByVal get_session_token1 As get_session_token) As <System.Xml.Serialization.XmlElementAttribute("get_session_token_result")> get_session_token_result
            ' Nothing from the result is stored in this class. Apart from the cached callbacks,
            ' Url and the credential flag, no state survives between calls, so any value returned
            ' here has to be kept and passed on by the caller.
            Dim results() As Object = Me.Invoke("get_session_token", New Object() {get_session_token1})
            Return CType(results(0),get_session_token_result)
        End Function
        
        '''<remarks/>
        Public Overloads Sub get_session_tokenAsync(ByVal get_session_token1 As get_session_token)
            Me.get_session_tokenAsync(get_session_token1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub get_session_tokenAsync(ByVal get_session_token1 As get_session_token, ByVal userState As Object)
            If (Me.get_session_tokenOperationCompleted Is Nothing) Then
                Me.get_session_tokenOperationCompleted = AddressOf Me.Onget_session_tokenOperationCompleted
            End If
            ' The reply reaches only get_session_tokenCompleted handlers. Code that needs its
            ' result before making further calls must wait for that event, or use the blocking
            ' form.
            Me.InvokeAsync("get_session_token", New Object() {get_session_token1}, Me.get_session_tokenOperationCompleted, userState)
        End Sub
        
        Private Sub Onget_session_tokenOperationCompleted(ByVal arg As Object)
            If (Not (Me.get_session_tokenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent get_session_tokenCompleted(Me, New get_session_tokenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#destroy_session_token", RequestElementName:="destroy_session_tokenRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function destroy_session_token(<System.Xml.Serialization.XmlElementAttribute("destroy_session_token")> ByVal destroy_session_token1 As destroy_session_token) As <System.Xml.Serialization.XmlElementAttribute("destroy_session_token_result")> destroy_session_token_result
            ' Takes its own destroy_session_token request type. Nothing held locally changes when
            ' it succeeds, because this class keeps no session data.
            Dim results() As Object = Me.Invoke("destroy_session_token", New Object() {destroy_session_token1})
            Return CType(results(0),destroy_session_token_result)
        End Function
        
        '''<remarks/>
        Public Overloads Sub destroy_session_tokenAsync(ByVal destroy_session_token1 As destroy_session_token)
            Me.destroy_session_tokenAsync(destroy_session_token1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub destroy_session_tokenAsync(ByVal destroy_session_token1 As destroy_session_token, ByVal userState As Object)
            If (Me.destroy_session_tokenOperationCompleted Is Nothing) Then
                Me.destroy_session_tokenOperationCompleted = AddressOf Me.Ondestroy_session_tokenOperationCompleted
            End If
            Me.InvokeAsync("destroy_session_token", New Object() {destroy_session_token1}, Me.destroy_session_tokenOperationCompleted, userState)
        End Sub
        
        Private Sub Ondestroy_session_tokenOperationCompleted(ByVal arg As Object)
            If (Not (Me.destroy_session_tokenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent destroy_session_tokenCompleted(Me, New destroy_session_tokenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#building_ca_id", RequestElementName:="building_ca_idRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function building_ca_id(<System.Xml.Serialization.XmlElementAttribute("building_ca_id")> ByVal building_ca_id1 As building_ca_id) As <System.Xml.Serialization.XmlElementAttribute("building_ca_id_result")> building_ca_id_result
            ' As with the other parameters that carry a 1 suffix, the request element name comes
            ' from the XmlElement attribute on the parameter, here building_ca_id. The reply
            ' element name comes from the attribute on the return type.
            Dim results() As Object = Me.Invoke("building_ca_id", New Object() {building_ca_id1})
            Return CType(results(0),building_ca_id_result)
        End Function
        
        '''<remarks/>
        Public Overloads Sub building_ca_idAsync(ByVal building_ca_id1 As building_ca_id)
            Me.building_ca_idAsync(building_ca_id1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub building_ca_idAsync(ByVal building_ca_id1 As building_ca_id, ByVal userState As Object)
            If (Me.building_ca_idOperationCompleted Is Nothing) Then
                Me.building_ca_idOperationCompleted = AddressOf Me.Onbuilding_ca_idOperationCompleted
            End If
            ' A second call may start before the first finishes. Each one completes on its own and
            ' raises building_ca_idCompleted in whatever order the replies arrive, so a distinct
            ' userState is how a handler matches replies to requests.
            Me.InvokeAsync("building_ca_id", New Object() {building_ca_id1}, Me.building_ca_idOperationCompleted, userState)
        End Sub
        
        Private Sub Onbuilding_ca_idOperationCompleted(ByVal arg As Object)
            If (Not (Me.building_ca_idCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent building_ca_idCompleted(Me, New building_ca_idCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#archive_buildings_by_id", RequestElementName:="archive_buildings_by_idRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function archive_buildings_by_id(<System.Xml.Serialization.XmlElementAttribute("archive_buildings_by_id")> ByVal archive_buildings_by_id1 As archive_buildings_by_id) As <System.Xml.Serialization.XmlElementAttribute("archive_buildings_by_id_result")> archive_buildings_by_id_result()
            ' Returns an array with one archive_buildings_by_id_result per returned entry. The
            ' serializer collects all of them into the single array at element 0.
            Dim results() As Object = Me.Invoke("archive_buildings_by_id", New Object() {archive_buildings_by_id1})
            Return CType(results(0),archive_buildings_by_id_result())
        End Function
        
        '''<remarks/>
        Public Overloads Sub archive_buildings_by_idAsync(ByVal archive_buildings_by_id1 As archive_buildings_by_id)
            Me.archive_buildings_by_idAsync(archive_buildings_by_id1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub archive_buildings_by_idAsync(ByVal archive_buildings_by_id1 As archive_buildings_by_id, ByVal userState As Object)
            If (Me.archive_buildings_by_idOperationCompleted Is Nothing) Then
                Me.archive_buildings_by_idOperationCompleted = AddressOf Me.Onarchive_buildings_by_idOperationCompleted
            End If
            ' The Completed event for this call carries the whole array at once, never one entry
            ' at a time.
            Me.InvokeAsync("archive_buildings_by_id", New Object() {archive_buildings_by_id1}, Me.archive_buildings_by_idOperationCompleted, userState)
        End Sub
        
        Private Sub Onarchive_buildings_by_idOperationCompleted(ByVal arg As Object)
            If (Not (Me.archive_buildings_by_idCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent archive_buildings_by_idCompleted(Me, New archive_buildings_by_idCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#delete_buildings_by_id", RequestElementName:="delete_buildings_by_idRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function delete_buildings_by_id(<System.Xml.Serialization.XmlElementAttribute("delete_buildings_by_id")> ByVal delete_buildings_by_id1 As delete_buildings_by_id) As <System.Xml.Serialization.XmlElementAttribute("delete_buildings_by_id_result")> delete_buildings_by_id_result()
            ' Same shape as archive_buildings_by_id: one request object goes in, and an array of
            ' per-item results comes back, read from element 0 and cast below.
            Dim results() As Object = Me.Invoke("delete_buildings_by_id", New Object() {delete_buildings_by_id1})
            ' What the cast receives when the reply holds no result elements is left to the
            ' serializer, so callers should allow for Nothing as well as an empty array.
            Return CType(results(0),delete_buildings_by_id_result())
        End Function
        
        '''<remarks/>
        Public Overloads Sub delete_buildings_by_idAsync(ByVal delete_buildings_by_id1 As delete_buildings_by_id)
            Me.delete_buildings_by_idAsync(delete_buildings_by_id1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub delete_buildings_by_idAsync(ByVal delete_buildings_by_id1 As delete_buildings_by_id, ByVal userState As Object)
            If (Me.delete_buildings_by_idOperationCompleted Is Nothing) Then
                Me.delete_buildings_by_idOperationCompleted = AddressOf Me.Ondelete_buildings_by_idOperationCompleted
            End If
            Me.InvokeAsync("delete_buildings_by_id", New Object() {delete_buildings_by_id1}, Me.delete_buildings_by_idOperationCompleted, userState)
        End Sub
        
        Private Sub Ondelete_buildings_by_idOperationCompleted(ByVal arg As Object)
            If (Not (Me.delete_buildings_by_idCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent delete_buildings_by_idCompleted(Me, New delete_buildings_by_idCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#retrieve_buildings_by_id", RequestElementName:="retrieve_buildings_by_idRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function retrieve_buildings_by_id(ByVal buildings_by_id As buildings_by_id) As <System.Xml.Serialization.XmlElementAttribute("buildings_by_id_result")> buildings_by_id_result()
            ' The request type has no XmlElement attribute here either, so the element on the wire
            ' is named buildings_by_id after the parameter, in the request namespace set above.
            Dim results() As Object = Me.Invoke("retrieve_buildings_by_id", New Object() {buildings_by_id})
            ' Returns an array of buildings_by_id_result, the same element type that
            ' retrieve_buildings_by_partner returns.
            Return CType(results(0),buildings_by_id_result())
        End Function
        
        '''<remarks/>
        Public Overloads Sub retrieve_buildings_by_idAsync(ByVal buildings_by_id As buildings_by_id)
            Me.retrieve_buildings_by_idAsync(buildings_by_id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub retrieve_buildings_by_idAsync(ByVal buildings_by_id As buildings_by_id, ByVal userState As Object)
            If (Me.retrieve_buildings_by_idOperationCompleted Is Nothing) Then
                Me.retrieve_buildings_by_idOperationCompleted = AddressOf Me.Onretrieve_buildings_by_idOperationCompleted
            End If
            Me.InvokeAsync("retrieve_buildings_by_id", New Object() {buildings_by_id}, Me.retrieve_buildings_by_idOperationCompleted, userState)
        End Sub
        
        Private Sub Onretrieve_buildings_by_idOperationCompleted(ByVal arg As Object)
            If (Not (Me.retrieve_buildings_by_idCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent retrieve_buildings_by_idCompleted(Me, New retrieve_buildings_by_idCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#retrieve_buildings_by_partner", RequestElementName:="retrieve_buildings_by_partnerRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function retrieve_buildings_by_partner(ByVal buildings_by_partner As buildings_by_partner) As <System.Xml.Serialization.XmlElementAttribute("buildings_by_id_result")> buildings_by_id_result()
            ' Takes a different request type from retrieve_buildings_by_id but expects the same
            ' buildings_by_id_result array. The return attribute names the reply element
            ' buildings_by_id_result in both operations.
            Dim results() As Object = Me.Invoke("retrieve_buildings_by_partner", New Object() {buildings_by_partner})
            Return CType(results(0),buildings_by_id_result())
        End Function
        
        '''<remarks/>
        Public Overloads Sub retrieve_buildings_by_partnerAsync(ByVal buildings_by_partner As buildings_by_partner)
            Me.retrieve_buildings_by_partnerAsync(buildings_by_partner, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub retrieve_buildings_by_partnerAsync(ByVal buildings_by_partner As buildings_by_partner, ByVal userState As Object)
            If (Me.retrieve_buildings_by_partnerOperationCompleted Is Nothing) Then
                Me.retrieve_buildings_by_partnerOperationCompleted = AddressOf Me.Onretrieve_buildings_by_partnerOperationCompleted
            End If
            ' The event raised for this call is retrieve_buildings_by_partnerCompleted, not
            ' retrieve_buildings_by_idCompleted, even though the result type is the same.
            Me.InvokeAsync("retrieve_buildings_by_partner", New Object() {buildings_by_partner}, Me.retrieve_buildings_by_partnerOperationCompleted, userState)
        End Sub
        
        Private Sub Onretrieve_buildings_by_partnerOperationCompleted(ByVal arg As Object)
            If (Not (Me.retrieve_buildings_by_partnerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent retrieve_buildings_by_partnerCompleted(Me, New retrieve_buildings_by_partnerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#submit_inputs", RequestElementName:="submit_inputsRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function submit_inputs(ByVal building As building) As <System.Xml.Serialization.XmlElementAttribute("building_inputs")> building_inputs
            ' Takes a building and returns building_inputs, the type retrieve_inputs also returns.
            ' The parameter has no XmlElement attribute, so its request element is named building
            ' after the parameter.
            Dim results() As Object = Me.Invoke("submit_inputs", New Object() {building})
            Return CType(results(0),building_inputs)
        End Function
        
        '''<remarks/>
        Public Overloads Sub submit_inputsAsync(ByVal building As building)
            Me.submit_inputsAsync(building, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub submit_inputsAsync(ByVal building As building, ByVal userState As Object)
            If (Me.submit_inputsOperationCompleted Is Nothing) Then
                Me.submit_inputsOperationCompleted = AddressOf Me.Onsubmit_inputsOperationCompleted
            End If
            ' Unlike the blocking form, this returns before the server answers. The
            ' building_inputs reply arrives only through submit_inputsCompleted.
            Me.InvokeAsync("submit_inputs", New Object() {building}, Me.submit_inputsOperationCompleted, userState)
        End Sub
        
        Private Sub Onsubmit_inputsOperationCompleted(ByVal arg As Object)
            If (Not (Me.submit_inputsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent submit_inputsCompleted(Me, New submit_inputsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#submit_hpxml_inputs", RequestElementName:="submit_hpxml_inputsRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function submit_hpxml_inputs(<System.Xml.Serialization.XmlElementAttribute("submit_hpxml_inputs")> ByVal submit_hpxml_inputs1 As submit_hpxml_inputs) As <System.Xml.Serialization.XmlElementAttribute("submit_hpxml_inputs_result")> submit_hpxml_inputs_result
            ' The blocking call waits at most the base class Timeout, in milliseconds, which is
            ' 100 seconds unless changed. When the wait runs out, a WebException is thrown here.
            Dim results() As Object = Me.Invoke("submit_hpxml_inputs", New Object() {submit_hpxml_inputs1})
            Return CType(results(0),submit_hpxml_inputs_result)
        End Function
        
        '''<remarks/>
        Public Overloads Sub submit_hpxml_inputsAsync(ByVal submit_hpxml_inputs1 As submit_hpxml_inputs)
            Me.submit_hpxml_inputsAsync(submit_hpxml_inputs1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub submit_hpxml_inputsAsync(ByVal submit_hpxml_inputs1 As submit_hpxml_inputs, ByVal userState As Object)
            If (Me.submit_hpxml_inputsOperationCompleted Is Nothing) Then
                Me.submit_hpxml_inputsOperationCompleted = AddressOf Me.Onsubmit_hpxml_inputsOperationCompleted
            End If
            ' The XmlElement attribute on the parameter of the blocking form fixes the request
            ' element name used on this path too, since both paths share that method's attributes.
            Me.InvokeAsync("submit_hpxml_inputs", New Object() {submit_hpxml_inputs1}, Me.submit_hpxml_inputsOperationCompleted, userState)
        End Sub
        
        Private Sub Onsubmit_hpxml_inputsOperationCompleted(ByVal arg As Object)
            If (Not (Me.submit_hpxml_inputsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent submit_hpxml_inputsCompleted(Me, New submit_hpxml_inputsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#submit_address", RequestElementName:="submit_addressRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function submit_address(ByVal building_address As building_address) As <System.Xml.Serialization.XmlElementAttribute("submit_address_result")> submit_address_result
            ' building_address is sent as an element named after the parameter, in the request
            ' namespace given by the attribute above. The reply is read as a
            ' submit_address_result.
            Dim results() As Object = Me.Invoke("submit_address", New Object() {building_address})
            Return CType(results(0),submit_address_result)
        End Function
        
        '''<remarks/>
        Public Overloads Sub submit_addressAsync(ByVal building_address As building_address)
            Me.submit_addressAsync(building_address, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub submit_addressAsync(ByVal building_address As building_address, ByVal userState As Object)
            If (Me.submit_addressOperationCompleted Is Nothing) Then
                Me.submit_addressOperationCompleted = AddressOf Me.Onsubmit_addressOperationCompleted
            End If
            Me.InvokeAsync("submit_address", New Object() {building_address}, Me.submit_addressOperationCompleted, userState)
        End Sub
        
        Private Sub Onsubmit_addressOperationCompleted(ByVal arg As Object)
            If (Not (Me.submit_addressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent submit_addressCompleted(Me, New submit_addressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#retrieve_results", RequestElementName:="retrieve_resultsRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function retrieve_results(<System.Xml.Serialization.XmlElementAttribute("retrieve_results")> ByVal retrieve_results1 As retrieve_results) As <System.Xml.Serialization.XmlElementAttribute("building_configuration_result")> building_configuration_result
            ' The reply element this call expects is building_configuration_result, not a name
            ' derived from the operation. The return attribute must match what the server sends,
            ' or the reply will not map onto this type.
            Dim results() As Object = Me.Invoke("retrieve_results", New Object() {retrieve_results1})
            Return CType(results(0),building_configuration_result)
        End Function
        
        '''<remarks/>
        Public Overloads Sub retrieve_resultsAsync(ByVal retrieve_results1 As retrieve_results)
            Me.retrieve_resultsAsync(retrieve_results1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub retrieve_resultsAsync(ByVal retrieve_results1 As retrieve_results, ByVal userState As Object)
            If (Me.retrieve_resultsOperationCompleted Is Nothing) Then
                Me.retrieve_resultsOperationCompleted = AddressOf Me.Onretrieve_resultsOperationCompleted
            End If
            ' Completion raises retrieve_resultsCompleted with the building_configuration_result
            ' still packed inside the raw results array.
            Me.InvokeAsync("retrieve_results", New Object() {retrieve_results1}, Me.retrieve_resultsOperationCompleted, userState)
        End Sub
        
        Private Sub Onretrieve_resultsOperationCompleted(ByVal arg As Object)
            If (Not (Me.retrieve_resultsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent retrieve_resultsCompleted(Me, New retrieve_resultsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#calculate_base_building", RequestElementName:="calculate_base_buildingRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function calculate_base_building(ByVal building_info As building_info) As <System.Xml.Serialization.XmlElementAttribute("calculate_result")> calculate_result
            ' Same input and result types as calculate_package_building. Only the operation name,
            ' its SOAP action and the calculate_base_buildingRequest wrapper route the request to
            ' this operation.
            Dim results() As Object = Me.Invoke("calculate_base_building", New Object() {building_info})
            Return CType(results(0),calculate_result)
        End Function
        
        '''<remarks/>
        Public Overloads Sub calculate_base_buildingAsync(ByVal building_info As building_info)
            Me.calculate_base_buildingAsync(building_info, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub calculate_base_buildingAsync(ByVal building_info As building_info, ByVal userState As Object)
            If (Me.calculate_base_buildingOperationCompleted Is Nothing) Then
                Me.calculate_base_buildingOperationCompleted = AddressOf Me.Oncalculate_base_buildingOperationCompleted
            End If
            ' Uses its own cached callback, so package and base calculations may run at the same
            ' time on one instance without their completions crossing.
            Me.InvokeAsync("calculate_base_building", New Object() {building_info}, Me.calculate_base_buildingOperationCompleted, userState)
        End Sub
        
        Private Sub Oncalculate_base_buildingOperationCompleted(ByVal arg As Object)
            If (Not (Me.calculate_base_buildingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event args object is built only when a handler is attached, because of
                ' the check on the line above.
                RaiseEvent calculate_base_buildingCompleted(Me, New calculate_base_buildingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#generate_label", RequestElementName:="generate_labelRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function generate_label(ByVal building_label As building_label) As <System.Xml.Serialization.XmlElementAttribute("building_label_result")> building_label_result
            ' building_label is sent under its parameter name. The result is a
            ' building_label_result, a different type from the result of generate_custom_label
            ' below.
            Dim results() As Object = Me.Invoke("generate_label", New Object() {building_label})
            Return CType(results(0),building_label_result)
        End Function
        
        '''<remarks/>
        Public Overloads Sub generate_labelAsync(ByVal building_label As building_label)
            Me.generate_labelAsync(building_label, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub generate_labelAsync(ByVal building_label As building_label, ByVal userState As Object)
            If (Me.generate_labelOperationCompleted Is Nothing) Then
                Me.generate_labelOperationCompleted = AddressOf Me.Ongenerate_labelOperationCompleted
            End If
            ' No extra arguments are added to the request: the array holds only the building_label
            ' the caller passed in.
            Me.InvokeAsync("generate_label", New Object() {building_label}, Me.generate_labelOperationCompleted, userState)
        End Sub
        
        Private Sub Ongenerate_labelOperationCompleted(ByVal arg As Object)
            If (Not (Me.generate_labelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent generate_labelCompleted(Me, New generate_labelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#generate_custom_label", RequestElementName:="generate_custom_labelRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function generate_custom_label(ByVal custom_building_label As custom_building_label) As <System.Xml.Serialization.XmlElementAttribute("custom_building_label_result")> custom_building_label_result
            ' Has its own request and result types, custom_building_label in and
            ' custom_building_label_result out, so it is not interchangeable with generate_label.
            Dim results() As Object = Me.Invoke("generate_custom_label", New Object() {custom_building_label})
            Return CType(results(0),custom_building_label_result)
        End Function
        
        '''<remarks/>
        Public Overloads Sub generate_custom_labelAsync(ByVal custom_building_label As custom_building_label)
            Me.generate_custom_labelAsync(custom_building_label, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub generate_custom_labelAsync(ByVal custom_building_label As custom_building_label, ByVal userState As Object)
            If (Me.generate_custom_labelOperationCompleted Is Nothing) Then
                Me.generate_custom_labelOperationCompleted = AddressOf Me.Ongenerate_custom_labelOperationCompleted
            End If
            ' userState is passed through unchanged, so an object given here comes back as the
            ' same reference in generate_custom_labelCompleted.
            Me.InvokeAsync("generate_custom_label", New Object() {custom_building_label}, Me.generate_custom_labelOperationCompleted, userState)
        End Sub
        
        Private Sub Ongenerate_custom_labelOperationCompleted(ByVal arg As Object)
            If (Not (Me.generate_custom_labelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent generate_custom_labelCompleted(Me, New generate_custom_labelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#retrieve_label_results", RequestElementName:="retrieve_label_resultsRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function retrieve_label_results(ByVal building_info As building_info) As <System.Xml.Serialization.XmlElementAttribute("label_result")> label_result
            ' Returns a label_result, the same type commit_results returns for the same
            ' building_info input. The two differ only in operation name and SOAP action.
            Dim results() As Object = Me.Invoke("retrieve_label_results", New Object() {building_info})
            Return CType(results(0),label_result)
        End Function
        
        '''<remarks/>
        Public Overloads Sub retrieve_label_resultsAsync(ByVal building_info As building_info)
            Me.retrieve_label_resultsAsync(building_info, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub retrieve_label_resultsAsync(ByVal building_info As building_info, ByVal userState As Object)
            If (Me.retrieve_label_resultsOperationCompleted Is Nothing) Then
                Me.retrieve_label_resultsOperationCompleted = AddressOf Me.Onretrieve_label_resultsOperationCompleted
            End If
            ' The one-argument overload reaches this line with userState set to Nothing.
            Me.InvokeAsync("retrieve_label_results", New Object() {building_info}, Me.retrieve_label_resultsOperationCompleted, userState)
        End Sub
        
        Private Sub Onretrieve_label_resultsOperationCompleted(ByVal arg As Object)
            If (Not (Me.retrieve_label_resultsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent retrieve_label_resultsCompleted(Me, New retrieve_label_resultsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#retrieve_inputs", RequestElementName:="retrieve_inputsRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function retrieve_inputs(ByVal building_info As building_info) As <System.Xml.Serialization.XmlElementAttribute("building_inputs")> building_inputs
            ' Returns building_inputs like submit_inputs, but takes a building_info instead of a
            ' building, so the two requests have different element names and content.
            Dim results() As Object = Me.Invoke("retrieve_inputs", New Object() {building_info})
            Return CType(results(0),building_inputs)
        End Function
        
        '''<remarks/>
        Public Overloads Sub retrieve_inputsAsync(ByVal building_info As building_info)
            Me.retrieve_inputsAsync(building_info, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub retrieve_inputsAsync(ByVal building_info As building_info, ByVal userState As Object)
            If (Me.retrieve_inputsOperationCompleted Is Nothing) Then
                Me.retrieve_inputsOperationCompleted = AddressOf Me.Onretrieve_inputsOperationCompleted
            End If
            ' Each of the building_info-based asynchronous calls uses its own callback field.
            ' Starting this one does not create or reuse the callbacks of the others.
            Me.InvokeAsync("retrieve_inputs", New Object() {building_info}, Me.retrieve_inputsOperationCompleted, userState)
        End Sub
        
        Private Sub Onretrieve_inputsOperationCompleted(ByVal arg As Object)
            If (Not (Me.retrieve_inputsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent retrieve_inputsCompleted(Me, New retrieve_inputsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#retrieve_extended_results", RequestElementName:="retrieve_extended_resultsRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function retrieve_extended_results(ByVal building_info As building_info) As <System.Xml.Serialization.XmlElementAttribute("extended_result")> extended_result
            ' extended_result is returned by this operation only. Its element name comes from the
            ' return attribute, so renaming the VB type alone does not change what is read from
            ' the reply.
            Dim results() As Object = Me.Invoke("retrieve_extended_results", New Object() {building_info})
            Return CType(results(0),extended_result)
        End Function
        
        '''<remarks/>
        Public Overloads Sub retrieve_extended_resultsAsync(ByVal building_info As building_info)
            Me.retrieve_extended_resultsAsync(building_info, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub retrieve_extended_resultsAsync(ByVal building_info As building_info, ByVal userState As Object)
            If (Me.retrieve_extended_resultsOperationCompleted Is Nothing) Then
                Me.retrieve_extended_resultsOperationCompleted = AddressOf Me.Onretrieve_extended_resultsOperationCompleted
            End If
            ' The reply reaches only retrieve_extended_resultsCompleted, even though the request
            ' is a building_info like several other calls.
            Me.InvokeAsync("retrieve_extended_results", New Object() {building_info}, Me.retrieve_extended_resultsOperationCompleted, userState)
        End Sub
        
        Private Sub Onretrieve_extended_resultsOperationCompleted(ByVal arg As Object)
            If (Not (Me.retrieve_extended_resultsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent retrieve_extended_resultsCompleted(Me, New retrieve_extended_resultsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#export_label_results", RequestElementName:="export_label_resultsRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function export_label_results(<System.Xml.Serialization.XmlElementAttribute("export_label_results")> ByVal export_label_results1 As export_label_results) As <System.Xml.Serialization.XmlElementAttribute("export_label_results_result")> export_label_results_result
            ' The request element keeps the name export_label_results through the attribute on the
            ' suffixed parameter. The reply element is export_label_results_result.
            Dim results() As Object = Me.Invoke("export_label_results", New Object() {export_label_results1})
            Return CType(results(0),export_label_results_result)
        End Function
        
        '''<remarks/>
        Public Overloads Sub export_label_resultsAsync(ByVal export_label_results1 As export_label_results)
            Me.export_label_resultsAsync(export_label_results1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub export_label_resultsAsync(ByVal export_label_results1 As export_label_results, ByVal userState As Object)
            If (Me.export_label_resultsOperationCompleted Is Nothing) Then
                Me.export_label_resultsOperationCompleted = AddressOf Me.Onexport_label_resultsOperationCompleted
            End If
            ' An argument of Nothing is still placed in the array; in that case the request is
            ' sent without that element.
            Me.InvokeAsync("export_label_results", New Object() {export_label_results1}, Me.export_label_resultsOperationCompleted, userState)
        End Sub
        
        Private Sub Onexport_label_resultsOperationCompleted(ByVal arg As Object)
            If (Not (Me.export_label_resultsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent export_label_resultsCompleted(Me, New export_label_resultsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#export_partner_label_results", RequestElementName:="export_partner_label_resultsRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function export_partner_label_results(<System.Xml.Serialization.XmlElementAttribute("export_partner_label_results")> ByVal export_partner_label_results1 As export_partner_label_results) As <System.Xml.Serialization.XmlElementAttribute("export_partner_label_results_result")> export_partner_label_results_result
            ' Has its own request and result types, separate from export_label_results, so the two
            ' calls cannot share argument objects.
            Dim results() As Object = Me.Invoke("export_partner_label_results", New Object() {export_partner_label_results1})
            Return CType(results(0),export_partner_label_results_result)
        End Function
        
        '''<remarks/>
        Public Overloads Sub export_partner_label_resultsAsync(ByVal export_partner_label_results1 As export_partner_label_results)
            Me.export_partner_label_resultsAsync(export_partner_label_results1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub export_partner_label_resultsAsync(ByVal export_partner_label_results1 As export_partner_label_results, ByVal userState As Object)
            If (Me.export_partner_label_resultsOperationCompleted Is Nothing) Then
                Me.export_partner_label_resultsOperationCompleted = AddressOf Me.Onexport_partner_label_resultsOperationCompleted
            End If
            ' Cancelling this call needs the same userState object passed here, given to
            ' CancelAsync at the end of the class.
            Me.InvokeAsync("export_partner_label_results", New Object() {export_partner_label_results1}, Me.export_partner_label_resultsOperationCompleted, userState)
        End Sub
        
        Private Sub Onexport_partner_label_resultsOperationCompleted(ByVal arg As Object)
            If (Not (Me.export_partner_label_resultsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent export_partner_label_resultsCompleted(Me, New export_partner_label_resultsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://sandbeta.hesapi.labworks.org/st_api/serve#get_user_info", RequestElementName:="get_user_infoRequest", RequestNamespace:="http://hesapi.labworks.org/st_api/serve", ResponseNamespace:="http://hesapi.labworks.org/st_api/serve", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Function get_user_info(<System.Xml.Serialization.XmlElementAttribute("get_user_info")> ByVal get_user_info1 As get_user_info) As <System.Xml.Serialization.XmlElementAttribute("get_user_info_result")> get_user_info_result
            ' Sends a get_user_info element, named by the attribute on the suffixed parameter. The
            ' reply is read as a get_user_info_result.
            Dim results() As Object = Me.Invoke("get_user_info", New Object() {get_user_info1})
            Return CType(results(0),get_user_info_result)
        End Function
        
        '''<remarks/>
        Public Overloads Sub get_user_infoAsync(ByVal get_user_info1 As get_user_info)
            Me.get_user_infoAsync(get_user_info1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub get_user_infoAsync(ByVal get_user_info1 As get_user_info, ByVal userState As Object)
            If (Me.get_user_infoOperationCompleted Is Nothing) Then
                Me.get_user_infoOperationCompleted = AddressOf Me.Onget_user_infoOperationCompleted
            End If
            ' The same pattern as every operation above: the callback is built once, then the call
            ' is started with the argument and the caller's state.
            Me.InvokeAsync("get_user_info", New Object() {get_user_info1}, Me.get_user_infoOperationCompleted, userState)
        End Sub
        
        Private Sub Onget_user_infoOperationCompleted(ByVal arg As Object)
            If (Not (Me.get_user_infoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Like the other completion routines, this runs on the context captured when the
                ' call started, so a handler attached from a UI thread can update controls
                ' directly.
                RaiseEvent get_user_infoCompleted(Me, New get_user_infoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Declared Shadows, so only references typed as this class bind here, but the behavior
            ' is the base method's. The base class looks up the pending asynchronous call started
            ' with the same userState and aborts it.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or an empty string means there is no endpoint to inspect, so it counts as
            ' not local and no Uri is built.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or otherwise malformed string makes the Uri constructor throw
            ' UriFormatException, which propagates out of the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port is the explicit port, or the scheme's default when none is given: 80 for http
            ' and 443 for https. A localhost address without a port therefore fails the 1024 test
            ' and gives False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
