Imports DataAttributes

Public Class DHWEquipment
    Inherits EnergyLibraryObject

    ''' <summary>
    ''' True when EquipTypeId is anything but 1 and no combustion test is needed. A null EquipTypeId
    ''' makes the comparison Nothing, which If treats as False, so the result is then False.
    ''' </summary>
    Public Function IsComboSpaceDHW() As Boolean
        'returns true is a combo spaceheat system
        'or a heat pump high temp water

        If (Not EquipTypeId = 1) AndAlso (NeedsCombustionTest = False) Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>When True, the item is active</summary>
    Public Property Active() As Boolean
    ''' <summary>Sort order (ascending)</summary>
    Public Property Order() As Short?
    ''' <summary>Foreign key to the equipment type</summary>
    Public Property EquipTypeId() As Short?
    ''' <summary>Efficiency</summary>
    Public Property EnergyFactor() As Single?
    ''' <summary>Recovery efficiency</summary>
    Public Property RecoveryEffic() As Single?
    ''' <summary>True indicates that there is a tank</summary>
    Public Property HasTank() As Boolean

    ''' <summary>When HasTank is True, this indicates the tank insulation R</summary>
    Public Property TankR() As Single?
    ''' <summary>Indicates if this equipment is a heat pump</summary>
    ''' <remarks>0 => not a heat pump</remarks>
    Public Property HeatPump() As Short?

    Public Property NeedsCombustionTest() As Boolean = False
    Public Property Notes() As String

    <CheckDataAttribute()>
    Public Overloads Sub ValidateData(msgs As MessageList)
        Utilities.CheckNull(Me.EquipTypeId, "Equipment Type", msgs)
        Utilities.CheckNull(Me.HeatPump, "Heat Pump Type", msgs)
        ' HeatPump value 1 takes the fractional ranges. Every other value, including null (the
        ' comparison gives Nothing), is checked against 1–5 and 100–500.
        If Me.HeatPump = 1 Then
            Utilities.CheckBetween(Me.EnergyFactor, 0.4, 0.995, "Energy Factor", msgs, False)
            Utilities.CheckBetween(Me.RecoveryEffic, 50, 100, "Recovery Efficiency", msgs, False)
        Else
            Utilities.CheckBetween(Me.EnergyFactor, 1, 5, "Energy Factor", msgs, False)
            Utilities.CheckBetween(Me.RecoveryEffic, 100, 500, "Recovery Efficiency", msgs, False)
        End If
        ' TankR is only range-checked when HasTank is set.
        If Me.HasTank Then
            Utilities.CheckBetween(Me.TankR, 1, 25, "Tank R-Value", msgs, False)
        End If
    End Sub
End Class
