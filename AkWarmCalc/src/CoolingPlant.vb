' Models one cooling plant. Its efficiency entry is checked against a range that depends on how
' the efficiency is stated. Calculate turns the plant's share of the monthly cooling distribution
' load into electric use, annual totals and peak demand, and the ID is the key that selects that
' share. Calculate rebuilds every result field each time, so the getters reflect only the latest
' call.
Imports AkWarmCalc.EnergyCalcComm
Imports AkWarmEnergyLibrary
Imports AkWarmCalc.EnergyUtil
Imports DataAttributes

<Serializable>
Public Class CoolingPlant
	Inherits SmartObject
	Implements IFuelUserComm

	''' <summary>
	''' Ways of stating the cooling efficiency
	''' </summary>
	Public Enum CoolingEfficType
		SEER
		kW_per_Ton
		COP
	End Enum

	Public Property ID As Integer = 0

	<NotZeroLengthAttribute(Message:="Please enter a Description for the Cooling Plant.")>
	Public Property Description As String = ""

	Public Property TransferMedium As HeatPlant.HeatTransferMedium = HeatPlant.HeatTransferMedium.Air

	<PositiveAttribute(Message:="Please enter the size of the Cooling Plant in Tons.")>
	Public Property CoolingTons As Single = 0.0F

	Public Property CoolEfficType As CoolingEfficType = CoolingEfficType.SEER

	Public Property CoolingEfficiency As Single = 0.0F

	<ValidNumberRangeAttribute(1940.0, 2100.0, Message:="Please enter a valid Year that the Cooling Plant was Manufactured.")>
	Public Property YearManufactured As Integer = Year(Now) - 10

	Public Property Notes As String = ""

	Public Property NameplateInfo As String = ""

	<CheckDataAttribute()>
	Public Sub ValidateData(ByVal msgs As MessageList)
		' The limits are stated in SEER terms and converted for the other types. COP divides each
		' limit by 3.413, giving about 1.17 to 23.44. kW per ton inverts them as 12 / SEER, so the
		' bounds swap and become 0.15 to 3.00.
		Dim minEffic As Single = 4.0F
		Dim maxEffic As Single = 80.0F
		If CoolEfficType = CoolingEfficType.COP Then
			minEffic = CSng(minEffic / 3.413)
			maxEffic = CSng(maxEffic / 3.413)
		ElseIf CoolEfficType = CoolingEfficType.kW_per_Ton Then
			Dim oldMin As Single = minEffic
			minEffic = CSng(12.0 / maxEffic)
			maxEffic = CSng(12.0 / oldMin)
		End If
		If CoolingEfficiency < minEffic Or CoolingEfficiency > maxEffic Then
			msgs.AddMessage("CoolingEfficiency", String.Format("The cooling efficiency entry must be between {0:0.00} and {1:0.00}.", minEffic, maxEffic), _
							True, ValidationMessage.SeverityLevel.Warning)
		End If
	End Sub

	Public Sub Calculate(spaceDistribution As DistributionList, DistHeatGainAdjMult As MonthArray)

           ' Results are cleared first so that a repeated call replaces the previous totals
           ' instead of adding to them. Only the Space_Cooling/Electric entry is recreated.
           _HourlyFuelUse.Clear()
           _HourlyFuelUse(EndUses.Space_Cooling) = New DictionaryOfMonthArrayOfTypicalWeek(Of FuelType)
           _HourlyFuelUse(EndUses.Space_Cooling)(FuelType.Electric) = New MonthArrayOfTypicalWeek
           _ElectricPeakLoad.SetAllValues(0.0F)
           _AnnualLoadServed = 0.0F
           _AnnualFuel = 0.0F

           ' This value is used as a divisor that turns the cooling load rate into an electric
           ' input rate. A SEER of 12 gives 12000 / BtuPerUnit, and 1.0 kW per ton gives the same
           ' 12000 / BtuPerUnit. A COP is used unchanged.
           Dim kWperTon As Single
           Select Case CoolEfficType
               Case CoolingEfficType.COP
                   kWperTon = CoolingEfficiency
               Case CoolingEfficType.SEER
                   kWperTon = CoolingEfficiency * 1000.0 / FuelData(FuelType.Electric).BtuPerUnit
               Case CoolingEfficType.kW_per_Ton
                   kWperTon = 12000 / (CoolingEfficiency * FuelData(FuelType.Electric).BtuPerUnit)
           End Select
           ' The plant's monthly average load is looked up by ID and scaled month by month by the
           ' distribution heat-gain multiplier.
           Dim cooling As MonthArray = spaceDistribution.MonthlyCoolingPlantLoad(ID)
           cooling.MultiplyArray(DistHeatGainAdjMult)

           For mo As Integer = 1 To 12
               ' The average input rate for the month is multiplied by the month's hours for the
               ' annual MMBtu total. It is also spread flat over every hour of the typical week.
               Dim fuelRate As Double = cooling(mo) / kWperTon

               _AnnualLoadServed += cooling(mo) * MonthArray.HoursInMonth(mo) / 1000000.0F '-- Convert to MMBtu per year -
               _AnnualFuel += fuelRate * MonthArray.HoursInMonth(mo) / 1000000.0F '-- Convert to MMBtu per year -
               _HourlyFuelUse(EndUses.Space_Cooling)(FuelType.Electric)(mo).SetAllValues(fuelRate)
               ' Peak demand is based on full capacity (tons × 12000 Btu/h), not on the average
               ' load. For a 3-ton plant (36000 Btu/h), a load of 360 Btu/h or more (1%) sets the
               ' peak to full capacity over the ratio. Any smaller positive load sets half of
               ' that, and zero load gives zero.
               Dim btuRate As Single = CSng(CoolingTons * 12000)
               If cooling(mo) / btuRate >= 0.01 Then
                   _ElectricPeakLoad(mo).SetAllValues(btuRate / kWperTon)
               ElseIf cooling(mo) / btuRate > 0 Then
                   _ElectricPeakLoad(mo).SetAllValues(0.5 * btuRate / kWperTon)
               Else
                   _ElectricPeakLoad(mo).SetAllValues(0.0F)
               End If
           Next

       End Sub

	''' <summary>
	''' Returns a dictionary organized as dictionary(endUse)(fuelType)(month).
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function HourlyFuelUse() As Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType) Implements IFuelUserComm.HourlyFuelUse
		' Returns the same dictionary object that Calculate clears and refills.
		Return _HourlyFuelUse
	End Function
	Private _HourlyFuelUse As _
		New Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType)

	Public Function ElectricPeakLoad() As MonthArrayOfTypicalWeek Implements IFuelUserComm.ElectricPeakLoad
		Return _ElectricPeakLoad
	End Function
	Private _ElectricPeakLoad As New MonthArrayOfTypicalWeek

	Public Function AnnualLoadServed() As Single
		Return _AnnualLoadServed
	End Function
	Private _AnnualLoadServed As Single

	Public Function AnnualFuel() As Single
		Return _AnnualFuel
	End Function
	Private _AnnualFuel As Single

   End Class
