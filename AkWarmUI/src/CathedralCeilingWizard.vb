' Fills a cathedral-ceiling shell component from whichever preset option button is checked.
' SelectedCeiling is written only when OK is clicked, which also sets DialogResult to OK, and
' Cancel leaves it as created. OK sets the framing, the rafter spacing, the sheathing and the
' inside and outside cavity insulation, taking each batt thickness from the energy library by
' insulation ID.
Option Strict Off
Option Explicit On

Imports AkWarmCalc
Imports AkWarmCalc.EnergyUtil
Imports AkWarmEnergyLibrary
Imports AkWarmEnergyLibraryEntities

Friend Class CathedralCeilingWizard
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Created with the form, and only cmdOK_Click writes to it.
	''' </summary>
	Public SelectedCeiling As New Sh_CeilingCathedral

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click

        DialogResult = System.Windows.Forms.DialogResult.Cancel

		Me.Close()
	End Sub

    Private Sub cmdCancel_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdCancel.Enter

    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        With SelectedCeiling
            'Set _Shell Component_ Properties
            .FrameType = ShellComponent.FramingType.Standard
            .InsulQuality = InsulationQuality.OK

            'Rafter Spacing (16 in or 24 in)
            If optCeiling_MobileHome_A.Checked = True Or optCeiling_MobileHome_C.Checked Then
                .FrameSpacing = 16.0F
            Else
                .FrameSpacing = 24.0F
            End If

            'Outside insulation / sheathing
            If optCeiling_MobileHome_C.Checked = True Then
                ' Only preset C gets rigid sheathing, and every other preset resets the sheathing
                ' ID and sets its thickness to zero.
                With .InsulSheathing
                    .InsulID = 18 'R-2 Rigid (EPS)
                    .Thickness = 2.0
                End With
            Else
                With .InsulSheathing
                    .InsulID = -9
                    .Thickness = 0.0F
                End With
            End If

            'Inside Insulation (inside insulation is not editable)
            With .InsideInsul
                ' Vented and unvented presets with the same nominal R-value share an ID. If no
                ' preset is checked, InsulID keeps its existing value and the lookup below uses
                ' it.
                If optCeiling_Vented_2x10_R19_24OC.Checked = True Or optCeiling_Unvented_2x16_R19_24OC.Checked = True Then
                    .InsulID = 5 '< R-19
                ElseIf optCeiling_Vented_2x12_R30_24OC.Checked = True Then
                    .InsulID = 9 'R-30
                ElseIf optCeiling_Vented_2x14_R38_24OC.Checked = True Or optCeiling_Unvented_2x12_R38_24OC.Checked = True Then
                    .InsulID = 10 'R-38
                ElseIf optCeiling_MobileHome_A.Checked = True Or optCeiling_MobileHome_B.Checked = True Or optCeiling_MobileHome_C.Checked = True Then
                    .InsulID = 1 'R-7
                End If
                ' Thickness comes from the library entry for the ID just chosen, so the two stay
                ' consistent.
                .Thickness = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of Insulation)(.InsulID).BattThickness.Value
            End With

            'Outside Cavity insulation
            With .OutsideInsul
                ' Only preset B gets outside cavity insulation, and others have it reset with zero
                ' thickness.
                If optCeiling_MobileHome_B.Checked = True Then
                    .InsulID = 49 'Thinsulation 1.25 Polyester
                    .Thickness = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of Insulation)(.InsulID).BattThickness.Value
                Else
                    .InsulID = -9
                    .Thickness = 0.0F
                End If
            End With

        End With
        'Success
        DialogResult = Windows.Forms.DialogResult.OK

		Me.Close()
    End Sub

    Private Sub cmdOK_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdOK.Enter

    End Sub

    Private Sub optCeilingType_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub optCeilingType_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

End Class
