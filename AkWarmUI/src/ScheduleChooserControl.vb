' A user control for picking a UsageSchedule from a combo box. The box lists ScheduleList's
' schedules by name, followed by "New..." and "Open..." entries that create a schedule through a
' details dialog or load one from a file. Setting ScheduleList rebuilds the entries. Setting
' Schedule selects the matching entry, or appends the schedule to the list first if it has none.
' The selection handler acts only while ValueMember is "Value", so rebinds and clears switch it to
' "ValueNothing" to go unhandled. AddOptionEnabled is set on Enter and cleared on Leave.
Imports AkWarmCalc
Imports UI_Helpers
Imports System.Windows.Forms

Public Class ScheduleChooserControl
    ''' <summary>
    ''' Current selection, which may be set before any list exists; each rebuild of the dropdown
    ''' reselects it.
    ''' </summary>
    Private _Schedule As UsageSchedule = Nothing
    Private _ScheduleList As UsageSchedulesList
    ''' <summary>
    ''' True only while the control has focus. It lets "New..." open a dialog and lets a pick write
    ''' back to the first data binding.
    ''' </summary>
    Private AddOptionEnabled As Boolean = False

    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property Schedule() As UsageSchedule
        Get
            Return _Schedule
        End Get
        Set(ByVal Value As UsageSchedule)
            _Schedule = Value
            If Value Is Nothing Then
                ClearSelection()
            ElseIf ComboBoxScheduleList.DataSource Is Nothing OrElse ScheduleList Is Nothing Then
                ' Without a list yet, the schedule is selected when the list is set.
                ClearSelection()
            Else
                Dim CurrentObject As Object
                Dim Exception As Exception
                If ComboBoxScheduleList.SelectedIndex >= 0 Then
                    Try
                        CurrentObject = ComboBoxScheduleList.DataSource(ComboBoxScheduleList.SelectedIndex).Value
                    Catch Exception
                        CurrentObject = Nothing
                    End Try
                Else
                    CurrentObject = Nothing
                End If
                ' When the handler assigns the entry already shown, CurrentObject is Value, so
                ' nothing is reselected and the handler is not re-entered.
                If CurrentObject IsNot Value Then
                    Dim CurrentIndex As Integer = -1
                    ' Matching uses IsIdenticalTo rather than reference equality, so an equivalent
                    ' schedule held by another object selects its existing entry.
                    For Count As Object = 0 To (ComboBoxScheduleList.DataSource.Count - 1)
                        If CType(ComboBoxScheduleList.DataSource(Count).Value, UsageSchedule).IsIdenticalTo(Value) Then
                            CurrentIndex = Count
                            Exit For
                        End If
                    Next Count
                    If CurrentIndex >= 0 Then
                        ComboBoxScheduleList.SelectedIndex = CurrentIndex
                    Else
                        ' Not listed, so it is appended. Because both placeholders follow the
                        ' schedules, index Count - 1 is the new entry: with three schedules it
                        ' lands at 3, and "New..." and "Open..." move to 4 and 5.
                        ScheduleList.Add(Value)
                        UpdateDropdownList()
                        ComboBoxScheduleList.SelectedIndex = (ScheduleList.Count - 1)
                    End If
                End If
            End If
        End Set
    End Property

    Public Property ScheduleList() As UsageSchedulesList
        Get
            Return _ScheduleList
        End Get
        Set(ByVal Value As UsageSchedulesList)
            _ScheduleList = Value
            UpdateDropdownList()
        End Set
    End Property

    ''' <summary>
    ''' Each placeholder carries a fresh UsageSchedule, so an entry's Value is never Nothing. The
    ''' handler tells the placeholders apart by Name.
    ''' </summary>
    Private Sub UpdateDropdownList()
        Dim DropdownList As New List(Of AkWarmListboxValue)
        If Not (_ScheduleList Is Nothing) Then
            For Each CurrentSchedule As UsageSchedule In _ScheduleList
                DropdownList.Add(New AkWarmListboxValue(CurrentSchedule.Name, CurrentSchedule))
            Next
        End If
        DropdownList.Add(New AkWarmListboxValue("New...", New UsageSchedule()))
        DropdownList.Add(New AkWarmListboxValue("Open...", New UsageSchedule()))

        With ComboBoxScheduleList
            .DisplayMember = "Name"

            ' Assigning DataSource raises SelectedIndexChanged. With ValueMember set to
            ' "ValueNothing" the handler ignores it, and "Value" is restored only after the
            ' selection is settled.
            If Not (_Schedule Is Nothing) Then
                .ValueMember = "ValueNothing"
                .DataSource = DropdownList
                ListControl_SetSelectedValue(ComboBoxScheduleList, _Schedule)
                .ValueMember = "Value"
            Else
                .ValueMember = "ValueNothing"
                .DataSource = DropdownList
                .SelectedIndex = -1
                .ValueMember = "Value"
            End If
        End With
    End Sub

    ''' <summary>
    ''' Leaves no schedule selected. Mono moves a list bound to data back to its first entry when
    ''' its selection is cleared, so it is cleared again from there, the moves ignored as in a rebind.
    ''' </summary>
    Private Sub ClearSelection()
        ComboBoxScheduleList.ValueMember = "ValueNothing"
        ComboBoxScheduleList.SelectedIndex = -1
        ComboBoxScheduleList.SelectedIndex = -1
        ComboBoxScheduleList.ValueMember = "Value"
    End Sub

    ''' <summary>
    ''' Acts only on user-driven changes, while ValueMember is "Value". It branches on the selected
    ''' entry's Name, and any exception inside leaves nothing selected and Details disabled.
    ''' </summary>
    Private Sub ComboBoxScheduleList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxScheduleList.SelectedIndexChanged
        If ComboBoxScheduleList.ValueMember = "Value" Then
            If ComboBoxScheduleList.SelectedIndex >= 0 Then
                Try
                    If ComboBoxScheduleList.SelectedItem.Name = "New..." And AddOptionEnabled Then
                        Dim NewSchedule As New UsageSchedule()
                        Dim ScheduleDetailsWindow As New ScheduleDetailsForm()
                        ScheduleDetailsWindow.ActiveSchedule = NewSchedule
                        ' The dialog edits NewSchedule in place. While the result is OK and the
                        ' name is already in ScheduleList, the user is warned and a fresh dialog
                        ' reopens on the same object; Cancel ends the loop.
                        Dim Result As System.Windows.Forms.DialogResult = ScheduleDetailsWindow.ShowDialog()
                        ' If we try to add a schedule with the same name as another schedule we shouldn't let it pass
                        Do While Result = Windows.Forms.DialogResult.OK AndAlso Me.ScheduleList.Where(Function(x As UsageSchedule) x.Name = ScheduleDetailsWindow.ActiveSchedule.Name).Count > 0
                            MsgBox("The schedule name <" & ScheduleDetailsWindow.ActiveSchedule.Name & "> has already been used. Please enter a new name.", , "Add Schedule")
                            Result = (New ScheduleDetailsForm() With {.ActiveSchedule = NewSchedule}).ShowDialog()
                        Loop
                        If Result = Windows.Forms.DialogResult.OK Then
                            ScheduleList.Add(NewSchedule)
                            UpdateDropdownList()
                            ComboBoxScheduleList.SelectedIndex = (ScheduleList.Count - 1)
                            ButtonDetails.Enabled = True
                        Else
                            ' Reassigning the stored schedule moves the selection off "New..."
                            ' back to the previous schedule through the setter's search. If there
                            ' was none, it clears the selection.
                            Schedule = _Schedule
                        End If
                        ScheduleDetailsWindow = Nothing
                    ElseIf ComboBoxScheduleList.SelectedItem.Name = "New..." Then
                        ClearSelection()
                        ButtonDetails.Enabled = False
                    ElseIf ComboBoxScheduleList.SelectedItem.Name = "Open..." Then
                        Dim Dialog As New OpenFileDialog()
                        ' Files are offered from the configured home directory, filtered on the
                        ' schedule extension. A load failure is shown in full and leaves nothing
                        ' selected.
                        Dialog.InitialDirectory = My.Settings.AkWarmHomeFileDirectory
                        Dialog.Filter = "Usage Schedules (*" + UsageSchedule.DefaultFileExtension + ")|*" + UsageSchedule.DefaultFileExtension
                        If Dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                            Try
                                ScheduleList.Add(UsageSchedule.LoadFromFile(Dialog.FileName))
                                UpdateDropdownList()
                                ComboBoxScheduleList.SelectedIndex = (ScheduleList.Count - 1)
                                ButtonDetails.Enabled = True
                            Catch Exception As Exception
                                MsgBox("Couldn't open schedule: " & Exception.ToString)
                                ClearSelection()
                                ButtonDetails.Enabled = False
                            End Try
                        Else
                            ClearSelection()
                            ButtonDetails.Enabled = False
                        End If
                        Dialog.Dispose()
                    Else
                        ' The combo already shows this schedule, so the setter only stores it.
                        Schedule = CType(ComboBoxScheduleList.SelectedValue, UsageSchedule)
                        ' A schedule the user picks is written at once: under Mono, leaving this
                        ' control doesn't always validate it.
                        If AddOptionEnabled AndAlso DataBindings.Count > 0 Then DataBindings(0).WriteValue()
                        ButtonDetails.Enabled = True
                    End If
                Catch Exception As Exception
                    ClearSelection()
                    ButtonDetails.Enabled = False
                End Try
            Else
                ' A negative index is forced to -1 and Details is disabled, since there is no
                ' schedule to edit.
                ComboBoxScheduleList.SelectedIndex = -1
                ButtonDetails.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilding on entry picks up changes made to ScheduleList while the control was not focused.
    ''' </summary>
    Private Sub ScheduleChooserControl_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Enter
        AddOptionEnabled = True
        UpdateDropdownList()
    End Sub

    Private Sub ScheduleChooserControl_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles MyBase.Layout
        ' Height follows the taller of the combo box and the Details button.
        Me.Height = Math.Max(Me.ComboBoxScheduleList.Height, Me.ButtonDetails.Height)
    End Sub

    ' Auto-sized, the control keeps its width: Mono sizes it to its children, and the combo box,
    ' anchored to the right, shrinks with it each time until the control is a few pixels wide.
    Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
        Return New Size(Width, Math.Max(Me.ComboBoxScheduleList.Height, Me.ButtonDetails.Height))
    End Function

    ''' <summary>
    ''' Details edits the current schedule. On OK the returned schedule is stored and the entries
    ''' are rebuilt so a changed name shows. The old index is then reapplied, which runs the handler
    ''' again for that entry.
    ''' </summary>
    Private Sub ButtonDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonDetails.Click
        Dim Dialog As New ScheduleDetailsForm()
        Dialog.ActiveSchedule = Me.Schedule
        If (Dialog.ShowDialog() = DialogResult.OK) Then
            Me.Schedule = Dialog.ActiveSchedule
            Dim Index As Integer = Me.ComboBoxScheduleList.SelectedIndex
            Me.UpdateDropdownList()
            Me.ComboBoxScheduleList.SelectedIndex = Index
        End If
        Dialog = Nothing
    End Sub

    ''' <summary>
    ''' Once focus leaves, "New..." no longer opens a dialog and picks stop writing back to the
    ''' binding.
    ''' </summary>
    Private Sub ScheduleChooserControl_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        AddOptionEnabled = False
    End Sub

End Class
