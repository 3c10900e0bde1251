' Combines the building's ventilation units into monthly and hourly totals and merges their flow
' with natural infiltration. Calculate must run before the getters, because it rebuilds every
' result. It runs each unit's own Calculate and sums fan electricity, sensible gains and flow
' tables. Then, for each month, it works out the average net flow and the largest hourly flow not
' covered by heat recovery.
Imports System.Math
Imports AkWarmCalc.EnergyCalcComm
Imports AkWarmEnergyLibrary
Imports AkWarmCalc.EnergyUtil

<Serializable>
Public Class VentilationList
	Inherits List(Of Ventilation)
	Implements IFuelUserComm
       Implements IHeatProducer

       Public Sub Calculate(ByVal natInfil As MonthArray)
		_FuelUse(EndUses.Ventilation_Fans) = New DictionaryOfMonthArrayOfTypicalWeek(Of FuelType)
		_FuelUse(EndUses.Ventilation_Fans)(FuelType.Electric) = New MonthArrayOfTypicalWeek
		_SensibleHeatGain = New DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum)
		_FlowRateBalanced = New MonthArrayOfTypicalWeek
		_FlowRateUnbalanced = New MonthArrayOfTypicalWeek
		_FlowTimesRecovery = New MonthArray(True)
		_FlowRequiringHeatMax = New MonthArray(True)
		' Starting at Double.MinValue lets the first hour of each month set the maximum, even when
		' every increment is negative.
		_FlowRequiringHeatMax.SetAllValues(Double.MinValue)

           Dim flowTimesRecoverySum As _
               New MonthArrayOfTypicalWeek
           For Each vent As Ventilation In Me
			vent.Calculate()

			_FuelUse(EndUses.Ventilation_Fans)(FuelType.Electric).Add(vent.HourlyFuelUse()(EndUses.Ventilation_Fans)(FuelType.Electric))
			_SensibleHeatGain.AddDictionary(vent.HourlySensibleHeatGain)

               _FlowRateBalanced.Add(vent.FlowRateBalanced)
               _FlowRateUnbalanced.Add(vent.FlowRateUnbalanced)
               flowTimesRecoverySum.Add(vent.FlowTimesRecoveryDetail)
           Next

           ' Monthly averages of the hourly recovery sums. The hourly sums themselves stay local
           ' and are used in the loop below.
           Me._FlowTimesRecovery = flowTimesRecoverySum.AverageToMonthArray

           Me._FlowRateNet = New MonthArray(True)
		For Month As Integer = 1 To 12
			Dim avgFlowRate As Single = 0.0F
			For day As Integer = 0 To 6
				For hour As Integer = 0 To 23
                       Dim unbalancedFlowRate As Single = Me._FlowRateUnbalanced(Month)(day, hour)
					' Unbalanced flow is added to natural infiltration in quadrature, so only its
					' increase over infiltration counts. With infiltration 30 and unbalanced 40,
					' sqrt(900 + 1600) − 30 = 20, and a balanced flow of 10 makes 30.
					Dim combinedFlowRate As Single = CSng(Me._FlowRateBalanced(Month)(day, hour) + Sqrt(natInfil(Month) * natInfil(Month) + unbalancedFlowRate * unbalancedFlowRate) - natInfil(Month))
					avgFlowRate += combinedFlowRate
					' The flow still needing heat is the combined flow less all units' summed
					' flow-times-recovery for that hour.
					Dim flowIncrement As Single = CSng(combinedFlowRate - flowTimesRecoverySum(Month)(day, hour))
					If flowIncrement > _FlowRequiringHeatMax(Month) Then
						_FlowRequiringHeatMax(Month) = flowIncrement
					End If
				Next
               Next
               ' 168 is the number of hours in the typical week (7 × 24), so this is the monthly
               ' average combined flow.
               Me._FlowRateNet(Month) = avgFlowRate / 168.0
           Next
       End Sub

	Public Function HourlyFuelUse() As Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType) Implements IFuelUserComm.HourlyFuelUse
		Return _FuelUse
	End Function

	Private _FuelUse As _
		New Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType)

	Public Function ElectricPeakLoad() As MonthArrayOfTypicalWeek Implements IFuelUserComm.ElectricPeakLoad
		' Fan peak demand is the same hourly fan table that HourlyFuelUse returns, not a separate
		' peak calculation.
		Return _FuelUse(EndUses.Ventilation_Fans)(FuelType.Electric)
	End Function

	Public Function HourlySensibleHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum) Implements IHeatProducer.HourlySensibleHeatGain
		Return _SensibleHeatGain
	End Function
	Private _SensibleHeatGain As DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum)

       Public Function HourlyLatentHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum) Implements IHeatProducer.HourlyLatentHeatGain
           Return _LatentHeatGains
       End Function
       Private _LatentHeatGains As New DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum)

       Public Function FlowRateNet() As MonthArray
		Return _FlowRateNet
	End Function
       Private _FlowRateNet As MonthArray
       Private _FlowRateBalanced As MonthArrayOfTypicalWeek
       Private _FlowRateUnbalanced As MonthArrayOfTypicalWeek


       ''' <summary>
       ''' The average in each month.
       ''' </summary>
       ''' <returns></returns>
       Public Function FlowTimesRecovery() As MonthArray
		Return _FlowTimesRecovery
	End Function
	Private _FlowTimesRecovery As MonthArray

	Public Function FlowRequiringHeatMax() As MonthArray
		Return _FlowRequiringHeatMax
	End Function
	Private _FlowRequiringHeatMax As MonthArray


   End Class
