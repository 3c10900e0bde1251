Imports System.Windows.Forms.DataVisualization.Charting
Imports AkWarmCalc

''' <summary>
''' Charts of the fuel use the bills show (the fuel records, averaged over the years entered)
''' beside the use the calculation models, for a home or a building.
''' </summary>
Public Class ActualVsModeledCharting

    Private ReadOnly mModeled As CalcMonthlyFuelUseList
    Private ReadOnly mRecords As FuelRecordList

    Public Sub New(ByVal proj As Project)
        mModeled = proj.Hm.EnrgResults.CalcMonthlyFuelUseList
        mRecords = proj.Hm.HmInputs.FuelRecords
    End Sub

    Public Sub New(ByVal proj As ProjectComm)
        mModeled = proj.Bldg.EnrgResults.CalcMonthlyFuelUseList
        mRecords = proj.Bldg.BldgInputs.FuelRecords
    End Sub

    ''' <summary>
    ''' Average actual use of one fuel in month 1 to 12, or for the year with month 0, in the fuel's
    ''' units.
    ''' </summary>
    Private Function ActualUse(ByVal fuel As EnergyUtil.MeasuredUtility, ByVal month As Integer) As Single
        Dim recs As List(Of FuelRecord) = mRecords.FindAll(Function(r) r.FuelType = fuel)
        If recs.Count = 0 Then Return 0
        If month = 0 Then Return recs.Average(Function(r) r.AnnualQuantity)
        Return recs.Average(Function(r) CSng(CallByName(r, "Quantity" & month, CallType.Get)))
    End Function

    ''' <summary>
    ''' With pIsAnnual, the year's use of every fuel in MMBtu (pFuel is not used); otherwise the
    ''' monthly use of pFuel in its own units.
    ''' </summary>
    Public Function GenerateActualVsModeledGraph(ByVal pFuel As EnergyUtil.FuelType, ByVal pIsAnnual As Boolean,
                                                 ByVal width As Integer, ByVal height As Integer) As Chart
        Dim chart As ReportChart
        If pIsAnnual Then
            chart = New ReportChart(width, height, "Annual Fuel Use, Actual vs. Modeled (MMBtu)", ReportChart.ChartKind.Column)
            Dim fuels As List(Of EnergyUtil.MeasuredUtility) = mModeled.Select(Function(m) m.FuelType).Union(mRecords.Select(Function(r) r.FuelType)).Distinct().ToList()
            fuels.RemoveAll(Function(f) f = EnergyUtil.MeasuredUtility.Water OrElse f = EnergyUtil.MeasuredUtility.Missing)
            Dim mmbtu = Function(f As EnergyUtil.MeasuredUtility, qty As Single) qty * EnergyUtil.FuelDataMeasuredUtility(f).BtuPerUnit / 1000000
            chart.Categories.AddRange(fuels.Select(Function(f) EnergyUtil.FuelDataMeasuredUtility(f).Name))
            chart.AddSeries("Actual", fuels.Select(Function(f) mmbtu(f, ActualUse(f, 0))))
            chart.AddSeries("Modeled", fuels.Select(Function(f) mmbtu(f, mModeled.GetAnnualQuantityByFuel(f))))
        Else
            Dim fuel As EnergyUtil.MeasuredUtility = CType(CInt(pFuel), EnergyUtil.MeasuredUtility)
            Dim fd As EnergyUtil.FuelDataStruct = EnergyUtil.FuelDataMeasuredUtility(fuel)
            chart = New ReportChart(width, height, String.Format("{0} Use by Month, Actual vs. Modeled ({1})", fd.Name, fd.Unit), ReportChart.ChartKind.Column)
            Dim months As Integer() = Enumerable.Range(1, 12).ToArray()
            chart.Categories.AddRange(months.Select(Function(m) MonthArray.MonthAbbrev(m)))
            chart.AddSeries("Actual", months.Select(Function(m) ActualUse(fuel, m)))
            chart.AddSeries("Modeled", months.Select(Function(m) mModeled.GetQuantityByFuelAndMonth(fuel, m)))
        End If
        chart.ValueFormat = "#,##0"
        Return chart
    End Function

End Class
