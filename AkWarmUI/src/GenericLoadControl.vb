' Edits one GenericLoad. Setting DataSource rebinds the form, passes the load's heat plant loads
' and heat losers to child controls, and binds the fuel-consumption list to its own grid. The fuel
' grid's handlers pull numbers out of typed text, show on/off fuel use with units chosen by the
' row's fuel type, and give per-column help both as status text and as cell tooltips. Changes
' reported by the heat loss child are passed upward and followed by revalidation. A schedule list
' is kept only when it is not Nothing, and it is forwarded to the schedule chooser.
Imports AkWarmCalc
Imports System.Text.RegularExpressions

Public Class GenericLoadControl : Inherits BaseUserControl

    ''' <summary>
    ''' Starts as an empty GenericLoad, so the getter has an object before DataSource is first set.
    ''' </summary>
    Private _DataSource As New GenericLoad
    Private _ScheduleList As New UsageSchedulesList

#Region " Constructors "

    Public Sub New()
        InitializeComponent()

        With FuelDataGridViewComboBoxColumn
            ' Each combo column lists the enum's entries, stores the Value member in the cell and
            ' shows the Name member.
            .DataSource = New UI_Helpers.AkWarmListboxValueList(Of EnergyUtil.FuelType)("", Nothing, True, Nothing, Nothing)
            .ValueMember = "Value"
            .DisplayMember = "Name"
        End With

        With LocationDataGridViewComboBoxColumn
            .DataSource = New UI_Helpers.AkWarmListboxValueList(Of EnergyUtil.EquipmentLocationEnum)("", Nothing, True, Nothing, Nothing)
            .ValueMember = "Value"
            .DisplayMember = "Name"
        End With

        SetupHandlers()
        AddRowsThroughBindingSource(FuelUseGridView)

        DefaultHelpTopic = "other-loads-generic-loads"

    End Sub

#End Region

#Region "Properties"

    Property DataSource() As GenericLoad
        Get
            Return _DataSource
        End Get
        Set(ByVal Value As GenericLoad)
            _DataSource = Value
            GenericLoadBindingSource.DataSource = _DataSource

            ' When Nothing is assigned, only GenericLoadBindingSource is cleared; the fuel grid
            ' and the child controls keep their earlier data sources.
            If _DataSource IsNot Nothing Then
                HeatingPlantLoadingsControl.DataSource = _DataSource.HeatPlantLoads
                HeatLossControl.DataSource = _DataSource.HeatLosers
                ' The fuel uses are bound as a list of their own: Mono binds one level of path.
                FuelUseBindingSource.DataSource = _DataSource.FuelConsumption
                ValidateControlInputs(GenericLoadBindingSource, False)
            End If
        End Set
    End Property

    Property ScheduleList() As UsageSchedulesList
        Get
            Return _ScheduleList
        End Get
        Set(ByVal Value As UsageSchedulesList)
            ' Nothing is ignored, so _ScheduleList and the chooser keep the last list that was not
            ' Nothing.
            If Value IsNot Nothing Then
                _ScheduleList = Value
                ScheduleChooserControlUsage.ScheduleList = Value
            End If
        End Set
    End Property

    WriteOnly Property IsRetrofitLoad As Boolean
        Set(ByVal value As Boolean)
            ' True hides the heating plant panel, and False shows it.
            PanelHeatingPlants.Visible = Not value
        End Set
    End Property

#End Region

#Region " Handlers and routines "

#Region "Fuel Use Grid"

    Private Sub FuelUseGridView_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles FuelUseGridView.CellEnter
        RaiseStatusEvent(FuelUseGridView_Tooltip(e.ColumnIndex))
    End Sub

    Private Sub FuelUseGridView_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles FuelUseGridView.CellLeave
        RaiseStatusEvent("")
    End Sub

    Private Sub FuelUseGridView_CellParsing(sender As Object, e As DataGridViewCellParsingEventArgs) Handles FuelUseGridView.CellParsing
        If e.ColumnIndex = FuelUseGridView.Columns("FuelUseWhenOnDataGridViewTextBoxColumn").Index OrElse
            e.ColumnIndex = FuelUseGridView.Columns("FuelUseWhenOffDataGridViewTextBoxColumn").Index OrElse
            e.ColumnIndex = FuelUseGridView.Columns("Heat_Pct").Index Then

            Dim res As Single
            ' Takes the first run of digits, commas and periods, so the formatted text "12,346
            ' Btu/hour" gives "12,346", which is then parsed. A minus sign is not matched, so "-5"
            ' becomes 5. Text with no digits makes TryParse fail, which leaves ParsingApplied
            ' unset and hands the value to the grid's own parsing.
            Dim m As Match = Regex.Match(e.Value.ToString, "[\d,.]+")
            If Single.TryParse(m.Value, res) Then
                e.Value = res

                e.ParsingApplied = True
            End If
        End If
    End Sub

    Private Sub FuelUseGridView_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles FuelUseGridView.CellFormatting
        If e.ColumnIndex = FuelUseWhenOnDataGridViewTextBoxColumn.Index OrElse
            e.ColumnIndex = FuelUseWhenOffDataGridViewTextBoxColumn.Index Then

            ' Electric rows show two decimals in kW, so 1.5 becomes "1.50 kW". Any other fuel
            ' shows whole Btu/hour, so 12345.6 becomes "12,346 Btu/hour". CellParsing strips these
            ' unit suffixes again when the cell is edited.
            If FuelUseGridView.Rows(e.RowIndex).Cells(FuelDataGridViewComboBoxColumn.Index).Value = EnergyUtil.FuelType.Electric Then
                e.Value = CSng(e.Value).ToString("#,##0.00") & " kW"
                e.FormattingApplied = True
            Else
                e.Value = CSng(e.Value).ToString("#,##0") & " Btu/hour"
                e.FormattingApplied = True
            End If

        End If
    End Sub

    Private Sub FuelUseGridView_CellToolTipTextNeeded(sender As Object, e As DataGridViewCellToolTipTextNeededEventArgs) Handles FuelUseGridView.CellToolTipTextNeeded
        e.ToolTipText = FuelUseGridView_Tooltip(e.ColumnIndex)
    End Sub

    Private Sub FuelUseGridView_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles FuelUseGridView.DataError
        ' With this handler in place, the grid does not show its default error dialog for values
        ' it cannot convert or commit.
        e.Cancel = True
    End Sub

    Private Function FuelUseGridView_Tooltip(ColumnIndex As Integer) As String
        ' Any column lookup that throws gives an empty string, the same result as an unknown
        ' column index.
        Try
            Select Case ColumnIndex
                Case FuelDataGridViewComboBoxColumn.Index
                    Return "Fuel being consumed"
                Case FuelUseWhenOnDataGridViewTextBoxColumn.Index
                    Return "Fuel consumption during the 'On' portion of the schedule"
                Case FuelUseWhenOffDataGridViewTextBoxColumn.Index
                    Return "Fuel consumption during the 'Off' portion of the schedule"
                Case LocationDataGridViewComboBoxColumn.Index
                    Return "Location of heat gains from the fuel consumption"
                Case Heat_Pct.Index
                    Return "Percent of energy that is output as heat in the specified location"
                Case Else
                    Return ""
            End Select
        Catch
            Return ""
        End Try
    End Function

#End Region

    Private Sub HeatLossControl_InputsChanged() Handles HeatLossControl.InputsChanged
        ' Listeners are told of the change first, and then every control is revalidated.
        RaiseInputsChangedEvent()
        ValidateAllControls(False)
    End Sub

    Private Sub HeatLossControl_UpdateStatusText(ByVal theText As String) Handles HeatLossControl.UpdateStatusText
        RaiseStatusEvent(theText)
    End Sub

    Private Sub FuelUseGridView_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles FuelUseGridView.RowsAdded
        ' The grid is resized to its preferred height on each add, so its height follows the row
        ' count.
        FuelUseGridView.Height = FuelUseGridView.PreferredSize.Height
    End Sub

    Private Sub FuelUseGridView_RowsRemoved(sender As Object, e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles FuelUseGridView.RowsRemoved
        ' Removing rows shrinks the grid the same way.
        FuelUseGridView.Height = FuelUseGridView.PreferredSize.Height
    End Sub

#End Region

End Class
