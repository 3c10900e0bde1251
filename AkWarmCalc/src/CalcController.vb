' Runs a whole-home energy calculation, a rating and an improvement analysis on one project's
' inputs, and copies the figures into the project's result objects. Two EnergyCalc runs and two
' BEESrating runs use the same HmInputs: one run excludes renewables and one includes them. Their
' differences give the renewables' cost and fuel share. The improvement analyzer reports progress
' through events; at 100 percent its items are copied into ImpResults and the project's calculated
' XML is saved. Calibration then reads the stored energy results, so energy results must be
' written before it runs, as Calculate does. It fits weather regressions to actual bills and
' modeled monthly use, and adds input range checks to produce a pass flag and advice text.
Imports AkWarmCalc
''' <summary>
''' Holds one calculator of each kind, created with the controller and reused on every Calculate, so
''' each call overwrites the previous run's state in them and in the project's results.
''' </summary>
Public Class CalcController

    ''' <summary>
    ''' Raised for every progress report the analyzer sends. At 100 it is raised only after
    ''' ImpResults has been rebuilt and the XML saved.
    ''' </summary>
    Public Event ImprovementCalcProgress(PercentDone As Integer)
    ''' <summary>
    ''' Passes the analyzer's error text through unchanged.
    ''' </summary>
    Public Event ImprovementCalcError(message As String)

    ''' <summary>
    ''' The project whose Hm inputs are read and whose EnrgResults, RateResults, ImpResults and
    ''' CalibrationResults are written. It is set only by the constructor.
    ''' </summary>
    Private _Proj As Project

    ''' <summary>
    ''' No null check is made here; Calculate dereferences the project at once.
    ''' </summary>
    Sub New(proj As Project)
        _Proj = proj
    End Sub
    Public ReadOnly Property Proj As Project
        Get
            Return _Proj
        End Get
    End Property

    ''' <summary>
    ''' Run with the last Calculate flag True, the case marked as having no renewables.
    ''' Per-component, per-end-use and per-fuel-category breakdowns are taken from this run.
    ''' </summary>
    Private mEnergyCalculator As New EnergyCalc

    Public ReadOnly Property EnergyCalculator As EnergyCalc
        Get
            Return mEnergyCalculator
        End Get
    End Property

    ''' <summary>
    ''' Run with every flag False, the case that includes renewables. Totals, CO2, messages and
    ''' monthly fuel come from this run.
    ''' </summary>
    Private mEnergyCalculatorWithRenewables As New EnergyCalc
    Public ReadOnly Property EnergyCalculatorWithRenewables As EnergyCalc
        Get
            Return mEnergyCalculatorWithRenewables
        End Get
    End Property

    ''' <summary>
    ''' Rating without renewables. The failure flag, failure text and compliance data come from it.
    ''' </summary>
    Private mRatingCalculator As New BEESrating
    Public ReadOnly Property RatingCalculator As BEESrating
        Get
            Return mRatingCalculator
        End Get
    End Property

    ''' <summary>
    ''' Rating with renewables. It supplies the combined points and stars and the warning text.
    ''' </summary>
    Private mRatingCalculatorWithRenewables As New BEESrating
    Public ReadOnly Property RatingCalculatorWithRenewables As BEESrating
        Get
            Return mRatingCalculatorWithRenewables
        End Get
    End Property

    ''' <summary>
    ''' The order is fixed: both energy runs come first, then the result copy, then both ratings,
    ''' then improvements, then calibration. Calibration reads AnnualQuantityFuel and
    ''' CalcMonthlyFuelUseList, which are filled earlier in this method.
    ''' </summary>
    Public Sub Calculate()

        Dim HmInputs As HomeInputs = _Proj.Hm.HmInputs
        'energy 
        EnergyCalculator.Calculate(HmInputs, False, False, False, False, True) ''calculators - no renewables
        ' Both runs must finish before any result below is read, because several values are the
        ' difference between the two runs.
        EnergyCalculatorWithRenewables.Calculate(HmInputs, False, False, False, False, False) ''calculators  

        'store results
        Dim EnergyResults As EnergyResults = _Proj.Hm.EnrgResults
        ' Stamps the result set with the current calculation version before any values are written
        ' into it.
        EnergyResults.CalcVersionInfo.SetToCurrent()

        ' CO2 comes from the renewables run, so it reflects whatever that run's renewable systems
        ' change.
        EnergyResults.CO2 = EnergyCalculatorWithRenewables.CO2lbs

        ' The total cost includes renewables. The renewables entry on the next lines is the
        ' with-run total minus the without-run total. For example, 2400 without and 2100 with
        ' gives -300, so savings show as a negative cost.
        EnergyResults.EnergyCost = EnergyCalculatorWithRenewables.TotalCost.Sum
        EnergyResults.CostByComponent = EnergyCalculator.CostByComponent  'EC HVAC costs
        EnergyResults.CostByComponent.Renewables = EnergyCalculatorWithRenewables.TotalCost.Sum - EnergyCalculator.TotalCost.Sum 'Renewable system costs
        'Summary costs by end use    
        Dim CostByEndUse As New SummaryByEndUse
        ' End-use costs come from the no-renewables run, and the renewables line uses the same
        ' difference as CostByComponent. The four end uses plus that difference therefore add up
        ' to the renewables-run total only if these end uses cover the whole no-renewables cost.
        CostByEndUse.Space = EnergyCalculator.CostForEndUse(EnergyCalc.EndUses.Space_Heating)
        CostByEndUse.Appliances = EnergyCalculator.CostForEndUse(EnergyCalc.EndUses.Lights_and_Appliances)
        CostByEndUse.DHW = EnergyCalculator.CostForEndUse(EnergyCalc.EndUses.DHW)
        CostByEndUse.Cooling = EnergyCalculator.CostForEndUse(EnergyCalc.EndUses.Cooling)
        CostByEndUse.Renewables = EnergyCalculatorWithRenewables.TotalCost.Sum - EnergyCalculator.TotalCost.Sum
        EnergyResults.CostByEndUse = CostByEndUse

        ' Annual cost and quantity per fuel are taken from the renewables run.
        EnergyResults.AnnualCostFuel.LoadFromDictionary(EnergyCalculatorWithRenewables.TotalCost)
        EnergyResults.AnnualQuantityFuel.LoadFromDictionary(EnergyCalculatorWithRenewables.TotalFuel)

        ' Builds a price per unit for each fuel the no-renewables run uses. Quantity is scaled by
        ' 1,000,000 / BtuPerUnit and cost is divided by it. For example, TotalFuel 100 with
        ' BtuPerUnit 100,000 gives 1000; a cost of 1500 then gives 1.5, rounded to that fuel's
        ' PriceDecDigits.
        Dim FuelUnitCosts As New SingleDictionary(Of EnergyUtil.FuelType)
        For Each FuelType As EnergyUtil.FuelType In [Enum].GetValues(GetType(EnergyUtil.FuelType))
            ' The Single is used as a Boolean, so any nonzero use counts. A zero-use fuel gets no
            ' entry, which also avoids dividing by zero on the next line.
            If EnergyCalculator.TotalFuel(FuelType) Then
                Dim UnitsPerMillionBtu As Single = EnergyCalculator.TotalFuel(FuelType) * 1000000 / EnergyUtil.FuelData(FuelType).BtuPerUnit
                FuelUnitCosts(FuelType) = Math.Round(EnergyCalculator.TotalCost(FuelType) / UnitsPerMillionBtu, EnergyUtil.FuelData(FuelType).PriceDecDigits)
            End If
        Next
        EnergyResults.FuelUnitCosts.LoadFromDictionary(FuelUnitCosts)

        ''EC space heating energy
        EnergyResults.SpaceFuel.LoadFromDictionary(EnergyCalculator.SpaceFuel)
        ''EC water heating energy
        EnergyResults.DHWFuel.LoadFromDictionary(EnergyCalculator.DHWFuel)
        'EC appliance energy
        EnergyResults.AppFuel.LoadFromDictionary(EnergyCalculator.AppFuel)
        ''EC cooling ea fuel type
        EnergyResults.CoolingFuel.LoadFromDictionary(EnergyCalculator.CoolingFuel)
        'renewables charged by fuel use
        Dim RenewableFuels As New SingleDictionary(Of EnergyUtil.FuelType)(True)
        ' Fuel attributed to renewables is the with-run total minus the without-run total, per
        ' fuel. A fuel the renewables reduce therefore ends up negative here.
        RenewableFuels.AddDictionary(EnergyCalculatorWithRenewables.TotalFuel)
        RenewableFuels.SubtractDictionary(EnergyCalculator.TotalFuel)
        EnergyResults.RenewablesFuel.LoadFromDictionary(RenewableFuels)

        'handle summary values for lights and appliances, with lookup, for the case where itemized lights and appliances are not used, put null here and look up later, in the GUI
        If _Proj.Hm.HmInputs.UseItemizedLightsAndAppliances Then
            ' The itemized list is summarized for its Existing load case.
            EnergyResults.LightsAndAppliancesCategoryFuelSummary = _Proj.Hm.HmInputs.LightsAndAppliances.CategoryFuelSummaryList(AkWarmCalc.LightsAndAppliancesList.LoadToUse.Existing)
        Else
            EnergyResults.LightsAndAppliancesCategoryFuelSummary = Nothing
        End If

        ' Shell summary figures are read straight from the inputs, not from either calculator.
        EnergyResults.GarageSize = HmInputs.ShellComponents.GarageSize
        EnergyResults.AvgR = HmInputs.ShellComponents.RvalueSummary()
        EnergyResults.WinWallRatio = HmInputs.ShellComponents.WinWallRatio
        EnergyResults.SouthWinArea = HmInputs.ShellComponents.SouthWindowArea

        ' Natural air change rate as computed by the no-renewables run.
        EnergyResults.NaturalACH = EnergyCalculator.NaturalACH

        'HVAC attributes for the summary screen  
        EnergyResults.HtgSysEffic = HmInputs.SpaceHeaters(0).EfficiencyPlant * HmInputs.SpaceHeaters(0).Distribution.Efficiency
        ' Only the first water heater is summarized; the list is assumed to have at least one
        ' entry.
        Dim DHWheater As DHWheater = HmInputs.DHWheaters(0)
        ' A heater with no fuel gets -99 as its summary factor. Otherwise an entered factor above
        ' zero is used, and the library default is used when the entered factor is zero or less.
        If DHWheater.Fuel <> EnergyUtil.FuelType.None Then
            If DHWheater.EnergyFactor > 0 Then
                EnergyResults.DHWenergyFactor = DHWheater.EnergyFactor
            Else
                EnergyResults.DHWenergyFactor = DHWheater.Output.EFDefault
            End If
        Else
            EnergyResults.DHWenergyFactor = -99
        End If

        ' Net heating load is gross losses minus net internal gains minus net solar gains, each
        ' summed hourly, then divided by 1,000,000. For example, 120e6 - 20e6 - 10e6 gives 90.
        EnergyResults.AnnualHeatingLoad = (EnergyCalculator.LossGr.Total.TotalHourly - EnergyCalculator.IntGainNet.TotalHourly - EnergyCalculator.SolarNet.TotalHourly) / 1000000
        EnergyResults.AnnualCoolingLoad = EnergyCalculator.CoolingLoad.TotalHourly / 1000000
        EnergyResults.AnnualInternalGains = EnergyCalculator.IntGainGr.TotalHourly / 1000000

        ' Design loads are split between the main home and the garage, and between the primary and
        ' garage heating systems.
        Dim HeatLoadInfo As EnergyCalc.DesignHeatLossResults = EnergyCalculator.DesignSpaceHeatingLoad
        EnergyResults.DesignHeatLossMainHome = HeatLoadInfo.MainHomeLoads.TotalLoad
        EnergyResults.DesignHeatLossGarage = HeatLoadInfo.GarageLoads.TotalLoad
        EnergyResults.DesignHeatLoadPrimarySystem = HeatLoadInfo.TotalPrimaryHeatingSysLoad
        EnergyResults.DesignHeatLoadGarageSystem = HeatLoadInfo.GarageHeatingSysLoad
        ' The ventilation message flag and message text come from the renewables run.
        EnergyResults.VentMsgGiven = EnergyCalculatorWithRenewables.EnergyMessages.VengMsgGiven
        EnergyResults.EnergyMessages = EnergyCalculatorWithRenewables.EnergyMessages.Message

        ' Cleared first so repeated Calculate calls replace the monthly list instead of appending
        ' to it.
        EnergyResults.CalcMonthlyFuelUseList.Clear()

        'Add list of fuels that contribute to total energy use (including renewables)
        Dim fuels As New List(Of EnergyUtil.FuelType)
        ' Only fuels with nonzero annual use in the renewables run get monthly entries.
        For Each k As EnergyUtil.FuelType In EnergyCalculatorWithRenewables.TotalFuel.KeyArray
            If EnergyCalculatorWithRenewables.TotalFuel(k) Then
                fuels.Add(k)
            End If
        Next

        For Each fueltype As EnergyUtil.FuelType In fuels
            Dim FuelData As AkWarmCalc.EnergyUtil.FuelDataStruct = EnergyUtil.FuelData(fueltype)
            ' Months run 1 to 12 and both MonthlyFuel and HoursInMonth are indexed from 1. The
            ' stored value is scaled by the month's hours and divided by BtuPerUnit. For example,
            ' 50,000 × 744 hours / 100,000 gives 372 units.
            For i As Integer = 1 To 12
                Dim item As New AkWarmCalc.CalcMonthlyFuelUse
                item.FuelType = fueltype
                item.Month = i
                item.Quantity = EnergyCalculatorWithRenewables.MonthlyFuel(fueltype)(i) * MonthArray.HoursInMonth(i) / FuelData.BtuPerUnit
                EnergyResults.CalcMonthlyFuelUseList.Add(item)
            Next
        Next

        '### rating ###
        RatingCalculator.Rate(HmInputs, False, False, True) 'withOUT renewables
        ' Both ratings read the same HmInputs. Points and stars are kept from both, while failure
        ' data and compliance come only from the run without renewables.
        RatingCalculatorWithRenewables.Rate(HmInputs, False, False, False) 'with renewables

        ' Rating results go into the project's RateResults object, which is filled field by field.
        Dim RateResults As BEESratingResults = _Proj.Hm.RateResults

        RateResults.RatingPoints = RatingCalculator.RatingPoints
        RateResults.CombinedRatingPoints = RatingCalculatorWithRenewables.RatingPoints

        RateResults.RatingStars = RatingCalculator.RatingStars
        RateResults.CombinedRatingStars = RatingCalculatorWithRenewables.RatingStars

        ''bees failure
        RateResults.FailsBEES = RatingCalculator.RatingMessages.FailsBEES
        ' Failure text comes from the no-renewables rating and warning text from the renewables
        ' rating.
        RateResults.RatingMessages = RatingCalculator.RatingMessages.FailureMessage
        RateResults.RatingWarningMessages = RatingCalculatorWithRenewables.RatingMessages.WarningMessage

        'BEES compliance calcs
        RateResults.BEES_Compliance = RatingCalculator.BEES_Compliance

        '### IMPROVEMENTS ### 
        ImprovementCalculator.Home = HmInputs
        ' Results reach the project only through HandleImprovementCalcProgress when the analyzer
        ' reports 100.
        ImprovementCalculator.AnalyzeImprovements()

        ' Must follow the result copy above, because it reads AnnualQuantityFuel and
        ' CalcMonthlyFuelUseList from EnrgResults.
        ComputeBPI2400Calibrations()

    End Sub

    ''' <summary>
    ''' Forwards cancellation to the analyzer; ImpResults is left as is unless a 100 report arrives.
    ''' </summary>
    Public Sub CancelImprovementCalc()
        ImprovementCalculator.CancelCalc()
    End Sub

    ''' <summary>
    ''' Bound by the Handles clause to the WithEvents field below.
    ''' </summary>
    Private Sub HandleImprovementCalcError(ByVal message As String) Handles mImprovementCalculator.CalcError
        RaiseEvent ImprovementCalcError(message)
    End Sub

    ''' <summary>
    ''' Runs for every progress report. The copy step runs only at exactly 100, and the event is
    ''' raised after it so listeners see finished results.
    ''' </summary>
    Private Sub HandleImprovementCalcProgress(ByVal PercentDone As Integer) Handles mImprovementCalculator.CalcProgress
        If PercentDone = 100 Then
            ' ImpResults totals are taken twice: over all improvements (False) and over
            ' cost-effective ones only (True).
            With _Proj.Hm.ImpResults
                .TotalsAll = ImprovementCalculator.SummaryTotals(False)
                .TotalsCostEffective = ImprovementCalculator.SummaryTotals(True)
                ' A new list replaces any earlier one, so a second run does not append to the
                ' first run's items.
                .ImprovementList = New List(Of ImprovementItemResults)
                For Each Item As Improvement In mImprovementCalculator.Improvements
                    Dim I As New ImprovementItemResults
                    I.ImproveCat = Item.ImproveCat
                    I.AppliedToID = Item.AppliedToID
                    I.ImproveID = Item.ImproveID
                    I.OptimalID = Item.OptimalID
                    I.Description = Item.Description
                    I.DescriptionFile = Item.DescriptionFile

                    'copy user fields from Inputs
                    I.Location = Item.Inputs.Location
                    ' User-entered location, boilerplate and note travel with each item from its
                    ' Inputs.
                    I.SelectedBoilerplate = Item.Inputs.SelectedBoilerplate
                    I.Note = Item.Inputs.Note

                    I.InstallCost = Item.Costs.Installed
                    I.ModifiedCost = Item.Costs.ModifiedCost
                    I.SavingsAnnual = Item.SavingsAnnual
                    I.MaintCostPV = Item.Costs.MaintPV
                    ' Sign flipped, so an annual maintenance cost of 25 is stored as a savings of
                    ' -25.
                    I.MaintSavingsAnnual = -1 * Item.Costs.MaintAnnual

                    I.SavingsPV = Item.SavingsPV
                    I.BCratio = Item.BCratio

                    I.EnergyCost = Item.EnergyCost
                    I.RatingPoints = Item.RatingPoints
                    I.RatingPtIncrease = Item.RatingPtIncrease
                    I.RatingStars = Item.RatingStars

                    I.CO2 = Item.CO2
                    I.CO2savings = Item.CO2savings
                    ' Life is read from the library object's cost data, not from the item's own
                    ' Costs.
                    I.Life = Item.EnergyLibObject.Costs.Life

                    I.DesignHeatLoss = Item.DesignHeatLoss
                    I.EligibleForHomeEnergyRebateFunding = Item.EligibleForHomeEnergyRebateFunding

                    .ImprovementList.Add(I)
                Next
            End With

            ' Saved after ImpResults is rebuilt and before the event is raised, so the saved XML
            ' holds the improvement results.
            _Proj.UpdateLastCalcXML(False) 'this line saves the calculated xml file after improvements are handled

        End If

        ' Raised for every percentage, including 100.
        RaiseEvent ImprovementCalcProgress(PercentDone)
    End Sub

    ''' <summary>
    ''' WithEvents lets the Handles clauses above attach. The instance is created with the
    ''' controller and reused on every Calculate.
    ''' </summary>
    Private WithEvents mImprovementCalculator As New ImprovementAnalyzer
    Public ReadOnly Property ImprovementCalculator As ImprovementAnalyzer
        Get
            Return mImprovementCalculator
        End Get
    End Property

    ''' <summary>
    ''' Calibrates each fuel and records the outcome. A detailed calibration is tried first when the
    ''' bills qualify and fit well; otherwise a simplified one is tried when the bills meet that
    ''' test; otherwise no calibration. Each outcome adds a FuelCalibrationResults entry. Input
    ''' range checks then add to one failure text, and the pass flag and that text are written at
    ''' the end.
    ''' </summary>
    Private Sub ComputeBPI2400Calibrations()
        ' Cleared so each run lists only the current fuels.
        Proj.Hm.CalibrationResults.FuelCalibrationDetails.Clear()

        ' Get the quantities of the actual enduses modeled
        Dim AvailableUsages As SingleDictionary(Of EnergyUtil.FuelType) = Proj.Hm.EnrgResults.AnnualQuantityFuel.GetSingleDictionary

        ' Walks the fuels keyed in the stored annual quantities, which came from the renewables
        ' run.
        For Each fuel As EnergyUtil.FuelType In AvailableUsages.KeyArray
            ' Matches the actual usage whose Commmodity equals this fuel by enum value. The result
            ' is Nothing when the user entered no usage for it.
            Dim actualUsageOfFuel As CommodityUsage = Proj.Hm.HmInputs.ActualUsages.Find(Function(x) x.Commmodity = fuel)
            If actualUsageOfFuel IsNot Nothing Then
                ' Regression data is rebuilt from the entered usages before its count and
                ' temperatures are checked below.
                actualUsageOfFuel.UpdateRegressionData()
            End If

            ' A fuel with zero modeled use and no regression data gets no entry at all, not even a
            ' failure entry.
            If AvailableUsages(fuel) > 0 OrElse (actualUsageOfFuel IsNot Nothing AndAlso
            actualUsageOfFuel.RegressionData.Count > 0) Then

                'Linear regression can be feasible if the actual usage data actually have records and pass the minimum criterion 
                If actualUsageOfFuel IsNot Nothing AndAlso actualUsageOfFuel.RegressionData.Count > 0 AndAlso
                        actualUsageOfFuel.RegressionData.All(Function(x) x.AverageTemperature.Value <> 0.0#) Then
                    ' Reaching here needs regression data in which every period has a nonzero
                    ' average temperature. Cooling terms are used only for electricity when a
                    ' cooling system is present.
                    Dim UseCooling As Boolean = False
                    If actualUsageOfFuel.Commmodity = EnergyUtil.MeasuredUtility.Electric AndAlso
                            Proj.Hm.HmInputs.CoolingSys.IsPresent Then
                        UseCooling = True
                    End If
                    Dim AdditionalComments As String = ""
                    Dim CalibrationType As FuelCalibrationResults.CalibrationQualification = FuelCalibrationResults.CalibrationQualification.None
                    Dim HomeUsage As Double = Proj.Hm.EnrgResults.CalcMonthlyFuelUseList.GetAnnualQuantityByFuel(CType(fuel, EnergyUtil.MeasuredUtility))

                    ' Left empty unless the detailed bill criteria pass. GetResults reads it only
                    ' when totals are passed as Nothing.
                    Dim DetailedModelParameters As New Dictionary(Of WeatherRegression.ModelParameters, Double)
                    ' Regression over the actual bill periods, fitted only in the detailed branch.
                    Dim WeatherRegressionRequests As New WeatherRegression(actualUsageOfFuel.RegressionData, UseCooling)
                    Dim SimpleModelParameters As New Dictionary(Of WeatherRegression.ModelParameters, Double)
                    Dim DetailedCVRMSE As Double = 0.0#
                    Dim AdjustedActualUsageMonthlyFuelUse = New CalcMonthlyFuelUseList
                    ' Typical weather for the current location supplies the twelve reference
                    ' months used by the normalizing regression.
                    Dim ConsistentWeatherParameters As New Weather(EnergyUtil.Location.CityID)
                    Dim weatherList As New List(Of UsageRegressionItem)
                    ' Each month of the current calendar year ends one second before the next
                    ' month starts. Usage is modeled use per day; for example, 310 units over 744
                    ' hours is 31 days, giving 10 per day.
                    For month As Integer = 1 To 12
                        weatherList.Add(New UsageRegressionItem With {
                                        .FromDate = New Date(Date.Now.Year, month, 1),
                                        .ToDate = New Date(Date.Now.Year, month, 1).AddMonths(1).AddSeconds(-1),
                                        .AverageTemperature = ConsistentWeatherParameters.DBTemp(month),
                                        .AverageSolar = ConsistentWeatherParameters.SolarCombined(month),
                                        .UsageQuantity = Proj.Hm.EnrgResults.CalcMonthlyFuelUseList.GetQuantityByFuelAndMonth(CType(actualUsageOfFuel.Commmodity, EnergyUtil.MeasuredUtility), month) / (MonthArray.HoursInMonth(month) / 24)
                                        })
                    Next
                    ' Regression of the model's own daily use against typical weather; its fitted
                    ' parameters form the simple model.
                    Dim WeatherNormRegressionRequests As New WeatherRegression(weatherList, UseCooling)
                    ' The robust fit is kept unless the least-squares fit has a lower CVRMSE on
                    ' the same data.
                    SimpleModelParameters = WeatherNormRegressionRequests.Robust_Optimization()

                    Dim testLS As Dictionary(Of WeatherRegression.ModelParameters, Double) = WeatherNormRegressionRequests.LeastSquares_Optimization()
                    If WeatherNormRegressionRequests.CVRMSE(SimpleModelParameters) > WeatherNormRegressionRequests.CVRMSE(testLS) Then SimpleModelParameters = testLS

                    ' When a total is passed as Nothing, the actual total comes from the detailed
                    ' bill model and the modeled total from the simple model. Both are predicted
                    ' over the same typical-year weather for the masked end use, as yearly totals.
                    Dim GetResults = Function(EndUse As WeatherRegression.ParameterMask,
                              ActualTotal As Double?,
                              ModeledTotal As Double?) As (ActualTotal As Double, ModeledTotal As Double, BiasError As Double, AbsoluteError As Double, MeetsAccuracy As Boolean, MeetsBiasCriteria As Boolean)
                                  ' (Total Actual, Total Modeled, Bias error, Abs error, Meets criteria for accuracy, Meets criteria for bias)

                                  If ActualTotal Is Nothing Then ActualTotal = WeatherNormRegressionRequests.Predicted(DetailedModelParameters, EndUse, True).Sum
                                  If ModeledTotal Is Nothing Then ModeledTotal = WeatherNormRegressionRequests.Predicted(SimpleModelParameters, EndUse, True).Sum
                                  Dim AbsoluteErrorBTU As Double = 0
                                  Dim BiasErrorBTU As Double = 0
                                  Dim Meets As Boolean = True
                                  Dim MeetsBias As Boolean = True

                                  ' When both totals are zero, the errors stay 0 and both flags
                                  ' stay True.
                                  If ActualTotal > 0 OrElse ModeledTotal > 0 Then
                                      AbsoluteErrorBTU = ModeledTotal - ActualTotal
                                      ' Electricity meets accuracy when the absolute error is
                                      ' under 500 units. Other fuels convert the error by dividing
                                      ' by units per million Btu and must be under 5. For example,
                                      ' with BtuPerUnit 100,000 there are 10 units per million
                                      ' Btu, so an error of 40 units gives 4 and passes.
                                      Meets = (fuel = EnergyUtil.FuelType.Electric And Math.Abs(AbsoluteErrorBTU) < 500) OrElse
                                          (fuel <> EnergyUtil.FuelType.Electric And Math.Abs(AbsoluteErrorBTU / (1000000 / actualUsageOfFuel.FuelData.BtuPerUnit)) < 5)
                                      ' Bias is relative to the actual total, and 0 when the
                                      ' actual total is zero.
                                      BiasErrorBTU = If(ActualTotal > 0, AbsoluteErrorBTU / ActualTotal, 0)
                                      ' Bias fails only when it exceeds 5% and accuracy also
                                      ' fails. For example, electric actual 10,000 and modeled
                                      ' 10,800 gives error 800 and bias 0.08, so it fails. A
                                      ' modeled 10,400 gives error 400 and passes whatever the
                                      ' bias.
                                      If Math.Abs(BiasErrorBTU) > 0.05 And Not Meets Then
                                          MeetsBias = False
                                      End If
                                  End If
                                  ' Both totals are filled by this point, so reading .Value on
                                  ' them cannot hit Nothing.
                                  Return (ActualTotal.Value, ModeledTotal.Value, BiasErrorBTU, AbsoluteErrorBTU, Meets, MeetsBias)
                              End Function

                    ' When neither bill criterion passes, these tuples keep their defaults (zeros
                    ' and False), so every end use later counts as failing bias.
                    Dim TotalResults, BaseloadResults, HeatingResults, CoolingResults As (ActualTotal As Double, ModeledTotal As Double, BiasError As Double, AbsoluteError As Double, MeetsAccuracy As Boolean, MeetsBiasCriteria As Boolean)

                    ' Returns a pass flag in Item1 and a reason text in Item2.
                    Dim DetailedBillList = actualUsageOfFuel.MeetsDetailedBillCriteria()
                    If DetailedBillList.Item1 Then
                        ' Same choice as for the simple model: robust unless least squares gives a
                        ' lower CVRMSE.
                        DetailedModelParameters = WeatherRegressionRequests.Robust_Optimization

                        Dim DetailedBackupLSMP As Dictionary(Of WeatherRegression.ModelParameters, Double) = WeatherRegressionRequests.LeastSquares_Optimization
                        If WeatherRegressionRequests.CVRMSE(DetailedModelParameters) > WeatherRegressionRequests.CVRMSE(DetailedBackupLSMP) Then DetailedModelParameters = DetailedBackupLSMP

                        DetailedCVRMSE = WeatherRegressionRequests.CVRMSE(DetailedModelParameters)
                        ' A CVRMSE above 20 blocks the detailed path; the condition on the next
                        ' test then sends the fuel to the simplified criteria.
                        If DetailedCVRMSE > 20 Then
                            AdditionalComments += "(Doesn't meet Detailed usage criteria: The CVRMSE value is too high for a detailed calibration.)" + vbNewLine
                        End If
                    Else
                        AdditionalComments += "(Doesn't meet Detailed usage criteria: " + DetailedBillList.Item2 + ")" + vbNewLine
                    End If

                    If DetailedBillList.Item1 AndAlso DetailedCVRMSE <= 20 Then
                        ' Residuals line up index for index with RegressionData. A flagged
                        ' residual is multiplied by the period's days to express it as a quantity;
                        ' for example, 1.5 per day over 30 days gives 45.00 units.
                        Dim RegressionResiduals As List(Of Tuple(Of Double, Boolean)) = WeatherRegressionRequests.ResidualsList(DetailedModelParameters)
                        For item As Integer = 0 To RegressionResiduals.Count - 1
                            If RegressionResiduals.Item(item).Item2 Then
                                AdditionalComments += String.Format("* Check the usage entry for {0:MM/dd/yyyy}: Seems off by about {1:F2} {2}", actualUsageOfFuel.RegressionData(item).ToDate, RegressionResiduals.Item(item).Item1 * (actualUsageOfFuel.RegressionData(item).ToDate - actualUsageOfFuel.RegressionData(item).FromDate).TotalDays, actualUsageOfFuel.FuelData.Unit) + vbNewLine
                            End If
                        Next

                        Dim ActualMonthlyPredicted As List(Of Double)
                        ' The bill model is applied to the typical-year months, giving
                        ' weather-normalized actual use. The predictions are indexed from 0, hence
                        ' month - 1.
                        ActualMonthlyPredicted = WeatherNormRegressionRequests.Predicted(DetailedModelParameters, WeatherRegression.ParameterMask.All, True)
                        For month As Integer = 1 To 12
                            AdjustedActualUsageMonthlyFuelUse.Add(New CalcMonthlyFuelUse With {
                                                                 .FuelType = CType(actualUsageOfFuel.Commmodity, EnergyUtil.MeasuredUtility),
                                                                 .Month = month,
                                                                  .Quantity = CType(ActualMonthlyPredicted(month - 1), Single)
                                                              })
                        Next
                        Dim actualusageAnnualFuelUse As Double = AdjustedActualUsageMonthlyFuelUse.GetAnnualQuantityByFuel(CType(actualUsageOfFuel.Commmodity, EnergyUtil.MeasuredUtility))

                        ' With both totals passed as Nothing, the actual total comes from the bill
                        ' model and the modeled total from the simple model.
                        TotalResults = GetResults(WeatherRegression.ParameterMask.All, Nothing, Nothing)
                        BaseloadResults = GetResults(WeatherRegression.ParameterMask.BaseLoad, Nothing, Nothing)
                        HeatingResults = GetResults(WeatherRegression.ParameterMask.Heating, Nothing, Nothing)
                        CoolingResults = GetResults(WeatherRegression.ParameterMask.Cooling, Nothing, Nothing)
                        ' Only the baseload, heating and cooling bias flags decide a detailed
                        ' result; the total's flags are not checked.
                        If BaseloadResults.MeetsBiasCriteria And HeatingResults.MeetsBiasCriteria And CoolingResults.MeetsBiasCriteria Then
                            CalibrationType = FuelCalibrationResults.CalibrationQualification.Detailed
                        Else
                            AdditionalComments += "(Meets Detailed usage criteria but fails calibration)" + vbNewLine + vbNewLine
                        End If
                    Else
                        ' Reached when the detailed criteria fail or the detailed CVRMSE is above
                        ' 20.
                        Dim SimpleBillList = actualUsageOfFuel.MeetsSimplifiedBillCriteria()
                        If SimpleBillList.Item1 Then
                            ' Actual total is the sum of daily usage times days in each period.
                            Dim actualUsageAnnually As Double = actualUsageOfFuel.RegressionData.Sum(Function(x) x.UsageQuantity * (x.ToDate - x.FromDate).TotalDays)
                            Dim normalizedTotalForThisFuel As Double = WeatherNormRegressionRequests.Predicted(SimpleModelParameters, , True).Sum
                            ' Heating and cooling degree days use a base of 65 and are compared
                            ' with the typical year's totals.
                            Dim totalActualHDDs As Double = actualUsageOfFuel.RegressionData.Sum(Function(x) x.HDD).Value
                            Dim typicalHDDs As Double = ConsistentWeatherParameters.HDD(65).Total
                            Dim totalActualCDDs As Double = actualUsageOfFuel.RegressionData.Sum(Function(x) x.CDD).Value
                            Dim typicalCDDs As Double = ConsistentWeatherParameters.CDD(65).Total

                            Dim percentBaseload As Double
                            Dim percentHeating As Double
                            Dim percentCooling As Double
                            ' End-use shares come from the simple model when its total is nonzero.
                            ' Otherwise they are taken from the detailed parameters relative to
                            ' the actual total.
                            If normalizedTotalForThisFuel <> 0 Then
                                percentBaseload = WeatherNormRegressionRequests.Predicted(SimpleModelParameters, WeatherRegression.ParameterMask.BaseLoad).Sum / normalizedTotalForThisFuel
                                percentHeating = WeatherNormRegressionRequests.Predicted(SimpleModelParameters, WeatherRegression.ParameterMask.Heating).Sum / normalizedTotalForThisFuel
                                percentCooling = WeatherNormRegressionRequests.Predicted(SimpleModelParameters, WeatherRegression.ParameterMask.Cooling).Sum / normalizedTotalForThisFuel
                            Else
                                percentBaseload = WeatherNormRegressionRequests.Predicted(DetailedModelParameters, WeatherRegression.ParameterMask.BaseLoad, True).Sum / actualUsageAnnually
                                percentHeating = WeatherNormRegressionRequests.Predicted(DetailedModelParameters, WeatherRegression.ParameterMask.Heating, True).Sum / actualUsageAnnually
                                percentCooling = WeatherNormRegressionRequests.Predicted(DetailedModelParameters, WeatherRegression.ParameterMask.Cooling, True).Sum / actualUsageAnnually
                            End If

                            ' Rescales the shares to sum to 1. For example, 0.3, 0.5 and 0.1 sum
                            ' to 0.9, giving 0.333, 0.556 and 0.111.
                            Dim multipliers As Double = 1 / (percentBaseload + percentHeating + percentCooling)
                            percentBaseload *= multipliers
                            percentHeating *= multipliers
                            percentCooling *= multipliers

                            Dim numberOfDays As Double = actualUsageOfFuel.RegressionData.Sum(Function(x) (x.ToDate - x.FromDate).TotalDays)
                            ' Divides actual use by how its period's weather and length compare
                            ' with a typical year. For example, actual 1000, shares 0.4 and 0.6,
                            ' 365 days, and 9000 of 10000 HDD give 0.4 + 0.54 = 0.94, so the
                            ' result is about 1064.
                            Dim hddMultiplier As Double = actualUsageAnnually / (percentBaseload * (numberOfDays / 365) + percentHeating * (totalActualHDDs / typicalHDDs) + percentCooling * (totalActualCDDs / typicalCDDs))

                            ' The actual totals here are the normalized actual split by share, and
                            ' the modeled totals are the simple model's total split the same way.
                            TotalResults = GetResults(WeatherRegression.ParameterMask.All, hddMultiplier, normalizedTotalForThisFuel)
                            BaseloadResults = GetResults(WeatherRegression.ParameterMask.BaseLoad, hddMultiplier * percentBaseload, normalizedTotalForThisFuel * percentBaseload)
                            HeatingResults = GetResults(WeatherRegression.ParameterMask.Heating, hddMultiplier * percentHeating, normalizedTotalForThisFuel * percentHeating)
                            CoolingResults = GetResults(WeatherRegression.ParameterMask.Cooling, hddMultiplier * percentCooling, normalizedTotalForThisFuel * percentCooling)

                            ' As in the detailed branch, only the three end-use bias flags decide
                            ' the result.
                            If BaseloadResults.MeetsBiasCriteria And HeatingResults.MeetsBiasCriteria And CoolingResults.MeetsBiasCriteria Then
                                CalibrationType = FuelCalibrationResults.CalibrationQualification.Simple
                            Else
                                AdditionalComments += "(Meets Simplified usage criteria but fails calibration)" + vbNewLine + vbNewLine
                            End If
                        Else
                            AdditionalComments += "(Doesn't meet Simplified usage criteria: " + SimpleBillList.Item2 + ")" + vbNewLine
                        End If
                    End If

                    ' Advice is added only for an uncalibrated fuel, one block per end use whose
                    ' bias check failed.
                    If CalibrationType = FuelCalibrationResults.CalibrationQualification.None Then
                        AdditionalComments += "First: Review all model inputs to check for errors." + vbNewLine

                        ' P0 shows the bias as a whole percent and N0 the error as a whole
                        ' quantity. The text says "High" when the model exceeds the actual.
                        If Not BaseloadResults.MeetsBiasCriteria Then
                            AdditionalComments += vbNewLine &
                                "Modeled baseload usage is " &
                                String.Format("{0:P0} ({1:N0} {2}) too {3}:", Math.Abs(BaseloadResults.BiasError), Math.Abs(BaseloadResults.AbsoluteError), EnergyUtil.FuelData(CType(actualUsageOfFuel.Commmodity, EnergyUtil.FuelType)).Unit, If(BaseloadResults.AbsoluteError > 0, "High", "Low")) + vbNewLine
                            ' The model uses none of this fuel where the bills show use.
                            If BaseloadResults.ModeledTotal = 0 AndAlso BaseloadResults.ActualTotal <> 0 Then
                                AdditionalComments += "  • Change the inputs to use this fuel!" + vbNewLine
                            End If
                            If actualUsageOfFuel.Commmodity = EnergyUtil.MeasuredUtility.Electric Then
                                If Proj.Hm.HmInputs.UseItemizedLightsAndAppliances Then
                                    AdditionalComments += "  • Review/edit the itemized Lights & Appliances" + vbNewLine
                                Else
                                    AdditionalComments += "  • Try adjusting the Lights & Appliances ""Miscellaneous Electric Use"" level" + vbNewLine
                                    AdditionalComments += "  • Itemize Lights & Appliances if needed" + vbNewLine
                                End If
                                AdditionalComments += "  • Adjust inputs for mechanical ventilation?" + vbNewLine
                            Else
                                AdditionalComments += "  • Check the modeled fuel types for applicances & DHW" + vbNewLine
                            End If
                            ' The first water heater's fuel is compared with the commodity by enum
                            ' value.
                            If Proj.Hm.HmInputs.DHWheaters(0).Fuel = actualUsageOfFuel.Commmodity Then
                                AdditionalComments += "  • Change the number of occupants in the home (impacts DHW usage)?" + vbNewLine
                                AdditionalComments += "  • Adjust the DHW energy factor?" + vbNewLine
                            End If
                        End If

                        If Not HeatingResults.MeetsBiasCriteria Then
                            AdditionalComments += vbNewLine &
                                "Modeled heating season usage is " &
                                String.Format("{0:P0} ({1:N0} {2}) too {3}:", Math.Abs(HeatingResults.BiasError), Math.Abs(HeatingResults.AbsoluteError), EnergyUtil.FuelData(CType(actualUsageOfFuel.Commmodity, EnergyUtil.FuelType)).Unit, If(HeatingResults.AbsoluteError > 0, "High", "Low")) + vbNewLine
                            If HeatingResults.ModeledTotal = 0 AndAlso HeatingResults.ActualTotal <> 0 Then
                                AdditionalComments += "  • Change the Heating System inputs to use this fuel!" + vbNewLine
                            End If
                            ' Heating advice is given only when the stored space-heating fuel for
                            ' this commodity is above zero.
                            If Proj.Hm.EnrgResults.SpaceFuel.GetSingleDictionary()(actualUsageOfFuel.Commmodity) > 0 Then
                                AdditionalComments += "  • Adjust the heating system setpoint temperature?" + vbNewLine
                                AdditionalComments += "  • Adjust the heating system efficiency?" + vbNewLine
                                AdditionalComments += "  • Adjust mechanical ventilation flow rate?" + vbNewLine
                                AdditionalComments += "  • Adjust inputs for natural infiltration?" + vbNewLine
                                AdditionalComments += "  • Adjust insulation quality for shell components?" + vbNewLine
                            End If
                            If actualUsageOfFuel.Commmodity = EnergyUtil.MeasuredUtility.Electric Then
                                AdditionalComments += "  • Adjust lighting usage (it is seasonally correlated)?" + vbNewLine
                            Else
                                AdditionalComments += "  • Review electricity usage (internal gains offset heating loads)" + vbNewLine
                            End If
                        End If

                        If Not CoolingResults.MeetsBiasCriteria Then
                            AdditionalComments += vbNewLine &
                                "Modeled cooling usage is " &
                                String.Format("{0:P0} ({1:N0} {2}) too {3}:", Math.Abs(CoolingResults.BiasError), Math.Abs(CoolingResults.AbsoluteError), EnergyUtil.FuelData(CType(actualUsageOfFuel.Commmodity, EnergyUtil.FuelType)).Unit, If(CoolingResults.AbsoluteError > 0, "High", "Low")) + vbNewLine
                            AdditionalComments += "  • Adjust the cooling system setpoint temperature?" + vbNewLine
                            AdditionalComments += "  • Adjust the cooling system efficiency?" + vbNewLine
                            AdditionalComments += "  • Adjust the external shading inputs for windows?" + vbNewLine
                            AdditionalComments += "  • Adjust insulation quality for shell components?" + vbNewLine
                        End If
                    End If

                    ' Records the regression period as the earliest start and latest end across
                    ' the bill data, along with both CVRMSE values and every total and error.
                    Proj.Hm.CalibrationResults.FuelCalibrationDetails.Add(New FuelCalibrationResults With {
                        .Commodity = CType(actualUsageOfFuel.Commmodity, EnergyUtil.MeasuredUtility),
                        .CalibrationQualificationType = CalibrationType,
                        .CalibrationMessages = AdditionalComments,
                        .RegressionBeginDate = actualUsageOfFuel.RegressionData.Min(Function(x) x.FromDate),
                        .RegressionEndDate = actualUsageOfFuel.RegressionData.Max(Function(x) x.ToDate),
                        .CalibrationWeatherRegressionCVRMSE = DetailedCVRMSE,
                        .ModelNormalRegressionCVRMSE = WeatherNormRegressionRequests.CVRMSE(SimpleModelParameters),
                        .WeatherNormalizedHeatingUsage = HeatingResults.ActualTotal,
                        .WeatherNormalizedCoolingUsage = CoolingResults.ActualTotal,
                        .WeatherNormalizedBaseloadUsage = BaseloadResults.ActualTotal,
                        .ModeledHeatingUsage = HeatingResults.ModeledTotal,
                        .ModeledCoolingUsage = CoolingResults.ModeledTotal,
                        .ModeledBaseloadUsage = BaseloadResults.ModeledTotal,
                        .TotalBiasError = TotalResults.BiasError,
                        .TotalAbsoluteError = TotalResults.AbsoluteError,
                        .BaseloadBiasError = BaseloadResults.BiasError,
                        .BaseloadAbsoluteError = BaseloadResults.AbsoluteError,
                        .HeatingBiasError = HeatingResults.BiasError,
                        .HeatingAbsoluteError = HeatingResults.AbsoluteError,
                        .CoolingBiasError = CoolingResults.BiasError,
                        .CoolingAbsoluteError = CoolingResults.AbsoluteError,
                        .NormalizedActualUsages = AdjustedActualUsageMonthlyFuelUse
                        })

                Else
                    ' Fewer than two usage entries, or none at all, is reported as missing
                    ' actuals. Otherwise the data existed but failed the temperature test, which
                    ' is reported as missing weather.
                    Dim message As String = If((actualUsageOfFuel Is Nothing OrElse actualUsageOfFuel.Usages.Count <= 1), "*** No ""Actuals"" data found for calibration!", "*** No regression data found for calibration! Check for missing weather data.")
                    Proj.Hm.CalibrationResults.FuelCalibrationDetails.Add(New FuelCalibrationResults With {.Commodity = CType(fuel, EnergyUtil.MeasuredUtility), .CalibrationQualificationType = FuelCalibrationResults.CalibrationQualification.None, .CalibrationMessages = message})
                End If

            End If
        Next

        ' Any uncalibrated fuel or any out-of-range input clears this flag, and each adds one line
        ' to the text.
        Dim passes As Boolean = True
        Dim failureMsg As String = ""
        'check if each fuel passes BPI-2400
        For Each result In Proj.Hm.CalibrationResults.FuelCalibrationDetails
            If result.CalibrationQualificationType = FuelCalibrationResults.CalibrationQualification.None Then
                passes = False
                ' A zero total error is taken as meaning no usage was entered, which covers the
                ' failure entries added with default errors.
                If result.TotalAbsoluteError = 0 Then
                    failureMsg += "• Enter actual usage quantities for " + DataAttributes.Utilities.GetEnumDescription(result.Commodity) + "." + vbNewLine

                Else
                    failureMsg += "• See " + DataAttributes.Utilities.GetEnumDescription(result.Commodity) + " details for recommended calibration actions." + vbNewLine
                End If
            End If
        Next

        'check inputs
        Dim Inputs = Proj.Hm.HmInputs
        'heating setpoint temp
        If Not ValueInRange(Inputs.HtgSetpoint.SetpointTemp, 58, 76) Then
            ' Both bounds are inclusive, so 58 and 76 pass.
            passes = False
            failureMsg += "• Heating thermostat setpoint must be between 58° F and 76° F" + vbNewLine
        End If
        'cooling setpoint temp
        If Not ValueInRange(Inputs.CoolingSetpoint.SetpointTemp, 68, 86) Then
            passes = False
            failureMsg += "• Cooling thermostat setpoint must be between 68° F and 86° F" + vbNewLine
        End If


        ' Heaters with fuel None or Missing are skipped. AFUE is stored as a percent, and the
        ' library value is used when the entered one is zero.
        For Each Heater In Inputs.SpaceHeaters
            If Not (Heater.Fuel = EnergyUtil.FuelType.None) And Not (Heater.Fuel = EnergyUtil.FuelType.Missing) Then
                Dim AFUE As Single = Heater.AFUE / 100
                If AFUE = 0 AndAlso Heater.LibraryInfo IsNot Nothing Then AFUE = Heater.LibraryInfo.AFUE / 100

                ' The heat-pump test takes precedence over distribution type. A stored 200 becomes
                ' 2.0 × 3.412 = 6.82 and passes; 180 gives 6.14 and fails.
                If Heater.Output.HPType = Heater_out.HeatPumpType.Air_Source Then 'space heating - heat pump
                    If AFUE * 3.412 < 6.5 Then
                        passes = False
                        failureMsg += "• Heat Pump HSPF should be at least 6.5" + vbNewLine
                    End If
                ElseIf Heater.Distribution.DistribType = HtrDistribution.DistributionType.Forced_Air Then 'space heating - forced air
                    ' 72 percent becomes 0.72 after the divide by 100 above.
                    If AFUE < 0.72 Then
                        passes = False
                        failureMsg += "• Forced-air furnace AFUE should be at least 72%" + vbNewLine
                    End If
                ElseIf Heater.Distribution.DistribType = HtrDistribution.DistributionType.Hydronic Then 'hot water / steam heat pump
                    If AFUE < 0.6 Then
                        passes = False
                        failureMsg += "• Hot water / steam boiler AFUE should be at least 60%" + vbNewLine
                    End If
                End If
            End If
        Next
        ' Direct-to-space cooling is tested against 8 and any other distribution against 9, both
        ' using PlantSEER.
        If Inputs.CoolingSys.IsPresent Then
            If (Inputs.CoolingSys.Distribution.DistribType = HtrDistribution.DistributionType.Direct_to_Space) Then
                If Inputs.CoolingSys.PlantSEER < 8 Then
                    passes = False
                    failureMsg += "• Room air conditioner EER should be >= 8.0" + vbNewLine
                End If
            Else
                If Inputs.CoolingSys.PlantSEER < 9 Then
                    passes = False
                    failureMsg += "• Central air conditioner SEER should be >= 9.0" + vbNewLine
                End If
            End If
        End If

        ' Every water heater is checked, with the default factor used when none is entered. Fuels
        ' not listed in the Select Case pass unchecked.
        For Each DHWheater In Inputs.DHWheaters
            Dim EnergyFactor As Single = DHWheater.EnergyFactor
            If EnergyFactor = 0 Then EnergyFactor = DHWheater.Output.EFDefault
            Select Case DHWheater.Fuel
                Case EnergyUtil.FuelType.Electric
                    If EnergyFactor < 0.86 Then
                        passes = False
                        failureMsg += "• Electric storage water heater EF should be >= 0.86" + vbNewLine
                    End If
                Case EnergyUtil.FuelType.Natural_Gas, EnergyUtil.FuelType.Propane
                    If EnergyFactor < 0.5 Then
                        passes = False
                        failureMsg += "• Gas-fired storage water heater EF should be >= 0.50" + vbNewLine
                    End If
                Case EnergyUtil.FuelType.Oil_No_1, EnergyUtil.FuelType.Oil_No_2
                    If EnergyFactor < 0.45 Then
                        passes = False
                        failureMsg += "• Oil-fired storage water heater EF should be >= 0.45" + vbNewLine
                    End If
            End Select
        Next
        'shell : check each window and wall
        For Each shellWindow As Sh_Window In Inputs.ShellComponents.Where(Function(x) x.ShellCateg = ShellComponentList.ShellCategory.Window)
            ' Only windows with a certified U-factor above zero and single-layer glass in the
            ' library are tested. The threshold depends on FrameID.
            If shellWindow.CertifiedUValue > 0 AndAlso shellWindow.LookupLibraryValue(shellWindow.GlassID, "WindowGlass", "Layers") = 1 Then
                Select Case shellWindow.FrameID
                    Case 1, 2
                        If shellWindow.CertifiedUValue > 0.833 Then
                            passes = False
                            failureMsg += "• U-factor of Single-pane window, metal frame must be <= 0.833" + vbNewLine
                        End If
                    Case 4
                        If shellWindow.CertifiedUValue > 0.714 Then
                            passes = False
                            failureMsg += "• U-factor of Single-pane window, wood frame must be <= 0.714" + vbNewLine
                        End If
                    Case Else
                        If shellWindow.CertifiedUValue > 0.833 Then
                            passes = False
                            failureMsg += "• U-factor of Single-pane window must be <= 0.833" + vbNewLine
                        End If
                End Select
            End If
        Next

        ' Only the listed wall types are tested; any other above-grade wall type passes.
        For Each shellWall As Sh_AboveWall In Inputs.ShellComponents.Where(Function(x) x.CompTypeID = ShellComponent.ShellCompType.Above_grade_Wall)
            Select Case shellWall.WallType
                Case Sh_AboveWall.AboveWallType.Single_Stud, Sh_AboveWall.AboveWallType.Strapped_Stud, Sh_AboveWall.AboveWallType.Double_Wall, Sh_AboveWall.AboveWallType.Standoff
                    ' Wood-frame walls: 4.5045 is 1 / 0.222, so only an uninsulated one fails this
                    ' R test, as the message says.
                    If shellWall.TotalR < 4.504504504504505 Then
                        passes = False
                        failureMsg += "• U-factor of uninsulated wood - frame wall must be <= 0.222" + vbNewLine
                    End If
                Case Sh_AboveWall.AboveWallType.Masonry
                    ' R below 4 is the same as U above 1/4, matching the 0.250 in the message.
                    If shellWall.TotalR < 4 Then
                        passes = False
                        failureMsg += "• U-factor of masonry wall must be <= 0.250" + vbNewLine
                    End If
            End Select

        Next

        ' The pass flag and text are written once, after every check has run.
        Proj.Hm.CalibrationResults.PassesBPI2400 = passes
        Proj.Hm.CalibrationResults.FailureMessages = failureMsg
    End Sub
    ''' <summary>
    ''' Both bounds are inclusive and an omitted bound is ignored. For example, with a maximum of
    ''' 76, the value 76 passes and 76.5 fails.
    ''' </summary>
    Private Function ValueInRange(value As Double, Optional minimum As Double? = Nothing, Optional maximum As Double? = Nothing) As Boolean

        If (minimum.HasValue AndAlso value < minimum) OrElse (maximum.HasValue AndAlso value > maximum) Then
            Return False
        End If
        Return True
    End Function

End Class
