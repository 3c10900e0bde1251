Imports DataAttributes

''' <summary>
''' Represents a piece of data from a library entry in the LightsAndAppliances Table
''' </summary>
<Serializable>
Public Class LightOrApplianceConsumptionPerTimePeriod
    Inherits LightOrApplianceConsumption

#Region "TimePeriod"
    Private _TimePeriod As TimePeriods = TimePeriods.Year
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

#Region "Consumption Per Time Period"
    Private _ConsumptionPerTimePeriod As Single
    ''' <summary>
    ''' The total consumption during the TimePeriod
    ''' </summary>
    ''' <value>A non-negative Single</value>
    ''' <returns>A single with the value</returns>
    <NonNegative(Message:="Please enter a non-negative amount.")>
    Public Property ConsumptionPerTimePeriod As Single
        Get
            Return _ConsumptionPerTimePeriod
        End Get
        Set(value As Single)
            _ConsumptionPerTimePeriod = value
            RaisePropertyChangedEvent("ConsumptionPerTimePeriod")
        End Set
    End Property

#End Region

    Public Overrides Function MonthlyConsumption(Optional ByVal SeasonalWeightingFactor As Single = 0) As MonthArray
        Dim NewConsumption As New MonthArray(True)
        Dim SeasonalityWeights = MonthlyWeightings(SeasonalWeightingFactor)
        For i As Integer = 0 To NewConsumption.Count - 1
            ' Example: 50 per Month gives 600 in slot 0. Each month slot is 600 × that month's
            ' share of the year's hours × its weight.
            NewConsumption(i) = _ConsumptionPerTimePeriod * TimePeriodsPerYear(_TimePeriod) * (MonthArray.HoursInMonth(i) / MonthArray.HoursInMonth(0)) * SeasonalityWeights(i)
        Next
        Return NewConsumption
    End Function

End Class
