''' <summary>
''' Implemented by records that expose their improvement costs through an ImproveCostCalc.
''' </summary>
Public Interface IImprovementInfo
    ''' <summary>
    ''' Returns instance of the improvements cost calc
    ''' </summary>
    ReadOnly Property Costs As ImproveCostCalc

    ''' <summary>
    ''' This subroutime determines the costs of the improvement in terms used
    ''' by WARMWin.
    ''' </summary>
    Sub DetermineCosts(ByVal CityCostLevel As Short,
                       ByVal UseDIY As Boolean, ByVal CostAdj As Single, ByVal CostAdjAbsolute As Single,
                       ByVal SizeMult As Single, ByVal CalcPV As BusUtil.CostPV)

    ''' <summary>
    ''' The improvement's description as listed in results and reports.
    ''' </summary>
    ReadOnly Property Description As String

    ''' <summary>
    ''' Read-only, so only the implementing class supplies this value.
    ''' </summary>
    ReadOnly Property DescriptionFile As String
End Interface
