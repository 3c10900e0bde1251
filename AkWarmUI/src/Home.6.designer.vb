Partial Class Home
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Home))
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.FileMenu.Text = "&File"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.SaveToolStripMenuItem.MergeIndex = 5
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.SaveAsToolStripMenuItem.MergeIndex = 6
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save &As"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator5, Me.ToolStripMenuItemPrintInputs, Me.ImportClientTemplateToolStripMenuItem, Me.ToolStripSeparator6, Me.ToolStripMenuItemExportToHPXML, Me.ToolStripMenuItemHomeEnergyScore, Me.ToolStripMenuItemExportForHouseRater})
        Me.ToolsMenu.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.ToolsMenu.MergeIndex = 3
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(47, 20)
        Me.ToolsMenu.Text = "&Tools"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(218, 6)
        '
        'ToolStripMenuItemPrintInputs
        '
        Me.ToolStripMenuItemPrintInputs.Name = "ToolStripMenuItemPrintInputs"
        Me.ToolStripMenuItemPrintInputs.Size = New System.Drawing.Size(221, 22)
        Me.ToolStripMenuItemPrintInputs.Text = "Print Inputs..."
        '
        'ImportClientTemplateToolStripMenuItem
        '
        Me.ImportClientTemplateToolStripMenuItem.Name = "ImportClientTemplateToolStripMenuItem"
        Me.ImportClientTemplateToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.ImportClientTemplateToolStripMenuItem.Text = "Import Client Info..."
        Me.ImportClientTemplateToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(218, 6)
        '
        'ToolStripMenuItemExportToHPXML
        '
        Me.ToolStripMenuItemExportToHPXML.Name = "ToolStripMenuItemExportToHPXML"
        Me.ToolStripMenuItemExportToHPXML.Size = New System.Drawing.Size(221, 22)
        Me.ToolStripMenuItemExportToHPXML.Text = "Export to hpXML..."
        '
        'ToolStripMenuItemHomeEnergyScore
        '
        Me.ToolStripMenuItemHomeEnergyScore.Name = "ToolStripMenuItemHomeEnergyScore"
        Me.ToolStripMenuItemHomeEnergyScore.Size = New System.Drawing.Size(221, 22)
        Me.ToolStripMenuItemHomeEnergyScore.Text = "Home Energy Score (beta)..."
        Me.ToolStripMenuItemHomeEnergyScore.Visible = False
        '
        'ToolStripMenuItemExportForHouseRater
        '
        Me.ToolStripMenuItemExportForHouseRater.Name = "ToolStripMenuItemExportForHouseRater"
        Me.ToolStripMenuItemExportForHouseRater.Size = New System.Drawing.Size(221, 22)
        Me.ToolStripMenuItemExportForHouseRater.Text = "Export for HouseRater..."
        '
        'QCToolStripMenuItem
        '
        Me.QCToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowBindingInfoToolStripMenuItem, Me.ShowFormSizeToolStripMenuItem, Me.RaiseAnErrorToolStripMenuItem, Me.ShowFileDebugInfoToolStripMenuItem})
        Me.QCToolStripMenuItem.Name = "QCToolStripMenuItem"
        Me.QCToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.QCToolStripMenuItem.Text = "Debug"
        Me.QCToolStripMenuItem.Visible = False
        '
        'ShowBindingInfoToolStripMenuItem
        '
        Me.ShowBindingInfoToolStripMenuItem.Name = "ShowBindingInfoToolStripMenuItem"
        Me.ShowBindingInfoToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ShowBindingInfoToolStripMenuItem.Text = "Show Binding Info"
        '
        'ShowFormSizeToolStripMenuItem
        '
        Me.ShowFormSizeToolStripMenuItem.Name = "ShowFormSizeToolStripMenuItem"
        Me.ShowFormSizeToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ShowFormSizeToolStripMenuItem.Text = "Show Form Sizes"
        '
        'RaiseAnErrorToolStripMenuItem
        '
        Me.RaiseAnErrorToolStripMenuItem.Name = "RaiseAnErrorToolStripMenuItem"
        Me.RaiseAnErrorToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.RaiseAnErrorToolStripMenuItem.Text = "Raise an Error"
        '
        'ShowFileDebugInfoToolStripMenuItem
        '
        Me.ShowFileDebugInfoToolStripMenuItem.Name = "ShowFileDebugInfoToolStripMenuItem"
        Me.ShowFileDebugInfoToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ShowFileDebugInfoToolStripMenuItem.Text = "Show File Debug Info"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider1.ContainerControl = Me
        '
        'BindingToHeaters
        '
        Me.BindingToHeaters.DataMember = "SpaceHeaters"
        Me.BindingToHeaters.DataSource = Me.BindingToHome
        '
        'BindingToDHWHeaters
        '
        Me.BindingToDHWHeaters.DataMember = "DHWheaters"
        Me.BindingToDHWHeaters.DataSource = Me.BindingToHome
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "https://help.example/documentation/"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 24
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn2.HeaderText = "Category"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 55
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.HeaderText = "Component Type"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "N1"
        DataGridViewCellStyle28.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn5.HeaderText = "R-Value"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 51
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.Format = "N0"
        DataGridViewCellStyle29.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn6.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 35
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.Format = "N0"
        DataGridViewCellStyle30.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn7.HeaderText = "Upgrade Device"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn8.HeaderText = "Upgrade Device"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CalculationResultsControlHome
        '
        Me.CalculationResultsControlHome.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CalculationResultsControlHome.CalcResults = Nothing
        Me.CalculationResultsControlHome.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculationResultsControlHome.Location = New System.Drawing.Point(0, 9)
        Me.CalculationResultsControlHome.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CalculationResultsControlHome.Name = "CalculationResultsControlHome"
        Me.CalculationResultsControlHome.Size = New System.Drawing.Size(992, 703)
        Me.CalculationResultsControlHome.TabIndex = 7
        Me.CalculationResultsControlHome.Visible = False
        '
        'Home
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(1000, 710)
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.ClientSize = New System.Drawing.Size(1002, 716)
        Me.Controls.Add(Me.HomeMenuStrip)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.TabControlHomeInputs)
        Me.Controls.Add(Me.CalculationResultsControlHome)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(400, 200)
        Me.Name = "Home"
        Me.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Home Description"
        Me.TabControlHomeInputs.ResumeLayout(False)
        Me.tabClient.ResumeLayout(False)
        Me.SplitContainerClientTab.Panel1.ResumeLayout(False)
        Me.SplitContainerClientTab.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerClientTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerClientTab.ResumeLayout(False)
        Me.fraCompanyName.ResumeLayout(False)
        Me.fraCompanyName.PerformLayout()
        Me.RadioGroupBoxOwnerType.ResumeLayout(False)
        Me.RadioGroupBoxOwnerType.PerformLayout()
        Me.fraClientAddr.ResumeLayout(False)
        Me.fraClientAddr.PerformLayout()
        Me.fraHomeAddr.ResumeLayout(False)
        Me.fraHomeAddr.PerformLayout()
        Me.PanelStreetAddress.ResumeLayout(False)
        Me.PanelStreetAddress.PerformLayout()
        Me.PanelLatLong.ResumeLayout(False)
        Me.PanelLatLong.PerformLayout()
        Me.fraClientName.ResumeLayout(False)
        Me.fraClientName.PerformLayout()
        Me.PanelClientBEES.ResumeLayout(False)
        Me.GroupBoxBEESDetails.ResumeLayout(False)
        Me.GroupBoxBEESDetails.PerformLayout()
        Me.PanelClientRater.ResumeLayout(False)
        Me.pnlRater.ResumeLayout(False)
        Me.pnlRater.PerformLayout()
        Me.PanelClientRating.ResumeLayout(False)
        Me.fraRatingInfo.ResumeLayout(False)
        Me.fraRatingInfo.PerformLayout()
        Me.PanelApplicationNumber.ResumeLayout(False)
        Me.PanelApplicationNumber.PerformLayout()
        Me.tabGeneral.ResumeLayout(False)
        Me.SplitContainerGeneral.Panel1.ResumeLayout(False)
        Me.SplitContainerGeneral.Panel2.ResumeLayout(False)
        Me.SplitContainerGeneral.Panel2.PerformLayout()
        CType(Me.SplitContainerGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerGeneral.ResumeLayout(False)
        Me.fraOccupancy.ResumeLayout(False)
        Me.fraOccupancy.PerformLayout()
        Me.RadioGroupBoxOccupancy.ResumeLayout(False)
        Me.fraHouseType.ResumeLayout(False)
        Me.fraHouseType.PerformLayout()
        Me.TableLayoutPanelHouseType.ResumeLayout(False)
        Me.TableLayoutPanelHouseType.PerformLayout()
        Me.PanelMobileHomeSN.ResumeLayout(False)
        Me.PanelMobileHomeSN.PerformLayout()
        Me.PanelUnitLocation.ResumeLayout(False)
        Me.PanelUnitLocation.PerformLayout()
        Me.PanelNumLivingUnits.ResumeLayout(False)
        Me.PanelNumLivingUnits.PerformLayout()
        Me.PanelYearBuilt.ResumeLayout(False)
        Me.PanelYearBuilt.PerformLayout()
        Me.PanelNumBedrooms.ResumeLayout(False)
        Me.PanelNumBedrooms.PerformLayout()
        Me.tabNotes.ResumeLayout(False)
        Me.ContextMenuStripRichTextBox.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPageIRMs.ResumeLayout(False)
        Me.PanelGeneralActuals.ResumeLayout(False)
        Me.fraActualEnergy.ResumeLayout(False)
        Me.fraActualEnergy.PerformLayout()
        Me.RadioGroupBoxWindshielding.ResumeLayout(False)
        Me.RadioGroupBoxWindshielding.PerformLayout()
        Me.TabShell.ResumeLayout(False)
        Me.PanelShellComponentsList.ResumeLayout(False)
        CType(Me.DataGridViewShellComponentsByCategory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabAir.ResumeLayout(False)
        Me.AirSubTabControl.ResumeLayout(False)
        Me.AirSubtabAirPage.ResumeLayout(False)
        Me.SplitContainerAir.Panel1.ResumeLayout(False)
        Me.SplitContainerAir.Panel1.PerformLayout()
        Me.SplitContainerAir.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerAir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerAir.ResumeLayout(False)
        CType(Me.NumericUpDownCeilingHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxAirImprovements.ResumeLayout(False)
        Me.PanelAirLeakageImprovementInputs.ResumeLayout(False)
        Me.PanelAirLeakageImprovementInputs.PerformLayout()
        Me.fraEnergyBlower.ResumeLayout(False)
        Me.fraEnergyBlower.PerformLayout()
        Me.RadioGroupBoxBlowerTestOrEst.ResumeLayout(False)
        Me.RadioGroupBoxBlowerTestOrEst.PerformLayout()
        Me.PanelAirSpotVentilation.ResumeLayout(False)
        Me.GroupBoxSpotVentilation.ResumeLayout(False)
        Me.PanelAirVentImprovements.ResumeLayout(False)
        Me.GroupBoxVentilationImprovements.ResumeLayout(False)
        Me.PanelAirVentilation.ResumeLayout(False)
        Me.GroupBoxMechanicalVentilation.ResumeLayout(False)
        Me.RadioGroupBoxVentilationSystemType.ResumeLayout(False)
        Me.RadioGroupBoxVentilationSystemType.PerformLayout()
        Me.PanelVentSystemDetails.ResumeLayout(False)
        Me.PanelVentSystemDetails.PerformLayout()
        CType(Me.BindingToHome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AirSubtabHealthPage.ResumeLayout(False)
        Me.TabHeater.ResumeLayout(False)
        Me.TabControlHeaters.ResumeLayout(False)
        Me.TabPagePrimaryHeater.ResumeLayout(False)
        Me.TabPageSecondaryHeater.ResumeLayout(False)
        Me.PanelHeaterSetback.ResumeLayout(False)
        Me.PanelHeaterSetback.PerformLayout()
        Me.RadioGroupBoxNightSetbackThermostat.ResumeLayout(False)
        Me.RadioGroupBoxNightSetbackThermostat.PerformLayout()
        Me.TabHotWater.ResumeLayout(False)
        Me.SplitContainerHotWater.Panel1.ResumeLayout(False)
        Me.SplitContainerHotWater.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerHotWater, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerHotWater.ResumeLayout(False)
        Me.fraHotWaterHeater.ResumeLayout(False)
        Me.fraHotWaterHeater.PerformLayout()
        Me.pnlDHWinfo.ResumeLayout(False)
        Me.pnlDHWinfo.PerformLayout()
        Me.GroupBoxDHWReplacement.ResumeLayout(False)
        Me.RadioGroupBoxDHWLocation.ResumeLayout(False)
        Me.fraDesignHeatLoss.ResumeLayout(False)
        Me.TabCooling.ResumeLayout(False)
        Me.GroupBoxCoolingSystem.ResumeLayout(False)
        Me.GroupBoxCoolingSystem.PerformLayout()
        Me.PanelCoolingSystemDetails.ResumeLayout(False)
        Me.PanelCoolingSystemDetails.PerformLayout()
        Me.GroupBoxCoolingSystemDistribution.ResumeLayout(False)
        Me.GroupBoxCoolingSystemDistribution.PerformLayout()
        Me.TabLightsAndAppliances.ResumeLayout(False)
        Me.RadioGroupBoxLightsAndAppliances.ResumeLayout(False)
        Me.RadioGroupBoxLightsAndAppliances.PerformLayout()
        Me.PanelLightsAndAppliancesInputs.ResumeLayout(False)
        Me.PanelLightsAndApplinacesItemizedInputs.ResumeLayout(False)
        Me.PanelLightsAndApplinacesBasicInputs.ResumeLayout(False)
        Me.fraOtherMajor.ResumeLayout(False)
        Me.RadioGroupBoxRange.ResumeLayout(False)
        Me.RadioGroupBoxOven.ResumeLayout(False)
        Me.RadioGroupBoxDryer.ResumeLayout(False)
        Me.RadioGroupBoxMiscElectricUse.ResumeLayout(False)
        Me.TabActualsRenewables.ResumeLayout(False)
        Me.TabControlActualsRenewables.ResumeLayout(False)
        Me.TabPageActuals.ResumeLayout(False)
        Me.GroupBoxFuelUsage.ResumeLayout(False)
        Me.TabPageActualConsumption.ResumeLayout(False)
        Me.TabPageRenewables.ResumeLayout(False)
        CType(Me.BindingToShellComponents, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HomeMenuStrip.ResumeLayout(False)
        Me.HomeMenuStrip.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingToHeaters, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingToDHWHeaters, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
