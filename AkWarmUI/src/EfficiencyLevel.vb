''' <summary>
''' Holds an efficiency level's ID, inclusion flag, description and cost figures, each defaulted at
''' construction.
''' </summary>
Public Class EfficiencyLevel
    Public ID As Integer = -1
    Public Consider As Boolean = True
    Public EfficiencyLevelDescription As String = ""

    Public LibraryCost As Single = 0
    Public AdjustedCost As Single = 0
    Public DIYadjustment As Single = 0

End Class
