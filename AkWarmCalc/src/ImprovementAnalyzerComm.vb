' Ranks a building's available improvements with a greedy benefit/cost loop and records the result
' of each pick. Calculate works on a clone of the base calculation. On each pass it tries every
' remaining improvement in turn, applies the one with the highest ratio of present-value energy
' savings less maintenance to install cost, and logs an ImprovementItemResults for it. The first
' time the best ratio rounds below 1, it keeps a snapshot as the cost-effective state.
' SummaryTotals and ImprovementTotals then add up that ordered list, and ImprovementResultsComm
' holds totals and items and can copy user-entered notes onto them.
Imports AkWarmEnergyLibraryEntities
<Serializable()>
Public Class ImprovementAnalyzerComm

  Public Const BC_ROUNDING_DIGITS As Integer = 2

  Private _BaseCalc As EnergyCalcComm
  ''' <summary>
  ''' Working copy that collects every chosen improvement; each Calculate call rebuilds it from
  ''' _BaseCalc, so the base keeps the pre-improvement values.
  ''' </summary>
  Private _ImprovedCalc As EnergyCalcComm
  ''' <summary>
  ''' Stays Nothing until Calculate runs; it then holds only the improvements whose rounded ratio
  ''' was at least 1.
  ''' </summary>
  Private _CostEffectiveCalc As EnergyCalcComm
  ''' <summary>
  ''' Items are in the order they were picked, and each one's savings are measured against the state
  ''' left by the picks before it.
  ''' </summary>
  Private _Improvements As New ImprovementItemResultsList


  Public Sub New(ByVal eCalc As EnergyCalcComm)
    _BaseCalc = eCalc
  End Sub

  Public ReadOnly Property ImprovedCalc As EnergyCalcComm
    Get
      Return _ImprovedCalc
    End Get
  End Property

  Public ReadOnly Property CostEffectiveCalc As EnergyCalcComm
    Get
      Return _CostEffectiveCalc
    End Get
  End Property

  Public ReadOnly Property Improvements As ImprovementItemResultsList
    Get
      Return _Improvements
    End Get
  End Property

  Public Sub Calculate()

    _ImprovedCalc = _BaseCalc.CloneNoImages
    Improvements.Clear()
    _CostEffectiveCalc = Nothing

    Dim bldg As BuildingInputs = _ImprovedCalc.Building
    ' Every cost lookup below uses this level from the building's reference city.
    Dim CityCostLevel As Integer = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.City)(bldg.ReferenceCity).ImprovementCostLevel.Value
    Dim impList As List(Of IImprovement) = MakeImprovementList(bldg)
    ' Before any ranking, each improvement picks its efficiency level against the unimproved
    ' building.
    OptimizeEfficiencyLevels(impList, CityCostLevel)
    ' This is the baseline for the 20% space-heating drop that triggers re-optimization further
    ' down.
    Dim PriorSpaceHeatCost As Single = _ImprovedCalc.FuelSummary.AnnualEnergyCost(EnergyCalcComm.EndUses.Space_Heating)
    Dim PickTopBC As Boolean = True

    ' Each pass removes exactly one improvement, so the loop runs once per available improvement
    ' and does about N(N+1)/2 recalculations in all.
    While (impList.Count > 0)
      Dim TopBC As Single = Single.MinValue
      Dim TopBCimp As IImprovement = Nothing
      ' These values are taken before the trials so that every candidate is compared to the same
      ' state; costPV is indexed by life in years.
      Dim costPV As Single() = _ImprovedCalc.FuelSummary.PVallLives
      Dim energyCost As Single = _ImprovedCalc.FuelSummary.AnnualEnergyCost
      Dim energyUse As Single = _ImprovedCalc.FuelSummary.AnnualSiteFuelUseMMBtu
      Dim CO2 As Single = _ImprovedCalc.FuelSummary.CO2lbs
      For Each Imp As IImprovement In impList
        Imp.Applied = True
        _ImprovedCalc.Calculate()
        Dim InstallCost As Single = Imp.InitialCost(CityCostLevel)
        Dim LifeEfficiency As Integer = Imp.Life
        Dim BC As Single
        ' A zero or negative cost gives 9999.9, so such measures rank first. Example:
        ' costPV(20)=50000, trial PV(20)=45000, maintenance 100 with PV factor 15 gives
        ' (5000-1500)/2000 = 1.75.
        If InstallCost > 0 Then
          BC = (costPV(LifeEfficiency) - _ImprovedCalc.FuelSummary.PV(LifeEfficiency) -
                (Imp.MaintenanceCost(cityCostLevel) * EnergyUtil.MaintenancePVfactor(LifeEfficiency, bldg.AuditDateTime.Year))) /
                InstallCost
        Else
          BC = 9999.9!
        End If
        If BC > TopBC Then
          TopBCimp = Imp
          TopBC = BC
        End If
        ' The candidate is unapplied so the next one is tried alone on top of the improvements
        ' already kept.
        Imp.Applied = False
      Next
      ' A ratio of 0.996 rounds to 1.00 and still counts, while 0.994 triggers this. The
      ' recalculation drops the last trial candidate, which is still in the results, so the
      ' snapshot holds only picks made before this one.
      If PickTopBC And Math.Round(TopBC, 2) < 1 Then
        PickTopBC = False
        _ImprovedCalc.Calculate()
        _CostEffectiveCalc = _ImprovedCalc.Clone
      End If
      ' Applying the winner and recalculating makes it part of the baseline for the next pass.
      TopBCimp.Applied = True
      _ImprovedCalc.Calculate()
      Dim Iir As New ImprovementItemResults
      With Iir
        Dim InstallCost As Single = TopBCimp.InitialCost(cityCostLevel)
        Dim LifeEffective As Integer = TopBCimp.Life
        With Iir
          .Description = TopBCimp.Description
          .DescriptionFile = TopBCimp.DescriptionFile
          .ImproveCat = TopBCimp.Category
          .ImproveSubCat = TopBCimp.SubCategory
          .ExistingSysDescription = TopBCimp.ExistingSysDescription
          .ImproveID = TopBCimp.ImproveID
          .OptimalID = TopBCimp.OptimalID
          .Location = TopBCimp.Location
          .Note = TopBCimp.Note
          .SelectedBoilerplate = TopBCimp.SelectedBoilerplate

          .BCratio = TopBC
          .InstallCost = InstallCost
          .EnergyCost = _ImprovedCalc.FuelSummary.AnnualEnergyCost
          .MaintSavingsAnnual = -1 * TopBCimp.MaintenanceCost(cityCostLevel)
          .MaintCostPV = TopBCimp.MaintenanceCost(cityCostLevel) * EnergyUtil.MaintenancePVfactor(LifeEffective, bldg.AuditDateTime.Year)
          ' These savings are incremental, measured from the state before this pick and not from
          ' the original building.
          .SavingsAnnual = energyCost - .EnergyCost
          .SavingsPV = costPV(LifeEffective) - _ImprovedCalc.FuelSummary.PV(LifeEffective)
          .EnergySavingsAnnual = energyUse - _ImprovedCalc.FuelSummary.AnnualSiteFuelUseMMBtu
          .CO2 = _ImprovedCalc.FuelSummary.CO2lbs
          .CO2savings = CO2 - .CO2
          .Life = LifeEffective
        End With
      End With
      Improvements.Add(Iir)
      impList.Remove(TopBCimp)
      Dim spaceHeatCost As Single = _ImprovedCalc.FuelSummary.AnnualEnergyCost(EnergyCalcComm.EndUses.Space_Heating)
      ' Example: a space-heating cost going from 1000 to 780 gives 0.78, so the remaining
      ' improvements are re-optimized and 780 becomes the new baseline.
      If (spaceHeatCost / PriorSpaceHeatCost) <= 0.8! Then
        PriorSpaceHeatCost = spaceHeatCost
        OptimizeEfficiencyLevels(impList, cityCostLevel)
      End If
    End While

    ' If no pick fell below 1, or the list was empty, the cost-effective state is the same as the
    ' fully improved one.
    If _CostEffectiveCalc Is Nothing Then _CostEffectiveCalc = _ImprovedCalc.Clone

  End Sub

  ''' <summary>
  ''' Only improvements that report Available are collected, in the order of spaces, air leakage,
  ''' ventilation, HVAC, shell, electrical retrofits, drying, cooking and other loads.
  ''' </summary>
  Private Function MakeImprovementList(ByVal bldg As BuildingInputs) As List(Of IImprovement)
    Dim improvement As New List(Of IImprovement)
    For Each Spc As BldgSpace In bldg.BldgSpaceList
      AddImp(Spc, improvement)
    Next
    AddImp(bldg.AirLeakageInfo, improvement)
    AddImp(bldg.VentSysPrePost, improvement)
    AddImp(bldg.HVACsystemExistingProposed, improvement)
    For Each Shell As ShellComponent In bldg.ShellComponents
      AddImp(Shell, improvement)
    Next
    For Each l As AkWarmLoad In bldg.ElectricalLoads
      AddImp(l.ControlsRetrofitImprovement, improvement)
      AddImp(l.PowerRetrofitImprovement, improvement)
      AddImp(l.CombinedRetrofitImprovement, improvement)
    Next
    AddImp(bldg.ClothesDryingPrePost, improvement)
    AddImp(bldg.CookingPrePost, improvement)
    For Each Othr As GenericLoadPrePost In bldg.OtherGenericLoads
      AddImp(Othr, improvement)
    Next
    Return improvement
  End Function

  Private Sub AddImp(ByVal improvement As IImprovement, ByVal impList As List(Of IImprovement))
    If improvement.Available Then impList.Add(improvement)
  End Sub

  ''' <summary>
  ''' Each improvement picks its level against the current improved calculation; the final Calculate
  ''' makes the results reflect those choices.
  ''' </summary>
  Private Sub OptimizeEfficiencyLevels(ByVal impList As List(Of IImprovement), ByVal cityCostLevel As Integer)
    For Each imp As IImprovement In impList
      imp.OptimizeEfficiencyLevel(_ImprovedCalc, cityCostLevel)
    Next
    _ImprovedCalc.Calculate()
  End Sub

  ''' <summary>
  ''' Calculate must run first, because this reads CostEffectiveCalc or ImprovedCalc. The CO2 and
  ''' EnergyCost values start from the base and are overwritten by each item, since items store the
  ''' state after their own pick.
  ''' </summary>
  Public Function SummaryTotals(Optional ByVal OnlyCostEffective As Boolean = False) As ImprovementTotals
    Dim Totals As New ImprovementTotals
    With Totals
      .BreakEvenCost = 0
      .CO2 = _BaseCalc.FuelSummary.CO2lbs
      .CO2reduction = 0
      .EnergyCost = _BaseCalc.FuelSummary.AnnualEnergyCost
      .InstallCost = 0
      .MaintCostPV = 0
      .MaintSavingsAnnual = 0
      .SavingsAnnual = 0
      .EnergySavingsAnnual = 0
      .SavingsPV = 0
      For Each Iir As ImprovementItemResults In Improvements
        ' The list is ordered by ratio at the time of picking, so the loop stops at the first item
        ' that is not cost-effective.
        If OnlyCostEffective And Not Iir.IsCostEffective() Then Exit For
        .BreakEvenCost += Iir.BreakEvenCost
        .CO2 = Iir.CO2
        .CO2reduction += Iir.CO2savings
        .EnergyCost = Iir.EnergyCost
        .InstallCost += Iir.InstallCost
        .MaintCostPV += Iir.MaintCostPV
        .MaintSavingsAnnual += Iir.MaintSavingsAnnual
        .SavingsAnnual += Iir.SavingsAnnual
        .SavingsPV += Iir.SavingsPV
        .EnergySavingsAnnual += Iir.EnergySavingsAnnual
      Next
      ' If there is no install cost but there are savings, the ratio is set to 999999.
      If .InstallCost <> 0 Then .BCratio = (.SavingsPV - .MaintCostPV) / .InstallCost _
      Else If .SavingsPV <> 0 Then .BCratio = 999999 _
      Else .BCratio = 0
      If OnlyCostEffective Then
        .AnnualQuantityFuel.LoadFromDictionary(CostEffectiveCalc.FuelSummary.AnnualFuelUseDictionary(False))
      Else
        .AnnualQuantityFuel.LoadFromDictionary(ImprovedCalc.FuelSummary.AnnualFuelUseDictionary(False))
      End If
    End With
    Return Totals
  End Function

End Class

<Serializable()>
Public Class ImprovementItemResultsList
  Inherits List(Of ImprovementItemResults)

  Public Sub New()
    MyBase.New()
  End Sub

  ReadOnly Property Debug As String
    Get
      Dim ret As New System.Text.StringBuilder
      For Each iir As ImprovementItemResults In Me
        ret.Append(iir.Description & vbCrLf)
        ret.Append(iir.ExistingSysDescription & vbCrLf)
        ret.AppendFormat("B/C = {0:0.00}, Init Cost = {1:$#,##0}, E Savings = {2:$#,##0.00}" & vbCrLf & vbCrLf, iir.BCratio, iir.InstallCost, iir.SavingsAnnual)
      Next
      Return ret.ToString
    End Get
  End Property

  ''' <summary>
  ''' An empty list gives a blank item. Otherwise EnergyCost and CO2 come from the last item,
  ''' because it holds the final state, and the life is the plain average over all items.
  ''' </summary>
  Public Function ImprovementTotals() As ImprovementItemResults
    Dim iir = New ImprovementItemResults
    If Me.Count > 0 Then
      With iir
        .Description = "Improvement Totals"
        .ImproveCat = ImprovementItemResults.ImproveCategory.Other
        .ImproveSubCat = "Totals"
        .InstallCost = Me.Sum(Function(x) x.InstallCost)
        .EnergyCost = Me(Me.Count - 1).EnergyCost
        .MaintSavingsAnnual = Me.Sum(Function(x) x.MaintSavingsAnnual)
        .MaintCostPV = Me.Sum(Function(x) x.MaintCostPV)
        .SavingsAnnual = Me.Sum(Function(x) x.SavingsAnnual)
        .SavingsPV = Me.Sum(Function(x) x.SavingsPV)
        .CO2 = Me(Me.Count - 1).CO2
        .CO2savings = Me.Sum(Function(x) x.CO2savings)
        .Life = Me.Average(Function(x) x.Life)
        If .InstallCost <> 0 Then
          .BCratio = (.SavingsPV - .MaintCostPV) / .InstallCost
        ElseIf .SavingsPV <> 0 Then
          .BCratio = 999999
        Else
          .BCratio = 0
        End If
        .EnergySavingsAnnual = Me.Sum(Function(x) x.EnergySavingsAnnual)
      End With
    End If
    Return iir
  End Function
End Class

<Serializable()>
Public Class ImprovementResultsComm
  Inherits SmartObject
  Public TotalsCostEffective As New ImprovementTotals
  Public TotalsAll As New ImprovementTotals
  Public ImprovementList As New List(Of ImprovementItemResults)
  Public AllEnrgResults As New EnergyResultsComm

  ''' <summary>
  ''' Items are matched by category, applied-to ID and improvement ID; items with no match keep
  ''' their current note, location and boilerplate.
  ''' </summary>
  Public Sub RefreshFromUserInputs(ByVal hm)
    Dim iiUser As ImprovementInputs
    For Each iir As ImprovementItemResults In ImprovementList
      iiUser = hm.GetImprovementInputs(iir.ImproveCat, iir.AppliedToID, iir.ImproveID)
      If iiUser IsNot Nothing Then
        iir.Note = iiUser.Note
        iir.Location = iiUser.Location
        iir.SelectedBoilerplate = iiUser.SelectedBoilerplate
      End If
    Next
  End Sub

End Class
