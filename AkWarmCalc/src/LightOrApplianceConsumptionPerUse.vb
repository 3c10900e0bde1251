''' <summary>
''' Represents a piece of data from a library entry in the LightsAndAppliances Table
''' </summary>
<Serializable>
Public Class LightOrApplianceConsumptionPerUse
    Inherits LightOrApplianceConsumption

#Region "TimePeriod"
    Private _TimePeriod As TimePeriods = TimePeriods.Week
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

#Region "Uses Per Time Period"
    Private _UsesPerTimePeriod As Single
    ''' <summary>
    ''' The number of uses during the TimePeriod
    ''' </summary>
    ''' <value>A non-negative Single</value>
    ''' <returns>A single with the value</returns>
    Public Property UsesPerTimePeriod As Single
        Get
            Return _UsesPerTimePeriod
        End Get
        Set(value As Single)
            _UsesPerTimePeriod = value
            RaisePropertyChangedEvent("UsesPerTimePeriod")
        End Set
    End Property

#End Region

#Region "ConsumptionPerUse"
    Private _ConsumptionPerUse As Single
    ''' <summary>
    ''' Consumption per use
    ''' </summary>
    ''' <value>A positive value</value>
    Public Property ConsumptionPerUse As Single
        Get
            Return _ConsumptionPerUse
        End Get
        Set(value As Single)
            _ConsumptionPerUse = value
            RaisePropertyChangedEvent("ConsumptionPerUse")
        End Set
    End Property

#End Region

    Public Overrides Function MonthlyConsumption(Optional ByVal SeasonalWeightingFactor As Single = 0) As MonthArray
        Dim NewConsumption As New MonthArray(True)
        Dim SeasonalityWeights = MonthlyWeightings(SeasonalWeightingFactor)
        For i As Integer = 0 To NewConsumption.Count - 1
            ' Example: 1.5 kWh per use, 5 uses a Week, gives 1.5 × 5 × 52 = 390 kWh in slot 0.
            ' Months get their share of the year's hours, times their weight.
            NewConsumption(i) = _ConsumptionPerUse * _UsesPerTimePeriod * TimePeriodsPerYear(_TimePeriod) * (MonthArray.HoursInMonth(i) / MonthArray.HoursInMonth(0)) * SeasonalityWeights(i)
        Next
        Return NewConsumption
    End Function

End Class
