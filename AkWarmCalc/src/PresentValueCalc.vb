''' <summary>
''' Present value of an annual amount over Life years, escalated by yearly library factors and
''' discounted at the library discount rate.
''' </summary>
<Serializable>
Public Class PresentValueCalc
    Private _DiscountRate As Single
    Private _EscalationFactors As List(Of AkWarmEnergyLibraryEntities.FuelEscalation)
    Private _FuelEscalationBaseYear As Short?
    Private _CO2CostBaseYear As Short?
    Private _StartingYear As Short

    Public Sub New(ByVal EnergyLibrary As AkWarmEnergyLibrary.EnergyLibrary, Optional ByVal StartingYear As Short = 0)
        ' The discount rate and both base years come from MiscellaneousInformation entry 1.
        _DiscountRate = EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.MiscellaneousInformation)(1).DiscountRate.Value
        _EscalationFactors = EnergyLibrary.GetEnergyLibraryObjectAll(Of AkWarmEnergyLibraryEntities.FuelEscalation)()
        _FuelEscalationBaseYear = EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.MiscellaneousInformation)(1).FuelEscalationBaseYear
        _CO2CostBaseYear = EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.MiscellaneousInformation)(1).CO2CostBaseYear
        _StartingYear = StartingYear
    End Sub

    Public Function FuelCost(ByVal FuelType As EnergyUtil.FuelType, Optional ByVal AnnualCost As Single = 1.0, Optional ByVal Life As Short = 30) As Single
        Return PVCalc(_FuelEscalationBaseYear, Function(x) FuelEscalationValue(x, FuelType), AnnualCost, Life)
    End Function

    Public Function CO2Cost(ByVal AnnualCO2lbs As Single, Optional ByVal Life As Short = 30) As Single
        If _CO2CostBaseYear IsNot Nothing Then
            ' Pounds to metric tonnes: 4,409.24 lb is 2 tonnes.
            Return PVCalc(_CO2CostBaseYear, Function(x) x.CO2Cost, CSng(AnnualCO2lbs / 2204.62), Life)
        End If
        ' With no CO2 base year there is no CO2 cost.
        Return 0
    End Function

    Public Function MaintenanceCost(Optional ByVal AnnualCost As Single = 1.0, Optional ByVal Life As Short = 30) As Single
        ' Assumes that inflation matches the discount rate
        Return PVCalc(_FuelEscalationBaseYear, Function(x) x.Maintenance, AnnualCost, Life)
    End Function

    Private Function PVCalc(ByVal BaseYear As Short?, ByVal Converter As Converter(Of AkWarmEnergyLibraryEntities.FuelEscalation, Single?), Optional ByVal AnnualAmount As Single = 1.0, Optional ByVal Life As Short = 30) As Single
        ' Life must be at least 1, since the first factor slot is read below.
        If AnnualAmount = 0 Then Return AnnualAmount
        Dim CalcStartYear As Short = _StartingYear
        ' Make sure that 1900 is minimum base year
        If CalcStartYear < 1900 Or BaseYear Is Nothing Then
            BaseYear = 0
            CalcStartYear = 0
        End If
        ' Array of factors to be applied for "Life" years
        Dim NomEsc(Life - 1) As Single?
        ' Array of Escalation factors. Make sure that "Life" includes inflation
        ' Years before the first valued one are dropped, so a series that starts later (CO2 costs at
        ' their own base year) begins at index 0.
        Dim mult As Single?() = _EscalationFactors.ConvertAll(Converter).SkipWhile(Function(x) Not x.HasValue).ToArray
        Dim valued As Single?() = mult.Where(Function(x) x.HasValue).ToArray
        ' Offset between base year and calculation start year
        Dim CalcOffset As Integer = Math.Max(CalcStartYear - CType(BaseYear, Short), 0)
        ' Offset between base year and first cost
        Dim BaseOffset As Integer = Math.Max(CType(BaseYear, Short) - CalcStartYear, 0)
        ' Transfer multipliers from mult to NomEsc array
        Dim MaxXfer As Integer = Math.Min(mult.Length - CalcOffset, Life - BaseOffset)
        ' Later entries without a value stay in mult as empty years, so offsets count every
        ' library year. E.g. base 2020, start 2023, Life 30 and 25 factors: mult(3..24) fills years 1 to
        ' 22, and the rest stay empty.
        If MaxXfer > 0 Then Array.Copy(mult, CalcOffset, NomEsc, BaseOffset, MaxXfer)
        ' Initialize cumulative past present value (PPV) and nominal multiplier (nm)
        Dim nm As Single = 1, PPV As Single = 0
        ' Set initial escalation (ie), which is the ratio of the 1st year multiplier to present value, ie the ratio to April in Fairbanks.
        Dim ie As Single = If(NomEsc(0).HasValue, NomEsc(0).Value,
                              If(valued.Length = 0, 1, If(CalcStartYear < BaseYear, valued(0).Value, valued(valued.GetUpperBound(0)).Value)))
        ' Apply factors to get PV of year Calc.StartYear dollar. (If PV period begins before base year,
        ' then the end of the base year multiplier is the first year nominal inflation multiplier is 1.)
        For Each m In NomEsc
            ' Each year is discounted at year end. At 3% with factor 1, two years give 1/1.03 +
            ' 1/1.0609, about 1.913.
            nm *= (1.0F + _DiscountRate)
            ' Empty years reuse the previous factor. The first one defaults to 1 when there are no
            ' factors, to the first valued factor when starting before the base year, and otherwise
            ' to the last valued factor.
            ie = If(m, ie)
            PPV += ie / nm
        Next
        Return AnnualAmount * PPV
    End Function

    ''' <summary>
    ''' District heating uses the mean of Oil1 and Coal. If either is missing the year yields
    ''' Nothing and is treated as an empty year.
    ''' </summary>
    Private Function FuelEscalationValue(ByVal AnnualEscalation As AkWarmEnergyLibraryEntities.FuelEscalation, ByVal FuelType As EnergyUtil.FuelType) As Single?
        Select Case FuelType
            Case Is = EnergyUtil.FuelType.Birch : Return AnnualEscalation.Birch
            Case Is = EnergyUtil.FuelType.Coal : Return AnnualEscalation.Coal
            Case Is = EnergyUtil.FuelType.Electric : Return AnnualEscalation.Electric
            Case Is = EnergyUtil.FuelType.Natural_Gas : Return AnnualEscalation.Gas
            Case Is = EnergyUtil.FuelType.Oil_No_1 : Return AnnualEscalation.Oil1
            Case Is = EnergyUtil.FuelType.Oil_No_2 : Return AnnualEscalation.Oil2
            Case Is = EnergyUtil.FuelType.Propane : Return AnnualEscalation.Propane
            Case Is = EnergyUtil.FuelType.Spruce : Return AnnualEscalation.Spruce
            Case Is = EnergyUtil.FuelType.HW_District
                Dim x1 As Single? = AnnualEscalation.Oil1
                Dim x2 As Single? = AnnualEscalation.Coal
                Dim x As Single? = x1 + x2
                Return x / 2.0F
            Case Is = EnergyUtil.FuelType.Steam_District
                Dim x1 As Single? = AnnualEscalation.Oil1
                Dim x2 As Single? = AnnualEscalation.Coal
                Dim x As Single? = x1 + x2
                Return x / 2.0F
            Case Is = EnergyUtil.FuelType.Wood_Pellets : Return AnnualEscalation.WoodPellets
            Case Else : Throw New ArgumentException("Invalid Fuel Type for Present Value Calculation")
        End Select
    End Function
End Class
