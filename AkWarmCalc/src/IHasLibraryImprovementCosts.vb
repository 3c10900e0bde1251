''' <summary>
''' Supplies the efficiency levels that apply at a given city cost level.
''' </summary>
Public Interface IHasLibraryImprovementCosts

    Function GetLevels(ByVal cityCostLevel As Integer) As List(Of EfficiencyLevelInfo)

End Interface
