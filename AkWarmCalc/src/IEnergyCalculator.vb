''' <summary>
''' Contract for running a calculation and returning an energy cost figure for a given integer life.
''' </summary>
Public Interface IEnergyCalculator

    Sub Calculate()
    Function EnergyCostPV(ByVal life As Integer) As Single

End Interface
