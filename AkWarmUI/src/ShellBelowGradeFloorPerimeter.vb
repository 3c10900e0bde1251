' Sets up an input form for the perimeter of a below-grade or on-grade floor. On load it sets up
' the inherited area calculator to take perimeter lengths. When the shell component's data source
' changes, it binds the distance-below-grade box, the edge-insulation checkbox, two
' insulation-band inputs and the quality group. The on-grade and below-grade radio buttons follow
' the distance value: any nonzero value means below grade. Choosing on-grade writes a zero
' distance back to the data, and SetVisibleGradeControls decides which of the distance and
' edge-insulation inputs is shown.
Imports AkWarmUI.AreaCalculator2

Public Class ShellBelowGradeFloorPerimeter

    Private Sub ShellBelowGradeFloorPerimeter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.AreaCalculatorDialogEnabled = True
        Me.AreaCalcualtorDialogAllowInternalSegments = True
        Me.AreaCalculatorDialogDisplayOnlyTotalArea = False
        Me.AreaCalculatorDialogAreaType = AreaType.Perimeter
    End Sub

    Private Sub ShellBelowGradeWallPerimeter_ShellComponentDataSourceChanged() Handles MyBase.ShellComponentDataSourceChanged

        SetControlProperties(Me.NumericTextBoxDistBelowGrade, _
           "Enter the distance below grade (in feet)", _
           "DistanceBelow", "", "", "perimeter")

        ' The Format handler updates the radio buttons each time the bound distance is pushed into
        ' the textbox, so moving to another record resets the grade mode.
        AddHandler Me.NumericTextBoxDistBelowGrade.DataBindings(0).Format, AddressOf NumericTextBoxDistBelowGrade_BindingFormat
        ' Val parses the current text, so 3 becomes True and selects below-grade, while 0 or
        ' non-numeric text gives False and selects on-grade.
        SetGradeRadioButtons(CBool(Val(Me.NumericTextBoxDistBelowGrade.Text)))

        SetControlProperties(Me.CheckBoxPerimeterInsulation, _
            "Does the perimeter insulation cover the slab edge?", _
            "EdgeInsul", "", "", "does-perimeter-insulation-cover-slab-edge")

        SetControlProperties(Me.InsulationInputControl_0_to_2, _
                             "Select the type and thickness of insulation in the 0' to 2' perimeter area", _
                             "", "", "", "perimeter")

        Me.InsulationInputControl_0_to_2.LoadDropDown(InsulationInputControl.InsulCategories.Cavity)
        Me.AddDatabinding(Me.InsulationInputControl_0_to_2, "InsulTypeID", "Insul_0to2.InsulID", True)
        Me.AddDatabinding(Me.InsulationInputControl_0_to_2, "Thickness", "Insul_0to2.Thickness", False)

        SetControlProperties(Me.InsulationInputControl_2_to_4, _
                     "Select the type and thickness of insulation in the 2' to 4' perimeter area", _
                     "", "", "", "perimeter")

        Me.InsulationInputControl_2_to_4.LoadDropDown(InsulationInputControl.InsulCategories.Cavity)
        Me.AddDatabinding(Me.InsulationInputControl_2_to_4, "InsulTypeID", "Insul_2to4.InsulID", True)
        Me.AddDatabinding(Me.InsulationInputControl_2_to_4, "Thickness", "Insul_2to4.Thickness", False)


        SetControlProperties(Me.RadioGroupBoxQuality, "Estimate the insulation quality", _
       "InsulQuality", "", "", "insulation-quality")
    End Sub

    Private Sub NumericTextBoxDistBelowGrade_BindingFormat(ByVal sender As Object, ByVal cevent As System.Windows.Forms.ConvertEventArgs)
        ' cevent.Value arrives as an Object and is converted to Boolean for the parameter, so a
        ' value of 0 selects on-grade and any other number selects below-grade.
        SetGradeRadioButtons(cevent.Value)
    End Sub

    Private Sub RadioButtonOnGrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonOnGrade.Click

        With Me.NumericTextBoxDistBelowGrade
            ' Writing the binding straight away stores 0 in the data source, so the saved distance
            ' matches on-grade. The Count check skips the write when no binding is attached yet.
            .Value = 0
            If .DataBindings.Count > 0 Then .DataBindings(0).WriteValue()
        End With

        SetVisibleGradeControls("OnGrade")
    End Sub

    Private Sub RadioButtonBelowGrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBelowGrade.Click
        SetVisibleGradeControls("BelowGrade")
    End Sub


    Private Sub SetGradeRadioButtons(ByVal IsBelowGrade As Boolean)
        If IsBelowGrade = True Then
            Me.RadioButtonBelowGrade.Checked = True
            SetVisibleGradeControls("BelowGrade")
            Return
        End If

        Me.RadioButtonOnGrade.Checked = True
        SetVisibleGradeControls("OnGrade")
    End Sub

    ''' <summary>
    ''' Exactly one of the distance input and the edge-insulation checkbox is visible: the distance
    ''' input below grade, the checkbox on grade. Any other string shows a message and leaves
    ''' visibility as it was.
    ''' </summary>
    Private Sub SetVisibleGradeControls(ByVal GradeSelection As String)
        Select Case GradeSelection
            Case "OnGrade"
                Me.LabelDistBelowGrade.Visible = False
                Me.NumericTextBoxDistBelowGrade.Visible = False
                Me.CheckBoxPerimeterInsulation.Visible = True

            Case "BelowGrade"
                Me.LabelDistBelowGrade.Visible = True
                Me.NumericTextBoxDistBelowGrade.Visible = True
                Me.CheckBoxPerimeterInsulation.Visible = False

            Case Else
                MsgBox("Invalid Grade Selection: " & GradeSelection)

        End Select
    End Sub

    Private Sub RadioButtonQualityVeryDamaged_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonQualityVeryDamaged.Click
        ShowVeryDamagedInsulationWarning()
    End Sub

End Class
