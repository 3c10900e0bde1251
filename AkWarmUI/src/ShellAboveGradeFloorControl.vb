''' <summary>
''' Sets up the editing panel for an above-grade floor. On load it configures the area calculator
''' dialog, and each time the shell component data source changes it gives every input its prompt
''' text, bound property and help key. The three insulation inputs each load a dropdown category
''' before their type and thickness are bound. Clicking the very damaged quality option shows a
''' warning.
''' </summary>
Public Class ShellAboveGradeFloorControl

    Private Sub ShellAboveGradeFloorControl_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' The area calculator dialog allows no internal segments and shows only the total area.
        Me.AreaCalculatorDialogEnabled = True
        Me.AreaCalcualtorDialogAllowInternalSegments = False
        Me.AreaCalculatorDialogDisplayOnlyTotalArea = True

    End Sub

    Private Sub ShellAboveGradeFloorControl_ShellComponentDataSourceChanged() Handles Me.ShellComponentDataSourceChanged

        ' The enum type name uses .NET's plus notation for a nested type, here FloorExposure
        ' inside Sh_AboveFloor.
        SetControlProperties(ComboBoxExposure, "Select the type of exposure for the floor.", "Exposure", "Enum", "Sh_AboveFloor+FloorExposure", "exposure")
        SetControlProperties(RadioGroupBoxFramingType, "Select the type of framing.", "FrameType", , , "framing-type")

        SetControlProperties(InsulationInputControlSheathing, "Select the type and thickness of insulated sheathing.", , , , "continuous-insulation")
        InsulationInputControlSheathing.LoadDropDown(InsulationInputControl.InsulCategories.Sheathing)
        AddDatabinding(InsulationInputControlSheathing, "InsulTypeID", "InsulSheathing.InsulID", True)
        AddDatabinding(InsulationInputControlSheathing, "Thickness", "InsulSheathing.Thickness")

        ' The top layer binds to InsideInsul and the bottom layer to OutsideInsul. Both use the
        ' cavity category and share one help key.
        SetControlProperties(InsulationInputControlTop, "Select the type and thickness of insulation in the top layer.", , , , "top-bottom-cavity-insul")
        InsulationInputControlTop.LoadDropDown(InsulationInputControl.InsulCategories.Cavity)
        AddDatabinding(InsulationInputControlTop, "InsulTypeID", "InsideInsul.InsulID", True)
        AddDatabinding(InsulationInputControlTop, "Thickness", "InsideInsul.Thickness")

        SetControlProperties(InsulationInputControlBottom, "Select the type and thickness of insulation in the bottom layer.", , , , "top-bottom-cavity-insul")
        InsulationInputControlBottom.LoadDropDown(InsulationInputControl.InsulCategories.Cavity)
        AddDatabinding(InsulationInputControlBottom, "InsulTypeID", "OutsideInsul.InsulID", True)
        AddDatabinding(InsulationInputControlBottom, "Thickness", "OutsideInsul.Thickness")

        SetControlProperties(RadioGroupBoxQuality, "Estimate the insulation quality.", "InsulQuality", , , "insulation-quality")

    End Sub

    ''' <summary>
    ''' Only the very damaged option raises the warning.
    ''' </summary>
    Private Sub RadioButtonQualityVeryDamaged_Click(sender As System.Object, e As System.EventArgs) Handles RadioButtonQualityVeryDamaged.Click

        ShowVeryDamagedInsulationWarning()

    End Sub

End Class
