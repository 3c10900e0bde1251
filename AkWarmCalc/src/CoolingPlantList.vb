' Holds a building's cooling plants, runs each plant's calculation, and combines the results into
' building-wide fuel use, peak electric load and an average efficiency. The combining methods read
' each plant's latest results, so Calculate must run first.
Imports AkWarmEnergyLibrary

<Serializable>
Public Class CoolingPlantList
	Inherits List(Of CoolingPlant)
	Implements IFuelUserComm

	''' <remarks>This method sets custom attributes needed by the parent class, so always use it after constructing the object.</remarks>
	Public Function AddNewPlant() As CoolingPlant
		' New IDs are one above the highest existing ID, so an empty list starts at 0 and a new ID
		' never matches any plant already in the list.
		Dim maxID As Integer = -1
		For Each cp As CoolingPlant In Me
			If cp.ID > maxID Then
				maxID = cp.ID
			End If
		Next

		Dim newCoolingPlant As New CoolingPlant
		newCoolingPlant.ID = maxID + 1

		Add(newCoolingPlant)

		Return newCoolingPlant

	End Function

       Public Sub Calculate(spaceDistribution As DistributionList, DistHeatGainAdjMult As MonthArray)
           For Each coolPlant As CoolingPlant In Me
               coolPlant.Calculate(spaceDistribution, DistHeatGainAdjMult)
           Next
       End Sub

       Public Function HourlyFuelUse() As Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType) Implements IFuelUserComm.HourlyFuelUse
		Dim fuelUse As New Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType)
		For Each cp As CoolingPlant In Me
			fuelUse.AddDictionary(cp.HourlyFuelUse)
		Next
		Return fuelUse
	End Function

	Public Function ElectricPeakLoad() As MonthArrayOfTypicalWeek Implements IFuelUserComm.ElectricPeakLoad
		Dim kW As New MonthArrayOfTypicalWeek
		For Each cp As CoolingPlant In Me
			kW.Add(cp.ElectricPeakLoad)
		Next
		Return kW
	End Function

	Public Function AverageCoolingPlantEfficiency() As Single
		Dim load As Single = 0.0F
		Dim fuel As Single = 0.0F
           For Each cp As CoolingPlant In Me
               load += cp.AnnualLoadServed
               fuel += cp.AnnualFuel
           Next
           ' Total load served over total fuel, both in MMBtu, gives a load-weighted efficiency.
           ' With no fuel (no plants, or no calculation yet) it returns 0 instead of dividing by
           ' zero.
           Return IIf(fuel > 0, load / fuel, 0.0)
       End Function

   End Class
