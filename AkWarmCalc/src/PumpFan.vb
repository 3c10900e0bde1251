' Models one pump or fan, or a list of them, as an electric load. Calculate turns the chosen
' control strategy into hourly electric use and a peak load for a typical week of each month. It
' then splits that use between heat delivered to the moved fluid or air (the motor efficiency
' share) and sensible heat from motor losses. When heating and cooling loads are passed in, it
' also divides the electric use between heating and cooling. The accessors only return what the
' last Calculate stored, so Calculate must run first; PumpFanList runs it on every item and sums
' their results.
Imports DataAttributes
<Serializable()>
Public Class PumpFan
    Inherits SmartObject
    Implements IHeatProducer

    ''' <summary>
    ''' Fan versus pump only changes the heating delta T returned by TypicalHeatingDeltaT.
    ''' </summary>
    Public Enum AuxType
        Pump
        Fan
    End Enum

    ''' <summary>
    ''' Selects which branch of Calculate builds the hourly electric use and which power value
    ''' MotorEfficiency uses.
    ''' </summary>
    Public Enum FanPumpControl
        <EnumDescriptionAttribute("Always On")> Always_On = 0
        <EnumDescriptionAttribute("On Time Schedule")> Scheduled
        <EnumDescriptionAttribute("Fixed or Known Duty Cycle")> FixedDutyCycle
        <EnumDescriptionAttribute("Cycles or Varies with Load")> Varies_With_Load
    End Enum

    Public Enum LoadType
        Heating
        Cooling
    End Enum

    <NotZeroLengthAttribute(Message:="Please Enter a Description of the Pump/Fan.")>
    Public Property Description As String = ""

    Public Property NameplateInfo As String = ""
    Public Property Notes As String = ""

    Property AuxiliaryType As AuxType = AuxType.Pump

    <Positive(Message:="Please enter the actual or estimated Motor Horsepower.")>
    Public Property MotorHP As Single = 0.0

    ''' <summary>
    ''' Labeled Motor Efficiency between 0 and 100%. Enter 0 if motor efficiency is unknown.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ValidNumberRange(0, 99.99, Message:="Please enter a motor efficiency between 0 and 100%.")>
    Public Property LabeledMotorEfficiency As Single = 0.0

    Public Property MaxFlowRate As New ValueWithSource

    ''' <summary>
    ''' Decides whether motor-loss heat is booked to the indoor perimeter zone or to outdoors.
    ''' </summary>
    Public Property InCondxSpace As Boolean = False

    Public Property ControlStrategy As FanPumpControl = FanPumpControl.Always_On


    Public Property FixedPower As New ValueWithSource

    Public Property OperatingSchedule As New UsageSchedule

    ''' <summary>
    ''' Percentage (0 to 100) of FixedPower that is drawn on average; read only under
    ''' FixedDutyCycle.
    ''' </summary>
    Public Property DutyCycle As Single = 0.0


    Public Property VaryPower As New ValueWithSource

    ''' <summary>
    ''' Load at which VaryPower is drawn; VaryLoadType says whether it is a heating or a cooling
    ''' load, and the other is scaled from it by the typical delta Ts.
    ''' </summary>
    Public Property VaryLoad As Single = 0.0

    Public Property VaryLoadType As LoadType = LoadType.Heating

    Private _HourlyElectricUse As New MonthArrayOfTypicalWeek 'Total electric energy use

    ''' <summary>
    ''' These two stay unset (or keep earlier results) unless Calculate receives a heatLoad.
    ''' </summary>
    Private _HourlyElectricUseHeating As MonthArrayOfTypicalWeek
    Private _HourlyElectricUseCooling As MonthArrayOfTypicalWeek

    Private _ElectricPeakLoad As New MonthArrayOfTypicalWeek
    ''' <summary>
    ''' Keyed by equipment location and cleared at each Calculate, so only one location holds a
    ''' value after a run.
    ''' </summary>
    Private _HourlySensibleHeatGain As New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
    Private _HourlyHeatToFluid As MonthArrayOfTypicalWeek


    Public Sub Calculate(Optional heatLoad As MonthArray = Nothing, Optional coolLoad As MonthArray = Nothing)

        Select Case ControlStrategy
            Case FanPumpControl.FixedDutyCycle
                ' Average watts are the nameplate watts times the duty fraction, e.g. 200 W at 25%
                ' gives 50 W; the peak below uses the full 200 W.
                Dim power As Single = FixedPower.Value * (DutyCycle / 100.0)  'Watts
                Dim avgPower As Single = power / 1000.0 * EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit

                _HourlyElectricUse.SetAllValues(avgPower) '10.4 T Flag - Energy calculations for fixed duty cycle do not change with controls.
                _ElectricPeakLoad.SetAllValues(FixedPower.Value / 1000.0 * EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit) '12.0 New peak load calculation.

            Case FanPumpControl.Varies_With_Load

                ' Both loads are required because this strategy scales power with the month's
                ' load.
                If heatLoad Is Nothing Or coolLoad Is Nothing Then
                    Err.Raise(vbObjectError + 513, , "HourlyElectricUse cannot be calculated directly for PumpFan when control varies with load")
                Else
                    Dim lhClgDT As Single
                    Dim lhHtgDT As Single
                    If VaryLoadType = LoadType.Heating Then
                        lhHtgDT = VaryLoad
                        ' Scales the given heating load to an equivalent cooling load, e.g. a fan
                        ' with VaryLoad 550: 550 × 18 / 55 = 180.
                        lhClgDT = lhHtgDT * TypicalCoolingDeltaT() / TypicalHeatingDeltaT()
                    Else
                        lhClgDT = VaryLoad
                        lhHtgDT = lhClgDT * TypicalHeatingDeltaT() / TypicalCoolingDeltaT()
                    End If

                    For imonth As Integer = 1 To 12
                        ' Month load as a multiple of the reference load, counting heating and
                        ' cooling separately; with the fan above, heatLoad 1100 and coolLoad 0
                        ' give 1100/550 = 2, so power is 2 × VaryPower.
                        Dim lhaverage = heatLoad(imonth) / lhHtgDT + coolLoad(imonth) / lhClgDT
                        Dim lhPower As Single = VaryPower.Value * lhaverage  'Average watts

                        'kWh per base month
                        Dim lhEnergy As Single = lhPower / 1000.0 * EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit
                        '12.0 Hourly load calculation changes.
                        _HourlyElectricUse(imonth).SetAllValues(lhEnergy)
                    Next

                    ' Peak is taken as 1.5 times the monthly average for load-following equipment.
                    _ElectricPeakLoad = _HourlyElectricUse.Clone()
                    _ElectricPeakLoad.MultiplyScalar(1.5F)
                End If
            Case FanPumpControl.Always_On
                ' Constant draw, so the average and the peak arrays are the same.
                Dim avgPower = FixedPower.Value / 1000  ' average kW
                Dim kwh = avgPower * EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit
                '12.0 Hourly load calculation changes.
                _HourlyElectricUse.SetAllValues(kwh)
                _ElectricPeakLoad = _HourlyElectricUse.Clone()

            Case FanPumpControl.Scheduled
                ' The schedule supplies the fraction of each hour at high use, which is then
                ' scaled to FixedPower in electric energy units.
                _HourlyElectricUse = OperatingSchedule.MonthArrayOfTypicalWeekPctHighUse
                _HourlyElectricUse.MultiplyScalar(FixedPower.Value / 1000 * EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit)
                _ElectricPeakLoad = _HourlyElectricUse.Clone()
            Case Else
                Err.Raise(vbObjectError + 513, , "Unexpected pump control strategy encountered")
        End Select

        ' Heat to fluid/air, not electric
        Dim motorEff As Single = MotorEfficiency()
        ' Useful heat delivered to the fluid or air is the electric use times motor efficiency;
        ' the remaining (1 − efficiency) share becomes sensible heat gain below.
        _HourlyHeatToFluid = _HourlyElectricUse.Clone()
        _HourlyHeatToFluid.MultiplyScalar(motorEff)

        ' sensible heat gains from motor inefficiency
        _HourlySensibleHeatGain.Clear()
        If InCondxSpace Then
            ' sensible heat gains from motor inefficiency
            _HourlySensibleHeatGain(EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone) = _HourlyElectricUse.Clone()
            _HourlySensibleHeatGain(EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone).MultiplyScalar(1.0 - motorEff)
        Else
            ' sensible heat gains from motor inefficiency
            _HourlySensibleHeatGain(EnergyUtil.EquipmentLocationEnum.Outdoors) = _HourlyElectricUse.Clone()
            _HourlySensibleHeatGain(EnergyUtil.EquipmentLocationEnum.Outdoors).MultiplyScalar(1.0 - motorEff)
        End If
        'T20 move the load classification here
        If heatLoad IsNot Nothing Then ' classify the load by type
            ' Estimate the hourly load as heating or cooling, Add Legacy T22
            _HourlyElectricUseHeating = _HourlyElectricUse.Clone
            ' Both start as full copies of electric use and are then scaled by complementary
            ' fractions, so heating plus cooling equals the total each month.
            _HourlyElectricUseCooling = _HourlyElectricUse.Clone
            Dim annualBasisHeatingFraction As Single
            If ((heatLoad.TotalHourly + coolLoad.TotalHourly) > 0) Then
                ' Annual heating share, weighting each load by its delta T, e.g. for a pump with
                ' totals 9500 heating and 1800 cooling: 100 / (100 + 100) = 0.5.
                annualBasisHeatingFraction = heatLoad.TotalHourly / TypicalHeatingDeltaT() / (heatLoad.TotalHourly / TypicalHeatingDeltaT() + coolLoad.TotalHourly / TypicalCoolingDeltaT())
            Else
                ' With no load at all, all use is treated as heating.
                annualBasisHeatingFraction = 1.0
            End If
            For imonth As Integer = 1 To 12
                Dim heatingFraction As Single
                If ((heatLoad(imonth) + coolLoad(imonth)) > 0) Then
                    ' Months with no load fall back to the annual share, so they are not divided
                    ' by zero.
                    heatingFraction = heatLoad(imonth) / TypicalHeatingDeltaT() / (heatLoad(imonth) / TypicalHeatingDeltaT() + coolLoad(imonth) / TypicalCoolingDeltaT())
                Else
                    heatingFraction = annualBasisHeatingFraction
                End If
                _HourlyElectricUseHeating(imonth).MultiplyScalar(heatingFraction) 'Fan Energy hourly heating portion
                _HourlyElectricUseCooling(imonth).MultiplyScalar(1.0 - heatingFraction) 'Fan Energy hourly cooling portion
            Next
        End If
    End Sub 'Calculate

    ''' <summary>
    ''' Estimates motor efficiency of a pump or fan based on motor power from a sample of motor nameplate data.
    ''' </summary>
    ''' <returns>The estimated motor efficiency (0.0 to 1.0)</returns>
    ''' <remarks></remarks>
    Public Function MotorEfficiency() As Single
        ' A labeled efficiency is taken as a percent and converted to a fraction; zero means
        ' unknown and uses the curve below.
        If LabeledMotorEfficiency > 0.0 Then
            Return LabeledMotorEfficiency / 100.0
        Else
            ' efficiency curve defined with two regressed power curve relationships - one below about 150W and one above
            Dim effic As Single
            ' Natural log of the watts that this control strategy uses; zero watts gives negative
            ' infinity, which the 0.12 floor catches.
            Dim logwatts As Single = Math.Log(IIf(ControlStrategy = FanPumpControl.Varies_With_Load, VaryPower.Value, FixedPower.Value))
            If logwatts < 5.023460312 Then
                ' Low-power curve, e.g. 100 W: ln = 4.605, so −2.090 + 0.5557 × 4.605 ≈ 0.469.
                effic = -2.090180345 + 0.55569902 * logwatts
            Else
                ' High-power curve, e.g. 1000 W: ln = 6.908, so 0.4807 + 0.04393 × 6.908 ≈ 0.784.
                effic = 0.480682665 + 0.043927681 * logwatts
            End If
            ' The result is clamped to the range 0.12 to 0.9.
            effic = Math.Max(0.12, effic)
            effic = Math.Min(0.9, effic)
            Return effic
        End If
    End Function

    ''' <summary>
    ''' Typical design heating delta T for the system heating fluid, in deg F.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function TypicalHeatingDeltaT() As Single
        ' 55 for fans and 95 for pumps; both divide heating loads in Calculate.
        Return IIf(AuxiliaryType = AuxType.Fan, 55.0, 95.0)
    End Function

    ''' <summary>
    ''' Typical design cooling delta T for the system heating fluid, in deg F.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function TypicalCoolingDeltaT() As Single
        ' Same cooling delta T for pumps and fans.
        Return 18.0
    End Function

#Region "Interface IHeatProducer"

    Public Function ElectricPeakLoad() As MonthArrayOfTypicalWeek
        ' Returns the stored array itself, not a copy, so changes made by a caller alter this
        ' object's results.
        Return _ElectricPeakLoad
    End Function

    Public Function HourlyElectricUse() As MonthArrayOfTypicalWeek
        Return _HourlyElectricUse
    End Function

    Public Function HourlyLatentHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum) Implements IHeatProducer.HourlyLatentHeatGain
        ' Pumps and fans produce no latent heat; a new empty dictionary is returned on each call.
        Return New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)   'blank
    End Function

    Public Function HourlySensibleHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum) Implements IHeatProducer.HourlySensibleHeatGain
        Return _HourlySensibleHeatGain
    End Function

    Public Function HourlyHeatToFluid() As MonthArrayOfTypicalWeek
        Return _HourlyHeatToFluid
    End Function

    Public Function HourlyElectricUseHeating() As MonthArrayOfTypicalWeek
        Return _HourlyElectricUseHeating
    End Function

    Public Function HourlyElectricUseCooling() As MonthArrayOfTypicalWeek
        Return _HourlyElectricUseCooling
    End Function

#End Region

    <CheckData()>
    Public Sub ValidateData(ByVal msgs As MessageList)
        ' Flow rate is checked only when a source was given.
        If MaxFlowRate.Source <> ValueWithSource.ValueSource.Not_Available Then
            If MaxFlowRate.Value Is Nothing OrElse CDbl(MaxFlowRate.Value) < 0.0 Then
                msgs.AddMessage("MaxFlowRate", "Please enter a non-negative value for the Pump/Fan Flow Rate.", True, ValidationMessage.SeverityLevel.Error)
            End If
        End If

        ' Fixed power is needed by every strategy except load-following, which uses VaryPower
        ' instead.
        If (FixedPower.Value Is Nothing OrElse CDbl(FixedPower.Value) <= 0.0) AndAlso ControlStrategy <> FanPumpControl.Varies_With_Load Then
            msgs.AddMessage("FixedPower", "Please enter a positive value for the Fixed Power consumption of the Pump/Fan.", True, ValidationMessage.SeverityLevel.Error)
        End If
        ' A scheduled unit needs at least one usage season to build its hourly fractions.
        If ControlStrategy = FanPumpControl.Scheduled And OperatingSchedule.UsageSeasons.Count = 0 Then
            msgs.AddMessage("OperatingSchedule", "Please enter an Operating Schedule for the Pump/Fan.", True, ValidationMessage.SeverityLevel.Error)
        End If
        If ControlStrategy = FanPumpControl.FixedDutyCycle And DutyCycle <= 0 Then
            msgs.AddMessage("DutyCycle", "Please enter a Duty Cycle for the Pump/Fan.", True, ValidationMessage.SeverityLevel.Error)
        End If
        ' Both values are required because Calculate divides by VaryLoad and scales VaryPower.
        If ControlStrategy = FanPumpControl.Varies_With_Load Then
            If VaryPower.Value Is Nothing OrElse CDbl(VaryPower.Value) <= 0.0 Then
                msgs.AddMessage("VaryPower", "Please enter the Power Consumption of the Pump/Fan at a particular load.", True, ValidationMessage.SeverityLevel.Error)
            End If
            If VaryLoad <= 0.0 Then
                msgs.AddMessage("VaryLoad", "Please enter the Load for which the Pump/Fan power is specified.", True, ValidationMessage.SeverityLevel.Error)
            End If
        End If
    End Sub

End Class

''' <summary>
''' Treats a set of pumps and fans as one heat producer by running each item and summing its arrays.
''' </summary>
<Serializable()>
Public Class PumpFanList
    Inherits List(Of PumpFan)
    Implements IHeatProducer

#Region "Interface IHeatProducer"

    ''' <summary>
    ''' Every item receives the same building loads.
    ''' </summary>
    Public Sub Calculate(Optional heatLoad As MonthArray = Nothing, Optional coolLoad As MonthArray = Nothing)
        For Each item As PumpFan In Me
            item.Calculate(heatLoad, coolLoad)
        Next
    End Sub

    ''' <summary>
    ''' Sums element by element into a new array, so item arrays are not changed; an empty list
    ''' gives an empty array.
    ''' </summary>
    Public Function ElectricPeakLoad() As MonthArrayOfTypicalWeek
        Dim sumLoad As New MonthArrayOfTypicalWeek
        For Each system As PumpFan In Me
            sumLoad.Add(system.ElectricPeakLoad)
        Next
        Return sumLoad
    End Function

    Public Function HourlyElectricUse() As MonthArrayOfTypicalWeek
        Dim sumEnergy As New MonthArrayOfTypicalWeek
        For Each system As PumpFan In Me
            sumEnergy.Add(system.HourlyElectricUse)
        Next
        Return sumEnergy
    End Function

    ''' <summary>
    ''' Each item returns an empty dictionary, so this sum stays empty.
    ''' </summary>
    Public Function HourlyLatentHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum) Implements IHeatProducer.HourlyLatentHeatGain
        Dim sumEnergy As New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
        For Each system As PumpFan In Me
            sumEnergy.AddDictionary(system.HourlyLatentHeatGain)
        Next
        Return sumEnergy
    End Function

    ''' <summary>
    ''' Merges each item's location-keyed gains, so indoor and outdoor units stay under separate
    ''' keys.
    ''' </summary>
    Public Function HourlySensibleHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum) Implements IHeatProducer.HourlySensibleHeatGain
        Dim sumEnergy As New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
        For Each system As PumpFan In Me
            sumEnergy.AddDictionary(system.HourlySensibleHeatGain)
        Next
        Return sumEnergy
    End Function

    Public Function HourlyHeatToFluid() As MonthArrayOfTypicalWeek
        Dim sumEnergy As New MonthArrayOfTypicalWeek
        For Each system As PumpFan In Me
            sumEnergy.Add(system.HourlyHeatToFluid)
        Next
        Return sumEnergy
    End Function

    Public Function HourlyElectricUseHeating() As MonthArrayOfTypicalWeek
        Dim sumhtg As New MonthArrayOfTypicalWeek
        For Each system As PumpFan In Me
            ' Only meaningful if Calculate was given a heatLoad, since only then is the heating
            ' split built.
            sumhtg.Add(system.HourlyElectricUseHeating())
        Next
        Return sumhtg
    End Function

    Public Function HourlyElectricUseCooling() As MonthArrayOfTypicalWeek
        Dim sumclg As New MonthArrayOfTypicalWeek
        For Each system As PumpFan In Me
            sumclg.Add(system.HourlyElectricUseCooling())
        Next
        Return sumclg
    End Function

#End Region

End Class 'PumpFanList
