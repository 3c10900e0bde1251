<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CookingControl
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
        Me.CheckboxFlowLayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.CookTopTypePanel = New System.Windows.Forms.Panel()
        Me.CooktopElementTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.CookingBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ElectronicIgnitionCheckBox = New System.Windows.Forms.CheckBox()
        Me.MicrowaveCheckBox = New System.Windows.Forms.CheckBox()
        Me.ConvectionCheckBox = New System.Windows.Forms.CheckBox()
        Me.PrimaryUseScheduleChooserControl = New AkWarmUI.ScheduleChooserControl()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.FuelComboBox = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NotesTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NamePlateInfoTextBox = New System.Windows.Forms.TextBox()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.EquipmentTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.LocationComboBox = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.QuantityNumeric = New AkWarmUI.NumericTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.FuelUsageOffNumeric = New AkWarmUI.NumericTextBox()
        Me.AuxUseOffNumeric = New AkWarmUI.NumericTextBox()
        Me.AuxUseOnNumeric = New AkWarmUI.NumericTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PeakUsageHoursNumeric = New AkWarmUI.NumericTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.FuelUsageLabel = New System.Windows.Forms.Label()
        Me.FuelUsageOnNumeric = New AkWarmUI.NumericTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CheckboxFlowLayoutPanel.SuspendLayout()
        Me.CookTopTypePanel.SuspendLayout()
        CType(Me.CookingBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckboxFlowLayoutPanel
        '
        Me.CheckboxFlowLayoutPanel.Controls.Add(Me.CookTopTypePanel)
        Me.CheckboxFlowLayoutPanel.Controls.Add(Me.ElectronicIgnitionCheckBox)
        Me.CheckboxFlowLayoutPanel.Controls.Add(Me.MicrowaveCheckBox)
        Me.CheckboxFlowLayoutPanel.Controls.Add(Me.ConvectionCheckBox)
        Me.CheckboxFlowLayoutPanel.Location = New System.Drawing.Point(1, 368)
        Me.CheckboxFlowLayoutPanel.Name = "CheckboxFlowLayoutPanel"
        Me.CheckboxFlowLayoutPanel.Size = New System.Drawing.Size(413, 61)
        Me.CheckboxFlowLayoutPanel.TabIndex = 29
        '
        'CookTopTypePanel
        '
        Me.CookTopTypePanel.AutoSize = True
        Me.CookTopTypePanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CookTopTypePanel.Controls.Add(Me.CooktopElementTypeComboBox)
        Me.CookTopTypePanel.Controls.Add(Me.Label12)
        Me.CookTopTypePanel.Location = New System.Drawing.Point(3, 3)
        Me.CookTopTypePanel.Name = "CookTopTypePanel"
        Me.CookTopTypePanel.Size = New System.Drawing.Size(350, 29)
        Me.CookTopTypePanel.TabIndex = 0
        '
        'CooktopElementTypeComboBox
        '
        Me.CooktopElementTypeComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CookingBindingSource, "CooktopElementType", True))
        Me.CooktopElementTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CooktopElementTypeComboBox.FormattingEnabled = True
        Me.CooktopElementTypeComboBox.Location = New System.Drawing.Point(171, 4)
        Me.CooktopElementTypeComboBox.Name = "CooktopElementTypeComboBox"
        Me.CooktopElementTypeComboBox.Size = New System.Drawing.Size(176, 22)
        Me.CooktopElementTypeComboBox.TabIndex = 1
        Me.ToolTipHints.SetToolTip(Me.CooktopElementTypeComboBox, "Select the type of Element used in the Cooktop.")
        '
        'CookingBindingSource
        '
        Me.CookingBindingSource.DataSource = GetType(AkWarmCalc.CookingEquipment)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(1, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(132, 14)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Electric Cooktop Type:"
        '
        'ElectronicIgnitionCheckBox
        '
        Me.ElectronicIgnitionCheckBox.AutoSize = True
        Me.ElectronicIgnitionCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.CookingBindingSource, "ElectronicIgnition", True))
        Me.ElectronicIgnitionCheckBox.Location = New System.Drawing.Point(8, 38)
        Me.ElectronicIgnitionCheckBox.Margin = New System.Windows.Forms.Padding(8, 3, 3, 3)
        Me.ElectronicIgnitionCheckBox.Name = "ElectronicIgnitionCheckBox"
        Me.ElectronicIgnitionCheckBox.Size = New System.Drawing.Size(124, 18)
        Me.ElectronicIgnitionCheckBox.TabIndex = 1
        Me.ElectronicIgnitionCheckBox.Text = "Electronic Ignition"
        Me.ToolTipHints.SetToolTip(Me.ElectronicIgnitionCheckBox, "Check if the Equipment uses Electronic Ignition instead of a Standing Pilot Light" & _
        ".")
        Me.ElectronicIgnitionCheckBox.UseVisualStyleBackColor = True
        '
        'MicrowaveCheckBox
        '
        Me.MicrowaveCheckBox.AutoSize = True
        Me.MicrowaveCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.CookingBindingSource, "Microwave", True))
        Me.MicrowaveCheckBox.Location = New System.Drawing.Point(143, 38)
        Me.MicrowaveCheckBox.Margin = New System.Windows.Forms.Padding(8, 3, 3, 3)
        Me.MicrowaveCheckBox.Name = "MicrowaveCheckBox"
        Me.MicrowaveCheckBox.Size = New System.Drawing.Size(116, 18)
        Me.MicrowaveCheckBox.TabIndex = 2
        Me.MicrowaveCheckBox.Text = "Microwave Oven"
        Me.ToolTipHints.SetToolTip(Me.MicrowaveCheckBox, "Check if the Oven is a Microwave Oven.")
        Me.MicrowaveCheckBox.UseVisualStyleBackColor = True
        '
        'ConvectionCheckBox
        '
        Me.ConvectionCheckBox.AutoSize = True
        Me.ConvectionCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.CookingBindingSource, "Convection", True))
        Me.ConvectionCheckBox.Location = New System.Drawing.Point(270, 38)
        Me.ConvectionCheckBox.Margin = New System.Windows.Forms.Padding(8, 3, 3, 3)
        Me.ConvectionCheckBox.Name = "ConvectionCheckBox"
        Me.ConvectionCheckBox.Size = New System.Drawing.Size(120, 18)
        Me.ConvectionCheckBox.TabIndex = 3
        Me.ConvectionCheckBox.Text = "Convection Oven"
        Me.ToolTipHints.SetToolTip(Me.ConvectionCheckBox, "Check if the Oven is a Convection Oven.")
        Me.ConvectionCheckBox.UseVisualStyleBackColor = True
        '
        'PrimaryUseScheduleChooserControl
        '
        Me.PrimaryUseScheduleChooserControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrimaryUseScheduleChooserControl.AutoSize = True
        Me.PrimaryUseScheduleChooserControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PrimaryUseScheduleChooserControl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrimaryUseScheduleChooserControl.Location = New System.Drawing.Point(195, 341)
        Me.PrimaryUseScheduleChooserControl.Margin = New System.Windows.Forms.Padding(0)
        Me.PrimaryUseScheduleChooserControl.Name = "PrimaryUseScheduleChooserControl"
        Me.PrimaryUseScheduleChooserControl.Schedule = Nothing
        Me.PrimaryUseScheduleChooserControl.ScheduleList = Nothing
        Me.PrimaryUseScheduleChooserControl.Size = New System.Drawing.Size(203, 24)
        Me.PrimaryUseScheduleChooserControl.TabIndex = 28
        Me.ToolTipHints.SetToolTip(Me.PrimaryUseScheduleChooserControl, "Enter the Schedule indicating the Time Periods when the Equipment is Primarily Us" & _
        "ed.")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 344)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(156, 14)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Times when Primarily Used:"
        '
        'FuelComboBox
        '
        Me.FuelComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CookingBindingSource, "Fuel", True))
        Me.FuelComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FuelComboBox.FormattingEnabled = True
        Me.FuelComboBox.Location = New System.Drawing.Point(91, 212)
        Me.FuelComboBox.Name = "FuelComboBox"
        Me.FuelComboBox.Size = New System.Drawing.Size(176, 22)
        Me.FuelComboBox.TabIndex = 13
        Me.ToolTipHints.SetToolTip(Me.FuelComboBox, "Select the type of Fuel used by the Equipment.")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 216)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 14)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Fuel Used:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 14)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "General Notes:"
        '
        'NotesTextBox
        '
        Me.NotesTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CookingBindingSource, "Notes", True))
        Me.NotesTextBox.Location = New System.Drawing.Point(7, 112)
        Me.NotesTextBox.Multiline = True
        Me.NotesTextBox.Name = "NotesTextBox"
        Me.NotesTextBox.Size = New System.Drawing.Size(407, 37)
        Me.NotesTextBox.TabIndex = 5
        Me.ToolTipHints.SetToolTip(Me.NotesTextBox, "Enter any General Notes about the Cooking Appliance(s).")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(297, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nameplate Information (e.g. Manufacturer, Model #)"
        '
        'NamePlateInfoTextBox
        '
        Me.NamePlateInfoTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NamePlateInfoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CookingBindingSource, "NameplateInfo", True))
        Me.NamePlateInfoTextBox.Location = New System.Drawing.Point(7, 53)
        Me.NamePlateInfoTextBox.Multiline = True
        Me.NamePlateInfoTextBox.Name = "NamePlateInfoTextBox"
        Me.NamePlateInfoTextBox.Size = New System.Drawing.Size(407, 37)
        Me.NamePlateInfoTextBox.TabIndex = 3
        Me.ToolTipHints.SetToolTip(Me.NamePlateInfoTextBox, "Enter Manufacturer, Model #, and other Nameplate Information.")
        '
        'LabelName
        '
        Me.LabelName.AutoSize = True
        Me.LabelName.Location = New System.Drawing.Point(4, 8)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(42, 14)
        Me.LabelName.TabIndex = 0
        Me.LabelName.Text = "Name:"
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DescriptionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CookingBindingSource, "Description", True))
        Me.DescriptionTextBox.Location = New System.Drawing.Point(67, 6)
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.Size = New System.Drawing.Size(325, 22)
        Me.DescriptionTextBox.TabIndex = 1
        Me.ToolTipHints.SetToolTip(Me.DescriptionTextBox, "Enter a Name for this Cooking Appliance(s).")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 187)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(164, 14)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Type of Cooking Equipment:"
        '
        'EquipmentTypeComboBox
        '
        Me.EquipmentTypeComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CookingBindingSource, "EquipmentType", True))
        Me.EquipmentTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EquipmentTypeComboBox.FormattingEnabled = True
        Me.EquipmentTypeComboBox.Location = New System.Drawing.Point(192, 184)
        Me.EquipmentTypeComboBox.Name = "EquipmentTypeComboBox"
        Me.EquipmentTypeComboBox.Size = New System.Drawing.Size(176, 22)
        Me.EquipmentTypeComboBox.TabIndex = 11
        Me.ToolTipHints.SetToolTip(Me.EquipmentTypeComboBox, "Select the type Cooking Appliance.")
        '
        'LocationComboBox
        '
        Me.LocationComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LocationComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CookingBindingSource, "Location", True))
        Me.LocationComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LocationComboBox.FormattingEnabled = True
        Me.LocationComboBox.Location = New System.Drawing.Point(267, 155)
        Me.LocationComboBox.Name = "LocationComboBox"
        Me.LocationComboBox.Size = New System.Drawing.Size(146, 22)
        Me.LocationComboBox.TabIndex = 9
        Me.ToolTipHints.SetToolTip(Me.LocationComboBox, "Select the Location of the Equipment.")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(206, 159)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 14)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "Located:"
        '
        'QuantityNumeric
        '
        Me.QuantityNumeric.AllowDecimal = True
        Me.QuantityNumeric.AllowNegative = True
        Me.QuantityNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CookingBindingSource, "Quantity", True))
        Me.QuantityNumeric.FormatString = "0"
        Me.QuantityNumeric.Location = New System.Drawing.Point(147, 155)
        Me.QuantityNumeric.Name = "QuantityNumeric"
        Me.QuantityNumeric.Size = New System.Drawing.Size(43, 22)
        Me.QuantityNumeric.TabIndex = 7
        Me.QuantityNumeric.Text = "0"
        Me.QuantityNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.QuantityNumeric, "Enter the number of Identical Units.")
        Me.QuantityNumeric.Value = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 159)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 14)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "# of Identical Units:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(275, 239)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 14)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "When Off"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(176, 239)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 14)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "When On"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 284)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(132, 14)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Auxiliary Electric / Unit:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(346, 284)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 14)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Watts"
        '
        'FuelUsageOffNumeric
        '
        Me.FuelUsageOffNumeric.AllowDecimal = True
        Me.FuelUsageOffNumeric.AllowNegative = True
        Me.FuelUsageOffNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CookingBindingSource, "FuelUsageOff", True))
        Me.FuelUsageOffNumeric.FormatString = "#,##0.00"
        Me.FuelUsageOffNumeric.Location = New System.Drawing.Point(269, 256)
        Me.FuelUsageOffNumeric.Name = "FuelUsageOffNumeric"
        Me.FuelUsageOffNumeric.Size = New System.Drawing.Size(75, 22)
        Me.FuelUsageOffNumeric.TabIndex = 18
        Me.FuelUsageOffNumeric.Text = "0.00"
        Me.FuelUsageOffNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.FuelUsageOffNumeric, "Enter the Standby Fuel Usage rate for each Unit when it is Off.")
        Me.FuelUsageOffNumeric.Value = 0
        '
        'AuxUseOffNumeric
        '
        Me.AuxUseOffNumeric.AllowDecimal = True
        Me.AuxUseOffNumeric.AllowNegative = True
        Me.AuxUseOffNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CookingBindingSource, "AuxPowerOff", True))
        Me.AuxUseOffNumeric.FormatString = "#,##0"
        Me.AuxUseOffNumeric.Location = New System.Drawing.Point(269, 281)
        Me.AuxUseOffNumeric.Name = "AuxUseOffNumeric"
        Me.AuxUseOffNumeric.Size = New System.Drawing.Size(75, 22)
        Me.AuxUseOffNumeric.TabIndex = 22
        Me.AuxUseOffNumeric.Text = "0"
        Me.AuxUseOffNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.AuxUseOffNumeric, "Enter the Standby Auxiliary Power consumption in Watts of each Unit when it is Off" & _
        ".")
        Me.AuxUseOffNumeric.Value = 0
        '
        'AuxUseOnNumeric
        '
        Me.AuxUseOnNumeric.AllowDecimal = True
        Me.AuxUseOnNumeric.AllowNegative = True
        Me.AuxUseOnNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CookingBindingSource, "AuxPowerOn", True))
        Me.AuxUseOnNumeric.FormatString = "#,##0"
        Me.AuxUseOnNumeric.Location = New System.Drawing.Point(168, 281)
        Me.AuxUseOnNumeric.Name = "AuxUseOnNumeric"
        Me.AuxUseOnNumeric.Size = New System.Drawing.Size(75, 22)
        Me.AuxUseOnNumeric.TabIndex = 21
        Me.AuxUseOnNumeric.Text = "0"
        Me.AuxUseOnNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.AuxUseOnNumeric, "Enter the Auxiliary Power consumption in Watts of each Unit when it is On.")
        Me.AuxUseOnNumeric.Value = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(244, 315)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 14)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Hours / Week"
        '
        'PeakUsageHoursNumeric
        '
        Me.PeakUsageHoursNumeric.AllowDecimal = True
        Me.PeakUsageHoursNumeric.AllowNegative = True
        Me.PeakUsageHoursNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CookingBindingSource, "OnUsageHours", True))
        Me.PeakUsageHoursNumeric.FormatString = "0"
        Me.PeakUsageHoursNumeric.Location = New System.Drawing.Point(168, 312)
        Me.PeakUsageHoursNumeric.Name = "PeakUsageHoursNumeric"
        Me.PeakUsageHoursNumeric.Size = New System.Drawing.Size(58, 22)
        Me.PeakUsageHoursNumeric.TabIndex = 25
        Me.PeakUsageHoursNumeric.Text = "0"
        Me.PeakUsageHoursNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.PeakUsageHoursNumeric, "Enter the number of Hours per Week the Equipment is On.")
        Me.PeakUsageHoursNumeric.Value = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(5, 315)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 14)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "On Hours per Week:"
        '
        'FuelUsageLabel
        '
        Me.FuelUsageLabel.AutoSize = True
        Me.FuelUsageLabel.Location = New System.Drawing.Point(345, 261)
        Me.FuelUsageLabel.Name = "FuelUsageLabel"
        Me.FuelUsageLabel.Size = New System.Drawing.Size(56, 14)
        Me.FuelUsageLabel.TabIndex = 19
        Me.FuelUsageLabel.Text = "Btu/hour"
        '
        'FuelUsageOnNumeric
        '
        Me.FuelUsageOnNumeric.AllowDecimal = True
        Me.FuelUsageOnNumeric.AllowNegative = True
        Me.FuelUsageOnNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CookingBindingSource, "FuelUsageOn", True))
        Me.FuelUsageOnNumeric.FormatString = "#,##0.00"
        Me.FuelUsageOnNumeric.Location = New System.Drawing.Point(168, 256)
        Me.FuelUsageOnNumeric.Name = "FuelUsageOnNumeric"
        Me.FuelUsageOnNumeric.Size = New System.Drawing.Size(75, 22)
        Me.FuelUsageOnNumeric.TabIndex = 17
        Me.FuelUsageOnNumeric.Text = "0.00"
        Me.FuelUsageOnNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.FuelUsageOnNumeric, "Enter the Fuel Usage rate for each Unit when it is On.")
        Me.FuelUsageOnNumeric.Value = 0
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(5, 260)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(105, 14)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Fuel Usage / Unit:"
        '
        'CookingControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.FuelUsageOffNumeric)
        Me.Controls.Add(Me.AuxUseOffNumeric)
        Me.Controls.Add(Me.AuxUseOnNumeric)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.PeakUsageHoursNumeric)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.FuelUsageLabel)
        Me.Controls.Add(Me.FuelUsageOnNumeric)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.LocationComboBox)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.QuantityNumeric)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.EquipmentTypeComboBox)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CheckboxFlowLayoutPanel)
        Me.Controls.Add(Me.PrimaryUseScheduleChooserControl)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.FuelComboBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NotesTextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NamePlateInfoTextBox)
        Me.Controls.Add(Me.LabelName)
        Me.Controls.Add(Me.DescriptionTextBox)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CookingControl"
        Me.Size = New System.Drawing.Size(416, 431)
        Me.CheckboxFlowLayoutPanel.ResumeLayout(False)
        Me.CheckboxFlowLayoutPanel.PerformLayout()
        Me.CookTopTypePanel.ResumeLayout(False)
        Me.CookTopTypePanel.PerformLayout()
        CType(Me.CookingBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckboxFlowLayoutPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ElectronicIgnitionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PrimaryUseScheduleChooserControl As ScheduleChooserControl
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents FuelComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NamePlateInfoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelName As System.Windows.Forms.Label
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CookingBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents EquipmentTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CookTopTypePanel As System.Windows.Forms.Panel
    Friend WithEvents CooktopElementTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents MicrowaveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ConvectionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LocationComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents QuantityNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents FuelUsageOffNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents AuxUseOffNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents AuxUseOnNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PeakUsageHoursNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents FuelUsageLabel As System.Windows.Forms.Label
    Friend WithEvents FuelUsageOnNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label

End Class
