''' <summary>
''' One end-use retrofit: existing and proposed systems as untyped objects, a flag marking them the
''' same, and the retrofit's description, cost, maintenance savings and life.
''' </summary>
Public Interface IGenericLoadPrePost

    Property EndUseType As EnergyCalcComm.EndUses
    ReadOnly Property ExistingSystemObject As Object
    ReadOnly Property ProposedSystemObject As Object
    Property RetrofitDescription As String
    Property ExistingAndProposedSame As Boolean
    Property ProposedCost As Single
    Property MaintenanceSavings As Single
    Property RetrofitLife As Single

End Interface
