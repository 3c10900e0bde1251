Imports System.IO
Imports System.IO.Compression
Imports AkWarmCalc
Imports AkWarmReporting
Imports AkWarmUI
Imports Xunit

Public Class ResultsTests

    Shared Sub New()
        Dim dir As New DirectoryInfo(Path.GetDirectoryName(GetType(ResultsTests).Assembly.Location))
        Do Until Directory.Exists(Path.Combine(dir.FullName, "LibraryFiles"))
            dir = dir.Parent
        Loop
        EnergyUtil.SetEnergyLibrary(New AkWarmEnergyLibrary.EnergyLibrary(Path.Combine(dir.FullName, "LibraryFiles", "2026-07-02.lib")))
    End Sub

    ''' <summary>
    ''' Searches depth first, checking the control before its children. Callers that take item 0
    ''' therefore get the first match in that order.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(c As Control) As List(Of T)
        Dim found As New List(Of T)
        If TypeOf c Is T Then found.Add(CType(c, T))
        For Each child As Control In c.Controls
            found.AddRange(Find(Of T)(child))
        Next
        Return found
    End Function

    Private Shared Function Grid(c As Control, name As String) As DataGridView
        ' Controls.Find with searchAllChildren set to True searches every level. Taking item 0
        ' throws if no grid has that name.
        Return CType(c.Controls.Find(name, True)(0), DataGridView)
    End Function

    <Fact>
    Public Sub TheResultsScreensShowWhatTheCalculationComputed()
        Dim cc As New CalcController(CalcTests.MakeHome())
        cc.Calculate()
        Dim pc = CalcTests.MakeBuilding()
        pc.Calculate()
        Using f As New Form
            Dim home As New CalculationResultsControl With {.Dock = DockStyle.Fill}
            Dim bldg As New CalculationResultsControlComm With {.Dock = DockStyle.Fill}
            Dim errors As New List(Of String)
            ' Errors the home control raises while results are assigned are collected here. The
            ' assertion below requires there to be none.
            AddHandler home.CalculationError, Sub(m) errors.Add(m)
            f.Controls.Add(home)
            f.Controls.Add(bldg)
            f.Show()
            home.CalcResults = cc
            bldg.AkWarmProject = pc
            Assert.Empty(errors)

            ' The first grid in the home control is the summary. Each row is keyed by its first
            ' cell's text, and a repeated label would make ToDictionary throw.
            Dim summary = Find(Of DataGridView)(home)(0).Rows.Cast(Of DataGridViewRow).ToDictionary(Function(r) CStr(r.Cells(0).Value), Function(r) CStr(r.Cells(1).Value))
            ' The cost is compared as formatted text, so 2345.6 becomes "$2,346".
            Assert.Equal(cc.Proj.Hm.EnrgResults.EnergyCost.ToString("$#,##0"), summary("Annual Energy Cost"))
            ' The rating points are compared with one decimal, so 81.27 becomes "81.3".
            Assert.Equal(cc.Proj.Hm.RateResults.RatingPoints.ToString("0.0"), summary("Rating Points"))
            ' The improvements grid must have exactly one row per improvement, with no extra row.
            Assert.Equal(cc.ImprovementCalculator.Improvements.Count, Find(Of DataGridView)(Find(Of CalculationResultsImprovementsControl2)(home)(0))(0).Rows.Count)
            Assert.Equal(8, Find(Of ReportListControl)(home)(0).Reports.Count)

            Dim costs = Grid(bldg, "DataGridViewSummaryCosts")
            ' Row 0 of the costs grid holds the existing building's total and row 1 the improved
            ' building's. Both are compared as Single.
            Assert.Equal(pc.EnergyCalculator.FuelSummary.AnnualEnergyCost, CSng(costs.Rows(0).Cells("Total").Value))
            Assert.Equal(pc.ImprovementAnalyzer.ImprovedCalc.FuelSummary.AnnualEnergyCost, CSng(costs.Rows(1).Cells("Total").Value))
            Assert.Equal(pc.ImprovementAnalyzer.Improvements.Count, Grid(bldg, "DataGridViewImprovements").Rows.Count)
            ' The cost charts: by end use, by component of space heating, by fuel; then actual vs. modeled.
            Dim charts = Find(Of ReportChart)(bldg)
            Assert.Equal(4, charts.Count)
            Assert.All(charts, Sub(c) Assert.NotEmpty(c.Values))
            Assert.Equal(3, Find(Of ReportListControl)(bldg)(0).Reports.Count)
        End Using
    End Sub

    <Fact>
    Public Sub FillExcelTemplateWritesTheNamedValuesIntoTheCells()
        Dim pc = CalcTests.MakeBuilding()
        pc.Calculate()
        ' A new GUID-named folder keeps this run's template copy and workbook apart from any
        ' others.
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        Dim template = Path.Combine(dir, "Results template.xltx")
        File.Copy(Path.Combine(Path.GetDirectoryName(GetType(ResultsTests).Assembly.Location), "Results template.xltx"), template)
        ' As the Fill Excel Template button does.
        Dim xlApp As Object = CreateObject("Excel.Application")
        Dim xlWb As Object = xlApp.Workbooks.Add(Template:=template)
        ' The "filename" entry supplies the value the test expects to find in cell B3 of the first
        ' sheet.
        pc.Bldg.FillExcelWorkbook(xlWb, New Dictionary(Of String, String) From {{"filename", "Harbor.hmc"}})
        xlWb.Activate()

        Dim sheets As New List(Of XElement)
        ' The workbook is read back from the temporary folder under the template's name with "1"
        ' appended.
        Using zip = ZipFile.OpenRead(Path.Combine(dir, "Results template1.xlsx"))
            For Each name In {"xl/worksheets/sheet1.xml", "xl/worksheets/sheet2.xml"}
                Using s = zip.GetEntry(name).Open()
                    sheets.Add(XElement.Load(s))
                End Using
            Next
        End Using
        Directory.Delete(dir, True)
        ' Takes every element named "c", whatever its namespace, and keys it by its r reference
        ' such as "B1". Its value is the joined text of its children, so a cell holding only a
        ' value of 42 gives "42".
        Dim cells = Function(sheet As XElement) sheet.Descendants().Where(Function(x) x.Name.LocalName = "c").ToDictionary(Function(c) CStr(c.Attribute("r")), Function(c) c.Value)
        Dim summary = cells(sheets(0))
        Assert.Equal(pc.Bldg.BldgInputs.BldgName, summary("B1"))
        ' The format "#,0." rounds to whole units with thousands separators, so 12345.6 becomes
        ' "12,346".
        Assert.Equal(Format(pc.Bldg.EnrgResults.EnergyCost, "#,0."), summary("B2"))
        Assert.Equal("Harbor.hmc", summary("B3"))
        Assert.Equal("Invalid Name", summary("B4"))
        Assert.Equal("42", summary("A3"))
        ' On the protected sheet only the unlocked cell is filled.
        Dim locked = cells(sheets(1))
        Assert.Equal("1", locked("A1"))
        Assert.Equal(pc.Bldg.BldgInputs.BldgName, locked("B1"))
    End Sub

    <Fact>
    Public Sub ActualVsModeledAndCalibrationShowTheEnteredBills()
        ' A building's monthly bills against its modeled use.
        Dim pc = CalcTests.MakeBuilding()
        Dim bill As New FuelRecord With {.FuelType = EnergyUtil.MeasuredUtility.Natural_Gas}
        For m = 1 To 12
            ' CallByName sets Quantity1 through Quantity12 by name to 100 plus 10 times the month.
            ' Month 3, for example, gets 130.
            CallByName(bill, "Quantity" & m, CallType.Let, 100 + 10 * m)
        Next
        pc.Bldg.BldgInputs.FuelRecords.Add(bill)
        pc.Calculate()
        Dim avm As New ActualVsModeledControl
        avm.InitializeActualVsModeled(pc)
        Dim view = Find(Of ComboBox)(avm)(0)
        ' Choosing gas in the combo box is what makes the chart show the gas series checked below.
        view.SelectedValue = EnergyUtil.FuelType.Natural_Gas
        Dim chart = Find(Of ReportChart)(avm)(0)
        ' Series 0 holds the entered bills as Single, and series 1 holds the modeled monthly gas
        ' use.
        Assert.Equal(Enumerable.Range(1, 12).Select(Function(m) CSng(100 + 10 * m)), chart.Values(0))
        Assert.Equal(Enumerable.Range(1, 12).Select(Function(m) pc.Bldg.EnrgResults.CalcMonthlyFuelUseList.GetQuantityByFuelAndMonth(EnergyUtil.MeasuredUtility.Natural_Gas, m)), chart.Values(1))

        ' A home's meter readings for a year, 15% above its modeled gas use, regressed on the
        ' weather readings of those dates.
        Dim p = CalcTests.MakeHome()
        Dim cc As New CalcController(p)
        cc.Calculate()
        Dim gas = EnergyUtil.MeasuredUtility.Natural_Gas
        ' The first reading has no quantity and only opens the first period.
        Dim readings As New ActualUsages From {New ActualUsageEntry With {.ReadDate = #1/1/2025 12:00PM#}}
        For m = 1 To 12
            ' Each reading falls at noon on the first of the following month and closes month m.
            ' Its quantity is 1.15 times that month's modeled gas. For m equal to 12, the date
            ' rolls into the next year.
            readings.Add(New ActualUsageEntry With {.ReadDate = New Date(2025, m, 1, 12, 0, 0).AddMonths(1), .UsageQuantity = 1.15 * p.Hm.EnrgResults.CalcMonthlyFuelUseList.GetQuantityByFuelAndMonth(gas, m)})
        Next
        p.Hm.HmInputs.ActualUsages.Add(gas, readings)
        ' The weather readings object is started before the recalculation and stopped in Finally,
        ' even when Calculate throws.
        Dim standIn As New WeatherReadings.StandIn(8767)
        standIn.Start()
        Try
            cc.Calculate()
        Finally
            standIn.Stop()
        End Try
        ' Single throws unless there is exactly one gas calibration entry.
        Dim fit = p.Hm.CalibrationResults.FuelCalibrationDetails.Single(Function(x) x.Commodity = gas)
        ' The regression begins at the opening reading.
        Assert.Equal(#1/1/2025 12:00PM#, fit.RegressionBeginDate)
        Assert.True(fit.CalibrationWeatherRegressionCVRMSE > 0)
        Dim cal As New ActualUsagesCalibrationControl
        cal.Initialize(p)
        view = Find(Of ComboBox)(cal)(0)
        view.SelectedValue = EnergyUtil.FuelType.Natural_Gas
        Assert.Contains("Weather Normalized Usage", Find(Of RichTextBox)(cal)(0).Text)
        chart = Find(Of ReportChart)(cal)(0)
        Assert.Equal({"Modeled", "Normalized Actual", "2025 Actual"}, chart.SeriesNames)
        ' Series 1 holds the normalized actual use, rounded to two decimals and converted to
        ' Single.
        Assert.Equal(Enumerable.Range(1, 12).Select(Function(m) CSng(Math.Round(fit.NormalizedActualUsages.GetQuantityByFuelAndMonth(gas, m), 2))), chart.Values(1))
        ' The weather-normalized yearly totals add up the months, not their daily rates.
        Assert.InRange((fit.WeatherNormalizedBaseloadUsage + fit.WeatherNormalizedHeatingUsage + fit.WeatherNormalizedCoolingUsage) / chart.Values(1).Sum, 0.98, 1.02)
        ' The readings' months, February to December (the first reading is at noon on 1 January).
        Assert.InRange(chart.Values(2).Skip(1).Sum / chart.Values(0).Skip(1).Sum, 1.1, 1.2)
    End Sub

End Class
