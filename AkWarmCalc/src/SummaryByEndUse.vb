' Holds five end-use totals as plain Single fields that start at 0. LoadFromDictionary overwrites
' each one from its EndUses key, for example Appliances from Lights_and_Appliances.
Imports AkWarmCalc.EnergyCalc
<Serializable>
Public Class SummaryByEndUse : Inherits SmartObject
    Public Space As Single = 0
    Public DHW As Single = 0
    Public Appliances As Single = 0
    Public Cooling As Single = 0
    Public Renewables As Single = 0
    Public Sub LoadFromDictionary(d As SingleDictionary(Of EndUses))
        Me.Space = d(EndUses.Space_Heating)
        Me.DHW = d(EndUses.DHW)
        Me.Appliances = d(EndUses.Lights_and_Appliances)
        Me.Cooling = d(EndUses.Cooling)
        Me.Renewables = d(EndUses.Renewables)
    End Sub
End Class
