' Runs a month-by-month annual energy model for one home. It produces heating, cooling, hot-water,
' appliance and ventilation fuel use, annual costs and CO2, a cost breakdown by building
' component, and a design-day peak heating load. Calculate takes a HomeInputs, sets shared
' EnergyUtil context, then calls a fixed chain of private steps. Each step reads fields written by
' earlier steps, so the call order inside Calculate must be kept. Monthly results are held as
' average hourly rates (Btu/h) in MonthArray fields, annual results as MMBtu in per-fuel
' dictionaries. Everything is exposed through read-only properties and summary functions that are
' meaningful only after Calculate has run.
Imports System.Math
Imports AkWarmCalc.EnergyUtil
Imports AkWarmCalc.Sh_Window.SurfaceOrientation
Imports AkWarmCalc.ShellComponent.IndoorTemp
<Serializable>
Public Class EnergyCalc
    Inherits SmartObject
#Region " Members and Nested classes "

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
        Other
    End Enum
    ''' <summary>
    ''' Keys of mTotCostByEndUse and the selector for FuelForEndUse. CalcAnnualCost prices every
    ''' member from its fuel dictionary, except Renewables, which gets the cost difference that
    ''' renewable production makes.
    ''' </summary>
    Public Enum EndUses
        Total
        Space_Heating
        DHW
        Lights_and_Appliances
        Cooling
        Renewables
    End Enum

    <Serializable>
    Public Structure DesignHeatLossResults
        Public DesignAirTemp As Single ' External Ambient Air Temperature (oF)
        Public DeepGroundTemp As Single '        Deep Ground Temperature (oF)
        Public SiteWindSpeed As Single '        External Wind Speed (mph) - NOT corrected for site location. Used for infiltration calc.
        Public SurfaceWindSpeed As Single ' External Wind Speed (mph) - Corrected. Used for U-value calcs.
        Public MainHomeLoads As DesignHeatSpaceSummary
        Public GarageLoads As DesignHeatSpaceSummary
        Public PeakDHWusageGallons As Single '        Peak hourly DHW usage in gallons
        Public PeakDHWheatingLoad As Single '        Peak DHW heating load. Before subtracting storage.
        Public DHWaddedLoad As Single ' Estimate of heating load for DHW added to heating load. After subtracting storage.
        Public TotalPrimaryHeatingSysLoad As Single '        Total heating load for primary heating system, including distribution loss and DHW, if applicable.
        Public GarageHeatingSysLoad As Single '        Heating load for separate garage heating system (if present), including distribution loss.
    End Structure
    <Serializable>
    Public Structure DesignHeatSpaceSummary
        Public EffectiveMechanicalVent As Single '             Mechanical ventilation (cfm)
        Public NaturalAirLeakage As Single '             Air Exchange due to air leakage (cfm)
        Public TotalAirFlow As Single '             TOTAL house volumterics (cfm)
        Public TotalAirACH As Single '             TOTAL house air changes per hour
        Public HeatRecoveryEffectiveness As Single '             Air to Air Heat Exchanger effectiveness
        Public AirLoadPerDegree As Single '             Air Heating load per degree (BTU/hr-oF)
        Public AirLoad As Single '             Air heating load (BTUh)
        Public ShellLoad As Single '             Shell heat loss including infiltration decrement (BTUh)
        Public HomeToGarageLoad As Single '             Heat loss between home and garage (BTUh)
        Public DistributionLoss As Single '             Heating System distribution loss (BTU h)
        Public TotalLoad As Single ' Total heating load (BTUh) 
    End Structure

    <Serializable>
    Public Structure Messages
        Public Message As String
        Public VengMsgGiven As Boolean
    End Structure

    ' Heating design constants
    Private Const SITE_SURFACE_MULT As Single = 0.75 ' ratio of wind speed at site to wind speed at wall surface
    ''' <summary>
    ''' Used by both CalcSetbackEffect and ThermalMass. Any mass level other than Standard falls
    ''' through to the heavy value in both places.
    ''' </summary>
    Private Const MASS_FT2_STANDARD As Single = 3.5 ' lbs added per square foot of floor area for "Standard" thermal mass
    Private Const MASS_FT2_HEAVY As Single = 7 ' lbs added per square foot of floor area for "Heavy" thermal mass

    ' Ventilation declarations
    Public Const HRV_ASE As Single = 0.7 ' Heat recovery ASE (Adjusted Sensible Effectiveness) for an HRV
    Public Const HRV_FAN_HEAT As Single = 0.11 ' Heat added from HRV fans, as a percentage of the energy consumed by the fan.

    ''' <summary>
    ''' Set at the start of Calculate; every later step and the design-load routine read inputs from
    ''' it.
    ''' </summary>
    Private mHome As HomeInputs
    ''' <summary>
    ''' GetWeather rebuilds mWx only when the requested city differs from this cached ID. This
    ''' initial value therefore forces a weather load on the first run unless a city carries the
    ''' same ID.
    ''' </summary>
    Private mWxCityID As Integer = -99
    Private mWx As Weather
    Private mFuelPrices As FuelPrices
    ''' <summary>
    ''' Slot 0 is zero and slots 1 to 12 are monthly multipliers for basic lights and appliances.
    ''' The twelve values sum to exactly 12, so their average is 1 and shaping by month keeps the
    ''' yearly average rate. December gets 1.15 and June 0.85.
    ''' </summary>
    Private Shared mLtAppAlloc() As Single = {0, 1.13, 1.075, 1, 0.925, 0.87, 0.85, 0.87, 0.925, 1, 1.075, 1.13, 1.15}
    ''' <summary>
    ''' Site wind multiplier from EnergyUtil.SiteWindMult. It scales weather wind for infiltration,
    ''' shell UA, solar area and the design wind speed.
    ''' </summary>
    Private mWindMult As Single

    ''' <summary>
    ''' Natural infiltration in cfm per month, replaced wholesale by CalcNaturalInfil. CalcMechVent,
    ''' CalcAirUA and NaturalCFM read it afterwards.
    ''' </summary>
    Private mNatInfil As New MonthArray(True)
    ''' <summary>
    ''' Mechanical ventilation flow in cfm that is added to natural infiltration each month. For a
    ''' system with no mechanical ventilation it still holds the shortfall below the design flow.
    ''' </summary>
    Private mVentCfm As New MonthArray(True)
    Private mVentASE As New MonthArray(True)
    ''' <summary>
    ''' Air-exchange UA in Btu/h-°F per month, keyed by zone: Living_Space for the main home and
    ''' Cool for the garage zone.
    ''' </summary>
    Private mUAAir As New MonthArrayDictionary(Of ShellComponent.IndoorTemp)(False)
    ''' <summary>
    ''' Shell UA by zone and UA category. It is replaced each run from ShellComponents.UAsummary
    ''' before the setback and gross-loss steps use it.
    ''' </summary>
    Private mUAShell As SingleDictionary2Key(Of ShellComponent.IndoorTemp, ShellComponentList.UAcategory)
    ''' <summary>
    ''' Effective solar-collecting area by source (window or wall/door) and orientation for the
    ''' heating season. ShellLoss uses it to split solar gains between windows and walls.
    ''' </summary>
    Private mSolarArea As New SingleDictionary2Key(Of ShellComponentList.SolarSource, Sh_Window.SurfaceOrientation)
    ''' <summary>
    ''' Monthly drop in °F of the effective heating setpoint caused by thermostat setback.
    ''' CalcLossGr subtracts it from the setpoint.
    ''' </summary>
    Private mSetbackEffect As New MonthArray(True)
    ''' <summary>
    ''' Gross heat loss in Btu/h per month and zone, before any gains are credited.
    ''' </summary>
    Private mLossGr As New MonthArrayDictionary(Of ShellComponent.IndoorTemp)(False)
    Private mSolarGr As New MonthArrayDictionary(Of Sh_Window.SurfaceOrientation)(False)
    ''' <summary>
    ''' Fraction of gross solar gain that offsets load each month, set by CalcUseableSolar.
    ''' ShellLoss uses it again to credit solar to windows and walls.
    ''' </summary>
    Private mSolarUtiliz As New MonthArray(True)
    Private mSolarNet As New MonthArray(True)
    ''' <summary>
    ''' Gross internal gains in Btu/h per month. People, appliances and DHW all add to it, so
    ''' Calculate clears it first; IECCinternalGains overwrites it instead.
    ''' </summary>
    Private mIntGainGr As New MonthArray(True)
    Private mIntGainNet As New MonthArray(True)
    Private mRenewablesSpaceHeat As New MonthArray(True)
    Private mRenewablesDHWHeat As New MonthArray(True)
    Private mRenewablesFuel As New SingleDictionary(Of EnergyUtil.FuelType)
    Private mRenewablesMonthlyFuel As MonthArrayDictionary(Of EnergyUtil.FuelType)
    ''' <summary>
    ''' Text warnings collected from the DHW calculation and from CalcNetHeatLoad. Calculate resets
    ''' it and DetermineEnergyMessages appends it to the message.
    ''' </summary>
    Private mRenewablesCalculationWarnings As String = ""
    ''' <summary>
    ''' Net monthly space-heating load after useful internal gains, useful solar and renewable space
    ''' heat. It is never negative.
    ''' </summary>
    Private mHeatLoadNet As New MonthArray(True)
    ''' <summary>
    ''' Monthly share of the net load given to each heater role by CalcHtgSysLoad.
    ''' </summary>
    Private mHtgSysLoad As New MonthArrayDictionary(Of SpaceHeaterList.HeaterUsage)(False)
    ''' <summary>
    ''' Monthly distribution plus plant losses per heater role. CostByComponent prices these as the
    ''' heating-system cost.
    ''' </summary>
    Private mHtgSysLoss As New MonthArrayDictionary(Of SpaceHeaterList.HeaterUsage)(False)
    Private mCoolingLoad As New MonthArray(True)
    Private mDHWLoad As Single = 0
    ''' <summary>
    ''' Monthly fuel use per fuel as an average hourly Btu rate. Every consumption step adds to it
    ''' and AnnualFuelCost prices it, so it must be zeroed at the start of each run.
    ''' </summary>
    Private mFuel As New MonthArrayDictionary(Of EnergyUtil.FuelType)(False)
    ''' <summary>
    ''' Annual space-heating fuel in MMBtu per fuel, including heater auxiliary electricity.
    ''' </summary>
    Private mSpaceFuel As New SingleDictionary(Of EnergyUtil.FuelType)
    Private mSpaceFuelDetail As New SingleDictionary2Key(Of SpaceHeaterList.HeaterUsage, EnergyUtil.FuelType)
    Private mDHWFuel As New SingleDictionary(Of EnergyUtil.FuelType)
    ''' <summary>
    ''' Annual lights, appliances and ventilation-fan energy in MMBtu per fuel.
    ''' </summary>
    Private mAppFuel As New SingleDictionary(Of EnergyUtil.FuelType)
    Private mCoolingFuel As New SingleDictionary(Of EnergyUtil.FuelType)
    Private mTotFuel As New SingleDictionary(Of EnergyUtil.FuelType)
    Private mTotCost As New SingleDictionary(Of EnergyUtil.FuelType)
    Private mTotCostByEndUse As New SingleDictionary(Of EndUses)
    ''' <summary>
    ''' Annual heater auxiliary electricity in MMBtu, summed over all heater roles. CostByComponent
    ''' adds its cost share to the heating-system cost.
    ''' </summary>
    Private mSpaceAuxFuel As Single
    Private mEnergyMessages As Messages

#End Region

#Region " Output Properties "

    Public ReadOnly Property Home As HomeInputs
        Get
            Return mHome
        End Get
    End Property
    Public ReadOnly Property Wx As AkWarmCalc.Weather
        Get
            Return mWx
        End Get
    End Property
    Public ReadOnly Property NatInfil() As MonthArray
        Get
            Return mNatInfil
        End Get
    End Property
    ''' <summary>
    ''' Average of the monthly natural infiltration rates, in cfm.
    ''' </summary>
    Public Function NaturalCFM() As Single
        Return mNatInfil.AverageHourly
    End Function
    Public Function NaturalACH() As Single
        ' Converts cfm to air changes per hour against the conditioned volume. For example, 100
        ' cfm in 12,000 ft³ gives 100 × 60 / 12,000 = 0.5 ACH, exactly the threshold used by
        ' DetermineEnergyMessages.
        Return NaturalCFM() * 60 / Home.EnVolumeExpression
    End Function
    Public ReadOnly Property UAAir() As MonthArrayDictionary(Of ShellComponent.IndoorTemp)
        Get
            Return mUAAir
        End Get
    End Property
    Public ReadOnly Property UAShell() As SingleDictionary2Key(Of ShellComponent.IndoorTemp, ShellComponentList.UAcategory)
        Get
            Return mUAShell
        End Get
    End Property
    Public ReadOnly Property LossGr() As MonthArrayDictionary(Of ShellComponent.IndoorTemp)
        Get
            Return mLossGr
        End Get
    End Property
    Public ReadOnly Property SolarGr() As MonthArrayDictionary(Of Sh_Window.SurfaceOrientation)
        Get
            Return mSolarGr
        End Get
    End Property
    Public ReadOnly Property SolarNet() As MonthArray
        Get
            Return mSolarNet
        End Get
    End Property
    Public ReadOnly Property IntGainGr() As MonthArray
        Get
            Return mIntGainGr
        End Get
    End Property
    Public ReadOnly Property IntGainNet() As MonthArray
        Get
            Return mIntGainNet
        End Get
    End Property
    Public ReadOnly Property RenewablesSpaceHeat() As MonthArray
        Get
            Return mRenewablesSpaceHeat
        End Get
    End Property
    Public ReadOnly Property RenewablesDHWHeat() As MonthArray
        Get
            Return mRenewablesDHWHeat
        End Get
    End Property
    Public ReadOnly Property RenewablesFuel() As SingleDictionary(Of EnergyUtil.FuelType)
        Get
            Return mRenewablesFuel
        End Get
    End Property
    Public ReadOnly Property RenewablesMonthlyFuel() As MonthArrayDictionary(Of EnergyUtil.FuelType)
        Get
            Return mRenewablesMonthlyFuel
        End Get
    End Property
    Public ReadOnly Property HeatLoadNet() As MonthArray
        Get
            Return mHeatLoadNet
        End Get
    End Property
    Public ReadOnly Property HtgSysLoad() As MonthArrayDictionary(Of SpaceHeaterList.HeaterUsage)
        Get
            Return mHtgSysLoad
        End Get
    End Property
    Public ReadOnly Property CoolingLoad() As MonthArray
        Get
            Return mCoolingLoad
        End Get
    End Property
    Public ReadOnly Property DHWLoad() As Single
        Get
            Return mDHWLoad
        End Get
    End Property
    Public ReadOnly Property MonthlyFuel() As MonthArrayDictionary(Of EnergyUtil.FuelType)
        Get
            Return mFuel
        End Get
    End Property
    Public ReadOnly Property SpaceFuel() As SingleDictionary(Of EnergyUtil.FuelType)
        Get
            Return mSpaceFuel
        End Get
    End Property
    Public ReadOnly Property SpaceFuelDetail() As SingleDictionary2Key(Of SpaceHeaterList.HeaterUsage, EnergyUtil.FuelType)
        Get
            Return mSpaceFuelDetail
        End Get
    End Property
    Public ReadOnly Property DHWFuel() As SingleDictionary(Of EnergyUtil.FuelType)
        Get
            Return mDHWFuel
        End Get
    End Property
    Public ReadOnly Property AppFuel() As SingleDictionary(Of EnergyUtil.FuelType)
        Get
            Return mAppFuel
        End Get
    End Property
    Public ReadOnly Property CoolingFuel() As SingleDictionary(Of EnergyUtil.FuelType)
        Get
            Return mCoolingFuel
        End Get
    End Property
    Public ReadOnly Property TotalFuel() As SingleDictionary(Of EnergyUtil.FuelType)
        Get
            Return mTotFuel
        End Get
    End Property
    ''' <summary>
    ''' Any value not listed, including future additions to EndUses, falls back to the whole-home
    ''' total.
    ''' </summary>
    Public Function FuelForEndUse(ByVal endUse As EndUses) As SingleDictionary(Of EnergyUtil.FuelType)
        Select Case endUse
            Case EndUses.DHW
                Return DHWFuel
            Case EndUses.Lights_and_Appliances
                Return AppFuel
            Case EndUses.Space_Heating
                Return SpaceFuel
            Case EndUses.Cooling
                Return CoolingFuel
            Case EndUses.Renewables
                Return RenewablesFuel
            Case EndUses.Total
                Return TotalFuel
            Case Else
                Return TotalFuel
        End Select
    End Function
    Public ReadOnly Property TotalCost() As SingleDictionary(Of EnergyUtil.FuelType)
        Get
            Return mTotCost
        End Get
    End Property
    Public ReadOnly Property TotalCostByEndUse() As SingleDictionary(Of EndUses)
        Get
            Return mTotCostByEndUse
        End Get
    End Property
    Public Function CostForEndUse(ByVal endUse As EndUses) As Single
        ' Valid only after CalcAnnualCost has filled the end-use dictionary.
        Return TotalCostByEndUse.Item(endUse)
    End Function
    ''' <summary>
    ''' Sums the present value of each fuel's annual cost over the given period. Pricing comes from
    ''' the shared energy library, with the rating date's year as the base year.
    ''' </summary>
    Public Function EnergyCostPV(ByVal period As Integer)
        Dim fPrices As AkWarmEnergyLibrary.EnergyLibrary = EnergyUtil.EnergyLibrary
        Dim pvCalc As New PresentValueCalc(fPrices, mHome.RatingDateTime.Year)
        Dim pvTotal As Single = 0
        For Each fuel As EnergyUtil.FuelType In mTotCost.Keys
            pvTotal += pvCalc.FuelCost(fuel, mTotCost.Item(fuel), period)
        Next
        Return pvTotal
    End Function
    ''' <summary>
    ''' Electric CO2 is the number of fuel units (MMBtu × 1,000,000 / Btu per unit) times the
    ''' electric utility's CO2 per unit. Any exception while looking up the utility falls back to a
    ''' fixed default. All other fuels use MMBtu times the fuel's CO2 per MMBtu.
    ''' </summary>
    Public ReadOnly Property CO2lbs() As Single
        Get
            CO2lbs = 0
            For Each fuelID As EnergyUtil.FuelType In TotalFuel.Keys
                Dim fd = EnergyUtil.FuelData(fuelID)
                If fuelID = EnergyUtil.FuelType.Electric Then
                    Dim elecCO2 As Single
                    Try
                        elecCO2 = mFuelPrices.Find(Function(x) x.FuelType = EnergyUtil.FuelType.Electric).Utility.CO2
                    Catch ex As Exception
                        elecCO2 = 2.8
                    End Try
                    CO2lbs += (mTotFuel.Item(fuelID) * 1000000) / fd.BtuPerUnit * ChgNull(elecCO2, 2.8F)
                Else
                    CO2lbs += mTotFuel.Item(fuelID) * fd.CO2perMMBtu
                End If
            Next
        End Get
    End Property
    Public ReadOnly Property EnergyMessages As Messages
        Get
            Return mEnergyMessages
        End Get
    End Property
    ''' <summary>
    ''' Splits the annual space-heating cost into a heating-system part and shell parts. Each
    ''' heater's loss energy is priced at its fuel's average cost per MMBtu, and the cost share of
    ''' auxiliary electricity is added. The rest of the space-heating cost is then divided in
    ''' proportion to the ShellLoss components. For example, $1,000 left with losses of floor 10,
    ''' walls 30, windows 20, ceiling 15 and air 25 MMBtu gives floor $100, walls $300, windows
    ''' $200, ceiling $150 and air $250.
    ''' </summary>
    Public Function CostByComponent() As SummaryByLoss
        Dim heatloss As Single = 0
        CostByComponent = New SummaryByLoss
        ' Walks every heater role, including Electric_Backup. Roles with no fuel or no recorded
        ' loss add nothing.
        For Each i In [Enum].GetValues(GetType(SpaceHeaterList.HeaterUsage))
            Dim heatloss1 As Single = 0
            Dim heaterFuel As EnergyUtil.FuelType = mHome.SpaceHeaters.Item(i).Fuel
            If heaterFuel <> FuelType.None Then heatloss1 += mHtgSysLoss.Item(i).TotalHourly
            ' The heater's annual loss in MMBtu, divided by the total annual use of that fuel and
            ' multiplied by that fuel's total cost, gives the loss's share of the fuel bill.
            If heatloss1 <> 0 Then heatloss += heatloss1 / 1000000 / mTotFuel.Item(heaterFuel) * mTotCost.Item(heaterFuel)
        Next
        ' Add back electric backup
        ' Note: This assumes fraction of heat loss net of backup heat source has a constant ratio to backup cost for all building components.
        heatloss += (mSpaceAuxFuel / mTotFuel(FuelType.Electric) * mTotCost(FuelType.Electric))
        CostByComponent.HeatingSystem = heatloss
        Dim remainingCost As Single = CostForEndUse(EndUses.Space_Heating) - heatloss
        Dim ShellLossObj = ShellLoss()
        Dim totalLoss As Single = ShellLossObj.Floor + ShellLossObj.WallDoor + ShellLossObj.Window + ShellLossObj.Ceiling + ShellLossObj.Air
        If totalLoss <> 0 Then
            CostByComponent.Floor = ShellLossObj.Floor / totalLoss * remainingCost
            CostByComponent.WallDoor = ShellLossObj.WallDoor / totalLoss * remainingCost
            CostByComponent.Window = ShellLossObj.Window / totalLoss * remainingCost
            CostByComponent.Ceiling = ShellLossObj.Ceiling / totalLoss * remainingCost
            CostByComponent.Air = ShellLossObj.Air / totalLoss * remainingCost
        End If
        CostByComponent.DHW = CostForEndUse(EndUses.DHW)
        CostByComponent.Appliances = CostForEndUse(EndUses.Lights_and_Appliances)
        CostByComponent.Cooling = CostForEndUse(EndUses.Cooling)
        ' The object is new, so the += acts as a plain assignment of the renewables cost.
        CostByComponent.Renewables += CostForEndUse(EndUses.Renewables)
    End Function
    ''' <summary>
    ''' Returns annual net heat loss in MMBtu by component. Each month's gross loss per zone is
    ''' split into air and shell parts by their UA shares. The shell part is split by UA category
    ''' within each zone. Used solar is taken off windows and walls, and all parts are then scaled
    ''' down together so their sum also nets out useful internal gains.
    ''' </summary>
    Public Function ShellLoss() As SummaryByLoss
        Dim result As New SummaryByLoss
        Dim airLossByRoom As New SingleDictionary(Of ShellComponent.IndoorTemp)
        Dim shellLossByRoom As New SingleDictionary(Of ShellComponent.IndoorTemp)
        Dim pctUA As Single
        For Each i As ShellComponent.IndoorTemp In New ShellComponent.IndoorTemp() {ShellComponent.IndoorTemp.Living_Space, ShellComponent.IndoorTemp.Cool}
            For mth = 1 To 12
                ' Air share of a zone's total UA for the month. For example, air UA 200 and shell
                ' UA 600 give 0.25. A gross loss of 40,000 Btu/h over a 720-hour month then yields
                ' 7.2 MMBtu of air loss and 21.6 MMBtu of shell loss. A zone with no UA gets 0.
                If (mUAAir(i)(mth) + mUAShell(i).Sum) <> 0 Then pctUA = mUAAir(i)(mth) / (mUAAir(i)(mth) + mUAShell(i).Sum) Else pctUA = 0
                airLossByRoom(i) += mLossGr(i)(mth) * pctUA * MonthArray.HoursInMonth(mth) / 1000000
                shellLossByRoom(i) += mLossGr(i)(mth) * (1 - pctUA) * MonthArray.HoursInMonth(mth) / 1000000
            Next
        Next
        result.Air = airLossByRoom.Sum
        ' Category keys are taken from the living-space dictionary and looked up in both zones. A
        ' category's loss is its UA fraction within each zone times that zone's shell loss.
        For Each uAcategory As ShellComponentList.UAcategory In mUAShell(ShellComponent.IndoorTemp.Living_Space).Keys
            Dim categoryLossByRoom As Single = 0
            For Each room As ShellComponent.IndoorTemp In New ShellComponent.IndoorTemp() {ShellComponent.IndoorTemp.Living_Space, ShellComponent.IndoorTemp.Cool}
                If mUAShell(room).Sum <> 0 Then
                    Dim categoryWithinRoom = mUAShell(room).Item(uAcategory) / mUAShell(room).Sum
                    categoryLossByRoom += shellLossByRoom(room) * categoryWithinRoom
                End If
            Next
            Select Case uAcategory
                Case ShellComponentList.UAcategory.Floor
                    result.Floor = categoryLossByRoom
                Case ShellComponentList.UAcategory.WallDoor
                    result.WallDoor = categoryLossByRoom
                Case ShellComponentList.UAcategory.Window
                    result.Window = categoryLossByRoom
                Case ShellComponentList.UAcategory.Ceiling
                    result.Ceiling = categoryLossByRoom
            End Select
        Next

        ' Deal with window and wall/door solar gains
        Dim solarGainWindowTotal As Single = 0
        Dim solarGainWallDoorTotal As Single = 0
        For mth = 1 To 12
            Dim solarGainWindow As Single = 0
            Dim solarGainAll As Single = 0
            ' At each orientation, windows get the fraction of solar gain equal to their share of
            ' the window plus wall/door area. The remainder of all solar gain is credited to walls
            ' and doors.
            For Each wall In mSolarArea(ShellComponentList.SolarSource.Window).Keys
                Dim orientationArea = mSolarArea(ShellComponentList.SolarSource.Window).Item(wall) + mSolarArea(ShellComponentList.SolarSource.WallDoor).Item(wall)
                If orientationArea <> 0 Then solarGainWindow += mSolarGr(wall)(mth) * mSolarArea(ShellComponentList.SolarSource.Window).Item(wall) / orientationArea
                solarGainAll += mSolarGr(wall)(mth)
            Next
            ' The same monthly utilization fraction as CalcUseableSolar, so only the useful part
            ' of solar is credited back against the components.
            solarGainWindowTotal += solarGainWindow * mSolarUtiliz.Item(mth) * MonthArray.HoursInMonth(mth) / 1000000
            solarGainWallDoorTotal += (solarGainAll - solarGainWindow) * mSolarUtiliz.Item(mth) * MonthArray.HoursInMonth(mth) / 1000000
        Next
        result.Window += -solarGainWindowTotal
        result.WallDoor += -solarGainWallDoorTotal


        ' Deal with internal gains
        Dim internalGains = mIntGainNet.TotalHourly / 1000000
        ' Distribute internal gains among sources
        Dim totalHeatLoss As Single = (result.Floor + result.WallDoor + result.Window + result.Ceiling + result.Air)
        Dim totalInternalGains As Single
        ' Scale factor so the components add up to loss minus internal gains. For example, 100
        ' MMBtu of loss and 20 MMBtu of net internal gains give 0.8, cutting each component by 20
        ' percent. With zero total loss, nothing is scaled.
        If totalHeatLoss <> 0 Then totalInternalGains = 1 - internalGains / totalHeatLoss Else totalInternalGains = 1
        result.Floor *= totalInternalGains
        result.WallDoor *= totalInternalGains
        result.Window *= totalInternalGains
        result.Ceiling *= totalInternalGains
        result.Air *= totalInternalGains

        Return result
    End Function
    ''' <summary>
    ''' Returns the results of the last CalcDesignHeatingLoad. Because the result is a Structure,
    ''' the caller receives its own copy.
    ''' </summary>
    Public Function DesignSpaceHeatingLoad() As DesignHeatLossResults
        Return _DesignSpaceHeatingLoad
    End Function
    ''' <summary>
    ''' Prints annual totals, then April (month 4) hourly flows, to the console for inspection.
    ''' </summary>
    Public Sub DebugOutput()
        Dim fuelCost = mTotCost.Sum
        Console.WriteLine("Total Annual Fuel Cost: {0:$#,##0}", fuelCost)
        Console.WriteLine("Gross Loss: {0:0.0} MMBtu/year", mLossGr.TotalHourly / 1000000)
        Console.WriteLine("Gross Internal Gains: {0:0.0} MMBtu/year", mIntGainGr.TotalHourly / 1000000)
        Console.WriteLine("Gross Solar Gains: {0:0.0} MMBtu/year", mSolarGr.TotalHourly / 1000000)
        Console.WriteLine("")
        Console.WriteLine("April Energy Flows")
        Console.WriteLine("Gross Loss: {0:#,##0} Btu/hour", mLossGr.Item(ShellComponent.IndoorTemp.Living_Space)(4) + mLossGr.Item(ShellComponent.IndoorTemp.Cool)(4))
        Console.WriteLine("Gross Internal Gains: {0:#,##0} Btu/hour", mIntGainGr(4))
        Console.WriteLine("Gross Solar Gains: {0:#,##0} Btu/hour", mSolarGr(Horizontal)(4) + mSolarGr(Not_South)(4) + _
         mSolarGr(South)(4) + mSolarGr(East)(4) + mSolarGr(West)(4) + mSolarGr(North)(4))
        Console.WriteLine("Total Fuel Use:")
        Console.WriteLine(mTotFuel)
        Console.WriteLine("Total Fuel Cost:")
        Console.WriteLine(mTotCost)
    End Sub



#End Region

#Region " Calculations "

    ''' <summary>
    ''' Runs the whole model for one home and leaves all results in this object's fields. The step
    ''' order encodes data dependencies. Infiltration feeds ventilation, which feeds air UA. UAs
    ''' feed the setback effect, then gross loss, then useful gains, then net load, then
    ''' heating-system fuel. Fuel totals feed cost.
    ''' </summary>
    Public Sub Calculate(ByVal hm As HomeInputs, _
    Optional ByVal IgnoreHRVfanHeat As Boolean = False, Optional ByVal ReduceSetbackEffect As Boolean = False, _
    Optional ByVal SkipHomeCalculate As Boolean = False, Optional ByVal IECCmethod As Boolean = False, _
    Optional ByVal IgnoreRenewables As Boolean = False)
        Dim Hm0 As HomeInputs

        ' Set values that will be used throughout calculations
        mHome = hm
        ' EnergyUtil members are reached through the type, so they hold one value for the whole
        ' process. They must be set before any step that calls EnergyUtil helpers.
        EnergyUtil.Location = hm
        If IECCmethod Then
            EnergyUtil.AssumptionSet = EnergyUtil.EnergyCalcAssumptionSet.IECC_2004
        Else
            EnergyUtil.AssumptionSet = EnergyUtil.EnergyCalcAssumptionSet.OriginalAkWarm
            ' SolarAbsorptance is only set in the non-IECC branch. An IECC run keeps whatever
            ' value was set before.
            EnergyUtil.SolarAbsorptance = hm.SolarAbsorptance
        End If

        ' Clear values from last calculations
        mIntGainGr.SetAllValues(0)
        ' These four are only ever added to, so they must be cleared on each run; other results
        ' are overwritten or reset in their own step.
        mFuel.SetAllValues(0)
        mAppFuel.SetAllValues(0)
        mRenewablesCalculationWarnings = ""

        ' Run calculations of Home (heating and cooling load information)
        Hm0 = hm
        ' SkipHomeCalculate lets a caller reuse load information already computed on the home
        ' instead of recalculating it.
        If Not SkipHomeCalculate Then Hm0.Calculate()

        ' Get Weather
        GetWeather(Hm0.ReferenceCity)

        ' Determine fuel prices
        DetermineFuelPrices(Hm0.FuelPrices)

        ' Get cooled area fraction and area for heating and cooling calculation.
        Dim coolAb_AreaFrac As Single = Hm0.ShellComponents.CoolAbAreaFrac()

        ' Calculate site-specific wind multiplier
        mWindMult = EnergyUtil.SiteWindMult(Hm0.WindShielding, Hm0.CeilingHeight)

        ' Calculate people gain
        CalcPeopleGain(Hm0.Occupants)

        ' Calculate Lights and Appliances
        If Hm0.ItemizedIncludesBasicDryer Or Not Hm0.UseItemizedLightsAndAppliances Then
            CalcBasicDryerEnergy(Hm0.DryerFuel, Hm0.HouseType, Hm0.LivingUnits)
        End If
        If Hm0.ItemizedIncludesBasicRange Or Not Hm0.UseItemizedLightsAndAppliances Then
            CalcBasicRangeEnergy(Hm0.RangeFuel, Hm0.HouseType, Hm0.LivingUnits)
        End If
        If Hm0.ItemizedIncludesBasicOven Or Not Hm0.UseItemizedLightsAndAppliances Then
            CalcBasicOvenEnergy(Hm0.OvenFuel, Hm0.HouseType, Hm0.LivingUnits)
        End If
        If Not Hm0.UseItemizedLightsAndAppliances Then
            CalcBasicOtherLightsAppliancesEnergy(Hm0.OtherUse, Hm0.FloorArea, Hm0.HouseType, Hm0.LivingUnits)
        Else
            Dim basicOtherElecAmount As Single
            ' Passes the basic miscellaneous electric rate, or 0 to skip it, so
            ' CalcLightsAndAppliancesEnergy knows whether to blend it with the itemized list.
            If Hm0.ItemizedUsesBasicTotalMiscElectricalUse Then
                basicOtherElecAmount = CalcBasicOtherElectricUse(Hm0.OtherUse, Hm0.FloorArea, Hm0.HouseType, Hm0.LivingUnits)
            Else
                basicOtherElecAmount = 0
            End If
            CalcLightsAndAppliancesEnergy(Hm0.LightsAndAppliances, basicOtherElecAmount)
        End If

        ' Add renewable production
        If Not IgnoreRenewables Then
            ' Must come before CalcNetHeatLoad, which subtracts the renewable space heat stored
            ' here.
            CalcRenewables()
        End If

        ' Only the first DHW heater in the list is modelled.
        CalcDHWenergyUse(Hm0.DHWheaters(0), Hm0.Occupants, Hm0.HouseType, Hm0.Bedrooms, IECCmethod)

        ' Weighted average garage and living space temperature used to calculate natural infil
        Dim eqTdry_FT As Single = coolAb_AreaFrac * Hm0.GarageTemperature + (1 - coolAb_AreaFrac) * Hm0.HtgSetpoint.SetpointTemp
        ' Calculate Natural Infiltration 
        CalcNaturalInfil(Hm0.CFM50, Hm0.CeilingHeight, eqTdry_FT)

        ' Calculate Mechanical Ventilation. 
        CalcMechVent(Hm0.EnVolumeExpression, 1 - coolAb_AreaFrac, 1 - coolAb_AreaFrac, Hm0.Bedrooms, _
        Hm0.FloorArea + Hm0.GarageArea, Hm0.VentilationSys, IgnoreHRVfanHeat, IECCmethod)

        'Calculate UAs
        CalcAirUA(coolAb_AreaFrac, mWx.AirHtCap)
        ' Shell UA is evaluated at the heating-season surface wind: weather loss wind × site
        ' multiplier × site-to-surface ratio.
        mUAShell = Hm0.ShellComponents.UAsummary(mWx.LossWind * mWindMult * SITE_SURFACE_MULT)
        ' Reads mUAShell, mUAAir and the internal gains accumulated so far. In an IECC run it
        ' therefore sees the gains from before IECCinternalGains replaces them.
        CalcSetbackEffect(Hm0.HtgSetpoint, Hm0.Mass, Hm0.FloorArea, ReduceSetbackEffect)

        ' Gross Loss
        CalcLossGr(Hm0.HtgSetpoint.SetpointTemp, Hm0.GarageTemperature)

        ' Solar Gains
        mSolarArea = Hm0.ShellComponents.SolarArea(mWx.SolarWind * mWindMult * SITE_SURFACE_MULT, ShellComponentList.Season.Heating)
        CalcGrossSolarGain()
        ' Replaces every internal gain accumulated so far with the IECC formula, after gross loss
        ' and setback are already computed.
        If IECCmethod Then IECCinternalGains()

        '   Useable Internal Gains
        CalcUseableIntGain()

        '   Thermal mass
        Dim areaThMass As Single = ThermalMass(Hm0.Mass, Hm0.FloorArea)
        '   Useable solar
        CalcUseableSolar(areaThMass)

        ' Heat-to-Load Ratio and Utilization
        CalcNetHeatLoad()

        CalcHtgSysLoad(Hm0.SpaceHeaters)
        ' Picks the bin-based heating routine when the energy library is at or after the cutoff,
        ' otherwise the fixed-efficiency routine. Both fill mHtgSysLoss, mSpaceFuel,
        ' mSpaceFuelDetail and mSpaceAuxFuel.
        If EnergyUtil.EnergyLibraryVersion >= #6/30/2026# Then
            New_CalcHtgSysUse(Hm0.SpaceHeaters)
        Else
            CalcHtgSysUse(Hm0.SpaceHeaters)
        End If

        ' Cooling Load Calculation
        CalcCoolingLoadAndFuel()

        ' Total Fuel
        CalcTotalFuel()

        ' Annual Cost
        CalcAnnualCost()

        ' Design Heating Load
        CalcDesignHeatingLoad()

        ' Messages
        DetermineEnergyMessages()

    End Sub

    ''' <summary>
    ''' Keeps the loaded weather while the reference city is unchanged, avoiding a reload on
    ''' repeated runs for the same city.
    ''' </summary>
    Private Sub GetWeather(ByVal CityID As Integer)
        If CityID <> mWxCityID Then
            mWx = New Weather(CityID)
            mWxCityID = CityID
        End If
    End Sub
    Private Sub DetermineFuelPrices(ByVal inputPrices As FuelPrices)
        mFuelPrices = inputPrices
    End Sub
    ''' <summary>
    ''' Adds a fixed gain per occupant to every month. Fractional occupant counts scale it
    ''' proportionally.
    ''' </summary>
    Private Sub CalcPeopleGain(ByVal Occupants As Single)
        Dim peoplegain As Single
        peoplegain = Occupants * 174
        For mth As Integer = 1 To 12
            mIntGainGr(mth) += peoplegain
        Next
    End Sub
    ''' <summary>
    ''' Uses a fixed average rate and internal gain per fuel, with natural gas and propane sharing
    ''' values. A fuel not listed leaves both at zero. For a whole multi-family building both are
    ''' multiplied by the unit count; for example, electric with 3 units gives 1,275 and 381.
    ''' </summary>
    Private Sub CalcBasicDryerEnergy(ByVal DryerFuelID As EnergyUtil.FuelType, ByVal HouseType As HomeInputs.HomeType, ByVal LivingUnits As Short)
        Dim eUse As Single
        Dim iGain As Single
        Select Case DryerFuelID

            Case EnergyUtil.FuelType.Electric
                eUse = 425
                iGain = 127
            Case EnergyUtil.FuelType.Natural_Gas
                eUse = 585
                iGain = 116
            Case EnergyUtil.FuelType.Propane
                eUse = 585
                iGain = 116
            Case EnergyUtil.FuelType.None
                eUse = 0
                iGain = 0
        End Select
        If HouseType = HomeInputs.HomeType.Multi_Family_Whole_Building Then
            eUse *= LivingUnits
            iGain *= LivingUnits
        End If

        ' Skipping None keeps a None entry out of the fuel dictionaries. Internal gain is still
        ' added, and it is zero for None.
        If DryerFuelID <> EnergyUtil.FuelType.None Then
            mAppFuel.Item(DryerFuelID) += eUse * MonthArray.HoursInMonth(0) / 1000000
        End If
        For mth = 1 To 12
            If DryerFuelID <> EnergyUtil.FuelType.None Then mFuel.Item(DryerFuelID)(mth) += eUse
            mIntGainGr(mth) += iGain
        Next
    End Sub

    ''' <summary>
    ''' Same pattern as the dryer: a rate by fuel, scaled by units for whole multi-family buildings,
    ''' and a flat monthly addition to fuel and gains.
    ''' </summary>
    Private Sub CalcBasicRangeEnergy(ByVal RangeFuelID As EnergyUtil.FuelType, ByVal HouseType As HomeInputs.HomeType, ByVal LivingUnits As Short)
        Dim eUse As Single
        Dim iGain As Single
        Select Case RangeFuelID
            Case EnergyUtil.FuelType.Electric
                eUse = 147
                iGain = 119
            Case EnergyUtil.FuelType.Natural_Gas
                eUse = 292.5
                iGain = 210.5
            Case EnergyUtil.FuelType.Propane
                eUse = 292.5
                iGain = 210.5
            Case EnergyUtil.FuelType.None
                eUse = 0
                iGain = 0
        End Select
        If HouseType = HomeInputs.HomeType.Multi_Family_Whole_Building Then
            eUse *= LivingUnits
            iGain *= LivingUnits
        End If

        If RangeFuelID <> EnergyUtil.FuelType.None Then
            mAppFuel.Item(RangeFuelID) += eUse * MonthArray.HoursInMonth(0) / 1000000
        End If
        For mth = 1 To 12
            If RangeFuelID <> EnergyUtil.FuelType.None Then mFuel.Item(RangeFuelID)(mth) += eUse
            mIntGainGr(mth) += iGain
        Next
    End Sub

    ''' <summary>
    ''' Identical in structure and values to the range estimate.
    ''' </summary>
    Private Sub CalcBasicOvenEnergy(ByVal OvenFuelID As EnergyUtil.FuelType, ByVal HouseType As HomeInputs.HomeType, ByVal LivingUnits As Short)
        Dim eUse As Single
        Dim iGain As Single
        Select Case OvenFuelID
            Case EnergyUtil.FuelType.Electric
                eUse = 147
                iGain = 119
            Case EnergyUtil.FuelType.Natural_Gas
                eUse = 292.5
                iGain = 210.5
            Case EnergyUtil.FuelType.Propane
                eUse = 292.5
                iGain = 210.5
            Case EnergyUtil.FuelType.None
                eUse = 0
                iGain = 0
        End Select
        If HouseType = HomeInputs.HomeType.Multi_Family_Whole_Building Then
            eUse *= LivingUnits
            iGain *= LivingUnits
        End If

        If OvenFuelID <> EnergyUtil.FuelType.None Then
            mAppFuel.Item(OvenFuelID) += eUse * MonthArray.HoursInMonth(0) / 1000000
        End If
        For mth = 1 To 12
            If OvenFuelID <> EnergyUtil.FuelType.None Then mFuel.Item(OvenFuelID)(mth) += eUse
            mIntGainGr(mth) += iGain
        Next
    End Sub

    ''' <summary>
    ''' Estimates the miscellaneous electric rate from floor area per living unit. For example, a
    ''' 2,000 ft² single home at a level other than Low or High gives 0.8 × (1354 + 0.7784 × 2000) ≈
    ''' 2,329. Low scales this by 0.65 (≈1,514) and High by 1.35 (≈3,144). Whole multi-family
    ''' buildings compute per unit and then multiply by units.
    ''' </summary>
    Private Function CalcBasicOtherElectricUse(ByVal OtherUseID As HomeInputs.OtherUseLevel, ByVal FloorArea As Single, ByVal HouseType As HomeInputs.HomeType, ByVal LivingUnits As Short) As Single
        Dim eUse As Single
        Dim perUnitFA As Single
        If HouseType <> HomeInputs.HomeType.Multi_Family_Whole_Building Then
            perUnitFA = FloorArea
        Else
            perUnitFA = FloorArea / LivingUnits
        End If
        eUse = 0.8F * (1354 + 0.7784F * perUnitFA)
        Select Case OtherUseID
            Case HomeInputs.OtherUseLevel.Low
                eUse *= 0.65F
            Case HomeInputs.OtherUseLevel.High
                eUse *= 1.35F
        End Select
        If HouseType = HomeInputs.HomeType.Multi_Family_Whole_Building Then
            eUse *= LivingUnits
        End If
        Return eUse
    End Function

    ''' <summary>
    ''' 95 percent of this electricity becomes internal gain. Months are shaped by mLtAppAlloc,
    ''' while the annual total uses the unshaped rate, which averages the same because the
    ''' multipliers average 1.
    ''' </summary>
    Private Sub CalcBasicOtherLightsAppliancesEnergy(ByVal OtherUseID As HomeInputs.OtherUseLevel, ByVal FloorArea As Single, ByVal HouseType As HomeInputs.HomeType, ByVal LivingUnits As Short)

        Dim eUse As Single
        Dim igain As Single

        eUse = CalcBasicOtherElectricUse(OtherUseID, FloorArea, HouseType, LivingUnits)

        igain = eUse * 0.95F
        mAppFuel.Item(EnergyUtil.FuelType.Electric) += eUse * MonthArray.HoursInMonth(0) / 1000000
        For mth = 1 To 12
            mFuel.Item(EnergyUtil.FuelType.Electric)(mth) += eUse * mLtAppAlloc(mth)
            mIntGainGr(mth) += igain * mLtAppAlloc(mth)
        Next
    End Sub

    ''' <summary>
    ''' Adds the itemized list's active-load fuel and gains. When a basic miscellaneous amount is
    ''' passed, the electric baseline becomes MonthArray.Max of the basic and existing-list values,
    ''' and the active-minus-existing difference is added to it. For example, in a month with basic
    ''' 300, existing 250 and active 200, the result is 300 + (200 − 250) = 250. Internal gain is
    ''' blended the same way using 95 percent of basic.
    ''' </summary>
    Private Sub CalcLightsAndAppliancesEnergy(ByVal theLightsAndAppliances As LightsAndAppliancesList, ByVal basicOtherElecAmount As Single)
        Dim LtAppFuel As MonthArrayDictionary(Of EnergyUtil.FuelType) = theLightsAndAppliances.FuelConsumption(LightsAndAppliancesList.LoadToUse.Active)
        Dim LtAppIGain As MonthArray = theLightsAndAppliances.IntGainGr(LightsAndAppliancesList.LoadToUse.Active)
        If basicOtherElecAmount > 0 Then
            ' Split Other electric usage into basic level and updated level, based on location of updated level with respect to basic level
            Dim BasicOther As New MonthArray(True)
            For mth = 1 To 12
                BasicOther(mth) = basicOtherElecAmount * mLtAppAlloc(mth)
            Next
            Dim UpdatedOther As MonthArray = theLightsAndAppliances.FuelConsumption(LightsAndAppliancesList.LoadToUse.Existing).Item(EnergyUtil.FuelType.Electric)
            Dim UpdatedOtherIGain As MonthArray = theLightsAndAppliances.IntGainGr(LightsAndAppliancesList.LoadToUse.Existing)
            Dim ActiveOther As MonthArray = LtAppFuel(EnergyUtil.FuelType.Electric)
            LtAppFuel(EnergyUtil.FuelType.Electric) = MonthArray.Max(BasicOther, UpdatedOther).AddArray(ActiveOther.SubtractArray(UpdatedOther))
            LtAppIGain = MonthArray.Max(BasicOther.MultiplyScalar(0.95F), UpdatedOtherIGain).AddArray(LtAppIGain.SubtractArray(UpdatedOtherIGain))
        End If
        mFuel.AddOther(LtAppFuel)
        For Each fType As EnergyUtil.FuelType In LtAppFuel.Keys
            ' Each fuel's slot 0 value is converted to the annual MMBtu kept in mAppFuel, the same
            ' way the basic appliance estimates do it.
            mAppFuel.Item(fType) += LtAppFuel.Item(fType).Item(0) * MonthArray.HoursInMonth(0) / 1000000
        Next
        mIntGainGr.AddArray(LtAppIGain)
    End Sub

#Region "New DHW calcs"

    ''' <summary>
    ''' DHWheater.CalcEnergyUse returns the energy rate and internal gain through its arguments, and
    ''' also writes mDHWLoad, the renewable DHW heat and warnings. Only the heater's own fuel then
    ''' receives the annual total.
    ''' </summary>
    Private Sub CalcDHWenergyUse(ByVal dhw As DHWheater, ByVal Occupants As Single, ByVal HouseType As HomeInputs.HomeType, ByVal NumBedrooms As Integer, ByVal IECCassumptions As Boolean)

        ' Put outputs into temporary variables, so class functionality won't be available to be called from outside class.
        ' MonthArrayDictionary outputs are filled by reference
        Dim dhwEnergy As Single
        Dim iGain As Single
        dhw.CalcEnergyUse(Occupants, HouseType, NumBedrooms, IECCassumptions, dhwEnergy, iGain, mDHWLoad, mRenewablesDHWHeat, mRenewablesCalculationWarnings)

        ' Fill output variables that can be changed from outside class
        mDHWFuel.SetAllValues(0)
        mDHWFuel.Item(dhw.Fuel) = dhwEnergy * 0.008766F
        For mth = 1 To 12
            mFuel.Item(dhw.Fuel)(mth) += dhwEnergy
            mIntGainGr(mth) += iGain
        Next

    End Sub

#End Region


    ''' <summary>
    ''' Delegates to EnergyUtil, using the current weather and site wind multiplier, and replaces
    ''' the whole monthly array.
    ''' </summary>
    Private Sub CalcNaturalInfil(ByVal cfm50 As Single, ByVal StackHt As Single, ByVal IndoorT As Single)
        mNatInfil = EnergyUtil.MonthlyNaturalInfil(cfm50, StackHt, IndoorT, mWx, mWindMult)
    End Sub

    ''' <summary>
    ''' Sets the monthly mechanical flow needed on top of natural infiltration, the heat recovery
    ''' effectiveness and fan energy. Design flow in the non-IECC method is the required volume
    ''' times an air-change rate divided by 60. For example, 12,000 ft³ with no system gives 12,000
    ''' × 0.29 / 60 = 58 cfm. In the IECC method a mechanical system uses floor area and bedrooms:
    ''' 2,000 ft² and 3 bedrooms give 20 + 30 = 50 cfm.
    ''' </summary>
    Private Sub CalcMechVent(ByVal Volume As Single, ByVal LivingVolFrac As Single, ByVal LivingInfilFrac As Single, ByVal NumBedrooms As Integer, ByVal CondxFloorArea As Single, ByVal VentSystem As VentilationSystem, ByVal IgnoreFanHeat As Boolean, ByVal IECCmethod As Boolean)
        Dim TotReqVentFlow As Single = IIf(IECCmethod, Volume, Volume * LivingVolFrac)
        Dim DesignVent As Single
        If IECCmethod Then
            Select Case VentSystem.VentType
                Case VentilationSystem.VentilationType.None
                    DesignVent = TotReqVentFlow * 0.35F / 60 ' convert from cfh to cfm
                Case Else
                    ' Mechanical
                    DesignVent = 0.01 * CondxFloorArea + 7.5 * (NumBedrooms + 1)
            End Select
        Else
            Select Case VentSystem.VentType
                Case VentilationSystem.VentilationType.None
                    DesignVent = TotReqVentFlow * 0.29F / 60 ' convert from cfh to cfm
                Case VentilationSystem.VentilationType.Mechancial_with_no_Heat_Recovery, VentilationSystem.VentilationType.IECC_Ref_Mech
                    DesignVent = TotReqVentFlow * 0.25F / 60 ' convert from cfh to cfm
                Case VentilationSystem.VentilationType.HRV
                    DesignVent = TotReqVentFlow * 0.25F / 60
            End Select
        End If
        Dim flow As Single
        Dim ventPwr As Single
        Dim ventASE As Single
        Select Case VentSystem.VentType
            Case VentilationSystem.VentilationType.None
                ventASE = 0
                ventPwr = 0
            Case VentilationSystem.VentilationType.Mechancial_with_no_Heat_Recovery, VentilationSystem.VentilationType.IECC_Ref_Mech
                ventASE = 0
                ventPwr = 2.08
            Case VentilationSystem.VentilationType.HRV
                If IgnoreFanHeat Then ventASE = 0.59 Else ventASE = HRV_ASE
                ventPwr = 3.58
        End Select
        For mth = 1 To 12
            ' Natural flow credited to the living space. In the IECC method the whole flow counts.
            flow = mNatInfil.Item(mth) * IIf(IECCmethod, 1.0, LivingInfilFrac)
            ' With no system, or a controllable one, only the shortfall is added. For example, a
            ' 58 cfm design with 40 cfm natural flow adds 18 cfm; with 70 cfm natural flow it adds
            ' 0. With no system this flow still counts as air exchange but has no fan power.
            If VentSystem.VentType = VentilationSystem.VentilationType.None Or VentSystem.IsControllable Then
                If flow < DesignVent Then
                    mVentCfm(mth) = DesignVent - flow
                Else
                    mVentCfm(mth) = 0
                End If
            Else
                ' A non-controllable system runs at its own combined flow with infiltration. If
                ' that falls short of design, the design shortfall is used; otherwise the extra
                ' flow above natural is used.
                Dim combinedFlow = VentSystem.CombinedAirFlow(flow)
                If combinedFlow < DesignVent Then
                    mVentCfm(mth) = DesignVent - flow
                Else
                    mVentCfm(mth) = combinedFlow - flow
                End If
            End If
        Next
        For mth = 1 To 12
            mVentASE(mth) = ventASE
        Next
        ' Fan power per cfm is added to monthly electric fuel. The annual MMBtu total is
        ' accumulated over the hours in each month. For the IECC reference system the annual
        ' figure is replaced by a floor-area and bedroom formula, while the monthly electric rate
        ' still uses the per-cfm value.
        If ventPwr > 0 Then
            Dim ventPE As Single = ventPwr / 1000000
            Dim ventkWh As Single = 0
            For mth = 1 To 12
                mFuel.Item(EnergyUtil.FuelType.Electric)(mth) += ventPwr * mVentCfm(mth)
                ventkWh += ventPE * mVentCfm(mth) * MonthArray.HoursInMonth(mth)
            Next
            If VentSystem.VentType = VentilationSystem.VentilationType.IECC_Ref_Mech Then
                ventkWh = (0.03942 * CondxFloorArea + 29.565 * (NumBedrooms + 1)) * 0.003413
            End If
            mAppFuel.Item(EnergyUtil.FuelType.Electric) += ventkWh
        End If

    End Sub

    ''' <summary>
    ''' The air UA constant is 60 × air heat capacity per cfm. The living space gets its share of
    ''' infiltration plus the mechanical flow not recovered. For example, 100 cfm natural, a cool
    ''' fraction of 0.2, 50 cfm of ventilation and ASE 0.7 give 80 + 15 = 95 effective cfm. The
    ''' garage zone gets only its infiltration share.
    ''' </summary>
    Private Sub CalcAirUA(ByVal CoolFrac As Single, ByVal AirHtCap As Single)
        Dim constt As Single = 60 * AirHtCap
        For mth = 1 To 12
            mUAAir(Living_Space)(mth) = constt * (mNatInfil(mth) * (1 - CoolFrac) + mVentCfm(mth) * (1 - mVentASE(mth)))
            mUAAir(Cool)(mth) = constt * mNatInfil(mth) * CoolFrac
        Next
    End Sub

    ''' <summary>
    ''' Estimates the monthly average setpoint drop from a nightly setback of 5 °F lasting 8 hours.
    ''' Mass comes from floor area (2,000 ft² at the standard level gives 7,000 lbs), 60 percent of
    ''' internal gains count as living-space gains, and outdoor temperature is taken 4.5 °F below
    ''' the monthly mean. Setback of half the home keeps 40 percent of the effect, and
    ''' ReduceSetbackEffect halves it again. No setback zeroes every month.
    ''' </summary>
    Private Sub CalcSetbackEffect(ByVal HtgSetpoint As Setpoint, ByVal ThermalMass As AkWarmCalc.HomeInputs.ThermalMass, ByVal FloorArea As Single, ByVal ReduceSetbackEffect As Boolean)
        If HtgSetpoint.Setback = AkWarmCalc.Setpoint.SetbackExtent.None Then
            mSetbackEffect.SetAllValues(0)
            Exit Sub
        End If

        Dim LivingSpaceMass As Single = FloorArea * IIf(ThermalMass = HomeInputs.ThermalMass.Standard, MASS_FT2_STANDARD, MASS_FT2_HEAVY)
        For mth = 1 To 12
            Dim LivingSpaceUA As Single = mUAShell(Living_Space).Sum + mUAAir(Living_Space)(mth)
            Dim LivingSpaceGains As Single = mIntGainGr(mth) * 0.6F
            Dim outT As Single = mWx.DBTemp(mth) - 4.5
            mSetbackEffect(mth) = SetbackDeltaT(5, 8, HtgSetpoint.SetpointTemp, outT, LivingSpaceGains, LivingSpaceUA, LivingSpaceMass)
            If HtgSetpoint.Setback = AkWarmCalc.Setpoint.SetbackExtent.Half_of_Home Then
                mSetbackEffect(mth) *= 0.4F
            End If
            If ReduceSetbackEffect Then
                mSetbackEffect(mth) *= 0.5
            End If
        Next
    End Sub

    ''' <summary>
    ''' Models the home cooling exponentially toward the outdoor temperature plus gains, with time
    ''' constant Mass/UA in hours. For example, mass 7,000 and UA 700 give a 10 h time constant.
    ''' With a free-float gap of 40 °F and a 5 °F setback, the target is reached after −10 ×
    ''' ln(0.875) ≈ 1.34 h. That yields 5 × (8 − 1.34 − 10) + 1.34 × 40 ≈ 36.7 degree-hours, which
    ''' is 1.53 °F averaged over 24 hours.
    ''' </summary>
    Private Function SetbackDeltaT(ByVal SetBackT As Single, ByVal SetBackHrs As Single, _
             ByVal DayInT As Single, ByVal OutT As Single, ByVal gains As Single, _
             ByVal UA As Single, ByVal Mass As Single) As Single
        ' Returns the average temperature reduction during set-back period
        Dim SetBackDelta As Single
        Dim TimeCon As Single       'time constant of home
        Dim TimeToSetT As Single    'time to reach set-back temp
        Dim DeltaT As Single        'difference between day setpoint and outside+gains
        Dim avgSetbackDeltaT As Single

        TimeCon = Mass / UA
        DeltaT = DayInT - (OutT + gains / UA)
        ' Gains already hold the home above the setpoint, so there is no setback saving. The
        ' function exits with its default value of 0.
        If DeltaT < 0 Then
            avgSetbackDeltaT = 0
            Exit Function
        End If
        ' Capping the setback just below the gap keeps the logarithm argument positive.
        If SetBackT > 0.99F * DeltaT Then SetBackT = 0.99F * DeltaT
        TimeToSetT = -TimeCon * Log(1 - SetBackT / DeltaT)

        If TimeToSetT <= SetBackHrs Then
            SetBackDelta = SetBackT * (SetBackHrs - TimeToSetT - TimeCon) + TimeToSetT * DeltaT
        Else
            ' The target is not reached within the setback period, so the drop is integrated along
            ' the exponential decay for the whole period.
            SetBackDelta = DeltaT * (SetBackHrs + TimeCon * (Exp(-SetBackHrs / TimeCon) - 1))
        End If
        avgSetbackDeltaT = SetBackDelta / 24
        Return avgSetbackDeltaT
    End Function

    ''' <summary>
    ''' The living-space setpoint is lowered by the month's setback effect, and the outdoor
    ''' temperature is replaced by RevisedTemp's equivalent temperature. Loss is then total zone UA
    ''' × temperature difference. The garage uses its own setpoint without setback, and gets zero
    ''' loss when it has no UA.
    ''' </summary>
    Private Sub CalcLossGr(ByVal MainHomeSetpoint As Single, ByVal GarageSetpoint As Single)
        Dim actSetpoint As Single
        Dim revT As Single
        Dim compareUA As Single
        For mth = 1 To 12
            actSetpoint = MainHomeSetpoint - mSetbackEffect(mth)
            revT = RevisedTemp(mWx.DBTemp(mth), actSetpoint, mWx.DBTempStd(mth), mth)

            ' Living Space Gross Loss
            compareUA = mUAShell(ShellComponent.IndoorTemp.Living_Space).Sum + mUAAir(ShellComponent.IndoorTemp.Living_Space)(mth)
            mLossGr(ShellComponent.IndoorTemp.Living_Space)(mth) = compareUA * (actSetpoint - revT)

            ' Garage Gross Loss
            compareUA = mUAShell(ShellComponent.IndoorTemp.Cool).Sum + mUAAir(ShellComponent.IndoorTemp.Cool)(mth)
            If compareUA > 0 Then
                revT = RevisedTemp(mWx.DBTemp(mth), GarageSetpoint, mWx.DBTempStd(mth), mth)
                mLossGr(ShellComponent.IndoorTemp.Cool)(mth) = compareUA * (GarageSetpoint - revT)
            Else
                mLossGr(ShellComponent.IndoorTemp.Cool)(mth) = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns an equivalent outdoor temperature so that base minus result reflects heating only on
    ''' days below the base. Months are grouped by length (31, 30 and 28 days) for the spread
    ''' factor. x measures how far the base lies above the mean in spread units. Beyond 1.2 the mean
    ''' is used directly, from 0.6 to 1.2 a linear correction applies, and below 0.6 a smooth
    ''' formula does.
    ''' </summary>
    Public Shared Function RevisedTemp(ByVal AvgTemp As Single, ByVal BaseTemp As Single, ByVal MoStd As Single, ByVal MoNum As Integer) As Single
        ' Based on R.G. Quayle and H.E. Hershfield, ASHRAE Vol. 91 April 1985
        ' Uses the average monthly temperature and standard deviation of daily temperatures to
        ' estimate equivalent "bin temperatures."  Uses estimates reported in ASHRAE, and 
        ' numerical integration using the normal bell curve to compute bin temperature.
        Dim stdjf As Single
        Select Case MoNum
            Case 1, 3, 5, 7, 8, 10, 12
                stdjf = MoStd * 5.57F
            Case 4, 6, 9, 11
                stdjf = MoStd * 5.48F
            Case 2
                stdjf = MoStd * 5.32F
        End Select

        Dim x As Single = (BaseTemp - AvgTemp) / stdjf
        Select Case x
            Case Is > 1.2F
                RevisedTemp = AvgTemp
            Case 0.6F To 1.2F
                RevisedTemp = AvgTemp - stdjf * 0.06012F * (1.2F - x)
            Case Is < 0.6F
                ' This is the hyperbolic cosine of 1.698x, written out with Exp.
                Dim expo As Single = (Exp(1.698F * x) + Exp(-1.698F * x)) / 2
                RevisedTemp = BaseTemp - stdjf * (x / 2 + Log(expo) / 3.396F + 0.2041F)
        End Select
    End Function

    ''' <summary>
    ''' Gross solar on each orientation is the combined window plus wall/door effective area times
    ''' the weather's monthly solar value for that orientation.
    ''' </summary>
    Private Sub CalcGrossSolarGain()
        For mth = 1 To 12
            For Each orientation As Sh_Window.SurfaceOrientation In [Enum].GetValues(GetType(Sh_Window.SurfaceOrientation))
                Dim areaWindowPlusWdAtOrient As Single = mSolarArea(ShellComponentList.SolarSource.Window).Item(orientation) _
                + mSolarArea(ShellComponentList.SolarSource.WallDoor).Item(orientation)
                mSolarGr(orientation)(mth) = areaWindowPlusWdAtOrient * mWx.Solar(orientation)(mth)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Replaces gross internal gains with the IECC daily formula divided by 24 hours. For example,
    ''' 2,000 ft², no garage and 3 bedrooms give (17,900 + 47,600 + 12,312) / 24 ≈ 3,242 Btu/h in
    ''' every month.
    ''' </summary>
    Private Sub IECCinternalGains()
        Dim areaall As Single = mHome.FloorArea + mHome.GarageArea
        For mth = 1 To 12
            mIntGainGr(mth) = (17900 + 23.8 * areaall + 4104 * mHome.Bedrooms) / 24
        Next
    End Sub

    ''' <summary>
    ''' Useful internal gain depends on the gain-to-loss ratio, with loss summed over both zones.
    ''' For example, a ratio of 2.0 gives a useful fraction of about 0.473, so 19,000 Btu/h of gross
    ''' gain nets 19,000 / 0.95 × 0.473 ≈ 9,456. At ratios of 0.5 or below all gain counts. At 5 or
    ''' above, or with zero loss (an infinite or NaN ratio falls to Case Else), net gain equals the
    ''' loss.
    ''' </summary>
    Private Sub CalcUseableIntGain()
        Dim ratio_internal As Single
        Dim useable As Single
        Dim LivingLossGr As MonthArray = mLossGr.Total()
        For mth = 1 To 12
            ratio_internal = mIntGainGr(mth) / LivingLossGr(mth) / 0.95F
            ' Factor 0.95 in the above equation is to correct for the occupant 
            ' internal gain.  Remove this factor from heat loss before calculating the
            ' utilization of solar and internal gains.
            Select Case ratio_internal
                Case Is <= 0.5
                    mIntGainNet(mth) = mIntGainGr(mth)
                Case Is < 5
                    useable = (0.1999966F + 2.674634F * ratio_internal ^ 0.9047617F) / (1 + 2.674634F * ratio_internal ^ 1.9047617F)
                    ' Increase in gross heat loss due to internal gains is 95 percent of
                    ' the waste heat given off by those internal gains.  By dividing out 
                    ' the fractions that turn into waste heat and multiplying the remaining
                    ' fraction by the useable fraction, the useable gains are calculated.
                    mIntGainNet(mth) = mIntGainGr(mth) / 0.95F * useable
                Case Else  ' when the ratio_internal is 5 or more
                    mIntGainNet(mth) = LivingLossGr(mth)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Thermal mass in lbs for the living floor area. Any level other than Standard uses the heavy
    ''' rate.
    ''' </summary>
    Private Function ThermalMass(ByVal MassLevel As AkWarmCalc.HomeInputs.ThermalMass, ByVal LivingFloorArea As Single) As Single
        Select Case MassLevel
            Case HomeInputs.ThermalMass.Standard
                ThermalMass = LivingFloorArea * MASS_FT2_STANDARD
            Case Else
                ' MASS_FT2_HEAVY
                ThermalMass = LivingFloorArea * MASS_FT2_HEAVY
        End Select
    End Function

    ''' <summary>
    ''' Net solar depends on the ratio of gross solar to the living-space loss left after useful
    ''' internal gains, and on mass per unit of solar. For example, a ratio of 0.5 with mass ratio 2
    ''' (second band) gives (1.01 + 0.2019) / (1 + 0.2787 + 0.1099) ≈ 0.873. Utilization is capped
    ''' at 1 and at 1/ratio, so net solar never exceeds the remaining load. At ratios of 3 or more,
    ''' solar covers that whole remaining load.
    ''' </summary>
    Private Sub CalcUseableSolar(ByVal LivingThMass As Single)
        Dim ratio_solar As Single
        Dim r_fraction As Single
        Dim c_utiliz, G_utiliz, T_utiliz, U_utiliz As Single
        Dim costMult As Single
        Dim LivingLossGr As MonthArray = mLossGr.Total()
        Dim FLOORgrosssolar As MonthArray = mSolarGr.Total()
        For mth = 1 To 12
            ' Fraction of total gross loss not already covered by useful internal gains.
            costMult = (LivingLossGr(mth) - mIntGainNet(mth)) / LivingLossGr(mth)
            If costMult * mLossGr(Living_Space)(mth) > 0 Then
                ratio_solar = FLOORgrosssolar(mth) / (costMult * mLossGr(Living_Space)(mth))
            Else
                ' With no remaining living-space load, a very large ratio sends the month to the
                ' branch where net solar equals the (non-positive) remaining load.
                ratio_solar = 10000
            End If
            If ratio_solar < 3 Then
                ' With no solar, the mass ratio is set high enough to choose the last coefficient
                ' band.
                If FLOORgrosssolar(mth) > 0 Then
                    r_fraction = LivingThMass / FLOORgrosssolar(mth)
                Else
                    r_fraction = 100
                End If
                Select Case r_fraction
                    Case Is <= 1.2F
                        c_utiliz = 1.112
                        G_utiliz = -0.2334
                        T_utiliz = 0.866
                        U_utiliz = -0.2611
                    Case Is <= 2.722F
                        c_utiliz = 1.01
                        G_utiliz = 0.4038
                        T_utiliz = 0.5574
                        U_utiliz = 0.4394
                    Case Is <= 6
                        c_utiliz = 0.995
                        G_utiliz = 0.0822
                        T_utiliz = 0.04319
                        U_utiliz = 0.3084
                    Case Else
                        c_utiliz = 0.9863
                        G_utiliz = 0.07736
                        T_utiliz = -0.05354
                        U_utiliz = 0.3437
                End Select
                mSolarUtiliz(mth) = (c_utiliz + G_utiliz * ratio_solar) / (1 + T_utiliz * ratio_solar + U_utiliz * ratio_solar * ratio_solar)
                If mSolarUtiliz(mth) > 1 Then mSolarUtiliz(mth) = 1
                If ratio_solar > 0 Then
                    If mSolarUtiliz(mth) > 1 / ratio_solar Then
                        mSolarUtiliz(mth) = 1 / ratio_solar
                    End If
                End If
                mSolarNet(mth) = FLOORgrosssolar(mth) * mSolarUtiliz(mth)
            Else
                mSolarUtiliz(mth) = 1 / ratio_solar
                mSolarNet(mth) = costMult * mLossGr(Living_Space)(mth)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds the home's renewable production to monthly fuel and copies its space heat, DHW heat,
    ''' monthly fuel and annual fuel into this object's fields.
    ''' </summary>
    Private Sub CalcRenewables()
        mFuel.AddOther(mHome.RenewableProduction.TotalFuel)
        mRenewablesSpaceHeat = mHome.RenewableProduction.TotalSpaceHeatProduction
        mRenewablesDHWHeat = mHome.RenewableProduction.TotalDHWHeatProduction
        mRenewablesMonthlyFuel = mHome.RenewableProduction.TotalFuel
        mRenewablesFuel = mHome.RenewableProduction.AnnualTotalFuel
    End Sub

    ''' <summary>
    ''' Net load is total gross loss minus useful gains, useful solar and renewable space heat. Any
    ''' month more than slightly negative is reset to zero, and the ignored excess is recorded in
    ''' MMBtu as a warning.
    ''' </summary>
    Private Sub CalcNetHeatLoad()
        Dim LivingLossGr As MonthArray = mLossGr.Total()
        For mth = 1 To 12
            mHeatLoadNet(mth) = LivingLossGr(mth) - mIntGainNet(mth) - mSolarNet(mth)
            ' Subtract renewable heating provided
            mHeatLoadNet(mth) -= mRenewablesSpaceHeat(mth)
            If mHeatLoadNet(mth) < -0.0001 Then
                mRenewablesCalculationWarnings &= "Ignoring " & Math.Abs(mHeatLoadNet(mth) * MonthArray.HoursInMonth(mth) / 1000000).ToString("#,##0.0") & " MMBtu excess renewable space heat for month " & mth & ". "
                mHeatLoadNet(mth) = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Primary serves the whole net load unless a fraction is set; secondary serves none unless a
    ''' fraction is set. Electric backup gets no share here.
    ''' </summary>
    Private Sub CalcHtgSysLoad(ByVal heaters As SpaceHeaterList)
        For mth = 1 To 12
            mHtgSysLoad.Item(SpaceHeaterList.HeaterUsage.Primary)(mth) = mHeatLoadNet(mth) * heaters(0).FractionLoadServed.GetValueOrDefault(1)
            mHtgSysLoad.Item(SpaceHeaterList.HeaterUsage.Secondary)(mth) = mHeatLoadNet(mth) * heaters(1).FractionLoadServed.GetValueOrDefault(0)
        Next
    End Sub

    ''' <summary>
    ''' Fixed-efficiency heater model. For example, a 10,000 Btu/h load at distribution efficiency
    ''' 0.8 adds 2,500 of distribution loss. With 2 percent auxiliary power, 250 comes from
    ''' electricity, leaving 12,250. At plant efficiency 0.85 that needs about 14,412 of fuel, and
    ''' the recorded loss is 2,500 + 2,162.
    ''' </summary>
    Private Sub CalcHtgSysUse(ByVal heaters As SpaceHeaterList)
        mHtgSysLoss.SetAllValues(0)
        mSpaceFuel.SetAllValues(0)
        mSpaceFuelDetail.SetAllValues(0)
        mSpaceAuxFuel = 0
        For Each i As SpaceHeaterList.HeaterUsage In [Enum].GetValues(GetType(SpaceHeaterList.HeaterUsage))
            Dim heater = heaters.Item(i)
            Dim heaterFuel As EnergyUtil.FuelType = heater.Fuel
            ' Heater roles are taken in enum order, and the first role with no fuel ends the whole
            ' routine, so no later role is processed.
            If heaterFuel = FuelType.None Then Exit Sub
            Dim distr_losses As Single = 1 / heater.Distribution.Efficiency - 1
            Dim plant_losses As Single = 1 / heater.EfficiencyPlant - 1
            Dim auxPwrFrac As Single = heater.AuxPowerPct / 100
            Dim annFuelBtu As Single = 0
            Dim annAuxEnergyBtu As Single = 0
            For mth = 1 To 12
                Dim distribLoss1 As Single = mHtgSysLoad(i)(mth) * distr_losses
                Dim netLoad1 As Single = mHtgSysLoad(i)(mth) + distribLoss1
                Dim auxPwr As Single = netLoad1 * auxPwrFrac
                Dim totFuelNeeded1 As Single = netLoad1 - auxPwr
                Dim plantLoss1 As Single = totFuelNeeded1 * plant_losses
                Dim fuelNeeded1 As Single = totFuelNeeded1 + plantLoss1
                mHtgSysLoss.Item(i)(mth) = distribLoss1 + plantLoss1
                mFuel.Item(heaterFuel)(mth) += fuelNeeded1
                mFuel.Item(EnergyUtil.FuelType.Electric)(mth) += auxPwr
                Dim monthlyHours = CSng(MonthArray.HoursInMonth(mth))
                annFuelBtu += fuelNeeded1 * monthlyHours
                annAuxEnergyBtu += auxPwr * monthlyHours
            Next
            mSpaceFuel.Item(heaterFuel) += annFuelBtu / 1000000
            mSpaceFuel.Item(EnergyUtil.FuelType.Electric) += annAuxEnergyBtu / 1000000
            mSpaceFuelDetail.Item(i).Item(heaterFuel) += annFuelBtu / 1000000
            mSpaceFuelDetail.Item(i).Item(EnergyUtil.FuelType.Electric) += annAuxEnergyBtu / 1000000
            mSpaceAuxFuel += annAuxEnergyBtu / 1000000
        Next
    End Sub

    ''' <summary>
    ''' Bin-based heater model. Each month's net load is spread across weather temperature bins, and
    ''' heaters are served in a set order at the efficiency and capacity each reports for the bin.
    ''' Load a heater cannot meet is carried to any later heater flagged as a backup. Afterwards the
    ''' seasonal average plant efficiency is written back to the primary and secondary heaters.
    ''' </summary>
    Private Sub New_CalcHtgSysUse(ByVal heaters As SpaceHeaterList)

        'Setup
        mHtgSysLoss.SetAllValues(0)
        mSpaceFuel.SetAllValues(0)
        mSpaceFuelDetail.SetAllValues(0)
        mSpaceAuxFuel = 0

        ' Set up list to track the order of SpaceHeaterList.HeaterUsage
        Dim SpaceHeaterList_HeaterUsage As New Generic.List(Of SpaceHeaterList.HeaterUsage)
        ' When the secondary heater has fuel and its library HeatPump value is greater than 1, it
        ' is served before the primary. Electric backup is always served last.
        If heaters.Item(1).Fuel <> FuelType.None AndAlso heaters.Item(1).LibraryInfo.HeatPump.GetValueOrDefault > 1 Then
            SpaceHeaterList_HeaterUsage.Add(SpaceHeaterList.HeaterUsage.Secondary)
            SpaceHeaterList_HeaterUsage.Add(SpaceHeaterList.HeaterUsage.Primary)
        Else
            SpaceHeaterList_HeaterUsage.Add(SpaceHeaterList.HeaterUsage.Primary)
            If heaters.Item(1).Fuel <> FuelType.None Then SpaceHeaterList_HeaterUsage.Add(SpaceHeaterList.HeaterUsage.Secondary)
        End If
        SpaceHeaterList_HeaterUsage.Add(SpaceHeaterList.HeaterUsage.Electric_Backup)

        Dim solar As SingleDictionary2Key(Of ShellComponentList.SolarSource, Sh_Window.SurfaceOrientation) = mHome.ShellComponents.SolarArea(mWx.SolarWind * mWindMult * SITE_SURFACE_MULT, ShellComponentList.Season.Heating)

        ' Total heat delivered and plant loss energy by heater - needed for average plant efficiency
        Dim totFuelBtus(2) As Single
        Dim totBackupFuelBtus(2) As Single

        ' Calculate total heat provided by heater by month
        For mth As Integer = 1 To 12

            ' Step 1: Net heat load for the month
            Dim yrLoad As Double = mHeatLoadNet(mth)

            ' Step 2: Calculate solar radiation to the house for the month
            Dim solarRad As Single = 0
            For Each orient As Sh_Window.SurfaceOrientation In [Enum].GetValues(GetType(Sh_Window.SurfaceOrientation))
                solarRad += (solar.Item(ShellComponentList.SolarSource.Window).Item(orient) + solar.Item(ShellComponentList.SolarSource.WallDoor).Item(orient)) * mWx.Solar(orient)(mth)
            Next

            ' Step 3: Get UA and temperatures
            Dim UAtot As Double = mUAShell.Item(ShellComponent.IndoorTemp.Living_Space).Sum + mUAAir.Item(ShellComponent.IndoorTemp.Living_Space).Item(mth)
            Dim UAtotGar As Double = mUAShell.Item(ShellComponent.IndoorTemp.Cool).Sum + mUAAir.Item(ShellComponent.IndoorTemp.Cool).Item(mth)
            Dim indoorT As Double = mHome.HtgSetpoint.SetpointTemp - mSetbackEffect.Item(mth)    ' Active Setpoint + setback effect.
            Dim garageT As Single = mHome.GarageTemperature
            Dim intGains As Double = mIntGainGr.Item(mth)

            ' Step 4: Distribute heat loss through the weather bins
            Dim binData = mWx.BinData(mth)
            ' Shifts every bin so the hour-weighted mean bin temperature matches the monthly mean
            ' dry-bulb. For example, bins averaging 20 °F with a monthly mean of 22 °F move up by
            ' 2 °F.
            Dim binDiff As Single = mWx.DBTemp(mth) - (binData.Sum(Function(x) x.Temperature * x.HourCount) / binData.Sum(Function(x) x.HourCount))
            Dim heatLoadByBin_uncorrect As New Generic.List(Of Single)(binData.Count)
            Dim auxLoadByBin_uncorrect As New Generic.List(Of Single)(binData.Count) ' Not corrected for proportional heater
            Dim totalMonthLoad_uncorr As Single = 0
            For Each wb In binData
                Dim bindT = wb.Temperature + binDiff
                ' Bin load is living UA times the gap to the indoor temperature (after setback),
                ' plus garage UA times its gap, less internal gains and this bin's share of solar.
                ' It is floored at zero.
                Dim heatLoad As Single = UAtot * Math.Max(indoorT - bindT, 0) ' Heat loss through shell from indoor temp to outdoor dry bulb temp for the bin.
                If UAtotGar > 0 Then
                    heatLoad += UAtotGar * Math.Max(garageT - bindT, 0)
                End If
                ' Subtract internal heat gains.
                heatLoad -= intGains
                ' Subtract solar energy based on incoming radiation and the bin's solar ratio.
                heatLoad -= solarRad * wb.SolarRatio
                heatLoad = Math.Max(heatLoad, 0)
                heatLoadByBin_uncorrect.Add(heatLoad)
                auxLoadByBin_uncorrect.Add(0) ' Initialize list of auxiliary energy required.
                totalMonthLoad_uncorr += heatLoad * wb.HourCount
            Next

            ' Scale the bin loads so that they add up to the net heating load of the month.
            If totalMonthLoad_uncorr > 0 Then
                ' Scales the bins so their hour-weighted sum equals the month's net load times its
                ' hours. For example, bins summing to 9 MMBtu against a 6 MMBtu target are
                ' multiplied by 2/3. With no bin load, the bins stay zero.
                Dim correction = yrLoad * MonthArray.HoursInMonth(mth) / totalMonthLoad_uncorr
                For i As Integer = 0 To heatLoadByBin_uncorrect.Count - 1
                    heatLoadByBin_uncorrect(i) *= correction
                Next
            End If

            ' Step 5: For each heater, determine the heat it provides and the energy it uses.
            For Each heaterUsages In SpaceHeaterList_HeaterUsage

                Dim heater = heaters(heaterUsages)

                ' Extract the relevant data.

                Dim distr_losses As Single = 1 / heater.Distribution.Efficiency - 1
                Dim auxPwrFrac As Single = heater.AuxPowerPct / 100
                Dim heatFrac As Single = heater.FractionLoadServed.GetValueOrDefault(0)
                ' A heater flagged as backup also takes the unmet load carried over from heaters
                ' served before it.
                Dim heatSetting As Integer = If(heater.ActsAsBackupForOtherSystems, 1, 0)

                ' Determine heat provided by each heater by month.
                Dim heatByHeater_mth As Single = 0
                Dim auxLoadByHeater_mth_uncorr As Single = 0
                For i As Integer = 0 To heatLoadByBin_uncorrect.Count - 1
                    Dim wb = binData(i)
                    Dim plantEfficiencyAndCapacity = heater.PlantEfficiencyAndCapacity(wb.Temperature + binDiff, CSng(indoorT))
                    ' Heat supplied in the bin is the heater's share (plus carried load if it is a
                    ' backup), limited by the capacity the heater reports for that bin
                    ' temperature. For example, a 30,000 Btu/h bin, a full share and 25,000
                    ' capacity leave 5,000 carried. A following backup with no share of its own
                    ' then supplies 5,000 and clears the carry.
                    Dim heat_uncorr = Math.Min(
                            heatLoadByBin_uncorrect(i) * heatFrac + auxLoadByBin_uncorrect(i) * heatSetting,
                            plantEfficiencyAndCapacity.Item2)
                    auxLoadByBin_uncorrect(i) += (heatLoadByBin_uncorrect(i) * heatFrac - heat_uncorr)
                    Dim corr = wb.HourCount

                    ' Adjust heat and heater energy by hours in the bin
                    Dim hrBtuByHeater = heat_uncorr * corr
                    heatByHeater_mth += hrBtuByHeater
                    Dim hourlyHrBtuWithDistr = hrBtuByHeater
                    hourlyHrBtuWithDistr += hourlyHrBtuWithDistr * distr_losses
                    hourlyHrBtuWithDistr -= hourlyHrBtuWithDistr * auxPwrFrac
                    ' Plant loss for the bin at the heater's bin efficiency, after distribution
                    ' loss is added and the auxiliary-power share removed.
                    auxLoadByHeater_mth_uncorr += hourlyHrBtuWithDistr * (1 / plantEfficiencyAndCapacity.Item1 - 1)

                Next ' Weather bin loop

                ' Monthly heat is turned back into an average hourly rate. Distribution loss and
                ' the electric auxiliary share are then applied the same way as in the
                ' fixed-efficiency routine.
                Dim heatByHeater As Single = heatByHeater_mth / MonthArray.HoursInMonth(mth)
                Dim distrLoss = heatByHeater * distr_losses
                heatByHeater += distrLoss
                Dim auxPwr = heatByHeater * auxPwrFrac
                heatByHeater -= auxPwr

                Dim auxLoadByHeater As Single = auxLoadByHeater_mth_uncorr / MonthArray.HoursInMonth(mth)

                ' Sum heat provided by heater by month.
                totFuelBtus(heaterUsages) += heatByHeater * MonthArray.HoursInMonth(mth)
                totBackupFuelBtus(heaterUsages) += auxLoadByHeater_mth_uncorr

                ' Output values
                Dim fuelEnergy = heatByHeater + auxLoadByHeater
                mHtgSysLoss(heaterUsages)(mth) = distrLoss + auxLoadByHeater
                mFuel(heater.Fuel)(mth) += fuelEnergy
                mFuel(EnergyUtil.FuelType.Electric)(mth) += auxPwr
                ' Deal with totals
                Dim fuelEnergyHrBtu As Single = fuelEnergy * MonthArray.HoursInMonth(mth)
                Dim auxEnergyHrBtu As Single = auxPwr * MonthArray.HoursInMonth(mth)
                mSpaceFuel(heater.Fuel) += fuelEnergyHrBtu / 1000000
                mSpaceFuel(EnergyUtil.FuelType.Electric) += auxEnergyHrBtu / 1000000
                mSpaceFuelDetail(heaterUsages)(heater.Fuel) += fuelEnergyHrBtu / 1000000
                mSpaceFuelDetail(heaterUsages)(EnergyUtil.FuelType.Electric) += auxEnergyHrBtu / 1000000
                mSpaceAuxFuel += auxEnergyHrBtu / 1000000
            Next

        Next

        ' Plant efficiency
        For i As Integer = 0 To 1
            If totFuelBtus(i) > 0 Then
                Dim newEfficiency = totFuelBtus(i) / (totFuelBtus(i) + totBackupFuelBtus(i))
                heaters(i).SetEfficiencyPlant(newEfficiency)
                With heaters(i).Output
                    .EfficiencyPlant = newEfficiency
                    .EfficiencyTotal = newEfficiency * .EfficiencyDistribution
                End With
            End If
        Next

    End Sub

    ''' <summary>
    ''' Runs only when a cooling system is present. Each bin contributes UA times the temperature
    ''' excess, plus internal gains and solar, for its hours when positive. Dividing the monthly
    ''' average by total efficiency gives electric input. For example, UA 500, a bin at 85 °F, a
    ''' setpoint of 75 °F, 2,000 of gains and 1,000 of solar give 8,000 Btu/h of load.
    ''' </summary>
    Private Sub CalcCoolingLoadAndFuel()
        mCoolingLoad.SetAllValues(0)
        mCoolingFuel.SetAllValues(0)
        If mHome.CoolingSys.IsPresent Then

            ' Calculate solar area for the cooling season
            Dim solar As SingleDictionary2Key(Of ShellComponentList.SolarSource, Sh_Window.SurfaceOrientation) = mHome.ShellComponents.SolarArea(mWx.SolarWind * mWindMult * SITE_SURFACE_MULT, ShellComponentList.Season.Cooling)

            Dim SetptT As Single = mHome.CoolingSetpoint.SetpointTemp
            Dim effT As Single = mHome.CoolingSys.EfficiencyTotal

            For mth As Integer = 1 To 12
                Dim solarRad As Single = 0
                For Each orient As Sh_Window.SurfaceOrientation In [Enum].GetValues(GetType(Sh_Window.SurfaceOrientation))
                    solarRad += (solar.Item(ShellComponentList.SolarSource.Window).Item(orient) + solar.Item(ShellComponentList.SolarSource.WallDoor).Item(orient)) * mWx.Solar(orient)(mth)
                Next
                Dim UAtot As Single = mUAShell.Item(ShellComponent.IndoorTemp.Living_Space).Sum + mUAAir.Item(ShellComponent.IndoorTemp.Living_Space).Item(mth)
                Dim clgLoad As Single = 0
                For Each wb In mWx.BinData(mth)
                    ' Bins more than 25 °F below the setpoint are skipped entirely.
                    If wb.Temperature >= SetptT - 25 Then     ' Only positive load bins have affect.
                        Dim heatLoad As Single = UAtot * (wb.Temperature - SetptT) + mIntGainGr.Item(mth) + solarRad * wb.SolarRatio
                        If heatLoad > 0 Then clgLoad += heatLoad * wb.HourCount
                    End If
                Next
                Dim mthlyHours As Single = MonthArray.HoursInMonth(mth)
                Dim wattsClg = clgLoad / mthlyHours
                Dim kWhClg = wattsClg / effT
                mCoolingLoad(mth) = wattsClg
                mFuel(EnergyUtil.FuelType.Electric)(mth) += kWhClg
                mCoolingFuel(EnergyUtil.FuelType.Electric) += kWhClg * mthlyHours / 1000000
            Next
        End If
    End Sub

    ''' <summary>
    ''' Annual total per fuel from the five end-use dictionaries, so each must be current before
    ''' this runs.
    ''' </summary>
    Private Sub CalcTotalFuel()
        mTotFuel.SetAllValues(0)
        mTotFuel.AddDictionary(mSpaceFuel)
        mTotFuel.AddDictionary(mDHWFuel)
        mTotFuel.AddDictionary(mAppFuel)
        mTotFuel.AddDictionary(mCoolingFuel)
        mTotFuel.AddDictionary(mRenewablesFuel)
    End Sub

    ''' <summary>
    ''' Prices the monthly fuel use. Each end use's cost is its share of each fuel's non-renewable
    ''' use times that fuel's non-renewable cost. For example, if electricity totals 10 MMBtu
    ''' costing $1,000, 2 MMBtu of electric DHW costs $200. Renewables are assigned the difference
    ''' between the cost with and without renewable production.
    ''' </summary>
    Private Sub CalcAnnualCost()
        mTotCost = AnnualFuelCost(mFuel)

        ' Get total fuel and costs for renewable vs not
        Dim otherTotalFuel As SingleDictionary(Of FuelType)
        Dim otherTotalCost As SingleDictionary(Of FuelType)

        If mRenewablesFuel.Sum = 0 Then
            otherTotalFuel = Me.TotalFuel
            otherTotalCost = Me.TotalCost
        Else
            Dim rnwFuel = mHome.RenewableProduction.TotalFuel
            Dim otherFuel As New MonthArrayDictionary(Of EnergyUtil.FuelType)(False)
            otherTotalFuel = New SingleDictionary(Of FuelType)(0)
            For Each fType In mFuel.Keys
                For mth = 0 To mFuel(fType).Count - 1
                    ' Removes renewable production month by month to get fuel use as if there were
                    ' no renewables. That use is then priced separately.
                    otherFuel(fType)(mth) = mFuel(fType)(mth) - rnwFuel(fType)(mth)
                Next
                otherTotalFuel(fType) += otherFuel(fType).TotalHourly / 1000000
            Next
            otherTotalCost = AnnualFuelCost(otherFuel)
        End If
        For Each endUse In mTotCostByEndUse.Keys.ToList
            Dim fuels As SingleDictionary(Of EnergyUtil.FuelType) = FuelForEndUse(endUse)
            Dim costn As Single = 0
            If endUse <> EndUses.Renewables Then
                For Each fType In fuels.Keys
                    If fuels(fType) <> 0 Then
                        costn += (fuels(fType) / otherTotalFuel(fType) * otherTotalCost(fType))
                    End If
                Next
            Else
                costn = TotalCost.Sum - otherTotalCost.Sum
            End If
            mTotCostByEndUse(endUse) = costn
        Next
    End Sub

    ''' <summary>
    ''' For each fuel, the hourly Btu rate times the hours in the month, divided by Btu per unit,
    ''' gives monthly units, each priced through mFuelPrices and summed. Electricity is always
    ''' priced, even at zero use. Other fuels are priced only when their monthly total is nonzero.
    ''' </summary>
    Public Function AnnualFuelCost(ByVal FuelUse As MonthArrayDictionary(Of EnergyUtil.FuelType)) As SingleDictionary(Of EnergyUtil.FuelType)
        Dim AnnCost As New SingleDictionary(Of EnergyUtil.FuelType)(0)
        For Each Fuel As EnergyUtil.FuelType In AnnCost.KeyArray
            Dim AnnlMMBTU As Single
            Dim FuelCost As Single = 0
            Dim fd As EnergyUtil.FuelDataStruct = FuelData(Fuel)
            If Fuel = EnergyUtil.FuelType.Electric OrElse FuelUse(Fuel).Total <> 0 Then
                For mth As Integer = 1 To 12
                    AnnlMMBTU = FuelUse(Fuel)(mth) * MonthArray.HoursInMonth(mth) / fd.BtuPerUnit
                    Dim MnthCost As Single = mFuelPrices.Cost(Fuel, AnnlMMBTU, 0)
                    FuelCost += MnthCost
                Next
            End If
            AnnCost(Fuel) = FuelCost
        Next
        Return AnnCost
    End Function

    ''' <summary>
    ''' Piecewise curve of the added-load fraction against the ratio of DHW peak to space-heating
    ''' load: zero up to 0.25, then a linear ramp, then a polynomial, then a linear rise to 1 at a
    ''' ratio of 5. For example, 0.31 gives 0.06 × 0.313 / 0.12 ≈ 0.157, and 3.25 gives 0.819 + 1.75
    ''' × 0.181 / 3.5 ≈ 0.91.
    ''' </summary>
    Private Function DHWaddedLoadFrac(ByVal load_ratio As Single) As Single

        ' Estimates the ratio of heating recovery when providing water heating
        ' with a heating system.

        ' Coefficients for curve-fit to simulation results for central DHW - All Tanks

        Select Case load_ratio
            Case Is <= 0.25
                DHWaddedLoadFrac = 0
            Case Is <= 0.37F
                DHWaddedLoadFrac = (load_ratio - 0.25) * 0.313 / 0.12
            Case Is < 1.5
                DHWaddedLoadFrac = -1.050252 + 6.110297 * load_ratio - 8.311823 * load_ratio ^ 2 + _
                    5.197266 * load_ratio ^ 3 - 1.211916 * load_ratio ^ 4
            Case Is <= 5
                DHWaddedLoadFrac = 0.819 + (load_ratio - 1.5) * (-0.819 + 1) / (5 - 1.5)
            Case Else
                DHWaddedLoadFrac = 1
        End Select
    End Function

#Region "Design Peak Heating Load"

    ''' <summary>
    ''' Never reset between runs. Fields a run does not reach, such as garage loads without
    ''' cool-zone components or DHW fields when the primary system does not serve DHW, keep their
    ''' earlier values.
    ''' </summary>
    Private _DesignSpaceHeatingLoad As DesignHeatLossResults

    ''' <summary>
    ''' Computes the design-day peak in five parts: living-space shell and air loads, zone volumes
    ''' and heat recovery, home-to-garage and distribution losses plus the garage zone, the DHW
    ''' peak, and the total for the primary system.
    ''' </summary>
    Public Sub CalcDesignHeatingLoad()

        Dim input As HomeInputs = mHome
        _DesignSpaceHeatingLoad.DeepGroundTemp = mWx.GroundTemperature
        _DesignSpaceHeatingLoad.SiteWindSpeed = input.DesignHeatLoss.CalcDesignWindSpeed * mWindMult
        _DesignSpaceHeatingLoad.SurfaceWindSpeed = _DesignSpaceHeatingLoad.SiteWindSpeed * SITE_SURFACE_MULT
        _DesignSpaceHeatingLoad.DesignAirTemp = input.DesignHeatLoss.CalcOutdoorDesignTemp   ' Use the entered outdoor design temperature.

        ' Part 1: Calculate natural infiltration losses.

        Dim AreaOfAirSpace As Single
        Dim ManualAirSpace As Single
        Dim peakLoadNoStorageTank As Single
        For Each shcomp As ShellComponent In Me.Home.ShellComponents
            With shcomp
                If .Temp = ShellComponent.IndoorTemp.Living_Space Then
                    ' Each living-space component contributes an air-side UA and a ground-side UA
                    ' at the design surface wind. For example, air UA 400 and ground UA 50 at a 70
                    ' °F setpoint, −20 °F design and 40 °F ground give 36,000 + 1,500 = 37,500
                    ' Btu/h.
                    AreaOfAirSpace = AreaOfAirSpace + .UAair(_DesignSpaceHeatingLoad.SurfaceWindSpeed)
                    ManualAirSpace = ManualAirSpace + .UAground(_DesignSpaceHeatingLoad.SurfaceWindSpeed)
                End If
            End With
        Next shcomp

        Dim heatSetpoint As Single = input.DesignHeatLoss.CalcMainHomeTemp
        Dim garageSetpoint As Single = input.DesignHeatLoss.CalcGarageTemp

        _DesignSpaceHeatingLoad.MainHomeLoads.ShellLoad = AreaOfAirSpace * (heatSetpoint - _DesignSpaceHeatingLoad.DesignAirTemp) + _
            ManualAirSpace * (heatSetpoint - _DesignSpaceHeatingLoad.DeepGroundTemp)
        Dim Coolfrac As Single = input.ShellComponents.CoolAbAreaFrac()
        Dim eqTdry_FT_Date As Single = Coolfrac * garageSetpoint + (1.0 - Coolfrac) * heatSetpoint

        'Calculate Natural Infiltration 
        Dim naturalFlow As Single = EnergyUtil.NaturalInfil(input.CFM50, input.CeilingHeight, _
         eqTdry_FT_Date, _DesignSpaceHeatingLoad.DesignAirTemp, _DesignSpaceHeatingLoad.SiteWindSpeed)
        ' Design infiltration is split between the zones by the cool-zone area fraction.
        _DesignSpaceHeatingLoad.GarageLoads.NaturalAirLeakage = Coolfrac * naturalFlow
        _DesignSpaceHeatingLoad.MainHomeLoads.NaturalAirLeakage = naturalFlow - _DesignSpaceHeatingLoad.GarageLoads.NaturalAirLeakage

        ' A balanced system adds its full flow. Otherwise mechanical and natural flows combine in
        ' quadrature. For example, 60 cfm natural and 80 cfm mechanical give √(3600 + 6400) − 60 =
        ' 40 cfm of extra flow.
        If input.VentilationSys.BalancedFlowSys Then
            _DesignSpaceHeatingLoad.MainHomeLoads.EffectiveMechanicalVent = input.DesignHeatLoss.CalcMechanicalVentilationFlow
        Else
            Dim flow As Single = input.DesignHeatLoss.CalcMechanicalVentilationFlow
            Dim combinedFlow As Single = Math.Sqrt(_DesignSpaceHeatingLoad.MainHomeLoads.NaturalAirLeakage ^ 2 + flow ^ 2) _
             - _DesignSpaceHeatingLoad.MainHomeLoads.NaturalAirLeakage
            _DesignSpaceHeatingLoad.MainHomeLoads.EffectiveMechanicalVent = combinedFlow
        End If
        _DesignSpaceHeatingLoad.MainHomeLoads.TotalAirFlow = _DesignSpaceHeatingLoad.MainHomeLoads.EffectiveMechanicalVent + _DesignSpaceHeatingLoad.MainHomeLoads.NaturalAirLeakage

        ' Part 2: Calculate total air changes per hour and impact of any heat recovery.

        Dim houseVolume As Single = input.EnVolumeExpression
        Dim coolVolumeOS As Single
        Dim GarageAreaOS As Single
        Dim garageVolume As Single
        Dim mainHouseVolume As Single
        ' Calculate each of the two zones.

        If input.ShellComponents.FindAll(Function(sh) sh.Temp = ShellComponent.IndoorTemp.Cool).Count > 0 Then
            coolVolumeOS = houseVolume * input.GarageArea / (input.FloorArea + input.GarageArea)
            If coolVolumeOS = 0 Then
                GarageAreaOS = 0
                For Each shcomp As ShellComponent In input.ShellComponents
                    If shcomp.Temp = ShellComponent.IndoorTemp.Cool Then
                        Select Case shcomp.CompTypeID
                            Case ShellComponent.ShellCompType.Above_grade_Floor, _
                             ShellComponent.ShellCompType.Below_grade_Floor_Perimeter, _
                             ShellComponent.ShellCompType.Below_grade_Floor_Center
                                GarageAreaOS = GarageAreaOS + shcomp.GrossArea
                        End Select
                    End If
                Next shcomp
                coolVolumeOS = houseVolume * GarageAreaOS / (input.FloorArea + GarageAreaOS)
            End If
            If coolVolumeOS = 0 Then
                coolVolumeOS = houseVolume * Coolfrac
            End If
        Else
            coolVolumeOS = 0
        End If

        garageVolume = coolVolumeOS
        mainHouseVolume = houseVolume - coolVolumeOS

        _DesignSpaceHeatingLoad.MainHomeLoads.TotalAirACH = _DesignSpaceHeatingLoad.MainHomeLoads.TotalAirFlow * 60 / mainHouseVolume

        If input.VentilationSys.VentType = VentilationSystem.VentilationType.HRV Then
            _DesignSpaceHeatingLoad.MainHomeLoads.HeatRecoveryEffectiveness = AkWarmCalc.EnergyCalc.HRV_ASE
        Else
            _DesignSpaceHeatingLoad.MainHomeLoads.HeatRecoveryEffectiveness = 0
        End If

        ' Heat recovery reduces only the mechanical part of the flow. Per-degree air load is
        ' (total flow − effectiveness × mechanical flow) × air heat capacity × 60.
        _DesignSpaceHeatingLoad.MainHomeLoads.AirLoadPerDegree = (_DesignSpaceHeatingLoad.MainHomeLoads.TotalAirFlow - _DesignSpaceHeatingLoad.MainHomeLoads.HeatRecoveryEffectiveness * input.DesignHeatLoss.CalcMechanicalVentilationFlow) _
              * Wx.AirHtCap * 60
        _DesignSpaceHeatingLoad.MainHomeLoads.AirLoad = _DesignSpaceHeatingLoad.MainHomeLoads.AirLoadPerDegree * (heatSetpoint - _DesignSpaceHeatingLoad.DesignAirTemp)

        ' Part 3: Calculate distribution losses.
        _DesignSpaceHeatingLoad.MainHomeLoads.HomeToGarageLoad = input.DesignHeatLoss.HouseGarageUninsulatedCommonArea / 2 * (heatSetpoint - garageSetpoint)
        _DesignSpaceHeatingLoad.GarageLoads.HomeToGarageLoad = -_DesignSpaceHeatingLoad.MainHomeLoads.HomeToGarageLoad

        _DesignSpaceHeatingLoad.MainHomeLoads.TotalLoad = _DesignSpaceHeatingLoad.MainHomeLoads.ShellLoad + _DesignSpaceHeatingLoad.MainHomeLoads.AirLoad + _DesignSpaceHeatingLoad.MainHomeLoads.HomeToGarageLoad

        ' Gross-up for distribution efficiency given in percent. For example, 40,000 Btu/h at 80
        ' gives 50,000 − 40,000 = 10,000 of loss.
        _DesignSpaceHeatingLoad.MainHomeLoads.DistributionLoss = _DesignSpaceHeatingLoad.MainHomeLoads.TotalLoad / (input.DesignHeatLoss.CalcHeatingSystemDistribution / 100) _
      - _DesignSpaceHeatingLoad.MainHomeLoads.TotalLoad
        _DesignSpaceHeatingLoad.MainHomeLoads.TotalLoad += _DesignSpaceHeatingLoad.MainHomeLoads.DistributionLoss

        If input.ShellComponents.FindAll(Function(sh) sh.Temp = ShellComponent.IndoorTemp.Cool).Count > 0 Then
            'if garage
            Dim AreaOfAirSpace1 As Single
            Dim ManualAirSpace1 As Single
            For Each shcomp As ShellComponent In input.ShellComponents
                With shcomp
                    If .Temp = ShellComponent.IndoorTemp.Cool Then
                        AreaOfAirSpace1 = AreaOfAirSpace1 + .UAair(_DesignSpaceHeatingLoad.SurfaceWindSpeed)
                        ManualAirSpace1 = ManualAirSpace1 + .UAground(_DesignSpaceHeatingLoad.SurfaceWindSpeed)
                    End If
                End With
            Next shcomp
            _DesignSpaceHeatingLoad.GarageLoads.ShellLoad = AreaOfAirSpace1 * (garageSetpoint - _DesignSpaceHeatingLoad.DesignAirTemp) + _
              ManualAirSpace1 * (garageSetpoint - _DesignSpaceHeatingLoad.DeepGroundTemp)

            _DesignSpaceHeatingLoad.GarageLoads.EffectiveMechanicalVent = input.DesignHeatLoss.MechanicalVentRateGarage
            _DesignSpaceHeatingLoad.GarageLoads.TotalAirFlow = _DesignSpaceHeatingLoad.GarageLoads.NaturalAirLeakage + _DesignSpaceHeatingLoad.GarageLoads.EffectiveMechanicalVent

            _DesignSpaceHeatingLoad.GarageLoads.TotalAirACH = _DesignSpaceHeatingLoad.GarageLoads.TotalAirFlow * 60 / garageVolume

            _DesignSpaceHeatingLoad.GarageLoads.AirLoadPerDegree = _DesignSpaceHeatingLoad.GarageLoads.TotalAirFlow * Wx.AirHtCap * 60
            _DesignSpaceHeatingLoad.GarageLoads.AirLoad = _DesignSpaceHeatingLoad.GarageLoads.AirLoadPerDegree * (garageSetpoint - _DesignSpaceHeatingLoad.DesignAirTemp)

            _DesignSpaceHeatingLoad.GarageLoads.TotalLoad = _DesignSpaceHeatingLoad.GarageLoads.ShellLoad + _DesignSpaceHeatingLoad.GarageLoads.AirLoad + _DesignSpaceHeatingLoad.GarageLoads.HomeToGarageLoad
            _DesignSpaceHeatingLoad.GarageLoads.DistributionLoss = _DesignSpaceHeatingLoad.GarageLoads.TotalLoad / (input.DesignHeatLoss.GarageHeatingSystemDistributionEfficiency / 100) _
            - _DesignSpaceHeatingLoad.GarageLoads.TotalLoad
            _DesignSpaceHeatingLoad.GarageLoads.TotalLoad += _DesignSpaceHeatingLoad.GarageLoads.DistributionLoss
        End If

        ' Part 4: DHW

        ' Determine if heating system serves the DHW
        If input.DesignHeatLoss.DHWservedByPrimaryHtgSys Then
            ' Cold water temperature is the deep ground temperature, but not below 38 °F.
            Dim low_ground As Single = Math.Max(38, (_DesignSpaceHeatingLoad.DeepGroundTemp))

            If input.HouseType <> AkWarmCalc.HomeInputs.HomeType.Multi_Family_Whole_Building Then
                ' determine number of occupants
                Dim occ_d As Single = Math.Max(input.Bedrooms + 1, input.Occupants)
                Dim occ_half As Single = Math.Ceiling(input.Bedrooms / 2)

                _DesignSpaceHeatingLoad.PeakDHWusageGallons = 40 + 5 * (occ_d - 2) + 10 * (occ_half - 1) + 30

                ' Subtract off for DHW storage tank
                Dim gallons_net_for_htg_load As Single = _DesignSpaceHeatingLoad.PeakDHWusageGallons - input.DesignHeatLoss.DHWstorageSize * 0.7

                _DesignSpaceHeatingLoad.PeakDHWheatingLoad = gallons_net_for_htg_load * 8.28 * (140 - low_ground) / 2
                peakLoadNoStorageTank = (_DesignSpaceHeatingLoad.PeakDHWusageGallons * 8.28 * (140 - low_ground)) / 12

            Else
                Dim occ_d As Single = Math.Max(CShort(input.Bedrooms + input.LivingUnits), input.Occupants)
                _DesignSpaceHeatingLoad.PeakDHWusageGallons = CSng(occ_d * 14.8)
                Dim gallonsForHeating As Single = _DesignSpaceHeatingLoad.PeakDHWusageGallons * 8.28 * (120 - low_ground)
                Dim storageHeat As Single = input.DesignHeatLoss.DHWstorageSize * 0.8 * 8.28 * (140 - low_ground)
                _DesignSpaceHeatingLoad.PeakDHWheatingLoad = (gallonsForHeating - storageHeat) / 3
                peakLoadNoStorageTank = (_DesignSpaceHeatingLoad.PeakDHWusageGallons * 8.28 * (120 - low_ground)) / 12
            End If

            ' The DHW heating load is never below the spread-out, no-storage load.
            _DesignSpaceHeatingLoad.PeakDHWheatingLoad = Math.Max(peakLoadNoStorageTank, _DesignSpaceHeatingLoad.PeakDHWheatingLoad)

        End If

        ' Part 5: Calculate total main space heating load for the primary heating system. 

        _DesignSpaceHeatingLoad.TotalPrimaryHeatingSysLoad = _DesignSpaceHeatingLoad.MainHomeLoads.TotalLoad
        If input.DesignHeatLoss.GarageServedByPrimaryHtgSys Then
            _DesignSpaceHeatingLoad.TotalPrimaryHeatingSysLoad += _DesignSpaceHeatingLoad.GarageLoads.TotalLoad
            _DesignSpaceHeatingLoad.GarageHeatingSysLoad = 0
        Else
            _DesignSpaceHeatingLoad.GarageHeatingSysLoad = _DesignSpaceHeatingLoad.GarageLoads.TotalLoad
        End If

        If input.DesignHeatLoss.DHWservedByPrimaryHtgSys Then
            ' There is a DHW load to be served

            Dim dhwalfa As Single
            ' DHW peak as a ratio of the space-heating system load drives the added-load curve.
            ' With no space load, the full DHW peak is added.
            If _DesignSpaceHeatingLoad.TotalPrimaryHeatingSysLoad > 0 Then
                dhwalfa = _DesignSpaceHeatingLoad.PeakDHWheatingLoad / _DesignSpaceHeatingLoad.TotalPrimaryHeatingSysLoad

                _DesignSpaceHeatingLoad.DHWaddedLoad = _DesignSpaceHeatingLoad.PeakDHWheatingLoad * DHWaddedLoadFrac(dhwalfa)
            Else
                _DesignSpaceHeatingLoad.DHWaddedLoad = _DesignSpaceHeatingLoad.PeakDHWheatingLoad
            End If

            ' The added DHW load is never below the no-storage load.
            _DesignSpaceHeatingLoad.DHWaddedLoad = Math.Max(peakLoadNoStorageTank, _DesignSpaceHeatingLoad.DHWaddedLoad)
            _DesignSpaceHeatingLoad.TotalPrimaryHeatingSysLoad += _DesignSpaceHeatingLoad.DHWaddedLoad
        End If

    End Sub

#End Region

#End Region

#Region " Messages "

    ''' <summary>
    ''' Builds the user message. The ventilation warning applies when there is no ventilation
    ''' system, or its maximum flow is under the required rate, and natural ACH is below 0.5. An
    ''' electric-backup notice follows when backup handled more than 0.05 MMBtu, then any renewables
    ''' warnings. The result is trimmed.
    ''' </summary>
    Public Sub DetermineEnergyMessages()
        Dim sb As New System.Text.StringBuilder(700)
        If Home.VentilationSys.VentType = VentilationSystem.VentilationType.None OrElse _
         Home.VentilationSys.MaxFlow < Home.RequiredVentilationRate Then
            ' Check minimum natural ventilation.
            If NaturalACH() < 0.5 Then
                mEnergyMessages.VengMsgGiven = True
                sb.AppendLine(My.Resources.vent_warning)
                sb.AppendLine()
            Else
                mEnergyMessages.VengMsgGiven = False
            End If
        End If
        If mSpaceFuelDetail(SpaceHeaterList.HeaterUsage.Electric_Backup)(EnergyUtil.FuelType.Electric) > 0.05 Then
            sb.AppendLine(String.Format("Undersized heating system: {0:N1} MMBtu of load is assumed to be handled by electric resistance backup.", mSpaceFuelDetail(SpaceHeaterList.HeaterUsage.Electric_Backup)(EnergyUtil.FuelType.Electric)))
            sb.AppendLine()
        End If
        If mRenewablesCalculationWarnings <> "" Then
            sb.AppendLine(mRenewablesCalculationWarnings)
        End If
        mEnergyMessages.Message = sb.ToString.Trim
    End Sub

#End Region

End Class
