''' <summary>
''' The air-tightening improvement, which has no library record: a flat cost and the reduction of
''' air leakage in CFM at 50 Pascals. Its costs are fixed when it is built, so DetermineCosts
''' changes nothing. Like MiscImpRec it takes a 30-year life.
''' </summary>
<Serializable()>
Public Class AirReductionImpRec
    Implements IImprovementInfo

    Private ReadOnly mCosts As ImproveCostCalc
    Private ReadOnly mAirReductionCFM As Single

    Public Sub New(ByVal Cost As Single, ByVal CFM As Single)
        mCosts = New ImproveCostCalc(Cost, 30)
        mAirReductionCFM = CFM
    End Sub

    Public ReadOnly Property AirReductionCFM As Single
        Get
            Return mAirReductionCFM
        End Get
    End Property

    Public ReadOnly Property Costs As ImproveCostCalc Implements IImprovementInfo.Costs
        Get
            Return mCosts
        End Get
    End Property

    Public ReadOnly Property Description As String Implements IImprovementInfo.Description
        Get
            Return String.Format("Air Tightening: reduce air leakage by {0:#,##0} CFM50", mAirReductionCFM)
        End Get
    End Property

    Public ReadOnly Property DescriptionFile As String Implements IImprovementInfo.DescriptionFile
        Get
            Return ""
        End Get
    End Property

    Public Sub DetermineCosts(CityCostLevel As Short, UseDIY As Boolean, CostAdj As Single, CostAdjAbsolute As Single,
                              SizeMult As Single, CalcPV As BusUtil.CostPV) Implements IImprovementInfo.DetermineCosts
    End Sub

End Class
