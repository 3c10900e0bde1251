' Compares the energy model's predicted fuel use with a home's recorded usage so the user can
' judge calibration. Initialize caches the project's results and builds the per-year monthly
' actuals and the weather-normalized monthly usages. It then fills the combo box with the fuels in
' use. Each selection runs the SelectedIndexChanged handler, which writes an RTF summary and swaps
' in a chart built by GenerateActualVsModeledGraph. Index 0 shows the overall calibration and an
' annual comparison across fuels, and any other entry shows one fuel's regression details and a
' month-by-month chart. Initialize must run before any selection, because the handler only reads
' the fields it caches.
Imports AkWarmCalc
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.ComponentModel

Public Class ActualUsagesCalibrationControl
    Public Sub Initialize(ByVal pAkwarmProject As Project)
        _Proj = pAkwarmProject
        _AnnualQuantityFuel = _Proj.Hm.EnrgResults.AnnualQuantityFuel
        _ActualUsages = _Proj.Hm.HmInputs.ActualUsages
        _CalcMonthlyFuelUse = _Proj.Hm.EnrgResults.CalcMonthlyFuelUseList

        _MonthlyActualUsages = New Dictionary(Of EnergyUtil.MeasuredUtility, MonthArrayDictionary(Of Integer))
        For Each usage In _ActualUsages
            ' Only commodities with more than one usage record are interpolated into month arrays,
            ' so a fuel with a single reading gets no per-year actual columns in the monthly
            ' chart.
            If usage.Usages.Count > 1 Then _MonthlyActualUsages.Add(usage.Commmodity, usage.Usages.InterpolateToMonthArrayDictionary)
        Next

        'Retrieve the weather normalized usages
        _NormalizedActualUsages.Clear()
        For Each commodity In _Proj.Hm.CalibrationResults.FuelCalibrationDetails
            _NormalizedActualUsages.AddRange(commodity.NormalizedActualUsages)
        Next

        SetupComboBoxControl()
    End Sub

    Private Sub SetupComboBoxControl()

        'only fuels that were actually used should be included in the select fuel views
        Dim ActiveFuels As New List(Of EnergyUtil.FuelType)
        For Each fuel In _AnnualQuantityFuel.GetSingleDictionary.KeyArray
            ' A fuel is offered when the model gives it a positive annual quantity or when actual
            ' usage was entered for it, so a fuel that was billed but not modeled can still be
            ' inspected.
            If (_AnnualQuantityFuel.GetSingleDictionary(fuel) > 0) OrElse _ActualUsages.Keys.Contains(fuel) Then
                ActiveFuels.Add(fuel)
            End If
        Next

        'Setup ComboBox's that are used to select fuel type for results the view results by fuel or building component
        ListControl_SetEnumDatasource(ComboBoxViewType, System.Type.GetType("AkWarmCalc.EnergyUtil+FuelType, AkWarmCalc"), "Overall", CShort(-9), True, ActiveFuels.ToArray, Nothing)
        ' Selecting the first entry raises SelectedIndexChanged when the index changes, which
        ' renders the Overall view as soon as the control is initialized.
        ComboBoxViewType.SelectedIndex = 0

    End Sub

#Region "Member Variables"
    Private _Proj As Project
    Private _AnnualQuantityFuel As SummaryByFuel
    Private _ActualUsages As ListOfCommodityUsage
    Private _CalcMonthlyFuelUse As CalcMonthlyFuelUseList
    Private _MonthlyActualUsages As Dictionary(Of EnergyUtil.MeasuredUtility, MonthArrayDictionary(Of Integer))
    Private _NormalizedActualUsages As New CalcMonthlyFuelUseList
#End Region

#Region "Results Formatting"

    Private Sub ComboBoxViewType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxViewType.SelectedIndexChanged
        ' SelectedIndex is -1 while nothing is selected, for example during rebinding, and there
        ' is nothing to render then.
        If ComboBoxViewType.SelectedIndex < 0 Then Exit Sub

        Dim strResults As String = ""
        Dim chrt As Chart
        If ComboBoxViewType.SelectedIndex = 0 Then
            'Display the Overall results and graph
            strResults &= RTF_Bold(String.Format("{0}", If(_Proj.Hm.CalibrationResults.PassesBPI2400, "Passes BPI-2400 Calibration", "Fails BPI-2400 Calibration!"))) & vbNewLine
            If _Proj.Hm.CalibrationResults.FailureMessages <> "" Then
                strResults &= vbNewLine & RTF_Bold("Actions Needed:")
                strResults &= vbNewLine & ChrW(8226) & " Review all model inputs to check for errors"
                strResults &= vbNewLine & _Proj.Hm.CalibrationResults.FailureMessages
            End If

            ' The overall text and chart draw on the model's results for the existing home, not on
            ' the measured bills.
            Dim original As Single = _AnnualQuantityFuel.TotalEquivalentEnergyUse  'kWh equivalent
            strResults &= vbNewLine & RTF_Bold("Total kWh Equivalent Energy Use:") & vbNewLine
            strResults &= String.Format(" Existing Home As Rated: {0:N0}", original) & vbNewLine

            If _Proj.Hm.ImpResults.ImprovementList.Count > 0 Then
                Dim savings As Single = original - _Proj.Hm.ImpResults.TotalsAll.AnnualQuantityFuel.TotalEquivalentEnergyUse
                strResults &= String.Format(" Savings from Improvements: {0:N0}", savings) & vbNewLine
                ' For example, 30,000 as rated and 24,000 after improvements give savings of
                ' 6,000, shown as 20.0%.
                strResults &= String.Format(" Percent Improvement: {0:P1}", savings / original)
            Else
                strResults &= " (No proposed improvements)" & vbNewLine
            End If

            ' The value -99 is not a real fuel and marks the annual, all-fuel chart, which
            ' GenerateActualVsModeledGraph also checks to pick its axis label.
            chrt = GenerateActualVsModeledGraph(CType(-99, EnergyUtil.FuelType), True)
        Else
            ' Any entry other than the first maps back to a FuelType by parsing the bound value's
            ' text, which Enum.Parse accepts either as a member name or as a numeric value.
            Dim fuel_detail As EnergyUtil.FuelType = CType([Enum].Parse(GetType(EnergyUtil.FuelType), CStr(ComboBoxViewType.SelectedValue)), EnergyUtil.FuelType)
            Dim units As String = EnergyUtil.FuelData(fuel_detail).Unit
            strResults &= RTF_Bold(String.Format("{0}: ", GetEnumDescription(fuel_detail)))

            ' Find returns Nothing when the calibration produced no detail for this fuel, which
            ' leads to the prompt to enter actual usage.
            Dim cal_data = _Proj.Hm.CalibrationResults.FuelCalibrationDetails.Find(Function(x) x.Commodity = fuel_detail)
            If cal_data Is Nothing Then
                strResults &= vbNewLine & RTF_Bold("Recommended Actions: ") & vbNewLine
                strResults &= "No calibration data found! Add usage information on the 'Actuals' tab of the inputs form." & vbNewLine
            Else
                strResults &= String.Format("{0}", cal_data.CalibrationQualificationType.GetEnumDescription) & vbNewLine
                If cal_data.CalibrationMessages <> "" Then
                    strResults &= vbNewLine & RTF_Bold("Recommended Actions: ") & vbNewLine
                    strResults &= String.Format("{0}", cal_data.CalibrationMessages) & vbNewLine
                End If

                strResults &= vbNewLine & RTF_Bold("Calibration Details: ") & vbNewLine
                strResults &= String.Format("Regression Data from {0:M/d/yyyy} to {1:M/d/yyyy}", cal_data.RegressionBeginDate, cal_data.RegressionEndDate) & vbNewLine
                strResults &= String.Format("Weather Regression CVRMSE: {0:F2}", cal_data.CalibrationWeatherRegressionCVRMSE) & vbNewLine
                strResults &= String.Format("(Model Regression CVRMSE: {0:F2})", cal_data.ModelNormalRegressionCVRMSE) & vbNewLine & vbNewLine
                strResults &= "Baseload:" & vbNewLine
                strResults &= String.Format("  Weather Normalized Usage: {0:N1} {1}", cal_data.WeatherNormalizedBaseloadUsage, units) & vbNewLine
                strResults &= String.Format("  Modeled Usage: {0:N1} {1}", cal_data.ModeledBaseloadUsage, units) & vbNewLine
                strResults &= String.Format("  Absolute Error: {0:N1} {1}", cal_data.BaseloadAbsoluteError, units) & vbNewLine
                strResults &= String.Format("  Bias Error: {0:P1}", cal_data.BaseloadBiasError) & vbNewLine & vbNewLine
                strResults &= "Heating:" & vbNewLine
                strResults &= String.Format("  Weather Normalized Usage: {0:N1} {1}", cal_data.WeatherNormalizedHeatingUsage, units) & vbNewLine
                strResults &= String.Format("  Modeled Usage: {0:N1} {1}", cal_data.ModeledHeatingUsage, units) & vbNewLine
                strResults &= String.Format("  Absolute Error: {0:N1} {1}", cal_data.HeatingAbsoluteError, units) & vbNewLine
                strResults &= String.Format("  Bias Error: {0:P1}", cal_data.HeatingBiasError) & vbNewLine & vbNewLine
                strResults &= "Cooling:" & vbNewLine
                ' Cooling is reported as N.A. only when both the normalized and the modeled
                ' cooling are zero; if either one is nonzero, all four cooling lines are shown.
                If cal_data.WeatherNormalizedCoolingUsage = 0 And cal_data.ModeledCoolingUsage = 0 Then
                    strResults &= "  N.A." & vbNewLine
                Else
                    strResults &= String.Format("  Weather Normalized Usage: {0:N1} {1}", cal_data.WeatherNormalizedCoolingUsage, units) & vbNewLine
                    strResults &= String.Format("  Modeled Usage: {0:N1} {1}", cal_data.ModeledCoolingUsage, units) & vbNewLine
                    strResults &= String.Format("  Absolute Error: {0:N1} {1}", cal_data.CoolingAbsoluteError, units) & vbNewLine
                    strResults &= String.Format("  Bias Error: {0:P1}", cal_data.CoolingBiasError) & vbNewLine
                End If
                strResults &= vbNewLine
                strResults &= String.Format("Overall Error: {0:N1} {1}", cal_data.TotalAbsoluteError, units) & vbNewLine
                strResults &= String.Format("Overall Bias Error: {0:P1}", cal_data.TotalBiasError) & vbNewLine
            End If

            chrt = GenerateActualVsModeledGraph(fuel_detail, False)
        End If

        ' Each vbNewLine becomes an RTF paragraph break, and the text is wrapped in a minimal RTF
        ' header so the bold control words from RTF_Bold take effect.
        RichTextBox1.Rtf = "{\rtf1\ansi " & strResults.Replace(vbNewLine, "\par ") & " }"
        ' The previous chart is cleared and disposed before the new one is added, so repeated
        ' selections don't stack charts in the panel.
        UI_Helpers.ClearAndDisposeControls(Panel1)
        Panel1.Controls.Add(chrt)
    End Sub

    Private Function RTF_Bold(ByVal original As String) As String
        ' The trailing space ends the \b0 control word, so the text that follows is not read as
        ' part of it.
        Return "\b " & original & "\b0 "
    End Function

#End Region

    Private Function GenerateActualVsModeledGraph(ByVal pFuel As EnergyUtil.FuelType, ByVal pIsAnnual As Boolean) As Chart

        ' Mono's chart control draws nothing, so the table below is drawn by a ReportChart: a column
        ' series for each (name, column) pair, over the categories in column xColumn.
        Dim chart As New AkWarmReporting.ReportChart(0, 0, If(pFuel = -99, "MMBtu's", EnergyUtil.FuelData(pFuel).Unit), AkWarmReporting.ReportChart.ChartKind.Column)
        Dim chartSeries As New List(Of (Name As String, Column As String))
        Dim xColumn As String
        With chart
            Dim dt As New DataTable

            If pIsAnnual Then
                dt.Columns.Add(New DataColumn("ActualFuelType"))
                dt.Columns.Add(New DataColumn("ActualFuelQuantity"))
                dt.Columns.Add(New DataColumn("ModeledFuelType"))
                dt.Columns.Add(New DataColumn("ModeledFuelQuantity"))

                Dim data = _AnnualQuantityFuel.GetSingleDictionary
                Dim actEquivEnergy As New SingleDictionary(Of EnergyUtil.MeasuredUtility)
                For Each fuel In _Proj.Hm.CalibrationResults.FuelCalibrationDetails
                    ' Normalized baseload, heating and cooling usage are summed and converted to
                    ' MMBtu; for example, 100 units of a fuel at 138,000 Btu per unit give 13.8
                    ' MMBtu.
                    actEquivEnergy(fuel.Commodity) = CSng(EnergyUtil.FuelData(fuel.Commodity).BtuPerUnit / 1000000 * (fuel.WeatherNormalizedBaseloadUsage + fuel.WeatherNormalizedHeatingUsage + fuel.WeatherNormalizedCoolingUsage))
                Next

                ' Rows are added only for fuels with a positive modeled quantity, so the annual
                ' chart leaves out fuels the model doesn't use.
                For Each fuel In data.KeyArray
                    If data(fuel) > 0 Then
                        Dim NewRow As DataRow = dt.NewRow
                        Dim strFuelName As String = EnergyUtil.FuelData(fuel).Name
                        NewRow("ActualFuelType") = strFuelName
                        ' Columns created without a type hold strings, so quantities are rounded
                        ' and stored as text here and converted back to Single when the series are
                        ' built.
                        NewRow("ActualFuelQuantity") = Math.Round(actEquivEnergy(fuel), 2).ToString
                        NewRow("ModeledFuelType") = strFuelName
                        NewRow("ModeledFuelQuantity") = Math.Round(data(fuel), 2).ToString
                        dt.Rows.Add(NewRow)
                    End If
                Next

                'setup the graph control
                xColumn = "ModeledFuelType"
                chartSeries.Add(("Modeled", "ModeledFuelQuantity"))
                chartSeries.Add(("Normalized Actual", "ActualFuelQuantity"))
            Else
                dt.Columns.Add(New DataColumn("Month"))
                dt.Columns.Add(New DataColumn("NormalizedFuelQuantity"))
                dt.Columns.Add(New DataColumn("ModeledFuelQuantity"))

                If _MonthlyActualUsages.ContainsKey(pFuel) Then
                    ' One extra column is added for each year of interpolated actual data, named
                    ' by the year, and the same names are used to fill rows and define series
                    ' below.
                    For Each year As Integer In _MonthlyActualUsages(pFuel).Keys
                        dt.Columns.Add(year.ToString)
                    Next
                End If

                For mo As Integer = 1 To 12
                    ' The normalized actuals and the modeled use are both looked up by fuel and
                    ' month number from 1 to 12, so each row pairs the same month from both lists.
                    Dim mfu_act As Single = _NormalizedActualUsages.GetQuantityByFuelAndMonth(pFuel, mo)
                    Dim mfu As Single = _CalcMonthlyFuelUse.GetQuantityByFuelAndMonth(pFuel, mo)

                    Dim newrow As DataRow = dt.NewRow
                    newrow("Month") = MonthArray.MonthAbbrev(mo)
                    newrow("NormalizedFuelQuantity") = Math.Round(mfu_act, 2).ToString
                    newrow("ModeledFuelQuantity") = Math.Round(mfu, 2).ToString
                    If _MonthlyActualUsages.ContainsKey(pFuel) Then
                        For Each year As Integer In _MonthlyActualUsages(pFuel).Keys
                            ' The value is the interpolated actual usage for this fuel in the
                            ' given year and month.
                            newrow(year.ToString) = _MonthlyActualUsages(pFuel)(year)(mo)
                        Next
                    End If
                    dt.Rows.Add(newrow)
                Next

                'setup the graph control
                xColumn = "Month"
                chartSeries.Add(("Modeled", "ModeledFuelQuantity"))
                chartSeries.Add(("Normalized Actual", "NormalizedFuelQuantity"))

                If _MonthlyActualUsages.ContainsKey(pFuel) Then
                    For Each year As Integer In _MonthlyActualUsages(pFuel).Keys
                        chartSeries.Add((String.Format("{0} Actual", year.ToString), year.ToString))
                    Next
                End If
            End If

            ' The categories follow row order, and every series below reads the rows in that same
            ' order, so values line up with their category labels by position.
            .Categories.AddRange(dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(xColumn))))
            For Each series In chartSeries
                ' Each tuple names a legend entry and the table column whose values form that
                ' series, so the modeled series is always added before the normalized actual and
                ' the per-year series.
                .AddSeries(series.Name, dt.Rows.Cast(Of DataRow).Select(Function(r) CSng(r(series.Column))))
            Next
            ' Values are shown with thousands separators and no decimals, though the table keeps
            ' two decimal places.
            .ValueFormat = "#,##0"
            .Dock = DockStyle.Fill

        End With
        Return chart
    End Function

End Class
