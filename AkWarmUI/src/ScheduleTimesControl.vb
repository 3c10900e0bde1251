''' <summary>
''' A user control that edits one start and end time pair held in an AkWarmCalc.UsageHighTimes
''' object, through two combo boxes bound to a binding source. The constructor binds each box's
''' SelectedValue to StartTime and EndTime, fills both with half-hour steps from 0 to 24, and lays
''' out the labels and boxes. When a box drops down, its list is rebuilt so start times stop at the
''' current end time and end times begin at the current start time. Entering the control checks a
''' selector box, and pressing Delete there raises PleaseDelete so the owner can remove the control.
''' </summary>
Public Class ScheduleTimesControl

#Region "Property"
    Public Event PleaseDelete(ByVal sender As ScheduleTimesControl)

    ''' <summary>
    ''' Get and Set pass straight through to the binding source, so assigning a new object moves
    ''' both combo box bindings to it.
    ''' </summary>
    Public Property DataSource() As AkWarmCalc.UsageHighTimes
        Get
            Return BindingSourceTimes.DataSource
        End Get
        Set(ByVal value As AkWarmCalc.UsageHighTimes)
            BindingSourceTimes.DataSource = value
        End Set
    End Property
#End Region

#Region "ScheduleTimesControl"
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        BindingSourceTimes.DataSource = New AkWarmCalc.UsageHighTimes()

        ' True clears any bindings already on the box, so calling this again never stacks a second
        ' binding.
        AddDatabinding(ComboBoxStartTime, "SelectedValue", "StartTime", True)
        AddDatabinding(ComboBoxEndTime, "SelectedValue", "EndTime", True)

        SetComboBoxTimes(ComboBoxStartTime, 0, 24)
        SetComboBoxTimes(ComboBoxEndTime, 0, 24)

        UI_Helpers.AutoSizeControl(ComboBoxStartTime, LabelFrom, False, Nothing)
        UI_Helpers.AutoSizeControl(LabelTo, ComboBoxStartTime, False, Nothing)
        UI_Helpers.AutoSizeControl(ComboBoxEndTime, LabelTo, False, Nothing)

    End Sub

    Protected Sub AddDatabinding(ByRef theControl As Control, ByVal theBoundProperty As String, ByVal theDatabindingMember As String, Optional ByVal ClearAllFirst As Boolean = False)
        If ClearAllFirst Then
            theControl.DataBindings.Clear()
        End If
        ' The final True turns on formatting, so the binding converts between the list's Single
        ' values and the bound properties.
        theControl.DataBindings.Add(New Binding(theBoundProperty, BindingSourceTimes, theDatabindingMember, True))
    End Sub

    Private Sub ScheduleTimesControl_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Enter
        CheckBoxSelector.Checked = True
    End Sub

    Private Sub ScheduleTimesControl_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        CheckBoxSelector.Checked = False
    End Sub

    ''' <summary>
    ''' Clicking an already checked box would uncheck it, so it is forced back on while the control
    ''' has focus.
    ''' </summary>
    Private Sub CheckBoxSelector_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSelector.Click
        CheckBoxSelector.Checked = True
    End Sub

    Private Sub CheckBoxSelector_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBoxSelector.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
            RaiseEvent PleaseDelete(Me)
        End If
    End Sub
#End Region

#Region "ComboBox"
    Private Sub SetComboBoxTimes(ByVal theComboBox As ComboBox, ByVal StartTime As Single, ByVal EndTime As Single)
        'truncate start and end times to the half hour
        StartTime = Fix(StartTime * 2) / 2
        ' Fix drops the fraction after doubling. For example, 7.8 becomes Fix(15.6) = 15, and 15 /
        ' 2 gives 7.5.
        EndTime = Fix(EndTime * 2) / 2

        Dim count As Single
        Dim count2 As Single
        Dim theDesc As String

        Dim theTimes As New List(Of UI_Helpers.AkWarmListboxValue)
        For count = StartTime To EndTime Step 0.5
            If count > 24 Then
                count2 = count - 24
            Else
                count2 = count
            End If
            ' The value 24 gets a fixed label because a Date hour cannot be 24.
            If count2 = 24 Then
                theDesc = "11:59 PM"
            Else
                ' For example, 7.5 gives hour 7 and minute 30, which formats as "7:30 AM".
                Dim tempDate As Date = New Date(1, 1, 1, Fix(count2), Fix((count2 - Fix(count2)) * 60), 0)
                theDesc = tempDate.ToString("h:mm tt")
            End If
            theTimes.Add(New UI_Helpers.AkWarmListboxValue(theDesc, count))
        Next

        'check if there was a selected time before
        If theComboBox.SelectedIndex >= 0 Then
            ' The value is read before DataSource is replaced, because the new list resets the
            ' selection, and it is then restored.
            Dim SelectedValue As Single = theComboBox.SelectedValue
            theComboBox.DataSource = theTimes
            UI_Helpers.ListControl_SetSelectedValue(theComboBox, SelectedValue)
        Else 'this is the first time through
            theComboBox.DataSource = theTimes
        End If

    End Sub

    Private Sub ComboBoxStartTime_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxStartTime.DropDown
        Dim theComboBox As ComboBox = sender
        ' Start choices run only up to the bound EndTime.
        SetComboBoxTimes(theComboBox, 0, BindingSourceTimes.Current.EndTime)
    End Sub

    Private Sub ComboBoxEndTime_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEndTime.DropDown
        Dim theComboBox As ComboBox = sender
        SetComboBoxTimes(theComboBox, BindingSourceTimes.Current.StartTime, 24)
    End Sub

#End Region

End Class
