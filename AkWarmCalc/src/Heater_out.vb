''' <summary>
''' Holds a heater's output values and starts every field at -99, matching HeatPumpType.Missing, so
''' a field never assigned reads -99 rather than zero.
''' </summary>
<Serializable> Public Class Heater_out
        Inherits SmartObject


    Public AFUEdefault As Single = -99
    Public AuxPowerPct As Single = -99
    Public HPType As HeatPumpType = HeatPumpType.Missing
    Public EfficiencyPlant As Single = -99
    Public EfficiencyDistribution As Single = -99
    Public EfficiencyTotal As Single = -99

    Public Enum HeatPumpType
        Missing = -99
        None = 1
        Ground_Source = 2
        Exhaust_Air = 3
        Air_Source = 4
    End Enum
End Class
