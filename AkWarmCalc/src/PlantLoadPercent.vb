' Holds one plant's percentage share of a system's heating or cooling load, matched to its plant
' by PlantID.
Imports AkWarmCalc
Imports DataAttributes

<Serializable()> Public Class PlantLoadPercent
    Inherits SmartObject

    Public Property PlantID As Integer = 0
    Public Property PlantName As String = ""
    <ValidNumberRange(0, 100, Message:="Please enter a Load Percent between 0 and 100.")>
    Public Property LoadPercent As Single = 0
End Class
