''' <summary>
''' Reports hourly fuel use keyed by end use and fuel type, plus electric peak load, as monthly
''' typical-week arrays.
''' </summary>
Public Interface IFuelUserComm

    Function HourlyFuelUse() As Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType)
    Function ElectricPeakLoad() As MonthArrayOfTypicalWeek

End Interface
