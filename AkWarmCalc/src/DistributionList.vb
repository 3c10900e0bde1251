' Aggregates a list of distribution systems. Calculate passes the same whole-building monthly
' loads to every member, and each member applies its own served percentage, so the list does no
' splitting itself. The query methods add up the members' cached results per month, per end use
' and fuel, or per equipment location, so Calculate must run before them. The two
' average-efficiency methods depend only on the members' inputs and need no Calculate.
Imports AkWarmCalc.EnergyUtil
Imports AkWarmCalc
Imports AkWarmCalc.EnergyCalcComm

<Serializable()> Public Class DistributionList
    Inherits List(Of Distribution)
    Implements IFuelUserComm
    Implements IHeatProducer


    Public Sub Calculate(heatLoad As MonthArray, coolLoad As MonthArray)
        For Each curDistribution As Distribution In Me
            curDistribution.Calculate(heatLoad, coolLoad)
        Next
    End Sub

    ''' <summary>
    ''' PlantID is passed straight through to each member, so -99 sums all plants across all
    ''' systems, and a plant absent from a member contributes zero.
    ''' </summary>
    Public Function MonthlyHeatingPlantLoad(Optional ByVal PlantID As Integer = -99) As MonthArray
        Dim myVal As New MonthArray(True)
        For Each curDistribution As Distribution In Me
            myVal.AddArray(curDistribution.MonthlyHeatingPlantLoad(PlantID))
        Next
        Return myVal
    End Function

    Public Function MonthlyCoolingPlantLoad(Optional ByVal PlantID As Integer = -99) As MonthArray
        Dim myVal As New MonthArray(True)

        For Each curDistribution As Distribution In Me
            myVal.AddArray(curDistribution.MonthlyCoolingPlantLoad(PlantID))
        Next
        Return myVal
    End Function

    Public Function HourlyFuelUse() As Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType) Implements IFuelUserComm.HourlyFuelUse
        Dim myVal As New Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType)
        For Each curDistribution As Distribution In Me
            myVal.AddDictionary(curDistribution.HourlyFuelUse)
        Next
        Return myVal
    End Function

    Public Function ElectricPeakLoad() As MonthArrayOfTypicalWeek Implements IFuelUserComm.ElectricPeakLoad
        Dim myVal As New MonthArrayOfTypicalWeek
        For Each curDistribution As Distribution In Me
            myVal.Add(curDistribution.ElectricPeakLoad)
        Next
        Return myVal
    End Function

    Public Function HourlyLatentHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum) Implements IHeatProducer.HourlyLatentHeatGain
        Dim myVal As New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
        For Each curDist As Distribution In Me
            myVal.AddDictionary(curDist.HourlyLatentHeatGain())
        Next
        Return myVal
    End Function

    Public Function HourlySensibleHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum) Implements IHeatProducer.HourlySensibleHeatGain
        Dim myVal As New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
        For Each curDist As Distribution In Me
            myVal.AddDictionary(curDist.HourlySensibleHeatGain())
        Next
        Return myVal
    End Function
    ''' <summary>
    ''' Returns a load-weighted average as a fraction, not a percent. For example, two systems each
    ''' serving 50% at 100% and 80% give 100 / (50 + 62.5) ≈ 0.889.
    ''' </summary>
    Public Function AverageHeatingDistribEffic() As Single
        Dim sumWeightedOutput As Single = 0
        Dim sumWeightedInput As Single = 0
        For Each curDist As Distribution In Me
            sumWeightedOutput += curDist.HeatLoadServedPct
            sumWeightedInput += curDist.HeatLoadServedPct / (curDist.DeliveryEfficiency / 100)
        Next
        ' Returns 0 for an empty list or when no member serves any heating, which avoids dividing
        ' by zero.
        Return IIf(sumWeightedInput > 0, sumWeightedOutput / sumWeightedInput, 0)
    End Function

    Public Function AverageCoolingDistribEffic() As Single
        Dim sumWeightedOutput As Single = 0
        Dim sumWeightedInput As Single = 0
        For Each curDist As Distribution In Me
            sumWeightedOutput += curDist.CoolLoadServedPct
            sumWeightedInput += curDist.CoolLoadServedPct / (curDist.DeliveryEfficiency / 100)
        Next
        ' Same weighting as heating, using CoolLoadServedPct, and 0 when no cooling is served.
        Return IIf(sumWeightedInput > 0, sumWeightedOutput / sumWeightedInput, 0)
    End Function

End Class
