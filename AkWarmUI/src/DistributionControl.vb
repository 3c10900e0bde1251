' A user control for editing a distribution object supplied through DistributionBindingSource,
' with a heating and a cooling plant-load grid. Grid cell edits refresh the bound sum labels and
' re-run validation, and both grids reject load percents that are non-numeric or negative. The
' control creates one pumps-and-fans dialog and reuses it. Each button click passes the dialog the
' bound distribution's auxiliaries and the current ScheduleList. Status text raised by the
' dialog's list control is forwarded as this control's own status event.
Imports AkWarmCalc

Public Class DistributionControl
    Inherits BaseUserControl
    Private _ScheduleList As UsageSchedulesList
    ''' <summary>
    ''' Created once per control and reused on every click, so state and handlers set on it persist
    ''' between showings.
    ''' </summary>
    Private frmPFdialog As New PumpsAndFansDialog

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetupHandlers()

        ' Subscribed once here; because the dialog is reused, clicks never add duplicate handlers.
        AddHandler frmPFdialog.PumpFanListControlMain.UpdateStatusText, AddressOf Me.HandlePumpFanStatusTextChange

        Me.DefaultHelpTopic = "htg-sys-distribution"

    End Sub
    Public Property ScheduleList() As UsageSchedulesList
        Get
            Return _ScheduleList
        End Get
        Set(ByVal value As UsageSchedulesList)
            _ScheduleList = value
        End Set
    End Property

    Private Sub PumpsAndFansButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PumpsAndFansButton.Click
        ' Assumes the binding source's DataSource is a single Distribution, not a list.
        Dim dist As Distribution = DistributionBindingSource.DataSource
        ' Both lists are reassigned on every click so the dialog shows the distribution bound at
        ' that moment.
        frmPFdialog.PumpFanListControlMain.PumpFanList = dist.Auxiliaries
        frmPFdialog.PumpFanListControlMain.ScheduleList = Me.ScheduleList
        frmPFdialog.ShowDialog(Me.Parent)
    End Sub

    Private Sub HandlePumpFanStatusTextChange(ByVal statusText As String)
        Me.RaiseStatusEvent(statusText)
    End Sub

    Private Sub HeatPlantLoadChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles HeatPlantLoadsDataGridView.CellEndEdit
        'Do this to make .NET update the Plant Load Sum when user edits a cell in the heating DataGridView.
        Me.HeatPlantLoadSumLabel.DataBindings.Item(0).ReadValue()
        ' Runs after the sum label is refreshed, so validation sees the updated totals.
        Me.ValidateControlInputs(Me.DistributionBindingSource, False)
    End Sub

    Private Sub CoolingPlantLoadChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CoolingPlantLoadsDataGridView.CellEndEdit
        'Do this to make .NET update the Plant Load Sum when user edits a cell in the Cooling DataGridView.
        Me.CoolPlantLoadSumLabel.DataBindings.Item(0).ReadValue()
        Me.ValidateControlInputs(Me.DistributionBindingSource, False)
    End Sub

    Private Sub DistributionControl_Layout(sender As Object, e As LayoutEventArgs) Handles Me.Layout
        ' Each call places a control relative to the one passed after it, so the order forms a
        ' chain across the row and must be kept.
        AutoSizeControl(Me.DescriptionTextBox, Me.DescriptionLabel, True, Me.ErrorProviderBase)
        AutoSizeControl(Me.HeatingLoadServedNumeric, Me.HeatingLoadServedLabel, False, Me.ErrorProviderBase)
        AutoSizeControl(Me.Pct1Label, Me.HeatingLoadServedNumeric, False, Me.ErrorProviderBase)
        AutoSizeControl(Me.CoolingLoadServedLabel, Me.Pct1Label, False, Me.ErrorProviderBase)
        AutoSizeControl(Me.CoolingLoadServedNumeric, Me.CoolingLoadServedLabel, False, Me.ErrorProviderBase)
        AutoSizeControl(Me.Pct2Label, Me.CoolingLoadServedNumeric, False, Me.ErrorProviderBase)
        AutoSizeControl(Me.DeliveryEfficiencyNumeric, Me.EfficLabel, False, Me.ErrorProviderBase)
        AutoSizeControl(Me.Pct3Label, Me.DeliveryEfficiencyNumeric, False, Me.ErrorProviderBase)
        AutoSizeControl(Me.NumericTextBoxMinimumHeatingOutput, Me.LabelMinHeatingOutput, False, Me.ErrorProviderBase)
        AutoSizeControl(Me.BtuLabel, Me.NumericTextBoxMinimumHeatingOutput, False, Me.ErrorProviderBase)
        AutoSizeControl(Me.PumpsAndFansButton, Me.BtuLabel, True, Me.ErrorProviderBase)
    End Sub

    Private Sub HeatLoadServedChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles HeatingLoadServedNumeric.LostFocus
        ' Pushes the value to the data source as soon as focus leaves, rather than waiting for the
        ' binding's normal update.
        Me.HeatingLoadServedNumeric.DataBindings("Value").WriteValue()
    End Sub

    Private Sub CoolingLoadServedChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles CoolingLoadServedNumeric.LostFocus
        Me.CoolingLoadServedNumeric.DataBindings("Value").WriteValue()
    End Sub

    Private Sub PlantLoadsDataGridView_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles CoolingPlantLoadsDataGridView.CellValidating, HeatPlantLoadsDataGridView.CellValidating
        Dim sngLoadPercent As Single
        ' The sender is late-bound, and only the load-percent column is checked.
        If sender.Columns(e.ColumnIndex).Name = "LoadPercentDataGridViewTextBoxColumn" Then
            ' "0" passes, "-5" parses but fails the zero check, and "abc" fails to parse; setting
            ' Cancel keeps the user in the cell.
            If Not Single.TryParse(e.FormattedValue.ToString, sngLoadPercent) OrElse sngLoadPercent < 0 Then
                Beep()
                MsgBox("Every load percent must be greater than or equal to zero.", MsgBoxStyle.OkOnly, Title:="Plant Loads")
                e.Cancel = True
            End If
        End If
    End Sub
End Class
