' Keeps the building form's heating and cooling tabs in step with the project's existing and
' proposed HVAC systems. When the proposed heat plant list or a distribution list changes, the
' handlers recompute the heat plant loads of the distributions, the hot water system and other
' generic loads, then refresh their bound controls. The "same as existing" checkbox moves the
' retrofit controls between two modes: showing the existing system read-only, or editing a cloned
' copy as the proposed system. A shared _DoNotReenterHVAC flag stops the checkbox handler from
' acting on its own programmatic uncheck. Layout handlers size the controls, and paired tab-change
' handlers keep the existing and retrofit tab strips on the same page.
Partial Public Class Building
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs when the retrofit heat plant list changes. Each consumer of proposed heat plant loads
    ''' is passed the proposed HtPlantList: every distribution, then the hot water system, then both
    ''' sides of each generic load. RefreshHeatPlantLoads is called after the distribution loop so
    ''' the grid shows the updated loads.
    ''' </summary>
    Private Sub HeatPlantListChangeProposed() Handles RetrofitHeatPlantListControl.ListChanged
        For Each dist As AkWarmCalc.Distribution In ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ProposedSystem.ThermalDistributionList
            'loop through all the distribution systems and update the plant that they are attached to
            AkWarmCalc.BuildingInputs.UpdatePlantLoads(ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ProposedSystem.HtPlantList, dist.HeatPlantLoads)
        Next
        RetrofitDistributionListControl.RefreshHeatPlantLoads()

        ' The DataSource is set again after this update because the hot water control's binding
        ' may have been changed elsewhere while no heat plants existed.
        AkWarmCalc.BuildingInputs.UpdatePlantLoads(ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ProposedSystem.HtPlantList, ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ProposedSystem.DHWsys.HeatPlantLoads)
        'Reset the Datasource because we may have changed it if there is no Heating Plants
        RetrofitDHWsystemControl.HeatingPlantLoadBindingSource.DataSource = ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ProposedSystem.DHWsys.HeatPlantLoads

        'loop through all other commercial "process" loads and fix their heat plant loads
        For Each gl As AkWarmCalc.GenericLoadPrePost In ThisAkWarmProject.Bldg.BldgInputs.OtherGenericLoads
            ' Both the existing and the proposed side of each generic load are updated against the
            ' proposed plant list, with Nothing as the first argument.
            gl.ExistingSystem.HeatPlantLoads.UpdatePlants(Nothing, ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ProposedSystem.HtPlantList)
            gl.ProposedSystem.HeatPlantLoads.UpdatePlants(Nothing, ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ProposedSystem.HtPlantList)
        Next

    End Sub


    ''' <summary>
    ''' A new existing distribution needs plant loads for both heating and cooling, so both existing
    ''' list-change handlers run.
    ''' </summary>
    Private Sub ExistingDistributionAdded() Handles ExistingDistributionListControl.NewDistributionAdded
        HeatPlantListChange()
        CoolingPlantListChange()
    End Sub

    Private Sub RetrofitDistributionAddded() Handles RetrofitDistributionListControl.NewDistributionAdded
        HeatPlantListChangeProposed()
        CoolingPlantListChangeProposed()
    End Sub


    Private Sub SameAsExistingCheckChange(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles SameAsExistingCheckBox.CheckedChanged
        If _DoNotReenterHVAC Then
            _DoNotReenterHVAC = False
            Exit Sub
        End If

        _DoNotReenterHVAC = False

        ' The warning is shown only when a proposed system already exists. Answering No restores
        ' the unchecked state and leaves the proposed system as it was.
        If SameAsExistingCheckBox.Checked Then
            'reset all the values
            If (ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ProposedSystem IsNot Nothing) AndAlso _
                (MsgBox("This will cause you to Lose any Edits you have made" + vbCrLf + _
                       "to the Retrofit System.  Do you wish to Continue?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Will Lose Edits") = MsgBoxResult.No) Then
                _DoNotReenterHVAC = True
                SameAsExistingCheckBox.Checked = False
                Exit Sub
            End If

            RetrofitHeatPlantListControl.Enabled = False
            RetrofitDistributionListControl.Enabled = False
            RetrofitCoolingPlantListControl.Enabled = False
            RetrofitOutsideAirCoolingNumeric.Enabled = False
            RetrofitDHWsystemControl.Enabled = False
            NumericTextBoxHVAC_Proposed_Cost.Enabled = False
            NumericTextBoxHVAC_Maintenance_Cost_Change.Enabled = False
            RetrofitDescriptionHeatingCoolingTextBox.Enabled = False

            ' In checked mode the retrofit controls are disabled and point at the existing
            ' system's lists, so they show the existing data rather than a separate copy.
            RetrofitHeatPlantListControl.HeatPlantList = ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ExistingSystem.HtPlantList
            RetrofitDistributionListControl.DistributionList = ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ExistingSystem.ThermalDistributionList
            RetrofitCoolingPlantListControl.CoolPlantList = ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ExistingSystem.ClgPlantList
            ' The old bindings are cleared first, so that adding the binding to the existing
            ' system's OutsideAirCoolingCFMperFt2 does not collide with the earlier one.
            RetrofitOutsideAirCoolingNumeric.DataBindings.Clear()
            SetControlProperties(RetrofitOutsideAirCoolingNumeric, "", "Home", "HVACsystemExistingProposed.ExistingSystem.OutsideAirCoolingCFMperFt2", "", "", "", Nothing)
            RetrofitDHWsystemControl.DHWbindingSource.DataSource = ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ExistingSystem.DHWsys
            ' Hides the first column of the plant load grid while the control shows the existing
            ' hot water system.
            RetrofitDHWsystemControl.HeatingPlantLoadGridView.Columns(0).Visible = False
            'ExistingHeating Plant is never used, you just assign the Existing to your Proposed system
            For Each genericLoad In ThisAkWarmProject.Bldg.BldgInputs.OtherGenericLoads
                ' Each generic load's plant loads on both sides are updated against a new, empty
                ' HeatPlantList.
                genericLoad.ExistingSystem.HeatPlantLoads.UpdatePlants(Nothing, New AkWarmCalc.HeatPlantList)
                genericLoad.ProposedSystem.HeatPlantLoads.UpdatePlants(Nothing, New AkWarmCalc.HeatPlantList)
            Next

        Else
            RetrofitHeatPlantListControl.Enabled = True
            RetrofitDistributionListControl.Enabled = True
            RetrofitCoolingPlantListControl.Enabled = True
            RetrofitOutsideAirCoolingNumeric.Enabled = True
            RetrofitDHWsystemControl.Enabled = True
            NumericTextBoxHVAC_Proposed_Cost.Enabled = True
            NumericTextBoxHVAC_Maintenance_Cost_Change.Enabled = True
            RetrofitDescriptionHeatingCoolingTextBox.Enabled = True

            'make a Clone of it
            Dim anHVACsystem As AkWarmCalc.HVACsystem = CType(ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ExistingSystem.Clone, AkWarmCalc.HVACsystem)
            'now set this cloned object to the Proposed system
            ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ProposedSystem = anHVACsystem
            SetupProposedHVACbindings()

        End If
        ' Pushes the checkbox state into its bound property at once, instead of waiting for focus
        ' to leave the control.
        SameAsExistingCheckBox.DataBindings("Checked").WriteValue()

    End Sub


    ''' <summary>
    ''' Recomputes the widths whenever the tab lays out, so font or DPI settings do not cut off the
    ''' outside air cooling field and its label.
    ''' </summary>
    Private Sub HeatCoolTabControl_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles HeatCoolTabControl.Layout
        'This will setup the widths in case user is not using the Large fonts and changing DPI settings
        AutoSizeControl(ExistingOutsideAirCoolingNumeric, LabelSqFtFloorArea, False, ErrorProvider1)
        AutoSizeControl(LabelOutsideAirCoolingCFMperF, ExistingOutsideAirCoolingNumeric, False, ErrorProvider1)

    End Sub

    Private Sub ExpandRetroHeatingCoolingDescrButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandRetroHeatingCoolingDescrButton.Click
        ' The Using block disposes the popup once it closes, whether the result is OK or Cancel.
        Using frmTextEdit As New EditTextPopup
            'set this to be one level before the actual textbox, because when this is CLOSED it will set the TextBoxControl text equal to the Popup EditTextBox.Text
            'we want the BindinContext to come back to here, and not get OVER written by the popup
            frmTextEdit.TextBoxControl = RetrofitDescriptionHeatingCoolingTextBox
            ' Only OK writes the text back to the binding. On Cancel, the bound property keeps its
            ' earlier value.
            If frmTextEdit.ShowDialog() = Windows.Forms.DialogResult.OK Then
                'so we will have to do binding here as it is like a POST binding event for this textbox
                RetrofitDescriptionHeatingCoolingTextBox.DataBindings.Item(0).WriteValue()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Layout is suspended while the controls are sized, so each resize does not trigger another
    ''' layout pass. Each AutoSizeControl call takes the control to size and, second, the control
    ''' that precedes it, so the order follows the chain of controls across the panel.
    ''' </summary>
    Private Sub PanelHVACRetrofitInfo_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles PanelHVACRetrofitInfo.Layout
        PanelHVACRetrofitInfo.SuspendLayout()

        AutoSizeControl(LabelHVAC_Proposed_Cost, SameAsExistingCheckBox, False, ErrorProvider1)
        AutoSizeControl(NumericTextBoxHVAC_Proposed_Cost, LabelHVAC_Proposed_Cost, False, ErrorProvider1)
        AutoSizeControl(LabelHVAC_Life, NumericTextBoxHVAC_Proposed_Cost, False, ErrorProvider1)
        AutoSizeControl(NumericTextBoxHVAC_Life, LabelHVAC_Life, False, ErrorProvider1)
        AutoSizeControl(LabelHVAC_Maintenance_Cost_Change, NumericTextBoxHVAC_Life, False, ErrorProvider1)
        AutoSizeControl(NumericTextBoxHVAC_Maintenance_Cost_Change, LabelHVAC_Maintenance_Cost_Change, False, ErrorProvider1)
        AutoSizeControl(LabelRetrofitDescriptionHeatingCooling, NumericTextBoxHVAC_Maintenance_Cost_Change, False, ErrorProvider1)
        AutoSizeControl(RetrofitDescriptionHeatingCoolingTextBox, LabelRetrofitDescriptionHeatingCooling, False, ErrorProvider1)
        ' The description box fills the rest of the panel, leaving room for the expand button and
        ' a 12-pixel margin. For example, a width of 600, a button 24 wide and a Left of 200 give
        ' 600 - 24 - 200 - 12 = 364.
        RetrofitDescriptionHeatingCoolingTextBox.Width = PanelHVACRetrofitInfo.ClientSize.Width - ExpandRetroHeatingCoolingDescrButton.Width - RetrofitDescriptionHeatingCoolingTextBox.Left - 12

        PanelHVACRetrofitInfo.ResumeLayout()

    End Sub
    ''' <summary>
    ''' The existing and retrofit heating/cooling tab controls mirror each other's SelectedIndex, so
    ''' switching either one shows the same page on both sides.
    ''' </summary>
    Private Sub HeatCoolTabControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HeatCoolTabControl.SelectedIndexChanged
        TabControlRetrofitHeatCool.SelectedIndex = HeatCoolTabControl.SelectedIndex
    End Sub

    Private Sub TabControlRetrofitHeatCool_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControlRetrofitHeatCool.SelectedIndexChanged
        HeatCoolTabControl.SelectedIndex = TabControlRetrofitHeatCool.SelectedIndex
    End Sub

    ''' <summary>
    ''' Does the same mirroring for the distribution and hot water tab controls as the
    ''' heating/cooling pair above.
    ''' </summary>
    Private Sub DistDHWTabControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DistDHWTabControl.SelectedIndexChanged
        TabControlRetrofitDistributionDHW.SelectedIndex = DistDHWTabControl.SelectedIndex
    End Sub

    Private Sub TabControlRetrofitDistributionDHW_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControlRetrofitDistributionDHW.SelectedIndexChanged
        DistDHWTabControl.SelectedIndex = TabControlRetrofitDistributionDHW.SelectedIndex
    End Sub

    ''' <summary>
    ''' Passes status text from the other commercial loads control on to the form's status display.
    ''' </summary>
    Private Sub BuildingOtherCommercialLoadsControl_UpdateStatusText(ByVal theText As String) Handles BuildingOtherCommercialLoadsControl.UpdateStatusText
        UpdateStatusText(theText)
    End Sub

    ''' <summary>
    ''' F1 help goes to ShowAkWarmHelp with the sender and the HelpProvider, while the title-bar
    ''' help button passes an empty topic.
    ''' </summary>
    Private Sub Building_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ShowAkWarmHelp(sender, hlpevent, HelpProvider1)
    End Sub

    Private Sub Building_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        ShowAkWarmHelp("")
    End Sub
End Class
