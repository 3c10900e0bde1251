Imports System.ComponentModel
Public Class DHWsystemControl
    Inherits BaseUserControl
    Private _ScheduleList As AkWarmCalc.UsageSchedulesList = New AkWarmCalc.UsageSchedulesList 'list of usage schedules needed for case
    ''' <summary>
    ''' One dialog serves every click, so the status handler is attached only once, in New.
    ''' </summary>
    Private frmPFdialog As New PumpsAndFansDialog 'dialog for adding fan and pump info - not visible, used as controle wide pump picker
#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        SetupHandlers() 'setup event handers for databinding
        AddRowsThroughBindingSource(DataGridViewStorageTanks)
        ' Initialize pump fan control
        AddHandler frmPFdialog.PumpFanListControlMain.UpdateStatusText, AddressOf HandlePumpFanStatusTextChange
        DefaultHelpTopic = "domestic-water-htg-sys"
    End Sub

#End Region
    ''' <summary>
    ''' Hidden from the designer so the list is never written into form code.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
Public Property ScheduleList() As AkWarmCalc.UsageSchedulesList
        Get
            Return _ScheduleList
        End Get
        Set(ByVal Value As AkWarmCalc.UsageSchedulesList)
            ' A Nothing value is ignored, so the pump dialog always gets a list.
            If Not Value Is Nothing Then
                _ScheduleList = Value
            End If
        End Set
    End Property

    Private Sub IsCirculatingSystemCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IsCirculatingSystemCheckBox.CheckedChanged
        If IsCirculatingSystemCheckBox.Checked Then
            CircPanel.Enabled = True
        Else
            CircPanel.Enabled = False
        End If
    End Sub

    Private Sub PumpsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PumpsButton.Click
        ' copy data from control to the dialog, show dialog,
        ' copy edit results back to the control
        Dim Dhw As AkWarmCalc.DHWsystem = CType(DHWbindingSource.DataSource, AkWarmCalc.DHWsystem)
        With frmPFdialog.PumpFanListControlMain
            .AuxOptions = PumpFanControl.AuxChoices.Pump_Only
            .EnableVaryLoad = False
            .ScheduleList = Me.ScheduleList 'pass in needed list of usage schedules
            .PumpFanList = Dhw.Pumps
        End With
        frmPFdialog.ShowDialog()
    End Sub

    Private Sub HandlePumpFanStatusTextChange(ByVal statusText As String)
        RaiseStatusEvent(statusText)
    End Sub
    Private Sub HeatPlantLoadChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles HeatingPlantLoadGridView.CellEndEdit
        RefreshPlantSumAndErrorIcon()
    End Sub
    Private Sub RefreshPlantSumAndErrorIcon()
        ' Binding 0 is the label's only binding, to HeatPlantLoadSum, with updates to the source
        ' set to Never. ReadValue pulls the current sum after a plant load or tank edit.
        Dim b As Binding = Me.LabelHeatPlantLoadSum.DataBindings(0)
        b.ReadValue()

        Me.ValidateControlInputs(Me.DHWbindingSource, False)
    End Sub
    Public Sub RefreshPlantLoads()
    End Sub

    Private Sub DHWsystemControl_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        UI_Helpers.AutoSizeControl(HWusageArithExpression, Nothing, True, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(ActualDHWtempNumeric, ActualDHWTempLabel, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(DHWTempUnitsLabel, ActualDHWtempNumeric, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(CirculationHoursNumeric, CirculationHoursLabel, False, ErrorProviderBase)
    End Sub

    Private Sub DataGridViewStorageTanks_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridViewStorageTanks.CellFormatting
        'check current list.  If errors exist, add error icon to beginning message.
        If Me.StorageListBindingSource.Current Is Nothing Then
            Exit Sub
        Else
            'get value from dataview and validate
            Dim validator As DataAttributes.Validator = New DataAttributes.Validator
            Dim msgs As DataAttributes.MessageList
            With DataGridViewStorageTanks
                Dim cell As DataGridViewCell = .Rows(e.RowIndex).Cells(e.ColumnIndex)
                msgs = validator.Validate(Me.StorageListBindingSource.Current, .Columns(e.ColumnIndex).DataPropertyName, e.Value)
                ' The blank new row never shows an error, so the grid does not flag a row the user
                ' has not started.
                If msgs.Count > 0 And Not .Rows(e.RowIndex).IsNewRow Then
                    cell.ErrorText = msgs.Item(0).Message
                Else
                    cell.ErrorText = ""
                End If
            End With
        End If

    End Sub

    Private Sub HWusageArithExpressionChange(sender As Object, e As EventArgs) Handles HWusageArithExpression.Leave
        ' Push the typed expression into HWusage on leaving the control, so the validation below
        ' sees the new usage.
        HWusageArithExpression.DataBindings("ArithExpression").WriteValue()
        RefreshPlantSumAndErrorIcon()
    End Sub

    Private Sub ButtonDeleteTank_Click(sender As Object, e As EventArgs) Handles ButtonDeleteTank.Click
        ' if zero rows selected, send message about needing to select rows.
        ' otherwise, start at end selected rows and go up, removing selected rows

        If DataGridViewStorageTanks.SelectedRows.Count = 0 Then
            MsgBox("To Delete a Tank, you must select the tank's row in the grid by" & vbCrLf & _
                   "clicking on the Header square at the left of the row.", _
                   MsgBoxStyle.Exclamation)
        Else
            If (MsgBox("Permanently delete selected storage row?", _
                   MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then
                Dim ind As Integer
                ' Walk SelectedRows from the end, because each removal shrinks that collection and
                ' would shift any lower index still to be visited.
                For ind = DataGridViewStorageTanks.SelectedRows.Count - 1 To 0 Step -1
                    Try
                        ' Rows.Remove throws for the uncommitted new row, so that row is skipped
                        ' while the rest are still deleted.
                        DataGridViewStorageTanks.Rows.Remove(DataGridViewStorageTanks.SelectedRows(ind))
                    Catch
                        'don't show error if we cant delete row.
                    End Try
                Next
            End If
        End If
    End Sub

    Private Sub HeatingPlantLoadGridView_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles HeatingPlantLoadGridView.CellValidating
        If sender.Columns(e.ColumnIndex).Name = "LoadPercentDataGridViewTextBoxColumn" Then
            ' make sure load % is >=0
            Dim newValue As String = e.FormattedValue.ToString()
            Dim perc As Single
            Dim valid As Boolean = True
            ' TryParse fails on empty text, so a cleared cell is rejected the same as a negative
            ' value; e.Cancel keeps focus in the cell.
            If Not Single.TryParse(newValue, perc) OrElse perc < 0 Then
                valid = False
            End If
            If Not valid Then
                Beep()
                MsgBox("Every load percent must be greater than or equal to zero.", _
                       MsgBoxStyle.OkOnly, "DHW Heating Plant Loads")
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub DataGridViewStorageTanks_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridViewStorageTanks.DataError
        MsgBox("Invalid entry.", MsgBoxStyle.OkOnly, "Storage Tank List")
        ' Cancel keeps the bad value in the editor instead of committing it, and also stops the
        ' grid's default error dialog.
        e.Cancel = True
    End Sub

    Private Sub DHWbindingSource_DataSourceChanged(sender As Object, e As EventArgs) Handles DHWbindingSource.DataSourceChanged
        ' The tanks are bound as a list of their own: Mono binds one level of path.
        If TypeOf DHWbindingSource.DataSource Is AkWarmCalc.DHWsystem Then StorageListBindingSource.DataSource = DHWbindingSource.DataSource.StorageList
    End Sub

    Private Sub StorageListBindingSource_ListChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles StorageListBindingSource.ListChanged
        RefreshPlantSumAndErrorIcon()
    End Sub

End Class
