''' <summary>
''' Describes one candidate improvement with identifiers, availability, category, life, location and
''' descriptive text, plus initial and maintenance costs that depend on a city cost level. An
''' Applied flag can be read and set. OptimizeEfficiencyLevel receives an IEnergyCalculator together
''' with that same kind of city cost level.
''' </summary>
Public Interface IImprovement

    Function ImproveID() As Short
    Function OptimalID() As Short
    Function MaintenanceCost(ByVal CityCostLevel As Integer) As Single
    Function InitialCost(ByVal CityCostLevel As Integer) As Single
    Function Available() As Boolean
    Function SubCategory() As String
    Function DescriptionFile() As String
    Property Applied() As Boolean
    Function Description() As String
    Function Category() As ImprovementItemResults.ImproveCategory
    Function Life() As Integer
    Function Location() As String

    'String representation of existing system
    Function ExistingSysDescription() As String
    'Comments for existing system or for selected option
    Function Note() As String
    Function SelectedBoilerplate() As List(Of String)
    Sub OptimizeEfficiencyLevel(ByVal energyCalculator As IEnergyCalculator, ByVal cityCostLevel As Integer)

End Interface
