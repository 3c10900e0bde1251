' A dialog where the user picks a siding arrangement and one of three preset stud-wall layouts.
' Pressing OK copies those choices into the public SelectedWall. Callers read SelectedWall after
' the dialog returns DialogResult.OK. Cancel returns DialogResult.Cancel without touching
' SelectedWall.
Option Strict Off
Option Explicit On

Imports AkWarmCalc

Friend Class AboveGradeWallWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created together with the form, so callers can read it after the dialog closes; only
    ''' cmdOK_Click writes to it.
    ''' </summary>
    Public SelectedWall As New Sh_AboveWall 'AkWarmCalc.Sh_AboveWall

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click

        ' DialogResult is set before Close so that a ShowDialog caller receives Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
        Exit Sub

    End Sub

    Private Sub cmdCancel_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Enter



    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        With Me.SelectedWall
            'main wall
            .HasHeaderInsul = False
            .WallType = Sh_AboveWall.AboveWallType.Single_Stud
            With .InsulSheathing
                .InsulID = -9
                .Thickness = 0
            End With
            .InsulQuality = EnergyUtil.InsulationQuality.OK
        ' Siding has two choices: any state other than optSidingSheathing checked counts as siding
        ' only.
        If Me.optSidingSheathing.Checked Then
            .SidingConfig = Sh_AboveWall.SidingConfiguration.Siding_and_Sheathing
        Else
            .SidingConfig = Sh_AboveWall.SidingConfiguration.Just_Siding
        End If

        With .MainWall
                If Me.optWallType_2x4_16in_R11.Checked Then
                    .FrameType = 3
                    .Spacing = 16
                    'set the insul ID to R-11 batt
                    .Insulation.InsulID = 2
                    ' Thickness comes from the library entry for the chosen InsulID.
                    ' BattThickness.Value requires that entry to carry a batt thickness.
                    .Insulation.Thickness = EnergyUtil.EnergyLibrary().GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.Insulation)(.Insulation.InsulID).BattThickness.Value

                ElseIf Me.optWallType_2x6_16in_R19.Checked Then
                    ' The two 2x6 layouts share this frame type and insulation entry; they differ
                    ' only in Spacing, 16 versus 24.
                    .FrameType = 4
                    .Spacing = 16
                    .Insulation.InsulID = 5
                    .Insulation.Thickness = EnergyUtil.EnergyLibrary().GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.Insulation)(.Insulation.InsulID).BattThickness.Value

                ElseIf Me.optWallType_2x6_24in_R19.Checked Then

                    .FrameType = 4
                    .Spacing = 24
                    .Insulation.InsulID = 5
                    .Insulation.Thickness = EnergyUtil.EnergyLibrary().GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.Insulation)(.Insulation.InsulID).BattThickness.Value

                Else
                    ' Exiting here keeps the form open with no DialogResult, but the wall-wide
                    ' fields written above stay changed in SelectedWall.
                    MsgBox("No Wall type was selected")
                    Exit Sub
                End If

                .Insulation.Thickness = .FrameWidth

            End With
        End With
        ' OK is reported only after every field has been written.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
        Exit Sub

    End Sub

    Private Sub cmdOK_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Enter


    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so, like the handlers below it, it runs only if attached
    ''' with AddHandler.
    ''' </summary>
    Private Sub optSiding_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


    End Sub

    Private Sub optSiding_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub optWallType_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub optWallType_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

End Class
