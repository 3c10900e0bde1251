' Holds one space-heating equipment record and derives a working efficiency from it. ValidateData
' reports missing type codes and out-of-range numbers into the caller's MessageList as errors.
' AdjustedEfficiency picks its formula from the HeatPump code: the stored AFUE as is, a
' ground-temperature scaling, or a design-temperature reduction. It reads AFUE and HeatPump
' directly, so both should be set first.
Imports DataAttributes

Public Class SpaceHeatingEquipment
    Inherits EnergyLibraryObject

    <CheckDataAttribute()>
    Public Sub ValidateData(ByVal msgs As MessageList)
        Utilities.CheckNull(Me.EquipTypeID, "Equipment Type", msgs, ValidationMessage.SeverityLevel.Error)
        Utilities.CheckNull(Me.DistribType, "Distribution Type", msgs, ValidationMessage.SeverityLevel.Error)
        Utilities.CheckNull(Me.HeatPump, "Heat Pump Type", msgs, ValidationMessage.SeverityLevel.Error)
        Utilities.CheckBetween(Me.AFUE, 35, 600, "AFUE", msgs, False, ValidationMessage.SeverityLevel.Error)
        Utilities.CheckBetween(Me.SteadyAdjust, 0, 30, "Steady - AFUE Adjustment", msgs, False, ValidationMessage.SeverityLevel.Error)
        Utilities.CheckBetween(Me.AuxPowerPct, 0, 10, "Auxiliary Power Percent", msgs, False, ValidationMessage.SeverityLevel.Error)
    End Sub

    ''' <summary>
    ''' Adjust Space Heating Equipment Efficiency
    ''' </summary>
    ''' <param name="HtgDesignTemp">Heating Design Temperature</param>
    ''' <param name="GroundTemp">Ground Temperature</param>
    ''' <returns>Efficiency</returns>
    Public Function AdjustedEfficiency(ByVal HtgDesignTemp As Single, ByVal GroundTemp As Single, ByVal EnergyLibraryDate As Date) As Single
        Dim Result As Single

        ' No and Central return AFUE unchanged; a HeatPump value that matches no branch, including
        ' null, falls through and yields 0.
        If (Me.HeatPump = HeatPumpType.No) OrElse (Me.HeatPump = HeatPumpType.Central) Then
            Return Me.AFUE
        ElseIf Me.HeatPump = HeatPumpType.Husaunit Then
            ' Records dated before the cutoff keep plain AFUE; from the cutoff on, AFUE is cut by
            ' 5% and shifted 1.1% per degree of ground temperature away from 50.
            If EnergyLibraryDate < #4/11/2014# Then
                Return Me.AFUE
            ElseIf EnergyLibraryDate = #4/11/2014# Then
                ' With AFUE 300 and ground at 40, 300 × 0.95 × 0.89 gives 253.65.
                Result = Me.AFUE * 0.95 * (1 + 0.011 * (GroundTemp - 50))
                Return Result
            Else
                Result = Me.AFUE * 0.95 * (1 + 0.011 * (GroundTemp - 50))
                Return Result
            End If
        ElseIf Me.HeatPump = HeatPumpType.Moded_Heat_Pump Then
            Dim HtgMBH As Single
            Dim CalcAdjust As Single

            ' HtgMBH chooses the curve: AFUE 250 gives 8.5325, not below 8.5, so the second set of
            ' coefficients applies.
            HtgMBH = Me.AFUE / 100 * 3.413

            If HtgMBH < 8.5 Then
                CalcAdjust = 0.1392 - 0.00846 * HtgDesignTemp - 0.0001074 * HtgDesignTemp ^ 2 + 0.0228 * HtgMBH
            Else
                CalcAdjust = 0.1041 - 0.008862 * HtgDesignTemp - 0.0001153 * HtgDesignTemp ^ 2 + 0.02817 * HtgMBH
            End If

            ' CalcAdjust is the fraction removed, so 0.1 keeps 90% of AFUE.
            Return Me.AFUE * (1 - CalcAdjust)
        End If
    End Function

    Public Property Active As Boolean
    Public Property Order As Nullable(Of Short)
    Public Property EquipTypeID As Nullable(Of Short)
    Public Property DistribType As Nullable(Of Short)
    Public Property HeatPump As Nullable(Of Short)
    Public Property AFUE As Nullable(Of Single)
    Public Property SteadyAdjust As Nullable(Of Single)
    Public Property AuxPowerPct As Nullable(Of Single)
    Public Property OSAandTightDampersRequired As Boolean = False
    Public Property Notes As String

End Class
