Imports System.ComponentModel
Imports System.Xml.Serialization
Imports HPXML.hesapi_v2

''' <summary>
''' Home Energy Score client. Opens a session with the service on creation (an exception means no
''' connection), then submits an HPXML file, calculates, commits and evaluates improvements for it,
''' generates its label and retrieves its results through the hesapi_v2 proxy. Each call reports its
''' outcome in a result and returns True on success.
''' </summary>
Public Class HES_API
    Implements IDisposable

    ''' <summary>
    ''' Outcome of one service call, saved with the project and shown by the status controls.
    ''' </summary>
    <Serializable> Public Class result
        Implements INotifyPropertyChanged

        Public Enum HES_API_Status
            Unattempted = -99
            Processing = -9
            success = 0
            errors = -1
        End Enum

        <NonSerialized> Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Public Property status As HES_API_Status
            Get
                Return _status
            End Get
            Set(value As HES_API_Status)
                _status = value
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("status"))
            End Set
        End Property
        Private _status As HES_API_Status = HES_API_Status.Unattempted

        Public Property message As String
            Get
                Return _message
            End Get
            Set(value As String)
                _message = value
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("message"))
            End Set
        End Property
        Private _message As String = ""

        Public Property details As String
            Get
                Return _details
            End Get
            Set(value As String)
                _details = value
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("details"))
            End Set
        End Property
        Private _details As String = ""

        Public Property building_id As Integer?

        ''' <summary>
        ''' Every field of the service's reply by name. Not saved with the project.
        ''' </summary>
        <XmlIgnore> Public Property API_Response_Fields As New Dictionary(Of String, Object)

        Public Sub Clear()
            status = HES_API_Status.Unattempted
            message = ""
            details = ""
            building_id = Nothing
            API_Response_Fields = New Dictionary(Of String, Object)
        End Sub
    End Class

    Private _service As st_api_handlerService
    Private _user_key As String
    Private _session_token As String
    Private _building_id As Integer

    ''' <summary>
    ''' An empty url or apiKey takes the one in the settings.
    ''' </summary>
    Public Sub New(user_name As String, password As String, url As String, apiKey As String)
        _service = New st_api_handlerService
        If url <> "" Then _service.Url = url
        _user_key = If(apiKey <> "", apiKey, My.Settings.HesApiKey)
        _session_token = _service.get_session_token(New get_session_token With {.user_key = _user_key, .user_name = user_name, .password = password}).session_token
    End Sub

    Public Function submit_hpxml_inputs(result As result, hpxml As String, hpxml_building_id As String) As Boolean
        Return CallService(result,
            Function()
                Dim reply = _service.submit_hpxml_inputs(New submit_hpxml_inputs With {.session_token = _session_token, .user_key = _user_key,
                    .hpxml_building_id = If(hpxml_building_id = "", Nothing, hpxml_building_id),
                    .hpxml = Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(hpxml))})
                If reply.result = submit_hpxml_inputs_resultResult.OK Then
                    _building_id = reply.building_id
                    result.building_id = reply.building_id
                End If
                Return New Object() {reply, reply.result = submit_hpxml_inputs_resultResult.OK, reply.message}
            End Function)
    End Function

    Public Function calculate_base_building(result As result, building_id As Integer) As Boolean
        Return CallService(result,
            Function()
                Dim reply = _service.calculate_base_building(New building_info With {.session_token = _session_token, .user_key = _user_key,
                    .building_id = If(building_id = 0, _building_id, building_id)})
                Return New Object() {reply, reply.result = calculate_resultResult.OK, reply.message}
            End Function)
    End Function

    Public Function commit_results(result As result, building_id As Integer) As Boolean
        Return CallService(result,
            Function()
                Dim reply = _service.commit_results(New building_info With {.session_token = _session_token, .user_key = _user_key,
                    .building_id = If(building_id = 0, _building_id, building_id)})
                Return New Object() {reply, True, "Score " & reply.base_score}
            End Function)
    End Function

    Public Function calculate_package_building(result As result, building_id As Integer) As Boolean
        Return CallService(result,
            Function()
                Dim reply = _service.calculate_package_building(New building_info With {.session_token = _session_token, .user_key = _user_key,
                    .building_id = If(building_id = 0, _building_id, building_id)})
                Return New Object() {reply, reply.result = calculate_resultResult.OK, reply.message}
            End Function)
    End Function

    ''' <summary>
    ''' A building_id of 0 means the building last submitted. On success details holds the label's
    ''' address (the PDF when there is one).
    ''' </summary>
    Public Function generate_label(result As result, building_id As Integer, is_final As Boolean) As Boolean
        Return CallService(result,
            Function()
                Dim reply = _service.generate_label(New building_label With {.session_token = _session_token, .user_key = _user_key,
                    .building_id = If(building_id = 0, _building_id, building_id), .is_final = is_final})
                Dim url As String = ""
                For Each f In If(reply.file, {})
                    If url = "" OrElse f.type = building_label_resultFileType.pdf Then url = f.url
                Next
                Return New Object() {reply, reply.result = building_label_resultResult.OK, url}
            End Function)
    End Function

    ''' <summary>
    ''' Reads the label results (assessment_type, base_score, package_score,
    ''' source_energy_total_base, source_energy_asset_base ...) into API_Response_Fields.
    ''' </summary>
    Public Function retrieve_results(result As result, building_id As Integer) As Boolean
        Return CallService(result,
            Function()
                Dim reply = _service.retrieve_label_results(New building_info With {.session_token = _session_token, .user_key = _user_key,
                    .building_id = If(building_id = 0, _building_id, building_id)})
                Return New Object() {reply, True, "Score " & reply.base_score}
            End Function)
    End Function

    ''' <summary>
    ''' Runs one call: the call returns {reply, succeeded, details}. The reply's fields go into
    ''' API_Response_Fields; a fault from the service gives the errors status with its message.
    ''' </summary>
    Private Function CallService(result As result, call_ As Func(Of Object())) As Boolean
        result.API_Response_Fields = New Dictionary(Of String, Object)
        result.status = result.HES_API_Status.Processing
        Try
            Dim answer = call_()
            For Each p In answer(0).GetType().GetProperties()
                Dim v = p.GetValue(answer(0), Nothing)
                result.API_Response_Fields(p.Name) = If(TypeOf v Is [Enum], v.ToString(), v)
            Next
            result.details = If(answer(2), "")
            result.message = If(answer(1), "Completed", "Failed: " & result.details)
            result.status = If(answer(1), result.HES_API_Status.success, result.HES_API_Status.errors)
            Return answer(1)
        Catch ex As Exception
            result.message = ex.Message
            result.details = ex.ToString()
            result.status = result.HES_API_Status.errors
            Return False
        End Try
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If _service Is Nothing Then Exit Sub
        Try
            _service.destroy_session_token(New destroy_session_token With {.session_token = _session_token})
        Catch ex As Exception
            ' The session ends on the service's side anyway; nothing is left to clean up here.
        End Try
        _service.Dispose()
        _service = Nothing
    End Sub
End Class
