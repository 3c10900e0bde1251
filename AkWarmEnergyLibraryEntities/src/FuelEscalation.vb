' Holds one year's fuel and maintenance cost escalation multipliers, alongside present-value
' factors for each fuel. The year is stored in the inherited _id, so the year serves as the
' record's identity. Validation covers only the ten escalation multipliers; CO2Cost and the PV
' fields are not range-checked.
Imports DataAttributes

''' <summary>
''' Cost escalation multipliers
''' </summary>
<Serializable()>
Public Class FuelEscalation
    Inherits EnergyLibraryObject

    <CheckDataAttribute()>
    Public Overloads Sub ValidateData(msgs As MessageList)
        ' Every multiplier shares the 0.9 to 5 range. A value of 1.0 (no escalation) or a small
        ' decline to 0.95 is inside the range, while 0.85 falls outside it.
        Utilities.CheckBetween(Me.Birch, 0.9, 5, "Birch", msgs, False)
        Utilities.CheckBetween(Me.Coal, 0.9, 5, "Coal", msgs, False)
        Utilities.CheckBetween(Me.Electric, 0.9, 5, "Electric", msgs, False)
        Utilities.CheckBetween(Me.Gas, 0.9, 5, "Natural Gas", msgs, False)
        Utilities.CheckBetween(Me.Maintenance, 0.9, 5, "Maintenace", msgs, False)
        Utilities.CheckBetween(Me.Oil1, 0.9, 5, "#1 Oil", msgs, False)
        Utilities.CheckBetween(Me.Oil2, 0.9, 5, "#2 Oil", msgs, False)
        Utilities.CheckBetween(Me.Propane, 0.9, 5, "Propane", msgs, False)
        Utilities.CheckBetween(Me.Spruce, 0.9, 5, "Spruce", msgs, False)
        Utilities.CheckBetween(Me.WoodPellets, 0.9, 5, "Wood Pellets", msgs, False)
    End Sub

    Public Property Year() As Short?
        Get
            ' CShort fails with an overflow if _id holds a value outside the Short range.
            Return CShort(_id)
        End Get
        Set(value As Short?)
            ' Value throws when Nothing is assigned, so a year must always be supplied. For
            ' example, setting 2030 stores 2030 in _id.
            _id = value.Value
        End Set
    End Property
    Public Property Maintenance() As Single?
    Public Property Electric() As Single?
    Public Property Gas() As Single?
    Public Property Oil1() As Single?
    Public Property Oil2() As Single?
    Public Property Propane() As Single?
    Public Property Birch() As Single?
    Public Property Spruce() As Single?
    Public Property WoodPellets() As Single?
    Public Property Coal() As Single?

    Public Property CO2Cost() As Single?

    Public Property PVMaintenance() As Single?
    Public Property PVElectric() As Single?
    Public Property PVGas() As Single?
    Public Property PVOil1() As Single?
    Public Property PVOil2() As Single?
    Public Property PVPropane() As Single?
    Public Property PVBirch() As Single?
    Public Property PVSpruce() As Single?
    Public Property PVWoodPellets() As Single?
    Public Property PVCoal() As Single?
    Public Property PVSteam() As Single?
    Public Property PVHotWater() As Single?

End Class
