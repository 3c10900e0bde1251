Imports DataAttributes
''' <summary>
''' Ventilation system with high and low flow modes. Calculate must run before results are read,
''' since the flow arrays and the high-use fraction are Nothing until then.
''' </summary>
<Serializable()>
Public Class Ventilation
    Inherits SmartObject
    Implements IFuelUserComm, IHeatProducer

    Enum FlowType
        Balanced = 1
        Unbalanced = 2
    End Enum


    <NotZeroLengthAttribute(Message:="Please Enter a Description of the Ventilation System.")>
    Public Property Description As String = ""

    ''' <summary>
    ''' Schedule of ventilation when on at high level. Can be a seasonal schedule.  A flat 100% of High CFM is assumed when ventilation is on if 
    ''' there is no seasonal entry, if there is an entry, 100% is assumed only for the months with entries, other months are zero.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property HighUseSchedule As New UsageSchedule

    ''' <summary>
    ''' Flow, cfm, of outside air ventilation in High Use (full) mode (cfm).
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <NonNegative(Message:="Enter a non-negative High Usage Outside Air CFM.")>
    Public Property HighCFM As Single = 0.0

    ''' <summary>
    ''' Flow, cfm, of outside air ventilation in Low Use (standby) mode (cfm). If the High Use schedule is zero, then the Low Use installation is 
    ''' assumed to be active all year, and this entry is ignored, i.e. Low Use not assumed when High Use is off. Low Use flow is generally a 
    ''' fraction of High Use flow.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <NonNegative(Message:="Enter a non-negative Low Usage Outside Air CFM.")>
    Public Property LowCFM As Single = 0.0

    ''' <summary>
    ''' Power draw, Watt, of ventilation system when on at High level.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <NonNegative(Message:="Enter a non-negative High Usage Watts.")>
    Public Property HighWatts As Single = 0.0

    ''' <summary>
    ''' Power draw, Watt, of ventilation system when on at Low level.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <NonNegative(Message:="Enter a non-negative Low Usage Watts.")>
    Public Property LowWatts As Single = 0.0

    ''' <summary>
    ''' Whether the ventilation supply flow is balanced with the exhaust flow.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property VentFlowBalance As FlowType = FlowType.Balanced

    ''' <summary>
    ''' Efficiency of ventilation heat recovery (%). There are two different energy recovery efficiencies - balanced where both inlet and 
    ''' exhaust airflow are equal on both the intake and exhaust rotors and unbalanced where the flow is both pre-heated and pre-heated with 
    ''' return air, but the unconditioned airflow to the house is equal to the exhaust air flow.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ValidNumberRange(0.0, 100.0, Message:="Enter a Heat Recovery Efficiency between 0 and 100%.")>
    Public Property HeatRecoveryEfficiency As Single = 0.0

    ''' <summary>
    ''' Nameplate information - for record-keeping only
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NameplateInfo As String = ""

    ''' <summary>
    ''' Details of entry - for record-keeping only
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Notes As String = ""

    Private _HourlyHighUseFrac As MonthArrayOfTypicalWeek
    Private _FuelUse As New Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType)
    Private _SensibleHeatGain As New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
    ''' <summary>
    ''' Nothing fills latent gains, so this stays empty.
    ''' </summary>
    Private _LatentHeatGains As New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
    Private _FlowRateBalanced As MonthArrayOfTypicalWeek
    Private _FlowRateUnbalanced As MonthArrayOfTypicalWeek
    Private _FlowTimesRecoveryDetail As MonthArrayOfTypicalWeek

    <CheckData()>
    Public Sub ValidateData(ByVal msgs As MessageList)
        ' A schedule is only required when there is high-mode flow.
        If HighCFM > 0 AndAlso HighUseSchedule.UsageSeasons.Count() = 0 Then
            msgs.AddMessage("HighUseSchedule", "Please enter a Usage Schedule for the Ventilation System.", True, ValidationMessage.SeverityLevel.Error)
        End If
    End Sub

    Sub Calculate()

        'Get the typical week and pct high use for the month when High System is active
        _HourlyHighUseFrac = HighUseSchedule.MonthArrayOfTypicalWeekPctHighUse

        ' Dividing by 1000 turns watts into kW, and BtuPerUnit then gives the electric fuel's Btu
        ' terms.
        Dim w2kwh = EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit / 1000

        ' A fresh inner dictionary on each run replaces earlier results for this end use.
        _FuelUse(EnergyCalcComm.EndUses.Ventilation_Fans) = New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.FuelType)
        _FuelUse(EnergyCalcComm.EndUses.Ventilation_Fans)(EnergyUtil.FuelType.Electric) = _HourlyHighUseFrac.Clone
        ' Use is interpolated between the two modes: LowWatts in every hour, plus the high-use
        ' fraction of the difference. At 20 W low, 60 W high and a 0.25 fraction, that averages 30
        ' W.
        _FuelUse(EnergyCalcComm.EndUses.Ventilation_Fans)(EnergyUtil.FuelType.Electric).MultiplyScalar((HighWatts - LowWatts) * w2kwh)
        _FuelUse(EnergyCalcComm.EndUses.Ventilation_Fans)(EnergyUtil.FuelType.Electric).AddScalar(LowWatts * w2kwh)

        ' This is the share of fan energy that ends up as indoor heat, with the rest going
        ' outdoors. Balanced runs from 0.48 at no recovery to 0.88 at full recovery, and
        ' unbalanced from 0.24 to 0.88. Balanced at 70% gives 0.08 + 0.8 * 0.85 = 0.76.
        Dim heatload2vent As Single = 0.08 'estimate heat gain from material 
        Select Case VentFlowBalance
            Case FlowType.Balanced
                heatload2vent += 0.8 * (0.5 + 0.5 * HeatRecoveryEfficiency / 100)
            Case FlowType.Unbalanced
                heatload2vent += 0.8 * (0.2 + 0.8 * HeatRecoveryEfficiency / 100)
        End Select

        ' Indoor and outdoor gains divide the fan electric use between them and together equal it.
        _SensibleHeatGain(EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone) = _FuelUse(EnergyCalcComm.EndUses.Ventilation_Fans)(EnergyUtil.FuelType.Electric).Clone
        _SensibleHeatGain(EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone).MultiplyScalar(heatload2vent)

        _SensibleHeatGain(EnergyUtil.EquipmentLocationEnum.Outdoors) = _FuelUse(EnergyCalcComm.EndUses.Ventilation_Fans)(EnergyUtil.FuelType.Electric).Clone
        _SensibleHeatGain(EnergyUtil.EquipmentLocationEnum.Outdoors).MultiplyScalar(1.0F - heatload2vent)

        ' Flow uses the same interpolation as power: LowCFM plus the high-use fraction of HighCFM
        ' minus LowCFM.
        Dim flow = _HourlyHighUseFrac.Clone()
        flow.MultiplyScalar(HighCFM - LowCFM)
        flow.AddScalar(LowCFM)

        ' Only one flow array carries the flow. The other is an empty array rather than Nothing.
        If VentFlowBalance = FlowType.Balanced Then
            _FlowRateBalanced = flow
            _FlowRateUnbalanced = New MonthArrayOfTypicalWeek() 'blank
        Else
            _FlowRateBalanced = New MonthArrayOfTypicalWeek()  'blank
            _FlowRateUnbalanced = flow
        End If

        ' flow is also the stored balanced or unbalanced array, so it must not be scaled in place.
        _FlowTimesRecoveryDetail = flow.Clone.MultiplyScalar(HeatRecoveryEfficiency / 100.0)

    End Sub

#Region "Interface IFuelUserComm"

    Function HourlyFuelUse() As Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType) Implements IFuelUserComm.HourlyFuelUse
        Return _FuelUse
    End Function

    ''' <summary>
    ''' Peak is the same array as the hourly fan electric use, not a separate peak estimate.
    ''' </summary>
    Function ElectricPeakLoad() As MonthArrayOfTypicalWeek Implements IFuelUserComm.ElectricPeakLoad
        Return _FuelUse(EnergyCalcComm.EndUses.Ventilation_Fans)(EnergyUtil.FuelType.Electric)
    End Function

#End Region

#Region "Interface IHeatProducer"

    Function HourlySensibleHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum) Implements IHeatProducer.HourlySensibleHeatGain
        Return _SensibleHeatGain
    End Function

    Function HourlyLatentHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum) Implements IHeatProducer.HourlyLatentHeatGain
        Return _LatentHeatGains
    End Function

    Function FlowRateBalanced() As MonthArrayOfTypicalWeek
        Return _FlowRateBalanced
    End Function

    Function FlowRateUnbalanced() As MonthArrayOfTypicalWeek
        Return _FlowRateUnbalanced
    End Function

    Function FlowTimesRecoveryDetail() As MonthArrayOfTypicalWeek
        Return _FlowTimesRecoveryDetail
    End Function

#End Region

End Class
