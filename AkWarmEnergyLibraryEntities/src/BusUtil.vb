''' <summary>
''' Shared business types of the library records.
''' </summary>
Public Module BusUtil

    ''' <summary>
    ''' Present value of an annual cost over a life in years; the improvement records take the
    ''' caller's economics through it.
    ''' </summary>
    Public Delegate Function CostPV(ByVal AnnualCost As Single, ByVal Life As Short) As Single

    ''' <summary>
    ''' The HeatPump codes of SpaceHeatingEquipment: 1 none, 2 ground source, 3 central (exhaust
    ''' air), 4 air source.
    ''' </summary>
    Public Enum HeatPumpType As Short
        No = 1
        Husaunit = 2
        Central = 3
        Moded_Heat_Pump = 4
    End Enum

End Module
