Imports DataAttributes

''' <summary>
''' A list of heat plants whose IDs tie each plant to its loads in the distribution, DHW and
''' other-load lookups.
''' </summary>
<Serializable()> _
Public Class HeatPlantList
    Inherits List(Of HeatPlant)
    Implements IFuelUserComm


    ''' <summary>
    ''' Add one new Plant to the list. Assign ID to one more than the highest ID in list
    ''' </summary>
    ''' <returns>The new HeatPlant object, to allow object initializer</returns>
    ''' <remarks></remarks>
    Public Function AddNewPlant() As HeatPlant
        ' Starting at -1 makes the first plant in an empty list ID 0. IDs of removed plants
        ' below the maximum are not reused; for example, IDs 0 and 2 give a new ID of 3.
        Dim maxID As Integer = -1
        For Each hp In Me
            If hp.ID > maxID Then
                maxID = hp.ID
            End If
        Next

        Dim newHp = New HeatPlant
        newHp.ID = maxID + 1
        Me.Add(newHp)

        Return newHp
    End Function

    ''' <summary>
    ''' Perform all appropriate calculations for each HeatPlant that is part of this HVACsystem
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
        ' Every plant gets the same inputs and picks out its own share by ID.
        For Each hp In Me
            hp.Calculate(spaceDistribution, DHWsys, DistHeatGainAdjMult, otherLoads, evalType)
        Next
    End Sub
    ''' <summary>
    ''' Return the combined hourly fuel use of all HeatPlants in this list
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function HourlyFuelUse() As Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType) Implements IFuelUserComm.HourlyFuelUse
        ' Sums each plant's last calculated results, so call Calculate first.
        Dim total = New Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType)()
        For Each hp In Me
            total.AddDictionary(hp.HourlyFuelUse())
        Next

        Return total
    End Function

    ''' <summary>
    ''' Return the combined electric peak load of all HeatPlants in this list
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ElectricPeakLoad() As MonthArrayOfTypicalWeek Implements IFuelUserComm.ElectricPeakLoad
        Dim total = New MonthArrayOfTypicalWeek()
        For Each hp In Me
            total.Add(hp.ElectricPeakLoad())
        Next

        Return total
    End Function

    ''' <summary>
    ''' Return the average heating plant efficiency for all HeatPlants in this list
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function AverageHeatingPlantEfficiency() As Single
        ' Returns a fraction, not a percent. For example, 80 MMBtu served on 100 MMBtu of fuel
        ' gives 0.8.
        Dim loadServed = 0.0F
        Dim fuel = 0.0F
        For Each hp In Me
            loadServed += hp.AnnualNetLoadServed
            fuel = fuel + hp.AnnualFuel()
        Next

        ' IIf evaluates both branches. With zero fuel the Single division gives Infinity or
        ' NaN without throwing, that value is thrown away, and 0 is returned.
        Return CSng(IIf(fuel > 0, loadServed / fuel, 0))
    End Function
End Class
