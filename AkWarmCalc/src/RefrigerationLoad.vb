' Models a refrigeration load whose power is entered as annual kWh and turned into a constant
' average wattage. Unless a schedule is already present, it runs on a continuous all-day schedule.
' It adds a seasonal shutdown control to the base control list, reports its end use as
' refrigeration, and estimates electric peak load as three times its hourly electric use.
' CopyProperties copies the annual kWh and the shutdown control from another refrigeration load,
' as the two flags request.
Imports DataAttributes

<Serializable()> Public Class RefrigerationLoad
    Inherits HourlyLoad

#Region "Constructors"
    Public Sub New()
        LoadCategory = LoadCategoryEnum.Refrigeration
        With UsageSchedule
            ' Only fills an empty schedule, adding one season, one day set and one high-use span
            ' from hour 0 to 24. Setting Name last also fires the schedule's validation event.
            If .UsageSeasons.Count = 0 Then
                .UsageSeasons.Add(New UsageSeason(True))
                .UsageSeasons.Item(0).Days.Add(New UsageDays)
                Dim ht As New UsageHighTimes
                ht.StartTime = 0.0 : ht.EndTime = 24.0
                .UsageSeasons.Item(0).Days.Item(0).HighTimes.Add(ht)
                .Name = "Continuous Use"
            End If
        End With
        ' Recomputes the use percentages after the default schedule is in place.
        UpdateUsePercentages()
    End Sub
#End Region
#Region "Properties"
    Private _AnnualKWH As Single
    <ValidNumberRange(0.001, Single.MaxValue, Message:="Please enter the annual power consumption in kWh.")>
    Public Property AnnualKWH As Single
        Get
            Return _AnnualKWH
        End Get
        Set(value As Single)
            _AnnualKWH = value
            ' Converts annual energy to average watts: 876.6 kWh / 365.25 days = 2.4 kWh per day,
            ' / 24 = 0.1 kWh per hour, × 1000 = 100 W.
            Wattage = _AnnualKWH / 365.25 / 24.0 * 1000.0
            OnPropertyChanged()
        End Set
    End Property

    ''' <summary>
    ''' By default the control is not in use, can cut time only, and removes all low-use hours when
    ''' applied.
    ''' </summary>
    Private _SeasonalShutdownSavings As New LoadControlSavings("Seasonal Shutdown", False, True, False, 0.0, 0.0, 100.0, 0.0)
    Public Property SeasonalShutdownSavings As LoadControlSavings
        Set(value As LoadControlSavings)
            _SeasonalShutdownSavings = value
            UpdateUsePercentages()
        End Set
        Get
            Return _SeasonalShutdownSavings
        End Get
    End Property

#End Region
#Region "Methods"
    <Xml.Serialization.XmlIgnore()>
    Public Overrides ReadOnly Property LoadControls As List(Of LoadControlSavings)
        Get
            Dim result = MyBase.LoadControls
            result.Add(_SeasonalShutdownSavings)
            Return result
        End Get
    End Property
    Public Overrides Function EndUseType() As EnergyCalcComm.EndUses
        Return EnergyCalcComm.EndUses.Refrigeration
    End Function
    ''' <summary>
    ''' Takes the hourly electric use for the refrigeration end use and scales a copy of it by 3.0,
    ''' so the array fetched from HourlyFuelUse is not the one multiplied.
    ''' </summary>
    Public Overrides Function ElectricPeakLoad() As MonthArrayOfTypicalWeek
        Return HourlyFuelUse()(EndUseType)(EnergyUtil.FuelType.Electric).Clone.MultiplyScalar(3.0)
    End Function

    Overrides Sub CopyProperties(fromElectricalLoad As ElectricalLoad, CopyPowerProperties As Boolean, CopyControlsProperties As Boolean)
        MyBase.CopyProperties(fromElectricalLoad, CopyPowerProperties, CopyControlsProperties)
        Dim fromRefrigerationLoad As RefrigerationLoad = fromElectricalLoad
        ' AnnualKWH is set only when it differs, because its setter also rewrites Wattage and
        ' raises a property change.
        If CopyPowerProperties = True Then
            If AnnualKWH <> fromRefrigerationLoad.AnnualKWH Then AnnualKWH = fromRefrigerationLoad.AnnualKWH
        End If
        If CopyControlsProperties = True Then
            If Not SeasonalShutdownSavings.IsIdenticalTo(fromRefrigerationLoad.SeasonalShutdownSavings) Then SeasonalShutdownSavings = fromRefrigerationLoad.SeasonalShutdownSavings.Clone()
        End If
    End Sub
#End Region
End Class
