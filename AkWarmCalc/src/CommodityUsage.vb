' Turns one metered utility's billing readings into per-period daily usage rates paired with
' weather figures for regression. UpdateRegressionData builds the periods from the readings. It
' then adds station temperature and degree-days, plus monthly solar and temperature offsets spread
' out by InterpolateFromMonthArray. The result is cached: it is rebuilt only when the cache is
' empty or a refresh is forced, and any change to the readings list empties it. The criteria
' checks and the CSV export read this cache, so UpdateRegressionData must run before them.
Imports System.ComponentModel
Imports System.Web.UI.WebControls

<Serializable>
Public Class CommodityUsage

    ''' <summary>
    ''' WithEvents, so ListChanged from whichever list is assigned to Usages reaches
    ''' _Usages_ListChanged.
    ''' </summary>
    Private WithEvents _Usages As ActualUsages
    Public Property Commmodity As EnergyUtil.MeasuredUtility
        Set(value As EnergyUtil.MeasuredUtility)
            _Commmodity = value
        End Set
        Get
            Return _Commmodity
        End Get
    End Property
    Private _Commmodity As EnergyUtil.MeasuredUtility
    Public Property Usages As ActualUsages
        Set(value As ActualUsages)
            _Usages = value
        End Set
        Get
            Return _Usages
        End Get
    End Property

    ''' <summary>
    ''' Cached regression periods in reading order; an empty list means they have not been built
    ''' yet.
    ''' </summary>
    Private _ListForRegression As New List(Of UsageRegressionItem)

    Public Property ID As String
    Public Property Notes As String
    Public Property RateScheduleType As String

    Public Property RegressionData As List(Of UsageRegressionItem)
        Set(value As List(Of UsageRegressionItem))
            _ListForRegression = value
        End Set
        Get
            Return _ListForRegression
        End Get
    End Property

    Public Function FuelData() As EnergyUtil.FuelDataStruct
        Return EnergyUtil.FuelData(CType(Commmodity, EnergyUtil.FuelType))
    End Function

    Public Function MeetsDetailedBillCriteria() As (Meets As Boolean, Message As String)
        If RegressionData.Count = 0 Then
            Return (Meets:=False, Message:="No valid usage periods have been entered.")
        End If

        Dim MonthsFromEndToToday = (Date.Now - RegressionData.Last.ToDate).TotalDays
        ' The span is the sum of the period lengths in days, so gaps left by invalid readings do
        ' not count toward it.
        Dim MonthsFromStartToEnd = RegressionData.Sum(Function(x) (x.ToDate - x.FromDate).TotalDays)
        If MonthsFromStartToEnd < (365 - 35) Then
            Return (Meets:=False, Message:=$"The usage data must span at least 330 days (currently only {MonthsFromStartToEnd:N0}).")
        End If
        ' The first reading only opens the first interval, so it is left out when counting flagged
        ' readings.
        If Usages.Skip(1).Where(Function(x) x.IsInvalid).Count > 2 Then
            Return (Meets:=False, Message:="Only up to to billing periods may be flagged as invalid.")
        End If
        Return (Meets:=True, Message:="")
    End Function

    Public Function MeetsSimplifiedBillCriteria() As (Meets As Boolean, Message As String)
        If RegressionData.Count = 0 Then Return (Meets:=False, Message:="There must be a minimum of 2 usage records.")
        Dim MonthsFromStartToEnd = RegressionData.Sum(Function(x) (x.ToDate - x.FromDate).TotalDays)
        ' Needs 355 summed days and does not look at invalid flags.
        If MonthsFromStartToEnd < (365 - 10) Then Return (Meets:=False, Message:=$"The usage data must span at least 355 days (currently only {MonthsFromStartToEnd:N0}).")
        Return (Meets:=True, Message:="")
    End Function

    Public Sub ClearRegressionData()
        _ListForRegression.Clear()
    End Sub

    ''' <summary>
    ''' Does nothing when periods already exist (unless ForceRefresh is set), when there are no
    ''' readings, or when no location with a non-negative city ID is set.
    ''' </summary>
    Public Sub UpdateRegressionData(Optional ForceRefresh As Boolean = False)
        If ForceRefresh Then _ListForRegression.Clear()
        If Usages.Count = 0 Then Exit Sub
        If _ListForRegression.Count > 0 Then Exit Sub
        If EnergyUtil.Location Is Nothing Then Exit Sub
        If EnergyUtil.Location.CityID < 0 Then Exit Sub
        Dim Wx = New Weather(EnergyUtil.Location.CityID)
        Dim Interval As New Nullable(Of Date)
        Dim TotalUsage As Double = 0
        ' A valid estimated reading adds its quantity to the open interval. Any other reading
        ' closes the interval and opens a new one at its date, but only a valid one emits a
        ' period. Example: an actual reading on day 0, an estimated 300 on day 31 and an actual
        ' 280 on day 59 give one 59-day period at (300 + 280) / 59 ≈ 9.83 per day.
        For Each item In Usages
            If item.IsEstimated And Not item.IsInvalid Then
                If Interval.HasValue Then
                    TotalUsage += item.UsageQuantity
                End If
            Else
                'start a new interval
                If Not item.IsInvalid Then
                    If Interval.HasValue Then _ListForRegression.Add(New UsageRegressionItem With {.FromDate = Interval.Value, .ToDate = item.ReadDate, .UsageQuantity = (TotalUsage + item.UsageQuantity) / (item.ReadDate - Interval.Value).TotalDays})
                End If
                Interval = item.ReadDate
                TotalUsage = 0
            End If
        Next
        If _ListForRegression.Count = 0 Then Exit Sub
        ' Both lists hold one value per period in the same order, so Ndx below pairs each period
        ' with its own solar and offset values.
        Dim solar As List(Of Double) = InterpolateFromMonthArray(Wx.SolarCombined)
        Dim Temper = InterpolateFromMonthArray(Wx.DBTempStationOffsets)
        ' Without a station every weather field becomes zero rather than missing, so no period is
        ' removed at the end.
        If Wx.DBTempStationName = "" Then
            For Each item As UsageRegressionItem In _ListForRegression
                item.AverageTemperature = New Double?(0)
                item.HDD = New Double?(0)
                item.CDD = New Double?(0)
                item.AverageSolar = New Double?(0)
            Next
        Else
            Dim WxStationName As String = Wx.DBTempStationName
            Dim EarliestDate As String = _ListForRegression.Min(Function(x) x.FromDate).ToString
            Dim LatestDate As String = _ListForRegression.Max(Function(x) x.ToDate).ToString
            Dim WxData = Weather_Datasource.GetWeatherData(WxStationName, EarliestDate, LatestDate)
            For Ndx As Integer = 0 To _ListForRegression.Count - 1
                Dim item = _ListForRegression(Ndx)
                ' Takes the records inside the period with both ends included, so a record on a
                ' shared boundary counts in both adjacent periods.
                Dim WxSeries = WxData.Where(Function(y) y.Key >= item.FromDate And y.Key <= item.ToDate)
                ' Average returns Nothing when no record has a value, and the final filter then
                ' drops that period.
                item.AverageTemperature = WxSeries.Average(Function(x) x.Value) + Temper(Ndx)
                ' Sums the degrees below a 65 base; dividing by 24 gives degree-days when the
                ' records are hourly.
                item.HDD = WxSeries.Sum(Function(x) Math.Max(65 - x.Value.Value, 0)) / 24
                item.CDD = WxSeries.Sum(Function(x) Math.Max(x.Value.Value - 65, 0)) / 24
                item.AverageSolar = solar(Ndx)
            Next
        End If

        'Remove the invalid ones
        _ListForRegression.RemoveAll(Function(x) Not x.AverageTemperature.HasValue Or Not x.AverageSolar.HasValue)

    End Sub

    Public Sub SaveRegressionDataTo(Filepath As String)
        ' Overwrites any existing file, and missing weather values are written as empty fields.
        Dim fs = My.Computer.FileSystem.OpenTextFileWriter(Filepath, False)
        fs.WriteLine("FromDate,ToDate,UsageQuantity,AverageTemp,HDD,CDD,AverageSolar")
        For Each item As UsageRegressionItem In RegressionData
            fs.WriteLine($"{item.FromDate},{item.ToDate},{item.UsageQuantity},{item.AverageTemperature},{item.HDD},{item.CDD},{item.AverageSolar}")
        Next
        fs.Close()
    End Sub


    ''' <summary>
    ''' Builds a cumulative monthly curve that starts at 0 at the first month's start. It fits a
    ''' natural cubic spline to it and returns, for each record, the spline's rise between FromDate
    ''' and ToDate divided by the number of days in the record.
    ''' </summary>
    Public Function InterpolateFromMonthArray(values As MonthArray) As List(Of Double)
        'Get the data extended by one month wherein the last value of Y will include the value for the first day of the next month
        If _ListForRegression.Count = 0 Then
            Return New List(Of Double)
        End If
        ' Assumes the first period starts earliest and the last one ends latest. n counts months
        ' from the first period's month through the month of the last ToDate, so a span from March
        ' to the next February gives 12 + 2 − 3 + 1 = 12.
        Dim DataStart As Date = New Date(_ListForRegression(0).FromDate.Year, _ListForRegression(0).FromDate.Month, 1)
        Dim n As Integer = (_ListForRegression.Last.ToDate.Year - DataStart.Year) * 12 + _ListForRegression.Last.ToDate.Month - DataStart.Month + 1
        Dim X(n) As Double
        Dim Y(n) As Double
        Dim CumX As Date = DataStart

        For Ndx As Integer = 1 To n
            CumX = CumX.AddMonths(1)
            Dim MonthNumber As Integer = CumX.AddSeconds(-1).Month
            ' Y grows by the month's value times its number of days, since dividing by 24 and
            ' multiplying by the month's hours gives days.
            X(Ndx) = (CumX - DataStart).TotalHours
            Y(Ndx) = Y(Ndx - 1) + values(MonthNumber) / 24 * MonthArray.HoursInMonth(MonthNumber)
        Next

        Dim Spline = MathNet.Numerics.Interpolation.CubicSpline.InterpolateNaturalSorted(X, Y)
        Dim DailyValues As New List(Of Double)
        For Each item In _ListForRegression
            DailyValues.Add(MathNet.Numerics.Integration.DoubleExponentialTransformation.Integrate(Function(t) Spline.Differentiate(t), (item.FromDate - DataStart).TotalHours, (item.ToDate - DataStart).TotalHours, 0.01) / (item.ToDate - item.FromDate).TotalDays)
        Next
        Return DailyValues
    End Function

    Private Sub _Usages_ListChanged(sender As Object, e As ListChangedEventArgs) Handles _Usages.ListChanged
        ' Lets XML deserialization fill Usages without wiping the regression data loaded with it;
        ' any other change clears that data so the next update rebuilds it.
        If Environment.StackTrace.Contains("XmlSerializer.Deserialize") Then Return
        ClearRegressionData()
    End Sub
End Class
