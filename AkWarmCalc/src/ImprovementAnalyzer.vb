' Ranks the energy improvements available for a home using a greedy, cumulative benefit-cost
' analysis, then totals the results. AnalyzeImprovements first builds the candidate list from the
' home's inputs in IdentifyImprovements. EvaluateImprovements then works on a clone of the home:
' it records the as-is cost, CO2 and rating, and repeatedly applies the unimplemented candidate
' with the highest BC ratio, recalculating and re-rating after each one. OptimizeLevels picks the
' best level for shell and heater-replacement candidates against the current calculation, and runs
' again when space-heating cost shifts by more than 20%. SummaryTotals reads the base fields,
' ImprovedCalc, CostEffectiveCalc and the ranked list, so it needs a completed analysis first.
Imports AkWarmEnergyLibrary
Imports AkWarmEnergyLibraryEntities

Public Class ImprovementAnalyzer
    ''' <summary>
    ''' Used only to look up the reference city's improvement cost level.
    ''' </summary>
    Dim mEnergyLibrary As EnergyLibrary = EnergyUtil.EnergyLibrary()
    ''' <summary>
    ''' Raised synchronously on the calling thread. During evaluation the value stays between 1 and
    ''' 99, and 100 is raised only when a run finishes without error or cancellation.
    ''' </summary>
    Public Event CalcProgress(ByVal PercentDone As Integer)
    ''' <summary>
    ''' Carries the full exception text. After it is raised the run stops and no 100% progress event
    ''' follows.
    ''' </summary>
    Public Event CalcError(ByVal message As String)

    Private mHome As HomeInputs
    ''' <summary>
    ''' These as-is values are set by EvaluateImprovements and used as starting points in
    ''' SummaryTotals.
    ''' </summary>
    Private mBaseEnergyCost As Single
    Private mBaseCO2 As Single
    Private mBaseRatingPoints As Single
    Private mBaseRatingStars As Single

    ''' <summary>
    ''' Polled after each candidate evaluation. Because CalcProgress handlers run inside that loop,
    ''' a handler may call CancelCalc to stop the run.
    ''' </summary>
    Private mCancelCalc As Boolean = False
    ''' <summary>
    ''' Rebuilt on every analysis. After a completed run it also holds the as-is row at index 0.
    ''' </summary>
    Private mImprovements As List(Of Improvement)

    Public Property Home As HomeInputs
        Get
            Return mHome
        End Get
        Set(value As HomeInputs)
            mHome = value
        End Set
    End Property

    ''' <summary>
    ''' Only sets a flag. The run stops at its next check, leaving the list partly ranked,
    ''' ImprovedCalc not updated and the as-is row not inserted.
    ''' </summary>
    Public Sub CancelCalc()
        mCancelCalc = True
    End Sub

    ''' <summary>
    ''' Perform analysis of improvements on Home
    ''' </summary>
    ''' <remarks>Monitor CalcProgress event for progress information. Monitor CalcError event for errors.
    ''' Inspect Improvements property to get results.</remarks>
    Public Sub AnalyzeImprovements()

        Dim ErrMsg As String

        ' Cleared so that a cancel from an earlier run does not stop this one at once.
        mCancelCalc = False

        RaiseEvent CalcProgress(0)

        Try
            'All steps below must be performed in this order to get accurate results

            'Identify improvements in home
            Call IdentifyImprovements()

            'Ordering and iterations (depends on cost-effectiveness):
            'Order of implementation - the improvement with the highest BC ratio first,
            '   evaluating BC ratio based on implementation after all improvements that came before.
            Call EvaluateImprovements()

            ' A cancelled run returns here without sorting and without the final progress event.
            If mCancelCalc Then
                Exit Sub
            End If

            'Sort ranked improvements above unranked ones
            Improvements.Sort()

        Catch ex As Exception
            ' Any exception is turned into a CalcError event and is not rethrown, so callers must
            ' watch the event rather than catch.
            ErrMsg = "Error analyzing improvements:" + ex.ToString()
            RaiseEvent CalcError(ErrMsg)
            Exit Sub
        End Try
        RaiseEvent CalcProgress(100)
    End Sub

    Public ReadOnly Property Improvements As List(Of Improvement)
        Get
            Return mImprovements
        End Get
    End Property


    ''' <summary>
    ''' Get summary totals for the selected improvements
    ''' </summary>
    Public Function SummaryTotals(Optional ByVal OnlyCostEffective As Boolean = False) As ImprovementTotals


        Dim Totals As New ImprovementTotals
        Dim improveList As List(Of Improvement)

        ' With OnlyCostEffective, only entries flagged IsCostEffective are totalled, and fuel
        ' quantities come from CostEffectiveCalc instead of ImprovedCalc.
        If OnlyCostEffective Then
            improveList = Improvements.FindAll(Function(x) x.IsCostEffective)
        Else
            improveList = Improvements
        End If

        With Totals
            .BreakEvenCost = 0
            ' Starting from the as-is values means an empty list returns the base home unchanged,
            ' with zero savings and a BC ratio of 0.
            .CO2 = mBaseCO2
            .CO2reduction = 0
            .EnergyCost = mBaseEnergyCost
            .InstallCost = 0
            .MaintCostPV = 0
            .MaintSavingsAnnual = 0
            .RatingPoints = mBaseRatingPoints
            .RatingPtIncrease = 0
            .RatingStars = mBaseRatingStars
            .RatingStepIncrease = 0
            .SavingsAnnual = 0
            .SavingsPV = 0
            ' Savings and cost fields accumulate. CO2, energy cost, rating points and stars are
            ' overwritten instead, so they end as the values of the last entry in list order.
            For Each imp As Improvement In improveList
                .BreakEvenCost += imp.BreakEvenCost
                .CO2 = imp.CO2
                .CO2reduction += imp.CO2savings
                .EnergyCost = imp.EnergyCost
                .InstallCost += imp.Costs.Installed
                .MaintCostPV += imp.Costs.MaintPV
                .MaintSavingsAnnual += imp.Costs.MaintAnnual
                .RatingPoints = imp.RatingPoints
                .RatingPtIncrease += imp.RatingPtIncrease
                .RatingStars = imp.RatingStars
                ' Counts half-star steps from the as-is home. For example, 3.0 stars rising to 4.5
                ' gives (4.5 - 3.0) / 0.5 = 3.
                .RatingStepIncrease = CInt((.RatingStars - mBaseRatingStars) / 0.5)
                .SavingsAnnual += imp.SavingsAnnual
                .SavingsPV += imp.SavingsPV
            Next

            ' Example: SavingsPV 12000, MaintCostPV 2000 and InstallCost 5000 give (12000 - 2000)
            ' / 5000 = 2.0. With no install cost but nonzero savings the ratio is set to 999999,
            ' and with neither it is 0.
            If .InstallCost <> 0 Then
                .BCratio = (.SavingsPV - .MaintCostPV) / .InstallCost
            ElseIf .SavingsPV <> 0 Then
                .BCratio = 999999
            Else
                .BCratio = 0
            End If

            If OnlyCostEffective Then
                ' Both calculations are assigned only by EvaluateImprovements, so this needs a
                ' finished analysis.
                .AnnualQuantityFuel.LoadFromDictionary(CostEffectiveCalc.TotalFuel)
            Else
                .AnnualQuantityFuel.LoadFromDictionary(ImprovedCalc.TotalFuel)
            End If

        End With

        Return Totals
    End Function

    ''' <summary>
    ''' The final cumulative calculation with every ranked improvement applied. It is assigned only
    ''' when evaluation completes.
    ''' </summary>
    Dim _ImprovedCalc As EnergyCalc
    Public ReadOnly Property ImprovedCalc As EnergyCalc
        Get
            Return _ImprovedCalc
        End Get
    End Property

    ''' <summary>
    ''' A snapshot taken just before the first selected improvement that is not cost-effective. When
    ''' there is none, it is the same object as ImprovedCalc.
    ''' </summary>
    Dim _CostEffectiveCalc As EnergyCalc
    Public ReadOnly Property CostEffectiveCalc As EnergyCalc
        Get
            Return _CostEffectiveCalc
        End Get
    End Property

    ''' <summary>
    ''' Each candidate is built from the home's own input object. The reference city's cost level
    ''' and the rating year are passed wherever the constructor takes them.
    ''' </summary>
    Private Sub IdentifyImprovements()

        mImprovements = New List(Of Improvement)

        'Get department-wide cost level for this home's reference city
        Dim costLevel As Short = mEnergyLibrary.GetEnergyLibraryObject(Of City)(mHome.ReferenceCity).ImprovementCostLevel

        'Add all shell improvements to list
        For Each component As ShellComponent In mHome.ShellComponents
            ' Shell, water-heater, ventilation and new-heater candidates are tested with
            ' NoneOrMissing on their IDs. Air sealing, setpoint and heater upgrades are tested
            ' against a zero ID.
            If Not NoneOrMissing(component.ShellImprovement.ImproveID) Then
                mImprovements.Add(New Improvement(component, costLevel, mHome.RatingDateTime.Year))
            End If
        Next

        'Add dhw improvement, if any
        If Not NoneOrMissing(mHome.DHWheaters(0).ImprovementNew.ImproveID) Then
            ' Only the first entry in DHWheaters is examined.
            mImprovements.Add(New Improvement(mHome.DHWheaters(0), costLevel, mHome.RatingDateTime.Year))
        End If

        'add impovement for installing or improving air sealing, if any
        If mHome.AirImprovement.ImproveID <> 0 Then
            ' Air sealing passes its reduction and cost directly, instead of the cost level and
            ' year.
            mImprovements.Add(New Improvement(Improvement.ImproveCategory.Air_Tightening, mHome.AirImprovement, mHome.AirReduction, mHome.AirCost))
        End If

        'Add improvement for setpoint set back / improve, if any
        If mHome.HtgSetpoint.ImpTherm.ImproveID <> 0 Then
            mImprovements.Add(New Improvement(mHome.HtgSetpoint, costLevel, mHome.RatingDateTime.Year))
        End If

        'Add improvement for mechanical ventilation, if any
        If Not NoneOrMissing(mHome.VentilationSys.VentImprovement.ImproveID) Then
            ' Ventilation passes zeros in the two positions where air sealing passes reduction and
            ' cost.
            mImprovements.Add(New Improvement(Improvement.ImproveCategory.Ventilation, mHome.VentilationSys.VentImprovement,
                                                 0, 0, costLevel, mHome.RatingDateTime.Year))
        End If

        'add improvements for main and seondary heaters, if any
        Dim htr As Heater
        Dim Upgrader As HtrUpgradeDevice

        ' Steps through the HeaterUsage values from Primary to Secondary inclusive, checking each
        ' usage once.
        For usage As SpaceHeaterList.HeaterUsage = SpaceHeaterList.HeaterUsage.Primary To SpaceHeaterList.HeaterUsage.Secondary
            htr = mHome.SpaceHeaters(usage)

            ' A new system yields at most one candidate. Upgrading an existing heater can yield
            ' one candidate per possible upgrade device with a nonzero ID.
            If htr.ImproveType = Heater.HtrImproveType.New_System Then
                If Not NoneOrMissing(htr.ImprovementNew.ImproveID) Then
                    mImprovements.Add(New Improvement(htr, usage, costLevel, mHome.RatingDateTime.Year))
                End If

            ElseIf htr.ImproveType = Heater.HtrImproveType.Uprade_Existing Then
                For Each resType As Heater.UpgradeInfo In htr.PossibleHeaterUpradeDevices()
                    Upgrader = htr.UpgradeDeviceFromType(resType.UpgradeType)

                    If Upgrader.ImprovementInfo.ImproveID <> 0 Then
                        mImprovements.Add(New Improvement(Upgrader, usage, costLevel, mHome.RatingDateTime.Year))
                    End If
                Next
            End If
        Next

        'Add all replacement light/appliance improvements to list
        For ApplIndex As Integer = 0 To mHome.LightsAndAppliances.Count - 1
            Dim Appl As LightOrAppliancePrePost
            Appl = mHome.LightsAndAppliances(ApplIndex)
            If Appl.Available Then
                ' Lights and appliances are filtered by Available and passed with their list
                ' index.
                mImprovements.Add(New Improvement(Appl, ApplIndex))
            End If
        Next

        'Add repair measures to list
        For Each rm As MiscImpRec In mHome.RepairMeasures
            ' Repair measures are added with no ID or availability test.
            mImprovements.Add(New Improvement(rm))
        Next

        'Add renewable production to list
        For RenProdIndex As Integer = 0 To mHome.RenewableProduction.Count - 1
            Dim RenProd As RenewableProduction = mHome.RenewableProduction(RenProdIndex)
            ' Renewable production is filtered by Available and carries its list index, like
            ' lights and appliances.
            If RenProd.Available() Then
                mImprovements.Add(New Improvement(RenProd, RenProdIndex))
            End If
        Next

    End Sub


    ''' <summary>
    ''' Besides ranking, this sets the base fields, ImprovedCalc and CostEffectiveCalc, and adds the
    ''' as-is row. SummaryTotals depends on all of these.
    ''' </summary>
    Private Sub EvaluateImprovements()

        ' The progress estimate is n^2/2 + n, while n candidates actually need n + (n-1) + ... + 1
        ' evaluations. For example, n = 4 estimates 12 against 10 real evaluations, so progress
        ' peaks near 83 before the final 100. When n = 0 the loop never divides.
        Dim impCount As Integer
        'Need to evaluate at the beginning with no improvements plus after each one
        '(Oh for a FOR EACH construct that would handle a mix of items to be removed and new items being added... sigh)
        impCount = CInt(System.Math.Pow(Improvements.Count, 2) / 2 + Improvements.Count)
        Dim progressCount As Integer = 0
        Dim rank As Integer = 0
        ' Working on a clone lets improvements be applied cumulatively without changing mHome.
        Dim improvedHome As HomeInputs = CType(mHome.Clone(), HomeInputs)
        Dim baseECalc As New EnergyCalc
        ' This as-is calculation is the same object that is recalculated after each applied
        ' improvement and finally becomes ImprovedCalc.
        baseECalc.Calculate(improvedHome, False, False, False, False, False)

        'get design heating load so we can use it with the improved home
        Dim designHeatLoss As Single = baseECalc.DesignSpaceHeatingLoad.TotalPrimaryHeatingSysLoad +
                baseECalc.DesignSpaceHeatingLoad.GarageHeatingSysLoad

        'Do first rating of the home
        Dim bees As New BEESrating()
        ' The as-is BEES rating. ratingPoints then tracks the previous step's score, so each point
        ' increase is relative to the improvement ranked before it.
        bees.Rate(improvedHome, False)
        Dim ratingPoints As Single = bees.RatingPoints

        ' Captured from the unimproved clone before any improvement is applied.
        mBaseEnergyCost = baseECalc.TotalCost.Sum
        mBaseCO2 = baseECalc.CO2lbs
        mBaseRatingPoints = ratingPoints
        mBaseRatingStars = bees.RatingStars

        ' The reference space-heating cost, used below to decide when levels need re-optimizing.
        Dim spaceHtCostBase As Single = baseECalc.CostForEndUse(EnergyCalc.EndUses.Space_Heating)

        ' Levels are chosen against the as-is home before any candidate is scored.
        OptimizeLevels(baseECalc)

        Dim ceCaptured As Boolean = False
        _CostEffectiveCalc = Nothing

        ' Each pass rescores every remaining candidate against the current cumulative calculation
        ' and implements the highest BC ratio. Ranks therefore run 1, 2, 3 in order of selection.
        Do While Improvements.FindAll(Function(it) Not it.Implemented).Count > 0
            Dim bestImprovement As Improvement
            Dim improvementScore As Single
            Dim highScore As Single = Single.MinValue
            Dim percentDone As Integer

            bestImprovement = Nothing

            For Each candidate As Improvement In Improvements.FindAll(Function(it) Not it.Implemented)
                Select Case mHome.RatingType
                    Case HomeInputs.RateType.BEopt,
                    HomeInputs.RateType.ANSI_RESNET_ICC_301_2014,
                    HomeInputs.RateType.US_DOE_Zero_Energy_Ready_Home

                        candidate.CalcSavings(baseECalc)
                    Case Else

                        candidate.CalcSavings(baseECalc)
                End Select
                ' Strict greater-than keeps the earliest candidate in list order when BC ratios
                ' tie.
                If candidate.BCratio > highScore Then
                    highScore = candidate.BCratio
                    bestImprovement = candidate
                End If

                progressCount += 1
                ' Clamped to 1..99 so that 0 and 100 mark only the start and end of the whole run.
                percentDone = CType(progressCount * 100 / impCount, Integer)
                If percentDone = 0 Then percentDone = 1
                If percentDone > 99 Then percentDone = 99
                RaiseEvent CalcProgress(percentDone)
                If mCancelCalc Then
                    Exit Sub
                End If
            Next

            'apply improvement with highest BC ratio to the improved home and then to base energy calc object
            bestImprovement.Implemented = True
            rank += 1
            bestImprovement.Rank = rank

            'Capture the energy calc before the first improvement that isn't cost effective
            If bestImprovement.IsCostEffective = False And ceCaptured = False Then
                ' Capture happens once, before this improvement is applied. CostEffectiveCalc
                ' therefore holds only earlier selections, each of which was cost-effective when
                ' chosen.
                _CostEffectiveCalc = DirectCast(baseECalc.Clone, EnergyCalc)
                ceCaptured = True
            End If
            ' The chosen candidate's SpaceHtCost is read before the home changes and is compared
            ' with the reference below.
            Dim spcHtCostBefore As Single = bestImprovement.SpaceHtCost
            ' Applied to the clone, so later candidates are judged with this improvement already
            ' in place.
            improvedHome.ApplyImprovement(bestImprovement)

            'rate the improved home to get score for subsequent improvements
            bees.Rate(improvedHome, True, True)
            ' Re-rating after each step makes the point and star results cumulative.
            bestImprovement.RatingPoints = bees.RatingPoints
            bestImprovement.RatingPtIncrease = bestImprovement.RatingPoints - ratingPoints
            bestImprovement.RatingStars = bees.RatingStars
            ratingPoints = bees.RatingPoints

            ' Recalculated so the next pass scores the remaining candidates against the home with
            ' this improvement included.
            baseECalc.Calculate(improvedHome, False, False, True)
            ' Re-optimizes only when the cost moves more than 20% from the reference. A reference
            ' of 2000 with 1500 gives 0.25 and fires; 1700 gives 0.15 and does not. The reference
            ' resets only when this fires, and a zero reference skips the test, avoiding division
            ' by zero.
            If spaceHtCostBase > 0 AndAlso
                Math.Abs((spaceHtCostBase - spcHtCostBefore) / spaceHtCostBase) > 0.2F Then
                spaceHtCostBase = spcHtCostBefore
                OptimizeLevels(baseECalc)
            End If

        Loop

        _ImprovedCalc = baseECalc
        If CostEffectiveCalc Is Nothing Then
            _CostEffectiveCalc = baseECalc
        End If

        'Insert first column "as is" results
        Dim BaseInputs As New MiscImpRec
        ' The as-is row carries only the base rating and the unimproved design heat loss. It is
        ' inserted after ranking, so it is never scored.
        BaseInputs.Description = "As-Is Home (before any improvements)"
        Dim BaseResults As New Improvement(BaseInputs)
        With BaseResults
            .RatingPoints = mBaseRatingPoints
            .RatingStars = mBaseRatingStars
            .DesignHeatLoss = designHeatLoss
        End With
        mImprovements.Insert(0, BaseResults)

    End Sub

    ''' <summary>
    ''' Optimize improvement levels for shell improvements and space heating replacements
    ''' </summary>
    ''' <param name="baseECalc">Energy calculation of the home as improved so far</param>
    Private Sub OptimizeLevels(ByVal baseECalc As EnergyCalc)
        Dim netSavings As Single
        Dim highSavings As Single
        ' Only shell and heater-replacement candidates are touched. Each allowed level is selected
        ' in turn on the library object and scored against baseECalc, and the level with the
        ' highest net savings is left selected.
        For Each imp As Improvement In Improvements.FindAll(Function(it) Not it.Implemented)
            Select Case imp.ImproveCat
                Case Improvement.ImproveCategory.Shell

                    Dim bestLevel As ShellImprovementLevel = Nothing
                    highSavings = Single.MinValue
                    Dim shellImp As ShellImprovement = CType(imp.EnergyLibObject, ShellImprovement)
                    For Each level As ShellImprovementLevel In shellImp.Levels
                        If Not imp.Inputs.ExcludedLevels.Contains(level.ID) Then
                            shellImp.SelectedLevel = level
                            Select Case mHome.RatingType
                                Case HomeInputs.RateType.BEopt,
                                HomeInputs.RateType.ANSI_RESNET_ICC_301_2014,
                                    HomeInputs.RateType.US_DOE_Zero_Energy_Ready_Home

                                    imp.CalcSavings(baseECalc)
                                Case Else
                                    imp.CalcSavings(baseECalc)
                            End Select
                            ' Net savings are SavingsPV minus installed cost minus maintenance PV.
                            ' Level A with 8000, 3000 and 500 nets 4500, and level B with 10000,
                            ' 5000 and 400 nets 4600, so B is kept.
                            netSavings = imp.SavingsPV - imp.EnergyLibObject.Costs.Installed -
                                         imp.EnergyLibObject.Costs.MaintPV
                            ' Using >= means a later level wins a tie, and any first allowed level
                            ' beats Single.MinValue.
                            If netSavings >= highSavings Then
                                highSavings = netSavings
                                bestLevel = level
                            End If
                        End If
                    Next
                    ' If every level is excluded, bestLevel stays Nothing, and Nothing is what
                    ' gets selected.
                    shellImp.SelectedLevel = bestLevel

                Case Improvement.ImproveCategory.Space_Heating_Replacement
                    Dim bestLevel As HeaterReplacementLevel = Nothing
                    highSavings = Single.MinValue
                    Dim habImp As HeaterReplacement = CType(imp.EnergyLibObject, HeaterReplacement)

                    For Each level As HeaterReplacementLevel In habImp.Levels
                        If Not imp.Inputs.ExcludedLevels.Contains(level.ID) Then
                            habImp.SelectedLevel = level

                            Select Case mHome.RatingType
                                Case HomeInputs.RateType.BEopt,
                                    HomeInputs.RateType.ANSI_RESNET_ICC_301_2014,
                                    HomeInputs.RateType.US_DOE_Zero_Energy_Ready_Home

                                    imp.CalcSavings(baseECalc)
                                Case Else
                                    imp.CalcSavings(baseECalc)
                            End Select

                            netSavings = imp.SavingsPV - imp.EnergyLibObject.Costs.Installed -
                                         imp.EnergyLibObject.Costs.MaintPV
                            If netSavings >= highSavings Then
                                highSavings = netSavings
                                bestLevel = level
                            End If
                        End If
                    Next
                    ' Same rule as for shell levels: the best allowed level is kept, or Nothing
                    ' when all levels are excluded.
                    habImp.SelectedLevel = bestLevel

            End Select
        Next

    End Sub


End Class
