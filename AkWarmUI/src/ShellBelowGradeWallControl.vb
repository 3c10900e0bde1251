' Edits a below-grade wall (a Sh_BelowWall) in a form. Each time the data source changes, every
' field is set up and bound to that wall. The signed GradeDistance is shown as a positive number
' plus three radio buttons (above, on or below grade), and the binding's Format and Parse handlers
' convert between the two. Choosing a wall type shows or hides the masonry and framed-wall groups,
' and choosing a framing type sets the framed-wall insulation control's CavityThickness.
Imports AkWarmCalc.EnumExtensionMethods
Imports AkWarmCalc
Imports AkWarmEnergyLibraryEntities

Public Class ShellBelowGradeWallControl
    ''' <summary>
    ''' Widens each control in the flow panel to the client width minus its own left and right
    ''' margins, so a width of 400 with margins of 3 and 3 gives 394. PerformLayout then makes the
    ''' panel lay them out again at once.
    ''' </summary>
    Private Sub ShellBelowGradeWallControl_ClientSizeChanged(sender As Object, e As EventArgs) Handles Me.ClientSizeChanged
        'set fields with a flow layout panel to anchor left to preserve the margins
        For Each c As Control In FlowLayoutPanel1.Controls
            c.Anchor = AnchorStyles.Left
            c.Width = ClientSize.Width - c.Margin.Left - c.Margin.Right
        Next
        FlowLayoutPanel1.PerformLayout()
    End Sub
    Private Sub ShellBelowGradeWallControl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Disable the Area Calc 
        AreaCalculatorDialogEnabled = False
    End Sub
    ''' <summary>
    ''' Runs again each time the data source changes, so every binding below is set up for the new
    ''' wall.
    ''' </summary>
    Private Sub ShellBelowGradeWallControl_ShellComponentDataSourceChanged() Handles Me.ShellComponentDataSourceChanged
        'Set Control Properties and Databindings
        SetControlProperties(TextBoxAverageHeight, "Average height of the wall (feet).", "WallHeight", , , "wall-area")
        SetControlProperties(NumericTextBoxDistToGrade, "Distance above or below grade (feet).", "GradeDistance", , , "wall-area")
        ' Relies on the GradeDistance binding set up on the line above being at index 0. The
        ' handlers turn the stored signed distance into the shown magnitude and back.
        AddHandler NumericTextBoxDistToGrade.DataBindings(0).Format, AddressOf NumericTextBoxDistToGrade_BindingFormat
        AddHandler NumericTextBoxDistToGrade.DataBindings(0).Parse, AddressOf NumericTextBoxDistToGrade_BindingParse

        'Wall Type
        SetControlProperties(ComboBoxWallType, "Select the type of below-grade wall.", "WallType", "Enum", "Sh_BelowWall+BelowWallType", "bg-wall-construction")
        'Insulating Sheathing
        SetControlProperties(InsulationInputControlInsulSheathing,
                             "Select the type and thickness of sheathing insulation.",,,, "continuous-insulation")
        InsulationInputControlInsulSheathing.LoadDropDown(InsulationInputControl.InsulCategories.Sheathing)
        AddDatabinding(InsulationInputControlInsulSheathing, "InsulTypeID", "InsulSheathing.InsulID", True)
        AddDatabinding(InsulationInputControlInsulSheathing, "Thickness", "InsulSheathing.Thickness")
        'Crawlspace and Window/door
        SetControlProperties(CheckBoxIsCrawlWall, "Is this a crawlspace wall?", "IsCrawlWall")
        SetControlProperties(CheckBoxHasWindowsDoors, "Does this wall have any windows or doors?", "HasWindowsDoors")
        'Masonry
        'combo boxes need to bind to a list rather than use the EnumType so they display names not values.
        SetControlProperties(ComboBoxMasonryType, "Select they type of Masonry Wall.", "Masonry")
        ' Fills the list from the library's Masonry objects, using the "Active = True" and "Order"
        ' arguments as given.
        UI_Helpers.ListControl_SetListDatasource(ComboBoxMasonryType, EnergyUtil.EnergyLibrary.GetEnergyLibraryObjects("Masonry", "Active = True", "Order"), , "ValueShort")
        'Framed Wall
        SetControlProperties(ComboBoxFrameType, "Select the type of framing.", "FrameSection.FrameType")
        UI_Helpers.ListControl_SetListDatasource(ComboBoxFrameType, EnergyUtil.EnergyLibrary.GetEnergyLibraryObjects("Framing", "Active = True", "Order"), , "ValueShort")
        SetControlProperties(InsulationInputControlFramedWall, "Select the type and thickness of insulationin the framed wall.")
        InsulationInputControlFramedWall.LoadDropDown(InsulationInputControl.InsulCategories.Cavity)
        ' Bound to the framed section's insulation layer itself: Mono's bindings don't follow a path
        ' three deep.
        Dim layer = CType(DataSource, Sh_BelowWall).FrameSection.Insulation
        ' Clearing first keeps bindings from piling up when this handler runs again for a new data
        ' source.
        InsulationInputControlFramedWall.DataBindings.Clear()
        InsulationInputControlFramedWall.DataBindings.Add("InsulTypeID", layer, "InsulID", True)
        InsulationInputControlFramedWall.DataBindings.Add("Thickness", layer, "Thickness", True)
        SetControlProperties(RadioGroupBoxStudSpacing, "Spacing of framing members (inches).", "FrameSection.Spacing")
        'Wall Quality
        SetControlProperties(RadioGroupBoxQuality, "Estimate the quality of the insulation.", "InsulQuality")

    End Sub

#Region " Handle Control type Updates for Databinding"
    ''' <summary>
    ''' Picks the radio button from the sign of the stored distance and shows only its size. For
    ''' example, -2 checks Below, shows the panel and displays "2". For zero, the panel is hidden by
    ''' the On Grade CheckedChanged handler, not here.
    ''' </summary>
    Private Sub NumericTextBoxDistToGrade_BindingFormat(ByVal sender As System.Object, ByVal cevent As System.Windows.Forms.ConvertEventArgs)
        Dim dist As Object = cevent.Value
        If dist = 0 Then
            RadioButtonTopOnGrade.Checked = True
        ElseIf dist > 0 Then
            RadioButtonTopAboveGrade.Checked = True
            PanelDistToGrade.Visible = True
        ElseIf dist < 0 Then
            RadioButtonTopBelowGrade.Checked = True
            PanelDistToGrade.Visible = True
        End If
        cevent.Value = Math.Abs(cevent.Value).ToString
    End Sub
    ''' <summary>
    ''' Reverses the format step. With Below checked, a typed "2" is stored as -2. With On Grade
    ''' checked, the stored value is 0. With Above checked, the parsed value is kept, so it stays
    ''' positive.
    ''' </summary>
    Private Sub NumericTextBoxDistToGrade_BindingParse(ByVal sender As System.Object, ByVal cevent As System.Windows.Forms.ConvertEventArgs)
        If RadioButtonTopBelowGrade.Checked Then
            cevent.Value = -1 * Math.Abs(CSng(cevent.Value))
        ElseIf RadioButtonTopOnGrade.Checked Then
            cevent.Value = 0
        End If
    End Sub
    Private Sub RadioButtonTopAboveGrade_Click(sender As Object, e As EventArgs) Handles RadioButtonTopAboveGrade.Click
        PanelDistToGrade.Visible = True
        ' A zero would format back as On Grade, so the distance is bumped to 1 so the chosen side
        ' sticks.
        If NumericTextBoxDistToGrade.Value = 0 Then NumericTextBoxDistToGrade.Value = 1
        ' Writing through the binding runs the Parse handler, which saves the value with the sign
        ' of the chosen button.
        NumericTextBoxDistToGrade.DataBindings(0).WriteValue()
    End Sub
    Private Sub RadioButtonTopBelowGrade_Click(sender As Object, e As EventArgs) Handles RadioButtonTopBelowGrade.Click
        PanelDistToGrade.Visible = True
        ' Same as for Above, but Parse stores the bumped 1 as -1.
        If NumericTextBoxDistToGrade.Value = 0 Then NumericTextBoxDistToGrade.Value = 1
        NumericTextBoxDistToGrade.DataBindings(0).WriteValue()
    End Sub
    ''' <summary>
    ''' This also fires when the Format handler checks On Grade for a zero distance. The write-back
    ''' then stores 0 again.
    ''' </summary>
    Private Sub RadioButtonTopOnGrade_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTopOnGrade.CheckedChanged
        If RadioButtonTopOnGrade.Checked Then
            PanelDistToGrade.Visible = False
            NumericTextBoxDistToGrade.Value = 0
            NumericTextBoxDistToGrade.DataBindings(0).WriteValue()
        End If
    End Sub
    Private Sub ComboBoxWallType_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxWallType.SelectedValueChanged
        ' A negative index means no wall type is chosen, so every dependent group is hidden.
        If ComboBoxWallType.SelectedIndex >= 0 Then
            'insul sheathing and quality  visible for all wall types
            GroupBoxInsulatingSheathing.Visible = True
            RadioGroupBoxQuality.Visible = True
            'masonry
            Select Case CType(ComboBoxWallType.SelectedItem.Value, Sh_BelowWall.BelowWallType)
                Case Sh_BelowWall.BelowWallType.All_Weather_Wood
                    GroupBoxMasonryLayer.Visible = False
                    GroupBoxFramedWall.Visible = True
                Case Sh_BelowWall.BelowWallType.Masonry
                    GroupBoxMasonryLayer.Visible = True
                    GroupBoxFramedWall.Visible = False
                Case Sh_BelowWall.BelowWallType.Strapped_Masonry
                    GroupBoxMasonryLayer.Visible = True
                    GroupBoxFramedWall.Visible = True
                ' Any other wall type hides both the masonry and the framed groups.
                Case Else
                    GroupBoxMasonryLayer.Visible = False
                    GroupBoxFramedWall.Visible = False
            End Select
        Else
            'nothing selected in type 
            GroupBoxInsulatingSheathing.Visible = False
            RadioGroupBoxQuality.Visible = False
            GroupBoxMasonryLayer.Visible = False
            GroupBoxFramedWall.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Sender is used late-bound. The selected value is used to look up the library Framing entry,
    ''' and that entry's Width becomes the framed insulation control's CavityThickness. If no entry
    ''' is found, the thickness is left as it was.
    ''' </summary>
    Private Sub ComboBoxFrameType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxFrameType.SelectedIndexChanged
        With sender
            If .SelectedIndex > -1 Then
                Dim selectedFraming As Framing = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of Framing)(.SelectedValue)
                If selectedFraming IsNot Nothing Then
                    InsulationInputControlFramedWall.CavityThickness = selectedFraming.Width.Value
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Only a click shows the warning, so setting this button in code does not show it.
    ''' </summary>
    Private Sub RadioButtonQualityVeryDamaged_Click(sender As Object, e As EventArgs) Handles RadioButtonQualityVeryDamaged.Click
        ShowVeryDamagedInsulationWarning()
    End Sub
#End Region

End Class
