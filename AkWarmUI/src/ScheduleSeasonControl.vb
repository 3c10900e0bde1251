Imports AkWarmCalc

''' <summary>
''' Edits one UsageSeason: its date range, one ScheduleDaysControl row per entry in Days, and a
''' trailing add button.
''' </summary>
Public Class ScheduleSeasonControl

    Public Shadows Event PleaseDelete(ByVal sender As ScheduleSeasonControl)

    ''' <summary>
    ''' DataSource property requires a reference to a UsageSeason object with the Set() call.
    ''' Once the control is setup as a wrapper of that UsageSeason object, the descendant 
    ''' controls are setup as wrappers of their constituent UsageDays objects and each host instance of 
    ''' control should reference a unique UsageDays object in the UsageSeason.Days collection.
    ''' </summary>
    Public Property DataSource As UsageSeason
        Get
            Return Me.BindingSourceSeason.DataSource
        End Get
        Set(value As UsageSeason)
            Me.BindingSourceSeason.DataSource = value
            ' value must not be Nothing. The all-remaining-dates season gets no date pickers.
            Me.PanelDates.Visible = Not value.Is_AllRemainingDates

            UpdateDaysPanel()
        End Set
    End Property


    ''' <summary>
    ''' Default constructor used for the designer.
    ''' </summary>
    Public Sub New()

        'This call is required by the designer.
        InitializeComponent()

        ' Gives the bindings below a season to bind to before a real DataSource is set.
        Me.BindingSourceSeason.DataSource = New UsageSeason

        'NOTE: add data bindings here

        AddDatabinding(Me.DateTimePickerFrom, "Value", "StartDate", True)
        AddDatabinding(Me.DateTimePickerTo, "Value", "EndDate", True)


        UI_Helpers.AutoSizeControl(Me.DateTimePickerFrom, Me.LabelFromDate, False, Nothing)
        UI_Helpers.AutoSizeControl(Me.LabelToDate, Me.DateTimePickerFrom, False, Nothing)
        UI_Helpers.AutoSizeControl(Me.DateTimePickerTo, Me.LabelToDate, True, Nothing)

    End Sub

    Protected Sub AddDatabinding(ByRef theControl As Control, ByVal theBoundProperty As String, ByVal theDatabindingMember As String, Optional ByVal ClearAllFirst As Boolean = False)
        Dim NewBinding As Binding
        If ClearAllFirst Then
            theControl.DataBindings.Clear()
        End If

        If theControl.GetType().Name = "DateTimePicker" Then
            ' Date pickers write back on every change instead of on validation, so the season's
            ' dates follow the picker at once.
            NewBinding = New Binding(theBoundProperty, Me.BindingSourceSeason, theDatabindingMember, True, DataSourceUpdateMode.OnPropertyChanged)
        Else
            NewBinding = New Binding(theBoundProperty, Me.BindingSourceSeason, theDatabindingMember, True)
        End If
        theControl.DataBindings.Add(NewBinding)

    End Sub


    Private Sub ScheduleSeasonControl_Enter(sender As Object, e As EventArgs) Handles Me.Enter
        Me.CheckBoxSelector.Checked = True
    End Sub

    Private Sub ScheduleSeasonControl_Leave(sender As Object, e As EventArgs) Handles Me.Leave
        Me.CheckBoxSelector.Checked = False
    End Sub

    Private Sub UpdateDaysPanel()
        Dim EachDayDisplay As ScheduleDaysControl
        Me.FlowLayoutPanelDays.Controls.Clear()
        For Each theUsageDay As UsageDays In Me.DataSource.Days
            EachDayDisplay = New ScheduleDaysControl()
            EachDayDisplay.DataSource = theUsageDay
            AddHandler EachDayDisplay.PleaseDelete, AddressOf DeleteScheduleDays
            Me.FlowLayoutPanelDays.Controls.Add(EachDayDisplay)
        Next

        ' The add button is always the last child; AddNewDays relies on this.
        Dim newAddDayButton = New Button
        With newAddDayButton
            .Name = "ButtonAddNew"
            .Text = "Add a set of days"
            .MinimumSize = newAddDayButton.PreferredSize
            .Anchor = AnchorStyles.Left Or AnchorStyles.Right
            .Width = Me.FlowLayoutPanelDays.Width
            .Margin = New Padding(0)
            AddHandler .Click, Sub() AddNewDays()
        End With
        Me.FlowLayoutPanelDays.Controls.Add(newAddDayButton)
    End Sub

    Private Sub AddNewDays()

        ' A row may be added only while some day of the week is still unhandled, as the message
        ' below states.
        If Me.DataSource.GetUnhandledDays(Nothing).Contains(True) Then
            Me.DataSource.Days.AddNew()
            Dim EachDayDisplay As New ScheduleDaysControl()
            ' AddNew appends, so the new entry is the last one in Days.
            EachDayDisplay.DataSource = Me.DataSource.Days(Me.DataSource.Days.Count - 1)
            AddHandler EachDayDisplay.PleaseDelete, AddressOf DeleteScheduleDays
            Me.FlowLayoutPanelDays.Controls.Add(EachDayDisplay)
            ' Count - 2 is the slot before the add button: with three rows, the button and the new
            ' row, Count is 5 and index 3 places the new row last among the rows.
            Me.FlowLayoutPanelDays.Controls.SetChildIndex(EachDayDisplay, Me.FlowLayoutPanelDays.Controls.Count - 2)

        Else
            MsgBox("All the days of the week for this season are currently handled. Please uncheck at least one day before adding a new row.")
        End If
    End Sub


    Private Sub DeleteScheduleDays(ByVal sender As ScheduleDaysControl)
        Me.FlowLayoutPanelDays.Controls.Remove(sender)
        Me.DataSource.Days.Remove(sender.DataSource)
        sender.Dispose()
    End Sub

    Private Sub CheckBoxSelector_Click(sender As Object, e As EventArgs) Handles CheckBoxSelector.Click
        ' Clicking never unchecks the selector; only Leave clears it.
        Me.CheckBoxSelector.Checked = True 'Auto check on click
    End Sub

    Private Sub CheckBoxSelector_KeyDown(sender As Object, e As KeyEventArgs) Handles CheckBoxSelector.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
            ' Delete is consumed either way; the remaining-dates season never raises PleaseDelete.
            If Me.DataSource.Is_AllRemainingDates = False Then
                RaiseEvent PleaseDelete(Me)
            Else
                'Can't delete the default season.
                Beep()
            End If
        End If
    End Sub

    Private Sub DateTimePickerFrom_Enter(sender As Object, e As EventArgs) Handles DateTimePickerFrom.Enter
        ' Bounds come from the bound dates on focus, so the start cannot pass the end and both
        ' stay within the current year. The bounds are widened first and never exclude the date
        ' shown, so setting them neither throws nor clamps a stored date.
        Me.DateTimePickerFrom.MinDate = DateTimePicker.MinimumDateTime
        Me.DateTimePickerFrom.MaxDate = If(Me.DataSource.EndDate < Me.DataSource.StartDate, Me.DataSource.StartDate, Me.DataSource.EndDate)
        Me.DateTimePickerFrom.MinDate = New Date(Now.Year, 1, 1)
    End Sub


    Private Sub DateTimePickerTo_Enter(sender As Object, e As EventArgs) Handles DateTimePickerTo.Enter
        Me.DateTimePickerTo.MaxDate = DateTimePicker.MaximumDateTime
        Me.DateTimePickerTo.MinDate = If(Me.DataSource.StartDate > Me.DataSource.EndDate, Me.DataSource.EndDate, Me.DataSource.StartDate)
        Me.DateTimePickerTo.MaxDate = New Date(Now.Year, 12, 31)
    End Sub
End Class
