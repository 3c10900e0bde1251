Imports DataAttributes

''' <summary>
''' One heating appliance. Calculate fills the hourly fuel use, the peak electric load and the
''' annual totals, and they keep their last values until Calculate runs again.
''' </summary>
<Serializable()> _
Public Class HeatPlant
    Inherits SmartObject            ' for Data Validation
    Implements IFuelUserComm


#Region "Enumerations"
    Enum HeatTransferMedium
        Air         '0
        Water       '1
        Glycol      '2
        Steam       '3
    End Enum

    Enum ColdBoilerTypes
        None                    '0
        Cold_Boiler             '1
        Cold_Boiler_with_Purge  '2
    End Enum

    Enum DraftType
        Natural                 '0
        Forced_Induced          '1
    End Enum

#End Region

#Region "Data Members"

    Private _ID As Integer = 0                           'unique identifier
    Private _Description As String = ""

    Private _Fuel As EnergyUtil.FuelType = EnergyUtil.FuelType.Missing
    ' Heat Transfer Medium
    Private _TransferMedium As HeatTransferMedium = HeatTransferMedium.Water
    ''' <summary>
    ''' Only one rating is used, chosen by Fuel: InputRatingKW when Fuel is Electric,
    ''' InputRatingBtu otherwise. ValidateData and Calculate both choose this way.
    ''' </summary>
    Private _InputRatingBtu As Single = 0
    Private _InputRatingKW As Single = 0
    Private _SteadyStateEffic As Single = 0
    ''' <summary>
    ''' Percent of the input rating. Calculate divides by 100, so 1.5 becomes 0.015.
    ''' </summary>
    Private _IdleLoss As Single = 1.5
    Private _BoilerOperatesAllYear As Boolean = True
    ''' <summary>
    ''' When BoilerOperatesAllYear is False, the plant runs in months at or after FallOnMonth
    ''' and in months before SummerOffMonth. With 9 and 6, June to August are off.
    ''' </summary>
    Private _FallOnMonth As Integer = 9      ' 9 = September = fall
    Private _SummerOffMonth As Integer = 6   ' 6 = June = summer
    ''' <summary>
    ''' Percent from 0 to 100 of the jacket loss that counts as heat gain to the space.
    ''' </summary>
    Private _JacketLossUseablePct As Single = 0
    Private _AuxWattsOn As Single = 0
    Private _AuxWattsOff As Single = 0

    Private _NameplateInfo As String = ""
    Private _Notes As String = ""
    ''' <summary>
    ''' Set once, when the instance is built, from the clock at that moment.
    ''' </summary>
    Private _YearManufactured As Integer = Year(Now) - 10
    Private _CombustionDraftType As DraftType = DraftType.Natural
    Private _CombustionEfficiencyTestResult As Single = 0
    Private _CondensingSystem As Boolean = False
    Private _ModulatingBurner As Boolean = False
    Private _StandingPilot As Boolean = False
    Private _OutsideCombustionAir As Boolean = False
    Private _ModulatingTempControl As Boolean = False
    Private _ColdBoilerControl As ColdBoilerTypes = ColdBoilerTypes.None
    Private _DHWtype As Boolean = False
    Private _BoilerSetpointNotes As String = ""
    ' for attaching Hourly Fuel Use to a specific HeatPlant
    Private _HourlyFuelUse As New Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType)
    ' for attaching Electric Kilowatt usage to a specific HeatPlant
    Private _ElectricPeakLoad As MonthArrayOfTypicalWeek

    ' these data members are set by the Calculate method
    ' and then read by the HeatPlantList that contains all of the HeatPlants
    ' it owns.
    Private _AnnualNetLoadServed As Single = 0
    ' for attaching Annual Heating Usage to a HeatPlant
    Private _AnnualFuel As Single = 0
#End Region

    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property
    <NotZeroLengthAttribute(Message:="Please Enter a Description of the Heating Plant")> _
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property

    <InvalidValueAttribute(-99, Message:="Please enter a Fuel for the Heating Plant")> _
    Public Property Fuel() As EnergyUtil.FuelType
        Get
            Return _Fuel
        End Get
        Set(ByVal value As EnergyUtil.FuelType)
            _Fuel = value
        End Set
    End Property

    Public Property TransferMedium() As HeatTransferMedium
        Get
            Return _TransferMedium
        End Get
        Set(ByVal value As HeatTransferMedium)
            _TransferMedium = value
        End Set
    End Property

    Public Property InputRatingBtu() As Single
        Get
            Return _InputRatingBtu
        End Get
        Set(ByVal value As Single)
            _InputRatingBtu = value
        End Set
    End Property

    Public Property InputRatingKW() As Single
        Get
            Return _InputRatingKW
        End Get
        Set(ByVal value As Single)
            _InputRatingKW = value
        End Set
    End Property

    <PositiveAttribute(Message:="Please enter a Steady-State Efficiency for the Heating Plant")> _
    Public Property SteadyStateEffic() As Single
        Get
            SteadyStateEffic = _SteadyStateEffic
        End Get
        Set(ByVal value As Single)
            _SteadyStateEffic = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Idle Loss for the Heating Plant.")> _
    Public Property IdleLoss() As Single
        Get
            Return _IdleLoss
        End Get
        Set(ByVal value As Single)
            _IdleLoss = value
        End Set
    End Property

    Public Property BoilerOperatesAllYear() As Boolean
        Get
            Return _BoilerOperatesAllYear
        End Get
        Set(ByVal value As Boolean)
            _BoilerOperatesAllYear = value
        End Set
    End Property

    <ValidNumberRangeAttribute(1, 12, Message:="Please enter a Month number between 1 and 12.")> _
    Public Property FallOnMonth() As Integer
        Get
            Return _FallOnMonth
        End Get
        Set(ByVal value As Integer)
            _FallOnMonth = value
        End Set
    End Property

    <ValidNumberRangeAttribute(1, 12, Message:="Please enter a Month number between 1 and 12.")> _
    Public Property SummerOffMonth() As Integer
        Get
            Return _SummerOffMonth
        End Get
        Set(ByVal value As Integer)
            _SummerOffMonth = value
        End Set
    End Property

    <ValidNumberRangeAttribute(0, 100, Message:="Please enter a Jacket Loss percent between 0 and 100%.")> _
    Public Property JacketLossUseablePct() As Single
        Get
            Return _JacketLossUseablePct
        End Get
        Set(ByVal value As Single)
            _JacketLossUseablePct = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a non-negative Auxiliary Power use.")> _
    Public Property AuxWattsOn() As Single
        Get
            Return _AuxWattsOn
        End Get
        Set(ByVal value As Single)
            _AuxWattsOn = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a non-negative Auxiliary Power use.")> _
    Public Property AuxWattsOff() As Single
        Get
            Return _AuxWattsOff
        End Get
        Set(ByVal value As Single)
            _AuxWattsOff = value
        End Set
    End Property

    Public Property NameplateInfo() As String
        Get
            Return _NameplateInfo
        End Get
        Set(ByVal value As String)
            _NameplateInfo = value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return _Notes
        End Get
        Set(ByVal value As String)
            _Notes = value
        End Set
    End Property

    <ValidNumberRangeAttribute(1940, 2100, Message:="Please enter a valid Year that the Heating Plant was Manufactured")> _
    Public Property YearManufactured() As Integer
        Get
            Return _YearManufactured
        End Get
        Set(ByVal value As Integer)
            _YearManufactured = value
        End Set
    End Property

    Public Property CombustionDraftType() As DraftType
        Get
            Return _CombustionDraftType
        End Get
        Set(ByVal value As DraftType)
            _CombustionDraftType = value
        End Set
    End Property

    <ValidNumberRangeAttribute(0, 100, Message:="Please enter a Combustion Efficiency Test result between 0 and 100%.")> _
    Public Property CombustionEfficiencyTestResult() As Single
        Get
            Return _CombustionEfficiencyTestResult
        End Get
        Set(ByVal value As Single)
            _CombustionEfficiencyTestResult = value
        End Set
    End Property

    Public Property CondensingSystem() As Boolean
        Get
            Return _CondensingSystem
        End Get
        Set(ByVal value As Boolean)
            _CondensingSystem = value
        End Set
    End Property

    Public Property ModulatingBurner() As Boolean
        Get
            Return _ModulatingBurner
        End Get
        Set(ByVal value As Boolean)
            _ModulatingBurner = value
        End Set
    End Property

    Public Property StandingPilot() As Boolean
        Get
            Return _StandingPilot
        End Get
        Set(ByVal value As Boolean)
            _StandingPilot = value
        End Set
    End Property

    Public Property OutsideCombustionAir() As Boolean
        Get
            Return _OutsideCombustionAir
        End Get
        Set(ByVal value As Boolean)
            _OutsideCombustionAir = value
        End Set
    End Property

    Public Property ModulatingTempControl() As Boolean
        Get
            Return _ModulatingTempControl
        End Get
        Set(ByVal value As Boolean)
            _ModulatingTempControl = value
        End Set
    End Property

    Public Property ColdBoilerControl() As ColdBoilerTypes
        Get
            Return _ColdBoilerControl
        End Get
        Set(ByVal value As ColdBoilerTypes)
            _ColdBoilerControl = value
        End Set
    End Property

    Public Property DHWtype() As Boolean
        Get
            Return _DHWtype
        End Get
        Set(ByVal value As Boolean)
            _DHWtype = value
        End Set
    End Property

    Public Property BoilerSetpointNotes() As String
        Get
            Return _BoilerSetpointNotes
        End Get
        Set(ByVal value As String)
            _BoilerSetpointNotes = value
        End Set
    End Property

    ''' <summary>
    ''' The input-rating field that must be positive depends on Fuel, the same way Calculate
    ''' picks its rating.
    ''' </summary>
    <CheckData()> Public Sub ValidateData(ByVal msgs As MessageList)
        If Fuel = EnergyUtil.FuelType.Electric Then
            If InputRatingKW <= 0 Then
                msgs.AddMessage("InputRatingKW", "Please enter an Input Rating for the Heating Plant.")
            End If
        Else
            If InputRatingBtu <= 0 Then
                msgs.AddMessage("InputRatingBtu", "Please enter an Input Rating for the Heating Plant.")
            End If
        End If

        ' steady-state efficiency ranges by fuel
        Select Case Fuel
            ' Allowed efficiency ranges in percent: electric 90 to 700, the listed oil,
            ' kerosene and wood fuels 5 to 90, every other fuel 45 to 99.
            Case EnergyUtil.FuelType.Electric
                If SteadyStateEffic < 90 Or SteadyStateEffic > 700 Then
                    msgs.AddMessage("SteadyStateEffic", "Please enter a steady-state efficiency between 90 and 700%.")
                End If

            Case EnergyUtil.FuelType.Oil_No_1, EnergyUtil.FuelType.Birch, EnergyUtil.FuelType.Spruce, EnergyUtil.FuelType.Wood_Pellets
                If SteadyStateEffic < 5 Or SteadyStateEffic > 90 Then
                    msgs.AddMessage("SteadyStateEffic", "Please enter a steady-state efficiency between 5 and 90%.")
                End If

            Case Else
                If SteadyStateEffic < 45 Or SteadyStateEffic > 99 Then
                    msgs.AddMessage("SteadyStateEffic", "Please enter a steady-state efficiency between 45 and 99%.")
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Perform all appropriate calculations for this HeatPlant
    ''' </summary>
    ''' <param name="spaceDistribution"></param>
    ''' <param name="DHWsys"></param>
    ''' <param name="DistHeatGainAdjMult"></param>
    ''' <param name="otherLoads"></param>
    ''' <param name="evalType"></param>
    ''' <remarks></remarks>
    Public Sub Calculate(ByVal spaceDistribution As DistributionList,
                         ByVal DHWsys As DHWsystem,
                         ByVal DistHeatGainAdjMult As MonthArray,
                         ByVal otherLoads As List(Of GenericLoadPrePost),
                         ByVal evalType As PlantLoadings.EvaluationType)

        ' --------------------------------------------------------------
        '
        '           Basic Thermal Performance Equation
        '
        ' --------------------------------------------------------------

        ' 1. The cost of each Fuel is Known.

        ' 2. The lowest approximation of average annual Efficiency
        '    IS the Steady State Efficiency Rating. With fouling and cold startup
        '    the behavioral Efficiency should be no higher than the steady-state efficiency.

        ' 3. The heating needs of a house are summarized as a Heating Plant Load.

        ' 4. The rate of fuel consumption is "free", that is, the boiler's firing
        '    rate is modulated and cycled down to meet the Plant Load,
        '    as in section 13.14 of the ASHRAE Handbook of Fundamentals, 2005.
        '    This partial-load-ratio (PLR) control model is valid for forced hydronic systems,
        '    and also forced-air systems where the air temperature leaving the heat appliance can be modulated.

        ' 5. Firing rate is limited by the Input Rating of the heating system.

        ' 6. The electrical pump or blower energy can be included as Auxilliary kW.

        ' 7. A heating system may have zero or more Jackets. The minimum loss from the surface of the jacket
        '    ranges from 0 to 100%. Forced-air systems have short duct lengths typically within the
        '    conditioned space. These are modeled as Jackets, as are fireboxes in the >100,000 Btu industrial sector.
        '    The Heat Loss from these Jackets is treated as a Direct Heat Gain to the structure as described
        '    in ASHRAE "Design Guide for Cool Thermal Storage" 1993.

        ' 8. The rate of Fuel used is Idle Box Loss + Firing-Rate.

        ' --------------------------------------------------------------
        Dim MonthlyHeatLoadServedTot As New MonthArrayDictionary(Of EnergyCalcComm.EndUses)(True)
        ' Loads and fuel rates here are hourly rates for each month. A zero input rating or a
        ' zero efficiency makes the dispatch divisor zero, so this relies on ValidateData
        ' having passed.
        Dim InputRateBtu As Single
        Dim FirstJacketMinLoss As Single
        Dim FirstJacketLoss As Single
        Dim FirstJacketHeatGain As Single
        Dim FirstJacketAuxWatts As Single
        Dim FanOffWatts As Single
        Dim FuelUse As Single
        Dim ElectricUse As Single
        Dim DispatchRatio As Single

        ' Time Series Data
        _AnnualNetLoadServed = 0
        ' Reset so that calling Calculate again does not add onto the previous totals.
        _AnnualFuel = 0

        ' calculate net monthly Heating Plant Load Served
        MonthlyHeatLoadServedTot.Add(EnergyCalcComm.EndUses.Space_Heating, spaceDistribution.MonthlyHeatingPlantLoad(ID).MultiplyArray(DistHeatGainAdjMult))
        ' Only space heating is scaled by DistHeatGainAdjMult. DHW and the other loads are
        ' taken as given for this plant's ID.
        MonthlyHeatLoadServedTot.Add(EnergyCalcComm.EndUses.DHW, DHWsys.MonthlyHeatingPlantLoad(ID))
        For Each other In otherLoads
            Dim kvp As New MonthArrayDictionary(Of EnergyCalcComm.EndUses)(True)
            kvp.Add(other.EndUseType, other.MonthlyHeatingPlantLoad(evalType, ID))
            MonthlyHeatLoadServedTot.AddOther(kvp)
        Next

        If Fuel = EnergyUtil.FuelType.Electric Then
            ' the baseboard heater end use of electricity will have an Input Rating in kW,
            ' which is converted to Btu for this HeatPlant
            InputRateBtu = Me.InputRatingKW * EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit
        Else
            ' for all non-electric space-heating data, we will continue to compute
            ' units of consumption as Btu
            InputRateBtu = Me.InputRatingBtu
        End If

        ' Rebuilt from nothing on every call, so end uses that are no longer present do not
        ' carry over.
        _HourlyFuelUse.Clear()
        For Each enduse In MonthlyHeatLoadServedTot.Keys
            _HourlyFuelUse(enduse) = New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.FuelType)()
            _HourlyFuelUse(enduse)(Fuel) = New MonthArrayOfTypicalWeek()
            ' When Fuel is Electric this is the same key as the line above, and it replaces
            ' that array with a new, empty one.
            _HourlyFuelUse(enduse)(EnergyUtil.FuelType.Electric) = New MonthArrayOfTypicalWeek()
        Next
        _ElectricPeakLoad = New MonthArrayOfTypicalWeek()
        For Mo = 1 To 12
            ' For example, with FallOnMonth 9 and SummerOffMonth 6, months 9 to 12 and 1 to 5
            ' pass. In off months there is no idle loss and no off-cycle auxiliary power.
            If Me.BoilerOperatesAllYear Or Mo >= Me.FallOnMonth Or Mo < Me.SummerOffMonth Then
                FirstJacketMinLoss = Me.IdleLoss / 100.0
                FanOffWatts = Me.AuxWattsOff
            Else
                ' there is no Idle Loss and the pump is off
                FirstJacketMinLoss = 0.0
                FanOffWatts = 0.0
            End If

            ' Fraction of full output needed. For example, a load of 50,000 with input 100,000
            ' at 80% gives 50,000 / 80,000 = 0.625.
            DispatchRatio = MonthlyHeatLoadServedTot.Total()(Mo) / (InputRateBtu * Me.SteadyStateEffic / 100.0)
            DispatchRatio = Math.Min(1.0, DispatchRatio) ' The Rate of Fuel Use forced to 100% if excess Output.

            ' first Jacket
            If Me.JacketLossUseablePct > 0 And MonthlyHeatLoadServedTot(EnergyCalcComm.EndUses.Space_Heating)(Mo) > 0 Then
                ' Only months with a space-heating load get the jacket adjustment. DHW-only
                ' months skip it.
                FirstJacketHeatGain = JacketLossUseablePct / 100.0
                ' compute the Jacket Loss for this month
                FirstJacketLoss = InputRateBtu * 0.015 * DispatchRatio '  Jacket Loss due to continous proportionally Firing
                ' Air systems get no idle-loss part. With IdleLoss 1.5 and dispatch 0.625, a
                ' fluid system adds 100,000 × 0.015 × 0.667 × 0.375 ≈ 375.
                If Me.TransferMedium <> HeatTransferMedium.Air Then
                    ' add the Idle Loss only if fluid is in the Jacket
                    FirstJacketLoss += InputRateBtu * FirstJacketMinLoss * 0.667 _
                                    * (1.0 - DispatchRatio) ' in addition to Jacket Min Loss, the loss from Cycling the Burner
                End If

                ' Blend of on and off auxiliary power weighted by dispatch. For example, 500 W
                ' on, 100 W off at 0.625 gives 312.5 + 37.5 = 350 W.
                FirstJacketAuxWatts = Me.AuxWattsOn * DispatchRatio _
                                    + FanOffWatts * (1.0 - DispatchRatio)
                ' Watts divided by 1000 gives kW, which is then converted to Btu per hour with
                ' the same electric Btu per unit used for the kW input rating.
                FirstJacketAuxWatts = FirstJacketAuxWatts * (EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit / 1000.0)

                ' Only the useable share of jacket loss and auxiliary heat reduces the
                ' space-heating load the plant has to serve.
                MonthlyHeatLoadServedTot(EnergyCalcComm.EndUses.Space_Heating)(Mo) -= (FirstJacketLoss + FirstJacketAuxWatts) * FirstJacketHeatGain

                ' The clamp keeps a large jacket gain from turning the load negative, which
                ' would give negative fuel use.
                MonthlyHeatLoadServedTot(EnergyCalcComm.EndUses.Space_Heating)(Mo) = Math.Max(0, MonthlyHeatLoadServedTot(EnergyCalcComm.EndUses.Space_Heating)(Mo))

                ' Must be recomputed after the load is reduced. Otherwise fuel, idle loss and
                ' electric use would use the ratio from before the jacket adjustment.
                DispatchRatio = MonthlyHeatLoadServedTot.Total()(Mo) / (InputRateBtu * Me.SteadyStateEffic / 100.0)
                DispatchRatio = Math.Min(1.0, DispatchRatio) ' The Rate of Fuel Use forced to 100% if excess Output.

            End If

            ' Fuel used in Btu, including the idle box loss
            FuelUse = MonthlyHeatLoadServedTot.Total()(Mo) * 100.0 / SteadyStateEffic + (1.0 - DispatchRatio) * FirstJacketMinLoss * InputRateBtu

            ' Fuel is the load over efficiency plus idle loss for the idle fraction. For
            ' example, 50,000 × 100 / 80 + 0.375 × 0.015 × 100,000 = 63,062.5 Btu per hour.
            ' Multiplying by the month's hours and dividing by 1,000,000 gives MMBtu, so 744
            ' hours adds about 46.9.
            _AnnualNetLoadServed += (MonthlyHeatLoadServedTot.Total()(Mo) * MonthArray.HoursInMonth(Mo)) / 1000000
            _AnnualFuel += (FuelUse * MonthArray.HoursInMonth(Mo)) / 1000000
            ' Same blend as the jacket auxiliary power, but using the dispatch ratio after the
            ' adjustment.
            ElectricUse = Me.AuxWattsOn * DispatchRatio _
                        + FanOffWatts * (1.0 - DispatchRatio)
            ElectricUse = ElectricUse * (EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit / 1000.0)

            ' This guard keeps the share division below from dividing by zero.
            If MonthlyHeatLoadServedTot.Total()(Mo) > 0 Then
                For Each enduse In MonthlyHeatLoadServedTot.Keys
                    Dim portion As Single = MonthlyHeatLoadServedTot(enduse)(Mo) / MonthlyHeatLoadServedTot.Total()(Mo)
                    ' The Set must come before the Add. When Fuel is Electric both keys are
                    ' one array, so auxiliary electricity is added on top of the fuel.
                    _HourlyFuelUse(enduse)(Fuel)(Mo).SetAllValues(FuelUse * portion)
                    _HourlyFuelUse(enduse)(EnergyUtil.FuelType.Electric)(Mo).AddScalar(ElectricUse * portion)
                Next
            Else
                ' With no load, any idle-loss fuel and off-cycle power are all charged to
                ' space heating.
                _HourlyFuelUse(EnergyCalcComm.EndUses.Space_Heating)(Fuel)(Mo).SetAllValues(FuelUse)
                _HourlyFuelUse(EnergyCalcComm.EndUses.Space_Heating)(EnergyUtil.FuelType.Electric)(Mo).AddScalar(ElectricUse)
            End If

            ' The peak uses the full AuxWattsOn in every hour, not the dispatch blend.
            _ElectricPeakLoad(Mo).SetAllValues(Me.AuxWattsOn / 1000.0 * EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit)
            If Fuel = EnergyUtil.FuelType.Electric Then
                ' For electric plants the monthly fuel rate, scaled by 1.33, is added to the
                ' peak.
                _ElectricPeakLoad(Mo).AddScalar(FuelUse * 1.33)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Returns the field itself, so its contents change at the next Calculate.
    ''' </summary>
    Public Function HourlyFuelUse() As Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType) Implements IFuelUserComm.HourlyFuelUse
        Return _HourlyFuelUse
    End Function
    ''' <summary>
    ''' This is Nothing until Calculate has run once.
    ''' </summary>
    Public Function ElectricPeakLoad() As MonthArrayOfTypicalWeek Implements IFuelUserComm.ElectricPeakLoad
        Return _ElectricPeakLoad
    End Function


    ''' <summary>
    ''' Both annual figures are in MMBtu, summed by the last Calculate.
    ''' </summary>
    Public Function AnnualNetLoadServed() As Single
        Return _AnnualNetLoadServed
    End Function
    Public Function AnnualFuel() As Single
        Return _AnnualFuel
    End Function

End Class
