' Edits a below-grade floor center area in a shell component control. On load it sets up the base
' class's area calculator dialog for center areas, allowing internal segments and showing more
' than the total. When the data source changes it wires up the depth, insulation type and
' thickness, and insulation quality inputs. The on-grade/below-grade radio pair follows the depth:
' a nonzero depth selects below-grade and shows the depth panel, and choosing on-grade writes zero
' back.
Imports AkWarmCalc.AkWarmComponents
Imports AkWarmEnergyLibraryEntities

Public Class ShellBelowGradeFloorCenter
    Inherits ShellComponentControl

    Private Sub ShellBelowGradeFloorCenter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AreaCalculatorDialogEnabled = True
        AreaCalcualtorDialogAllowInternalSegments = True
        AreaCalculatorDialogDisplayOnlyTotalArea = False
        AreaCalculatorDialogAreaType = AreaCalculator2.AreaType.Center
    End Sub

    Private Sub ShellBelowGradeWallCenter_ShellComponentDataSourceChanged() Handles Me.ShellComponentDataSourceChanged
        'totalArea is bound in the base class

        'Set up Below Grade text box 
        SetControlProperties(NumericTextBoxDistBelowGrade, _
            "Distance below grade (feet)", "DistanceBelow", "", "", "belowgrade-floor-center-area")
        ' Re-syncs the radio buttons whenever the bound depth is formatted for display, so moving
        ' to another data item updates them; DataBindings(0) must already exist here.
        AddHandler NumericTextBoxDistBelowGrade.DataBindings(0).Format, AddressOf NumericTextBoxDistBelowGrade_BindingFormat
        'Set Grade Radio buttons (onGrade vs. Belowgrade)
        SetGradeRadioButtons(Val(NumericTextBoxDistBelowGrade.Text) <> 0)

        'Set up the inidividual insulation input control
        SetControlProperties(InsulationInputControlCenter, _
             "Select the type and thickness of insulation", "", "", "", "belowgrade-floor-center-area")
        InsulationInputControlCenter.LoadDropDown(InsulationInputControl.InsulCategories.Cavity)
        AddDatabinding(InsulationInputControlCenter, "InsulTypeID", "Insul.InsulID", True)
        AddDatabinding(InsulationInputControlCenter, "Thickness", "Insul.Thickness", False)

        'Insulation Quality Radio Button Group
        SetControlProperties(RadioGroupBoxQuality, _
            "Estimate the insulation quality", "InsulQuality", "", "", "insulation-quality")

    End Sub


    Private Sub NumericTextBoxDistBelowGrade_BindingFormat(ByVal sender As Object, ByVal cevent As System.Windows.Forms.ConvertEventArgs)
        ' CBool treats any nonzero depth as below-grade, e.g. 2.5 gives True and 0 gives False.
        SetGradeRadioButtons(CBool(cevent.Value))
    End Sub

    Private Sub RadioButtonOnGrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonOnGrade.Click
        With NumericTextBoxDistBelowGrade
            .Value = 0
            ' WriteValue pushes the zero to the data source at once, so on-grade is stored as
            ' depth 0; the count check skips this when nothing is bound.
            If .DataBindings.Count > 0 Then .DataBindings(0).WriteValue()
        End With
        PanelDistBelowGrade.Visible = False
    End Sub

    Private Sub RadioButtonBelowGrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBelowGrade.Click
        ' Only shows the depth entry; the stored depth stays 0 until the user types a value.
        PanelDistBelowGrade.Visible = True
    End Sub

    Private Sub SetGradeRadioButtons(ByVal IsBelowGrade As Boolean)
        If IsBelowGrade Then
            RadioButtonBelowGrade.Checked = True
            PanelDistBelowGrade.Visible = True
        Else
            RadioButtonOnGrade.Checked = True
            PanelDistBelowGrade.Visible = False
        End If
    End Sub

    Private Sub RadioButtonQualityVeryDamaged_Click(sender As Object, e As EventArgs) Handles RadioButtonQualityVeryDamaged.Click
        ShowVeryDamagedInsulationWarning()
    End Sub
End Class
