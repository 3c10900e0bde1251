' Models an electrical load with a fixed per-unit wattage, scaled by separate high-use and low-use
' percentages of time on and of load. CalculateHourlyFuelUse first rebuilds those four percentages
' from the used load controls. It then turns the wattage into an hourly Btu rate and spreads it
' over each month and typical-week hour using the usage schedule's high-use fraction. The result
' is stored as electric fuel use under the load's end use, and HourlySensibleHeatGain reads it
' back to place it at the equipment location. Any percentages entered directly are overwritten
' each time the calculation runs.
Imports DataAttributes

<Serializable()>
Public Class HourlyLoad
    Inherits ElectricalLoad

    Public Sub New()
        MyBase.New
    End Sub

#Region "Wattage Property"
    Private _Wattage As Single = 0.0
    <ValidNumberRange(0.001R, Single.MaxValue, Message:="Invalid power consumption entry (Watts)")>
    Public Overridable Property Wattage() As Single
        Get
            Return _Wattage
        End Get
        Set(ByVal Value As Single)
            _Wattage = Value
            OnPropertyChanged()
        End Set
    End Property

    ''' <summary>
    ''' Power for all units together, e.g. 60 W times 3 units gives 180 W.
    ''' </summary>
    Public ReadOnly Property TotalWattage() As Single
        Get
            Return Me.Wattage * Me.NumberOfUnits
        End Get
    End Property
#End Region

#Region "High-Use Percent Time on"
    Private _HighUse_PctOn As Single = 100.0

    <ValidNumberRange(0R, 100R, Message:="Please enter the High-Use percent time on.")>
    Public Property HighUse_PctOn() As Single
        Get
            Return _HighUse_PctOn
        End Get
        Set(ByVal Value As Single)
            _HighUse_PctOn = Value
            OnPropertyChanged()
        End Set
    End Property
#End Region

#Region "High-Use Percent Load"
    Private _HighUse_PctLoad As Single = 100.0

    <ValidNumberRange(0R, 100R, Message:="Please enter the High-Use percent load.")>
    Public Property HighUse_PctLoad() As Single
        Get
            Return _HighUse_PctLoad
        End Get
        Set(ByVal Value As Single)
            _HighUse_PctLoad = Value
            OnPropertyChanged()
        End Set
    End Property
#End Region

#Region "Low-Use Percent Time on"
    Private _LowUse_PctOn As Single = 100.0

    <ValidNumberRange(0R, 100R, Message:="Please enter the Low-Use percent time on.")>
    Public Property LowUse_PctOn() As Single
        Get
            Return _LowUse_PctOn
        End Get
        Set(ByVal Value As Single)
            _LowUse_PctOn = Value
            OnPropertyChanged()
        End Set
    End Property
#End Region


#Region "Low-Use Percent Load"
    Private _LowUse_PctLoad As Single = 100.0

    <ValidNumberRange(0R, 100R, Message:="Please enter the Low-Use percent load.")>
    Public Property LowUse_PctLoad() As Single
        Get
            Return _LowUse_PctLoad
        End Get
        Set(ByVal Value As Single)
            _LowUse_PctLoad = Value
            OnPropertyChanged()
        End Set
    End Property
#End Region

#Region "HourlyFuelUse"

    ''' <summary>
    ''' Control reductions compound multiplicatively rather than adding up. For example, two used
    ''' controls cutting high-use time by 50% and 20% give 100 * 0.5 * 0.8 = 40%, not 30%. With no
    ''' used controls, all four percentages return to 100.
    ''' </summary>
    Protected Sub UpdateUsePercentages()
        Dim LowUsePctTime As Single = 100
        Dim LowUsePctWattage As Single = 100
        Dim HighUsePctTime As Single = 100
        Dim HighUsePctWattage As Single = 100
        For Each controlSavings As LoadControlSavings In Me.LoadControls
            If controlSavings.ControlIsUsed Then
                HighUsePctTime *= (1 - (controlSavings.HighUsePctTimeReduction / 100))
                HighUsePctWattage *= (1 - (controlSavings.HighUsePctLoadReduction / 100))
                LowUsePctTime *= (1 - (controlSavings.LowUsePctTimeReduction / 100))
                LowUsePctWattage *= (1 - (controlSavings.LowUsePctLoadReduction / 100))
            End If
        Next
        ' Each assignment goes through a property setter, so each raises OnPropertyChanged.
        Me.HighUse_PctOn = HighUsePctTime
        Me.LowUse_PctOn = LowUsePctTime
        Me.HighUse_PctLoad = HighUsePctWattage
        Me.LowUse_PctLoad = LowUsePctWattage
    End Sub

    ''' <summary>
    ''' The CType cast throws if the source load is not an HourlyLoad. Each value is assigned only
    ''' when it differs, so unchanged values raise no change notification.
    ''' </summary>
    Public Overrides Sub CopyProperties(fromElectricalLoad As ElectricalLoad, CopyPowerProperties As Boolean, CopyControlsProperties As Boolean)
        MyBase.CopyProperties(fromElectricalLoad, CopyPowerProperties, CopyControlsProperties)

        Dim fromHourlyload As HourlyLoad = CType(fromElectricalLoad, HourlyLoad)

        If CopyPowerProperties Then
            If _Wattage <> fromHourlyload.Wattage Then Me.Wattage = fromHourlyload.Wattage
        End If
        If CopyControlsProperties Then
            If Me.HighUse_PctOn <> fromHourlyload.HighUse_PctOn Then Me.HighUse_PctOn = fromHourlyload.HighUse_PctOn
            If Me.HighUse_PctLoad <> fromHourlyload.HighUse_PctLoad Then Me.HighUse_PctLoad = fromHourlyload.HighUse_PctLoad
            If Me.LowUse_PctOn <> fromHourlyload.LowUse_PctOn Then Me.LowUse_PctOn = fromHourlyload.LowUse_PctOn
            If Me.LowUse_PctLoad <> fromHourlyload.LowUse_PctLoad Then Me.LowUse_PctLoad = fromHourlyload.LowUse_PctLoad
        End If
        fromHourlyload = Nothing
    End Sub

    ''' <summary>
    ''' UpdateUsePercentages must run first, because the rates below read the percentages it sets.
    ''' </summary>
    Protected Overrides Sub CalculateHourlyFuelUse()
        UpdateUsePercentages()
        Dim resultAsMonthArrayOfTypicalWeek = Me.UsageSchedule.MonthArrayOfTypicalWeekPctHighUse()
        ' Wattage / 1000 gives kilowatts, which are converted to Btu per hour with the electric
        ' fuel's Btu-per-unit figure and multiplied by the unit count.
        Dim HourlyUse = CSng(Me.Wattage / 1000 * EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit * Me.NumberOfUnits())

        ' Example: an hourly use of 1000 Btu with 50% load and 80% time on gives 1000 * 0.5 * 0.8
        ' = 400.
        Dim HighUseValue As Single = HourlyUse * (Me.HighUse_PctLoad / 100) * (HighUse_PctOn / 100)
        Dim LowUseValue As Single = HourlyUse * (Me.LowUse_PctLoad / 100) * (LowUse_PctOn / 100)
        ' Passes the gap between the high and low rates and the low rate itself to the schedule
        ' array that is stored below. For example, rates of 400 and 100 pass 300 and 100.
        resultAsMonthArrayOfTypicalWeek.LinearTransform(HighUseValue - LowUseValue, LowUseValue)

        ' Nests the array as electric fuel under this load's end use, which is the shape
        ' HourlySensibleHeatGain indexes into.
        Dim fuelDictionary = New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.FuelType)
        fuelDictionary.Add(EnergyUtil.FuelType.Electric, resultAsMonthArrayOfTypicalWeek)
        Dim endUseDictionary = New Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType)
        endUseDictionary.Add(Me.EndUseType(), fuelDictionary)
        _HourlyFuelUse = endUseDictionary
    End Sub
#End Region

#Region "Heat Gain / Loss Functions"

    ''' <summary>
    ''' Defines the hourly sensible heat gain by Month and Typical Week hour.
    ''' </summary>
    ''' <remarks>
    ''' Heat gained from the energy use is assigned to the <see cref="EquipmentLocation">equipment location</see>.
    ''' </remarks>
    Public Overrides Function HourlySensibleHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
        ' Reads the electric array under this load's end use, the only entry
        ' CalculateHourlyFuelUse stores.
        Dim FuelMonthArrayOfTypicalWeek = Me.HourlyFuelUse()(Me.EndUseType())(EnergyUtil.FuelType.Electric)

        Dim mothArrayOfTypicalWeek As New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
        ' All of the electric use counts as sensible heat gain at the equipment location.
        mothArrayOfTypicalWeek(Me.EquipmentLocation) = FuelMonthArrayOfTypicalWeek
        Return mothArrayOfTypicalWeek
    End Function
#End Region

End Class
