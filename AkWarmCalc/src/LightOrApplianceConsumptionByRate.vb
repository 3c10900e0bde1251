Imports DataAttributes

''' <summary>
''' Represents a piece of data from a library entry in the LightsAndAppliances Table
''' </summary>
<Serializable>
Public Class LightOrApplianceConsumptionByRate
    Inherits LightOrApplianceConsumption

#Region "TimePeriod"
    Private _TimePeriod As TimePeriods = TimePeriods.Day
    ''' <summary>
    ''' Period of time that the consumption is spread over.  Usually the year or months.
    ''' </summary>
    Public Property TimePeriod As TimePeriods
        Get
            Return _TimePeriod
        End Get
        Set(value As TimePeriods)
            _TimePeriod = value
            RaisePropertyChangedEvent("TimePeriod")
        End Set
    End Property

#End Region

#Region "Hours On Per Time Period"
    Private _HoursOnPerTimePeriod As Single
    ''' <summary>
    ''' The number of hours the device is on during the TimePeriod
    ''' </summary>
    ''' <value>A non-negative Single</value>
    ''' <returns>A single with the value</returns>
    <NonNegative(Message:="Please enter a non-negative amount.")>
    Public Property HoursOnPerTimePeriod As Single
        Get
            Return _HoursOnPerTimePeriod
        End Get
        Set(value As Single)
            _HoursOnPerTimePeriod = value
            RaisePropertyChangedEvent("HoursOnPerTimePeriod")
        End Set
    End Property

#End Region

#Region "ConsumptionWhenOn"
    Private _ConsumptionWhenOn As Single
    ''' <summary>
    ''' Consumption per hour while on
    ''' </summary>
    ''' <value>A positive value</value>
    <Positive(Message:="Please enter an amount that is greater than zero.")>
    Public Property ConsumptionWhenOn As Single
        Get
            Return _ConsumptionWhenOn
        End Get
        Set(value As Single)
            _ConsumptionWhenOn = value
            RaisePropertyChangedEvent("ConsumptionWhenOn")
        End Set
    End Property

#End Region

    Private _ConsumptionWhenOff As Single
    ''' <summary>
    ''' The consumption per hour when the device is off or standby
    ''' </summary>
    ''' <value>a non negeative value</value>
    <NonNegative(Message:="Please enter a non-negative amount.")>
    Public Property ConsumptionWhenOff As Object
        Get
            Return _ConsumptionWhenOff
        End Get
        Set(value As Object)
            _ConsumptionWhenOff = CSng(value)
            RaisePropertyChangedEvent("ConsumptionWhenOff")

        End Set
    End Property

    Public Overrides Function MonthlyConsumption(Optional ByVal SeasonalWeightingFactor As Single = 0) As MonthArray
        Dim NewConsumption As New MonthArray(True)
        Dim SeasonalityWeights = MonthlyWeightings(SeasonalWeightingFactor)
        ' Rates times hours are converted to consumption units: electric is in watts, giving kWh
        ' via 0.001, and other fuels are in Btu/h, giving the MMBtu that RecalculateConsumption
        ' assumes via 0.000001.
        Dim ConvertLoadBtuToUnits As Double = 1
        If CommodityType = HotWaterCommodityTypeValue Then
            ConvertLoadBtuToUnits = 60
        ElseIf CommodityType = EnergyUtil.FuelType.Electric.ToString Then
            ConvertLoadBtuToUnits = 0.001
        Else
            ConvertLoadBtuToUnits = 0.000001
        End If
        If TimePeriodsPerYear(_TimePeriod) = 0 Then Return NewConsumption
        For i As Integer = 0 To NewConsumption.Count - 1
            'I'd have lliked to call this consumption per monthly hours for this month  
            Dim ConsumptionPerMonthlyHours As Single = MonthArray.HoursInMonth(0) / TimePeriodsPerYear(_TimePeriod)
            ' The item runs at the on rate for its on-hours and at the off rate for the rest of
            ' the period. For example, 100 W for 4 hours plus 2 W for 20 hours gives 440 Wh, or
            ' 0.44 kWh, per day.
            Dim ConsumptionInATimePeriod = _ConsumptionWhenOn * _HoursOnPerTimePeriod + _ConsumptionWhenOff * (ConsumptionPerMonthlyHours - _HoursOnPerTimePeriod)
            ' The period value is scaled by how many periods fit in the slot. In slot 0 that is
            ' 365.25 days, so 0.44 kWh a day gives about 160.7 kWh a year.
            NewConsumption(i) = ConsumptionInATimePeriod * (MonthArray.HoursInMonth(i) / ConsumptionPerMonthlyHours) * SeasonalityWeights(i) * ConvertLoadBtuToUnits
        Next
        Return NewConsumption
    End Function

    ''' <summary>
    ''' validates the data based on the hours In a time period
    ''' </summary>
    ''' <param name="msgs"></param>
    <CheckData>
    Public Sub ValidateData(ByVal msgs As MessageList)
        Dim MonthlyHours As Single = MonthArray.HoursInMonth(0) / TimePeriodsPerYear(_TimePeriod)
        ' On-hours beyond the period length would make the off-hours term negative in
        ' MonthlyConsumption.
        If HoursOnPerTimePeriod > MonthlyHours Then msgs.AddMessage("HoursOnPerTimePeriod", "There are only " & MonthlyHours & " hours in a " & TimePeriod.ToString & ". Please enter a smaller value or change the time period.", True)
    End Sub

End Class
