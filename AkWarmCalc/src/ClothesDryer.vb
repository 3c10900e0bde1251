Imports AkWarmCalc.EnergyUtil
Imports AkWarmCalc.EnergyCalcComm

''' <summary>A Clothes Drying implementation of an AnyFuelLoad object</summary>
<Serializable>
Public Class ClothesDryer : Inherits AnyFuelLoad

  Public Property ElectronicIgnition As Boolean = True ' The Equipment has an Electronic Ignition

  Public Property Condensing As Boolean = False ' The Equipment is a Condensing Dryer

  Public Property AutoShutoff As Boolean = False ' The Equipment has an Auto shutoff feature

  Public Overrides Function EndUseType() As EndUses
    Return EndUses.Clothes_Drying
  End Function

  ''' <summary>Heat Gain assigned to outside of pipe</summary>
  ''' <returns></returns>
  ''' <remarks>Discharge is to the Outside, so no internal heat gain. Some power goes
  ''' to the motor and electronic controls, hence the 90% input to output HeatToWorkEfficiency.</remarks>
  Public Overrides Function HourlySensibleHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum)
    ' All gain goes to Outdoors, whatever Location is set.
    Dim PL As New MonthArrayOfTypicalWeek
    For Each kvp In HourlyFuelUse()(EndUseType())
      Dim loadFuel = kvp.Key
      Dim x = kvp.Value
      ' Non-electric fuel counts at 90%, e.g. 10,000 Btu of gas gives 9,000 Btu. Electric use,
      ' including auxiliary power, counts in full.
      If loadFuel <> FuelType.Electric Then x.MultiplyScalar(0.9F)
      PL.Add(x)
    Next
    Return New DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum) From {
      {EquipmentLocationEnum.Outdoors, PL}
    }
  End Function

End Class
