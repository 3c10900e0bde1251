Imports AkWarmCalc

Public Class ActualUsagesControl

    Private _DataSource As ListOfCommodityUsage

    ' Some helper variables for tracking the current usages
    ' based on which tab is choosen.
    Private _CurrentCommodityUsage As CommodityUsage

    ''' <summary>
    ''' Get or set the DataSource for the control.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DataSource() As ListOfCommodityUsage
        Get
            Return _DataSource
        End Get
        Set(ByVal value As ListOfCommodityUsage)
            _DataSource = value

            ' Show the first commodity present, or Electricity when the list is empty or missing.
            ' SetSelectedCommodity does nothing when DataSource is Nothing.
            If Not _DataSource Is Nothing AndAlso _DataSource.Keys.Count > 0 Then
                SetSelectedCommodity(_DataSource.Keys.ElementAtOrDefault(0))
            Else
                SetSelectedCommodity(EnergyUtil.MeasuredUtility.Electric)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Set the selected commodity - load the data from the datasource into the datagridview.
    ''' </summary>
    ''' <param name="commodity"></param>
    ''' <remarks></remarks>
    Public Sub SetSelectedCommodity(ByVal commodity As EnergyUtil.MeasuredUtility)
        If Not DataSource Is Nothing Then
            If Not DataSource.Keys.Contains(commodity) Then
                ' Selecting a commodity with no entry adds an empty ActualUsages to the data
                ' source, so merely viewing a commodity changes the list.
                DataSource.Add(commodity, New ActualUsages)
            End If

            ' Bind the correct usage data to the datagridview.
            _CurrentCommodityUsage = DataSource.CommodityUsage(commodity)
            ' The grid edits this Usages list directly through the binding source.
            ActualUsagesBindingSource.DataSource = _CurrentCommodityUsage.Usages

            '** Setting the datasource clears the combobox... We can't set the datasource for the combobox
            '   initially because we don't have a mapping between object and enum.  Note that there is a
            '   separate handler on the combobox to take care of user changes.
            UI_Helpers.ListControl_SetSelectedValue(ComboBoxCommodity, commodity)

            LabelUOM.Text = String.Format("Quantities in {0}", EnergyUtil.FuelDataMeasuredUtility(commodity).Unit)
        End If
    End Sub

    Private Sub DataGridViewUsages_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridViewUsages.CellValidating
        ' Validate the Date column

        ' Validate the date column... Must have one, must be a valid date!
        If e.ColumnIndex = sender.Columns("ReadDateDataGridViewTextBoxColumn").Index Then
            Dim d As Date
            If (Not Date.TryParse(e.FormattedValue, d)) Then
                ' *** Need to mark the cell with an error message so that subsequent DataGrid events will see it!
                sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Enter a valid date."

                ' Beep and cancel the cell edit
                Beep()
                e.Cancel = True
            Else
                ' Validate the date vs. the existing values in the row BELOW
                If e.RowIndex > 0 AndAlso d <= sender.Rows(e.RowIndex - 1).Cells(e.ColumnIndex).Value Then
                    ' *** Need to mark the cell with an error message so that subsequent DataGrid events will see it!
                    sender.Rows(e.RowIndex).ErrorText = "Read date must be after the previous date."
                    ' The row-level ErrorText set here is what RowValidating reads to keep focus
                    ' on the row.
                    sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Read date must be after the previous date."

                    ' Beep and cancel the cell edit
                    e.Cancel = True
                    Beep()

                ElseIf e.RowIndex < sender.RowCount - 1 AndAlso d >= sender.Rows(e.RowIndex + 1).Cells(e.ColumnIndex).Value Then
                    ' *** Need to mark the cell with an error message so that subsequent DataGrid events will see it!
                    sender.Rows(e.RowIndex).ErrorText = "Read date must be before the next date."
                    sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Read date must be before the next date."

                    ' Beep and cancel the cell edit
                    e.Cancel = True
                    Beep()
                Else
                    ' *** Need to mark the cell with an error message so that subsequent DataGrid events will see it!
                    sender.Rows(e.RowIndex).ErrorText = ""
                    ' Clear both error texts, or RowValidating would still block the row after a
                    ' valid date is entered.
                    sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = ""
                End If

            End If
        End If
    End Sub

    Private Sub DataGridViewUsages_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DataGridViewUsages.RowValidating
        ' Validate the entire row.  If there were any error, don't allow the focus to lease the row.
        If DataGridViewUsages.IsCurrentRowDirty Then
            ' Only dirty rows are checked. The error text comes from CellValidating.
            Dim rowError As String = sender.Rows(e.RowIndex).ErrorText()
            If rowError <> "" Then
                Beep()
                MsgBox(rowError)

                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub DataGridViewUsages_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridViewUsages.DataError
        ' Just sou it we ever get any other kind of error.
        Beep()
        MsgBox(e.Exception.Message)
        ' Handling the event suppresses the grid's default error dialog, and Cancel keeps the bad
        ' value from being committed.
        e.Cancel = True
    End Sub

    Private Sub Button_ImportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ImportData.Click
        Dim dlg As New System.Windows.Forms.OpenFileDialog
        dlg.Title = "Select the file to load"
        dlg.Filter = "CSV files (*.csv)|*.csv|All files (*.*)|*.*"

        If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim data As ActualUsages

            ' **** There is something really screwey with the binding source.  It seems to keep some sort
            '      of a copy of the datasource and if the data changes in code, it won't always rebind
            '      as expected.  Simplest fix for now is to work with the binding source data directly.
            '      It appears to have to rebuild the table on the fly at saves stop (or it didn't just redraw)
            data = ActualUsagesBindingSource.DataSource

            ' Remove anything already in the table...
            If data.Count > 0 Then
                ' Answering No appends the file's entries to the existing ones.
                If MsgBox("Remove existing entries first?", MsgBoxStyle.YesNo, "AkWarm") = MsgBoxResult.Yes Then
                    data.Clear()
                End If
            End If

            ' Then load everything else from the file.
            data.LoadEntriesFrom(dlg.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Initialize the combo box.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ActualUsagesControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The combo is filled from the MeasuredUtility enum at load time. SetSelectedCommodity
        ' then selects by enum value.
        UI_Helpers.ListControl_SetEnumDatasource(ComboBoxCommodity, GetType(EnergyUtil.MeasuredUtility), "", Nothing, True, Nothing, Nothing)
        AddRowsThroughBindingSource(DataGridViewUsages)
    End Sub

    ''' <summary>
    ''' Control SelectedValueChanged event.  Loads the selected commodity.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxCommodity_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxCommodity.SelectedValueChanged
        ' SelectedValue can be Nothing while the combo is being filled or rebound.
        If Not sender.SelectedValue Is Nothing Then
            SetSelectedCommodity(sender.SelectedValue)
        End If
    End Sub

    Private Sub ButtonTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTest.Click
        Dim msg As String = ""

        ' Turn on the waiting cursor (this operation takes a bit of time...
        Application.UseWaitCursor = True
        Cursor.Current = Cursors.WaitCursor

        ' Update the regression data - and show any unused usages.
        _CurrentCommodityUsage.UpdateRegressionData(True)

        ' An empty result means no usable periods. The first entry only supplies the start date of
        ' the second.
        If _CurrentCommodityUsage.RegressionData.Count = 0 Then
            msg = msg & "No valid usage periods have been entered, or there is no matching weather data." & vbCrLf & vbCrLf

            msg = msg & "Note: The first usage entry only sets the starting date for subsequent usage amounts." & vbCrLf

        ElseIf Not _CurrentCommodityUsage.RegressionData.All(Function(x) x.AverageTemperature.Value <> 0) Then
            msg = msg & "*** No matching weather data found!" & vbCrLf

            Dim w As New AkWarmCalc.Weather(AkWarmCalc.EnergyUtil.Location.CityID)
            If w.DBTempStationName = "" Then
                msg = msg & "This version of the AkWarm Energy Library doesn't specify any StationID for the location." & vbCrLf
            Else
                msg = msg & String.Format("BMON SensorID = '{0}'", w.DBTempStationName) & vbCrLf
            End If

        Else
            Dim regr As New AkWarmCalc.WeatherRegression(_CurrentCommodityUsage.RegressionData, _CurrentCommodityUsage.Commmodity = AkWarmCalc.EnergyUtil.MeasuredUtility.Electric)
            Dim parameters = regr.Robust_Optimization(False)

            ' Show the equation it if has any issues
            Dim residuals = regr.ResidualsList(parameters)
            ' Residual i belongs to RegressionData(i), so the two lists must stay in the same
            ' order.
            For i As Integer = 0 To residuals.Count - 1

                Dim val = residuals.Item(i)
                If val.Item2 Then ' Twice Std Deviation

                    ' Item1 is scaled by the period length. For example, 0.5 over a 30-day period
                    ' is reported as 15.00 units.
                    msg &= String.Format("* Check the usage entry for {0:MM/dd/yyyy}: Seems off by about {1:F2} {2}",
                                         _CurrentCommodityUsage.RegressionData(i).ToDate,
                                         val.Item1 * (_CurrentCommodityUsage.RegressionData(i).ToDate - _CurrentCommodityUsage.RegressionData(i).FromDate).TotalDays,
                                         _CurrentCommodityUsage.FuelData.Unit) & vbCrLf
                End If
            Next

            If msg <> "" Then msg &= vbCrLf

            msg &= "Robust Optimization CVRMSE = " & regr.CVRMSE(parameters).ToString("F2") & vbCrLf
            msg &= "Optimized Parameters:" & vbCrLf
            For Each p In [Enum].GetValues(GetType(WeatherRegression.ModelParameters))
                msg &= String.Format("{0} = {1:F5}", [Enum].GetName(GetType(WeatherRegression.ModelParameters), p), parameters(p)) & vbCrLf
            Next

            ' The least-squares fit reuses the same variable, so the robust parameters must be
            ' fully reported before this line.
            parameters = regr.LeastSquares_Optimization(False)

            msg &= vbCrLf
            msg &= "LeastSquares CVRMSE = " & regr.CVRMSE(parameters).ToString("F2") & vbCrLf
            msg &= "Optimized Parameters:" & vbCrLf
            For Each p In [Enum].GetValues(GetType(WeatherRegression.ModelParameters))
                msg &= String.Format("{0} = {1:F5}", [Enum].GetName(GetType(WeatherRegression.ModelParameters), p), parameters(p)) & vbCrLf
            Next
        End If

        Application.UseWaitCursor = False
        Cursor.Current = Cursors.Default
        If msg <> "" Then MsgBox(msg)
    End Sub

    ''' <summary>
    ''' Handle user date formats for the one date column.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' This is really a precaution.  The one date field has alread been parsed as a valid date field.
    ''' This just needs to convert it to a noon standard time combo.  I don't think we really need to
    ''' set e.ParsingApplied - but leaving it didn't seem to help in this case, as pre parsing still
    ''' occured and this is meant to also handle other formats (which we don't really need).
    ''' </remarks>
    Private Sub DataGridViewUsages_CellParsing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellParsingEventArgs) Handles DataGridViewUsages.CellParsing
        If sender.Columns(e.ColumnIndex).Name = "ReadDateDataGridViewTextBoxColumn" Then
            If Not e Is Nothing AndAlso Not e.Value Is Nothing Then
                Try
                    ' Set the read date to be noon standard time - to keep a consistent time stamp.
                    e.Value = Date.Parse(e.Value.ToString).AddHours(12)

                    ' Marks the value as final so the grid does not parse the text again with its
                    ' own format.
                    e.ParsingApplied = True
                Catch ex As System.FormatException
                    ' Leaving ParsingApplied False lets the grid fall back to its default parsing
                    ' of the text.
                    e.ParsingApplied = False
                End Try
            End If
        End If
    End Sub

    Private Sub Button_ExportData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_ExportData.Click
        Dim dlg As New System.Windows.Forms.SaveFileDialog

        dlg.Title = "Output File"
        dlg.Filter = "CSV files (*.csv)|*.csv|All files (*.*)|*.*"
        dlg.OverwritePrompt = True

        If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' This writes the current commodity's regression data, not the grid rows as entered.
            _CurrentCommodityUsage.SaveRegressionDataTo(dlg.FileName)
        End If
    End Sub

    Private Sub ActualUsagesBindingSource_AddingNew(ByVal sender As System.Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles ActualUsagesBindingSource.AddingNew
        ' A new row defaults to the current date and time, not noon. It still has to pass the
        ' ordering check against the previous row.
        e.NewObject = New ActualUsageEntry With {.ReadDate = Date.Now}
    End Sub

End Class
