<Serializable()> Public Class ImprovementTotals
    Inherits SmartObject


#Region " Properties "
    ''' <summary>
    ''' Every total starts at -99 until assigned, so unset defaults (sum -198) give 999.9 payback.
    ''' </summary>
    Public InstallCost As Single = -99
    Public SavingsAnnual As Single = -99
    Public EnergySavingsAnnual As Single = -99
    Public SavingsPV As Single = -99
    Public MaintCostPV As Single = -99 'present value of maintenance costs
    Public MaintSavingsAnnual As Single = -99

    Public BCratio As Single = -99
    Public EnergyCost As Single = -99
    Public BreakEvenCost As Single = -99

    Public RatingPoints As Single = -99
    Public RatingStars As Single = -99
    Public RatingPtIncrease As Single = -99
    Public RatingStepIncrease As Integer = -99

    Public CO2 As Single = -99
    Public CO2reduction As Single = -99

    Public ReadOnly Property SimplePaybackYears As Single
        Get
            ' Maintenance savings count toward payback. With zero or negative combined savings
            ' this returns 999.9 rather than dividing by zero or giving a negative payback; e.g.
            ' cost 1000 with 150 + 50 savings gives 5 years.
            If (SavingsAnnual + MaintSavingsAnnual) > 0 Then
                Return (InstallCost / (SavingsAnnual + MaintSavingsAnnual))
            Else
                Return 999.9
            End If
        End Get
    End Property

    Public AnnualQuantityFuel As New SummaryByFuel

#End Region

#Region " Functions "

#End Region
End Class

''' <summary>
''' Holds results for a project overall, all improvement items, including Total and List
''' </summary>
''' <remarks></remarks>
<serializable()> Public Class ImprovementResults
    Inherits SmartObject

#Region " Properties "
    ''' <summary>
    ''' Totals of only those items that are cost effective
    ''' </summary>
    Public TotalsCostEffective As New ImprovementTotals

    ''' <summary>
    ''' Totals of all items (this R5 project OR previous R4 project) so the original AKWarm report is able to be generated.
    ''' </summary>
    Public TotalsAll As New ImprovementTotals

    ''' <summary>
    ''' The list of all improvements
    ''' </summary>
    Public ImprovementList As New List(Of ImprovementItemResults)
#End Region

#Region " Functions "
    Public Sub RefreshFromUserInputs(ByVal hm As Object)
        Dim inputData As ImprovementInputs
        For Each item As ImprovementItemResults In Me.ImprovementList
            With item
                ' hm is late-bound, so this call resolves at runtime.
                inputData = hm.GetImprovementInputs(.ImproveCat, .AppliedToID, .ImproveID)
            End With
            ' Items without matching inputs keep their current note, location and boilerplate.
            If inputData IsNot Nothing Then
                With item
                    .Note = inputData.Note
                    .Location = inputData.Location
                    .SelectedBoilerplate = inputData.SelectedBoilerplate
                End With
            End If
        Next
    End Sub
#End Region

End Class
