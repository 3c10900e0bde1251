' Runs a project's Home Energy Score submission from a dialog and shows its outcome. Each API
' step's status lives in the project's HomeEnergyScoreResult, and the constructor binds one status
' control to each step. The submit button is enabled only while both credential boxes hold text. A
' submit runs connect, HPXML upload and base calculation, and then, if the score checkbox is
' ticked, commit, package calculation, label generation and result retrieval, each only after the
' one before succeeds. UpdateResultsDisplay then refreshes the scores, the certificate button and
' the assessment type choices.
Imports HPXML

Imports <xmlns:hpxml="http://hpxmlonline.com/2014/6">
Imports <xmlns:xsi="http://www.w3.org/2001/XMLSchema-instance">

Public Class DialogHomeEnergyScore
    ''' <summary>
    ''' Passed with the username and password to the HES_API constructor when connecting.
    ''' </summary>
    Private _hes_api_url As String = ""
    Private _hes_api_key As String = ""
    ''' <summary>
    ''' Every status, identifier and score from a submission is written into this project's
    ''' HomeEnergyScoreResult.
    ''' </summary>
    Private _Project As AkWarmCalc.Project
    ReadOnly Property Project() As AkWarmCalc.Project
        Get
            Return _Project
        End Get
    End Property
    ''' <summary>
    ''' Stays 0 until an HPXML upload succeeds, then holds the building id that upload returned.
    ''' </summary>
    Public Property BuildingID As Long = 0

    ''' <summary>
    ''' Fills the assessment type combo box, and SubmitFile turns the selected value into AsHPXML
    ''' arguments.
    ''' </summary>
    Private Enum AssessmentTypes
        Standard
        Test
        QA
        Mentor
        Corrected
    End Enum

    Sub New(ByRef AkWarmProject As AkWarmCalc.Project)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _Project = AkWarmProject
        ' Binds each step's status control to its entry in the result, in the same order
        ' SubmitFile runs the steps.
        With Project.HomeEnergyScoreResult
            HesApiStatusControlConnect.ApiResult = .status_connect
            HesApiStatusControlSubmitFile.ApiResult = .status_submit_hpxml_inputs
            HesApiStatusControlCalculateBase.ApiResult = .status_calculate_base_building
            HesApiStatusControlCommit.ApiResult = .status_commit_results
            HesApiStatusControlCalculatePackage.ApiResult = .status_calculate_package_building
            HesApiStatusControlGenerateLabel.ApiResult = .status_generate_label
            HesApiStatusControlRetrieveResults.ApiResult = .status_retrieve_results
        End With
        UpdateResultsDisplay()
        ' Sets the submit button from the current text lengths of the credential boxes.
        InputsChanged()

    End Sub

    ''' <summary>
    ''' Handles both the username and password boxes, so an edit to either recomputes the button
    ''' state.
    ''' </summary>
    Private Sub TextBoxUsername_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxUsername.TextChanged, TextBoxPassword.TextChanged
        InputsChanged()
    End Sub

    Private Sub LinkLabelHESadmin_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelHESadmin.LinkClicked
        LinkLabelHESadmin.LinkVisited = True
        ' Opens the admin page in the default browser and marks the link as visited.
        System.Diagnostics.Process.Start("https://hesadmin.labworks.org/openid")
    End Sub

    Private Sub ButtonHES_Click(sender As System.Object, e As System.EventArgs) Handles ButtonHES.Click
        ' Disabled before the run so a second click can't start another chain of calls; only a
        ' later credential edit re-enables it, through InputsChanged.
        ButtonHES.Enabled = False
        SubmitFile()
    End Sub

    Private Sub InputsChanged()
        If (TextBoxUsername.TextLength > 0 And TextBoxPassword.TextLength > 0) Then
            ButtonHES.Enabled = True
        Else
            ButtonHES.Enabled = False
        End If
    End Sub

    Sub UpdateResultsDisplay()
        TextBoxBuildingID.Text = Project.HomeEnergyScoreResult.building_id.ToString()
        TextBoxBaseScore.Text = Project.HomeEnergyScoreResult.base_score.ToString()
        TextBoxPackageScore.Text = Project.HomeEnergyScoreResult.package_score.ToString()
        TextBoxSourceEnergyTotal.Text = Project.HomeEnergyScoreResult.source_energy_total_base.ToString()
        ' The label URL is set only after generate_label succeeds, so the certificate can be
        ' downloaded only after a full run.
        If Project.HomeEnergyScoreResult.label_url <> "" Then
            ButtonDownloadCertificate.Enabled = True
        Else
            ButtonDownloadCertificate.Enabled = False
        End If

        ' Corrected is offered only when a building id exists and the stored assessment type isn't
        ' "NonOfficialScore"; otherwise it is left out of the list.
        If Project.HomeEnergyScoreResult.building_id IsNot Nothing AndAlso Project.HomeEnergyScoreResult.assessment_type <> "NonOfficialScore" Then
            AkWarmUI.UI_Helpers.ListControl_SetEnumDatasource(ComboBoxAssessmentType, GetType(AssessmentTypes), "", Nothing, True, Nothing, Nothing)
        Else
            AkWarmUI.UI_Helpers.ListControl_SetEnumDatasource(ComboBoxAssessmentType, GetType(AssessmentTypes), "", Nothing, True, Nothing, {AssessmentTypes.Corrected})
        End If
        ' Each rebind resets the selection to the first list entry.
        ComboBoxAssessmentType.SelectedIndex = 0
    End Sub

    Private Sub SubmitFile()
        ' Cleared when the upload or base calculation fails, which skips the commit stages.
        Dim continue_to_commit As Boolean = True
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' Starts from a cleared result, then records who submitted and when.
        Project.HomeEnergyScoreResult.Clear()
        With Project.HomeEnergyScoreResult
            .submitted_by = TextBoxUsername.Text
            .submitted_date = Date.Now
            .status_connect.status = HES_API.result.HES_API_Status.Unattempted
            ' DoEvents lets the form repaint the Unattempted status before the blocking network
            ' call.
            System.Windows.Forms.Application.DoEvents()
            Dim hes_connection As HES_API
            ' If connecting fails, the error is shown, the display and cursor are restored and the
            ' sub returns, so no later step runs.
            Try
                hes_connection = New HES_API(TextBoxUsername.Text, TextBoxPassword.Text, _hes_api_url, _hes_api_key)
                With .status_connect
                    .status = HES_API.result.HES_API_Status.success
                    .message = "Connected"
                    HesApiStatusControlConnect.UpdateStatus()
                End With
            Catch ex As Exception
                With .status_connect
                    .status = HES_API.result.HES_API_Status.errors
                    .message = ex.Message
                    .details = ex.Message
                    HesApiStatusControlConnect.UpdateStatus()
                End With
                UpdateResultsDisplay()
                Cursor.Current = Cursors.Default
                Exit Sub
            End Try

            If continue_to_commit Then
                .status_submit_hpxml_inputs.status = HES_API.result.HES_API_Status.Unattempted
                System.Windows.Forms.Application.DoEvents()
                Dim hpxml_text As String
                ' Corrected sends an update transaction, Mentor passes True as the third argument,
                ' QA and Test tag quality-assurance and audit events, and any other value uses the
                ' defaults.
                Select Case ComboBoxAssessmentType.SelectedValue
                    Case AssessmentTypes.Corrected
                        hpxml_text = Project.AsHPXML(HPXML.TransactionType_simple.update, Nothing, False, Nothing)
                    Case AssessmentTypes.Mentor
                        hpxml_text = Project.AsHPXML(Nothing, Nothing, True, Nothing)
                    Case AssessmentTypes.QA
                        hpxml_text = Project.AsHPXML(Nothing, HPXML.EventType_simple.qualityassurancemonitoring, False, Nothing)
                    Case AssessmentTypes.Test
                        hpxml_text = Project.AsHPXML(Nothing, HPXML.EventType_simple.audit, False, Nothing)
                    Case Else
                        hpxml_text = Project.AsHPXML(Nothing, Nothing, False, Nothing)
                End Select

                ' On success the building id from the upload status is stored both in the result
                ' and in BuildingID.
                If hes_connection.submit_hpxml_inputs(.status_submit_hpxml_inputs, hpxml_text, "") Then
                    .building_id = .status_submit_hpxml_inputs.building_id
                    BuildingID = .status_submit_hpxml_inputs.building_id.Value
                    .status_calculate_base_building.status = HES_API.result.HES_API_Status.Unattempted
                    System.Windows.Forms.Application.DoEvents()
                    ' The base calculation's success decides whether the commit stage may run.
                    continue_to_commit = hes_connection.calculate_base_building(.status_calculate_base_building, 0)
                Else
                    continue_to_commit = False
                End If
            End If

            If continue_to_commit Then
                ' Commit, improvement evaluation, certificate generation and result retrieval run
                ' only when the commit box is checked, each only after the one before succeeds.
                If CheckBoxGenerateScore.Checked Then
                    .status_commit_results.status = HES_API.result.HES_API_Status.Unattempted
                    System.Windows.Forms.Application.DoEvents()
                    If hes_connection.commit_results(.status_commit_results, 0) Then
                        .status_calculate_package_building.status = HES_API.result.HES_API_Status.Unattempted
                        System.Windows.Forms.Application.DoEvents()
                        If hes_connection.calculate_package_building(.status_calculate_package_building, 0) Then
                            .status_generate_label.status = HES_API.result.HES_API_Status.Unattempted
                            System.Windows.Forms.Application.DoEvents()
                            If hes_connection.generate_label(.status_generate_label, 0, True) Then
                                ' The generated label's URL comes from the details field of the
                                ' label step's status.
                                .label_url = .status_generate_label.details
                                .status_retrieve_results.status = HES_API.result.HES_API_Status.Unattempted
                                System.Windows.Forms.Application.DoEvents()
                                If hes_connection.retrieve_results(.status_retrieve_results, 0) Then
                                    ' Scores are read by key from the retrieval response, which is
                                    ' cast to a string-keyed dictionary.
                                    .assessment_type = CType(.status_retrieve_results.API_Response_Fields, Dictionary(Of String, Object))("assessment_type")
                                    .base_score = CType(.status_retrieve_results.API_Response_Fields, Dictionary(Of String, Object))("base_score")
                                    .package_score = CType(.status_retrieve_results.API_Response_Fields, Dictionary(Of String, Object))("package_score")
                                    .source_energy_total_base = CType(.status_retrieve_results.API_Response_Fields, Dictionary(Of String, Object))("source_energy_total_base")
                                    .source_energy_asset_base = CType(.status_retrieve_results.API_Response_Fields, Dictionary(Of String, Object))("source_energy_asset_base")
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' Reached after any outcome past a successful connect, so the connection is released
            ' whichever step stopped the chain.
            hes_connection.Dispose()
        End With
        ' Refreshes the displays so the certificate button and the assessment choices reflect the
        ' new results.
        UpdateResultsDisplay()
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    Private Sub ButtonDownloadCertificate_Click(sender As System.Object, e As System.EventArgs) Handles ButtonDownloadCertificate.Click
        Try
            ' Opens the label URL with the system's default handler; any failure is reported in a
            ' message box instead of being raised.
            System.Diagnostics.Process.Start(Project.HomeEnergyScoreResult.label_url)
        Catch ex As Exception
            MsgBox("Upnable to open label url: " + ex.Message)
        End Try

    End Sub
End Class
