' Runs a monthly energy simulation of a building and turns the results into annual costs, fuel use
' and report summaries. Calculate is the entry point. It recalculates the building inputs, loads
' weather, and collects hourly sensible and latent gains and fuel use from every load. It then
' derives infiltration, UA, gross loss, useful internal and solar gains and net heating and
' cooling loads, and passes these to the distribution, heating plant and cooling plant
' calculations before fuel is priced. The results sit in private fields that ShellLoss,
' CostByComponent, DesignHeatLoss and CreateEnergyResults read, so those need a prior Calculate.
' Some helper functions also write shared fields as a side effect (_InternalUtiliz, _SolarUtiliz,
' _FracOfHoursWithCooling), and later steps read those fields.
Imports System.Math

<Serializable()> Public Class EnergyCalcComm
Inherits SmartObject
Implements IEnergyCalculator


    ''' <summary>
    ''' Multiplies the weather wind factor and the site wind multiplier before that product goes to
    ''' the shell UA summary and to the heating-season solar area in Calculate.
    ''' </summary>
    Const SITE_SURFACE_MULT = 0.75F

#Region " Declarations "

#Region "Enumerations"

    Public Enum LossType
        Floor
        Wall_and_Door
        Window
        Ceiling
        Air_Exchange
        Heating_System
        DHW
        Lights_and_Appliances
        Cooling
    End Enum

    ''' <summary>
    ''' Keys passed to FuelSummary's cost and fuel-use queries. CostByComponent groups them, so
    ''' Snowmelt through Other all land in its Other total.
    ''' </summary>
    Public Enum EndUses
        Space_Heating
        Space_Cooling
        <DataAttributes.EnumDescriptionAttribute("Water Heating")> DHW
        Ventilation_Fans
        Cooking
        Clothes_Drying
        Lighting
        Refrigeration
        Other_Electrical
        Service_Fees
        Snowmelt
        Raw_Water_Heat_Add
        Water_Circulation_Heat
        Tank_Heat
        Swimming_Pool
        Other
    End Enum

#End Region

#Region "Properties"

    ''' <summary>
    ''' Set by Calculate(bldg) and read by almost every method. CloneNoImages briefly changes its
    ''' ImageLinks.
    ''' </summary>
    Private _Bldg As BuildingInputs

    Public Property Building() As BuildingInputs
        Get
            Return _Bldg
        End Get
        Set(ByVal Value As BuildingInputs)
            _Bldg = Value
        End Set
    End Property

#Region "Component Properties"

#Region "  Weather Properties"

    ''' <summary>
    ''' Starts at -99 so the first GetWeather call loads weather, unless the requested city ID is
    ''' itself -99.
    ''' </summary>
    Private _WxCityID As Integer = -99
    ''' <summary>
    ''' Cached weather for _WxCityID, replaced only when the reference city changes.
    ''' </summary>
    Private _Wx As Weather
    ''' <summary>
    ''' Site wind multiplier from AirLeakageInfo. Calculate folds it into the wind factors for both
    ''' shell UA and solar area.
    ''' </summary>
    Private _WindMult As Single


    Public ReadOnly Property Wx() As Weather
        Get
            Return _Wx
        End Get
    End Property


#End Region

#Region "  Heat Gain/Loss Properties "

    ''' <summary>
    ''' Typical-week hourly sensible gains per equipment location, summed over every heat producer
    ''' by AddToHeatGain. Calculate starts a new dictionary each run so that repeated runs do not
    ''' pile gains on top of each other.
    ''' </summary>
    Private _HeatGainSensible As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
    ''' <summary>
    ''' Only producers added with includeLatent True contribute here; in Calculate these are the
    ''' space list and cooking.
    ''' </summary>
    Private _HeatGainLatent As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)

    Public ReadOnly Property HeatGainSensible() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
        Get
            Return _HeatGainSensible
        End Get
    End Property
    Public ReadOnly Property HeatGainLatent() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
        Get
            Return _HeatGainLatent
        End Get
    End Property

    ''' <summary>
    ''' Merges a producer's hourly gain dictionaries into the running totals. Passing False leaves
    ''' that producer's latent gain out of the cooling calculation.
    ''' </summary>
    Private Sub AddToHeatGain(heatProducer As IHeatProducer, Optional includeLatent As Boolean = True)
        _HeatGainSensible.AddDictionary(heatProducer.HourlySensibleHeatGain())
        If includeLatent Then
            _HeatGainLatent.AddDictionary(heatProducer.HourlyLatentHeatGain())
        End If
    End Sub

#End Region

#Region "  Fuel Summary Properties"

    ''' <summary>
    ''' Created once and reused. Calculate empties it with ClearFuel before any load adds fuel.
    ''' </summary>
    Private _FuelSummary As New BuildingEnergyUse

    Public ReadOnly Property FuelSummary() As BuildingEnergyUse
        Get
            Return _FuelSummary
        End Get
    End Property

    ''' <summary>
    ''' Present value of the fuel summary's costs over the given life in years, computed by
    ''' FuelSummary.PV.
    ''' </summary>
    Public Function EnergyCostPV(ByVal life As Integer) As Single Implements IEnergyCalculator.EnergyCostPV
        Return FuelSummary.PV(life)
    End Function

#End Region

#Region "  Infiltration Properties"

    ''' <summary>
    ''' Monthly natural infiltration flow from AirLeakageInfo. It feeds the air UA, the design UA,
    ''' ventilation and the perimeter-zone cooling load.
    ''' </summary>
    Private _NatInfil As MonthArray
    ''' <summary>
    ''' Net mechanical ventilation flow; CalcAirUA adds it to infiltration.
    ''' </summary>
    Private _VentCfm As MonthArray
    ''' <summary>
    ''' Ventilation flow multiplied by heat recovery; CalcAirUA subtracts it from the flow that
    ''' carries heat.
    ''' </summary>
    Private _HeatRecoveryCfm As MonthArray

    Public ReadOnly Property NatInfil() As MonthArray
        Get
            Return _NatInfil
        End Get
    End Property
    ''' <summary>
    ''' Average hourly infiltration flow over the months. _NatInfil only exists after Calculate.
    ''' </summary>
    Function NaturalCFM() As Single
        Return _NatInfil.AverageHourly()
    End Function

#End Region

#Region "  UA Properties"

    ''' <summary>
    ''' Monthly air-leakage and ventilation UA. Calculate replaces it with the result of CalcAirUA.
    ''' </summary>
    Private _UAAir As New MonthArray(True) 'Monthly average UA air leakage

    Public ReadOnly Property UAAir() As MonthArray
        Get
            Return _UAAir
        End Get
    End Property

    ''' <summary>
    ''' Shell UA keyed first by indoor temperature class and then by UA category. Shown code adds
    ''' only the Living_Space and Cool classes into the building UA.
    ''' </summary>
    Private _UAShell As SingleDictionary2Key(Of ShellComponent.IndoorTemp, ShellComponentList.UAcategory)

    Public ReadOnly Property UAShell() As SingleDictionary2Key(Of ShellComponent.IndoorTemp, ShellComponentList.UAcategory)
        Get
            Return _UAShell
        End Get
    End Property

    ''' <summary>
    ''' Air UA plus the constant shell UA for each month. It drives gross loss and the perimeter
    ''' cooling load, and ShellLoss uses it as the denominator of the air share.
    ''' </summary>
    Private _UATotal As MonthArray

    Public ReadOnly Property UATotal() As MonthArray
        Get
            Return _UATotal
        End Get
    End Property

    ''' <summary>
    ''' Highest monthly UA with design ventilation flow included, from CalcDesignUA. DesignHeatLoss
    ''' multiplies it by the design temperature difference.
    ''' </summary>
    Private _UAdesign As Single

    Public ReadOnly Property UAdesign() As Single
        Get
            Return _UAdesign
        End Get
    End Property

#End Region

#Region "  Heat Loss and Solar Gain Properties"


    ''' <summary>
    ''' Monthly gross heat loss rate, UA times (indoor temp minus adjusted outdoor temp). ShellLoss
    ''' multiplies it by the hours in each month.
    ''' </summary>
    Private _LossGr As MonthArray

    Public ReadOnly Property LossGr() As MonthArray
        Get
            Return _LossGr
        End Get
    End Property

    ''' <summary>
    ''' Effective solar area by source (Window, WallDoor) and orientation for the heating season.
    ''' </summary>
    Private _SolarArea As New SingleDictionary2Key(Of ShellComponentList.SolarSource, Sh_Window.SurfaceOrientation)
    ''' <summary>
    ''' Gross solar gain per orientation and month: window plus wall/door area times the weather's
    ''' solar value.
    ''' </summary>
    Private _SolarGrByOrien As MonthArrayDictionary(Of Sh_Window.SurfaceOrientation)
    Public ReadOnly Property SolarGrByOrien() As MonthArrayDictionary(Of Sh_Window.SurfaceOrientation)
        Get
            Return _SolarGrByOrien
        End Get
    End Property

    Private _SolarGrTotal As MonthArray

    Public ReadOnly Property SolarGrTotal() As MonthArray
        Get
            Return _SolarGrTotal
        End Get
    End Property

    ''' <summary>
    ''' Useful fraction of gross solar per month, written by CalcUseableSolar. ShellLoss and the
    ''' distribution-gain adjustment read it afterwards.
    ''' </summary>
    Private _SolarUtiliz As New MonthArray(True)
    Private _SolarNet As New MonthArray(True)
    Private _IntGainNet As New MonthArray(True)
    ''' <summary>
    ''' Useful internal gain divided by gross loss per month, written as a side effect of
    ''' CalcUseableIntGain.
    ''' </summary>
    Private _InternalUtiliz As New MonthArray(True)
    Public ReadOnly Property SolarNet() As MonthArray
        Get
            Return _SolarNet
        End Get
    End Property

    ''' <summary>
    ''' Monthly averages of the core-zone and perimeter-zone sensible gains added together. Gains at
    ''' any other equipment location are left out.
    ''' </summary>
    Public ReadOnly Property GrossIndoorSensibleIndoorGains() As MonthArray
        Get
            Dim ma As New MonthArray(True)
            ma.AddArray(_HeatGainSensible.SafeGet(EnergyUtil.EquipmentLocationEnum.Indoors_Core_Zone).AverageToMonthArray)
            ma.AddArray(_HeatGainSensible.SafeGet(EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone).AverageToMonthArray)
            Return ma
        End Get
    End Property

    ''' <summary>
    ''' Net space heating load passed to the thermal distribution calculation.
    ''' </summary>
    Private _SpaceHeatLoadNet As New MonthArray(True)

    Private _CoolingLoad As New MonthArray(True)
    ''' <summary>
    ''' Filled month by month inside CalcCoolingLoad. It is reset to zeros when there is no cooling
    ''' plant.
    ''' </summary>
    Private _FracOfHoursWithCooling As New MonthArray(True)
    Public ReadOnly Property IntGainNet() As MonthArray
        Get
            Return _IntGainNet
        End Get
    End Property

    Public ReadOnly Property CoolingLoad() As MonthArray
        Get
            Return _CoolingLoad
        End Get
    End Property
#End Region

#End Region

#End Region

#End Region

#Region " Accumulated Results Calculations "

    ''' <summary>
    ''' Splits the annual space-heating cost among shell components in proportion to the net losses
    ''' from ShellLoss. Example: losses Floor 10, WallDoor 20, Window 30, Ceiling 20, Air 20 (total
    ''' 100) with a heating cost of 1000 give 100, 200, 300, 200 and 200. When the total is zero
    ''' those five shares keep their default values. The remaining totals come straight from
    ''' FuelSummary by end use.
    ''' </summary>
    Function CostByComponent() As SummaryByLoss
        Dim CostComponents As New SummaryByLoss
        ' No cost is assigned to the heating system itself; plant and distribution cost stays
        ' inside the component shares.
        CostComponents.HeatingSystem = 0.0F
        Dim SpacHeatCost As Single = FuelSummary.AnnualEnergyCost(EndUses.Space_Heating)
        Dim Losses As SummaryByLoss = ShellLoss()
        Dim TotLoss As Single = Losses.Floor + Losses.WallDoor + Losses.Window + Losses.Ceiling + Losses.Air
        If TotLoss <> 0 Then
            CostComponents.Floor = Losses.Floor / TotLoss * SpacHeatCost
            CostComponents.WallDoor = Losses.WallDoor / TotLoss * SpacHeatCost
            CostComponents.Window = Losses.Window / TotLoss * SpacHeatCost
            CostComponents.Ceiling = Losses.Ceiling / TotLoss * SpacHeatCost
            CostComponents.Air = Losses.Air / TotLoss * SpacHeatCost
        End If
        ' Water heating cost is taken whole from the DHW end use.
        CostComponents.DHW = FuelSummary.AnnualEnergyCost(EndUses.DHW)
        With FuelSummary
            ' Clothes drying, cooking, lighting, other electrical, refrigeration and ventilation
            ' fans are reported together as appliances.
            CostComponents.Appliances = .AnnualEnergyCost(EndUses.Clothes_Drying) + .AnnualEnergyCost(EndUses.Cooking) +
                                        .AnnualEnergyCost(EndUses.Lighting) + .AnnualEnergyCost(EndUses.Other_Electrical) +
                                        .AnnualEnergyCost(EndUses.Refrigeration) + .AnnualEnergyCost(EndUses.Ventilation_Fans)
        End With
        CostComponents.Cooling = FuelSummary.AnnualEnergyCost(EndUses.Space_Cooling)
        ' Every remaining end use except Service_Fees is lumped into Other.
        CostComponents.Other = FuelSummary.AnnualEnergyCost(EndUses.Snowmelt) +
                               FuelSummary.AnnualEnergyCost(EndUses.Raw_Water_Heat_Add) +
                               FuelSummary.AnnualEnergyCost(EndUses.Water_Circulation_Heat) +
                               FuelSummary.AnnualEnergyCost(EndUses.Tank_Heat) +
                               FuelSummary.AnnualEnergyCost(EndUses.Swimming_Pool) +
                               FuelSummary.AnnualEnergyCost(EndUses.Other)
        Return CostComponents
    End Function


    ''' <summary>
    ''' Estimates the annual net heat loss through each shell component. Monthly gross loss is first
    ''' split between air and shell by UA share. The shell part is split by component UA. Useful
    ''' solar is then taken off windows and walls/doors, and finally every component is scaled down
    ''' so that the useful internal gains come off the total.
    ''' </summary>
    Function ShellLoss() As SummaryByLoss

        Dim shellLosses As New SummaryByLoss
        Dim sumAirLeakLoss As Single = 0.0F
        Dim sumShellLoss As Single = 0.0F
        For mo As Integer = 1 To 12
            Dim AirPortion As Single
            ' Air share of the month's loss. Example: air UA 100 and total UA 400 put 25% of that
            ' month's loss into Air. A non-positive total UA gives an air share of zero.
            If _UATotal(mo) > 0 Then
                AirPortion = (_UAAir(mo) / _UATotal(mo))
            Else
                AirPortion = 0
            End If
            ' Loss rate times hours in the month, divided by 1,000,000, gives the month's total in
            ' the same scaled units used for the solar and internal-gain sums below.
            sumAirLeakLoss = sumAirLeakLoss + _LossGr(mo) * AirPortion * MonthArray.HoursInMonth(mo) / 1000000.0F
            sumShellLoss = sumShellLoss + _LossGr(mo) * (1.0F - AirPortion) * MonthArray.HoursInMonth(mo) / 1000000.0F
        Next
        shellLosses.Air = sumAirLeakLoss
        'allocate shell heat flow by UA
        Dim SpaceUA As Single = _UAShell(ShellComponent.IndoorTemp.Cool).Sum + _UAShell(ShellComponent.IndoorTemp.Living_Space).Sum
        ' Each component gets shell loss times its UA over the space UA. Example: a window UA of
        ' 50 out of 400 receives 12.5% of sumShellLoss. Keys that the Select does not list are
        ' ignored, and the Cool map must hold every key found in the Living_Space map.
        For Each CompTypeEnum In _UAShell(ShellComponent.IndoorTemp.Living_Space).Keys
            Dim CompUA As Single = _UAShell(ShellComponent.IndoorTemp.Cool)(CompTypeEnum) + _UAShell(ShellComponent.IndoorTemp.Living_Space)(CompTypeEnum)
            Dim PortionOfBldgUA As Single
            If SpaceUA > 0 Then PortionOfBldgUA = sumShellLoss * CompUA / SpaceUA Else PortionOfBldgUA = 0
            Select Case CompTypeEnum
                Case ShellComponentList.UAcategory.Floor
                    shellLosses.Floor = PortionOfBldgUA
                Case ShellComponentList.UAcategory.WallDoor
                    shellLosses.WallDoor = PortionOfBldgUA
                Case ShellComponentList.UAcategory.Window
                    shellLosses.Window = PortionOfBldgUA
                Case ShellComponentList.UAcategory.Ceiling
                    shellLosses.Ceiling = PortionOfBldgUA
            End Select
        Next
        'calculate solar gains and allocate to vertical surfaces by window area
        Dim sumSolarWindow As Single = 0.0F
        Dim sumSolarDoor As Single = 0.0F
        For mo As Integer = 1 To 12
            Dim SolarPercWindow As Single = 0
            Dim totOpeningArea As Single
            Dim totOpeningGross As Single = 0
            ' For each orientation, the gross solar is split between windows and walls/doors by
            ' their share of the combined area. Example: window area 30 and wall/door area 70 with
            ' a gain of 1000 put 300 on windows and 700 on walls/doors. The WallDoor map and
            ' _SolarGrByOrien must have every orientation key found in the Window map.
            For Each DirIndex As Sh_Window.SurfaceOrientation In _SolarArea(ShellComponentList.SolarSource.Window).Keys
                totOpeningArea = _SolarArea(ShellComponentList.SolarSource.Window).Item(DirIndex) + _SolarArea(ShellComponentList.SolarSource.WallDoor).Item(DirIndex)
                If totOpeningArea <> 0 Then
                    SolarPercWindow = SolarPercWindow + _SolarGrByOrien(DirIndex).Item(mo) * _SolarArea(ShellComponentList.SolarSource.Window).Item(DirIndex) / totOpeningArea
                End If
                totOpeningGross = totOpeningGross + _SolarGrByOrien(DirIndex).Item(mo)
            Next
            Dim diffSolarsWindow As Single = SolarPercWindow
            Dim diffSolarsDoor As Single = totOpeningGross - SolarPercWindow
            ' Only the useful part of solar, set by the month's solar utilization, reduces the
            ' losses.
            sumSolarWindow = sumSolarWindow + diffSolarsWindow * _SolarUtiliz(mo) * MonthArray.HoursInMonth(mo) / 1000000.0F
            sumSolarDoor = sumSolarDoor + diffSolarsDoor * _SolarUtiliz(mo) * MonthArray.HoursInMonth(mo) / 1000000.0F
        Next
        shellLosses.Window -= sumSolarWindow
        shellLosses.WallDoor -= sumSolarDoor

        Dim sumintGainNet As Single
        ' Calculate net ShellLoss
        sumintGainNet = _IntGainNet.TotalHourly / 1000000.0F
        Dim GrossTotal As Single = shellLosses.Floor + shellLosses.WallDoor + shellLosses.Window + shellLosses.Ceiling + shellLosses.Air
        Dim portion As Single
        ' One factor scales every component so that the internal gain comes off the total.
        ' Example: a gross total of 80 and net internal gain of 20 give 0.75, which cuts each
        ' component by a quarter. A zero total leaves the components unchanged.
        If GrossTotal <> 0 Then portion = (1 - (sumintGainNet / GrossTotal)) Else portion = 1
        shellLosses.Floor *= portion
        shellLosses.WallDoor *= portion
        shellLosses.Window *= portion
        shellLosses.Ceiling *= portion
        shellLosses.Air *= portion
        Return shellLosses
    End Function
#End Region

#Region "Design Heat Loss and Included Indoor Temps"
    ''' <summary>
    ''' Intermediate and final values of the design heat loss, so that callers can show how the
    ''' plant rating was reached.
    ''' </summary>
    Structure DesignHeatLossResults
        Public SpaceLoss As Single
        Public LossWithDistribLosses As Single
        Public PlantInputRating As Single
        Public DesignOutdoorTemp As Single
        Public DesignIndoorTemp As Single
        Public DistributionEfficiency As Single
        Public PlantEfficiency As Single
        Public SafetyMargin As Single
    End Structure

    ''' <summary>
    ''' Design space loss is design UA times (occupied indoor temp minus design outdoor temp), less
    ''' the average of the top 45 sorted hourly indoor gains in month 1, floored at zero. It is then
    ''' divided by distribution efficiency, then by plant efficiency, and raised by the safety
    ''' margin. Example: UA 500, 70 indoor, -20 outdoor gives 45,000. Subtracting 5,000 of gains
    ''' leaves 40,000. Dividing by 0.9 gives 44,444, and /0.82 ×1.25 gives a plant input of about
    ''' 67,750.
    ''' </summary>
    Function DesignHeatLoss(Optional ByVal plantEffic As Single = 0.82, Optional ByVal safetyMargin As Single = 0.25) As DesignHeatLossResults
        Dim results As DesignHeatLossResults
        results.DesignOutdoorTemp = Wx.HtDesignTemp
        results.DesignIndoorTemp = Building.BldgSpaceList.OccupiedHeatingTempAvg()
        results.DistributionEfficiency = Building.HVACsystemExistingProposed.ActiveSystem.ThermalDistributionList.AverageHeatingDistribEffic()
        results.PlantEfficiency = plantEffic
        results.SafetyMargin = safetyMargin
        ' Perimeter gains are added to the clone, so the core-zone entry that SafeGet returned is
        ' not what gets added to.
        Dim gains = HeatGainSensible.SafeGet(EnergyUtil.EquipmentLocationEnum.Indoors_Core_Zone).Clone
        gains.Add(HeatGainSensible.SafeGet(EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone))
        Dim sorted = gains(1).SortedValues
        results.SpaceLoss = 0
        ' Takes the last 45 entries of the sorted array (UBound-44 through UBound); the week must
        ' therefore hold at least 45 hourly values.
        Dim afterIndex = UBound(sorted) - 44
        For ix As Integer = afterIndex To UBound(sorted)
            results.SpaceLoss += sorted(ix)
        Next
        results.SpaceLoss = results.SpaceLoss / 45
        results.SpaceLoss = UAdesign * (results.DesignIndoorTemp - results.DesignOutdoorTemp) - results.SpaceLoss
        ' When gains exceed the envelope loss the design loss is zero rather than negative.
        results.SpaceLoss = Max(results.SpaceLoss, 0)
        results.LossWithDistribLosses = results.SpaceLoss / results.DistributionEfficiency
        results.PlantInputRating = results.LossWithDistribLosses / results.PlantEfficiency * (1.0 + results.SafetyMargin)
        Return results
    End Function


#End Region

#Region "Populate Report Summaries"
    ''' <summary>
    ''' Copies the results of the latest Calculate into a new EnergyResultsComm for reporting. The
    ''' plant and distribution efficiencies come from the existing system, while DesignHeatLoss
    ''' reads the active system's distribution list.
    ''' </summary>
    Public Function CreateEnergyResults() As EnergyResultsComm
        Dim er As New EnergyResultsComm
        Dim bldg As BuildingInputs = Me.Building

        With er
            .CalcVersionInfo.SetToCurrent()
            .CO2 = FuelSummary.CO2lbs
            .EnergyCost = FuelSummary.AnnualEnergyCost
            .CostByComponent = CostByComponent()
            .CostByEndUse.LoadFromFunction(AddressOf FuelSummary.AnnualEnergyCost)
            .SiteEnergyByEndUse.LoadFromFunction(AddressOf FuelSummary.AnnualSiteFuelUseMMBtu)
            .SpaceHeatingFuel.LoadFromDictionary(FuelSummary.AnnualFuelUseDictionary(EndUses.Space_Heating, False))
            .DHWFuel.LoadFromDictionary(FuelSummary.AnnualFuelUseDictionary(EndUses.DHW, False))
            .CookingFuel.LoadFromDictionary(FuelSummary.AnnualFuelUseDictionary(EndUses.Cooking, False))
            .ClothesDryingFuel.LoadFromDictionary(FuelSummary.AnnualFuelUseDictionary(EndUses.Clothes_Drying, False))
            .AnnualCostFuel.LoadFromFunction(AddressOf FuelSummary.AnnualEnergyCost)
            .AnnualQuantityFuel.LoadFromFunction(AddressOf FuelSummary.AnnualFuelUse)
            .AvgR = bldg.ShellComponents.RvalueSummary
            .WinWallRatio = bldg.ShellComponents.WinWallRatio
            .SouthWinArea = bldg.ShellComponents.SouthWindowArea

            .NaturalCFM = NaturalCFM()
            .HeatingPlantEffic = bldg.HVACsystemExistingProposed.ExistingSystem.HtPlantList.AverageHeatingPlantEfficiency
            .HeatingDistEffic = bldg.HVACsystemExistingProposed.ExistingSystem.ThermalDistributionList.AverageHeatingDistribEffic
            .CoolingPlantEffic = bldg.HVACsystemExistingProposed.ExistingSystem.ClgPlantList.AverageCoolingPlantEfficiency
            .CoolingDistEffic = bldg.HVACsystemExistingProposed.ExistingSystem.ThermalDistributionList.AverageCoolingDistribEffic
            .DHWstorageAndCircLoss = bldg.HVACsystemExistingProposed.ExistingSystem.DHWsys.CircAndStorageLossFrac

            Dim dhl = DesignHeatLoss()
            .DesignHeatingLoss = dhl.SpaceLoss
            ' Rebuilds the monthly fuel list with one row per fuel present and month; two fuels
            ' produce 24 rows.
            .CalcMonthlyFuelUseList.Clear()
            Dim fuels As List(Of EnergyUtil.FuelType) = FuelSummary.FuelsPresent
            For Each fuel As EnergyUtil.FuelType In fuels
                For m As Integer = 1 To 12
                    Dim cmfu As New CalcMonthlyFuelUse
                    cmfu.FuelType = fuel
                    cmfu.Month = m
                    ' Quantities are in purchased units, which match the units of the fuel prices.
                    cmfu.Quantity = FuelSummary.MonthlyFuelUse(fuel, BuildingEnergyUse.FuelUsageUnit.PurchasedUnits).Item(m)
                    .CalcMonthlyFuelUseList.Add(cmfu)
                Next
            Next


        End With

        Return er
    End Function

    ''' <summary>
    ''' ImageLinks is detached before cloning and put back afterwards, so the copy carries no image
    ''' links and the original keeps its own.
    ''' </summary>
    Function CloneNoImages() As EnergyCalcComm
        Dim links = Building.ImageLinks
        Building.ImageLinks = Nothing
        Dim clone = CType(Me.Clone, EnergyCalcComm)
        Building.ImageLinks = links
        Return clone
    End Function

#End Region

#Region "Calculation & Support"

    ''' <summary>
    ''' Replaces the building and then runs the full calculation on it.
    ''' </summary>
    Public Sub Calculate(bldg As BuildingInputs)
        Building = bldg
        Calculate()
    End Sub

    ''' <summary>
    ''' The steps below depend on their order. Gains must be collected before useful internal gain
    ''' is found. Infiltration must exist before ventilation, air UA and design UA. Total UA must
    ''' exist before indoor temperature and gross loss. Net loads must exist before the distribution
    ''' system, and the distribution system before the plants. Prices are applied last, after every
    ''' load has added its fuel.
    ''' </summary>
    Public Sub Calculate() Implements IEnergyCalculator.Calculate
        ' The assumption set and location are set on EnergyUtil before any component calculates.
        EnergyUtil.AssumptionSet = EnergyUtil.EnergyCalcAssumptionSet.OriginalAkWarm
        EnergyUtil.Location = Building

        With Me.Building
            .Calculate()

            ' GetWeather reloads only when the reference city differs from the cached one.
            GetWeather(.ReferenceCity)
            _HeatGainSensible = New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
            _HeatGainLatent = New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)

            FuelSummary.ClearFuel()
            .BldgSpaceList.Calculate()
            AddToHeatGain(.BldgSpaceList)

            ' Each electrical load contributes through its active load. Its latent gain is
            ' excluded.
            For Each LoadItem In .ElectricalLoads
                Dim electricLoad As ElectricalLoad = LoadItem.ActiveLoad()
                AddToHeatGain(electricLoad, False)
                FuelSummary.AddToFuel(electricLoad)
            Next

            ' Cooking is the only load in this loop sequence that adds latent gain.
            For Each cooking In .CookingPrePost.ActiveSystem

                AddToHeatGain(cooking, True)

                FuelSummary.AddToFuel(cooking)
            Next


            For Each dryer In .ClothesDryingPrePost.ActiveSystem

                AddToHeatGain(dryer, False)

                FuelSummary.AddToFuel(dryer)
            Next

            For Each other In .OtherGenericLoads
                AddToHeatGain(other, False)
                FuelSummary.AddToFuel(other)
            Next


            Dim AvgSpacHeatTemp As MonthArray = .BldgSpaceList.SimpleHeatingTempAvg()

            Dim SpacAreaMult As Single
            SpacAreaMult = 0
            Dim SpacArea As SingleDictionary2Key(Of ShellComponent.IndoorTemp, ShellComponentList.AreaCategory) = .ShellComponents.DetailedAreaSummary
            ' Sums the AbBlwWall, AbFloor, AbWall and Ceiling areas over every indoor temperature
            ' class. The result is passed to the infiltration calculation.
            For Each spaceTemp In [Enum].GetValues(GetType(ShellComponent.IndoorTemp))
                SpacAreaMult += SpacArea(spaceTemp)(ShellComponentList.AreaCategory.AbBlwWall) +
                                SpacArea(spaceTemp)(ShellComponentList.AreaCategory.AbFloor) +
                                SpacArea(spaceTemp)(ShellComponentList.AreaCategory.AbWall) +
                                SpacArea(spaceTemp)(ShellComponentList.AreaCategory.Ceiling)
            Next

            _NatInfil = .AirLeakageInfo.CalculateInfiltration(AvgSpacHeatTemp, Wx, SpacAreaMult)
            _WindMult = .AirLeakageInfo.SiteWindMult()
            ' The ventilation system is calculated from the infiltration just found, so it must
            ' follow CalculateInfiltration.
            .VentSysPrePost.ActiveSystem.Calculate(_NatInfil)

            _VentCfm = .VentSysPrePost.ActiveSystem.FlowRateNet
            _HeatRecoveryCfm = .VentSysPrePost.ActiveSystem.FlowTimesRecovery

            FuelSummary.AddToFuel(.VentSysPrePost.ActiveSystem())
            AddToHeatGain(.VentSysPrePost.ActiveSystem, False)

            .HVACsystemExistingProposed.ActiveSystem.DHWsys.Calculate()
            FuelSummary.AddToFuel(.HVACsystemExistingProposed.ActiveSystem.DHWsys)
            AddToHeatGain(.HVACsystemExistingProposed.ActiveSystem.DHWsys, False)

            _UAAir = CalcAirUA(_NatInfil, _VentCfm, _HeatRecoveryCfm, Wx.AirHtCap)
            _UAShell = .ShellComponents.UAsummary(Wx.LossWind * _WindMult * SITE_SURFACE_MULT)
            Dim ShellUA As Single = _UAShell(ShellComponent.IndoorTemp.Living_Space).Sum + _UAShell(ShellComponent.IndoorTemp.Cool).Sum
            ' The shell UA is added to a clone, so _UAAir keeps air-only values, which ShellLoss
            ' needs for its air share.
            _UATotal = _UAAir.Clone()
            _UATotal.AddScalar(ShellUA)

            ' Uses the ventilation flow that requires heat at its maximum, not the net flow used
            ' for _UAAir.
            _UAdesign = CalcDesignUA(.VentSysPrePost.ActiveSystem.FlowRequiringHeatMax, _NatInfil, ShellUA, Wx.AirHtCap)

            ' Indoor temperature depends on the monthly total UA, so it must come after _UATotal.
            Dim IndoorTemp As MonthArray = .BldgSpaceList.HeatingTempAvg(Wx.DBTemp, _UATotal)

            _LossGr = CalcLossGr(_UATotal, IndoorTemp, Wx)
            _SolarArea = .ShellComponents.SolarArea(Wx.SolarWind * _WindMult * SITE_SURFACE_MULT, ShellComponentList.Season.Heating)
            _SolarGrByOrien = CalcGrossSolarGain(_SolarArea, Wx)
            _SolarGrTotal = _SolarGrByOrien.Total
            ' CalcUseableIntGain must run before CalcUseableSolar, because solar utilization works
            ' on the loss left after internal gains.
            _IntGainNet = CalcUseableIntGain(_HeatGainSensible, _LossGr)
            _SolarNet = CalcUseableSolar(_LossGr, _IntGainNet, _SolarGrTotal, .BldgSpaceList.ThermalMassPerimeter)
            _SpaceHeatLoadNet = CalcNetSpaceHeatLoad(_LossGr, _IntGainNet, _SolarNet)

            ' Cooling load is computed only when a cooling plant exists. Otherwise zero arrays let
            ' the later steps see no cooling and no cooling hours.
            If .HVACsystemExistingProposed.ActiveSystem.ClgPlantList.Count > 0 Then
                _CoolingLoad = CalcCoolingLoad(_UATotal, _NatInfil, _VentCfm, Wx, _SolarGrTotal, _HeatGainSensible, _HeatGainLatent, .BldgSpaceList.FloorArea, .BldgSpaceList.PerimeterFraction, .HVACsystemExistingProposed.ActiveSystem.OutsideAirCoolingCFMperFt2, .BldgSpaceList.AvgCoolingSetpointOccupied, _FracOfHoursWithCooling)
            Else
                _CoolingLoad = New MonthArray(True)
                _FracOfHoursWithCooling = New MonthArray(True)
            End If


            .HVACsystemExistingProposed.ActiveSystem.ThermalDistributionList.Calculate(_SpaceHeatLoadNet, _CoolingLoad)
            FuelSummary.AddToFuel(.HVACsystemExistingProposed.ActiveSystem.ThermalDistributionList)

            Dim DistributionHeatingLoadMultiplier = New MonthArray(True),
                DistributionCoolingLoadMultiplier = New MonthArray(True)

            ' Fills the two multiplier arrays created above from the distribution plant loads,
            ' cooling-hour fractions and solar utilization; the plants then use them.
            CalcLoadAdjustmentsDueToDistHeatGains(.HVACsystemExistingProposed.ActiveSystem.ThermalDistributionList.MonthlyHeatingPlantLoad(-99),
                                                  .HVACsystemExistingProposed.ActiveSystem.ThermalDistributionList.MonthlyCoolingPlantLoad(-99),
                                                  _FracOfHoursWithCooling, _SolarUtiliz, .HVACsystemExistingProposed.ActiveSystem.ThermalDistributionList,
                                                  DistributionHeatingLoadMultiplier, DistributionCoolingLoadMultiplier)

            ' The heating plant is evaluated as Retrofit when the proposed HVAC system is applied,
            ' and as Existing otherwise.
            .HVACsystemExistingProposed.ActiveSystem.HtPlantList.Calculate(.HVACsystemExistingProposed.ActiveSystem.ThermalDistributionList,
                                                                           .HVACsystemExistingProposed.ActiveSystem.DHWsys,
                                                                           DistributionHeatingLoadMultiplier, .OtherGenericLoads.ToList,
                                                                           IIf(.HVACsystemExistingProposed.Applied,
                                                                           PlantLoadings.EvaluationType.Retrofit, PlantLoadings.EvaluationType.Existing))

            FuelSummary.AddToFuel(.HVACsystemExistingProposed.ActiveSystem.HtPlantList)

            .HVACsystemExistingProposed.ActiveSystem.ClgPlantList.Calculate(.HVACsystemExistingProposed.ActiveSystem.ThermalDistributionList,
                                                                            DistributionCoolingLoadMultiplier)
            FuelSummary.AddToFuel(.HVACsystemExistingProposed.ActiveSystem.ClgPlantList)

            FuelSummary.Calculate(.FuelPrices)

        End With

    End Sub

    ''' <summary>
    ''' Builds a new Weather only when the city changes, so repeated Calculate calls for the same
    ''' city reuse it.
    ''' </summary>
    Private Sub GetWeather(ByVal CityID As Integer)
        If CityID <> _WxCityID Then
            _Wx = New Weather(CityID)
            _WxCityID = CityID
        End If
    End Sub

    ''' <summary>
    ''' Air UA = (natural + mechanical − recovered flow) × 60 × air heat capacity. Example: 100 + 50
    ''' − 30 = 120 cfm, and with a heat capacity of 0.018 that gives 120 × 60 × 0.018 = 129.6.
    ''' </summary>
    Private Function CalcAirUA(ByVal natInfil As MonthArray, ByVal mechVent As MonthArray,
                           ByVal recoveredFlow As MonthArray, ByVal AirHtCap As Single) As MonthArray
        Dim MinPerHr As Single = 60.0F
        Dim AirUAtotal As MonthArray
        AirUAtotal = New MonthArray(True)
        AirUAtotal.AddArray(natInfil)
        AirUAtotal.AddArray(mechVent)
        AirUAtotal.SubtractArray(recoveredFlow)
        AirUAtotal.MultiplyScalar(MinPerHr * AirHtCap)
        Return AirUAtotal
    End Function

    ''' <summary>
    ''' For each month, (design ventilation flow + infiltration) × 60 × air heat capacity plus the
    ''' shell UA. The largest monthly value is returned.
    ''' </summary>
    Public Function CalcDesignUA(ByVal designVentFlowRequiringHeat As MonthArray,
                                  ByVal naturalInfiltration As MonthArray,
                                  ByVal shellUA As Single,
                                  ByVal AirHtCap As Single) As Single
        Dim designVentAndInfil As New MonthArray(True)
        designVentAndInfil.AddArray(designVentFlowRequiringHeat)
        designVentAndInfil.AddArray(naturalInfiltration)
        designVentAndInfil.MultiplyScalar(60.0 * AirHtCap)
        designVentAndInfil.AddScalar(shellUA)
        Return designVentAndInfil.Max
    End Function
    ''' <summary>
    ''' Monthly loss = UA × (indoor temp − effective outdoor temp), where RevisedTemp adjusts the
    ''' outdoor temp for how the month's temperatures vary.
    ''' </summary>
    Private Function CalcLossGr(ByVal UA As MonthArray, ByVal indoorTemp As MonthArray,
                                ByVal wx As Weather) As MonthArray
        Dim loss As New MonthArray(True)
        Dim adjustedTemp As Single
        For MoNum As Integer = 1 To 12
            adjustedTemp = RevisedTemp(wx.DBTemp(MoNum), indoorTemp(MoNum),
                                       wx.DBTempStd(MoNum), MoNum)
            loss(MoNum) = UA(MoNum) * (indoorTemp(MoNum) - adjustedTemp)
        Next
        Return loss
    End Function
    ''' <summary>
    ''' Returns an effective outdoor temperature for the month from its mean, a base (indoor)
    ''' temperature and a standard deviation. The deviation is scaled by one factor for 31-day
    ''' months, another for 30-day months and a third for February. StdCount measures how far the
    ''' base lies above the mean in scaled deviations. Example: mean 20, base 65, deviation 5 in
    ''' January give 45/27.85 = 1.62, so the mean is returned. With mean 40, StdCount is 0.898,
    ''' giving 40 − 27.85×0.06012×0.302 ≈ 39.49.
    ''' </summary>
    Private Function RevisedTemp(ByVal AvgTemp As Single,
                                 ByVal BaseTemp As Single,
                                 ByVal MoStd As Single,
                                 ByVal MoNum As Integer) As Single
        Dim MoStdRatio As Single
        Dim OutdoorTemp As Single
        Select Case MoNum
            Case 1, 3, 5, 7, 8, 10, 12
                MoStdRatio = MoStd * 5.57F
            Case 4, 6, 9, 11
                MoStdRatio = MoStd * 5.48F
            Case 2
                MoStdRatio = MoStd * 5.32F
        End Select

        Dim StdCount As Single = (BaseTemp - AvgTemp) / MoStdRatio

        Select Case StdCount
            Case Is > 1.2F
                OutdoorTemp = AvgTemp
            ' The middle band ends at 1.2 with zero correction, so it joins the band above without
            ' a jump.
            Case 0.6F To 1.2F
                OutdoorTemp = AvgTemp - (MoStdRatio * 0.06012F * (1.2F - StdCount))
            ' Below 0.6 the closed-form expression with log cosh replaces the mean.
            Case Is < 0.6F
                Dim coshStds As Single = (Exp(1.698F * StdCount) + Exp(-1.698F * StdCount)) / 2
                OutdoorTemp = BaseTemp - MoStdRatio * (StdCount / 2 + Log(coshStds) / 3.396F + 0.2041F)
        End Select

        Return OutdoorTemp
    End Function

    ''' <summary>
    ''' For every orientation in the enum, gain = (window area + wall/door area) × monthly solar for
    ''' that orientation. Both sources in solarArea therefore need every orientation key.
    ''' </summary>
    Private Function CalcGrossSolarGain(ByVal solarArea As SingleDictionary2Key(Of ShellComponentList.SolarSource, Sh_Window.SurfaceOrientation),
                                        ByVal wx As Weather) As MonthArrayDictionary(Of Sh_Window.SurfaceOrientation)
        Dim SolarGross As New MonthArrayDictionary(Of Sh_Window.SurfaceOrientation)(False)

        For MoNum As Integer = 1 To 12
            For Each DirIndex As Sh_Window.SurfaceOrientation In [Enum].GetValues(GetType(Sh_Window.SurfaceOrientation))
                SolarGross(DirIndex)(MoNum) = (solarArea(ShellComponentList.SolarSource.Window)(DirIndex) +
                                                solarArea(ShellComponentList.SolarSource.WallDoor)(DirIndex)) *
                                                wx.Solar(DirIndex)(MoNum)
            Next
        Next

        Return SolarGross
    End Function


    ''' <summary>
    ''' Finds useful internal gain per month from perimeter-zone sensible gains only. The 56 entries
    ''' at the top of the 168 sorted hourly values are averaged, and their ratio to the mean adjusts
    ''' the gain (a ratio of 1.29 leaves it unchanged). Gamma is adjusted gain ÷ loss ÷ 0.95. At 0.5
    ''' or below the whole gain is useful, under 5 a fitted curve applies, and otherwise the useful
    ''' gain equals the loss. Example: mean 1000, top average 1290, loss 4000 gives gamma 0.263, so
    ''' all 1000 is useful.
    ''' </summary>
    Private Function CalcUseableIntGain(gainSensibleGross As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum),
                                        ByVal lossGross As MonthArray) As MonthArray
        Dim GainUseableInt As New MonthArray(True)

        For MoNum As Integer = 1 To 12
            Dim GainGrossInt As Single = gainSensibleGross.SafeGet(EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone)(MoNum).Average
            ' Indexing 167 − row needs exactly a 168-value typical week.
            Dim intData() As Single = gainSensibleGross.SafeGet(EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone)(MoNum).SortedValues
            Dim avgMinInt As Single = 0
            For row As Integer = 0 To 55
                avgMinInt += intData(167 - row)
            Next
            avgMinInt /= 56
            Dim NthStDev As Single
            ' A non-positive mean gain sets the ratio to 1.29, which makes GainGrossForNth equal
            ' the mean.
            If GainGrossInt > 0 Then
                NthStDev = avgMinInt / GainGrossInt
            Else : NthStDev = 1.29
            End If
            Dim GainGrossForNth As Single = GainGrossInt * NthStDev / 1.29F
            Dim GammaInt As Single
            If lossGross(MoNum) > 0 Then
                GammaInt = GainGrossForNth / lossGross(MoNum) / 0.95F
            Else
                ' A zero or negative loss forces the Case Else branch, so the useful gain equals
                ' that loss.
                GammaInt = 100
            End If

            Select Case GammaInt
                Case Is <= 0.5F
                    GainUseableInt.Item(MoNum) = GainGrossInt
                Case Is < 5
                    Dim fIntGain As Single = (0.19999660551548004 + 2.6746339797973633 * GammaInt ^ 0.9047616720199585) /
                                             (1 + 2.6746339797973633 * GammaInt ^ 1.9047616720199585)
                    GainUseableInt.Item(MoNum) = GainGrossInt / 0.95F * fIntGain
                Case Else
                    GainUseableInt.Item(MoNum) = lossGross(MoNum)
            End Select

            ' Utilization is 1 when the loss is positive but the useful gain is not, and 0 when
            ' there is no loss.
            If lossGross(MoNum) > 0 Then
                If GainUseableInt.Item(MoNum) > 0 Then
                    _InternalUtiliz(MoNum) = GainUseableInt.Item(MoNum) / lossGross(MoNum)
                Else
                    _InternalUtiliz(MoNum) = 1
                End If
            Else
                _InternalUtiliz(MoNum) = 0
            End If
        Next
        Return GainUseableInt
    End Function

    ''' <summary>
    ''' Finds useful solar from the loss left after useful internal gains. Gamma is solar ÷
    ''' remaining loss. Below 3, a thermal-mass time constant chooses one of four coefficient sets,
    ''' and utilization = (A + B·g)/(1 + C·g + D·g²), capped at 1 and at 1/g so useful solar never
    ''' exceeds the remaining loss. Example: loss 10000, internal 4000, solar 3000 and mass 10000
    ''' give g 0.5, tau 3.33, utilization ≈ 0.943, and about 2829 useful.
    ''' </summary>
    Private Function CalcUseableSolar(ByVal grossLoss As MonthArray, ByVal netInternal As MonthArray,
                                  ByVal grossSolar As MonthArray,
                                  ByVal ThermalMass As Single) As MonthArray
        Dim GainUseableSol As New MonthArray(True)
        For MoNum As Integer = 1 To 12
            Dim LossMinusGainInt As Single = (grossLoss(MoNum) - netInternal(MoNum)) / grossLoss(MoNum)
            Dim GammaSol As Single
            ' When no loss remains, gamma is set to 10000, so the else branch makes the useful
            ' solar equal the remaining (non-positive) loss.
            If LossMinusGainInt * grossLoss(MoNum) > 0 Then
                GammaSol = grossSolar(MoNum) / (LossMinusGainInt * grossLoss(MoNum))
            Else
                GammaSol = 10000
            End If
            If GammaSol < 3 Then
                Dim tauSol As Single
                If grossSolar(MoNum) > 0 Then
                    tauSol = ThermalMass / grossSolar(MoNum)
                Else
                    ' With no solar, tau 100 selects the last coefficient set.
                    tauSol = 100
                End If
                Dim coefA As Single
                Dim coefB As Single
                Dim coefC As Single
                Dim coefD As Single
                Select Case tauSol
                    Case Is <= 1.2F
                        coefA = 1.112
                        coefB = -0.2334
                        coefC = 0.866
                        coefD = -0.2611
                    Case Is <= 2.722F
                        coefA = 1.01
                        coefB = 0.4038
                        coefC = 0.5574
                        coefD = 0.4394
                    Case Is <= 6
                        coefA = 0.995
                        coefB = 0.0822
                        coefC = 0.04319
                        coefD = 0.3084
                    Case Else
                        coefA = 0.9863
                        coefB = 0.07736
                        coefC = -0.05354
                        coefD = 0.3437
                End Select
                _SolarUtiliz(MoNum) = (coefA + coefB * GammaSol) / (1 + coefC * GammaSol + coefD * GammaSol * GammaSol)
                If _SolarUtiliz(MoNum) > 1 Then _SolarUtiliz(MoNum) = 1
                If GammaSol > 0 Then
                    If _SolarUtiliz(MoNum) > 1 / GammaSol Then
                        _SolarUtiliz(MoNum) = 1 / GammaSol
                    End If
                End If
                GainUseableSol.Item(MoNum) = grossSolar(MoNum) * _SolarUtiliz(MoNum)
            Else
                ' At gamma 3 or above the remaining loss is fully offset, and utilization is the
                ' fraction of solar that this needs.
                _SolarUtiliz(MoNum) = 1 / GammaSol
                GainUseableSol(MoNum) = LossMinusGainInt * grossLoss(MoNum)
            End If
        Next
        Return GainUseableSol
    End Function


    ''' <summary>
    ''' Net load = gross loss − useful internal − useful solar, never below zero. Example: 10000 −
    ''' 4000 − 2829 = 3171.
    ''' </summary>
    Private Function CalcNetSpaceHeatLoad(ByVal grossLoss As MonthArray, ByVal netInternal As MonthArray,
                                          ByVal netSolar As MonthArray) As MonthArray
        Dim netLoad As New MonthArray(True)
        For MoNum As Integer = 1 To 12
            Dim resultLoad As Double = Max(grossLoss(MoNum) - netInternal(MoNum) -
                                    netSolar(MoNum), 0)
            netLoad(MoNum) = resultLoad
        Next
        Return netLoad
    End Function

    ''' <summary>
    ''' Monthly average cooling load from the weather bins, split into a perimeter zone (UA, solar,
    ''' infiltration plus perimFrac of ventilation) and a core zone (rest of ventilation, no UA or
    ''' solar). Maximum outside-air flows use the same split of floor area × cfm per ft². A bin's
    ''' load counts only if it reaches 5. Month load = Σ(bin load × bin hours) ÷ month hours, and
    ''' the fraction of hours with cooling is filled in the same loop.
    ''' </summary>
    Private Function CalcCoolingLoad(ByVal UA As MonthArray, ByVal infilAirFlow As MonthArray,
                                     ByVal ventAirFlow As MonthArray, ByVal wx As Weather,
                                     ByVal grossSolar As MonthArray,
                                     ByVal sensibleGains As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum),
                                     ByVal latentGains As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum),
                                     ByVal totalFloorArea As Single, ByVal perimFrac As Single,
                                     ByVal OSAcoolingPerFt2 As Single,
                                     ByVal coolingSetpoint As Single,
                                     ByVal FracOfHoursWithCooling As MonthArray) As MonthArray
        Dim cLoad As New MonthArray(True)

        Dim perimVentMaxFlow As Single = totalFloorArea * OSAcoolingPerFt2 * perimFrac
        Dim coreVentMaxFlow As Single = totalFloorArea * OSAcoolingPerFt2 * (1.0 - perimFrac)
        For mo As Integer = 1 To 12
            'perim zone
            Dim Infil_Percentage_Perimeter As Single = (infilAirFlow(mo) + ventAirFlow(mo) * perimFrac)
            Dim Infil_Percentage_Core As Single = (ventAirFlow(mo) * (1.0F - perimFrac))
            ' A weather RH of -99 is replaced by 0.83 before the 0.13 drop.
            Dim IndoorPerimeterRH As Single = IIf(wx.RH(mo) = -99, 0.83, wx.RH(mo)) - 0.13  'assume rh drops by 0.13 when temp increases from outdoor to indoor temp

            Dim PerimSensible As TypicalWeek = sensibleGains.SafeGet(EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone)(mo)
            Dim PerimLatent As TypicalWeek = latentGains.SafeGet(EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone)(mo)
            Dim CoreSensible As TypicalWeek = sensibleGains.SafeGet(EnergyUtil.EquipmentLocationEnum.Indoors_Core_Zone)(mo)
            Dim CoreLatent As TypicalWeek = latentGains.SafeGet(EnergyUtil.EquipmentLocationEnum.Indoors_Core_Zone)(mo)

            ' The ordering from perimeter sensible gains is used for all four gain weeks, so each
            ' bin averages the same hours in every zone.
            Dim sortedIndex(,) As Integer = PerimSensible.SortedIndices

            Dim totalLoad As Single = 0

            Dim avgSensPerim As Single
            Dim avgLateralPerim As Single
            Dim avgSensCore As Single
            Dim avgLateralCore As Single
            Dim hoursAboveX As Single
            Dim coolingHours As Single = 0
            Dim minIntRecord As Integer = 167
            Dim monthHours As Single = MonthArray.HoursInMonth(mo)

            'step through weather data bins from highest temp to lowest temp
            For indx As Integer = wx.BinData(mo).Count - 1 To 0 Step -1
                Dim maxW As Weather.WeatherBin = wx.BinData(mo)(indx)
                'using the hourly gains, average highest hours up to number of hours in weather bin
                Dim binHourCount As Integer = CType(Int(168 * maxW.HourCount / monthHours), Integer)
                If binHourCount = 0 Then binHourCount = 1
                Dim maxIntRecord As Integer = minIntRecord - binHourCount + 1
                ' Once the records run out both ends clamp to 0, and later bins reuse record 0
                ' alone.
                If maxIntRecord < 0 Then maxIntRecord = 0
                avgSensPerim = AverageGains(PerimSensible, sortedIndex, maxIntRecord, minIntRecord)
                avgLateralPerim = AverageGains(PerimLatent, sortedIndex, maxIntRecord, minIntRecord)
                avgSensCore = AverageGains(CoreSensible, sortedIndex, maxIntRecord, minIntRecord)
                avgLateralCore = AverageGains(CoreLatent, sortedIndex, maxIntRecord, minIntRecord)

                'set starting point for the next bin
                minIntRecord -= binHourCount
                If minIntRecord < 0 Then minIntRecord = 0

                'calculate cooling load with the hourly bin data average
                hoursAboveX = CalcCoolingLoadOneZoneOneMonth(UA(mo), coolingSetpoint, 0.5, maxW.Temperature,
                                                             IndoorPerimeterRH, Infil_Percentage_Perimeter,
                                                             grossSolar(mo) * maxW.SolarRatio,
                                                             avgSensPerim, avgLateralPerim,
                                                             perimVentMaxFlow, wx.AirHtCap)

                hoursAboveX += CalcCoolingLoadOneZoneOneMonth(0, coolingSetpoint, 0.5, maxW.Temperature,
                                                             IndoorPerimeterRH, Infil_Percentage_Core,
                                                             0,
                                                             avgSensCore, avgLateralCore,
                                                             coreVentMaxFlow, wx.AirHtCap)

                If hoursAboveX < 5 Then hoursAboveX = 0
                totalLoad += hoursAboveX * maxW.HourCount
                If hoursAboveX > 0 Then coolingHours += maxW.HourCount
            Next
            cLoad(mo) = totalLoad / MonthArray.HoursInMonth(mo)
            FracOfHoursWithCooling(mo) = coolingHours / MonthArray.HoursInMonth(mo)
        Next
        Return cLoad
    End Function

    ''' <summary>
    ''' Averages typical-week cells for rows startIndex through endIndex of the sorted index table,
    ''' where columns 0 and 1 give a cell's two coordinates. The caller keeps startIndex ≤ endIndex,
    ''' so the count is at least 1.
    ''' </summary>
    Private Function AverageGains(ByVal gainTypicalWeek As TypicalWeek,
                                  ByVal sortedGainIndexes(,) As Integer,
                                  ByVal startIndex As Integer,
                                  ByVal endIndex As Integer) As Single
        Dim total As Single = 0
        For rw As Integer = startIndex To endIndex
            total += gainTypicalWeek(sortedGainIndexes(rw, 0), sortedGainIndexes(rw, 1))
        Next
        Return total / (endIndex - startIndex + 1)
    End Function

    ''' <summary>
    ''' Sensible load = UA × (outdoor − setpoint) + solar + internal, floored at zero. Latent load =
    ''' internal latent + air mass flow × humidity-weighted enthalpy difference, floored at zero.
    ''' Example: UA 200 at 85 against 75 plus 500 solar and 1500 internal gives 4000 sensible.
    ''' Outside-air cooling then reduces the combined load.
    ''' </summary>
    Private Function CalcCoolingLoadOneZoneOneMonth(ByVal UA As Single,
                                                   ByVal coolingSetpoint As Single,
                                                   ByVal indoorRH As Single,
                                                   ByVal outdoorDBtemp As Single,
                                                   ByVal outdoorRH As Single,
                                                   ByVal infilVentCFM As Single,
                                                   ByVal solarGain As Single,
                                                   ByVal sensibleGain As Single,
                                                   ByVal latentGain As Single,
                                                   ByVal maxOSAflow As Single,
                                                   ByVal AirHtCap As Single) As Single
        Dim sensCld As Single = 0
        Dim latCld As Single = 0

        'sensible loads
        sensCld = UA * (outdoorDBtemp - coolingSetpoint)
        sensCld += solarGain + sensibleGain
        sensCld = Max(0, sensCld)

        'latent loads
        latCld = latentGain
        Dim enthalpy As Single = LatentEnthalpy(outdoorDBtemp) * outdoorRH - LatentEnthalpy(coolingSetpoint) * indoorRH
        latCld += CFMtoLbsPerHr(infilVentCFM) * enthalpy
        latCld = Max(0, latCld)

        ' With no sensible or latent load the outside-air step is skipped.
        If sensCld + latCld = 0 Then Return 0

        Return OutsideAirCooling(maxOSAflow, AirHtCap,
                                 outdoorDBtemp, outdoorRH,
                                 coolingSetpoint, indoorRH,
                                 sensCld, latCld)

    End Function

    ''' <summary>
    ''' Outside air is used only when indoor exceeds outdoor by more than 5 degrees. Its flow is
    ''' what removes the sensible load, capped at maxFlow, so the sensible remainder cannot go
    ''' negative. Example: 4000 at 75 indoor and 60 outdoor with heat capacity 0.018 needs 246.9
    ''' cfm. A cap of 100 removes 1620, leaving 2380. The latent remainder changes with the enthalpy
    ''' of that air and is floored at zero.
    ''' </summary>
    Private Function OutsideAirCooling(ByVal maxFlow As Single, ByVal AirHtCap As Single,
                                       ByVal outdoorDBtemp As Single, ByVal outdoorRH As Single,
                                       ByVal indoorDBtemp As Single, ByVal indoorRH As Single,
                                       ByVal sensibleLoad As Single, ByVal latentLoad As Single) As Single
        sensibleLoad = Max(0, sensibleLoad)
        latentLoad = Max(0, latentLoad)
        Dim osaFlow As Single
        If indoorDBtemp - outdoorDBtemp > 5 Then
            osaFlow = sensibleLoad / ((indoorDBtemp - outdoorDBtemp) * AirHtCap * 60.0)
            osaFlow = Min(osaFlow, maxFlow)
        Else
            osaFlow = 0
        End If
        Dim sensibleNewLoad As Single = sensibleLoad - osaFlow * AirHtCap * 60.0 * (indoorDBtemp - outdoorDBtemp)
        Dim enthalpy As Single = LatentEnthalpy(indoorDBtemp) * indoorRH - LatentEnthalpy(outdoorDBtemp) * outdoorRH
        Dim latentNewLoad As Single = latentLoad - CFMtoLbsPerHr(osaFlow) * enthalpy
        latentNewLoad = Max(0, latentNewLoad)
        Return sensibleNewLoad + latentNewLoad
    End Function

    ''' <summary>
    ''' Cubic in dry-bulb temperature; callers multiply it by relative humidity to compare indoor
    ''' and outdoor air.
    ''' </summary>
    Private Function LatentEnthalpy(ByVal dbTemp As Single) As Single
        Return -3.4506 + 0.3401 * dbTemp - 0.005786 * dbTemp * dbTemp + 0.00007372 * dbTemp * dbTemp * dbTemp
    End Function

    ''' <summary>
    ''' 100 cfm gives 100 × 60 / 13.613 ≈ 440.8.
    ''' </summary>
    Private Function CFMtoLbsPerHr(ByVal cfm As Single) As Single
        Return cfm * 60.0 / 13.613F
    End Function

    ''' <summary>Calculates load reduction to offset part of space heating load due to distribution system heat gains</summary>
    Private Sub CalcLoadAdjustmentsDueToDistHeatGains(ByVal HeatLoad As MonthArray, ByVal CoolLoad As MonthArray,
                                                      ByVal FracHoursWithCooling As MonthArray,
                                                      ByVal SolarUtiliz As MonthArray,
                                                      ByVal DistList As DistributionList,
                                                      ByVal HeatLoadAdjMult As MonthArray,
                                                      ByVal CoolLoadAdjMult As MonthArray)
        Dim gainForLoad As Single
        For mo As Integer = 1 To 12
            Dim DistGains As New TypicalWeek
            DistGains.Add(DistList.HourlySensibleHeatGain.SafeGet(EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone).Month(mo))
            DistGains.Add(DistList.HourlySensibleHeatGain.SafeGet(EnergyUtil.EquipmentLocationEnum.Indoors_Core_Zone).Month(mo))

            Dim gainData() As Single = DistGains.SortedValues()

            ' The cooling fraction times 168 is rounded to a count of top sorted hours. Example:
            ' 0.25 gives 42 entries, indices 167 down to 126. A count of 0 skips the loop.
            Dim colNum As Integer = CInt(FracHoursWithCooling(mo) * 168)
            Dim avgSensibleGains As Single = 0
            For rw As Integer = 167 To 167 - colNum + 1 Step -1
                avgSensibleGains += gainData(rw)
            Next
            ' Dividing by 168 rather than by the count turns the sum into those hours' share of
            ' the weekly average.
            avgSensibleGains /= 168

            Dim avgGains As Single = DistGains.Average
            ' The gain credited to heating is the smaller of the non-cooling-hour share and the
            ' average gain scaled by the month's solar utilization.
            gainForLoad = Min(avgGains - avgSensibleGains, avgGains * SolarUtiliz(mo))

            ' The cooling test and ratio read the class's CoolingLoad property. Example: load 5000
            ' with 500 of gains gives a multiplier of 1.1.
            If CoolingLoad(mo) > 0 Then
                CoolLoadAdjMult(mo) = (avgSensibleGains + CoolingLoad(mo)) / CoolingLoad(mo)
            Else
                CoolLoadAdjMult(mo) = 1
            End If

            ' Example: heat load 10000 with 1000 credited gives 0.9. Credited gain at or above the
            ' load gives 0, and a month with no heating load keeps 1.
            If HeatLoad(mo) > 0 Then
                If gainForLoad < HeatLoad(mo) Then
                    HeatLoadAdjMult(mo) = (HeatLoad(mo) - gainForLoad) / HeatLoad(mo)
                Else
                    HeatLoadAdjMult(mo) = 0
                End If
            Else
                HeatLoadAdjMult(mo) = 1
            End If
        Next
    End Sub

#End Region

End Class
