''' <summary>
''' Edits one UsageDays object. The seven weekday check boxes are bound both ways through
''' BindingSourceDays, and a flow panel shows one ScheduleTimesControl per HighTimes entry, with an
''' add button kept last. Setting DataSource rebuilds the panel and label from the new object, and
''' adding or deleting a period changes the list and the panel together. Focus checks the selector
''' box, and Delete on it raises PleaseDelete so the owner can remove this control.
''' </summary>
Public Class ScheduleDaysControl

    Public Event PleaseDelete(sender As ScheduleDaysControl)

    Public Property DataSource As AkWarmCalc.UsageDays
        Get
            Return CType(BindingSourceDays.DataSource, AkWarmCalc.UsageDays)
        End Get
        Set(value As AkWarmCalc.UsageDays)
            ' The check box bindings point at BindingSourceDays rather than the object, so
            ' swapping its DataSource retargets them without re-adding bindings.
            BindingSourceDays.DataSource = value
            UpdateFlowPanel()
            UpdateHighUseTimesLabel()
        End Set
    End Property

    Private Sub UpdateHighUseTimesLabel()
        If DataSource.HighTimes.Count > 0 Then
            LabelHighUseTimes.Text = "High Use Times (all other times are low use):"
        Else
            LabelHighUseTimes.Text = "High Use Times (none currently set):"
        End If
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        BindingSourceDays.DataSource = New AkWarmCalc.UsageDays
        ' ClearAllFirst is True, so any earlier bindings on each box are dropped before Checked is
        ' bound to its day.
        AddDatabinding(CheckBoxMonday, "Checked", "Monday", True)
        AddDatabinding(CheckBoxTuesday, "Checked", "Tuesday", True)
        AddDatabinding(CheckBoxWednesday, "Checked", "Wednesday", True)
        AddDatabinding(CheckBoxThursday, "Checked", "Thursday", True)
        AddDatabinding(CheckBoxFriday, "Checked", "Friday", True)
        AddDatabinding(CheckBoxSaturday, "Checked", "Saturday", True)
        AddDatabinding(CheckBoxSunday, "Checked", "Sunday", True)

        UpdateFlowPanel()
    End Sub

    Protected Sub AddDatabinding(ByRef theControl As Control, theBoundProperty As String, theDatabindingMember As String, Optional ClearAllFirst As Boolean = False)
        If ClearAllFirst Then
            theControl.DataBindings.Clear()
        End If
        theControl.DataBindings.Add(New Binding(theBoundProperty, BindingSourceDays, theDatabindingMember, True)) 'Note the True at the end here sets the databinding to actually push changes made at run-time back through to the original object.  Setting this property to False will disable this behavior!
    End Sub

    Private Sub ScheduleDaysControl_Enter(sender As Object, e As EventArgs) Handles Me.Enter
        ' Entering checks the selector and leaving unchecks it, marking which control in a list
        ' currently has focus.
        CheckBoxSelector.Checked = True
    End Sub

    Private Sub ScheduleDaysControl_Leave(sender As Object, e As EventArgs) Handles Me.Leave
        CheckBoxSelector.Checked = False
    End Sub

    Private Sub CheckBoxSelector_Click(sender As Object, e As EventArgs) Handles CheckBoxSelector.Click
        ' Forcing True stops a click from toggling the box off while the control has focus.
        CheckBoxSelector.Checked = True
    End Sub

    Private Sub CheckBoxSelector_KeyDown(sender As Object, e As KeyEventArgs) Handles CheckBoxSelector.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Marking the key handled keeps the check box from processing Delete itself.
            e.Handled = True
            RaiseEvent PleaseDelete(Me)
        End If
    End Sub

    Private Sub UpdateFlowPanel()
        With FlowLayoutPanelTimes
            ' The panel is rebuilt from scratch, with one time control per HighTimes entry in list
            ' order.
            UI_Helpers.ClearAndDisposeControls(FlowLayoutPanelTimes)
            For Each s In DataSource.HighTimes
                Dim newTimes As New ScheduleTimesControl With {.DataSource = s}
                AddHandler newTimes.PleaseDelete, AddressOf DeleteScheduleTime
                .Controls.Add(newTimes)
            Next
            Dim NewTimeButton As New Button
            With NewTimeButton
                .Text = "Add a High-Use Period"
                .MinimumSize = .PreferredSize
                .Width = FlowLayoutPanelTimes.Width
                .Margin = New Padding(0)
                .Anchor = AnchorStyles.Left Or AnchorStyles.Right
                ' The button is added after every time control, so it sits last, and AddNewTimes
                ' relies on that.
                AddHandler .Click, Sub() AddNewTimes()
                .Parent = FlowLayoutPanelTimes
            End With
        End With
    End Sub

    Private Sub AddNewTimes()
        DataSource.HighTimes.AddNew()
        ' AddNew appends, so the last item is the new period.
        Dim newTimes As New ScheduleTimesControl With {.DataSource = DataSource.HighTimes.Item(DataSource.HighTimes.Count - 1)}
        AddHandler newTimes.PleaseDelete, AddressOf DeleteScheduleTime
        FlowLayoutPanelTimes.Controls.Add(newTimes)
        ' Count - 2 puts the new control just before the button: with two periods plus the button,
        ' Count becomes 4 and the new control moves to index 2, ahead of the button at 3.
        FlowLayoutPanelTimes.Controls.SetChildIndex(newTimes, FlowLayoutPanelTimes.Controls.Count - 2)
        UpdateHighUseTimesLabel()
    End Sub

    Private Sub DeleteScheduleTime(sender As ScheduleTimesControl)
        FlowLayoutPanelTimes.Controls.Remove(sender)
        DataSource.HighTimes.Remove(sender.DataSource)
        ' The control is out of the panel and the list by now, so it is disposed here.
        sender.Dispose()
        UpdateHighUseTimesLabel()
    End Sub

End Class
