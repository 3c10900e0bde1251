' Dialog for editing heat plant details that will not close with OK until the data-bound entries
' pass validation. The OK click calls InputsAreValid, which validates the bound property of each
' bound control in HeatPlantDetails. If any messages come back, it lists them in a modal message
' dialog and keeps this dialog open.
Imports AkWarmEnergyLibraryEntities
Imports DataAttributes

Public Class HeatPlantDetailDialog
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If Me.InputsAreValid Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Function InputsAreValid() As Boolean
        Dim oValidator As New Validator
        Dim oValidationMessageList As New MessageList
        For Each oControl As Windows.Forms.Control In Me.HeatPlantDetails.Controls
            If oControl.DataBindings.Count > 0 Then
                ' Only a control's first binding is checked: the object behind its BindingSource
                ' and the bound member name are passed to the Validator.
                oValidationMessageList.AddRange(oValidator.Validate(CType(oControl.DataBindings(0).DataSource, Windows.Forms.BindingSource).DataSource, oControl.DataBindings(0).BindingMemberInfo.BindingMember))
            End If
        Next
        If oValidationMessageList.Count = 0 Then
            Return True
        Else
            Dim sMessage As String
            sMessage = ""
            For Each oValidationMessage As ValidationMessage In oValidationMessageList
                sMessage &= "- " & oValidationMessage.Message & vbCrLf
            Next
            sMessage = "Before leaving this dialog you must fix the following errors:" & vbCrLf & vbCrLf & sMessage

            Dim oErrMsgDialog As New DialogMessageList
            oErrMsgDialog.Text = "Invalid Entries"
            oErrMsgDialog.RichTextBoxMessages.Text = sMessage
            oErrMsgDialog.OK_Button.Text = "Resume Editing"
            ' With Cancel disabled, the user's only way out of the message dialog is back to
            ' editing.
            oErrMsgDialog.Cancel_Button.Enabled = False
            oErrMsgDialog.ShowDialog()
            oErrMsgDialog.Dispose()
            Return False
        End If

    End Function

End Class
