' Holds energy totals split by loss category as plain Single fields. LoadFromDictionary fills them
' from a SingleDictionary keyed by LossType.
Imports AkWarmCalc.EnergyCalc
<Serializable>
Public Class SummaryByLoss : Inherits SmartObject
    Public Floor As Single = 0
    Public WallDoor As Single = 0
    Public Window As Single = 0
    Public Ceiling As Single = 0
    Public Air As Single = 0
    Public HeatingSystem As Single = 0
    Public DHW As Single = 0
    Public Appliances As Single = 0
    Public Cooling As Single = 0
    Public Renewables As Single = 0
    Public Other As Single = 0

    ''' <summary>
    ''' Some names differ from their keys: WallDoor reads Wall_and_Door, Air reads Air_Exchange and
    ''' Appliances reads Lights_and_Appliances.
    ''' </summary>
    Public Sub LoadFromDictionary(d As SingleDictionary(Of EnergyCalc.LossType))
        Me.Floor = d(LossType.Floor)
        Me.WallDoor = d(LossType.Wall_and_Door)
        Me.Window = d(LossType.Window)
        Me.Ceiling = d(LossType.Ceiling)
        Me.Air = d(LossType.Air_Exchange)
        Me.HeatingSystem = d(LossType.Heating_System)
        Me.DHW = d(LossType.DHW)
        Me.Appliances = d(LossType.Lights_and_Appliances)
        Me.Cooling = d(LossType.Cooling)
        Me.Other = d(LossType.Other)
        ' Renewables is not read from the dictionary. Each load resets it to 0, discarding any
        ' earlier value.
        Me.Renewables = 0
    End Sub
End Class
