<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VentilationControl
    Inherits BaseUserControl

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
        Me.LabelVentSchedule = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.VentilationBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LabelHeatRecoveryEff = New System.Windows.Forms.Label()
        Me.LabelHeatRecoveryPct = New System.Windows.Forms.Label()
        Me.NotesText = New System.Windows.Forms.TextBox()
        Me.NameplateText = New System.Windows.Forms.TextBox()
        Me.NotesLabel = New System.Windows.Forms.Label()
        Me.NameplateLabel = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.FlowTypeRadioGroupBox = New AkWarmUI.RadioGroupBox()
        Me.UnbalancedRadioButton = New System.Windows.Forms.RadioButton()
        Me.BalancedRadioButton = New System.Windows.Forms.RadioButton()
        Me.HeatRecoveryEfficiencyNumeric = New AkWarmUI.NumericTextBox()
        Me.LowWattsNumeric = New AkWarmUI.NumericTextBox()
        Me.HighWattsNumeric = New AkWarmUI.NumericTextBox()
        Me.LowCFMNumeric = New AkWarmUI.NumericTextBox()
        Me.HighCFMNumeric = New AkWarmUI.NumericTextBox()
        Me.VentilationScheduleChooserControl = New AkWarmUI.ScheduleChooserControl()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        CType(Me.VentilationBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowTypeRadioGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelVentSchedule
        '
        Me.LabelVentSchedule.AutoSize = True
        Me.LabelVentSchedule.Location = New System.Drawing.Point(3, 36)
        Me.LabelVentSchedule.Name = "LabelVentSchedule"
        Me.LabelVentSchedule.Size = New System.Drawing.Size(188, 14)
        Me.LabelVentSchedule.TabIndex = 2
        Me.LabelVentSchedule.Text = "Ventilation High Usage Schedule:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 14)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "High Usage Period:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 14)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Low Usage Period:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(162, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 14)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "CFM"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(231, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 14)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Watts"
        '
        'VentilationBindingSource
        '
        Me.VentilationBindingSource.DataSource = GetType(AkWarmCalc.Ventilation)
        '
        'LabelHeatRecoveryEff
        '
        Me.LabelHeatRecoveryEff.AutoSize = True
        Me.LabelHeatRecoveryEff.Location = New System.Drawing.Point(3, 224)
        Me.LabelHeatRecoveryEff.Name = "LabelHeatRecoveryEff"
        Me.LabelHeatRecoveryEff.Size = New System.Drawing.Size(146, 14)
        Me.LabelHeatRecoveryEff.TabIndex = 14
        Me.LabelHeatRecoveryEff.Text = "Heat Recovery Efficiency:"
        '
        'LabelHeatRecoveryPct
        '
        Me.LabelHeatRecoveryPct.AutoSize = True
        Me.LabelHeatRecoveryPct.Location = New System.Drawing.Point(202, 224)
        Me.LabelHeatRecoveryPct.Name = "LabelHeatRecoveryPct"
        Me.LabelHeatRecoveryPct.Size = New System.Drawing.Size(19, 14)
        Me.LabelHeatRecoveryPct.TabIndex = 16
        Me.LabelHeatRecoveryPct.Text = "%"
        '
        'NotesText
        '
        Me.NotesText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesText.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VentilationBindingSource, "Notes", True))
        Me.NotesText.Location = New System.Drawing.Point(3, 335)
        Me.NotesText.Multiline = True
        Me.NotesText.Name = "NotesText"
        Me.NotesText.Size = New System.Drawing.Size(400, 38)
        Me.NotesText.TabIndex = 20
        Me.ToolTipHints.SetToolTip(Me.NotesText, "Enter General Notes about the Ventilation Systems.")
        '
        'NameplateText
        '
        Me.NameplateText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NameplateText.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VentilationBindingSource, "NameplateInfo", True))
        Me.NameplateText.Location = New System.Drawing.Point(3, 271)
        Me.NameplateText.Multiline = True
        Me.NameplateText.Name = "NameplateText"
        Me.NameplateText.Size = New System.Drawing.Size(400, 38)
        Me.NameplateText.TabIndex = 18
        Me.ToolTipHints.SetToolTip(Me.NameplateText, "Enter Manufacturer, Model #, and Other Nameplate Information.")
        '
        'NotesLabel
        '
        Me.NotesLabel.AutoSize = True
        Me.NotesLabel.Location = New System.Drawing.Point(3, 318)
        Me.NotesLabel.Name = "NotesLabel"
        Me.NotesLabel.Size = New System.Drawing.Size(254, 14)
        Me.NotesLabel.TabIndex = 19
        Me.NotesLabel.Text = "General Notes about the Ventilation Systems"
        '
        'NameplateLabel
        '
        Me.NameplateLabel.AutoSize = True
        Me.NameplateLabel.Location = New System.Drawing.Point(4, 254)
        Me.NameplateLabel.Name = "NameplateLabel"
        Me.NameplateLabel.Size = New System.Drawing.Size(302, 14)
        Me.NameplateLabel.TabIndex = 17
        Me.NameplateLabel.Text = "Nameplate Information (e.g. Manufacturer, Model #s)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(143, 63)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 14)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Outside Air"
        '
        'FlowTypeRadioGroupBox
        '
        Me.FlowTypeRadioGroupBox.Controls.Add(Me.UnbalancedRadioButton)
        Me.FlowTypeRadioGroupBox.Controls.Add(Me.BalancedRadioButton)
        Me.FlowTypeRadioGroupBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.VentilationBindingSource, "VentFlowBalance", True))
        Me.FlowTypeRadioGroupBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlowTypeRadioGroupBox.Location = New System.Drawing.Point(10, 153)
        Me.FlowTypeRadioGroupBox.Name = "FlowTypeRadioGroupBox"
        Me.FlowTypeRadioGroupBox.Size = New System.Drawing.Size(319, 53)
        Me.FlowTypeRadioGroupBox.TabIndex = 13
        Me.FlowTypeRadioGroupBox.TabStop = False
        Me.FlowTypeRadioGroupBox.Text = "Flow Type"
        Me.ToolTipHints.SetToolTip(Me.FlowTypeRadioGroupBox, "Select whether the Ventilation has Balanced Supply/Exhaust Flow or is an Intentio" & _
        "nally Unbalanced System.")
        Me.FlowTypeRadioGroupBox.Value = "1"
        '
        'UnbalancedRadioButton
        '
        Me.UnbalancedRadioButton.AutoSize = True
        Me.UnbalancedRadioButton.Location = New System.Drawing.Point(121, 22)
        Me.UnbalancedRadioButton.Name = "UnbalancedRadioButton"
        Me.UnbalancedRadioButton.Size = New System.Drawing.Size(151, 18)
        Me.UnbalancedRadioButton.TabIndex = 3
        Me.UnbalancedRadioButton.Tag = "2"
        Me.UnbalancedRadioButton.Text = "Exhaust or Supply Only"
        Me.UnbalancedRadioButton.UseVisualStyleBackColor = True
        '
        'BalancedRadioButton
        '
        Me.BalancedRadioButton.AutoSize = True
        Me.BalancedRadioButton.Checked = True
        Me.BalancedRadioButton.Location = New System.Drawing.Point(6, 22)
        Me.BalancedRadioButton.Name = "BalancedRadioButton"
        Me.BalancedRadioButton.Size = New System.Drawing.Size(73, 18)
        Me.BalancedRadioButton.TabIndex = 2
        Me.BalancedRadioButton.TabStop = True
        Me.BalancedRadioButton.Tag = "1"
        Me.BalancedRadioButton.Text = "Balanced"
        Me.BalancedRadioButton.UseVisualStyleBackColor = True
        '
        'HeatRecoveryEfficiencyNumeric
        '
        Me.HeatRecoveryEfficiencyNumeric.AllowDecimal = True
        Me.HeatRecoveryEfficiencyNumeric.AllowNegative = True
        Me.HeatRecoveryEfficiencyNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.VentilationBindingSource, "HeatRecoveryEfficiency", True))
        Me.HeatRecoveryEfficiencyNumeric.FormatString = "0.0"
        Me.HeatRecoveryEfficiencyNumeric.Location = New System.Drawing.Point(155, 221)
        Me.HeatRecoveryEfficiencyNumeric.Name = "HeatRecoveryEfficiencyNumeric"
        Me.HeatRecoveryEfficiencyNumeric.Size = New System.Drawing.Size(41, 22)
        Me.HeatRecoveryEfficiencyNumeric.TabIndex = 15
        Me.HeatRecoveryEfficiencyNumeric.Text = "0.0"
        Me.HeatRecoveryEfficiencyNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.HeatRecoveryEfficiencyNumeric, "Enter the Average Heat Recovery Efficiency of the Ventilation Systems.")
        Me.HeatRecoveryEfficiencyNumeric.Value = 0
        '
        'LowWattsNumeric
        '
        Me.LowWattsNumeric.AllowDecimal = True
        Me.LowWattsNumeric.AllowNegative = True
        Me.LowWattsNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.VentilationBindingSource, "LowWatts", True))
        Me.LowWattsNumeric.FormatString = "#,##0"
        Me.LowWattsNumeric.Location = New System.Drawing.Point(221, 123)
        Me.LowWattsNumeric.Name = "LowWattsNumeric"
        Me.LowWattsNumeric.Size = New System.Drawing.Size(61, 22)
        Me.LowWattsNumeric.TabIndex = 12
        Me.LowWattsNumeric.Text = "0"
        Me.LowWattsNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.LowWattsNumeric, "Enter the Power Consumption in Watts of the Ventilation Systems duirng the Low Us" & _
        "age period.")
        Me.LowWattsNumeric.Value = 0
        '
        'HighWattsNumeric
        '
        Me.HighWattsNumeric.AllowDecimal = True
        Me.HighWattsNumeric.AllowNegative = True
        Me.HighWattsNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.VentilationBindingSource, "HighWatts", True))
        Me.HighWattsNumeric.FormatString = "#,##0"
        Me.HighWattsNumeric.Location = New System.Drawing.Point(221, 95)
        Me.HighWattsNumeric.Name = "HighWattsNumeric"
        Me.HighWattsNumeric.Size = New System.Drawing.Size(61, 22)
        Me.HighWattsNumeric.TabIndex = 9
        Me.HighWattsNumeric.Text = "0"
        Me.HighWattsNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.HighWattsNumeric, "Enter the Power Consumption in Watts of the Ventilation Systems duirng the High U" & _
        "sage period.")
        Me.HighWattsNumeric.Value = 0
        '
        'LowCFMNumeric
        '
        Me.LowCFMNumeric.AllowDecimal = True
        Me.LowCFMNumeric.AllowNegative = True
        Me.LowCFMNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.VentilationBindingSource, "LowCFM", True))
        Me.LowCFMNumeric.FormatString = "#,##0"
        Me.LowCFMNumeric.Location = New System.Drawing.Point(146, 123)
        Me.LowCFMNumeric.Name = "LowCFMNumeric"
        Me.LowCFMNumeric.Size = New System.Drawing.Size(61, 22)
        Me.LowCFMNumeric.TabIndex = 11
        Me.LowCFMNumeric.Text = "0"
        Me.LowCFMNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.LowCFMNumeric, "Enter the CFM of Air Flow during the Low Usage (Unoccupied) period.")
        Me.LowCFMNumeric.Value = 0
        '
        'HighCFMNumeric
        '
        Me.HighCFMNumeric.AllowDecimal = True
        Me.HighCFMNumeric.AllowNegative = True
        Me.HighCFMNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.VentilationBindingSource, "HighCFM", True))
        Me.HighCFMNumeric.FormatString = "#,##0"
        Me.HighCFMNumeric.Location = New System.Drawing.Point(146, 95)
        Me.HighCFMNumeric.Name = "HighCFMNumeric"
        Me.HighCFMNumeric.Size = New System.Drawing.Size(61, 22)
        Me.HighCFMNumeric.TabIndex = 8
        Me.HighCFMNumeric.Text = "0"
        Me.HighCFMNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.HighCFMNumeric, "Enter the CFM of Air Flow during the High Usage (Occupied) period.")
        Me.HighCFMNumeric.Value = 0
        '
        'VentilationScheduleChooserControl
        '
        Me.VentilationScheduleChooserControl.AutoSize = True
        Me.VentilationScheduleChooserControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.VentilationScheduleChooserControl.DataBindings.Add(New System.Windows.Forms.Binding("Schedule", Me.VentilationBindingSource, "HighUseSchedule", True))
        Me.VentilationScheduleChooserControl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VentilationScheduleChooserControl.Location = New System.Drawing.Point(197, 32)
        Me.VentilationScheduleChooserControl.Name = "VentilationScheduleChooserControl"
        Me.VentilationScheduleChooserControl.Schedule = Nothing
        Me.VentilationScheduleChooserControl.ScheduleList = Nothing
        Me.VentilationScheduleChooserControl.Size = New System.Drawing.Size(204, 24)
        Me.VentilationScheduleChooserControl.TabIndex = 3
        Me.ToolTipHints.SetToolTip(Me.VentilationScheduleChooserControl, "Enter the Schedule indicating when the Ventilation System is operated.")
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Location = New System.Drawing.Point(3, 5)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(71, 14)
        Me.DescriptionLabel.TabIndex = 0
        Me.DescriptionLabel.Text = "Description:"
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VentilationBindingSource, "Description", True))
        Me.DescriptionTextBox.Location = New System.Drawing.Point(80, 2)
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.Size = New System.Drawing.Size(321, 22)
        Me.DescriptionTextBox.TabIndex = 1
        Me.ToolTipHints.SetToolTip(Me.DescriptionTextBox, "Enter a Short Description or Name for the Ventilation System.")
        '
        'VentilationControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.DescriptionLabel)
        Me.Controls.Add(Me.DescriptionTextBox)
        Me.Controls.Add(Me.FlowTypeRadioGroupBox)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.NotesText)
        Me.Controls.Add(Me.NameplateText)
        Me.Controls.Add(Me.NotesLabel)
        Me.Controls.Add(Me.NameplateLabel)
        Me.Controls.Add(Me.LabelHeatRecoveryPct)
        Me.Controls.Add(Me.HeatRecoveryEfficiencyNumeric)
        Me.Controls.Add(Me.LabelHeatRecoveryEff)
        Me.Controls.Add(Me.LowWattsNumeric)
        Me.Controls.Add(Me.HighWattsNumeric)
        Me.Controls.Add(Me.LowCFMNumeric)
        Me.Controls.Add(Me.HighCFMNumeric)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.VentilationScheduleChooserControl)
        Me.Controls.Add(Me.LabelVentSchedule)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "VentilationControl"
        Me.Size = New System.Drawing.Size(407, 376)
        CType(Me.VentilationBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowTypeRadioGroupBox.ResumeLayout(False)
        Me.FlowTypeRadioGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelVentSchedule As System.Windows.Forms.Label
    Friend WithEvents VentilationScheduleChooserControl As ScheduleChooserControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents HighCFMNumeric As NumericTextBox
    Friend WithEvents LowCFMNumeric As NumericTextBox
    Friend WithEvents HighWattsNumeric As NumericTextBox
    Friend WithEvents LowWattsNumeric As NumericTextBox
    Friend WithEvents VentilationBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LabelHeatRecoveryEff As System.Windows.Forms.Label
    Friend WithEvents HeatRecoveryEfficiencyNumeric As NumericTextBox
    Friend WithEvents LabelHeatRecoveryPct As System.Windows.Forms.Label
    Friend WithEvents NotesText As System.Windows.Forms.TextBox
    Friend WithEvents NameplateText As System.Windows.Forms.TextBox
    Friend WithEvents NotesLabel As System.Windows.Forms.Label
    Friend WithEvents NameplateLabel As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents FlowTypeRadioGroupBox As RadioGroupBox
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UnbalancedRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents BalancedRadioButton As System.Windows.Forms.RadioButton

End Class
