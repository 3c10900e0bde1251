Partial Class Home
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.pnlDHWinfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlDHWinfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlDHWinfo.Location = New System.Drawing.Point(3, 74)
        Me.pnlDHWinfo.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlDHWinfo.Name = "pnlDHWinfo"
        Me.pnlDHWinfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pnlDHWinfo.Size = New System.Drawing.Size(451, 574)
        Me.pnlDHWinfo.TabIndex = 2
        Me.pnlDHWinfo.Visible = False
        '
        'LabelEnergyFactorJustification
        '
        Me.LabelEnergyFactorJustification.AutoSize = True
        Me.LabelEnergyFactorJustification.Location = New System.Drawing.Point(24, 74)
        Me.LabelEnergyFactorJustification.Name = "LabelEnergyFactorJustification"
        Me.LabelEnergyFactorJustification.Size = New System.Drawing.Size(46, 14)
        Me.LabelEnergyFactorJustification.TabIndex = 10
        Me.LabelEnergyFactorJustification.Text = "Details:"
        '
        'TextBoxEnergyFactorJustification
        '
        Me.TextBoxEnergyFactorJustification.Location = New System.Drawing.Point(76, 71)
        Me.TextBoxEnergyFactorJustification.Name = "TextBoxEnergyFactorJustification"
        Me.TextBoxEnergyFactorJustification.Size = New System.Drawing.Size(362, 22)
        Me.TextBoxEnergyFactorJustification.TabIndex = 9
        '
        'NumericTextBoxEnergyFactor
        '
        Me.NumericTextBoxEnergyFactor.AllowDecimal = True
        Me.NumericTextBoxEnergyFactor.AllowNegative = False
        Me.NumericTextBoxEnergyFactor.AllowNull = False
        Me.NumericTextBoxEnergyFactor.FormatString = "###.##"
        Me.NumericTextBoxEnergyFactor.Location = New System.Drawing.Point(242, 42)
        Me.NumericTextBoxEnergyFactor.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericTextBoxEnergyFactor.Name = "NumericTextBoxEnergyFactor"
        Me.NumericTextBoxEnergyFactor.Size = New System.Drawing.Size(60, 22)
        Me.NumericTextBoxEnergyFactor.TabIndex = 5
        Me.NumericTextBoxEnergyFactor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxEnergyFactor.Value = 0
        '
        'GroupBoxDHWReplacement
        '
        Me.GroupBoxDHWReplacement.Controls.Add(Me.ImprovementInputsControlDHW)
        Me.GroupBoxDHWReplacement.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDHWReplacement.Location = New System.Drawing.Point(3, 310)
        Me.GroupBoxDHWReplacement.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxDHWReplacement.Name = "GroupBoxDHWReplacement"
        Me.GroupBoxDHWReplacement.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxDHWReplacement.Size = New System.Drawing.Size(441, 241)
        Me.GroupBoxDHWReplacement.TabIndex = 8
        Me.GroupBoxDHWReplacement.TabStop = False
        Me.GroupBoxDHWReplacement.Text = "Replacement Hot Water Heater"
        '
        'ImprovementInputsControlDHW
        '
        Me.ImprovementInputsControlDHW.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.ImprovementInputsControlDHW.BoilerplateCategory = "None"
        Me.ImprovementInputsControlDHW.Datasource = Nothing
        Me.ImprovementInputsControlDHW.DisplayMember = ""
        Me.ImprovementInputsControlDHW.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImprovementInputsControlDHW.IDLabel = "Type of New System to Evaluate:"
        Me.ImprovementInputsControlDHW.LibraryCostsProvider = Nothing
        Me.ImprovementInputsControlDHW.Location = New System.Drawing.Point(7, 29)
        Me.ImprovementInputsControlDHW.LocationProvider = Nothing
        Me.ImprovementInputsControlDHW.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ImprovementInputsControlDHW.MinimumSize = New System.Drawing.Size(299, 140)
        Me.ImprovementInputsControlDHW.Name = "ImprovementInputsControlDHW"
        Me.ImprovementInputsControlDHW.SelectedIndex = -1
        Me.ImprovementInputsControlDHW.Size = New System.Drawing.Size(428, 204)
        Me.ImprovementInputsControlDHW.TabIndex = 0
        Me.ImprovementInputsControlDHW.ValueMember = ""
        '
        'HeaterSelectionControlDHW
        '
        Me.HeaterSelectionControlDHW.AutoSize = True
        Me.HeaterSelectionControlDHW.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.HeaterSelectionControlDHW.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaterSelectionControlDHW.HeaterType = AkWarmUI.DialogSelectHeater.HeaterType.DHW
        Me.HeaterSelectionControlDHW.Location = New System.Drawing.Point(100, 4)
        Me.HeaterSelectionControlDHW.Margin = New System.Windows.Forms.Padding(4)
        Me.HeaterSelectionControlDHW.Name = "HeaterSelectionControlDHW"
        Me.HeaterSelectionControlDHW.Size = New System.Drawing.Size(337, 24)
        Me.HeaterSelectionControlDHW.TabIndex = 1
        Me.HeaterSelectionControlDHW.Value = 0
        '
        'LinkLabelGAMA
        '
        Me.LinkLabelGAMA.AutoSize = True
        Me.LinkLabelGAMA.LinkArea = New System.Windows.Forms.LinkArea(19, 4)
        Me.LinkLabelGAMA.Location = New System.Drawing.Point(7, 45)
        Me.LinkLabelGAMA.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabelGAMA.Name = "LinkLabelGAMA"
        Me.LinkLabelGAMA.Size = New System.Drawing.Size(212, 19)
        Me.LinkLabelGAMA.TabIndex = 3
        Me.LinkLabelGAMA.TabStop = True
        Me.LinkLabelGAMA.Text = "Energy Factor from AHRI, if Available:"
        Me.LinkLabelGAMA.UseCompatibleTextRendering = True
        '
        'RadioGroupBoxDHWLocation
        '
        Me.RadioGroupBoxDHWLocation.Controls.Add(Me.optDHWLocUnCond)
        Me.RadioGroupBoxDHWLocation.Controls.Add(Me.optDWHLocSemiCond)
        Me.RadioGroupBoxDHWLocation.Controls.Add(Me.optDHWLocConditioned)
        Me.RadioGroupBoxDHWLocation.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxDHWLocation.Location = New System.Drawing.Point(4, 153)
        Me.RadioGroupBoxDHWLocation.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxDHWLocation.Name = "RadioGroupBoxDHWLocation"
        Me.RadioGroupBoxDHWLocation.Padding = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxDHWLocation.Size = New System.Drawing.Size(375, 122)
        Me.RadioGroupBoxDHWLocation.TabIndex = 7
        Me.RadioGroupBoxDHWLocation.TabStop = False
        Me.RadioGroupBoxDHWLocation.Text = "Location of Water Heater"
        Me.RadioGroupBoxDHWLocation.Value = "0"
        '
        'optDHWLocUnCond
        '
        Me.optDHWLocUnCond.BackColor = System.Drawing.SystemColors.Control
        Me.optDHWLocUnCond.Cursor = System.Windows.Forms.Cursors.Default
        Me.optDHWLocUnCond.Enabled = False
        Me.optDHWLocUnCond.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDHWLocUnCond.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optDHWLocUnCond.Location = New System.Drawing.Point(23, 86)
        Me.optDHWLocUnCond.Margin = New System.Windows.Forms.Padding(4)
        Me.optDHWLocUnCond.Name = "optDHWLocUnCond"
        Me.optDHWLocUnCond.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optDHWLocUnCond.Size = New System.Drawing.Size(321, 26)
        Me.optDHWLocUnCond.TabIndex = 2
        Me.optDHWLocUnCond.Tag = "2"
        Me.optDHWLocUnCond.Text = "Un-Conditioned Space, < 50 deg F"
        Me.optDHWLocUnCond.UseVisualStyleBackColor = False
        '
        'optDWHLocSemiCond
        '
        Me.optDWHLocSemiCond.BackColor = System.Drawing.SystemColors.Control
        Me.optDWHLocSemiCond.Cursor = System.Windows.Forms.Cursors.Default
        Me.optDWHLocSemiCond.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDWHLocSemiCond.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optDWHLocSemiCond.Location = New System.Drawing.Point(23, 56)
        Me.optDWHLocSemiCond.Margin = New System.Windows.Forms.Padding(4)
        Me.optDWHLocSemiCond.Name = "optDWHLocSemiCond"
        Me.optDWHLocSemiCond.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optDWHLocSemiCond.Size = New System.Drawing.Size(317, 26)
        Me.optDWHLocSemiCond.TabIndex = 1
        Me.optDWHLocSemiCond.Tag = "1"
        Me.optDWHLocSemiCond.Text = "Semi-Conditioned Space, 50-60 deg F"
        Me.optDWHLocSemiCond.UseVisualStyleBackColor = False
        '
        'optDHWLocConditioned
        '
        Me.optDHWLocConditioned.BackColor = System.Drawing.SystemColors.Control
        Me.optDHWLocConditioned.Checked = True
        Me.optDHWLocConditioned.Cursor = System.Windows.Forms.Cursors.Default
        Me.optDHWLocConditioned.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDHWLocConditioned.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optDHWLocConditioned.Location = New System.Drawing.Point(23, 28)
        Me.optDHWLocConditioned.Margin = New System.Windows.Forms.Padding(4)
        Me.optDHWLocConditioned.Name = "optDHWLocConditioned"
        Me.optDHWLocConditioned.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optDHWLocConditioned.Size = New System.Drawing.Size(317, 26)
        Me.optDHWLocConditioned.TabIndex = 0
        Me.optDHWLocConditioned.TabStop = True
        Me.optDHWLocConditioned.Tag = "0"
        Me.optDHWLocConditioned.Text = "Conditioned Space, > 60 deg F"
        Me.optDHWLocConditioned.UseVisualStyleBackColor = False
        '
        'chkBlanket
        '
        Me.chkBlanket.BackColor = System.Drawing.SystemColors.Control
        Me.chkBlanket.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBlanket.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkBlanket.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBlanket.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBlanket.Location = New System.Drawing.Point(4, 109)
        Me.chkBlanket.Margin = New System.Windows.Forms.Padding(4)
        Me.chkBlanket.Name = "chkBlanket"
        Me.chkBlanket.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkBlanket.Size = New System.Drawing.Size(277, 26)
        Me.chkBlanket.TabIndex = 6
        Me.chkBlanket.Text = "&Insulating Water Heater Blanket?"
        Me.chkBlanket.UseVisualStyleBackColor = False
        '
        'LabelDHWEquipType
        '
        Me.LabelDHWEquipType.AutoSize = True
        Me.LabelDHWEquipType.BackColor = System.Drawing.Color.Transparent
        Me.LabelDHWEquipType.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelDHWEquipType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDHWEquipType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelDHWEquipType.Location = New System.Drawing.Point(4, 10)
        Me.LabelDHWEquipType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelDHWEquipType.Name = "LabelDHWEquipType"
        Me.LabelDHWEquipType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelDHWEquipType.Size = New System.Drawing.Size(77, 14)
        Me.LabelDHWEquipType.TabIndex = 0
        Me.LabelDHWEquipType.Text = "E&quip. Type:"
        '
        'ComboBoxDHWFuelType
        '
        Me.ComboBoxDHWFuelType.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBoxDHWFuelType.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBoxDHWFuelType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDHWFuelType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDHWFuelType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBoxDHWFuelType.Location = New System.Drawing.Point(116, 37)
        Me.ComboBoxDHWFuelType.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxDHWFuelType.Name = "ComboBoxDHWFuelType"
        Me.ComboBoxDHWFuelType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBoxDHWFuelType.Size = New System.Drawing.Size(264, 22)
        Me.ComboBoxDHWFuelType.TabIndex = 1
        '
        'LabelDHWFuelType
        '
        Me.LabelDHWFuelType.AutoSize = True
        Me.LabelDHWFuelType.BackColor = System.Drawing.Color.Transparent
        Me.LabelDHWFuelType.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelDHWFuelType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDHWFuelType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelDHWFuelType.Location = New System.Drawing.Point(8, 42)
        Me.LabelDHWFuelType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelDHWFuelType.Name = "LabelDHWFuelType"
        Me.LabelDHWFuelType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelDHWFuelType.Size = New System.Drawing.Size(65, 14)
        Me.LabelDHWFuelType.TabIndex = 0
        Me.LabelDHWFuelType.Text = "F&uel Type:"
        '
        'fraDesignHeatLoss
        '
        Me.fraDesignHeatLoss.Controls.Add(Me.DesignHeatLossControl1)
        Me.fraDesignHeatLoss.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fraDesignHeatLoss.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraDesignHeatLoss.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraDesignHeatLoss.Location = New System.Drawing.Point(3, 0)
        Me.fraDesignHeatLoss.Name = "fraDesignHeatLoss"
        Me.fraDesignHeatLoss.Size = New System.Drawing.Size(520, 674)
        Me.fraDesignHeatLoss.TabIndex = 2
        Me.fraDesignHeatLoss.TabStop = False
        Me.fraDesignHeatLoss.Text = "Design Heat Loss Inputs"
        '
        'DesignHeatLossControl1
        '
        Me.DesignHeatLossControl1.AutoScroll = True
        Me.DesignHeatLossControl1.DefaultHelpTopic = ""
        Me.DesignHeatLossControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DesignHeatLossControl1.Location = New System.Drawing.Point(3, 20)
        Me.DesignHeatLossControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.DesignHeatLossControl1.MaximumSize = New System.Drawing.Size(600, 650)
        Me.DesignHeatLossControl1.MinimumSize = New System.Drawing.Size(400, 514)
        Me.DesignHeatLossControl1.Name = "DesignHeatLossControl1"
        Me.DesignHeatLossControl1.Size = New System.Drawing.Size(514, 650)
        Me.DesignHeatLossControl1.TabIndex = 0
        '
        'TabCooling
        '
        Me.TabCooling.Controls.Add(Me.GroupBoxCoolingSystem)
        Me.HelpProvider1.SetHelpKeyword(Me.TabCooling, "resi-cool-sys")
        Me.HelpProvider1.SetHelpNavigator(Me.TabCooling, System.Windows.Forms.HelpNavigator.Topic)
        Me.TabCooling.Location = New System.Drawing.Point(4, 36)
        Me.TabCooling.Name = "TabCooling"
        Me.HelpProvider1.SetShowHelp(Me.TabCooling, True)
        Me.TabCooling.Size = New System.Drawing.Size(994, 674)
        Me.TabCooling.TabIndex = 6
        Me.TabCooling.Text = "Cooling"
        Me.TabCooling.UseVisualStyleBackColor = True
        '
        'GroupBoxCoolingSystem
        '
        Me.GroupBoxCoolingSystem.Controls.Add(Me.PanelCoolingSystemDetails)
        Me.GroupBoxCoolingSystem.Controls.Add(Me.CheckBoxCoolingSystemIsPresent)
        Me.GroupBoxCoolingSystem.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxCoolingSystem.Location = New System.Drawing.Point(8, 22)
        Me.GroupBoxCoolingSystem.Name = "GroupBoxCoolingSystem"
        Me.GroupBoxCoolingSystem.Size = New System.Drawing.Size(383, 255)
        Me.GroupBoxCoolingSystem.TabIndex = 2
        Me.GroupBoxCoolingSystem.TabStop = False
        Me.GroupBoxCoolingSystem.Text = "Cooling System"
        '
        'PanelCoolingSystemDetails
        '
        Me.PanelCoolingSystemDetails.Controls.Add(Me.GroupBoxCoolingSystemDistribution)
        Me.PanelCoolingSystemDetails.Controls.Add(Me.NumericTextBoxCoolingSystemSEER)
        Me.PanelCoolingSystemDetails.Controls.Add(Me.LabelCoolingSystemSEER)
        Me.PanelCoolingSystemDetails.Controls.Add(Me.NumericTextBoxCoolingSystemSetpoint)
        Me.PanelCoolingSystemDetails.Controls.Add(Me.LabelCoolingSystemSetpoint)
        Me.PanelCoolingSystemDetails.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelCoolingSystemDetails.Location = New System.Drawing.Point(17, 46)
        Me.PanelCoolingSystemDetails.Name = "PanelCoolingSystemDetails"
        Me.PanelCoolingSystemDetails.Size = New System.Drawing.Size(353, 203)
        Me.PanelCoolingSystemDetails.TabIndex = 1
        Me.PanelCoolingSystemDetails.Visible = False
        '
        'GroupBoxCoolingSystemDistribution
        '
        Me.GroupBoxCoolingSystemDistribution.Controls.Add(Me.ComboBoxCoolingSystemDistributionType)
        Me.GroupBoxCoolingSystemDistribution.Controls.Add(Me.CheckBoxCoolingSystemDistributionMeetsIECCReducedLeakageSpec)
        Me.GroupBoxCoolingSystemDistribution.Controls.Add(Me.CheckBoxCoolingSystemDistributionInConditionedSpace)
        Me.GroupBoxCoolingSystemDistribution.Controls.Add(Me.LabelCoolingDistributionType)
        Me.GroupBoxCoolingSystemDistribution.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxCoolingSystemDistribution.Location = New System.Drawing.Point(7, 74)
        Me.GroupBoxCoolingSystemDistribution.Name = "GroupBoxCoolingSystemDistribution"
        Me.GroupBoxCoolingSystemDistribution.Size = New System.Drawing.Size(339, 117)
        Me.GroupBoxCoolingSystemDistribution.TabIndex = 6
        Me.GroupBoxCoolingSystemDistribution.TabStop = False
        Me.GroupBoxCoolingSystemDistribution.Text = "Distribution"
        '
        'ComboBoxCoolingSystemDistributionType
        '
        Me.ComboBoxCoolingSystemDistributionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCoolingSystemDistributionType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCoolingSystemDistributionType.FormattingEnabled = True
        Me.ComboBoxCoolingSystemDistributionType.Location = New System.Drawing.Point(153, 24)
        Me.ComboBoxCoolingSystemDistributionType.Name = "ComboBoxCoolingSystemDistributionType"
        Me.ComboBoxCoolingSystemDistributionType.Size = New System.Drawing.Size(166, 22)
        Me.ComboBoxCoolingSystemDistributionType.TabIndex = 6
        '
        'CheckBoxCoolingSystemDistributionMeetsIECCReducedLeakageSpec
        '
        Me.CheckBoxCoolingSystemDistributionMeetsIECCReducedLeakageSpec.AutoSize = True
        Me.CheckBoxCoolingSystemDistributionMeetsIECCReducedLeakageSpec.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCoolingSystemDistributionMeetsIECCReducedLeakageSpec.Location = New System.Drawing.Point(18, 84)
        Me.CheckBoxCoolingSystemDistributionMeetsIECCReducedLeakageSpec.Name = "CheckBoxCoolingSystemDistributionMeetsIECCReducedLeakageSpec"
        Me.CheckBoxCoolingSystemDistributionMeetsIECCReducedLeakageSpec.Size = New System.Drawing.Size(224, 18)
        Me.CheckBoxCoolingSystemDistributionMeetsIECCReducedLeakageSpec.TabIndex = 4
        Me.CheckBoxCoolingSystemDistributionMeetsIECCReducedLeakageSpec.Text = "Meets IECC Reduced Leakage Spec "
        Me.CheckBoxCoolingSystemDistributionMeetsIECCReducedLeakageSpec.UseVisualStyleBackColor = True
        '
        'CheckBoxCoolingSystemDistributionInConditionedSpace
        '
        Me.CheckBoxCoolingSystemDistributionInConditionedSpace.AutoSize = True
        Me.CheckBoxCoolingSystemDistributionInConditionedSpace.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCoolingSystemDistributionInConditionedSpace.Location = New System.Drawing.Point(18, 56)
        Me.CheckBoxCoolingSystemDistributionInConditionedSpace.Name = "CheckBoxCoolingSystemDistributionInConditionedSpace"
        Me.CheckBoxCoolingSystemDistributionInConditionedSpace.Size = New System.Drawing.Size(204, 18)
        Me.CheckBoxCoolingSystemDistributionInConditionedSpace.TabIndex = 3
        Me.CheckBoxCoolingSystemDistributionInConditionedSpace.Text = "Is Entirely in Conditioned Space?"
        Me.CheckBoxCoolingSystemDistributionInConditionedSpace.UseVisualStyleBackColor = True
        '
        'LabelCoolingDistributionType
        '
        Me.LabelCoolingDistributionType.AutoSize = True
        Me.LabelCoolingDistributionType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCoolingDistributionType.Location = New System.Drawing.Point(15, 27)
        Me.LabelCoolingDistributionType.Name = "LabelCoolingDistributionType"
        Me.LabelCoolingDistributionType.Size = New System.Drawing.Size(104, 14)
        Me.LabelCoolingDistributionType.TabIndex = 0
        Me.LabelCoolingDistributionType.Text = "Distribution Type:"
        '
        'NumericTextBoxCoolingSystemSEER
        '
        Me.NumericTextBoxCoolingSystemSEER.AllowDecimal = True
        Me.NumericTextBoxCoolingSystemSEER.AllowNegative = False
        Me.NumericTextBoxCoolingSystemSEER.AllowNull = False
        Me.NumericTextBoxCoolingSystemSEER.FormatString = "###.#"
        Me.NumericTextBoxCoolingSystemSEER.Location = New System.Drawing.Point(270, 42)
        Me.NumericTextBoxCoolingSystemSEER.Name = "NumericTextBoxCoolingSystemSEER"
        Me.NumericTextBoxCoolingSystemSEER.Size = New System.Drawing.Size(64, 22)
        Me.NumericTextBoxCoolingSystemSEER.TabIndex = 5
        Me.NumericTextBoxCoolingSystemSEER.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxCoolingSystemSEER.Value = 0
        '
        'LabelCoolingSystemSEER
        '
        Me.LabelCoolingSystemSEER.AutoSize = True
        Me.LabelCoolingSystemSEER.Location = New System.Drawing.Point(4, 45)
        Me.LabelCoolingSystemSEER.Name = "LabelCoolingSystemSEER"
        Me.LabelCoolingSystemSEER.Size = New System.Drawing.Size(228, 14)
        Me.LabelCoolingSystemSEER.TabIndex = 4
        Me.LabelCoolingSystemSEER.Text = "Seasonal Energy Efficiency Ratio (SEER):"
        '
        'NumericTextBoxCoolingSystemSetpoint
        '
        Me.NumericTextBoxCoolingSystemSetpoint.AllowDecimal = True
        Me.NumericTextBoxCoolingSystemSetpoint.AllowNegative = False
        Me.NumericTextBoxCoolingSystemSetpoint.AllowNull = False
        Me.NumericTextBoxCoolingSystemSetpoint.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxCoolingSystemSetpoint.FormatString = "##.#"
        Me.NumericTextBoxCoolingSystemSetpoint.Location = New System.Drawing.Point(270, 8)
        Me.NumericTextBoxCoolingSystemSetpoint.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.NumericTextBoxCoolingSystemSetpoint.Name = "NumericTextBoxCoolingSystemSetpoint"
        Me.NumericTextBoxCoolingSystemSetpoint.Size = New System.Drawing.Size(64, 22)
        Me.NumericTextBoxCoolingSystemSetpoint.TabIndex = 3
        Me.NumericTextBoxCoolingSystemSetpoint.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxCoolingSystemSetpoint.Value = 0
        '
        'LabelCoolingSystemSetpoint
        '
        Me.LabelCoolingSystemSetpoint.AutoSize = True
        Me.LabelCoolingSystemSetpoint.BackColor = System.Drawing.Color.Transparent
        Me.LabelCoolingSystemSetpoint.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelCoolingSystemSetpoint.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCoolingSystemSetpoint.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelCoolingSystemSetpoint.Location = New System.Drawing.Point(4, 11)
        Me.LabelCoolingSystemSetpoint.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCoolingSystemSetpoint.Name = "LabelCoolingSystemSetpoint"
        Me.LabelCoolingSystemSetpoint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelCoolingSystemSetpoint.Size = New System.Drawing.Size(208, 14)
        Me.LabelCoolingSystemSetpoint.TabIndex = 2
        Me.LabelCoolingSystemSetpoint.Text = "Cooling &Thermostat Setpoint, deg F:"
        '
        'CheckBoxCoolingSystemIsPresent
        '
        Me.CheckBoxCoolingSystemIsPresent.AutoSize = True
        Me.CheckBoxCoolingSystemIsPresent.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCoolingSystemIsPresent.Location = New System.Drawing.Point(17, 22)
        Me.CheckBoxCoolingSystemIsPresent.Name = "CheckBoxCoolingSystemIsPresent"
        Me.CheckBoxCoolingSystemIsPresent.Size = New System.Drawing.Size(184, 18)
        Me.CheckBoxCoolingSystemIsPresent.TabIndex = 0
        Me.CheckBoxCoolingSystemIsPresent.Text = "Is a Cooling System Present?"
        Me.CheckBoxCoolingSystemIsPresent.UseVisualStyleBackColor = True
        '
        'TabLightsAndAppliances
        '
        Me.TabLightsAndAppliances.Controls.Add(Me.RadioGroupBoxLightsAndAppliances)
        Me.HelpProvider1.SetHelpKeyword(Me.TabLightsAndAppliances, "resi-electrical-major-appliances")
        Me.HelpProvider1.SetHelpNavigator(Me.TabLightsAndAppliances, System.Windows.Forms.HelpNavigator.Topic)
        Me.TabLightsAndAppliances.Location = New System.Drawing.Point(4, 36)
        Me.TabLightsAndAppliances.Name = "TabLightsAndAppliances"
        Me.HelpProvider1.SetShowHelp(Me.TabLightsAndAppliances, True)
        Me.TabLightsAndAppliances.Size = New System.Drawing.Size(994, 674)
        Me.TabLightsAndAppliances.TabIndex = 7
        Me.TabLightsAndAppliances.Text = "Lights & Appliances"
        Me.TabLightsAndAppliances.UseVisualStyleBackColor = True
        '
        'RadioGroupBoxLightsAndAppliances
        '
        Me.RadioGroupBoxLightsAndAppliances.Controls.Add(Me.PanelLightsAndAppliancesInputs)
        Me.RadioGroupBoxLightsAndAppliances.Controls.Add(Me.RadioButtonLightsAndAppliancesItemizedInputs)
        Me.RadioGroupBoxLightsAndAppliances.Controls.Add(Me.RadioButtonLightsAndApplinacesBasicInputs)
        Me.RadioGroupBoxLightsAndAppliances.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioGroupBoxLightsAndAppliances.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxLightsAndAppliances.Location = New System.Drawing.Point(0, 0)
        Me.RadioGroupBoxLightsAndAppliances.Name = "RadioGroupBoxLightsAndAppliances"
        Me.RadioGroupBoxLightsAndAppliances.Size = New System.Drawing.Size(994, 674)
        Me.RadioGroupBoxLightsAndAppliances.TabIndex = 1
        Me.RadioGroupBoxLightsAndAppliances.TabStop = False
        Me.RadioGroupBoxLightsAndAppliances.Value = "False"
        '
        'PanelLightsAndAppliancesInputs
        '
        Me.PanelLightsAndAppliancesInputs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelLightsAndAppliancesInputs.Controls.Add(Me.PanelLightsAndApplinacesItemizedInputs)
        Me.PanelLightsAndAppliancesInputs.Controls.Add(Me.PanelLightsAndApplinacesBasicInputs)
        Me.PanelLightsAndAppliancesInputs.Location = New System.Drawing.Point(6, 47)
        Me.PanelLightsAndAppliancesInputs.Name = "PanelLightsAndAppliancesInputs"
        Me.PanelLightsAndAppliancesInputs.Size = New System.Drawing.Size(982, 624)
        Me.PanelLightsAndAppliancesInputs.TabIndex = 2
        '
        'PanelLightsAndApplinacesItemizedInputs
        '
        Me.PanelLightsAndApplinacesItemizedInputs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelLightsAndApplinacesItemizedInputs.Controls.Add(Me.LightsAndAppliancesControl1)
        Me.PanelLightsAndApplinacesItemizedInputs.Location = New System.Drawing.Point(419, 3)
        Me.PanelLightsAndApplinacesItemizedInputs.Name = "PanelLightsAndApplinacesItemizedInputs"
        Me.PanelLightsAndApplinacesItemizedInputs.Size = New System.Drawing.Size(560, 618)
        Me.PanelLightsAndApplinacesItemizedInputs.TabIndex = 1
        '
        'LightsAndAppliancesControl1
        '
        Me.LightsAndAppliancesControl1.DefaultHelpTopic = "resi-electrical-detailed-audit"
        Me.LightsAndAppliancesControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LightsAndAppliancesControl1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LightsAndAppliancesControl1.IncludeBasicDryer = False
        Me.LightsAndAppliancesControl1.IncludeBasicOven = False
        Me.LightsAndAppliancesControl1.IncludeBasicRange = False
        Me.LightsAndAppliancesControl1.Location = New System.Drawing.Point(0, 0)
        Me.LightsAndAppliancesControl1.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.LightsAndAppliancesControl1.Name = "LightsAndAppliancesControl1"
        Me.LightsAndAppliancesControl1.Size = New System.Drawing.Size(560, 618)
        Me.LightsAndAppliancesControl1.TabIndex = 0
        Me.LightsAndAppliancesControl1.UseBasicTotalMiscElectricalUse = False
        Me.LightsAndAppliancesControl1.UseWaitCursor = True
        '
        'PanelLightsAndApplinacesBasicInputs
        '
        Me.PanelLightsAndApplinacesBasicInputs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelLightsAndApplinacesBasicInputs.Controls.Add(Me.fraOtherMajor)
        Me.PanelLightsAndApplinacesBasicInputs.Controls.Add(Me.RadioGroupBoxMiscElectricUse)
        Me.PanelLightsAndApplinacesBasicInputs.Location = New System.Drawing.Point(3, 3)
        Me.PanelLightsAndApplinacesBasicInputs.Name = "PanelLightsAndApplinacesBasicInputs"
        Me.PanelLightsAndApplinacesBasicInputs.Size = New System.Drawing.Size(458, 618)
        Me.PanelLightsAndApplinacesBasicInputs.TabIndex = 0
        '
        'fraOtherMajor
        '
        Me.fraOtherMajor.BackColor = System.Drawing.SystemColors.Control
        Me.fraOtherMajor.Controls.Add(Me.RadioGroupBoxRange)
        Me.fraOtherMajor.Controls.Add(Me.RadioGroupBoxOven)
        Me.fraOtherMajor.Controls.Add(Me.RadioGroupBoxDryer)
        Me.fraOtherMajor.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraOtherMajor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraOtherMajor.Location = New System.Drawing.Point(4, 4)
        Me.fraOtherMajor.Margin = New System.Windows.Forms.Padding(4)
        Me.fraOtherMajor.Name = "fraOtherMajor"
        Me.fraOtherMajor.Padding = New System.Windows.Forms.Padding(0)
        Me.fraOtherMajor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraOtherMajor.Size = New System.Drawing.Size(430, 191)
        Me.fraOtherMajor.TabIndex = 2
        Me.fraOtherMajor.TabStop = False
        Me.fraOtherMajor.Text = "Other Major Appliances"
        '
        'RadioGroupBoxRange
        '
        Me.RadioGroupBoxRange.Controls.Add(Me.optRangePropane)
        Me.RadioGroupBoxRange.Controls.Add(Me.optRangeGas)
        Me.RadioGroupBoxRange.Controls.Add(Me.optRangeNone)
        Me.RadioGroupBoxRange.Controls.Add(Me.optRangeElectric)
        Me.RadioGroupBoxRange.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxRange.Location = New System.Drawing.Point(150, 37)
        Me.RadioGroupBoxRange.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxRange.Name = "RadioGroupBoxRange"
        Me.RadioGroupBoxRange.Padding = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxRange.Size = New System.Drawing.Size(130, 137)
        Me.RadioGroupBoxRange.TabIndex = 1
        Me.RadioGroupBoxRange.TabStop = False
        Me.RadioGroupBoxRange.Text = "Range"
        Me.RadioGroupBoxRange.Value = "1"
        '
        'optRangePropane
        '
        Me.optRangePropane.BackColor = System.Drawing.SystemColors.Control
        Me.optRangePropane.Cursor = System.Windows.Forms.Cursors.Default
        Me.optRangePropane.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangePropane.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRangePropane.Location = New System.Drawing.Point(8, 101)
        Me.optRangePropane.Margin = New System.Windows.Forms.Padding(4)
        Me.optRangePropane.Name = "optRangePropane"
        Me.optRangePropane.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optRangePropane.Size = New System.Drawing.Size(121, 26)
        Me.optRangePropane.TabIndex = 3
        Me.optRangePropane.Tag = "3"
        Me.optRangePropane.Text = "Propane"
        Me.optRangePropane.UseVisualStyleBackColor = False
        '
        'optRangeGas
        '
        Me.optRangeGas.BackColor = System.Drawing.SystemColors.Control
        Me.optRangeGas.Cursor = System.Windows.Forms.Cursors.Default
        Me.optRangeGas.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeGas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRangeGas.Location = New System.Drawing.Point(8, 76)
        Me.optRangeGas.Margin = New System.Windows.Forms.Padding(4)
        Me.optRangeGas.Name = "optRangeGas"
        Me.optRangeGas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optRangeGas.Size = New System.Drawing.Size(121, 26)
        Me.optRangeGas.TabIndex = 2
        Me.optRangeGas.Tag = "2"
        Me.optRangeGas.Text = "Natural Gas"
        Me.optRangeGas.UseVisualStyleBackColor = False
        '
        'optRangeNone
        '
        Me.optRangeNone.BackColor = System.Drawing.SystemColors.Control
        Me.optRangeNone.Cursor = System.Windows.Forms.Cursors.Default
        Me.optRangeNone.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeNone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRangeNone.Location = New System.Drawing.Point(8, 26)
        Me.optRangeNone.Margin = New System.Windows.Forms.Padding(4)
        Me.optRangeNone.Name = "optRangeNone"
        Me.optRangeNone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optRangeNone.Size = New System.Drawing.Size(121, 26)
        Me.optRangeNone.TabIndex = 0
        Me.optRangeNone.Tag = "-9"
        Me.optRangeNone.Text = "None"
        Me.optRangeNone.UseVisualStyleBackColor = False
        '
        'optRangeElectric
        '
        Me.optRangeElectric.BackColor = System.Drawing.SystemColors.Control
        Me.optRangeElectric.Checked = True
        Me.optRangeElectric.Cursor = System.Windows.Forms.Cursors.Default
        Me.optRangeElectric.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeElectric.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRangeElectric.Location = New System.Drawing.Point(8, 52)
        Me.optRangeElectric.Margin = New System.Windows.Forms.Padding(4)
        Me.optRangeElectric.Name = "optRangeElectric"
        Me.optRangeElectric.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optRangeElectric.Size = New System.Drawing.Size(121, 26)
        Me.optRangeElectric.TabIndex = 1
        Me.optRangeElectric.TabStop = True
        Me.optRangeElectric.Tag = "1"
        Me.optRangeElectric.Text = "Electric"
        Me.optRangeElectric.UseVisualStyleBackColor = False
        '
        'RadioGroupBoxOven
        '
        Me.RadioGroupBoxOven.Controls.Add(Me.optOvenPropane)
        Me.RadioGroupBoxOven.Controls.Add(Me.optOvenGas)
        Me.RadioGroupBoxOven.Controls.Add(Me.optOvenNone)
        Me.RadioGroupBoxOven.Controls.Add(Me.optOvenElectric)
        Me.RadioGroupBoxOven.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxOven.Location = New System.Drawing.Point(290, 37)
        Me.RadioGroupBoxOven.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxOven.Name = "RadioGroupBoxOven"
        Me.RadioGroupBoxOven.Padding = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxOven.Size = New System.Drawing.Size(130, 137)
        Me.RadioGroupBoxOven.TabIndex = 1
        Me.RadioGroupBoxOven.TabStop = False
        Me.RadioGroupBoxOven.Text = "Oven"
        Me.RadioGroupBoxOven.Value = "1"
        '
        'optOvenPropane
        '
        Me.optOvenPropane.BackColor = System.Drawing.SystemColors.Control
        Me.optOvenPropane.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOvenPropane.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOvenPropane.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOvenPropane.Location = New System.Drawing.Point(8, 101)
        Me.optOvenPropane.Margin = New System.Windows.Forms.Padding(4)
        Me.optOvenPropane.Name = "optOvenPropane"
        Me.optOvenPropane.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOvenPropane.Size = New System.Drawing.Size(121, 26)
        Me.optOvenPropane.TabIndex = 3
        Me.optOvenPropane.Tag = "3"
        Me.optOvenPropane.Text = "Propane"
        Me.optOvenPropane.UseVisualStyleBackColor = False
        '
        'optOvenGas
        '
        Me.optOvenGas.BackColor = System.Drawing.SystemColors.Control
        Me.optOvenGas.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOvenGas.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOvenGas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOvenGas.Location = New System.Drawing.Point(8, 76)
        Me.optOvenGas.Margin = New System.Windows.Forms.Padding(4)
        Me.optOvenGas.Name = "optOvenGas"
        Me.optOvenGas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOvenGas.Size = New System.Drawing.Size(121, 26)
        Me.optOvenGas.TabIndex = 2
        Me.optOvenGas.Tag = "2"
        Me.optOvenGas.Text = "Natural Gas"
        Me.optOvenGas.UseVisualStyleBackColor = False
        '
        'optOvenNone
        '
        Me.optOvenNone.BackColor = System.Drawing.SystemColors.Control
        Me.optOvenNone.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOvenNone.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOvenNone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOvenNone.Location = New System.Drawing.Point(8, 26)
        Me.optOvenNone.Margin = New System.Windows.Forms.Padding(4)
        Me.optOvenNone.Name = "optOvenNone"
        Me.optOvenNone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOvenNone.Size = New System.Drawing.Size(121, 26)
        Me.optOvenNone.TabIndex = 0
        Me.optOvenNone.Tag = "-9"
        Me.optOvenNone.Text = "None"
        Me.optOvenNone.UseVisualStyleBackColor = False
        '
        'optOvenElectric
        '
        Me.optOvenElectric.BackColor = System.Drawing.SystemColors.Control
        Me.optOvenElectric.Checked = True
        Me.optOvenElectric.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOvenElectric.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOvenElectric.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOvenElectric.Location = New System.Drawing.Point(8, 52)
        Me.optOvenElectric.Margin = New System.Windows.Forms.Padding(4)
        Me.optOvenElectric.Name = "optOvenElectric"
        Me.optOvenElectric.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOvenElectric.Size = New System.Drawing.Size(121, 26)
        Me.optOvenElectric.TabIndex = 1
        Me.optOvenElectric.TabStop = True
        Me.optOvenElectric.Tag = "1"
        Me.optOvenElectric.Text = "Electric"
        Me.optOvenElectric.UseVisualStyleBackColor = False
        '
        'RadioGroupBoxDryer
        '
        Me.RadioGroupBoxDryer.Controls.Add(Me.optDryerNone)
        Me.RadioGroupBoxDryer.Controls.Add(Me.optDryerPropane)
        Me.RadioGroupBoxDryer.Controls.Add(Me.optDryerElectric)
        Me.RadioGroupBoxDryer.Controls.Add(Me.optDryerGas)
        Me.RadioGroupBoxDryer.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxDryer.Location = New System.Drawing.Point(10, 37)
        Me.RadioGroupBoxDryer.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxDryer.Name = "RadioGroupBoxDryer"
        Me.RadioGroupBoxDryer.Padding = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxDryer.Size = New System.Drawing.Size(130, 137)
        Me.RadioGroupBoxDryer.TabIndex = 0
        Me.RadioGroupBoxDryer.TabStop = False
        Me.RadioGroupBoxDryer.Text = "Dryer"
        Me.RadioGroupBoxDryer.Value = "1"
        '
        'optDryerNone
        '
        Me.optDryerNone.BackColor = System.Drawing.SystemColors.Control
        Me.optDryerNone.Cursor = System.Windows.Forms.Cursors.Default
        Me.optDryerNone.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDryerNone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optDryerNone.Location = New System.Drawing.Point(8, 26)
        Me.optDryerNone.Margin = New System.Windows.Forms.Padding(4)
        Me.optDryerNone.Name = "optDryerNone"
        Me.optDryerNone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optDryerNone.Size = New System.Drawing.Size(121, 26)
        Me.optDryerNone.TabIndex = 0
        Me.optDryerNone.Tag = "-9"
        Me.optDryerNone.Text = "None"
        Me.optDryerNone.UseVisualStyleBackColor = False
        '
        'optDryerPropane
        '
        Me.optDryerPropane.BackColor = System.Drawing.SystemColors.Control
        Me.optDryerPropane.Cursor = System.Windows.Forms.Cursors.Default
        Me.optDryerPropane.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDryerPropane.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optDryerPropane.Location = New System.Drawing.Point(8, 101)
        Me.optDryerPropane.Margin = New System.Windows.Forms.Padding(4)
        Me.optDryerPropane.Name = "optDryerPropane"
        Me.optDryerPropane.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optDryerPropane.Size = New System.Drawing.Size(121, 26)
        Me.optDryerPropane.TabIndex = 3
        Me.optDryerPropane.Tag = "3"
        Me.optDryerPropane.Text = "Propane"
        Me.optDryerPropane.UseVisualStyleBackColor = False
        '
        'optDryerElectric
        '
        Me.optDryerElectric.BackColor = System.Drawing.SystemColors.Control
        Me.optDryerElectric.Checked = True
        Me.optDryerElectric.Cursor = System.Windows.Forms.Cursors.Default
        Me.optDryerElectric.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDryerElectric.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optDryerElectric.Location = New System.Drawing.Point(8, 52)
        Me.optDryerElectric.Margin = New System.Windows.Forms.Padding(4)
        Me.optDryerElectric.Name = "optDryerElectric"
        Me.optDryerElectric.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optDryerElectric.Size = New System.Drawing.Size(121, 26)
        Me.optDryerElectric.TabIndex = 1
        Me.optDryerElectric.TabStop = True
        Me.optDryerElectric.Tag = "1"
        Me.optDryerElectric.Text = "Electric"
        Me.optDryerElectric.UseVisualStyleBackColor = False
        '
        'optDryerGas
        '
        Me.optDryerGas.BackColor = System.Drawing.SystemColors.Control
        Me.optDryerGas.Cursor = System.Windows.Forms.Cursors.Default
        Me.optDryerGas.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDryerGas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optDryerGas.Location = New System.Drawing.Point(8, 76)
        Me.optDryerGas.Margin = New System.Windows.Forms.Padding(4)
        Me.optDryerGas.Name = "optDryerGas"
        Me.optDryerGas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optDryerGas.Size = New System.Drawing.Size(121, 26)
        Me.optDryerGas.TabIndex = 2
        Me.optDryerGas.Tag = "2"
        Me.optDryerGas.Text = "Natural Gas"
        Me.optDryerGas.UseVisualStyleBackColor = False
        '
        'RadioGroupBoxMiscElectricUse
        '
        Me.RadioGroupBoxMiscElectricUse.Controls.Add(Me.optOtherUseHigh)
        Me.RadioGroupBoxMiscElectricUse.Controls.Add(Me.lblMiscElec)
        Me.RadioGroupBoxMiscElectricUse.Controls.Add(Me.optOtherUseAverage)
        Me.RadioGroupBoxMiscElectricUse.Controls.Add(Me.optOtherUseLow)
        Me.RadioGroupBoxMiscElectricUse.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxMiscElectricUse.Location = New System.Drawing.Point(4, 221)
        Me.RadioGroupBoxMiscElectricUse.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxMiscElectricUse.Name = "RadioGroupBoxMiscElectricUse"
        Me.RadioGroupBoxMiscElectricUse.Padding = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxMiscElectricUse.Size = New System.Drawing.Size(380, 119)
        Me.RadioGroupBoxMiscElectricUse.TabIndex = 3
        Me.RadioGroupBoxMiscElectricUse.TabStop = False
        Me.RadioGroupBoxMiscElectricUse.Text = "Miscellaneous  Electric Use"
        Me.RadioGroupBoxMiscElectricUse.Value = "0"
        '
        'optOtherUseHigh
        '
        Me.optOtherUseHigh.BackColor = System.Drawing.SystemColors.Control
        Me.optOtherUseHigh.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOtherUseHigh.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOtherUseHigh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOtherUseHigh.Location = New System.Drawing.Point(277, 80)
        Me.optOtherUseHigh.Margin = New System.Windows.Forms.Padding(4)
        Me.optOtherUseHigh.Name = "optOtherUseHigh"
        Me.optOtherUseHigh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOtherUseHigh.Size = New System.Drawing.Size(81, 26)
        Me.optOtherUseHigh.TabIndex = 3
        Me.optOtherUseHigh.Tag = "2"
        Me.optOtherUseHigh.Text = "High"
        Me.optOtherUseHigh.UseVisualStyleBackColor = False
        '
        'lblMiscElec
        '
        Me.lblMiscElec.BackColor = System.Drawing.Color.Transparent
        Me.lblMiscElec.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMiscElec.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMiscElec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMiscElec.Location = New System.Drawing.Point(12, 25)
        Me.lblMiscElec.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMiscElec.Name = "lblMiscElec"
        Me.lblMiscElec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMiscElec.Size = New System.Drawing.Size(353, 52)
        Me.lblMiscElec.TabIndex = 0
        Me.lblMiscElec.Text = "For a House this Size, the Electric Use of the Lights and Other Appliances is:"
        '
        'optOtherUseAverage
        '
        Me.optOtherUseAverage.BackColor = System.Drawing.SystemColors.Control
        Me.optOtherUseAverage.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOtherUseAverage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOtherUseAverage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOtherUseAverage.Location = New System.Drawing.Point(133, 80)
        Me.optOtherUseAverage.Margin = New System.Windows.Forms.Padding(4)
        Me.optOtherUseAverage.Name = "optOtherUseAverage"
        Me.optOtherUseAverage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOtherUseAverage.Size = New System.Drawing.Size(89, 26)
        Me.optOtherUseAverage.TabIndex = 2
        Me.optOtherUseAverage.Tag = "1"
        Me.optOtherUseAverage.Text = "Average"
        Me.optOtherUseAverage.UseVisualStyleBackColor = False
        '
        'optOtherUseLow
        '
        Me.optOtherUseLow.BackColor = System.Drawing.SystemColors.Control
        Me.optOtherUseLow.Checked = True
        Me.optOtherUseLow.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOtherUseLow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOtherUseLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOtherUseLow.Location = New System.Drawing.Point(13, 80)
        Me.optOtherUseLow.Margin = New System.Windows.Forms.Padding(4)
        Me.optOtherUseLow.Name = "optOtherUseLow"
        Me.optOtherUseLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOtherUseLow.Size = New System.Drawing.Size(81, 26)
        Me.optOtherUseLow.TabIndex = 1
        Me.optOtherUseLow.TabStop = True
        Me.optOtherUseLow.Tag = "0"
        Me.optOtherUseLow.Text = "Low"
        Me.optOtherUseLow.UseVisualStyleBackColor = False
        '
        'RadioButtonLightsAndAppliancesItemizedInputs
        '
        Me.RadioButtonLightsAndAppliancesItemizedInputs.AutoSize = True
        Me.RadioButtonLightsAndAppliancesItemizedInputs.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonLightsAndAppliancesItemizedInputs.Location = New System.Drawing.Point(230, 21)
        Me.RadioButtonLightsAndAppliancesItemizedInputs.Name = "RadioButtonLightsAndAppliancesItemizedInputs"
        Me.RadioButtonLightsAndAppliancesItemizedInputs.Size = New System.Drawing.Size(127, 20)
        Me.RadioButtonLightsAndAppliancesItemizedInputs.TabIndex = 1
        Me.RadioButtonLightsAndAppliancesItemizedInputs.TabStop = True
        Me.RadioButtonLightsAndAppliancesItemizedInputs.Tag = "True"
        Me.RadioButtonLightsAndAppliancesItemizedInputs.Text = "Itemized Inputs"
        Me.RadioButtonLightsAndAppliancesItemizedInputs.UseVisualStyleBackColor = True
        '
        'RadioButtonLightsAndApplinacesBasicInputs
        '
        Me.RadioButtonLightsAndApplinacesBasicInputs.AutoSize = True
        Me.RadioButtonLightsAndApplinacesBasicInputs.Checked = True
        Me.RadioButtonLightsAndApplinacesBasicInputs.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonLightsAndApplinacesBasicInputs.Location = New System.Drawing.Point(74, 21)
        Me.RadioButtonLightsAndApplinacesBasicInputs.Name = "RadioButtonLightsAndApplinacesBasicInputs"
        Me.RadioButtonLightsAndApplinacesBasicInputs.Size = New System.Drawing.Size(104, 20)
        Me.RadioButtonLightsAndApplinacesBasicInputs.TabIndex = 0
        Me.RadioButtonLightsAndApplinacesBasicInputs.TabStop = True
        Me.RadioButtonLightsAndApplinacesBasicInputs.Tag = "False"
        Me.RadioButtonLightsAndApplinacesBasicInputs.Text = "Basic Inputs"
        Me.RadioButtonLightsAndApplinacesBasicInputs.UseVisualStyleBackColor = True
        '
        'TabActualsRenewables
        '
        Me.TabActualsRenewables.Controls.Add(Me.TabControlActualsRenewables)
        Me.HelpProvider1.SetHelpKeyword(Me.TabActualsRenewables, "actuals-renewables")
        Me.HelpProvider1.SetHelpNavigator(Me.TabActualsRenewables, System.Windows.Forms.HelpNavigator.Topic)
        Me.TabActualsRenewables.Location = New System.Drawing.Point(4, 36)
        Me.TabActualsRenewables.Name = "TabActualsRenewables"
        Me.HelpProvider1.SetShowHelp(Me.TabActualsRenewables, True)
        Me.TabActualsRenewables.Size = New System.Drawing.Size(994, 674)
        Me.TabActualsRenewables.TabIndex = 8
        Me.TabActualsRenewables.Text = "Actuals/Renewables"
        Me.TabActualsRenewables.UseVisualStyleBackColor = True
        '
        'TabControlActualsRenewables
        '
        Me.TabControlActualsRenewables.Controls.Add(Me.TabPageActuals)
        Me.TabControlActualsRenewables.Controls.Add(Me.TabPageActualConsumption)
        Me.TabControlActualsRenewables.Controls.Add(Me.TabPageRenewables)
        Me.TabControlActualsRenewables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlActualsRenewables.Location = New System.Drawing.Point(0, 0)
        Me.TabControlActualsRenewables.Name = "TabControlActualsRenewables"
        Me.TabControlActualsRenewables.SelectedIndex = 0
        Me.TabControlActualsRenewables.Size = New System.Drawing.Size(994, 674)
        Me.TabControlActualsRenewables.TabIndex = 1
        '
        'TabPageActuals
        '
        Me.TabPageActuals.Controls.Add(Me.GroupBoxFuelUsage)
        Me.TabPageActuals.Location = New System.Drawing.Point(4, 26)
        Me.TabPageActuals.Name = "TabPageActuals"
        Me.TabPageActuals.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageActuals.Size = New System.Drawing.Size(986, 644)
        Me.TabPageActuals.TabIndex = 0
        Me.TabPageActuals.Text = "Actual Usage"
        Me.TabPageActuals.UseVisualStyleBackColor = True
        '
        'GroupBoxFuelUsage
        '
        Me.GroupBoxFuelUsage.Controls.Add(Me.FuelUseListControl)
        Me.GroupBoxFuelUsage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxFuelUsage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxFuelUsage.Location = New System.Drawing.Point(3, 3)
        Me.GroupBoxFuelUsage.Name = "GroupBoxFuelUsage"
        Me.HelpProvider1.SetShowHelp(Me.GroupBoxFuelUsage, True)
        Me.GroupBoxFuelUsage.Size = New System.Drawing.Size(980, 638)
        Me.GroupBoxFuelUsage.TabIndex = 0
        Me.GroupBoxFuelUsage.TabStop = False
        Me.GroupBoxFuelUsage.Text = "Actual Fuel/Water Usage from Fuel or Utility Bills"
        '
        'FuelUseListControl
        '
        Me.FuelUseListControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FuelUseListControl.Location = New System.Drawing.Point(3, 19)
        Me.FuelUseListControl.Margin = New System.Windows.Forms.Padding(4)
        Me.FuelUseListControl.Name = "FuelUseListControl"
        Me.FuelUseListControl.NoDemandCharge = True
        Me.FuelUseListControl.Size = New System.Drawing.Size(974, 616)
        Me.FuelUseListControl.TabIndex = 0
        '
        'TabPageActualConsumption
        '
        Me.TabPageActualConsumption.Controls.Add(Me.ActualUsagesControlHome)
        Me.TabPageActualConsumption.Location = New System.Drawing.Point(4, 26)
        Me.TabPageActualConsumption.Name = "TabPageActualConsumption"
        Me.TabPageActualConsumption.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageActualConsumption.Size = New System.Drawing.Size(986, 644)
        Me.TabPageActualConsumption.TabIndex = 2
        Me.TabPageActualConsumption.Text = "Actual Consumption"
        Me.TabPageActualConsumption.UseVisualStyleBackColor = True
        '
        'ActualUsagesControlHome
        '
        Me.ActualUsagesControlHome.DataSource = Nothing
        Me.ActualUsagesControlHome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ActualUsagesControlHome.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActualUsagesControlHome.Location = New System.Drawing.Point(3, 3)
        Me.ActualUsagesControlHome.Margin = New System.Windows.Forms.Padding(4)
        Me.ActualUsagesControlHome.Name = "ActualUsagesControlHome"
        Me.ActualUsagesControlHome.Size = New System.Drawing.Size(980, 638)
        Me.ActualUsagesControlHome.TabIndex = 0
        '
        'TabPageRenewables
        '
        Me.TabPageRenewables.Controls.Add(Me.RenewablesListControl1)
        Me.TabPageRenewables.Location = New System.Drawing.Point(4, 26)
        Me.TabPageRenewables.Name = "TabPageRenewables"
        Me.TabPageRenewables.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageRenewables.Size = New System.Drawing.Size(986, 644)
        Me.TabPageRenewables.TabIndex = 1
        Me.TabPageRenewables.Text = "Renewables"
        Me.TabPageRenewables.UseVisualStyleBackColor = True
        '
        'RenewablesListControl1
        '
        Me.RenewablesListControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RenewablesListControl1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RenewablesListControl1.Location = New System.Drawing.Point(3, 3)
        Me.RenewablesListControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.RenewablesListControl1.Name = "RenewablesListControl1"
        Me.RenewablesListControl1.Size = New System.Drawing.Size(980, 638)
        Me.RenewablesListControl1.TabIndex = 0
        '
        'btnCalculate
        '
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.AutoSize = True
        Me.btnCalculate.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculate.ForeColor = System.Drawing.Color.DarkGreen
        Me.HelpProvider1.SetHelpKeyword(Me.btnCalculate, "res-results")
        Me.HelpProvider1.SetHelpNavigator(Me.btnCalculate, System.Windows.Forms.HelpNavigator.Topic)
        Me.btnCalculate.Location = New System.Drawing.Point(831, 2)
        Me.btnCalculate.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCalculate.Name = "btnCalculate"
        Me.HelpProvider1.SetShowHelp(Me.btnCalculate, True)
        Me.btnCalculate.Size = New System.Drawing.Size(165, 34)
        Me.btnCalculate.TabIndex = 1
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'ToolTipHints
        '
        Me.ToolTipHints.ShowAlways = True
        '
        'BindingToShellComponents
        '
        Me.BindingToShellComponents.DataMember = "ShellComponents"
        Me.BindingToShellComponents.DataSource = Me.BindingToHome
        '
        'HomeMenuStrip
        '
        Me.HomeMenuStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.HomeMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ToolsMenu, Me.QCToolStripMenuItem})
        Me.HomeMenuStrip.Location = New System.Drawing.Point(549, 11)
        Me.HomeMenuStrip.Name = "HomeMenuStrip"
        Me.HomeMenuStrip.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.HomeMenuStrip.Size = New System.Drawing.Size(94, 24)
        Me.HomeMenuStrip.TabIndex = 6
        Me.HomeMenuStrip.Text = "MenuStrip"
        Me.HomeMenuStrip.Visible = False
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.FileMenu.MergeIndex = 0
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
    End Sub

End Class
