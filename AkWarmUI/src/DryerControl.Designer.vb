<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DryerControl
    Inherits BaseUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NotesTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NamePlateInfoTextBox = New System.Windows.Forms.TextBox()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FuelComboBox = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.QuantityNumeric = New AkWarmUI.NumericTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FuelUsageOnNumeric = New AkWarmUI.NumericTextBox()
        Me.FuelUsageLabel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PeakUsageHoursNumeric = New AkWarmUI.NumericTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PrimaryUseScheduleChooserControl = New AkWarmUI.ScheduleChooserControl()
        Me.AuxUseOnNumeric = New AkWarmUI.NumericTextBox()
        Me.AuxUseOffNumeric = New AkWarmUI.NumericTextBox()
        Me.CheckboxFlowLayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.ElectronicIgnitionCheckBox = New System.Windows.Forms.CheckBox()
        Me.CondensingCheckBox = New System.Windows.Forms.CheckBox()
        Me.AutoShutoffCheckBox = New System.Windows.Forms.CheckBox()
        Me.FuelUsageOffNumeric = New AkWarmUI.NumericTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LocationComboBox = New System.Windows.Forms.ComboBox()
        Me.DryerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CheckboxFlowLayoutPanel.SuspendLayout()
        CType(Me.DryerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 14)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "General Notes:"
        '
        'NotesTextBox
        '
        Me.NotesTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DryerBindingSource, "Notes", True))
        Me.NotesTextBox.Location = New System.Drawing.Point(6, 111)
        Me.NotesTextBox.Multiline = True
        Me.NotesTextBox.Name = "NotesTextBox"
        Me.NotesTextBox.Size = New System.Drawing.Size(407, 37)
        Me.NotesTextBox.TabIndex = 5
        Me.ToolTipHints.SetToolTip(Me.NotesTextBox, "Enter any General Notes about the Clothes Dryer(s).")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(297, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nameplate Information (e.g. Manufacturer, Model #)"
        '
        'NamePlateInfoTextBox
        '
        Me.NamePlateInfoTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NamePlateInfoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DryerBindingSource, "NameplateInfo", True))
        Me.NamePlateInfoTextBox.Location = New System.Drawing.Point(6, 53)
        Me.NamePlateInfoTextBox.Multiline = True
        Me.NamePlateInfoTextBox.Name = "NamePlateInfoTextBox"
        Me.NamePlateInfoTextBox.Size = New System.Drawing.Size(407, 37)
        Me.NamePlateInfoTextBox.TabIndex = 3
        Me.ToolTipHints.SetToolTip(Me.NamePlateInfoTextBox, "Enter Manufacturer, Model #, and other Nameplate Information.")
        '
        'LabelName
        '
        Me.LabelName.AutoSize = True
        Me.LabelName.Location = New System.Drawing.Point(3, 9)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(42, 14)
        Me.LabelName.TabIndex = 0
        Me.LabelName.Text = "Name:"
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DescriptionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DryerBindingSource, "Description", True))
        Me.DescriptionTextBox.Location = New System.Drawing.Point(66, 7)
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.Size = New System.Drawing.Size(327, 22)
        Me.DescriptionTextBox.TabIndex = 1
        Me.ToolTipHints.SetToolTip(Me.DescriptionTextBox, "Enter a Name for this Clothes Dryer(s).")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 186)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 14)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Fuel Used:"
        '
        'FuelComboBox
        '
        Me.FuelComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.DryerBindingSource, "Fuel", True))
        Me.FuelComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FuelComboBox.FormattingEnabled = True
        Me.FuelComboBox.Location = New System.Drawing.Point(90, 182)
        Me.FuelComboBox.Name = "FuelComboBox"
        Me.FuelComboBox.Size = New System.Drawing.Size(176, 22)
        Me.FuelComboBox.TabIndex = 11
        Me.ToolTipHints.SetToolTip(Me.FuelComboBox, "Select the type of Fuel used by the Equipment.")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 158)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 14)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "# of Identical Units:"
        '
        'QuantityNumeric
        '
        Me.QuantityNumeric.AllowDecimal = True
        Me.QuantityNumeric.AllowNegative = True
        Me.QuantityNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DryerBindingSource, "Quantity", True))
        Me.QuantityNumeric.FormatString = "0"
        Me.QuantityNumeric.Location = New System.Drawing.Point(147, 154)
        Me.QuantityNumeric.Name = "QuantityNumeric"
        Me.QuantityNumeric.Size = New System.Drawing.Size(43, 22)
        Me.QuantityNumeric.TabIndex = 7
        Me.QuantityNumeric.Text = "0"
        Me.QuantityNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.QuantityNumeric, "Enter the number of Identical Units.")
        Me.QuantityNumeric.Value = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 231)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 14)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Fuel Usage / Unit:"
        '
        'FuelUsageOnNumeric
        '
        Me.FuelUsageOnNumeric.AllowDecimal = True
        Me.FuelUsageOnNumeric.AllowNegative = True
        Me.FuelUsageOnNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DryerBindingSource, "FuelUsageOn", True))
        Me.FuelUsageOnNumeric.FormatString = "#,##0.00"
        Me.FuelUsageOnNumeric.Location = New System.Drawing.Point(166, 227)
        Me.FuelUsageOnNumeric.Name = "FuelUsageOnNumeric"
        Me.FuelUsageOnNumeric.Size = New System.Drawing.Size(75, 22)
        Me.FuelUsageOnNumeric.TabIndex = 15
        Me.FuelUsageOnNumeric.Text = "0.00"
        Me.FuelUsageOnNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.FuelUsageOnNumeric, "Enter the Fuel Usage rate for each Unit when it is On.")
        Me.FuelUsageOnNumeric.Value = 0
        '
        'FuelUsageLabel
        '
        Me.FuelUsageLabel.AutoSize = True
        Me.FuelUsageLabel.Location = New System.Drawing.Point(343, 232)
        Me.FuelUsageLabel.Name = "FuelUsageLabel"
        Me.FuelUsageLabel.Size = New System.Drawing.Size(56, 14)
        Me.FuelUsageLabel.TabIndex = 17
        Me.FuelUsageLabel.Text = "Btu/hour"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(242, 286)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 14)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Hours / Week"
        '
        'PeakUsageHoursNumeric
        '
        Me.PeakUsageHoursNumeric.AllowDecimal = True
        Me.PeakUsageHoursNumeric.AllowNegative = True
        Me.PeakUsageHoursNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DryerBindingSource, "OnUsageHours", True))
        Me.PeakUsageHoursNumeric.FormatString = "0"
        Me.PeakUsageHoursNumeric.Location = New System.Drawing.Point(166, 283)
        Me.PeakUsageHoursNumeric.Name = "PeakUsageHoursNumeric"
        Me.PeakUsageHoursNumeric.Size = New System.Drawing.Size(58, 22)
        Me.PeakUsageHoursNumeric.TabIndex = 23
        Me.PeakUsageHoursNumeric.Text = "0"
        Me.PeakUsageHoursNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.PeakUsageHoursNumeric, "Enter the number of Hours per Week the Equipment is On.")
        Me.PeakUsageHoursNumeric.Value = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 286)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 14)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "On Hours per Week:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 314)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(156, 14)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Times when Primarily Used:"
        '
        'PrimaryUseScheduleChooserControl
        '
        Me.PrimaryUseScheduleChooserControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrimaryUseScheduleChooserControl.AutoSize = True
        Me.PrimaryUseScheduleChooserControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PrimaryUseScheduleChooserControl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrimaryUseScheduleChooserControl.Location = New System.Drawing.Point(194, 311)
        Me.PrimaryUseScheduleChooserControl.Margin = New System.Windows.Forms.Padding(0)
        Me.PrimaryUseScheduleChooserControl.Name = "PrimaryUseScheduleChooserControl"
        Me.PrimaryUseScheduleChooserControl.Schedule = Nothing
        Me.PrimaryUseScheduleChooserControl.ScheduleList = Nothing
        Me.PrimaryUseScheduleChooserControl.Size = New System.Drawing.Size(203, 24)
        Me.PrimaryUseScheduleChooserControl.TabIndex = 26
        Me.ToolTipHints.SetToolTip(Me.PrimaryUseScheduleChooserControl, "Enter the Schedule indicating the Time Periods when the Equipment is Primarily Us" &
        "ed.")
        '
        'AuxUseOnNumeric
        '
        Me.AuxUseOnNumeric.AllowDecimal = True
        Me.AuxUseOnNumeric.AllowNegative = True
        Me.AuxUseOnNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DryerBindingSource, "AuxPowerOn", True))
        Me.AuxUseOnNumeric.FormatString = "#,##0"
        Me.AuxUseOnNumeric.Location = New System.Drawing.Point(166, 252)
        Me.AuxUseOnNumeric.Name = "AuxUseOnNumeric"
        Me.AuxUseOnNumeric.Size = New System.Drawing.Size(75, 22)
        Me.AuxUseOnNumeric.TabIndex = 19
        Me.AuxUseOnNumeric.Text = "0"
        Me.AuxUseOnNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.AuxUseOnNumeric, "Enter the Auxiliary Power consumption in Watts of each Unit when it is On.")
        Me.AuxUseOnNumeric.Value = 0
        '
        'AuxUseOffNumeric
        '
        Me.AuxUseOffNumeric.AllowDecimal = True
        Me.AuxUseOffNumeric.AllowNegative = True
        Me.AuxUseOffNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DryerBindingSource, "AuxPowerOff", True))
        Me.AuxUseOffNumeric.FormatString = "#,##0"
        Me.AuxUseOffNumeric.Location = New System.Drawing.Point(267, 252)
        Me.AuxUseOffNumeric.Name = "AuxUseOffNumeric"
        Me.AuxUseOffNumeric.Size = New System.Drawing.Size(75, 22)
        Me.AuxUseOffNumeric.TabIndex = 20
        Me.AuxUseOffNumeric.Text = "0"
        Me.AuxUseOffNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.AuxUseOffNumeric, "Enter the Standby Auxiliary Power consumption in Watts of each Unit when it is Off" &
        ".")
        Me.AuxUseOffNumeric.Value = 0
        '
        'CheckboxFlowLayoutPanel
        '
        Me.CheckboxFlowLayoutPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckboxFlowLayoutPanel.Controls.Add(Me.ElectronicIgnitionCheckBox)
        Me.CheckboxFlowLayoutPanel.Controls.Add(Me.CondensingCheckBox)
        Me.CheckboxFlowLayoutPanel.Controls.Add(Me.AutoShutoffCheckBox)
        Me.CheckboxFlowLayoutPanel.Location = New System.Drawing.Point(0, 342)
        Me.CheckboxFlowLayoutPanel.Name = "CheckboxFlowLayoutPanel"
        Me.CheckboxFlowLayoutPanel.Size = New System.Drawing.Size(413, 51)
        Me.CheckboxFlowLayoutPanel.TabIndex = 27
        '
        'ElectronicIgnitionCheckBox
        '
        Me.ElectronicIgnitionCheckBox.AutoSize = True
        Me.ElectronicIgnitionCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DryerBindingSource, "ElectronicIgnition", True))
        Me.ElectronicIgnitionCheckBox.Location = New System.Drawing.Point(8, 3)
        Me.ElectronicIgnitionCheckBox.Margin = New System.Windows.Forms.Padding(8, 3, 3, 3)
        Me.ElectronicIgnitionCheckBox.Name = "ElectronicIgnitionCheckBox"
        Me.ElectronicIgnitionCheckBox.Size = New System.Drawing.Size(124, 18)
        Me.ElectronicIgnitionCheckBox.TabIndex = 0
        Me.ElectronicIgnitionCheckBox.Text = "Electronic Ignition"
        Me.ToolTipHints.SetToolTip(Me.ElectronicIgnitionCheckBox, "Check if the Equipment uses Electronic Ignition instead of a Standing Pilot Light" &
        ".")
        Me.ElectronicIgnitionCheckBox.UseVisualStyleBackColor = True
        '
        'CondensingCheckBox
        '
        Me.CondensingCheckBox.AutoSize = True
        Me.CondensingCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DryerBindingSource, "Condensing", True))
        Me.CondensingCheckBox.Location = New System.Drawing.Point(143, 3)
        Me.CondensingCheckBox.Margin = New System.Windows.Forms.Padding(8, 3, 3, 3)
        Me.CondensingCheckBox.Name = "CondensingCheckBox"
        Me.CondensingCheckBox.Size = New System.Drawing.Size(122, 18)
        Me.CondensingCheckBox.TabIndex = 1
        Me.CondensingCheckBox.Text = "Condensing Dryer"
        Me.ToolTipHints.SetToolTip(Me.CondensingCheckBox, "Check if the Dryer is an Unvented Condensing Type.")
        Me.CondensingCheckBox.UseVisualStyleBackColor = True
        '
        'AutoShutoffCheckBox
        '
        Me.AutoShutoffCheckBox.AutoSize = True
        Me.AutoShutoffCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DryerBindingSource, "AutoShutoff", True))
        Me.AutoShutoffCheckBox.Location = New System.Drawing.Point(8, 27)
        Me.AutoShutoffCheckBox.Margin = New System.Windows.Forms.Padding(8, 3, 3, 3)
        Me.AutoShutoffCheckBox.Name = "AutoShutoffCheckBox"
        Me.AutoShutoffCheckBox.Size = New System.Drawing.Size(173, 18)
        Me.AutoShutoffCheckBox.TabIndex = 2
        Me.AutoShutoffCheckBox.Text = "Automatic Dryness Shutoff"
        Me.ToolTipHints.SetToolTip(Me.AutoShutoffCheckBox, "Check if the Dryer employs an Automatic Shutoff utilizing a Dryness Sensor.")
        Me.AutoShutoffCheckBox.UseVisualStyleBackColor = True
        '
        'FuelUsageOffNumeric
        '
        Me.FuelUsageOffNumeric.AllowDecimal = True
        Me.FuelUsageOffNumeric.AllowNegative = True
        Me.FuelUsageOffNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DryerBindingSource, "FuelUsageOff", True))
        Me.FuelUsageOffNumeric.FormatString = "#,##0.00"
        Me.FuelUsageOffNumeric.Location = New System.Drawing.Point(267, 227)
        Me.FuelUsageOffNumeric.Name = "FuelUsageOffNumeric"
        Me.FuelUsageOffNumeric.Size = New System.Drawing.Size(75, 22)
        Me.FuelUsageOffNumeric.TabIndex = 16
        Me.FuelUsageOffNumeric.Text = "0.00"
        Me.FuelUsageOffNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.FuelUsageOffNumeric, "Enter the Standby Fuel Usage rate for each Unit when it is Off.")
        Me.FuelUsageOffNumeric.Value = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(344, 255)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 14)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Watts"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 255)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(132, 14)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Auxiliary Electric / Unit:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(174, 210)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 14)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "When On"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(273, 210)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 14)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "When Off"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(206, 158)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 14)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "Located:"
        '
        'LocationComboBox
        '
        Me.LocationComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LocationComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.DryerBindingSource, "Location", True))
        Me.LocationComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LocationComboBox.FormattingEnabled = True
        Me.LocationComboBox.Location = New System.Drawing.Point(267, 154)
        Me.LocationComboBox.Name = "LocationComboBox"
        Me.LocationComboBox.Size = New System.Drawing.Size(146, 22)
        Me.LocationComboBox.TabIndex = 9
        Me.ToolTipHints.SetToolTip(Me.LocationComboBox, "Select the Location of the Equipment.")
        '
        'DryerBindingSource
        '
        Me.DryerBindingSource.DataSource = GetType(AkWarmCalc.ClothesDryer)
        '
        'DryerControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.LocationComboBox)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.FuelUsageOffNumeric)
        Me.Controls.Add(Me.CheckboxFlowLayoutPanel)
        Me.Controls.Add(Me.AuxUseOffNumeric)
        Me.Controls.Add(Me.AuxUseOnNumeric)
        Me.Controls.Add(Me.PrimaryUseScheduleChooserControl)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PeakUsageHoursNumeric)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.FuelUsageLabel)
        Me.Controls.Add(Me.FuelUsageOnNumeric)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.QuantityNumeric)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.FuelComboBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NotesTextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NamePlateInfoTextBox)
        Me.Controls.Add(Me.LabelName)
        Me.Controls.Add(Me.DescriptionTextBox)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "DryerControl"
        Me.Size = New System.Drawing.Size(416, 395)
        Me.CheckboxFlowLayoutPanel.ResumeLayout(False)
        Me.CheckboxFlowLayoutPanel.PerformLayout()
        CType(Me.DryerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DryerBindingSource As BindingSource
    Friend WithEvents Label3 As Label
    Friend WithEvents NotesTextBox As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents NamePlateInfoTextBox As TextBox
    Friend WithEvents LabelName As Label
    Friend WithEvents DescriptionTextBox As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents FuelComboBox As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents QuantityNumeric As NumericTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents FuelUsageOnNumeric As NumericTextBox
    Friend WithEvents FuelUsageLabel As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents PeakUsageHoursNumeric As NumericTextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents PrimaryUseScheduleChooserControl As ScheduleChooserControl
    Friend WithEvents AuxUseOnNumeric As NumericTextBox
    Friend WithEvents AuxUseOffNumeric As NumericTextBox
    Friend WithEvents CheckboxFlowLayoutPanel As FlowLayoutPanel
    Friend WithEvents ElectronicIgnitionCheckBox As CheckBox
    Friend WithEvents CondensingCheckBox As CheckBox
    Friend WithEvents AutoShutoffCheckBox As CheckBox
    Friend WithEvents FuelUsageOffNumeric As NumericTextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents LocationComboBox As ComboBox
End Class
