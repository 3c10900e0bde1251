Imports System.Math
Imports DataAttributes
Imports AkWarmEnergyLibrary

<Serializable>
Public Class DHWstorageList
	Inherits List(Of DHWstorage)

	''' <summary>
	''' Calculates the total heat loss from all of the water storage units.
	''' </summary>
	Public Function HourlyHeatLoss(ByVal WaterTemp As Single, ByVal SpaceTemp As Single) As Single
		Dim heatLoss As Single = 0.0F
		For Each st As DHWstorage In Me
			heatLoss += st.HourlyHeatLoss(WaterTemp, SpaceTemp)
		Next
		Return heatLoss
	End Function

	Public Function HourlySensibleHeatGain(ByVal WaterTemp As Single) As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
		Dim MySensibleTable As New MonthArrayOfTypicalWeek
		For Each st As DHWstorage In Me
			If st.InCondxSpace Then
				Dim tmp As New MonthArrayOfTypicalWeek
				' Only tanks in conditioned space count. The space is fixed at 70 °F, the rate
				' is the same every hour, and all of it goes to the perimeter zone.
				tmp.SetAllValues(st.HourlyHeatLoss(WaterTemp, 70))
				MySensibleTable.Add(tmp)
			End If
		Next
		Return New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum) From {{EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone, MySensibleTable}}
	End Function

End Class

<Serializable>
Public Class DHWstorage
	Inherits SmartObject
	''' <summary>
	''' This is a user-defined description of the storage unit.
	''' </summary>
	<NotZeroLengthAttribute(Message:="Please enter a Description of this DHW Storage Tank.")> _
	Public Property Description() As String = ""

	<ValidNumberRangeAttribute(1.0, 5000.0, Message:="Please enter the quantity, 1 or more, of these Storage Tanks.")> _
	Public Property NumberOfUnits() As Integer = 1

	''' <summary>
	''' The stated number of gallons of storage in one tank.
	''' </summary>
	''' <value></value>
	''' <remarks></remarks>
	<PositiveAttribute(Message:="Please enter the number of Gallons of Storage for one Tank.")> _
	Public Property StorageSize() As Single = 0.0F

	<NonNegativeAttribute(Message:="Please enter a non-negative value for the R-value of the insulation on the tank.")> _
	Public Property InsulationRvalue() As Single = 0.0F

	Public Property InCondxSpace As Boolean = False

	''' <summary>
	''' Estimates the total surface area for the water storage tank.
	''' </summary>
	Public Function EstimatedSurfaceArea() As Single
		' Gallons to cubic feet, at 7.481 gallons per cubic foot.
		Dim tankVolume As Single = StorageSize / 7.481F 'ft3
		Dim radius As Single = 2 / 3
		Dim tankHeight As Single
		' Starting from an 8-inch radius, the radius grows an inch at a time until tankHeight is at
		' most 6 and at most 5 radii. A 50-gallon tank (6.68 ft³) stops at 10 inches with tankHeight
		' about 3.06. Zero gallons keeps the starting radius.
		While True
			tankHeight = tankVolume / (PI * radius ^ 2)
			If tankHeight > 6 Or tankHeight / radius > 5 Then
				radius += 1 / 12
			Else
				Exit While
			End If
		End While
		' Insulation is taken as R-5 per inch, so R-10 adds 2 inches.
		Dim t As Single = InsulationRvalue / 5 / 12 'insulation thickness ft
		radius += t / 2
		tankHeight += t
		' The side of a cylinder plus its two ends.
		Return 2 * PI * radius * (radius + tankHeight)
	End Function

	Public Function HourlyHeatLoss(ByVal WaterTemp As Single, ByVal SpaceTemp As Single) As Single
		Dim R As Single = InsulationRvalue + EnergyUtil.MovingAirFilmR(0.0F)
		' Negative when the space is warmer than the water.
		Return NumberOfUnits * EstimatedSurfaceArea() * (WaterTemp - SpaceTemp) / R
	End Function

End Class
