' Hosts a UI for editing one usage schedule: a name box plus a flow panel holding one
' ScheduleSeasonControl per season. Assigning UseSchedule rebuilds the panel and re-checks
' validity, and name edits, season adds and deletes write straight into that schedule object.
' Validity is recomputed whenever the name changes or the schedule raises ValidateSchedule, and
' the result is passed on through IsValidChanged.
Imports AkWarmCalc

Public Class ScheduleControl

#Region " Global Vars "
    ''' <summary>
    ''' Declared WithEvents, so when the setter assigns a new schedule, the Handles clause moves the
    ''' ValidateSchedule handler onto that new object.
    ''' </summary>
    Private WithEvents mUseSchedule As New UsageSchedule
#End Region

#Region " Properties "
    Public Property UseSchedule() As UsageSchedule
        Get
            Return mUseSchedule
        End Get
        Set(ByVal value As UsageSchedule)
            mUseSchedule = value
            With mUseSchedule
                ' The setter guarantees at least one season before the panel is rebuilt, so the
                ' panel is never built empty from here.
                If .UsageSeasons.Count = 0 Then
                    .UsageSeasons.Add(New UsageSeason(True))
                End If
                ' Setting the text fires TextChanged, which runs its own validity check before the
                ' one below.
                TextBoxScheduleName.Text = .Name
            End With
            UpdateIsValidState()
            UpdateFlowPanel()
        End Set
    End Property
#End Region

#Region " Events "
    Public Event IsValidChanged(ByVal IsValid As Boolean)
#End Region

#Region " Class Startup/Shutdown "

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The default schedule's seasons are not topped up here, unlike in the setter.
        UpdateFlowPanel()
    End Sub

#End Region

#Region " TextBoxScheduleName "
    Private Sub TextBoxScheduleName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxScheduleName.TextChanged
        ' The value is written back only when it differs, so reloading the box from the setter is
        ' a no-op for the schedule.
        If UseSchedule.Name <> TextBoxScheduleName.Text Then
            UseSchedule.Name = TextBoxScheduleName.Text
        End If
        UpdateIsValidState()
    End Sub

#End Region

#Region " UpdateIsValidState "
    ''' <summary>
    ''' A missing name is checked before overlapping seasons, so only one error shows at a time.
    ''' IsValidChanged is raised on every call, even when the result has not changed.
    ''' </summary>
    Private Sub UpdateIsValidState()
        If UseSchedule.Name = "" Then
            ErrorProviderSchedule.SetError(TextBoxScheduleName, "Please enter a name for the schedule.")
            RaiseEvent IsValidChanged(False)
            Return
        Else
            If UseSchedule.HasOverlappingSeasons = True Then
                ErrorProviderSchedule.SetError(TextBoxScheduleName, "Seasons are overlapping. Please change the start and/or end dates.")
                RaiseEvent IsValidChanged(False)
                Return
            Else
                ErrorProviderSchedule.SetError(TextBoxScheduleName, "")
                RaiseEvent IsValidChanged(True)
                Return

            End If
        End If

    End Sub

#End Region

#Region " ScheduleControl Disposed "
    Private Sub ScheduleControl_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler mUseSchedule.ValidateSchedule, AddressOf mUseSchedule_ValidateSchedule
    End Sub

#End Region

#Region " ScheduleControl_Layout "
    Private Sub ScheduleControl_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        UI_Helpers.AutoSizeControl(TextBoxScheduleName, LabelScheduleName, False, ErrorProviderSchedule)
    End Sub
#End Region

#Region " UpdateFlowPanel "
    Private Sub UpdateFlowPanel()
        With FlowLayoutPanelSeasons
            UI_Helpers.ClearAndDisposeControls(FlowLayoutPanelSeasons)
            ' iterate through the seasons collection from the schedule, creating and adding a control for each season
            For Each thisSeason As UsageSeason In UseSchedule.UsageSeasons
                Dim newSeasonControl As New ScheduleSeasonControl
                newSeasonControl.DataSource = thisSeason
                If thisSeason.Is_AllRemainingDates = True Then
                    newSeasonControl.ForeColor = System.Drawing.Color.Maroon
                End If
                ' The control fills the panel's height minus its own margins. For example, a
                ' client height of 200 with margins of 3 and 3 gives 194.
                newSeasonControl.Height = .ClientSize.Height - newSeasonControl.Margin.Top - newSeasonControl.Margin.Bottom

                AddHandler newSeasonControl.PleaseDelete, AddressOf DeleteScheduleSeason
                .Controls.Add(newSeasonControl)
            Next
        End With
    End Sub

#End Region

#Region " AddNewSeason "

    Private Sub AddNewSeason() Handles ButtonAddNewSeason.Click
        ' first create and add the new seasons and season-day functions
        UseSchedule.UsageSeasons.AddNew()
        ' The new season is taken to be the last item in the collection.
        UseSchedule.UsageSeasons(UseSchedule.UsageSeasons.Count - 1).Days.AddNew()

        ' now create and add the control for this
        Dim newSeasonControl As New ScheduleSeasonControl
        newSeasonControl.DataSource = UseSchedule.UsageSeasons(UseSchedule.UsageSeasons.Count - 1)
        AddHandler newSeasonControl.PleaseDelete, AddressOf DeleteScheduleSeason
        FlowLayoutPanelSeasons.Controls.Add(newSeasonControl)

        ' Set the new ScheduleSeasonControl so that it comes before the AllRemainingDates season Control
        FlowLayoutPanelSeasons.Controls.SetChildIndex(newSeasonControl, FlowLayoutPanelSeasons.Controls.Count - 2)

    End Sub

#End Region

#Region " DeleteScheduleSeason "
    ''' <summary>
    ''' The control leaves the panel, then its season leaves the schedule, and only then is the
    ''' control disposed.
    ''' </summary>
    Private Sub DeleteScheduleSeason(ByVal sender As ScheduleSeasonControl)
        ' first remove the control from the flowpanel
        FlowLayoutPanelSeasons.Controls.Remove(sender)

        ' next remove the season from the schedule
        UseSchedule.UsageSeasons.Remove(sender.DataSource)

        sender.Dispose()

    End Sub
#End Region

#Region " mUseSchedule_ValidateSchedule "
    ''' <summary>
    ''' The IsValid argument is ignored, and validity is recomputed from the schedule itself.
    ''' </summary>
    Private Sub mUseSchedule_ValidateSchedule(ByVal IsValid As Boolean) Handles mUseSchedule.ValidateSchedule
        UpdateIsValidState()
    End Sub
#End Region

#Region " FlowLayoutPanelSeasons_Layout "
    Private Sub FlowLayoutPanelSeasons_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles FlowLayoutPanelSeasons.Layout
        With FlowLayoutPanelSeasons
            For Each childControl As Control In .Controls
                ' This reapplies the same height rule as UpdateFlowPanel each time the panel lays
                ' out, for example on resize.
                childControl.Height = .ClientSize.Height - childControl.Margin.Top - childControl.Margin.Bottom
            Next
        End With
    End Sub

#End Region
End Class
