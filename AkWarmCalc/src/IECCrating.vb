' Builds a reference home and a proposed home from the user's home, runs the energy calculation on
' each, and compares their loads to decide whether the home qualifies for the heating tax credit.
' Rate drives the process: ReferenceHome works on a clone and replaces the envelope, air leakage,
' heating, cooling and hot-water inputs with fixed reference values. ProposedHome then clones the
' actual home and copies some values from the finished reference home, so the reference must be
' built first. DetermineLoads fills the shared mTaxCrLoad table, and the savings and pass
' properties read only that table.
Imports AkWarmCalc.SpaceHeaterList

''' <summary>
''' For Home Heating Tax Credit
''' </summary>
Public Class IECCrating

    '--------------------------------------------------------
#Region " Class  Members "


    ''' <summary>
    ''' Selects a row of mTaxCrLoad: the reference home's loads, the proposed home's raw loads, or
    ''' the proposed loads after fuel and efficiency normalization.
    ''' </summary>
    Public Enum TaxCrLoadType
        Reference
        Qualifying
        QualifyingNormalized
    End Enum

    ''' <summary>
    ''' Selects a column of mTaxCrLoad; DetermineLoads walks these values in declared order.
    ''' </summary>
    Public Enum TaxCrEndUse
        SpaceHeatingPrimary
        SpaceHeatingSecondary
        SpaceCooling
    End Enum

    '---------------------------
    ' Constants for Reference Home Construction
    '---------------------------
    Private Const U_FENESTRATION As Single = 0.35  ' U=0.35 ==> R-2.857
    Private Const U_SKYLIGHT As Single = 0.6
    Private Const U_CEILING As Single = 0.026      ' U=0.026 ==> R-38.46
    Private Const U_FRAME_WALL As Single = 0.057
    Private Const U_MASS_WALL As Single = 0.057
    Private Const U_FLOOR As Single = 0.033        ' U=0.033 ==> R-30.3
    Private Const U_BASEMENT_WALL As Single = 0.059
    Private Const U_CRAWL_WALL As Single = 0.065
    Private Const DOOR_AREA As Single = 40
    ''' <summary>
    ''' Starting reference window area as a fraction of conditioned floor area (living plus garage),
    ''' before the below-grade, common-wall and wall-area limits are applied.
    ''' </summary>
    Private Const GLAZING_FRAC As Single = 0.18
    Private Const GLAZING_SHGC As Single = 0.4
    ''' <summary>
    ''' The interior shade fractions are applied to the reference windows and to every proposed
    ''' window, so shading does not differ between the two models.
    ''' </summary>
    Private Const GLAZING_INTERIOR_SHADE_HEATING As Single = 0.85
    Private Const GLAZING_INTERIOR_SHADE_COOLING As Single = 0.7

    ''' <summary>
    ''' Used for the reference heating and cooling distribution, and as the factor in
    ''' DetermineLoads' fallback when the reference uses no fuel.
    ''' </summary>
    Private Const REF_DISTRIB_EFFIC As Single = 0.8

    '---------------------------
    ' Constants for Reference Home HVAC
    '---------------------------
    Private Const HEATING_SETPOINT As Single = 68
    Private Const COOLING_SETPOINT As Single = 78
    Private Const STD_FURNACE_GAS As Single = 0.78
    Private Const STD_BOILER_GAS As Single = 0.8
    Private Const STD_HEAT_PUMP_HSPF As Single = 7.7
    Public Const STD_AC_SEER As Single = 13
    Private Const STD_DHW_GAS As Single = 0.594   ' 40 gal tank EF=0.59, R-8, 80%RE
    Private Const STD_DHW_OIL As Single = 0.5292
    Private Const STD_DHW_ELEC As Single = 0.904 '40gal tank EF=0.904, R-12, 98% RE

    ''' <summary>
    ''' Compared with the rounded savings fractions, so a value of exactly 0.5 or 0.1 passes.
    ''' </summary>
    Public Const MIN_ENERGY_SAVINGS As Double = 0.5
    Public Const MIN_ENVELOPE_SAVINGS As Double = 0.1

    ''' <summary>
    ''' Loads indexed first by TaxCrLoadType, then by TaxCrEndUse; only DetermineLoads writes it, so
    ''' the savings properties have meaning only after Rate has run.
    ''' </summary>
    Private mTaxCrLoad As New SingleDictionary2Key(Of TaxCrLoadType, TaxCrEndUse)


#End Region  'Class Members
    '--------------------------------------------------------

    '--------------------------------------------------------
#Region "Public Methods"

    ''' <summary>
    ''' Both homes are derived from hm, and the proposed home needs the finished reference home, so
    ''' the order of the first two calls matters.
    ''' </summary>
    Public Sub Rate(ByVal hm As HomeInputs)

        Dim refHome As HomeInputs = ReferenceHome(hm)
        Dim proposedHome As HomeInputs = Me.ProposedHome(hm, refHome)
        Dim refCalc As New EnergyCalc
        Dim proCalc As New EnergyCalc

        ' Both models get identical Calculate flags, so differences in results come only from the
        ' inputs.
        refCalc.Calculate(refHome, False, False, False, True, False)
        proCalc.Calculate(proposedHome, False, False, False, True, False)
        DetermineLoads(refCalc, proCalc)

        ' Runs after the loads are stored, so a failure writing the files leaves the computed
        ' loads in place.
        WriteDebugData(hm, refHome, proposedHome)

    End Sub

    Public ReadOnly Property TaxCrLoad() As SingleDictionary2Key(Of TaxCrLoadType, TaxCrEndUse)
        Get
            Return mTaxCrLoad
        End Get
    End Property

    Public ReadOnly Property TotalSavingsFrac() As Double
        Get
            ' Example: normalized qualifying loads summing to 40 against a reference sum of 100
            ' give 1 - 0.4 = 0.6, rounded to four places, which passes the 0.5 minimum.
            Return Math.Round(1 - TaxCrLoad(TaxCrLoadType.QualifyingNormalized).Sum / TaxCrLoad(TaxCrLoadType.Reference).Sum, 4)
        End Get
    End Property


    Public ReadOnly Property EnvelopeSavingsFrac() As Double
        Get
            ' Uses the raw proposed loads, not the normalized ones, so this fraction reflects only
            ' differences in the loads themselves.
            Return Math.Round(1 - TaxCrLoad(TaxCrLoadType.Qualifying).Sum / TaxCrLoad(TaxCrLoadType.Reference).Sum, 4)
        End Get
    End Property

    Public ReadOnly Property TotalSavingsPass() As Boolean
        Get
            Return CBool(IIf(TotalSavingsFrac >= MIN_ENERGY_SAVINGS, True, False))
        End Get
    End Property

    Public ReadOnly Property EnvelopeSavingsPass() As Boolean
        Get
            Return CBool(IIf(EnvelopeSavingsFrac >= MIN_ENVELOPE_SAVINGS, True, False))
        End Get
    End Property

    Public ReadOnly Property Qualifies() As Boolean
        Get
            ' A home qualifies only when both the total and the envelope tests pass.
            Return CBool(IIf(TotalSavingsPass And EnvelopeSavingsPass, True, False))
        End Get
    End Property

#End Region 'Public Methods
    '--------------------------------------------------------

    '--------------------------------------------------------
#Region "Private Methods"

    ''' <summary>
    ''' Create the datastructure for the refrence home
    ''' </summary>
    ''' <param name="hm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ReferenceHome(ByVal hm As HomeInputs) As HomeInputs

        ' All later edits are made to the clone.
        Dim refHm As HomeInputs = CType(hm.Clone, HomeInputs)

        ' Remove any shell components that might distort the home
        refHm.ShellComponents.RemoveAll(Function(sh) sh.CompTypeID = ShellComponent.ShellCompType.External_Door)
        refHm.ShellComponents.RemoveAll(Function(sh) sh.CompTypeID = ShellComponent.ShellCompType.Garage_Door)

        ' Every existing exterior and garage door has just been removed, so the reference always
        ' has one door component of DOOR_AREA square feet.
        Dim refDoor As New Sh_ExternalDoor
        refDoor.IDname = "Reference Doors"
        With refDoor
            .Size.Expression = CStr(DOOR_AREA)
            .Temp = ShellComponent.IndoorTemp.Living_Space
            .SetComp1R(1 / U_FENESTRATION)
            .SetComp2R(-99)
            .UpdateTotalR()
            .RvaluesManuallySet = True
        End With
        refHm.ShellComponents.Add(DirectCast(refDoor, ShellComponent))

        ' Existing windows are replaced by two reference window components sized from floor area,
        ' not from the actual glazing.
        refHm.ShellComponents.RemoveAll(Function(sh) sh.CompTypeID = ShellComponent.ShellCompType.Window)

        ' Conditioned garage area counts toward floor area, so it also enlarges the reference
        ' window area and CFM50.
        Dim condFloorArea As Single = CSng(refHm.FloorArea.Value + refHm.GarageArea.Value)
        Dim fenAreaRefAboveGrade As Single = condFloorArea * GLAZING_FRAC

        '-----------------------
        ' Adjust window area of the reference home if any part of it is below grade.
        ' Can't use ShellList.TotalAreaBelowGrade, because that sums the area of all Walls.
        ' Not just the portion below grade. Also there is a bug that doesn't handle
        ' the case that a Wall is not entirely below grade.
        '-----------------------
        Dim totalBelowGrade As Single = 0
        For Each wallComp As ShellComponent In refHm.ShellComponents.FindAll(Function(sh) sh.CompTypeID = ShellComponent.ShellCompType.Below_grade_Wall)
            Dim belowComp As Sh_BelowWall = CType(wallComp, Sh_BelowWall)
            If belowComp.IsCrawlWall = False Then
                ' Only the buried part of each non-crawl wall counts: a 500 ft2 wall with
                ' AboveFraction 0.2 adds 400 ft2.
                totalBelowGrade += belowComp.GrossArea * (1 - belowComp.AboveFraction)
            End If
        Next

        Dim refAboveGradeWallArea As Single = refHm.ShellComponents.AboveGradeWallArea
        If totalBelowGrade > 0 Then
            ' Half the below-grade area is added to the denominator. Example: 360 ft2 of glazing,
            ' 1600 ft2 of above-grade wall and 400 ft2 below grade give 360 * 1600 / 1800 = 320
            ' ft2.
            fenAreaRefAboveGrade *= (refAboveGradeWallArea / (refAboveGradeWallArea + (0.5 * totalBelowGrade))) 'windows don't go below grade
        End If

        If refHm.CommonWallArea.Value > 0 Then

            Dim adjFac As Single = refAboveGradeWallArea / (refAboveGradeWallArea + refHm.CommonWallArea.Value)
            ' The common-wall reduction is limited to 0.56. Example: 1600 ft2 of exterior wall and
            ' 1400 ft2 of common wall give 0.533, raised to 0.56.
            If adjFac < 0.56 Then
                adjFac = 0.56F
            End If

            fenAreaRefAboveGrade *= adjFac
        End If

        ' Window area cannot exceed the above-grade wall area left after the reference door; this
        ' cap is applied last, after both reductions.
        fenAreaRefAboveGrade = CSng(Math.Min(fenAreaRefAboveGrade, refAboveGradeWallArea - DOOR_AREA))

        Dim refSouthWindow As New Sh_Window
        Dim refNonSouthWindow As New Sh_Window
        refSouthWindow.IDname = "Ref South Windows"
        refSouthWindow.Orientation = Sh_Window.SurfaceOrientation.South

        With refSouthWindow
            ' A quarter of the reference glazing faces south and three quarters face other
            ' directions; both components share the same U, SHGC, shading and interior shade
            ' values.
            .Size.Expression = Str(fenAreaRefAboveGrade * 0.25)
            .Temp = ShellComponent.IndoorTemp.Living_Space
            .Shading = Sh_Window.ExternalShading.Moderate
            .SetComp1R(1 / U_FENESTRATION)
            .SetComp2R(-99)
            .UpdateTotalR()
            .RvaluesManuallySet = True
            .SetSHGC(GLAZING_SHGC)
            .InteriorShadeFracHeating = GLAZING_INTERIOR_SHADE_HEATING
            .InteriorShadeFracCooling = GLAZING_INTERIOR_SHADE_COOLING
        End With

        refNonSouthWindow.IDname = "Ref Non-South Windows"
        refNonSouthWindow.Orientation = Sh_Window.SurfaceOrientation.Not_South

        With refNonSouthWindow
            .Size.Expression = Str(fenAreaRefAboveGrade * 0.75)
            .Temp = ShellComponent.IndoorTemp.Living_Space
            .Shading = Sh_Window.ExternalShading.Moderate
            .SetComp1R(1 / U_FENESTRATION)
            .SetComp2R(-99)
            .UpdateTotalR()
            .RvaluesManuallySet = True
            .SetSHGC(GLAZING_SHGC)
            .InteriorShadeFracHeating = GLAZING_INTERIOR_SHADE_HEATING
            .InteriorShadeFracCooling = GLAZING_INTERIOR_SHADE_COOLING
        End With

        refHm.ShellComponents.Add(DirectCast(refSouthWindow, ShellComponent))
        refHm.ShellComponents.Add(DirectCast(refNonSouthWindow, ShellComponent))

        Dim e As Integer
        Dim comp As ShellComponent

        ' Resets insulation on every remaining component; windows and the door added above fall
        ' through the Select and keep their values.
        For e = 0 To refHm.ShellComponents.Count - 1

            comp = DirectCast(refHm.ShellComponents(e), ShellComponent)

            Select Case comp.CompTypeID()
                Case ShellComponent.ShellCompType.Above_grade_Wall
                    comp.RvaluesManuallySet = True
                    comp.SetComp1R(1 / U_FRAME_WALL)
                    comp.SetComp2R(-99)
                    comp.UpdateTotalR()

                Case ShellComponent.ShellCompType.Below_grade_Wall
                    Dim belowComp As Sh_BelowWall = CType(comp, Sh_BelowWall)
                    belowComp.RvaluesManuallySet = True
                    ' Crawl-space walls and basement walls get different reference U-values.
                    belowComp.SetComp1R(CSng(1 / IIf(belowComp.IsCrawlWall, U_CRAWL_WALL, U_BASEMENT_WALL)))
                    belowComp.SetComp2R(-99)
                    belowComp.UpdateTotalR()

                Case ShellComponent.ShellCompType.Ceiling_with_Attic, ShellComponent.ShellCompType.Cathedral_Ceiling
                    comp.RvaluesManuallySet = True
                    comp.SetComp1R(1 / U_CEILING)
                    comp.SetComp2R(-99)
                    comp.UpdateTotalR()

                Case ShellComponent.ShellCompType.Above_grade_Floor, _
                     ShellComponent.ShellCompType.Below_grade_Floor_Perimeter, _
                     ShellComponent.ShellCompType.Below_grade_Floor_Center

                    ' Any floor type, including the below-grade perimeter and center floors,
                    ' becomes an above-grade floor of the same gross area at the reference
                    ' U-value.
                    Dim newFloor As New Sh_AboveFloor
                    With newFloor
                        .Size.Expression = CStr(comp.GrossArea)
                        .RvaluesManuallySet = True
                        .SetComp1R(CSng(1 / U_FLOOR))
                        .SetComp2R(-99)
                        .UpdateTotalR()
                    End With

                    ' The item is replaced in place, so the count and indexes stay stable and the
                    ' For loop stays valid.
                    refHm.ShellComponents.Item(e) = DirectCast(newFloor, ShellComponent)
            End Select

        Next

        ' Air leakage scales linearly with conditioned area; 2000 ft2 gives about 2650 CFM50.
        refHm.CFM50 = CSng(condFloorArea * 0.00048 * 2760.67)
        ' Keeps "no ventilation" when the home has none; otherwise uses the reference mechanical
        ' system type.
        refHm.VentilationSys.VentType = CType(IIf(hm.VentilationSys.VentType = VentilationSystem.VentilationType.None, VentilationSystem.VentilationType.None, _
                                     VentilationSystem.VentilationType.IECC_Ref_Mech), VentilationSystem.VentilationType)
        refHm.VentilationSys.IsControllable = True


        ' Reference home primary and secondary heating systems
        For i As Integer = 0 To 1

            ' Requires hm and the clone to have at least two space heaters, indexed 0 (primary)
            ' and 1 (secondary).
            refHm.SpaceHeaters(i).EfficManuallySet = True
            refHm.SpaceHeaters(i).Distribution.EfficManuallySet = True

            Select Case hm.SpaceHeaters(i).Fuel

                Case EnergyUtil.FuelType.None

                    refHm.SpaceHeaters(i).Fuel = EnergyUtil.FuelType.None

                Case EnergyUtil.FuelType.Electric

                    Dim weather As New Weather(hm.ReferenceCity)
                    Dim designTempF As Single = weather.HtDesignTemp
                    Dim copH As Single = CSng((0.1392 - 0.00846 * designTempF - 0.0001074 * designTempF * designTempF) + 0.1755599956512451)
                    Dim CC As Single = CSng(STD_HEAT_PUMP_HSPF * (1 - copH) / 3.413) 'converts hspf to cc
                    ' The plant efficiency is never allowed below 1.
                    If CC < 1 Then CC = 1 'extreme cold locations
                    With refHm.SpaceHeaters(i)
                        .Fuel = EnergyUtil.FuelType.Electric
                        .SetEfficiencyPlant(CC)
                        .SetAuxPowerPct(0)
                        .Distribution.SetEfficiency(REF_DISTRIB_EFFIC)
                    End With

                ' Every non-electric fuel, including wood and oil, gets a propane reference, with
                ' efficiency chosen by how the actual system distributes heat.
                Case Else

                    With refHm.SpaceHeaters(i)
                        .Fuel = EnergyUtil.FuelType.Propane
                        ' Hydronic distribution in the actual home selects the boiler efficiency
                        ' and a 0.5 aux power setting; any other distribution selects the furnace
                        ' values with 4.4.
                        If hm.SpaceHeaters(i).Distribution.DistribType = HtrDistribution.DistributionType.Hydronic Then
                            .SetEfficiencyPlant(STD_BOILER_GAS)
                            .SetAuxPowerPct(CSng(0.5))
                        Else
                            .SetEfficiencyPlant(STD_FURNACE_GAS)
                            .SetAuxPowerPct(CSng(4.4))
                        End If
                        .Distribution.SetEfficiency(REF_DISTRIB_EFFIC)
                    End With

            End Select
        Next

        ' Reference home cooling system
        refHm.CoolingSetpoint.SetpointTemp = COOLING_SETPOINT
        refHm.CoolingSetpoint.Setback = Setpoint.SetbackExtent.None
        refHm.CoolingSys.IsPresent = True
        refHm.CoolingSys.PlantSEER = STD_AC_SEER
        refHm.CoolingSys.Distribution.EfficManuallySet = True
        refHm.CoolingSys.Distribution.Efficiency = REF_DISTRIB_EFFIC

        ' Reference home domestic hot water
        With refHm.DHWheaters(0)
            .EfficManuallySet = True
            ' The reference water heater always has a tank, no heat pump and no blanket, is in
            ' conditioned space, and takes its efficiency from EFDefault.
            .EnergyFactor = 0
            .Output.HPType = Heater_out.HeatPumpType.None
            .Blanket = False
            .Location = DHWheater.DHWlocation.Conditioned
            .Output.HasTank = True

            Select Case hm.DHWheaters(0).Fuel

                Case EnergyUtil.FuelType.Electric

                    .Fuel = EnergyUtil.FuelType.Electric
                    .Output.EFDefault = STD_DHW_ELEC
                    .Output.TankR = 12
                    .Output.RecoveryEffic = 98
                Case EnergyUtil.FuelType.Natural_Gas, EnergyUtil.FuelType.Propane

                    .Fuel = EnergyUtil.FuelType.Propane
                    .Output.EFDefault = STD_DHW_GAS
                    .Output.TankR = 8
                    .Output.RecoveryEffic = 80
                ' Any other fuel, including no fuel, gets the oil reference heater.
                Case Else

                    .Fuel = EnergyUtil.FuelType.Oil_No_1
                    .Output.EFDefault = STD_DHW_OIL
                    .Output.TankR = 12
                    .Output.RecoveryEffic = 78

            End Select

        End With

        ' Both homes use the same heating setpoint with no setback, so thermostat settings do not
        ' affect the comparison.
        refHm.HtgSetpoint.SetpointTemp = HEATING_SETPOINT
        refHm.HtgSetpoint.Setback = Setpoint.SetbackExtent.None

        Return refHm

    End Function

    ''' <summary>
    ''' Setup the propose home. Same as actual home, except for change in heating
    ''' system distribution efficiency.
    ''' </summary>
    ''' <param name="hm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ProposedHome(ByVal hm As HomeInputs, refHm As HomeInputs) As HomeInputs

        ' Only the shading, leakage, distribution efficiency, cooling, hot water and setpoint
        ' inputs change; the envelope stays as entered.
        Dim propHm As HomeInputs = CType(hm.Clone, HomeInputs)

        ' Every actual window gets the same interior shade fractions as the reference windows.
        For Each comp As Sh_Window In propHm.ShellComponents.FindAll(Function(sh) sh.CompTypeID = ShellComponent.ShellCompType.Window)
            comp.InteriorShadeFracHeating = GLAZING_INTERIOR_SHADE_HEATING
            comp.InteriorShadeFracCooling = GLAZING_INTERIOR_SHADE_COOLING
        Next

        'cfm50 of "as-is"
        If propHm.EnBlowerTestOrEst = HomeInputs.EnergyACHsource.Estimated Then
            ' Estimated leakage is replaced by the reference value; measured blower-door results
            ' are kept.
            propHm.CFM50 = refHm.CFM50
        End If
        ' 50Pa estimated based on ref home construction

        '------------------------
        ' Heating system adjustments
        '------------------------
        Dim distr As New ThermalDistribution
        ' distr is reused, but all three of its inputs are set on each pass, so nothing carries
        ' over from the primary heater to the secondary.
        For i As Integer = 0 To 1
            Dim d As HtrDistribution = propHm.SpaceHeaters(i).Distribution
            distr.DistribType = d.DistribType
            ' Ducts or piping count as in conditioned space only when none of them is in
            ' unconditioned space.
            distr.InCondxSpace = CBool(IIf(d.LocationPctUnCondx > 0, False, True))
            distr.MeetsIECCreducedLeakage = d.MeetsIECCreducedLeakage
            d.EfficManuallySet = True
            d.SetEfficiency(distr.Efficiency)
        Next

        '------------------------
        ' Cooling system adjustments
        '------------------------
        propHm.CoolingSetpoint.SetpointTemp = 78
        propHm.CoolingSetpoint.Setback = Setpoint.SetbackExtent.None

        ' A home without cooling is given a clone of the reference cooling system, so cooling
        ' loads are compared on equal equipment.
        If propHm.CoolingSys.IsPresent = False Then
            propHm.CoolingSys = CType(refHm.CoolingSys.Clone, CoolingSystem)
        End If

        '------------------------
        ' DHW adjustments
        '------------------------
        If hm.DHWheaters(0).Fuel = EnergyUtil.FuelType.None Then
            ' With no water heater, the proposed home uses a clone of the reference heater.
            propHm.DHWheaters(0) = CType(refHm.DHWheaters(0).Clone, DHWheater)
        End If

        propHm.HtgSetpoint.SetpointTemp = HEATING_SETPOINT
        propHm.HtgSetpoint.Setback = Setpoint.SetbackExtent.None

        Return propHm

    End Function

    Private Sub DetermineLoads(ByVal refCalc As EnergyCalc, ByVal proCalc As EnergyCalc)

        ' Reads the homes back from the calculators, so the heater and cooling efficiencies used
        ' below are the ones those models ran with.
        Dim refHm As HomeInputs = refCalc.Home
        Dim proHm As HomeInputs = proCalc.Home
        Dim normRefLoad As Single
        Dim normQualLoad As Single
        Dim qualFuelEnergy As Single
        Dim refFuelEnergy As Single
        Dim qualEfficPlant As Single
        Dim refEfficPlant As Single

        ' Raw system loads are divided by 1,000,000 before storage; the Reference and Qualifying
        ' rows are filled before the loop, which reads the reference row.
        mTaxCrLoad(TaxCrLoadType.Reference)(TaxCrEndUse.SpaceHeatingPrimary) = CSng(refCalc.HtgSysLoad(HeaterUsage.Primary).TotalHourly / 1000000)
        mTaxCrLoad(TaxCrLoadType.Reference)(TaxCrEndUse.SpaceHeatingSecondary) = CSng(refCalc.HtgSysLoad(HeaterUsage.Secondary).TotalHourly / 1000000)
        mTaxCrLoad(TaxCrLoadType.Reference)(TaxCrEndUse.SpaceCooling) = CSng(refCalc.CoolingLoad.TotalHourly / 1000000)

        mTaxCrLoad(TaxCrLoadType.Qualifying)(TaxCrEndUse.SpaceHeatingPrimary) = CSng(proCalc.HtgSysLoad(HeaterUsage.Primary).TotalHourly / 1000000)
        mTaxCrLoad(TaxCrLoadType.Qualifying)(TaxCrEndUse.SpaceHeatingSecondary) = CSng(proCalc.HtgSysLoad(HeaterUsage.Secondary).TotalHourly / 1000000)
        mTaxCrLoad(TaxCrLoadType.Qualifying)(TaxCrEndUse.SpaceCooling) = CSng(proCalc.CoolingLoad.TotalHourly / 1000000)

        ' normRefLoad, normQualLoad and the fuel and efficiency variables are shared across
        ' passes; both branches set all of them before the formula below uses them.
        For Each endUse As TaxCrEndUse In [Enum].GetValues(GetType(TaxCrEndUse))

            Select Case endUse

                Case TaxCrEndUse.SpaceHeatingPrimary, TaxCrEndUse.SpaceHeatingSecondary

                    ' Calculate normalized qualifying system load for this system
                    Dim heatSys As SpaceHeaterList.HeaterUsage = CType(IIf(endUse = TaxCrEndUse.SpaceHeatingPrimary, _
                                                             HeaterUsage.Primary, HeaterUsage.Secondary),  _
                                                              SpaceHeaterList.HeaterUsage)

                    ' Get the equipment types for the two models
                    Dim qualHtr As Heater = proHm.SpaceHeaters.Item(heatSys)
                    Dim refHtr As Heater = refHm.SpaceHeaters.Item(heatSys)

                    DetermineNormalizationCoefficients(endUse, qualHtr.Fuel, normRefLoad, normQualLoad)

                    ' Find the fuel used by this system
                    qualFuelEnergy = proCalc.SpaceFuelDetail.Item(heatSys).Sum()
                    refFuelEnergy = refCalc.SpaceFuelDetail.Item(heatSys).Sum()

                    ' the plant efficiency will be used to normalize the qualifying fuel energy
                    Select Case qualHtr.Fuel

                        ' A system with no fuel uses a factor of 1 instead of dividing by its
                        ' efficiency.
                        Case EnergyUtil.FuelType.None, EnergyUtil.FuelType.Missing
                            qualEfficPlant = 1
                            refEfficPlant = 1
                        Case Else
                            qualEfficPlant = CSng(1 / qualHtr.EfficiencyPlant)
                            refEfficPlant = CSng(1 / refHtr.EfficiencyPlant)
                    End Select

                Case TaxCrEndUse.SpaceCooling

                    ' Cooling always takes the electric coefficients, whatever the home's fuels
                    ' are.
                    DetermineNormalizationCoefficients(endUse, EnergyUtil.FuelType.Electric, normRefLoad, normQualLoad)

                    ' Find the fuel used by this system
                    qualFuelEnergy = proCalc.CoolingFuel.Sum()
                    refFuelEnergy = refCalc.CoolingFuel.Sum()

                    qualEfficPlant = CSng(1 / proHm.CoolingSys.EfficiencyPlant)
                    refEfficPlant = CSng(1 / refHm.CoolingSys.EfficiencyPlant)
            End Select

            Dim refLoad As Single = mTaxCrLoad(TaxCrLoadType.Reference)(endUse)

            ' When the offset b is 0, qualEfficPlant cancels and this reduces to a *
            ' qualFuelEnergy * refEfficPlant; for example, with a = 3.809 and refEfficPlant 0.5
            ' for cooling, 10 units of fuel give 19.045.
            Dim qualLoad As Single = ((normRefLoad * qualEfficPlant - normQualLoad) *  _
                                     (qualFuelEnergy * refEfficPlant)) /  _
                                     qualEfficPlant    'in MMBtu

            ' With reference fuel use, the qualifying load is scaled by the reference load per
            ' unit of reference fuel. Without it, qualLoad is multiplied by REF_DISTRIB_EFFIC and
            ' divided by refEfficPlant. Otherwise it is zero.
            If refFuelEnergy > 0 Then
                mTaxCrLoad(TaxCrLoadType.QualifyingNormalized)(endUse) = refLoad * (qualLoad / refFuelEnergy)
            ElseIf qualLoad > 0 Then
                mTaxCrLoad(TaxCrLoadType.QualifyingNormalized)(endUse) = qualLoad * REF_DISTRIB_EFFIC / refEfficPlant
            Else
                mTaxCrLoad(TaxCrLoadType.QualifyingNormalized)(endUse) = 0
            End If

        Next

    End Sub

    ''' <summary>
    ''' Returns the pair through ByRef a and b; every TaxCrEndUse value is covered, so both outputs
    ''' are always assigned.
    ''' </summary>
    Private Sub DetermineNormalizationCoefficients(ByVal endUse As TaxCrEndUse, ByVal fuel As EnergyUtil.FuelType, _
                                                   ByRef a As Single, ByRef b As Single)

        Select Case endUse

            Case TaxCrEndUse.SpaceHeatingPrimary, TaxCrEndUse.SpaceHeatingSecondary
                Select Case fuel

                    Case EnergyUtil.FuelType.Electric, EnergyUtil.FuelType.Special_Hydro

                        a = 2.2561
                        b = 0

                    Case EnergyUtil.FuelType.Wood_Pellets, _
                         EnergyUtil.FuelType.Birch, _
                         EnergyUtil.FuelType.Spruce

                        a = 0.885
                        b = 0.4047

                    Case Else

                        a = 1.0943
                        b = 0.403

                End Select

            ' The fuel argument is ignored for cooling.
            Case TaxCrEndUse.SpaceCooling
                a = 3.809
                b = 0
        End Select
    End Sub

    ''' <summary>
    ''' Each call overwrites the three text files in the application directory.
    ''' </summary>
    Private Sub WriteDebugData(ByVal actualHm As HomeInputs, ByVal refHm As HomeInputs, ByVal proHm As HomeInputs)

        WriteOneFile(actualHm, "ActualHome.txt")
        WriteOneFile(refHm, "ReferenceHome.txt")
        WriteOneFile(proHm, "ProposedHome.txt")

    End Sub

    Private Sub WriteOneFile(ByVal hm As HomeInputs, ByVal fileName As String)

        Dim sb As New System.Text.StringBuilder

        sb.AppendLine("Home Address: " & hm.HomeAddr)
        sb.AppendLine("Home City: " & hm.HomeCity)
        sb.AppendLine()
        sb.AppendLine("Living Floor Area: " & CStr(hm.FloorArea.Value) & " ft2")
        sb.AppendLine("Condx Garage Floor Area: " & CStr(hm.GarageArea.Value) & " ft2")
        sb.AppendLine()
        sb.AppendLine("50 Pa Air Leakage: " & Format(hm.CFM50, "0") & " cfm")
        sb.AppendLine("Leakage Data Source: " & hm.EnBlowerTestOrEst.ToString("G"))
        sb.AppendLine()
        sb.AppendLine(hm.VentilationSys.Description)

        sb.AppendLine("Setpoints")
        sb.AppendLine("  Heating: " & CStr(hm.HtgSetpoint.SetpointTemp) & " F")
        sb.AppendLine("  Cooling: " & CStr(hm.CoolingSetpoint.SetpointTemp) & " F")
        sb.AppendLine()

        sb.AppendLine("--Primary Heating System")
        sb.AppendLine(hm.SpaceHeaters(0).Description)

        sb.AppendLine("--Secondary Heating System")
        sb.AppendLine(hm.SpaceHeaters(1).Description)

        sb.AppendLine("--Cooling System")
        sb.AppendLine(hm.CoolingSys.Description)

        sb.AppendLine("--Domestic Hot Water Heater")
        ' Recalculates the water heater using the primary heater's plant efficiency before reading
        ' its description, which changes the state of the home passed in.
        hm.DHWheaters(0).Calculate(hm.SpaceHeaters(0).EfficiencyPlant)
        sb.AppendLine(hm.DHWheaters(0).Description)

        sb.AppendLine("--Shell Components")
        sb.AppendLine(hm.ShellComponents.ListComponents)

        ' StreamWriter with a path replaces an existing file of that name, and Using closes it
        ' even if Write throws.
        Using sw As IO.StreamWriter = New IO.StreamWriter(IO.Path.Combine((My.Application.Info.DirectoryPath), fileName))
            sw.Write(sb.ToString)
        End Using

    End Sub

#End Region 'Private Methods
    '--------------------------------------------------------

End Class 'Class IECCrating
