' Hosts a schedule editor control and exposes its schedule as ActiveSchedule, so callers set and
' read the schedule through that control. Validity reported by the control gates the OK and Save
' As buttons, and Save As writes the current schedule to a file the user picks.
Imports AkWarmCalc

Public Class ScheduleDetailsForm
    ''' <summary>
    ''' Reads and writes pass straight to the embedded control's UseSchedule, so the form keeps no
    ''' schedule field of its own.
    ''' </summary>
    Public Property ActiveSchedule As UsageSchedule
        Get
            Return Me.ScheduleControlDetails.UseSchedule
        End Get
        Set(value As UsageSchedule)
            Me.ScheduleControlDetails.UseSchedule = value
        End Set
    End Property

    ''' <summary>
    ''' An invalid schedule can be neither accepted nor saved.
    ''' </summary>
    Private Sub ScheduleControlDetails_IsValidChanged(IsValid As Boolean) Handles ScheduleControlDetails.IsValidChanged
        Me.ButtonOK.Enabled = IsValid
        Me.ButtonSaveAs.Enabled = IsValid
    End Sub


    Private Sub ButtonSaveAs_Click(sender As Object, e As EventArgs) Handles ButtonSaveAs.Click
        Dim SaveDialog As New SaveFileDialog
        With SaveDialog
            .Title = "Save current schedule (" & ActiveSchedule.Name & ") as:"
            .InitialDirectory = My.Settings.AkWarmHomeFileDirectory
            .DefaultExt = UsageSchedule.DefaultFileExtension()
            ' Filter label and pattern both come from the same extension, giving "Usage Schedules
            ' (*ext)|*ext".
            .Filter = "Usage Schedules (*" & UsageSchedule.DefaultFileExtension() & ")|*" & UsageSchedule.DefaultFileExtension()
        End With
        If SaveDialog.ShowDialog() = DialogResult.OK Then
            Try
                ActiveSchedule.SaveToFile(SaveDialog.FileName)
            Catch ex As Exception
                MsgBox("Error saving the usage schedule:" & ex.ToString)
            End Try
        End If
        ' Reached after OK, cancel or a caught save error, so the dialog is released in every
        ' case.
        SaveDialog.Dispose()
    End Sub

    Private Sub ScheduleDetailsForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.ScheduleControlDetails.Dispose()
        MyBase.Dispose()
    End Sub

    Private Sub ScheduleDetailsForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then Call UI_Helpers.ShowAkWarmHelp("bldg-usage-schedules")
    End Sub
End Class
