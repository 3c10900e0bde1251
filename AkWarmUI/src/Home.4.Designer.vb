Partial Class Home
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'ImprovementInputsControlShellComponent
        '
        Me.ImprovementInputsControlShellComponent.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImprovementInputsControlShellComponent.LibraryCostsProvider = Nothing
        Me.ImprovementInputsControlShellComponent.Location = New System.Drawing.Point(-1, 458)
        Me.ImprovementInputsControlShellComponent.LocationProvider = Nothing
        Me.ImprovementInputsControlShellComponent.Margin = New System.Windows.Forms.Padding(4)
        Me.ImprovementInputsControlShellComponent.MinimumSize = New System.Drawing.Size(299, 140)
        Me.ImprovementInputsControlShellComponent.Name = "ImprovementInputsControlShellComponent"
        Me.ImprovementInputsControlShellComponent.SelectedIndex = -1
        Me.ImprovementInputsControlShellComponent.Size = New System.Drawing.Size(491, 216)
        Me.ImprovementInputsControlShellComponent.TabIndex = 0
        Me.ImprovementInputsControlShellComponent.ValueMember = ""
        '
        'TabAir
        '
        Me.TabAir.Controls.Add(Me.AirSubTabControl)
        Me.HelpProvider1.SetHelpKeyword(Me.TabAir, "res-air-leakage")
        Me.HelpProvider1.SetHelpNavigator(Me.TabAir, System.Windows.Forms.HelpNavigator.Topic)
        Me.TabAir.Location = New System.Drawing.Point(4, 36)
        Me.TabAir.Margin = New System.Windows.Forms.Padding(4)
        Me.TabAir.Name = "TabAir"
        Me.HelpProvider1.SetShowHelp(Me.TabAir, True)
        Me.TabAir.Size = New System.Drawing.Size(994, 674)
        Me.TabAir.TabIndex = 3
        Me.TabAir.Text = "Air"
        Me.TabAir.UseVisualStyleBackColor = True
        '
        'AirSubTabControl
        '
        Me.AirSubTabControl.Controls.Add(Me.AirSubtabAirPage)
        Me.AirSubTabControl.Controls.Add(Me.AirSubtabHealthPage)
        Me.AirSubTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AirSubTabControl.Location = New System.Drawing.Point(0, 0)
        Me.AirSubTabControl.Name = "AirSubTabControl"
        Me.AirSubTabControl.SelectedIndex = 0
        Me.AirSubTabControl.Size = New System.Drawing.Size(994, 674)
        Me.AirSubTabControl.TabIndex = 1
        '
        'AirSubtabAirPage
        '
        Me.AirSubtabAirPage.BackColor = System.Drawing.Color.Transparent
        Me.AirSubtabAirPage.Controls.Add(Me.SplitContainerAir)
        Me.AirSubtabAirPage.Location = New System.Drawing.Point(4, 26)
        Me.AirSubtabAirPage.Name = "AirSubtabAirPage"
        Me.AirSubtabAirPage.Padding = New System.Windows.Forms.Padding(3)
        Me.AirSubtabAirPage.Size = New System.Drawing.Size(986, 644)
        Me.AirSubtabAirPage.TabIndex = 0
        Me.AirSubtabAirPage.Text = "Air Leakage / Ventilation"
        Me.AirSubtabAirPage.UseVisualStyleBackColor = True
        '
        'SplitContainerAir
        '
        Me.SplitContainerAir.BackColor = System.Drawing.SystemColors.ControlDark
        Me.SplitContainerAir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerAir.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainerAir.IsSplitterFixed = True
        Me.SplitContainerAir.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainerAir.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainerAir.Name = "SplitContainerAir"
        '
        'SplitContainerAir.Panel1
        '
        Me.SplitContainerAir.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainerAir.Panel1.Controls.Add(Me.NumericUpDownCeilingHeight)
        Me.SplitContainerAir.Panel1.Controls.Add(Me.LabelCeilingHeight)
        Me.SplitContainerAir.Panel1.Controls.Add(Me.GroupBoxAirImprovements)
        Me.SplitContainerAir.Panel1.Controls.Add(Me.LabelCeilingHeightFeet)
        Me.SplitContainerAir.Panel1.Controls.Add(Me.cmdHtHelp)
        Me.SplitContainerAir.Panel1.Controls.Add(Me.fraEnergyBlower)
        '
        'SplitContainerAir.Panel2
        '
        Me.SplitContainerAir.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainerAir.Panel2.Controls.Add(Me.PanelAirSpotVentilation)
        Me.SplitContainerAir.Panel2.Controls.Add(Me.PanelAirVentImprovements)
        Me.SplitContainerAir.Panel2.Controls.Add(Me.PanelAirVentilation)
        Me.SplitContainerAir.Panel2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SplitContainerAir.Size = New System.Drawing.Size(980, 638)
        Me.SplitContainerAir.SplitterDistance = 485
        Me.SplitContainerAir.SplitterWidth = 1
        Me.SplitContainerAir.TabIndex = 0
        '
        'NumericUpDownCeilingHeight
        '
        Me.NumericUpDownCeilingHeight.DecimalPlaces = 1
        Me.NumericUpDownCeilingHeight.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownCeilingHeight.Location = New System.Drawing.Point(203, 24)
        Me.NumericUpDownCeilingHeight.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDownCeilingHeight.Name = "NumericUpDownCeilingHeight"
        Me.NumericUpDownCeilingHeight.Size = New System.Drawing.Size(84, 22)
        Me.NumericUpDownCeilingHeight.TabIndex = 1
        Me.NumericUpDownCeilingHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCeilingHeight
        '
        Me.LabelCeilingHeight.BackColor = System.Drawing.Color.Transparent
        Me.LabelCeilingHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelCeilingHeight.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCeilingHeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelCeilingHeight.Location = New System.Drawing.Point(7, 16)
        Me.LabelCeilingHeight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCeilingHeight.Name = "LabelCeilingHeight"
        Me.LabelCeilingHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelCeilingHeight.Size = New System.Drawing.Size(188, 43)
        Me.LabelCeilingHeight.TabIndex = 0
        Me.LabelCeilingHeight.Text = "Average &Ceiling Height to Ground or Exposed Floor:"
        '
        'GroupBoxAirImprovements
        '
        Me.GroupBoxAirImprovements.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxAirImprovements.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxAirImprovements.Controls.Add(Me.PanelAirLeakageImprovementInputs)
        Me.GroupBoxAirImprovements.Controls.Add(Me.ImprovementInputsControlAirLeakage)
        Me.GroupBoxAirImprovements.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxAirImprovements.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBoxAirImprovements.Location = New System.Drawing.Point(3, 400)
        Me.GroupBoxAirImprovements.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxAirImprovements.MinimumSize = New System.Drawing.Size(0, 218)
        Me.GroupBoxAirImprovements.Name = "GroupBoxAirImprovements"
        Me.GroupBoxAirImprovements.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxAirImprovements.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBoxAirImprovements.Size = New System.Drawing.Size(477, 231)
        Me.GroupBoxAirImprovements.TabIndex = 0
        Me.GroupBoxAirImprovements.TabStop = False
        Me.GroupBoxAirImprovements.Text = "Air &Leakage Improvements"
        '
        'PanelAirLeakageImprovementInputs
        '
        Me.PanelAirLeakageImprovementInputs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelAirLeakageImprovementInputs.CausesValidation = False
        Me.PanelAirLeakageImprovementInputs.Controls.Add(Me.NumericTextBoxAirReduction)
        Me.PanelAirLeakageImprovementInputs.Controls.Add(Me.NumericTextBoxAirCost)
        Me.PanelAirLeakageImprovementInputs.Controls.Add(Me.lblAirReduction)
        Me.PanelAirLeakageImprovementInputs.Controls.Add(Me.lblAirCost)
        Me.PanelAirLeakageImprovementInputs.Location = New System.Drawing.Point(8, 154)
        Me.PanelAirLeakageImprovementInputs.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelAirLeakageImprovementInputs.Name = "PanelAirLeakageImprovementInputs"
        Me.PanelAirLeakageImprovementInputs.Size = New System.Drawing.Size(418, 73)
        Me.PanelAirLeakageImprovementInputs.TabIndex = 1
        Me.PanelAirLeakageImprovementInputs.Visible = False
        '
        'NumericTextBoxAirReduction
        '
        Me.NumericTextBoxAirReduction.AllowDecimal = True
        Me.NumericTextBoxAirReduction.AllowNegative = False
        Me.NumericTextBoxAirReduction.AllowNull = False
        Me.NumericTextBoxAirReduction.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxAirReduction.FormatString = ""
        Me.NumericTextBoxAirReduction.Location = New System.Drawing.Point(315, 7)
        Me.NumericTextBoxAirReduction.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericTextBoxAirReduction.Name = "NumericTextBoxAirReduction"
        Me.NumericTextBoxAirReduction.Size = New System.Drawing.Size(75, 22)
        Me.NumericTextBoxAirReduction.TabIndex = 1
        Me.NumericTextBoxAirReduction.Text = "0"
        Me.NumericTextBoxAirReduction.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxAirReduction.Value = CType(0, Object)
        '
        'NumericTextBoxAirCost
        '
        Me.NumericTextBoxAirCost.AllowDecimal = True
        Me.NumericTextBoxAirCost.AllowNegative = False
        Me.NumericTextBoxAirCost.AllowNull = False
        Me.NumericTextBoxAirCost.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxAirCost.FormatString = "$#,##0.00"
        Me.NumericTextBoxAirCost.Location = New System.Drawing.Point(315, 42)
        Me.NumericTextBoxAirCost.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericTextBoxAirCost.Name = "NumericTextBoxAirCost"
        Me.NumericTextBoxAirCost.Size = New System.Drawing.Size(75, 22)
        Me.NumericTextBoxAirCost.TabIndex = 3
        Me.NumericTextBoxAirCost.Text = "$0.00"
        Me.NumericTextBoxAirCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxAirCost.Value = CType(0, Object)
        '
        'lblAirReduction
        '
        Me.lblAirReduction.AutoSize = True
        Me.lblAirReduction.BackColor = System.Drawing.Color.Transparent
        Me.lblAirReduction.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAirReduction.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAirReduction.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblAirReduction.Location = New System.Drawing.Point(4, 11)
        Me.lblAirReduction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAirReduction.Name = "lblAirReduction"
        Me.lblAirReduction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAirReduction.Size = New System.Drawing.Size(250, 14)
        Me.lblAirReduction.TabIndex = 0
        Me.lblAirReduction.Text = "Reduction in Air Leakage, CFM at 50 Pascals:"
        '
        'lblAirCost
        '
        Me.lblAirCost.AutoSize = True
        Me.lblAirCost.BackColor = System.Drawing.Color.Transparent
        Me.lblAirCost.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAirCost.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAirCost.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblAirCost.Location = New System.Drawing.Point(4, 46)
        Me.lblAirCost.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAirCost.Name = "lblAirCost"
        Me.lblAirCost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAirCost.Size = New System.Drawing.Size(192, 14)
        Me.lblAirCost.TabIndex = 2
        Me.lblAirCost.Text = "Cost of Achieving that Reduction:"
        '
        'ImprovementInputsControlAirLeakage
        '
        Me.ImprovementInputsControlAirLeakage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImprovementInputsControlAirLeakage.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.ImprovementInputsControlAirLeakage.BoilerplateCategory = "None"
        Me.ImprovementInputsControlAirLeakage.Datasource = Nothing
        Me.ImprovementInputsControlAirLeakage.DisplayMember = ""
        Me.ImprovementInputsControlAirLeakage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImprovementInputsControlAirLeakage.IDLabel = "Evaluate Air Tightening?"
        Me.ImprovementInputsControlAirLeakage.LibraryCostsProvider = Nothing
        Me.ImprovementInputsControlAirLeakage.Location = New System.Drawing.Point(8, 21)
        Me.ImprovementInputsControlAirLeakage.LocationProvider = Nothing
        Me.ImprovementInputsControlAirLeakage.Margin = New System.Windows.Forms.Padding(4)
        Me.ImprovementInputsControlAirLeakage.MinimumSize = New System.Drawing.Size(299, 120)
        Me.ImprovementInputsControlAirLeakage.Name = "ImprovementInputsControlAirLeakage"
        Me.ImprovementInputsControlAirLeakage.SelectedIndex = -1
        Me.ImprovementInputsControlAirLeakage.ShowCostInputs = False
        Me.ImprovementInputsControlAirLeakage.Size = New System.Drawing.Size(463, 133)
        Me.ImprovementInputsControlAirLeakage.TabIndex = 0
        Me.ImprovementInputsControlAirLeakage.ValueMember = ""
        '
        'LabelCeilingHeightFeet
        '
        Me.LabelCeilingHeightFeet.AutoSize = True
        Me.LabelCeilingHeightFeet.BackColor = System.Drawing.Color.Transparent
        Me.LabelCeilingHeightFeet.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelCeilingHeightFeet.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCeilingHeightFeet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelCeilingHeightFeet.Location = New System.Drawing.Point(307, 26)
        Me.LabelCeilingHeightFeet.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCeilingHeightFeet.Name = "LabelCeilingHeightFeet"
        Me.LabelCeilingHeightFeet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelCeilingHeightFeet.Size = New System.Drawing.Size(30, 14)
        Me.LabelCeilingHeightFeet.TabIndex = 2
        Me.LabelCeilingHeightFeet.Text = "feet"
        '
        'cmdHtHelp
        '
        Me.cmdHtHelp.AutoSize = True
        Me.cmdHtHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHtHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHtHelp.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHtHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHtHelp.Location = New System.Drawing.Point(362, 13)
        Me.cmdHtHelp.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdHtHelp.Name = "cmdHtHelp"
        Me.cmdHtHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHtHelp.Size = New System.Drawing.Size(39, 40)
        Me.cmdHtHelp.TabIndex = 3
        Me.cmdHtHelp.Text = "?"
        Me.cmdHtHelp.UseVisualStyleBackColor = False
        '
        'fraEnergyBlower
        '
        Me.fraEnergyBlower.BackColor = System.Drawing.SystemColors.Control
        Me.fraEnergyBlower.Controls.Add(Me.NumericTextBoxLivingSpaceCFM50)
        Me.fraEnergyBlower.Controls.Add(Me.LabelLivingSpaceAirChanges)
        Me.fraEnergyBlower.Controls.Add(Me.TextBoxEnACH)
        Me.fraEnergyBlower.Controls.Add(Me.NumericTextBoxCFM50)
        Me.fraEnergyBlower.Controls.Add(Me.ArithExpressionControlEnVolume)
        Me.fraEnergyBlower.Controls.Add(Me.RadioGroupBoxBlowerTestOrEst)
        Me.fraEnergyBlower.Controls.Add(Me.LabelAirChanges)
        Me.fraEnergyBlower.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraEnergyBlower.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraEnergyBlower.Location = New System.Drawing.Point(3, 61)
        Me.fraEnergyBlower.Margin = New System.Windows.Forms.Padding(4)
        Me.fraEnergyBlower.Name = "fraEnergyBlower"
        Me.fraEnergyBlower.Padding = New System.Windows.Forms.Padding(0)
        Me.fraEnergyBlower.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraEnergyBlower.Size = New System.Drawing.Size(477, 331)
        Me.fraEnergyBlower.TabIndex = 4
        Me.fraEnergyBlower.TabStop = False
        Me.fraEnergyBlower.Text = "Air &Tightness"
        '
        'NumericTextBoxLivingSpaceCFM50
        '
        Me.NumericTextBoxLivingSpaceCFM50.AllowDecimal = True
        Me.NumericTextBoxLivingSpaceCFM50.AllowNegative = False
        Me.NumericTextBoxLivingSpaceCFM50.AllowNull = False
        Me.NumericTextBoxLivingSpaceCFM50.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxLivingSpaceCFM50.FormatString = "#,##0"
        Me.NumericTextBoxLivingSpaceCFM50.Location = New System.Drawing.Point(268, 292)
        Me.NumericTextBoxLivingSpaceCFM50.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericTextBoxLivingSpaceCFM50.Name = "NumericTextBoxLivingSpaceCFM50"
        Me.NumericTextBoxLivingSpaceCFM50.Size = New System.Drawing.Size(77, 22)
        Me.NumericTextBoxLivingSpaceCFM50.TabIndex = 6
        Me.NumericTextBoxLivingSpaceCFM50.Text = "0"
        Me.NumericTextBoxLivingSpaceCFM50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxLivingSpaceCFM50.Value = CType(0, Object)
        '
        'LabelLivingSpaceAirChanges
        '
        Me.LabelLivingSpaceAirChanges.AutoSize = True
        Me.LabelLivingSpaceAirChanges.BackColor = System.Drawing.Color.Transparent
        Me.LabelLivingSpaceAirChanges.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelLivingSpaceAirChanges.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLivingSpaceAirChanges.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelLivingSpaceAirChanges.Location = New System.Drawing.Point(5, 295)
        Me.LabelLivingSpaceAirChanges.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelLivingSpaceAirChanges.Name = "LabelLivingSpaceAirChanges"
        Me.LabelLivingSpaceAirChanges.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelLivingSpaceAirChanges.Size = New System.Drawing.Size(264, 14)
        Me.LabelLivingSpaceAirChanges.TabIndex = 5
        Me.LabelLivingSpaceAirChanges.Text = "Dwelling Space Blower Door CFM at 50 Pascals:"
        '
        'TextBoxEnACH
        '
        Me.TextBoxEnACH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxEnACH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxEnACH.Location = New System.Drawing.Point(270, 263)
        Me.TextBoxEnACH.Name = "TextBoxEnACH"
        Me.TextBoxEnACH.ReadOnly = True
        Me.TextBoxEnACH.Size = New System.Drawing.Size(204, 15)
        Me.TextBoxEnACH.TabIndex = 4
        Me.TextBoxEnACH.TabStop = False
        Me.TextBoxEnACH.Text = "(XX.XX ACH @ 50 Pa)"
        '
        'NumericTextBoxCFM50
        '
        Me.NumericTextBoxCFM50.AllowDecimal = True
        Me.NumericTextBoxCFM50.AllowNegative = False
        Me.NumericTextBoxCFM50.AllowNull = False
        Me.NumericTextBoxCFM50.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxCFM50.FormatString = "#,##0"
        Me.NumericTextBoxCFM50.Location = New System.Drawing.Point(268, 232)
        Me.NumericTextBoxCFM50.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericTextBoxCFM50.Name = "NumericTextBoxCFM50"
        Me.NumericTextBoxCFM50.Size = New System.Drawing.Size(77, 22)
        Me.NumericTextBoxCFM50.TabIndex = 3
        Me.NumericTextBoxCFM50.Text = "0"
        Me.NumericTextBoxCFM50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxCFM50.Value = CType(0, Object)
        '
        'ArithExpressionControlEnVolume
        '
        Me.ArithExpressionControlEnVolume.ButtonText = "Estimate From Floor Area"
        Me.ArithExpressionControlEnVolume.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArithExpressionControlEnVolume.FormatString = "#,###.#"
        Me.ArithExpressionControlEnVolume.Location = New System.Drawing.Point(8, 74)
        Me.ArithExpressionControlEnVolume.Margin = New System.Windows.Forms.Padding(4)
        Me.ArithExpressionControlEnVolume.MinimumSize = New System.Drawing.Size(209, 97)
        Me.ArithExpressionControlEnVolume.Name = "ArithExpressionControlEnVolume"
        Me.ArithExpressionControlEnVolume.ShowButton = False
        Me.ArithExpressionControlEnVolume.Size = New System.Drawing.Size(446, 150)
        Me.ArithExpressionControlEnVolume.TabIndex = 1
        Me.ArithExpressionControlEnVolume.Title = "Heated Volume Calculations, cubic feet:"
        '
        'RadioGroupBoxBlowerTestOrEst
        '
        Me.RadioGroupBoxBlowerTestOrEst.Controls.Add(Me.optACEstimated)
        Me.RadioGroupBoxBlowerTestOrEst.Controls.Add(Me.optACBlowerTest)
        Me.RadioGroupBoxBlowerTestOrEst.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxBlowerTestOrEst.Location = New System.Drawing.Point(8, 19)
        Me.RadioGroupBoxBlowerTestOrEst.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxBlowerTestOrEst.Name = "RadioGroupBoxBlowerTestOrEst"
        Me.RadioGroupBoxBlowerTestOrEst.Padding = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxBlowerTestOrEst.Size = New System.Drawing.Size(377, 47)
        Me.RadioGroupBoxBlowerTestOrEst.TabIndex = 0
        Me.RadioGroupBoxBlowerTestOrEst.TabStop = False
        Me.RadioGroupBoxBlowerTestOrEst.Value = "0"
        '
        'optACEstimated
        '
        Me.optACEstimated.AutoSize = True
        Me.optACEstimated.BackColor = System.Drawing.SystemColors.Control
        Me.optACEstimated.Cursor = System.Windows.Forms.Cursors.Default
        Me.optACEstimated.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optACEstimated.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optACEstimated.Location = New System.Drawing.Point(179, 21)
        Me.optACEstimated.Margin = New System.Windows.Forms.Padding(4)
        Me.optACEstimated.Name = "optACEstimated"
        Me.optACEstimated.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optACEstimated.Size = New System.Drawing.Size(147, 18)
        Me.optACEstimated.TabIndex = 1
        Me.optACEstimated.Tag = "1"
        Me.optACEstimated.Text = "Estimated Air Changes"
        Me.optACEstimated.UseVisualStyleBackColor = False
        '
        'optACBlowerTest
        '
        Me.optACBlowerTest.AutoSize = True
        Me.optACBlowerTest.BackColor = System.Drawing.SystemColors.Control
        Me.optACBlowerTest.Checked = True
        Me.optACBlowerTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.optACBlowerTest.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optACBlowerTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optACBlowerTest.Location = New System.Drawing.Point(8, 21)
        Me.optACBlowerTest.Margin = New System.Windows.Forms.Padding(4)
        Me.optACBlowerTest.Name = "optACBlowerTest"
        Me.optACBlowerTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optACBlowerTest.Size = New System.Drawing.Size(121, 18)
        Me.optACBlowerTest.TabIndex = 0
        Me.optACBlowerTest.TabStop = True
        Me.optACBlowerTest.Tag = "0"
        Me.optACBlowerTest.Text = "Blower Door Test"
        Me.optACBlowerTest.UseVisualStyleBackColor = False
        '
        'LabelAirChanges
        '
        Me.LabelAirChanges.AutoSize = True
        Me.LabelAirChanges.BackColor = System.Drawing.Color.Transparent
        Me.LabelAirChanges.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelAirChanges.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAirChanges.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelAirChanges.Location = New System.Drawing.Point(5, 235)
        Me.LabelAirChanges.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelAirChanges.Name = "LabelAirChanges"
        Me.LabelAirChanges.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelAirChanges.Size = New System.Drawing.Size(255, 14)
        Me.LabelAirChanges.TabIndex = 2
        Me.LabelAirChanges.Text = "Whole House Blower Door CFM at 50 Pascals:"
        '
        'PanelAirSpotVentilation
        '
        Me.PanelAirSpotVentilation.Controls.Add(Me.GroupBoxSpotVentilation)
        Me.PanelAirSpotVentilation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAirSpotVentilation.Location = New System.Drawing.Point(5, 462)
        Me.PanelAirSpotVentilation.Name = "PanelAirSpotVentilation"
        Me.PanelAirSpotVentilation.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.PanelAirSpotVentilation.Size = New System.Drawing.Size(489, 176)
        Me.PanelAirSpotVentilation.TabIndex = 11
        '
        'GroupBoxSpotVentilation
        '
        Me.GroupBoxSpotVentilation.Controls.Add(Me.SpotVentilationControl1)
        Me.GroupBoxSpotVentilation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxSpotVentilation.Location = New System.Drawing.Point(0, 6)
        Me.GroupBoxSpotVentilation.Name = "GroupBoxSpotVentilation"
        Me.GroupBoxSpotVentilation.Size = New System.Drawing.Size(489, 170)
        Me.GroupBoxSpotVentilation.TabIndex = 8
        Me.GroupBoxSpotVentilation.TabStop = False
        Me.GroupBoxSpotVentilation.Text = "Spot Ventilation"
        '
        'SpotVentilationControl1
        '
        Me.SpotVentilationControl1.DefaultHelpTopic = "spot-ventilation"
        Me.SpotVentilationControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpotVentilationControl1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpotVentilationControl1.Location = New System.Drawing.Point(3, 21)
        Me.SpotVentilationControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.SpotVentilationControl1.Name = "SpotVentilationControl1"
        Me.SpotVentilationControl1.Size = New System.Drawing.Size(483, 146)
        Me.SpotVentilationControl1.TabIndex = 0
        '
        'PanelAirVentImprovements
        '
        Me.PanelAirVentImprovements.Controls.Add(Me.GroupBoxVentilationImprovements)
        Me.PanelAirVentImprovements.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelAirVentImprovements.Location = New System.Drawing.Point(5, 262)
        Me.PanelAirVentImprovements.Name = "PanelAirVentImprovements"
        Me.PanelAirVentImprovements.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.PanelAirVentImprovements.Size = New System.Drawing.Size(489, 200)
        Me.PanelAirVentImprovements.TabIndex = 10
        '
        'GroupBoxVentilationImprovements
        '
        Me.GroupBoxVentilationImprovements.Controls.Add(Me.ImprovementInputsControlVentilationImprovements)
        Me.GroupBoxVentilationImprovements.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxVentilationImprovements.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxVentilationImprovements.Location = New System.Drawing.Point(0, 6)
        Me.GroupBoxVentilationImprovements.Name = "GroupBoxVentilationImprovements"
        Me.GroupBoxVentilationImprovements.Size = New System.Drawing.Size(489, 194)
        Me.GroupBoxVentilationImprovements.TabIndex = 2
        Me.GroupBoxVentilationImprovements.TabStop = False
        Me.GroupBoxVentilationImprovements.Text = "Ventilation Improvements"
        '
        'ImprovementInputsControlVentilationImprovements
        '
        Me.ImprovementInputsControlVentilationImprovements.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.ImprovementInputsControlVentilationImprovements.BoilerplateCategory = "vent"
        Me.ImprovementInputsControlVentilationImprovements.Datasource = Nothing
        Me.ImprovementInputsControlVentilationImprovements.DisplayMember = ""
        Me.ImprovementInputsControlVentilationImprovements.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImprovementInputsControlVentilationImprovements.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImprovementInputsControlVentilationImprovements.LibraryCostsProvider = Nothing
        Me.ImprovementInputsControlVentilationImprovements.Location = New System.Drawing.Point(3, 20)
        Me.ImprovementInputsControlVentilationImprovements.LocationProvider = Nothing
        Me.ImprovementInputsControlVentilationImprovements.MinimumSize = New System.Drawing.Size(277, 152)
        Me.ImprovementInputsControlVentilationImprovements.Name = "ImprovementInputsControlVentilationImprovements"
        Me.ImprovementInputsControlVentilationImprovements.SelectedIndex = -1
        Me.ImprovementInputsControlVentilationImprovements.Size = New System.Drawing.Size(483, 171)
        Me.ImprovementInputsControlVentilationImprovements.TabIndex = 1
        Me.ImprovementInputsControlVentilationImprovements.ValueMember = ""
        '
        'PanelAirVentilation
        '
        Me.PanelAirVentilation.Controls.Add(Me.GroupBoxMechanicalVentilation)
        Me.PanelAirVentilation.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelAirVentilation.Location = New System.Drawing.Point(5, 0)
        Me.PanelAirVentilation.Name = "PanelAirVentilation"
        Me.PanelAirVentilation.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.PanelAirVentilation.Size = New System.Drawing.Size(489, 262)
        Me.PanelAirVentilation.TabIndex = 9
        '
        'GroupBoxMechanicalVentilation
        '
        Me.GroupBoxMechanicalVentilation.Controls.Add(Me.RadioGroupBoxVentilationSystemType)
        Me.GroupBoxMechanicalVentilation.Controls.Add(Me.PanelVentSystemDetails)
        Me.GroupBoxMechanicalVentilation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxMechanicalVentilation.Location = New System.Drawing.Point(0, 3)
        Me.GroupBoxMechanicalVentilation.Name = "GroupBoxMechanicalVentilation"
        Me.GroupBoxMechanicalVentilation.Size = New System.Drawing.Size(489, 259)
        Me.GroupBoxMechanicalVentilation.TabIndex = 7
        Me.GroupBoxMechanicalVentilation.TabStop = False
        Me.GroupBoxMechanicalVentilation.Text = "Mechanical Ventilation"
        '
        'RadioGroupBoxVentilationSystemType
        '
        Me.RadioGroupBoxVentilationSystemType.Controls.Add(Me.optVentTypeHRV)
        Me.RadioGroupBoxVentilationSystemType.Controls.Add(Me.optVentTypeNoHRV)
        Me.RadioGroupBoxVentilationSystemType.Controls.Add(Me.optVentTypeNone)
        Me.RadioGroupBoxVentilationSystemType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxVentilationSystemType.Location = New System.Drawing.Point(7, 25)
        Me.RadioGroupBoxVentilationSystemType.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxVentilationSystemType.Name = "RadioGroupBoxVentilationSystemType"
        Me.RadioGroupBoxVentilationSystemType.Padding = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxVentilationSystemType.Size = New System.Drawing.Size(336, 112)
        Me.RadioGroupBoxVentilationSystemType.TabIndex = 5
        Me.RadioGroupBoxVentilationSystemType.TabStop = False
        Me.RadioGroupBoxVentilationSystemType.Text = "Ve&ntilation System Type"
        Me.RadioGroupBoxVentilationSystemType.Value = "0"
        '
        'optVentTypeHRV
        '
        Me.optVentTypeHRV.AutoSize = True
        Me.optVentTypeHRV.BackColor = System.Drawing.SystemColors.Control
        Me.optVentTypeHRV.Cursor = System.Windows.Forms.Cursors.Default
        Me.optVentTypeHRV.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optVentTypeHRV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optVentTypeHRV.Location = New System.Drawing.Point(8, 81)
        Me.optVentTypeHRV.Margin = New System.Windows.Forms.Padding(4)
        Me.optVentTypeHRV.Name = "optVentTypeHRV"
        Me.optVentTypeHRV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optVentTypeHRV.Size = New System.Drawing.Size(167, 18)
        Me.optVentTypeHRV.TabIndex = 2
        Me.optVentTypeHRV.Tag = "2"
        Me.optVentTypeHRV.Text = "Heat Recovery Ventilation"
        Me.optVentTypeHRV.UseVisualStyleBackColor = False
        '
        'optVentTypeNoHRV
        '
        Me.optVentTypeNoHRV.AutoSize = True
        Me.optVentTypeNoHRV.BackColor = System.Drawing.SystemColors.Control
        Me.optVentTypeNoHRV.Cursor = System.Windows.Forms.Cursors.Default
        Me.optVentTypeNoHRV.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optVentTypeNoHRV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optVentTypeNoHRV.Location = New System.Drawing.Point(8, 52)
        Me.optVentTypeNoHRV.Margin = New System.Windows.Forms.Padding(4)
        Me.optVentTypeNoHRV.Name = "optVentTypeNoHRV"
        Me.optVentTypeNoHRV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optVentTypeNoHRV.Size = New System.Drawing.Size(279, 18)
        Me.optVentTypeNoHRV.TabIndex = 1
        Me.optVentTypeNoHRV.Tag = "1"
        Me.optVentTypeNoHRV.Text = "Continuous Ventilation without Heat Recovery"
        Me.optVentTypeNoHRV.UseVisualStyleBackColor = False
        '
        'optVentTypeNone
        '
        Me.optVentTypeNone.AutoSize = True
        Me.optVentTypeNone.BackColor = System.Drawing.SystemColors.Control
        Me.optVentTypeNone.Checked = True
        Me.optVentTypeNone.Cursor = System.Windows.Forms.Cursors.Default
        Me.optVentTypeNone.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optVentTypeNone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optVentTypeNone.Location = New System.Drawing.Point(8, 23)
        Me.optVentTypeNone.Margin = New System.Windows.Forms.Padding(4)
        Me.optVentTypeNone.Name = "optVentTypeNone"
        Me.optVentTypeNone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optVentTypeNone.Size = New System.Drawing.Size(167, 18)
        Me.optVentTypeNone.TabIndex = 0
        Me.optVentTypeNone.TabStop = True
        Me.optVentTypeNone.Tag = "0"
        Me.optVentTypeNone.Text = "No Continuous Ventilation"
        Me.optVentTypeNone.UseVisualStyleBackColor = False
        '
        'PanelVentSystemDetails
        '
        Me.PanelVentSystemDetails.Controls.Add(Me.LabelVentSystemRequiredFlowRate)
        Me.PanelVentSystemDetails.Controls.Add(Me.CheckBoxVentSystemIsBalanced)
        Me.PanelVentSystemDetails.Controls.Add(Me.CheckBoxVentSystemIsControllable)
        Me.PanelVentSystemDetails.Controls.Add(Me.NumericTextBoxVentSystemMaxFlowRate)
        Me.PanelVentSystemDetails.Controls.Add(Me.LabelVentSystemMaxFlowRate)
        Me.PanelVentSystemDetails.Location = New System.Drawing.Point(8, 144)
        Me.PanelVentSystemDetails.Name = "PanelVentSystemDetails"
        Me.PanelVentSystemDetails.Size = New System.Drawing.Size(467, 100)
        Me.PanelVentSystemDetails.TabIndex = 6
        Me.PanelVentSystemDetails.Visible = False
        '
        'LabelVentSystemRequiredFlowRate
        '
        Me.LabelVentSystemRequiredFlowRate.AutoSize = True
        Me.LabelVentSystemRequiredFlowRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingToHome, "RequiredVentilationRate", True, System.Windows.Forms.DataSourceUpdateMode.Never, Nothing, "(Required Flow Rate, #0 cfm)"))
        Me.LabelVentSystemRequiredFlowRate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVentSystemRequiredFlowRate.Location = New System.Drawing.Point(19, 74)
        Me.LabelVentSystemRequiredFlowRate.Name = "LabelVentSystemRequiredFlowRate"
        Me.LabelVentSystemRequiredFlowRate.Size = New System.Drawing.Size(162, 14)
        Me.LabelVentSystemRequiredFlowRate.TabIndex = 7
        Me.LabelVentSystemRequiredFlowRate.Text = "(Required Flow Rate, 0 cfm)"
        '
        'BindingToHome
        '
        Me.BindingToHome.DataSource = GetType(AkWarmCalc.HomeInputs)
        '
        'CheckBoxVentSystemIsBalanced
        '
        Me.CheckBoxVentSystemIsBalanced.AutoSize = True
        Me.CheckBoxVentSystemIsBalanced.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxVentSystemIsBalanced.Location = New System.Drawing.Point(240, 44)
        Me.CheckBoxVentSystemIsBalanced.Name = "CheckBoxVentSystemIsBalanced"
        Me.CheckBoxVentSystemIsBalanced.Size = New System.Drawing.Size(193, 32)
        Me.CheckBoxVentSystemIsBalanced.TabIndex = 6
        Me.CheckBoxVentSystemIsBalanced.Text = "System is Balanced Type" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with Supply and Exhaust Fans "
        Me.CheckBoxVentSystemIsBalanced.UseVisualStyleBackColor = True
        '
        'CheckBoxVentSystemIsControllable
        '
        Me.CheckBoxVentSystemIsControllable.AutoSize = True
        Me.CheckBoxVentSystemIsControllable.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxVentSystemIsControllable.Location = New System.Drawing.Point(3, 3)
        Me.CheckBoxVentSystemIsControllable.Name = "CheckBoxVentSystemIsControllable"
        Me.CheckBoxVentSystemIsControllable.Size = New System.Drawing.Size(351, 32)
        Me.CheckBoxVentSystemIsControllable.TabIndex = 3
        Me.CheckBoxVentSystemIsControllable.Text = "System has controls to operate at less than maximum flow," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e.g. clock timer or speed" &
    " controller. "
        Me.CheckBoxVentSystemIsControllable.UseVisualStyleBackColor = True
        '
        'NumericTextBoxVentSystemMaxFlowRate
        '
        Me.NumericTextBoxVentSystemMaxFlowRate.AllowDecimal = True
        Me.NumericTextBoxVentSystemMaxFlowRate.AllowNegative = False
        Me.NumericTextBoxVentSystemMaxFlowRate.AllowNull = False
        Me.NumericTextBoxVentSystemMaxFlowRate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxVentSystemMaxFlowRate.FormatString = "#,##0"
        Me.NumericTextBoxVentSystemMaxFlowRate.Location = New System.Drawing.Point(147, 49)
        Me.NumericTextBoxVentSystemMaxFlowRate.Name = "NumericTextBoxVentSystemMaxFlowRate"
        Me.NumericTextBoxVentSystemMaxFlowRate.Size = New System.Drawing.Size(56, 22)
        Me.NumericTextBoxVentSystemMaxFlowRate.TabIndex = 5
        Me.NumericTextBoxVentSystemMaxFlowRate.Text = "0"
        Me.NumericTextBoxVentSystemMaxFlowRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxVentSystemMaxFlowRate.Value = CType(0, Object)
        '
        'LabelVentSystemMaxFlowRate
        '
        Me.LabelVentSystemMaxFlowRate.AutoSize = True
        Me.LabelVentSystemMaxFlowRate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVentSystemMaxFlowRate.Location = New System.Drawing.Point(19, 52)
        Me.LabelVentSystemMaxFlowRate.Name = "LabelVentSystemMaxFlowRate"
        Me.LabelVentSystemMaxFlowRate.Size = New System.Drawing.Size(122, 14)
        Me.LabelVentSystemMaxFlowRate.TabIndex = 4
        Me.LabelVentSystemMaxFlowRate.Text = "Max. Flow Rate, cfm:"
        '
        'AirSubtabHealthPage
        '
        Me.AirSubtabHealthPage.BackColor = System.Drawing.Color.Transparent
        Me.AirSubtabHealthPage.Controls.Add(Me.HealthSafetyApplianceListControl1)
        Me.AirSubtabHealthPage.Location = New System.Drawing.Point(4, 26)
        Me.AirSubtabHealthPage.Name = "AirSubtabHealthPage"
        Me.AirSubtabHealthPage.Padding = New System.Windows.Forms.Padding(3)
        Me.AirSubtabHealthPage.Size = New System.Drawing.Size(986, 644)
        Me.AirSubtabHealthPage.TabIndex = 1
        Me.AirSubtabHealthPage.Text = "Health & Safety Appliances"
        Me.AirSubtabHealthPage.UseVisualStyleBackColor = True
        '
        'HealthSafetyApplianceListControl1
        '
        Me.HealthSafetyApplianceListControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HealthSafetyApplianceListControl1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HealthSafetyApplianceListControl1.Location = New System.Drawing.Point(3, 3)
        Me.HealthSafetyApplianceListControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.HealthSafetyApplianceListControl1.Name = "HealthSafetyApplianceListControl1"
        Me.HealthSafetyApplianceListControl1.Size = New System.Drawing.Size(980, 638)
        Me.HealthSafetyApplianceListControl1.TabIndex = 0
        '
        'TabHeater
        '
        Me.TabHeater.Controls.Add(Me.TabControlHeaters)
        Me.TabHeater.Controls.Add(Me.PanelHeaterSetback)
        Me.HelpProvider1.SetHelpKeyword(Me.TabHeater, "resi-pri-htg-sys")
        Me.HelpProvider1.SetHelpNavigator(Me.TabHeater, System.Windows.Forms.HelpNavigator.Topic)
        Me.TabHeater.Location = New System.Drawing.Point(4, 36)
        Me.TabHeater.Margin = New System.Windows.Forms.Padding(4)
        Me.TabHeater.Name = "TabHeater"
        Me.HelpProvider1.SetShowHelp(Me.TabHeater, True)
        Me.TabHeater.Size = New System.Drawing.Size(994, 674)
        Me.TabHeater.TabIndex = 4
        Me.TabHeater.Text = "Heater"
        Me.TabHeater.UseVisualStyleBackColor = True
        '
        'TabControlHeaters
        '
        Me.TabControlHeaters.Controls.Add(Me.TabPagePrimaryHeater)
        Me.TabControlHeaters.Controls.Add(Me.TabPageSecondaryHeater)
        Me.TabControlHeaters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlHeaters.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlHeaters.Location = New System.Drawing.Point(0, 145)
        Me.TabControlHeaters.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControlHeaters.Name = "TabControlHeaters"
        Me.TabControlHeaters.SelectedIndex = 0
        Me.TabControlHeaters.Size = New System.Drawing.Size(994, 529)
        Me.TabControlHeaters.TabIndex = 4
        '
        'TabPagePrimaryHeater
        '
        Me.TabPagePrimaryHeater.BackColor = System.Drawing.Color.Transparent
        Me.TabPagePrimaryHeater.Controls.Add(Me.HeaterControlPrimary)
        Me.TabPagePrimaryHeater.Location = New System.Drawing.Point(4, 26)
        Me.TabPagePrimaryHeater.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPagePrimaryHeater.Name = "TabPagePrimaryHeater"
        Me.TabPagePrimaryHeater.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPagePrimaryHeater.Size = New System.Drawing.Size(986, 499)
        Me.TabPagePrimaryHeater.TabIndex = 0
        Me.TabPagePrimaryHeater.Text = "Primary System"
        Me.TabPagePrimaryHeater.UseVisualStyleBackColor = True
        '
        'HeaterControlPrimary
        '
        Me.HeaterControlPrimary.DefaultHelpTopic = "resi-pri-htg-sys"
        Me.HeaterControlPrimary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HeaterControlPrimary.Location = New System.Drawing.Point(4, 4)
        Me.HeaterControlPrimary.Margin = New System.Windows.Forms.Padding(4)
        Me.HeaterControlPrimary.Name = "HeaterControlPrimary"
        Me.HeaterControlPrimary.Size = New System.Drawing.Size(978, 491)
        Me.HeaterControlPrimary.SystemID = AkWarmCalc.SpaceHeaterList.HeaterUsage.Primary
        Me.HeaterControlPrimary.TabIndex = 0
        '
        'TabPageSecondaryHeater
        '
        Me.TabPageSecondaryHeater.BackColor = System.Drawing.Color.Transparent
        Me.TabPageSecondaryHeater.Controls.Add(Me.HeaterControlSecondary)
        Me.TabPageSecondaryHeater.Location = New System.Drawing.Point(4, 26)
        Me.TabPageSecondaryHeater.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageSecondaryHeater.Name = "TabPageSecondaryHeater"
        Me.TabPageSecondaryHeater.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageSecondaryHeater.Size = New System.Drawing.Size(986, 499)
        Me.TabPageSecondaryHeater.TabIndex = 1
        Me.TabPageSecondaryHeater.Text = "Secondary System"
        Me.TabPageSecondaryHeater.UseVisualStyleBackColor = True
        '
        'HeaterControlSecondary
        '
        Me.HeaterControlSecondary.DefaultHelpTopic = "resi-pri-htg-sys"
        Me.HeaterControlSecondary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HeaterControlSecondary.Location = New System.Drawing.Point(4, 4)
        Me.HeaterControlSecondary.Margin = New System.Windows.Forms.Padding(4)
        Me.HeaterControlSecondary.Name = "HeaterControlSecondary"
        Me.HeaterControlSecondary.Size = New System.Drawing.Size(978, 491)
        Me.HeaterControlSecondary.SystemID = AkWarmCalc.SpaceHeaterList.HeaterUsage.Secondary
        Me.HeaterControlSecondary.TabIndex = 0
        '
        'PanelHeaterSetback
        '
        Me.PanelHeaterSetback.Controls.Add(Me.ImprovementInputsControlHeaterSetback)
        Me.PanelHeaterSetback.Controls.Add(Me.NumericTextBoxGarageSetpoint)
        Me.PanelHeaterSetback.Controls.Add(Me.Label2)
        Me.PanelHeaterSetback.Controls.Add(Me.Label13)
        Me.PanelHeaterSetback.Controls.Add(Me.NumericTextBoxHtgSetpoint)
        Me.PanelHeaterSetback.Controls.Add(Me.RadioGroupBoxNightSetbackThermostat)
        Me.PanelHeaterSetback.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeaterSetback.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeaterSetback.Name = "PanelHeaterSetback"
        Me.PanelHeaterSetback.Size = New System.Drawing.Size(994, 145)
        Me.PanelHeaterSetback.TabIndex = 7
        '
        'ImprovementInputsControlHeaterSetback
        '
        Me.ImprovementInputsControlHeaterSetback.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImprovementInputsControlHeaterSetback.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.ImprovementInputsControlHeaterSetback.BoilerplateCategory = "None"
        Me.ImprovementInputsControlHeaterSetback.Datasource = Nothing
        Me.ImprovementInputsControlHeaterSetback.DisplayMember = ""
        Me.ImprovementInputsControlHeaterSetback.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImprovementInputsControlHeaterSetback.IDLabel = "Evaluate Setback Therm. Improvement?"
        Me.ImprovementInputsControlHeaterSetback.LibraryCostsProvider = Nothing
        Me.ImprovementInputsControlHeaterSetback.Location = New System.Drawing.Point(593, 2)
        Me.ImprovementInputsControlHeaterSetback.LocationProvider = Nothing
        Me.ImprovementInputsControlHeaterSetback.Margin = New System.Windows.Forms.Padding(4)
        Me.ImprovementInputsControlHeaterSetback.MaximumSize = New System.Drawing.Size(420, 200)
        Me.ImprovementInputsControlHeaterSetback.MinimumSize = New System.Drawing.Size(299, 140)
        Me.ImprovementInputsControlHeaterSetback.Name = "ImprovementInputsControlHeaterSetback"
        Me.ImprovementInputsControlHeaterSetback.SelectedIndex = -1
        Me.ImprovementInputsControlHeaterSetback.Size = New System.Drawing.Size(401, 140)
        Me.ImprovementInputsControlHeaterSetback.TabIndex = 3
        Me.ImprovementInputsControlHeaterSetback.ValueMember = ""
        '
        'NumericTextBoxGarageSetpoint
        '
        Me.NumericTextBoxGarageSetpoint.AllowDecimal = True
        Me.NumericTextBoxGarageSetpoint.AllowNegative = False
        Me.NumericTextBoxGarageSetpoint.AllowNull = False
        Me.NumericTextBoxGarageSetpoint.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxGarageSetpoint.FormatString = "##.#"
        Me.NumericTextBoxGarageSetpoint.Location = New System.Drawing.Point(266, 72)
        Me.NumericTextBoxGarageSetpoint.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.NumericTextBoxGarageSetpoint.Name = "NumericTextBoxGarageSetpoint"
        Me.NumericTextBoxGarageSetpoint.Size = New System.Drawing.Size(56, 22)
        Me.NumericTextBoxGarageSetpoint.TabIndex = 6
        Me.NumericTextBoxGarageSetpoint.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxGarageSetpoint.Value = CType(0, Object)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(5, 71)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(207, 14)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Garage Thermostat Setpoint, deg F:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(5, 39)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(236, 14)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Living Space Thermostat Setpoint, deg F:"
        '
        'NumericTextBoxHtgSetpoint
        '
        Me.NumericTextBoxHtgSetpoint.AllowDecimal = True
        Me.NumericTextBoxHtgSetpoint.AllowNegative = False
        Me.NumericTextBoxHtgSetpoint.AllowNull = False
        Me.NumericTextBoxHtgSetpoint.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxHtgSetpoint.FormatString = "##.#"
        Me.NumericTextBoxHtgSetpoint.Location = New System.Drawing.Point(266, 40)
        Me.NumericTextBoxHtgSetpoint.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.NumericTextBoxHtgSetpoint.Name = "NumericTextBoxHtgSetpoint"
        Me.NumericTextBoxHtgSetpoint.Size = New System.Drawing.Size(56, 22)
        Me.NumericTextBoxHtgSetpoint.TabIndex = 1
        Me.NumericTextBoxHtgSetpoint.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxHtgSetpoint.Value = CType(0, Object)
        '
        'RadioGroupBoxNightSetbackThermostat
        '
        Me.RadioGroupBoxNightSetbackThermostat.Controls.Add(Me.optSetbackAll)
        Me.RadioGroupBoxNightSetbackThermostat.Controls.Add(Me.optSetbackHalf)
        Me.RadioGroupBoxNightSetbackThermostat.Controls.Add(Me.optSetbackNone)
        Me.RadioGroupBoxNightSetbackThermostat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxNightSetbackThermostat.Location = New System.Drawing.Point(355, 11)
        Me.RadioGroupBoxNightSetbackThermostat.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxNightSetbackThermostat.Name = "RadioGroupBoxNightSetbackThermostat"
        Me.RadioGroupBoxNightSetbackThermostat.Padding = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxNightSetbackThermostat.Size = New System.Drawing.Size(227, 108)
        Me.RadioGroupBoxNightSetbackThermostat.TabIndex = 2
        Me.RadioGroupBoxNightSetbackThermostat.TabStop = False
        Me.RadioGroupBoxNightSetbackThermostat.Text = "Night Setback Thermostat"
        Me.RadioGroupBoxNightSetbackThermostat.Value = "0"
        '
        'optSetbackAll
        '
        Me.optSetbackAll.AutoSize = True
        Me.optSetbackAll.BackColor = System.Drawing.SystemColors.Control
        Me.optSetbackAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.optSetbackAll.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSetbackAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSetbackAll.Location = New System.Drawing.Point(8, 73)
        Me.optSetbackAll.Margin = New System.Windows.Forms.Padding(4)
        Me.optSetbackAll.Name = "optSetbackAll"
        Me.optSetbackAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optSetbackAll.Size = New System.Drawing.Size(144, 18)
        Me.optSetbackAll.TabIndex = 2
        Me.optSetbackAll.Tag = "2"
        Me.optSetbackAll.Text = "Controls All the Home"
        Me.optSetbackAll.UseVisualStyleBackColor = False
        '
        'optSetbackHalf
        '
        Me.optSetbackHalf.AutoSize = True
        Me.optSetbackHalf.BackColor = System.Drawing.SystemColors.Control
        Me.optSetbackHalf.Cursor = System.Windows.Forms.Cursors.Default
        Me.optSetbackHalf.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSetbackHalf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSetbackHalf.Location = New System.Drawing.Point(8, 48)
        Me.optSetbackHalf.Margin = New System.Windows.Forms.Padding(4)
        Me.optSetbackHalf.Name = "optSetbackHalf"
        Me.optSetbackHalf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optSetbackHalf.Size = New System.Drawing.Size(152, 18)
        Me.optSetbackHalf.TabIndex = 1
        Me.optSetbackHalf.Tag = "1"
        Me.optSetbackHalf.Text = "Controls Half the Home"
        Me.optSetbackHalf.UseVisualStyleBackColor = False
        '
        'optSetbackNone
        '
        Me.optSetbackNone.AutoSize = True
        Me.optSetbackNone.BackColor = System.Drawing.SystemColors.Control
        Me.optSetbackNone.Checked = True
        Me.optSetbackNone.Cursor = System.Windows.Forms.Cursors.Default
        Me.optSetbackNone.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSetbackNone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSetbackNone.Location = New System.Drawing.Point(8, 24)
        Me.optSetbackNone.Margin = New System.Windows.Forms.Padding(4)
        Me.optSetbackNone.Name = "optSetbackNone"
        Me.optSetbackNone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optSetbackNone.Size = New System.Drawing.Size(54, 18)
        Me.optSetbackNone.TabIndex = 0
        Me.optSetbackNone.TabStop = True
        Me.optSetbackNone.Tag = "0"
        Me.optSetbackNone.Text = "None"
        Me.optSetbackNone.UseVisualStyleBackColor = False
        '
        'TabHotWater
        '
        Me.TabHotWater.Controls.Add(Me.SplitContainerHotWater)
        Me.HelpProvider1.SetHelpKeyword(Me.TabHotWater, "resi-water-htg")
        Me.HelpProvider1.SetHelpNavigator(Me.TabHotWater, System.Windows.Forms.HelpNavigator.Topic)
        Me.TabHotWater.Location = New System.Drawing.Point(4, 36)
        Me.TabHotWater.Margin = New System.Windows.Forms.Padding(4)
        Me.TabHotWater.Name = "TabHotWater"
        Me.HelpProvider1.SetShowHelp(Me.TabHotWater, True)
        Me.TabHotWater.Size = New System.Drawing.Size(994, 674)
        Me.TabHotWater.TabIndex = 5
        Me.TabHotWater.Text = "DHW/Design Load"
        Me.TabHotWater.UseVisualStyleBackColor = True
        '
        'SplitContainerHotWater
        '
        Me.SplitContainerHotWater.BackColor = System.Drawing.SystemColors.ControlDark
        Me.SplitContainerHotWater.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerHotWater.IsSplitterFixed = True
        Me.SplitContainerHotWater.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerHotWater.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainerHotWater.Name = "SplitContainerHotWater"
        '
        'SplitContainerHotWater.Panel1
        '
        Me.SplitContainerHotWater.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainerHotWater.Panel1.Controls.Add(Me.fraHotWaterHeater)
        '
        'SplitContainerHotWater.Panel2
        '
        Me.SplitContainerHotWater.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainerHotWater.Panel2.Controls.Add(Me.fraDesignHeatLoss)
        Me.SplitContainerHotWater.Panel2.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.SplitContainerHotWater.Size = New System.Drawing.Size(994, 674)
        Me.SplitContainerHotWater.SplitterDistance = 470
        Me.SplitContainerHotWater.SplitterWidth = 1
        Me.SplitContainerHotWater.TabIndex = 0
        '
        'fraHotWaterHeater
        '
        Me.fraHotWaterHeater.BackColor = System.Drawing.SystemColors.Control
        Me.fraHotWaterHeater.Controls.Add(Me.pnlDHWinfo)
        Me.fraHotWaterHeater.Controls.Add(Me.ComboBoxDHWFuelType)
        Me.fraHotWaterHeater.Controls.Add(Me.LabelDHWFuelType)
        Me.fraHotWaterHeater.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraHotWaterHeater.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraHotWaterHeater.Location = New System.Drawing.Point(4, 4)
        Me.fraHotWaterHeater.Margin = New System.Windows.Forms.Padding(4)
        Me.fraHotWaterHeater.Name = "fraHotWaterHeater"
        Me.fraHotWaterHeater.Padding = New System.Windows.Forms.Padding(0)
        Me.fraHotWaterHeater.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraHotWaterHeater.Size = New System.Drawing.Size(458, 652)
        Me.fraHotWaterHeater.TabIndex = 0
        Me.fraHotWaterHeater.TabStop = False
        Me.fraHotWaterHeater.Text = "Hot Water Heater"
        '
        'pnlDHWinfo
        '
        Me.pnlDHWinfo.BackColor = System.Drawing.SystemColors.Control
        Me.pnlDHWinfo.Controls.Add(Me.LabelEnergyFactorJustification)
        Me.pnlDHWinfo.Controls.Add(Me.TextBoxEnergyFactorJustification)
        Me.pnlDHWinfo.Controls.Add(Me.NumericTextBoxEnergyFactor)
        Me.pnlDHWinfo.Controls.Add(Me.GroupBoxDHWReplacement)
        Me.pnlDHWinfo.Controls.Add(Me.HeaterSelectionControlDHW)
        Me.pnlDHWinfo.Controls.Add(Me.LinkLabelGAMA)
        Me.pnlDHWinfo.Controls.Add(Me.RadioGroupBoxDHWLocation)
        Me.pnlDHWinfo.Controls.Add(Me.chkBlanket)
        Me.pnlDHWinfo.Controls.Add(Me.LabelDHWEquipType)
        Me.pnlDHWinfo.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

End Class
