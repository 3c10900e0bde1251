<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HeatPlantControl
    Inherits AkWarmUI.BaseUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.FuelLabel = New System.Windows.Forms.Label()
        Me.HeatTransferMediumLabel = New System.Windows.Forms.Label()
        Me.InputRatingLabel = New System.Windows.Forms.Label()
        Me.SSefficLabel = New System.Windows.Forms.Label()
        Me.IdleLossLabel = New System.Windows.Forms.Label()
        Me.PctLabel1 = New System.Windows.Forms.Label()
        Me.PctLabel2 = New System.Windows.Forms.Label()
        Me.JacketLossLabel = New System.Windows.Forms.Label()
        Me.PctLabel3 = New System.Windows.Forms.Label()
        Me.AuxPowerOnLabel = New System.Windows.Forms.Label()
        Me.WattsLabel1 = New System.Windows.Forms.Label()
        Me.AuxPowerOffLabel = New System.Windows.Forms.Label()
        Me.WattsLabel2 = New System.Windows.Forms.Label()
        Me.InputRatingUnitsLabel = New System.Windows.Forms.Label()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.HeatPlantBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FuelComboBox = New System.Windows.Forms.ComboBox()
        Me.TransferMediumComboBox = New System.Windows.Forms.ComboBox()
        Me.DetailsButton = New System.Windows.Forms.Button()
        Me.BoilerSchedPanel = New System.Windows.Forms.Panel()
        Me.SummerOffComboBox = New System.Windows.Forms.ComboBox()
        Me.SummerOffLabel = New System.Windows.Forms.Label()
        Me.FallOnComboBox = New System.Windows.Forms.ComboBox()
        Me.FallOnLabel = New System.Windows.Forms.Label()
        Me.BoilerOperatesAllYearCheckBox = New System.Windows.Forms.CheckBox()
        Me.AuxWattsOffNumeric = New AkWarmUI.NumericTextBox()
        Me.AuxWattsOnNumeric = New AkWarmUI.NumericTextBox()
        Me.JacketLossNumeric = New AkWarmUI.NumericTextBox()
        Me.IdleLossNumeric = New AkWarmUI.NumericTextBox()
        Me.InputRatingBtuNumeric = New AkWarmUI.NumericTextBox()
        Me.InputRatingKWNumeric = New AkWarmUI.NumericTextBox()
        Me.SSefficNumeric = New AkWarmUI.NumericTextBox()
        CType(Me.HeatPlantBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BoilerSchedPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Location = New System.Drawing.Point(3, 12)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(71, 14)
        Me.DescriptionLabel.TabIndex = 0
        Me.DescriptionLabel.Text = "Description:"
        '
        'FuelLabel
        '
        Me.FuelLabel.AutoSize = True
        Me.FuelLabel.Location = New System.Drawing.Point(3, 40)
        Me.FuelLabel.Name = "FuelLabel"
        Me.FuelLabel.Size = New System.Drawing.Size(33, 14)
        Me.FuelLabel.TabIndex = 3
        Me.FuelLabel.Text = "Fuel:"
        '
        'HeatTransferMediumLabel
        '
        Me.HeatTransferMediumLabel.AutoSize = True
        Me.HeatTransferMediumLabel.Location = New System.Drawing.Point(210, 41)
        Me.HeatTransferMediumLabel.Name = "HeatTransferMediumLabel"
        Me.HeatTransferMediumLabel.Size = New System.Drawing.Size(132, 14)
        Me.HeatTransferMediumLabel.TabIndex = 5
        Me.HeatTransferMediumLabel.Text = "Heat Transfer Medium:"
        '
        'InputRatingLabel
        '
        Me.InputRatingLabel.AutoSize = True
        Me.InputRatingLabel.Location = New System.Drawing.Point(3, 71)
        Me.InputRatingLabel.Name = "InputRatingLabel"
        Me.InputRatingLabel.Size = New System.Drawing.Size(79, 14)
        Me.InputRatingLabel.TabIndex = 7
        Me.InputRatingLabel.Text = "Input Rating:"
        '
        'SSefficLabel
        '
        Me.SSefficLabel.AutoSize = True
        Me.SSefficLabel.Location = New System.Drawing.Point(3, 102)
        Me.SSefficLabel.Name = "SSefficLabel"
        Me.SSefficLabel.Size = New System.Drawing.Size(168, 14)
        Me.SSefficLabel.TabIndex = 11
        Me.SSefficLabel.Text = "Steady St Thermal Efficiency:"
        '
        'IdleLossLabel
        '
        Me.IdleLossLabel.AutoSize = True
        Me.IdleLossLabel.Location = New System.Drawing.Point(275, 102)
        Me.IdleLossLabel.Name = "IdleLossLabel"
        Me.IdleLossLabel.Size = New System.Drawing.Size(66, 14)
        Me.IdleLossLabel.TabIndex = 14
        Me.IdleLossLabel.Text = "  Idle Loss:"
        '
        'PctLabel1
        '
        Me.PctLabel1.AutoSize = True
        Me.PctLabel1.Location = New System.Drawing.Point(247, 103)
        Me.PctLabel1.Name = "PctLabel1"
        Me.PctLabel1.Size = New System.Drawing.Size(19, 14)
        Me.PctLabel1.TabIndex = 13
        Me.PctLabel1.Text = "%"
        '
        'PctLabel2
        '
        Me.PctLabel2.AutoSize = True
        Me.PctLabel2.Location = New System.Drawing.Point(402, 102)
        Me.PctLabel2.Name = "PctLabel2"
        Me.PctLabel2.Size = New System.Drawing.Size(19, 14)
        Me.PctLabel2.TabIndex = 16
        Me.PctLabel2.Text = "%"
        '
        'JacketLossLabel
        '
        Me.JacketLossLabel.AutoSize = True
        Me.JacketLossLabel.Location = New System.Drawing.Point(3, 134)
        Me.JacketLossLabel.Name = "JacketLossLabel"
        Me.JacketLossLabel.Size = New System.Drawing.Size(288, 14)
        Me.JacketLossLabel.TabIndex = 17
        Me.JacketLossLabel.Text = "Percent of Jacket/Cabinet Loss that Heats Building:"
        '
        'PctLabel3
        '
        Me.PctLabel3.AutoSize = True
        Me.PctLabel3.Location = New System.Drawing.Point(359, 135)
        Me.PctLabel3.Name = "PctLabel3"
        Me.PctLabel3.Size = New System.Drawing.Size(19, 14)
        Me.PctLabel3.TabIndex = 19
        Me.PctLabel3.Text = "%"
        '
        'AuxPowerOnLabel
        '
        Me.AuxPowerOnLabel.AutoSize = True
        Me.AuxPowerOnLabel.Location = New System.Drawing.Point(3, 166)
        Me.AuxPowerOnLabel.Name = "AuxPowerOnLabel"
        Me.AuxPowerOnLabel.Size = New System.Drawing.Size(148, 14)
        Me.AuxPowerOnLabel.TabIndex = 20
        Me.AuxPowerOnLabel.Text = "Auxiliary Power, Plant On:"
        '
        'WattsLabel1
        '
        Me.WattsLabel1.AutoSize = True
        Me.WattsLabel1.Location = New System.Drawing.Point(222, 166)
        Me.WattsLabel1.Name = "WattsLabel1"
        Me.WattsLabel1.Size = New System.Drawing.Size(40, 14)
        Me.WattsLabel1.TabIndex = 22
        Me.WattsLabel1.Text = "Watts"
        '
        'AuxPowerOffLabel
        '
        Me.AuxPowerOffLabel.AutoSize = True
        Me.AuxPowerOffLabel.Location = New System.Drawing.Point(274, 166)
        Me.AuxPowerOffLabel.Name = "AuxPowerOffLabel"
        Me.AuxPowerOffLabel.Size = New System.Drawing.Size(36, 14)
        Me.AuxPowerOffLabel.TabIndex = 23
        Me.AuxPowerOffLabel.Text = "  Off:"
        '
        'WattsLabel2
        '
        Me.WattsLabel2.AutoSize = True
        Me.WattsLabel2.Location = New System.Drawing.Point(377, 167)
        Me.WattsLabel2.Name = "WattsLabel2"
        Me.WattsLabel2.Size = New System.Drawing.Size(40, 14)
        Me.WattsLabel2.TabIndex = 25
        Me.WattsLabel2.Text = "Watts"
        '
        'InputRatingUnitsLabel
        '
        Me.InputRatingUnitsLabel.AutoSize = True
        Me.InputRatingUnitsLabel.Location = New System.Drawing.Point(196, 72)
        Me.InputRatingUnitsLabel.Name = "InputRatingUnitsLabel"
        Me.InputRatingUnitsLabel.Size = New System.Drawing.Size(56, 14)
        Me.InputRatingUnitsLabel.TabIndex = 10
        Me.InputRatingUnitsLabel.Text = "Btu/hour"
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.HeatPlantBindingSource, "Description", True))
        Me.DescriptionTextBox.Location = New System.Drawing.Point(92, 9)
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.Size = New System.Drawing.Size(243, 22)
        Me.DescriptionTextBox.TabIndex = 1
        Me.ToolTipHints.SetToolTip(Me.DescriptionTextBox, "Enter a Short Description or Name for the Heating Plant.")
        '
        'HeatPlantBindingSource
        '
        Me.HeatPlantBindingSource.DataSource = GetType(AkWarmCalc.HeatPlant)
        '
        'FuelComboBox
        '
        Me.FuelComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.HeatPlantBindingSource, "Fuel", True))
        Me.FuelComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FuelComboBox.FormattingEnabled = True
        Me.FuelComboBox.Location = New System.Drawing.Point(51, 38)
        Me.FuelComboBox.Name = "FuelComboBox"
        Me.FuelComboBox.Size = New System.Drawing.Size(152, 22)
        Me.FuelComboBox.TabIndex = 4
        Me.ToolTipHints.SetToolTip(Me.FuelComboBox, "Select the Fuel used by the Heating Plant.")
        '
        'TransferMediumComboBox
        '
        Me.TransferMediumComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.HeatPlantBindingSource, "TransferMedium", True))
        Me.TransferMediumComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TransferMediumComboBox.FormattingEnabled = True
        Me.TransferMediumComboBox.Location = New System.Drawing.Point(367, 38)
        Me.TransferMediumComboBox.Name = "TransferMediumComboBox"
        Me.TransferMediumComboBox.Size = New System.Drawing.Size(57, 22)
        Me.TransferMediumComboBox.TabIndex = 6
        Me.ToolTipHints.SetToolTip(Me.TransferMediumComboBox, "Select the the Method use to transfer heat from the Plant, either Air or Water.")
        '
        'DetailsButton
        '
        Me.DetailsButton.Location = New System.Drawing.Point(345, 8)
        Me.DetailsButton.Name = "DetailsButton"
        Me.DetailsButton.Size = New System.Drawing.Size(80, 23)
        Me.DetailsButton.TabIndex = 2
        Me.DetailsButton.Text = "Details..."
        Me.ToolTipHints.SetToolTip(Me.DetailsButton, "Click to Enter further Details about the Heating Plant, which are not used in Ene" & _
                "rgy Calculations.")
        Me.DetailsButton.UseVisualStyleBackColor = True
        '
        'BoilerSchedPanel
        '
        Me.BoilerSchedPanel.Controls.Add(Me.SummerOffComboBox)
        Me.BoilerSchedPanel.Controls.Add(Me.SummerOffLabel)
        Me.BoilerSchedPanel.Controls.Add(Me.FallOnComboBox)
        Me.BoilerSchedPanel.Controls.Add(Me.FallOnLabel)
        Me.BoilerSchedPanel.Controls.Add(Me.BoilerOperatesAllYearCheckBox)
        Me.BoilerSchedPanel.Location = New System.Drawing.Point(-1, 186)
        Me.BoilerSchedPanel.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.BoilerSchedPanel.Name = "BoilerSchedPanel"
        Me.BoilerSchedPanel.Size = New System.Drawing.Size(429, 33)
        Me.BoilerSchedPanel.TabIndex = 27
        '
        'SummerOffComboBox
        '
        Me.SummerOffComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.HeatPlantBindingSource, "SummerOffMonth", True))
        Me.SummerOffComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SummerOffComboBox.FormattingEnabled = True
        Me.SummerOffComboBox.Location = New System.Drawing.Point(364, 6)
        Me.SummerOffComboBox.Name = "SummerOffComboBox"
        Me.SummerOffComboBox.Size = New System.Drawing.Size(60, 22)
        Me.SummerOffComboBox.TabIndex = 31
        Me.ToolTipHints.SetToolTip(Me.SummerOffComboBox, "Select the Month in the Spring or Summer when the Boiler is Turned Off.")
        '
        'SummerOffLabel
        '
        Me.SummerOffLabel.AutoSize = True
        Me.SummerOffLabel.Location = New System.Drawing.Point(277, 9)
        Me.SummerOffLabel.Name = "SummerOffLabel"
        Me.SummerOffLabel.Size = New System.Drawing.Size(77, 14)
        Me.SummerOffLabel.TabIndex = 30
        Me.SummerOffLabel.Text = "Summer Off:"
        '
        'FallOnComboBox
        '
        Me.FallOnComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.HeatPlantBindingSource, "FallOnMonth", True))
        Me.FallOnComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FallOnComboBox.FormattingEnabled = True
        Me.FallOnComboBox.Location = New System.Drawing.Point(202, 6)
        Me.FallOnComboBox.Name = "FallOnComboBox"
        Me.FallOnComboBox.Size = New System.Drawing.Size(60, 22)
        Me.FallOnComboBox.TabIndex = 29
        Me.ToolTipHints.SetToolTip(Me.FallOnComboBox, "Select the Month in the Fall when the Boiler is  Turned On.")
        '
        'FallOnLabel
        '
        Me.FallOnLabel.AutoSize = True
        Me.FallOnLabel.Location = New System.Drawing.Point(148, 9)
        Me.FallOnLabel.Name = "FallOnLabel"
        Me.FallOnLabel.Size = New System.Drawing.Size(47, 14)
        Me.FallOnLabel.TabIndex = 28
        Me.FallOnLabel.Text = "Fall On:"
        '
        'BoilerOperatesAllYearCheckBox
        '
        Me.BoilerOperatesAllYearCheckBox.AutoSize = True
        Me.BoilerOperatesAllYearCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.HeatPlantBindingSource, "BoilerOperatesAllYear", True))
        Me.BoilerOperatesAllYearCheckBox.Location = New System.Drawing.Point(7, 8)
        Me.BoilerOperatesAllYearCheckBox.Name = "BoilerOperatesAllYearCheckBox"
        Me.BoilerOperatesAllYearCheckBox.Size = New System.Drawing.Size(120, 18)
        Me.BoilerOperatesAllYearCheckBox.TabIndex = 27
        Me.BoilerOperatesAllYearCheckBox.Text = "Boiler On All Year"
        Me.ToolTipHints.SetToolTip(Me.BoilerOperatesAllYearCheckBox, "Check this Box if the Boiler is On/Available year round.")
        Me.BoilerOperatesAllYearCheckBox.UseVisualStyleBackColor = True
        '
        'AuxWattsOffNumeric
        '
        Me.AuxWattsOffNumeric.AllowDecimal = True
        Me.AuxWattsOffNumeric.AllowNegative = True
        Me.AuxWattsOffNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HeatPlantBindingSource, "AuxWattsOff", True))
        Me.AuxWattsOffNumeric.FormatString = "#,##0"
        Me.AuxWattsOffNumeric.Location = New System.Drawing.Point(316, 163)
        Me.AuxWattsOffNumeric.Name = "AuxWattsOffNumeric"
        Me.AuxWattsOffNumeric.Size = New System.Drawing.Size(58, 22)
        Me.AuxWattsOffNumeric.TabIndex = 24
        Me.AuxWattsOffNumeric.Text = "0"
        Me.AuxWattsOffNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.AuxWattsOffNumeric, "Enter the Auxiliary Electric Use of the Plant in Watts when it is Idle and not Fir" & _
                "ing.")
        Me.AuxWattsOffNumeric.Value = 0
        '
        'AuxWattsOnNumeric
        '
        Me.AuxWattsOnNumeric.AllowDecimal = True
        Me.AuxWattsOnNumeric.AllowNegative = True
        Me.AuxWattsOnNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HeatPlantBindingSource, "AuxWattsOn", True))
        Me.AuxWattsOnNumeric.FormatString = "#,##0"
        Me.AuxWattsOnNumeric.Location = New System.Drawing.Point(162, 162)
        Me.AuxWattsOnNumeric.Name = "AuxWattsOnNumeric"
        Me.AuxWattsOnNumeric.Size = New System.Drawing.Size(58, 22)
        Me.AuxWattsOnNumeric.TabIndex = 21
        Me.AuxWattsOnNumeric.Text = "0"
        Me.AuxWattsOnNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.AuxWattsOnNumeric, "Enter the Auxiliary Electric Use of the Plant in Watts when it is Firing.")
        Me.AuxWattsOnNumeric.Value = 0
        '
        'JacketLossNumeric
        '
        Me.JacketLossNumeric.AllowDecimal = True
        Me.JacketLossNumeric.AllowNegative = True
        Me.JacketLossNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HeatPlantBindingSource, "JacketLossUseablePct", True))
        Me.JacketLossNumeric.FormatString = "0"
        Me.JacketLossNumeric.Location = New System.Drawing.Point(304, 131)
        Me.JacketLossNumeric.Name = "JacketLossNumeric"
        Me.JacketLossNumeric.Size = New System.Drawing.Size(54, 22)
        Me.JacketLossNumeric.TabIndex = 18
        Me.JacketLossNumeric.Text = "0"
        Me.JacketLossNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.JacketLossNumeric, "Enter the Percentage of the Heating Plant Jacket/Cabinet losses that are transfer" & _
                "red to Conditioned Building Space.")
        Me.JacketLossNumeric.Value = 0
        '
        'IdleLossNumeric
        '
        Me.IdleLossNumeric.AllowDecimal = True
        Me.IdleLossNumeric.AllowNegative = True
        Me.IdleLossNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HeatPlantBindingSource, "IdleLoss", True))
        Me.IdleLossNumeric.FormatString = "0.0"
        Me.IdleLossNumeric.Location = New System.Drawing.Point(347, 99)
        Me.IdleLossNumeric.Name = "IdleLossNumeric"
        Me.IdleLossNumeric.Size = New System.Drawing.Size(54, 22)
        Me.IdleLossNumeric.TabIndex = 15
        Me.IdleLossNumeric.Text = "0.0"
        Me.IdleLossNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.IdleLossNumeric, "Enter the Losses when the Plant is supplying no useful load, expressed as a Perce" & _
                "ntage of the Input Fuel Rating.")
        Me.IdleLossNumeric.Value = 0
        '
        'InputRatingBtuNumeric
        '
        Me.InputRatingBtuNumeric.AllowDecimal = True
        Me.InputRatingBtuNumeric.AllowNegative = True
        Me.InputRatingBtuNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HeatPlantBindingSource, "InputRatingBtu", True))
        Me.InputRatingBtuNumeric.FormatString = "#,##0"
        Me.InputRatingBtuNumeric.Location = New System.Drawing.Point(97, 68)
        Me.InputRatingBtuNumeric.Name = "InputRatingBtuNumeric"
        Me.InputRatingBtuNumeric.Size = New System.Drawing.Size(98, 22)
        Me.InputRatingBtuNumeric.TabIndex = 8
        Me.InputRatingBtuNumeric.Text = "0"
        Me.InputRatingBtuNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.InputRatingBtuNumeric, "Enter the Input Fuel Usage rate of the Plant in Btu/hour.")
        Me.InputRatingBtuNumeric.Value = 0
        '
        'InputRatingKWNumeric
        '
        Me.InputRatingKWNumeric.AllowDecimal = True
        Me.InputRatingKWNumeric.AllowNegative = True
        Me.InputRatingKWNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HeatPlantBindingSource, "InputRatingKW", True))
        Me.InputRatingKWNumeric.FormatString = "#,##0.0"
        Me.InputRatingKWNumeric.Location = New System.Drawing.Point(97, 68)
        Me.InputRatingKWNumeric.Name = "InputRatingKWNumeric"
        Me.InputRatingKWNumeric.Size = New System.Drawing.Size(98, 22)
        Me.InputRatingKWNumeric.TabIndex = 9
        Me.InputRatingKWNumeric.Text = "0.0"
        Me.InputRatingKWNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.InputRatingKWNumeric, "Enter the Input Electricity Usage rate of the Plant in kW.")
        Me.InputRatingKWNumeric.Value = 0
        '
        'SSefficNumeric
        '
        Me.SSefficNumeric.AllowDecimal = True
        Me.SSefficNumeric.AllowNegative = True
        Me.SSefficNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HeatPlantBindingSource, "SteadyStateEffic", True))
        Me.SSefficNumeric.FormatString = "0.0"
        Me.SSefficNumeric.Location = New System.Drawing.Point(194, 98)
        Me.SSefficNumeric.Name = "SSefficNumeric"
        Me.SSefficNumeric.Size = New System.Drawing.Size(52, 22)
        Me.SSefficNumeric.TabIndex = 12
        Me.SSefficNumeric.Text = "0.0"
        Me.SSefficNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.SSefficNumeric, "Enter the Full-Load Steady-State Efficiency of the Plant in Percent.  Deduct Jack" & _
                "et/Cabinet losses.")
        Me.SSefficNumeric.Value = 0
        '
        'HeatPlantControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.BoilerSchedPanel)
        Me.Controls.Add(Me.AuxWattsOffNumeric)
        Me.Controls.Add(Me.AuxWattsOnNumeric)
        Me.Controls.Add(Me.JacketLossNumeric)
        Me.Controls.Add(Me.IdleLossNumeric)
        Me.Controls.Add(Me.InputRatingBtuNumeric)
        Me.Controls.Add(Me.InputRatingKWNumeric)
        Me.Controls.Add(Me.SSefficNumeric)
        Me.Controls.Add(Me.DetailsButton)
        Me.Controls.Add(Me.TransferMediumComboBox)
        Me.Controls.Add(Me.HeatTransferMediumLabel)
        Me.Controls.Add(Me.FuelComboBox)
        Me.Controls.Add(Me.InputRatingUnitsLabel)
        Me.Controls.Add(Me.PctLabel3)
        Me.Controls.Add(Me.PctLabel2)
        Me.Controls.Add(Me.PctLabel1)
        Me.Controls.Add(Me.AuxPowerOffLabel)
        Me.Controls.Add(Me.WattsLabel2)
        Me.Controls.Add(Me.WattsLabel1)
        Me.Controls.Add(Me.IdleLossLabel)
        Me.Controls.Add(Me.AuxPowerOnLabel)
        Me.Controls.Add(Me.JacketLossLabel)
        Me.Controls.Add(Me.SSefficLabel)
        Me.Controls.Add(Me.InputRatingLabel)
        Me.Controls.Add(Me.FuelLabel)
        Me.Controls.Add(Me.DescriptionLabel)
        Me.Controls.Add(Me.DescriptionTextBox)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "HeatPlantControl"
        Me.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.Size = New System.Drawing.Size(428, 222)
        CType(Me.HeatPlantBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BoilerSchedPanel.ResumeLayout(False)
        Me.BoilerSchedPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HeatPlantBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FuelComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TransferMediumComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DetailsButton As System.Windows.Forms.Button
    Friend WithEvents InputRatingUnitsLabel As System.Windows.Forms.Label
    Friend WithEvents SSefficNumeric As NumericTextBox
    Friend WithEvents InputRatingKWNumeric As NumericTextBox
    Friend WithEvents InputRatingBtuNumeric As NumericTextBox
    Friend WithEvents IdleLossNumeric As NumericTextBox
    Friend WithEvents JacketLossNumeric As NumericTextBox
    Friend WithEvents AuxWattsOnNumeric As NumericTextBox
    Friend WithEvents AuxWattsOffNumeric As NumericTextBox
    Friend WithEvents BoilerSchedPanel As System.Windows.Forms.Panel
    Friend WithEvents FallOnComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FallOnLabel As System.Windows.Forms.Label
    Friend WithEvents BoilerOperatesAllYearCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SummerOffComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SummerOffLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents FuelLabel As System.Windows.Forms.Label
    Friend WithEvents HeatTransferMediumLabel As System.Windows.Forms.Label
    Friend WithEvents InputRatingLabel As System.Windows.Forms.Label
    Friend WithEvents SSefficLabel As System.Windows.Forms.Label
    Friend WithEvents IdleLossLabel As System.Windows.Forms.Label
    Friend WithEvents JacketLossLabel As System.Windows.Forms.Label
    Friend WithEvents AuxPowerOnLabel As System.Windows.Forms.Label
    Friend WithEvents WattsLabel1 As System.Windows.Forms.Label
    Friend WithEvents AuxPowerOffLabel As System.Windows.Forms.Label
    Friend WithEvents WattsLabel2 As System.Windows.Forms.Label
    Friend WithEvents PctLabel1 As System.Windows.Forms.Label
    Friend WithEvents PctLabel2 As System.Windows.Forms.Label
    Friend WithEvents PctLabel3 As System.Windows.Forms.Label

End Class
