Imports AkWarmCalc.EnergyUtil
<Serializable>
Public Class Building
    Inherits SmartObject


    ''' <summary>
    ''' All three parts are created with the building, so none starts as Nothing.
    ''' </summary>
    Public BldgInputs As New BuildingInputs()   'Change to use inheritance. This would mean that building inherits from buildinginputs
    Public EnrgResults As New EnergyResultsComm()
    Public ImpResults As New ImprovementResultsComm()

End Class
