<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HeaterControl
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SplitContainerHeatingSystem = New System.Windows.Forms.SplitContainer
        Me.lblEquipType = New System.Windows.Forms.Label
        Me.HeaterSelectionControlSpaceHeater = New AkWarmUI.HeaterSelectionControl
        Me.LabelHeaterFuelType = New System.Windows.Forms.Label
        Me.cboHeaterFuel = New System.Windows.Forms.ComboBox
        Me.PanelHeaterInputs = New System.Windows.Forms.Panel
        Me.PanelHtrUsage = New System.Windows.Forms.Panel
        Me.lblHtrFractionLoad = New System.Windows.Forms.Label
        Me.ntbHtrFractionLoadServed = New AkWarmUI.NumericTextBox
        Me.ckbHtrBacksUpOtherSystems = New System.Windows.Forms.CheckBox
        Me.tbrHeaterUseFraction = New System.Windows.Forms.TrackBar
        Me.cboHtrUseCase = New System.Windows.Forms.ComboBox
        Me.lblHtrUsage = New System.Windows.Forms.Label
        Me.GroupBoxHeaterUpgradeDevicesPresent = New System.Windows.Forms.GroupBox
        Me.CheckedListBoxHeaterInstalledUpgrades = New System.Windows.Forms.CheckedListBox
        Me.PanelHtrHeatPumpInputs = New System.Windows.Forms.Panel
        Me.ntbHeatPumpEfficiency = New AkWarmUI.NumericTextBox
        Me.cboHeatPumpRatingType = New System.Windows.Forms.ComboBox
        Me.LabelHeatPumpEfficiency = New System.Windows.Forms.Label
        Me.PanelHtrCombustionInputs = New System.Windows.Forms.Panel
        Me.ckbHeaterHasOSAandTightDamper = New System.Windows.Forms.CheckBox
        Me.LinkLabelAHRI = New System.Windows.Forms.LinkLabel
        Me.NumericTextBoxAFUE = New AkWarmUI.NumericTextBox
        Me.NumericTextBoxCombustEffic = New AkWarmUI.NumericTextBox
        Me.lblAFUEpct = New System.Windows.Forms.Label
        Me.lblCombustPct = New System.Windows.Forms.Label
        Me.lblAFUE = New System.Windows.Forms.Label
        Me.lblCombustEffic = New System.Windows.Forms.Label
        Me.PanelHtrBasicInputs = New System.Windows.Forms.Panel
        Me.TextBoxHeaterModel = New System.Windows.Forms.TextBox
        Me.lblHeaterModel = New System.Windows.Forms.Label
        Me.ckbHeaterIsSmallestUnitAvailable = New System.Windows.Forms.CheckBox
        Me.lblHeaterSizeRating = New System.Windows.Forms.Label
        Me.ckbHeaterIsModulating = New System.Windows.Forms.CheckBox
        Me.lblHtrOutputRatingSpecs = New System.Windows.Forms.Label
        Me.lblHeaterMinimumRating = New System.Windows.Forms.Label
        Me.NumericTextBoxHeaterSizeRating = New AkWarmUI.NumericTextBox
        Me.NumericTextBoxHeaterMinSizeRating = New AkWarmUI.NumericTextBox
        Me.PanelHeaterImprovements = New System.Windows.Forms.Panel
        Me.RadioGroupBoxHeaterImprovementType = New AkWarmUI.RadioGroupBox
        Me.optHeaterImproveTypeNew = New System.Windows.Forms.RadioButton
        Me.optImproveTypeNone = New System.Windows.Forms.RadioButton
        Me.optImproveTypeUpgrade = New System.Windows.Forms.RadioButton
        Me.PanelHeatingSystemReplacement = New System.Windows.Forms.Panel
        Me.ImprovementInputsControlNewHeater = New AkWarmUI.ImprovementInputsControl
        Me.PanelHeaterImprovementFuel = New System.Windows.Forms.Panel
        Me.cboHeaterImprovementFuelType = New System.Windows.Forms.ComboBox
        Me.LabelHeaterImprovementFuelType = New System.Windows.Forms.Label
        Me.PanelHeatingSystemUpgrade = New System.Windows.Forms.Panel
        Me.DataGridViewHeaterUpgradeImprovements = New System.Windows.Forms.DataGridView
        Me.ColumnUpgradeDevice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnEvaluate = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ColumnDetails = New System.Windows.Forms.DataGridViewButtonColumn
        Me.LabelHeaterImprovementUpgradeOptions = New System.Windows.Forms.Label
        Me.PanelHeaterDistribution = New System.Windows.Forms.Panel
        Me.GroupBoxHeatDistribution = New System.Windows.Forms.GroupBox
        Me.LabelHeatDistribTemperature = New System.Windows.Forms.Label
        Me.ComboBoxHeatDistribTemperature = New System.Windows.Forms.ComboBox
        Me.ckbHeatDistribThermalInertia = New System.Windows.Forms.CheckBox
        Me.LabelHeatDistributionSummary = New System.Windows.Forms.Label
        Me.ButtonEditHeatDistribution = New System.Windows.Forms.Button
        CType(Me.SplitContainerHeatingSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerHeatingSystem.Panel1.SuspendLayout()
        Me.SplitContainerHeatingSystem.Panel2.SuspendLayout()
        Me.SplitContainerHeatingSystem.SuspendLayout()
        Me.PanelHeaterInputs.SuspendLayout()
        Me.PanelHtrUsage.SuspendLayout()
        CType(Me.tbrHeaterUseFraction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxHeaterUpgradeDevicesPresent.SuspendLayout()
        Me.PanelHtrHeatPumpInputs.SuspendLayout()
        Me.PanelHtrCombustionInputs.SuspendLayout()
        Me.PanelHtrBasicInputs.SuspendLayout()
        Me.PanelHeaterImprovements.SuspendLayout()
        Me.RadioGroupBoxHeaterImprovementType.SuspendLayout()
        Me.PanelHeatingSystemReplacement.SuspendLayout()
        Me.PanelHeaterImprovementFuel.SuspendLayout()
        Me.PanelHeatingSystemUpgrade.SuspendLayout()
        CType(Me.DataGridViewHeaterUpgradeImprovements, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelHeaterDistribution.SuspendLayout()
        Me.GroupBoxHeatDistribution.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainerHeatingSystem
        '
        Me.SplitContainerHeatingSystem.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.SplitContainerHeatingSystem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerHeatingSystem.IsSplitterFixed = True
        Me.SplitContainerHeatingSystem.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerHeatingSystem.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SplitContainerHeatingSystem.Name = "SplitContainerHeatingSystem"
        '
        'SplitContainerHeatingSystem.Panel1
        '
        Me.SplitContainerHeatingSystem.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainerHeatingSystem.Panel1.Controls.Add(Me.lblEquipType)
        Me.SplitContainerHeatingSystem.Panel1.Controls.Add(Me.HeaterSelectionControlSpaceHeater)
        Me.SplitContainerHeatingSystem.Panel1.Controls.Add(Me.LabelHeaterFuelType)
        Me.SplitContainerHeatingSystem.Panel1.Controls.Add(Me.cboHeaterFuel)
        Me.SplitContainerHeatingSystem.Panel1.Controls.Add(Me.PanelHeaterInputs)
        '
        'SplitContainerHeatingSystem.Panel2
        '
        Me.SplitContainerHeatingSystem.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainerHeatingSystem.Panel2.Controls.Add(Me.PanelHeaterImprovements)
        Me.SplitContainerHeatingSystem.Panel2.Controls.Add(Me.PanelHeaterDistribution)
        Me.SplitContainerHeatingSystem.Panel2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplitContainerHeatingSystem.Size = New System.Drawing.Size(932, 556)
        Me.SplitContainerHeatingSystem.SplitterDistance = 459
        Me.SplitContainerHeatingSystem.SplitterWidth = 1
        Me.SplitContainerHeatingSystem.TabIndex = 1
        '
        'lblEquipType
        '
        Me.lblEquipType.AutoSize = True
        Me.lblEquipType.BackColor = System.Drawing.Color.Transparent
        Me.lblEquipType.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEquipType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEquipType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblEquipType.Location = New System.Drawing.Point(7, 60)
        Me.lblEquipType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEquipType.Name = "lblEquipType"
        Me.lblEquipType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEquipType.Size = New System.Drawing.Size(73, 14)
        Me.lblEquipType.TabIndex = 2
        Me.lblEquipType.Text = "E&quip Type:"
        Me.lblEquipType.Visible = False
        '
        'HeaterSelectionControlSpaceHeater
        '
        Me.HeaterSelectionControlSpaceHeater.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeaterSelectionControlSpaceHeater.AutoSize = True
        Me.HeaterSelectionControlSpaceHeater.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.HeaterSelectionControlSpaceHeater.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaterSelectionControlSpaceHeater.HeaterType = AkWarmUI.DialogSelectHeater.HeaterType.Space
        Me.HeaterSelectionControlSpaceHeater.Location = New System.Drawing.Point(100, 53)
        Me.HeaterSelectionControlSpaceHeater.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.HeaterSelectionControlSpaceHeater.MaximumSize = New System.Drawing.Size(400, 40)
        Me.HeaterSelectionControlSpaceHeater.Name = "HeaterSelectionControlSpaceHeater"
        Me.HeaterSelectionControlSpaceHeater.Size = New System.Drawing.Size(355, 24)
        Me.HeaterSelectionControlSpaceHeater.TabIndex = 3
        Me.HeaterSelectionControlSpaceHeater.Value = 0
        Me.HeaterSelectionControlSpaceHeater.Visible = False
        '
        'LabelHeaterFuelType
        '
        Me.LabelHeaterFuelType.AutoSize = True
        Me.LabelHeaterFuelType.BackColor = System.Drawing.Color.Transparent
        Me.LabelHeaterFuelType.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelHeaterFuelType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeaterFuelType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelHeaterFuelType.Location = New System.Drawing.Point(7, 17)
        Me.LabelHeaterFuelType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelHeaterFuelType.Name = "LabelHeaterFuelType"
        Me.LabelHeaterFuelType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelHeaterFuelType.Size = New System.Drawing.Size(65, 14)
        Me.LabelHeaterFuelType.TabIndex = 0
        Me.LabelHeaterFuelType.Text = "F&uel Type:"
        '
        'cboHeaterFuel
        '
        Me.cboHeaterFuel.BackColor = System.Drawing.SystemColors.Window
        Me.cboHeaterFuel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboHeaterFuel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHeaterFuel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHeaterFuel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboHeaterFuel.Location = New System.Drawing.Point(103, 12)
        Me.cboHeaterFuel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboHeaterFuel.Name = "cboHeaterFuel"
        Me.cboHeaterFuel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboHeaterFuel.Size = New System.Drawing.Size(264, 22)
        Me.cboHeaterFuel.TabIndex = 1
        '
        'PanelHeaterInputs
        '
        Me.PanelHeaterInputs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelHeaterInputs.AutoScroll = True
        Me.PanelHeaterInputs.Controls.Add(Me.PanelHtrUsage)
        Me.PanelHeaterInputs.Controls.Add(Me.GroupBoxHeaterUpgradeDevicesPresent)
        Me.PanelHeaterInputs.Controls.Add(Me.PanelHtrHeatPumpInputs)
        Me.PanelHeaterInputs.Controls.Add(Me.PanelHtrCombustionInputs)
        Me.PanelHeaterInputs.Controls.Add(Me.PanelHtrBasicInputs)
        Me.PanelHeaterInputs.Location = New System.Drawing.Point(1, 87)
        Me.PanelHeaterInputs.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelHeaterInputs.Name = "PanelHeaterInputs"
        Me.PanelHeaterInputs.Size = New System.Drawing.Size(470, 468)
        Me.PanelHeaterInputs.TabIndex = 4
        Me.PanelHeaterInputs.Visible = False
        '
        'PanelHtrUsage
        '
        Me.PanelHtrUsage.AutoSize = True
        Me.PanelHtrUsage.Controls.Add(Me.lblHtrFractionLoad)
        Me.PanelHtrUsage.Controls.Add(Me.ntbHtrFractionLoadServed)
        Me.PanelHtrUsage.Controls.Add(Me.ckbHtrBacksUpOtherSystems)
        Me.PanelHtrUsage.Controls.Add(Me.tbrHeaterUseFraction)
        Me.PanelHtrUsage.Controls.Add(Me.cboHtrUseCase)
        Me.PanelHtrUsage.Controls.Add(Me.lblHtrUsage)
        Me.PanelHtrUsage.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHtrUsage.Location = New System.Drawing.Point(0, 299)
        Me.PanelHtrUsage.Name = "PanelHtrUsage"
        Me.PanelHtrUsage.Size = New System.Drawing.Size(470, 92)
        Me.PanelHtrUsage.TabIndex = 9
        '
        'lblHtrFractionLoad
        '
        Me.lblHtrFractionLoad.AutoSize = True
        Me.lblHtrFractionLoad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHtrFractionLoad.Location = New System.Drawing.Point(7, 34)
        Me.lblHtrFractionLoad.Name = "lblHtrFractionLoad"
        Me.lblHtrFractionLoad.Size = New System.Drawing.Size(37, 28)
        Me.lblHtrFractionLoad.TabIndex = 5
        Me.lblHtrFractionLoad.Text = "% of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Load:"
        '
        'ntbHtrFractionLoadServed
        '
        Me.ntbHtrFractionLoadServed.AllowDecimal = True
        Me.ntbHtrFractionLoadServed.AllowNegative = False
        Me.ntbHtrFractionLoadServed.AllowNull = False
        Me.ntbHtrFractionLoadServed.Enabled = False
        Me.ntbHtrFractionLoadServed.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ntbHtrFractionLoadServed.FormatString = "0%"
        Me.ntbHtrFractionLoadServed.Location = New System.Drawing.Point(357, 34)
        Me.ntbHtrFractionLoadServed.Name = "ntbHtrFractionLoadServed"
        Me.ntbHtrFractionLoadServed.Size = New System.Drawing.Size(80, 22)
        Me.ntbHtrFractionLoadServed.TabIndex = 4
        Me.ntbHtrFractionLoadServed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ntbHtrFractionLoadServed.Value = Nothing
        '
        'ckbHtrBacksUpOtherSystems
        '
        Me.ckbHtrBacksUpOtherSystems.AutoSize = True
        Me.ckbHtrBacksUpOtherSystems.Enabled = False
        Me.ckbHtrBacksUpOtherSystems.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbHtrBacksUpOtherSystems.Location = New System.Drawing.Point(6, 71)
        Me.ckbHtrBacksUpOtherSystems.Name = "ckbHtrBacksUpOtherSystems"
        Me.ckbHtrBacksUpOtherSystems.Size = New System.Drawing.Size(229, 18)
        Me.ckbHtrBacksUpOtherSystems.TabIndex = 3
        Me.ckbHtrBacksUpOtherSystems.Text = "Can supply heat to the entire home?"
        Me.ckbHtrBacksUpOtherSystems.UseVisualStyleBackColor = True
        '
        'tbrHeaterUseFraction
        '
        Me.tbrHeaterUseFraction.Enabled = False
        Me.tbrHeaterUseFraction.LargeChange = 25
        Me.tbrHeaterUseFraction.Location = New System.Drawing.Point(50, 31)
        Me.tbrHeaterUseFraction.Maximum = 100
        Me.tbrHeaterUseFraction.Name = "tbrHeaterUseFraction"
        Me.tbrHeaterUseFraction.Size = New System.Drawing.Size(298, 45)
        Me.tbrHeaterUseFraction.SmallChange = 5
        Me.tbrHeaterUseFraction.TabIndex = 2
        Me.tbrHeaterUseFraction.TickFrequency = 10
        '
        'cboHtrUseCase
        '
        Me.cboHtrUseCase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboHtrUseCase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHtrUseCase.Enabled = False
        Me.cboHtrUseCase.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHtrUseCase.FormattingEnabled = True
        Me.cboHtrUseCase.Location = New System.Drawing.Point(53, 6)
        Me.cboHtrUseCase.Name = "cboHtrUseCase"
        Me.cboHtrUseCase.Size = New System.Drawing.Size(378, 22)
        Me.cboHtrUseCase.TabIndex = 1
        '
        'lblHtrUsage
        '
        Me.lblHtrUsage.AutoSize = True
        Me.lblHtrUsage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHtrUsage.Location = New System.Drawing.Point(3, 9)
        Me.lblHtrUsage.Name = "lblHtrUsage"
        Me.lblHtrUsage.Size = New System.Drawing.Size(44, 14)
        Me.lblHtrUsage.TabIndex = 0
        Me.lblHtrUsage.Text = "Usage:"
        '
        'GroupBoxHeaterUpgradeDevicesPresent
        '
        Me.GroupBoxHeaterUpgradeDevicesPresent.AutoSize = True
        Me.GroupBoxHeaterUpgradeDevicesPresent.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxHeaterUpgradeDevicesPresent.Controls.Add(Me.CheckedListBoxHeaterInstalledUpgrades)
        Me.GroupBoxHeaterUpgradeDevicesPresent.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxHeaterUpgradeDevicesPresent.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxHeaterUpgradeDevicesPresent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBoxHeaterUpgradeDevicesPresent.Location = New System.Drawing.Point(0, 241)
        Me.GroupBoxHeaterUpgradeDevicesPresent.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxHeaterUpgradeDevicesPresent.Name = "GroupBoxHeaterUpgradeDevicesPresent"
        Me.GroupBoxHeaterUpgradeDevicesPresent.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxHeaterUpgradeDevicesPresent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBoxHeaterUpgradeDevicesPresent.Size = New System.Drawing.Size(470, 58)
        Me.GroupBoxHeaterUpgradeDevicesPresent.TabIndex = 8
        Me.GroupBoxHeaterUpgradeDevicesPresent.TabStop = False
        Me.GroupBoxHeaterUpgradeDevicesPresent.Text = "Upgrade Devices Present"
        '
        'CheckedListBoxHeaterInstalledUpgrades
        '
        Me.CheckedListBoxHeaterInstalledUpgrades.BackColor = System.Drawing.SystemColors.Control
        Me.CheckedListBoxHeaterInstalledUpgrades.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CheckedListBoxHeaterInstalledUpgrades.CheckOnClick = True
        Me.CheckedListBoxHeaterInstalledUpgrades.FormattingEnabled = True
        Me.CheckedListBoxHeaterInstalledUpgrades.Location = New System.Drawing.Point(17, 25)
        Me.CheckedListBoxHeaterInstalledUpgrades.Margin = New System.Windows.Forms.Padding(4, 4, 4, 1)
        Me.CheckedListBoxHeaterInstalledUpgrades.Name = "CheckedListBoxHeaterInstalledUpgrades"
        Me.CheckedListBoxHeaterInstalledUpgrades.Size = New System.Drawing.Size(276, 17)
        Me.CheckedListBoxHeaterInstalledUpgrades.TabIndex = 0
        '
        'PanelHtrHeatPumpInputs
        '
        Me.PanelHtrHeatPumpInputs.Controls.Add(Me.ntbHeatPumpEfficiency)
        Me.PanelHtrHeatPumpInputs.Controls.Add(Me.cboHeatPumpRatingType)
        Me.PanelHtrHeatPumpInputs.Controls.Add(Me.LabelHeatPumpEfficiency)
        Me.PanelHtrHeatPumpInputs.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHtrHeatPumpInputs.Location = New System.Drawing.Point(0, 207)
        Me.PanelHtrHeatPumpInputs.Name = "PanelHtrHeatPumpInputs"
        Me.PanelHtrHeatPumpInputs.Size = New System.Drawing.Size(470, 34)
        Me.PanelHtrHeatPumpInputs.TabIndex = 7
        '
        'ntbHeatPumpEfficiency
        '
        Me.ntbHeatPumpEfficiency.AllowDecimal = True
        Me.ntbHeatPumpEfficiency.AllowNegative = False
        Me.ntbHeatPumpEfficiency.AllowNull = False
        Me.ntbHeatPumpEfficiency.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ntbHeatPumpEfficiency.FormatString = ""
        Me.ntbHeatPumpEfficiency.Location = New System.Drawing.Point(110, 6)
        Me.ntbHeatPumpEfficiency.Name = "ntbHeatPumpEfficiency"
        Me.ntbHeatPumpEfficiency.Size = New System.Drawing.Size(49, 22)
        Me.ntbHeatPumpEfficiency.TabIndex = 2
        Me.ntbHeatPumpEfficiency.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ntbHeatPumpEfficiency.Value = Nothing
        '
        'cboHeatPumpRatingType
        '
        Me.cboHeatPumpRatingType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboHeatPumpRatingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHeatPumpRatingType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHeatPumpRatingType.FormattingEnabled = True
        Me.cboHeatPumpRatingType.Location = New System.Drawing.Point(183, 6)
        Me.cboHeatPumpRatingType.Name = "cboHeatPumpRatingType"
        Me.cboHeatPumpRatingType.Size = New System.Drawing.Size(248, 22)
        Me.cboHeatPumpRatingType.TabIndex = 1
        '
        'LabelHeatPumpEfficiency
        '
        Me.LabelHeatPumpEfficiency.AutoSize = True
        Me.LabelHeatPumpEfficiency.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeatPumpEfficiency.Location = New System.Drawing.Point(6, 9)
        Me.LabelHeatPumpEfficiency.Name = "LabelHeatPumpEfficiency"
        Me.LabelHeatPumpEfficiency.Size = New System.Drawing.Size(98, 14)
        Me.LabelHeatPumpEfficiency.TabIndex = 0
        Me.LabelHeatPumpEfficiency.Text = "Rated Efficiency:"
        '
        'PanelHtrCombustionInputs
        '
        Me.PanelHtrCombustionInputs.Controls.Add(Me.ckbHeaterHasOSAandTightDamper)
        Me.PanelHtrCombustionInputs.Controls.Add(Me.LinkLabelAHRI)
        Me.PanelHtrCombustionInputs.Controls.Add(Me.NumericTextBoxAFUE)
        Me.PanelHtrCombustionInputs.Controls.Add(Me.NumericTextBoxCombustEffic)
        Me.PanelHtrCombustionInputs.Controls.Add(Me.lblAFUEpct)
        Me.PanelHtrCombustionInputs.Controls.Add(Me.lblCombustPct)
        Me.PanelHtrCombustionInputs.Controls.Add(Me.lblAFUE)
        Me.PanelHtrCombustionInputs.Controls.Add(Me.lblCombustEffic)
        Me.PanelHtrCombustionInputs.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHtrCombustionInputs.Location = New System.Drawing.Point(0, 107)
        Me.PanelHtrCombustionInputs.Name = "PanelHtrCombustionInputs"
        Me.PanelHtrCombustionInputs.Size = New System.Drawing.Size(470, 100)
        Me.PanelHtrCombustionInputs.TabIndex = 6
        '
        'ckbHeaterHasOSAandTightDamper
        '
        Me.ckbHeaterHasOSAandTightDamper.AutoSize = True
        Me.ckbHeaterHasOSAandTightDamper.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbHeaterHasOSAandTightDamper.Location = New System.Drawing.Point(8, 70)
        Me.ckbHeaterHasOSAandTightDamper.Name = "ckbHeaterHasOSAandTightDamper"
        Me.ckbHeaterHasOSAandTightDamper.Size = New System.Drawing.Size(340, 18)
        Me.ckbHeaterHasOSAandTightDamper.TabIndex = 17
        Me.ckbHeaterHasOSAandTightDamper.Text = "Has tight-fitting flue dampers and outdoor combustion air"
        Me.ckbHeaterHasOSAandTightDamper.UseVisualStyleBackColor = True
        Me.ckbHeaterHasOSAandTightDamper.Visible = False
        '
        'LinkLabelAHRI
        '
        Me.LinkLabelAHRI.AutoSize = True
        Me.LinkLabelAHRI.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabelAHRI.Location = New System.Drawing.Point(167, 14)
        Me.LinkLabelAHRI.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabelAHRI.Name = "LinkLabelAHRI"
        Me.LinkLabelAHRI.Size = New System.Drawing.Size(97, 14)
        Me.LinkLabelAHRI.TabIndex = 3
        Me.LinkLabelAHRI.TabStop = True
        Me.LinkLabelAHRI.Text = "(AHRI Directory)"
        '
        'NumericTextBoxAFUE
        '
        Me.NumericTextBoxAFUE.AllowDecimal = True
        Me.NumericTextBoxAFUE.AllowNegative = False
        Me.NumericTextBoxAFUE.AllowNull = False
        Me.NumericTextBoxAFUE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxAFUE.FormatString = "###.#"
        Me.NumericTextBoxAFUE.Location = New System.Drawing.Point(273, 11)
        Me.NumericTextBoxAFUE.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.NumericTextBoxAFUE.Name = "NumericTextBoxAFUE"
        Me.NumericTextBoxAFUE.Size = New System.Drawing.Size(58, 22)
        Me.NumericTextBoxAFUE.TabIndex = 4
        Me.NumericTextBoxAFUE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxAFUE.Value = 0
        '
        'NumericTextBoxCombustEffic
        '
        Me.NumericTextBoxCombustEffic.AllowDecimal = True
        Me.NumericTextBoxCombustEffic.AllowNegative = False
        Me.NumericTextBoxCombustEffic.AllowNull = False
        Me.NumericTextBoxCombustEffic.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxCombustEffic.FormatString = "###.#"
        Me.NumericTextBoxCombustEffic.Location = New System.Drawing.Point(237, 39)
        Me.NumericTextBoxCombustEffic.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.NumericTextBoxCombustEffic.Name = "NumericTextBoxCombustEffic"
        Me.NumericTextBoxCombustEffic.Size = New System.Drawing.Size(68, 22)
        Me.NumericTextBoxCombustEffic.TabIndex = 13
        Me.NumericTextBoxCombustEffic.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxCombustEffic.Value = 0
        '
        'lblAFUEpct
        '
        Me.lblAFUEpct.AutoSize = True
        Me.lblAFUEpct.BackColor = System.Drawing.Color.Transparent
        Me.lblAFUEpct.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAFUEpct.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAFUEpct.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblAFUEpct.Location = New System.Drawing.Point(340, 14)
        Me.lblAFUEpct.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAFUEpct.Name = "lblAFUEpct"
        Me.lblAFUEpct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAFUEpct.Size = New System.Drawing.Size(19, 14)
        Me.lblAFUEpct.TabIndex = 5
        Me.lblAFUEpct.Text = "%"
        '
        'lblCombustPct
        '
        Me.lblCombustPct.AutoSize = True
        Me.lblCombustPct.BackColor = System.Drawing.Color.Transparent
        Me.lblCombustPct.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCombustPct.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCombustPct.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCombustPct.Location = New System.Drawing.Point(314, 42)
        Me.lblCombustPct.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCombustPct.Name = "lblCombustPct"
        Me.lblCombustPct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCombustPct.Size = New System.Drawing.Size(19, 14)
        Me.lblCombustPct.TabIndex = 14
        Me.lblCombustPct.Text = "%"
        '
        'lblAFUE
        '
        Me.lblAFUE.AutoSize = True
        Me.lblAFUE.BackColor = System.Drawing.Color.Transparent
        Me.lblAFUE.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAFUE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAFUE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblAFUE.Location = New System.Drawing.Point(6, 14)
        Me.lblAFUE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAFUE.Name = "lblAFUE"
        Me.lblAFUE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAFUE.Size = New System.Drawing.Size(153, 14)
        Me.lblAFUE.TabIndex = 2
        Me.lblAFUE.Text = "Certified &AFUE, if Available:"
        '
        'lblCombustEffic
        '
        Me.lblCombustEffic.AutoSize = True
        Me.lblCombustEffic.BackColor = System.Drawing.Color.Transparent
        Me.lblCombustEffic.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCombustEffic.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCombustEffic.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCombustEffic.Location = New System.Drawing.Point(5, 42)
        Me.lblCombustEffic.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCombustEffic.Name = "lblCombustEffic"
        Me.lblCombustEffic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCombustEffic.Size = New System.Drawing.Size(223, 14)
        Me.lblCombustEffic.TabIndex = 12
        Me.lblCombustEffic.Text = "&Combustion Test Efficiency, if Available:"
        '
        'PanelHtrBasicInputs
        '
        Me.PanelHtrBasicInputs.AutoSize = True
        Me.PanelHtrBasicInputs.Controls.Add(Me.TextBoxHeaterModel)
        Me.PanelHtrBasicInputs.Controls.Add(Me.lblHeaterModel)
        Me.PanelHtrBasicInputs.Controls.Add(Me.ckbHeaterIsSmallestUnitAvailable)
        Me.PanelHtrBasicInputs.Controls.Add(Me.lblHeaterSizeRating)
        Me.PanelHtrBasicInputs.Controls.Add(Me.ckbHeaterIsModulating)
        Me.PanelHtrBasicInputs.Controls.Add(Me.lblHtrOutputRatingSpecs)
        Me.PanelHtrBasicInputs.Controls.Add(Me.lblHeaterMinimumRating)
        Me.PanelHtrBasicInputs.Controls.Add(Me.NumericTextBoxHeaterSizeRating)
        Me.PanelHtrBasicInputs.Controls.Add(Me.NumericTextBoxHeaterMinSizeRating)
        Me.PanelHtrBasicInputs.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHtrBasicInputs.Location = New System.Drawing.Point(0, 0)
        Me.PanelHtrBasicInputs.Name = "PanelHtrBasicInputs"
        Me.PanelHtrBasicInputs.Size = New System.Drawing.Size(470, 107)
        Me.PanelHtrBasicInputs.TabIndex = 5
        '
        'TextBoxHeaterModel
        '
        Me.TextBoxHeaterModel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxHeaterModel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHeaterModel.Location = New System.Drawing.Point(57, 5)
        Me.TextBoxHeaterModel.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.TextBoxHeaterModel.Name = "TextBoxHeaterModel"
        Me.TextBoxHeaterModel.Size = New System.Drawing.Size(371, 22)
        Me.TextBoxHeaterModel.TabIndex = 1
        '
        'lblHeaterModel
        '
        Me.lblHeaterModel.AutoSize = True
        Me.lblHeaterModel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaterModel.Location = New System.Drawing.Point(6, 8)
        Me.lblHeaterModel.Name = "lblHeaterModel"
        Me.lblHeaterModel.Size = New System.Drawing.Size(43, 14)
        Me.lblHeaterModel.TabIndex = 0
        Me.lblHeaterModel.Text = "Model:"
        '
        'ckbHeaterIsSmallestUnitAvailable
        '
        Me.ckbHeaterIsSmallestUnitAvailable.AutoSize = True
        Me.ckbHeaterIsSmallestUnitAvailable.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbHeaterIsSmallestUnitAvailable.Location = New System.Drawing.Point(268, 61)
        Me.ckbHeaterIsSmallestUnitAvailable.Name = "ckbHeaterIsSmallestUnitAvailable"
        Me.ckbHeaterIsSmallestUnitAvailable.Size = New System.Drawing.Size(143, 18)
        Me.ckbHeaterIsSmallestUnitAvailable.TabIndex = 18
        Me.ckbHeaterIsSmallestUnitAvailable.Text = "Smallest unit available"
        Me.ckbHeaterIsSmallestUnitAvailable.UseVisualStyleBackColor = True
        '
        'lblHeaterSizeRating
        '
        Me.lblHeaterSizeRating.AutoSize = True
        Me.lblHeaterSizeRating.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaterSizeRating.Location = New System.Drawing.Point(6, 38)
        Me.lblHeaterSizeRating.Name = "lblHeaterSizeRating"
        Me.lblHeaterSizeRating.Size = New System.Drawing.Size(138, 14)
        Me.lblHeaterSizeRating.TabIndex = 6
        Me.lblHeaterSizeRating.Text = "Output Rating (Btu/hr):"
        '
        'ckbHeaterIsModulating
        '
        Me.ckbHeaterIsModulating.AutoSize = True
        Me.ckbHeaterIsModulating.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbHeaterIsModulating.Location = New System.Drawing.Point(268, 37)
        Me.ckbHeaterIsModulating.Name = "ckbHeaterIsModulating"
        Me.ckbHeaterIsModulating.Size = New System.Drawing.Size(85, 18)
        Me.ckbHeaterIsModulating.TabIndex = 8
        Me.ckbHeaterIsModulating.Text = "Modulating"
        Me.ckbHeaterIsModulating.UseVisualStyleBackColor = True
        '
        'lblHtrOutputRatingSpecs
        '
        Me.lblHtrOutputRatingSpecs.AutoSize = True
        Me.lblHtrOutputRatingSpecs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHtrOutputRatingSpecs.Location = New System.Drawing.Point(7, 58)
        Me.lblHtrOutputRatingSpecs.Name = "lblHtrOutputRatingSpecs"
        Me.lblHtrOutputRatingSpecs.Size = New System.Drawing.Size(219, 14)
        Me.lblHtrOutputRatingSpecs.TabIndex = 16
        Me.lblHtrOutputRatingSpecs.Text = "(for boilers use DOE or CSA, not I-B-R)"
        '
        'lblHeaterMinimumRating
        '
        Me.lblHeaterMinimumRating.AutoSize = True
        Me.lblHeaterMinimumRating.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaterMinimumRating.Location = New System.Drawing.Point(37, 82)
        Me.lblHeaterMinimumRating.Name = "lblHeaterMinimumRating"
        Me.lblHeaterMinimumRating.Size = New System.Drawing.Size(107, 14)
        Me.lblHeaterMinimumRating.TabIndex = 9
        Me.lblHeaterMinimumRating.Text = "Minimum (Btu/hr):"
        Me.lblHeaterMinimumRating.Visible = False
        '
        'NumericTextBoxHeaterSizeRating
        '
        Me.NumericTextBoxHeaterSizeRating.AllowDecimal = True
        Me.NumericTextBoxHeaterSizeRating.AllowNegative = False
        Me.NumericTextBoxHeaterSizeRating.AllowNull = True
        Me.NumericTextBoxHeaterSizeRating.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxHeaterSizeRating.FormatString = "#,##0"
        Me.NumericTextBoxHeaterSizeRating.Location = New System.Drawing.Point(146, 35)
        Me.NumericTextBoxHeaterSizeRating.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.NumericTextBoxHeaterSizeRating.Name = "NumericTextBoxHeaterSizeRating"
        Me.NumericTextBoxHeaterSizeRating.Size = New System.Drawing.Size(97, 22)
        Me.NumericTextBoxHeaterSizeRating.TabIndex = 7
        Me.NumericTextBoxHeaterSizeRating.Text = "0"
        Me.NumericTextBoxHeaterSizeRating.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxHeaterSizeRating.Value = 0
        '
        'NumericTextBoxHeaterMinSizeRating
        '
        Me.NumericTextBoxHeaterMinSizeRating.AllowDecimal = True
        Me.NumericTextBoxHeaterMinSizeRating.AllowNegative = False
        Me.NumericTextBoxHeaterMinSizeRating.AllowNull = True
        Me.NumericTextBoxHeaterMinSizeRating.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxHeaterMinSizeRating.FormatString = "#,##0"
        Me.NumericTextBoxHeaterMinSizeRating.Location = New System.Drawing.Point(146, 79)
        Me.NumericTextBoxHeaterMinSizeRating.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.NumericTextBoxHeaterMinSizeRating.Name = "NumericTextBoxHeaterMinSizeRating"
        Me.NumericTextBoxHeaterMinSizeRating.Size = New System.Drawing.Size(97, 22)
        Me.NumericTextBoxHeaterMinSizeRating.TabIndex = 10
        Me.NumericTextBoxHeaterMinSizeRating.Text = "0"
        Me.NumericTextBoxHeaterMinSizeRating.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxHeaterMinSizeRating.Value = 0
        Me.NumericTextBoxHeaterMinSizeRating.Visible = False
        '
        'PanelHeaterImprovements
        '
        Me.PanelHeaterImprovements.Controls.Add(Me.RadioGroupBoxHeaterImprovementType)
        Me.PanelHeaterImprovements.Controls.Add(Me.PanelHeatingSystemReplacement)
        Me.PanelHeaterImprovements.Controls.Add(Me.PanelHeatingSystemUpgrade)
        Me.PanelHeaterImprovements.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelHeaterImprovements.Location = New System.Drawing.Point(0, 150)
        Me.PanelHeaterImprovements.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelHeaterImprovements.Name = "PanelHeaterImprovements"
        Me.PanelHeaterImprovements.Size = New System.Drawing.Size(472, 406)
        Me.PanelHeaterImprovements.TabIndex = 37
        Me.PanelHeaterImprovements.Visible = False
        '
        'RadioGroupBoxHeaterImprovementType
        '
        Me.RadioGroupBoxHeaterImprovementType.Controls.Add(Me.optHeaterImproveTypeNew)
        Me.RadioGroupBoxHeaterImprovementType.Controls.Add(Me.optImproveTypeNone)
        Me.RadioGroupBoxHeaterImprovementType.Controls.Add(Me.optImproveTypeUpgrade)
        Me.RadioGroupBoxHeaterImprovementType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxHeaterImprovementType.Location = New System.Drawing.Point(109, 4)
        Me.RadioGroupBoxHeaterImprovementType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RadioGroupBoxHeaterImprovementType.Name = "RadioGroupBoxHeaterImprovementType"
        Me.RadioGroupBoxHeaterImprovementType.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RadioGroupBoxHeaterImprovementType.Size = New System.Drawing.Size(251, 107)
        Me.RadioGroupBoxHeaterImprovementType.TabIndex = 1
        Me.RadioGroupBoxHeaterImprovementType.TabStop = False
        Me.RadioGroupBoxHeaterImprovementType.Text = "&Improvement Type to Evaluate"
        Me.RadioGroupBoxHeaterImprovementType.Value = "0"
        '
        'optHeaterImproveTypeNew
        '
        Me.optHeaterImproveTypeNew.AutoSize = True
        Me.optHeaterImproveTypeNew.BackColor = System.Drawing.SystemColors.Control
        Me.optHeaterImproveTypeNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.optHeaterImproveTypeNew.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHeaterImproveTypeNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optHeaterImproveTypeNew.Location = New System.Drawing.Point(13, 74)
        Me.optHeaterImproveTypeNew.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optHeaterImproveTypeNew.Name = "optHeaterImproveTypeNew"
        Me.optHeaterImproveTypeNew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optHeaterImproveTypeNew.Size = New System.Drawing.Size(129, 18)
        Me.optHeaterImproveTypeNew.TabIndex = 2
        Me.optHeaterImproveTypeNew.Tag = "2"
        Me.optHeaterImproveTypeNew.Text = "Install New System"
        Me.optHeaterImproveTypeNew.UseVisualStyleBackColor = False
        '
        'optImproveTypeNone
        '
        Me.optImproveTypeNone.AutoSize = True
        Me.optImproveTypeNone.BackColor = System.Drawing.SystemColors.Control
        Me.optImproveTypeNone.Checked = True
        Me.optImproveTypeNone.Cursor = System.Windows.Forms.Cursors.Default
        Me.optImproveTypeNone.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optImproveTypeNone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optImproveTypeNone.Location = New System.Drawing.Point(13, 25)
        Me.optImproveTypeNone.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optImproveTypeNone.Name = "optImproveTypeNone"
        Me.optImproveTypeNone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optImproveTypeNone.Size = New System.Drawing.Size(54, 18)
        Me.optImproveTypeNone.TabIndex = 0
        Me.optImproveTypeNone.TabStop = True
        Me.optImproveTypeNone.Tag = "0"
        Me.optImproveTypeNone.Text = "None"
        Me.optImproveTypeNone.UseVisualStyleBackColor = False
        '
        'optImproveTypeUpgrade
        '
        Me.optImproveTypeUpgrade.AutoSize = True
        Me.optImproveTypeUpgrade.BackColor = System.Drawing.SystemColors.Control
        Me.optImproveTypeUpgrade.Cursor = System.Windows.Forms.Cursors.Default
        Me.optImproveTypeUpgrade.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optImproveTypeUpgrade.ForeColor = System.Drawing.Color.Black
        Me.optImproveTypeUpgrade.Location = New System.Drawing.Point(13, 50)
        Me.optImproveTypeUpgrade.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optImproveTypeUpgrade.Name = "optImproveTypeUpgrade"
        Me.optImproveTypeUpgrade.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optImproveTypeUpgrade.Size = New System.Drawing.Size(160, 18)
        Me.optImproveTypeUpgrade.TabIndex = 1
        Me.optImproveTypeUpgrade.Tag = "1"
        Me.optImproveTypeUpgrade.Text = "Upgrade Existing System"
        Me.optImproveTypeUpgrade.UseVisualStyleBackColor = False
        '
        'PanelHeatingSystemReplacement
        '
        Me.PanelHeatingSystemReplacement.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelHeatingSystemReplacement.Controls.Add(Me.ImprovementInputsControlNewHeater)
        Me.PanelHeatingSystemReplacement.Controls.Add(Me.PanelHeaterImprovementFuel)
        Me.PanelHeatingSystemReplacement.Location = New System.Drawing.Point(13, 124)
        Me.PanelHeatingSystemReplacement.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelHeatingSystemReplacement.Name = "PanelHeatingSystemReplacement"
        Me.PanelHeatingSystemReplacement.Size = New System.Drawing.Size(441, 274)
        Me.PanelHeatingSystemReplacement.TabIndex = 2
        Me.PanelHeatingSystemReplacement.Visible = False
        '
        'ImprovementInputsControlNewHeater
        '
        Me.ImprovementInputsControlNewHeater.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.ImprovementInputsControlNewHeater.BoilerplateCategory = "htgreplace"
        Me.ImprovementInputsControlNewHeater.Datasource = Nothing
        Me.ImprovementInputsControlNewHeater.DisplayMember = ""
        Me.ImprovementInputsControlNewHeater.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImprovementInputsControlNewHeater.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImprovementInputsControlNewHeater.IDLabel = "Type of New System to Evaluate:"
        Me.ImprovementInputsControlNewHeater.LibraryCostsProvider = Nothing
        Me.ImprovementInputsControlNewHeater.Location = New System.Drawing.Point(0, 38)
        Me.ImprovementInputsControlNewHeater.LocationProvider = Nothing
        Me.ImprovementInputsControlNewHeater.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ImprovementInputsControlNewHeater.MinimumSize = New System.Drawing.Size(299, 140)
        Me.ImprovementInputsControlNewHeater.Name = "ImprovementInputsControlNewHeater"
        Me.ImprovementInputsControlNewHeater.SelectedIndex = -1
        Me.ImprovementInputsControlNewHeater.Size = New System.Drawing.Size(441, 236)
        Me.ImprovementInputsControlNewHeater.TabIndex = 0
        Me.ImprovementInputsControlNewHeater.ValueMember = ""
        '
        'PanelHeaterImprovementFuel
        '
        Me.PanelHeaterImprovementFuel.Controls.Add(Me.cboHeaterImprovementFuelType)
        Me.PanelHeaterImprovementFuel.Controls.Add(Me.LabelHeaterImprovementFuelType)
        Me.PanelHeaterImprovementFuel.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeaterImprovementFuel.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeaterImprovementFuel.Name = "PanelHeaterImprovementFuel"
        Me.PanelHeaterImprovementFuel.Size = New System.Drawing.Size(441, 38)
        Me.PanelHeaterImprovementFuel.TabIndex = 1
        '
        'cboHeaterImprovementFuelType
        '
        Me.cboHeaterImprovementFuelType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHeaterImprovementFuelType.FormattingEnabled = True
        Me.cboHeaterImprovementFuelType.Location = New System.Drawing.Point(127, 7)
        Me.cboHeaterImprovementFuelType.Name = "cboHeaterImprovementFuelType"
        Me.cboHeaterImprovementFuelType.Size = New System.Drawing.Size(289, 22)
        Me.cboHeaterImprovementFuelType.TabIndex = 1
        '
        'LabelHeaterImprovementFuelType
        '
        Me.LabelHeaterImprovementFuelType.AutoSize = True
        Me.LabelHeaterImprovementFuelType.Location = New System.Drawing.Point(6, 10)
        Me.LabelHeaterImprovementFuelType.Name = "LabelHeaterImprovementFuelType"
        Me.LabelHeaterImprovementFuelType.Size = New System.Drawing.Size(106, 14)
        Me.LabelHeaterImprovementFuelType.TabIndex = 0
        Me.LabelHeaterImprovementFuelType.Text = "New System Fuel:"
        '
        'PanelHeatingSystemUpgrade
        '
        Me.PanelHeatingSystemUpgrade.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelHeatingSystemUpgrade.Controls.Add(Me.DataGridViewHeaterUpgradeImprovements)
        Me.PanelHeatingSystemUpgrade.Controls.Add(Me.LabelHeaterImprovementUpgradeOptions)
        Me.PanelHeatingSystemUpgrade.Location = New System.Drawing.Point(13, 119)
        Me.PanelHeatingSystemUpgrade.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelHeatingSystemUpgrade.Name = "PanelHeatingSystemUpgrade"
        Me.PanelHeatingSystemUpgrade.Padding = New System.Windows.Forms.Padding(0, 25, 0, 0)
        Me.PanelHeatingSystemUpgrade.Size = New System.Drawing.Size(443, 282)
        Me.PanelHeatingSystemUpgrade.TabIndex = 2
        Me.PanelHeatingSystemUpgrade.Visible = False
        '
        'DataGridViewHeaterUpgradeImprovements
        '
        Me.DataGridViewHeaterUpgradeImprovements.AllowUserToAddRows = False
        Me.DataGridViewHeaterUpgradeImprovements.AllowUserToDeleteRows = False
        Me.DataGridViewHeaterUpgradeImprovements.AllowUserToResizeColumns = False
        Me.DataGridViewHeaterUpgradeImprovements.AllowUserToResizeRows = False
        Me.DataGridViewHeaterUpgradeImprovements.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridViewHeaterUpgradeImprovements.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridViewHeaterUpgradeImprovements.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewHeaterUpgradeImprovements.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnUpgradeDevice, Me.ColumnEvaluate, Me.ColumnDetails})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewHeaterUpgradeImprovements.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewHeaterUpgradeImprovements.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewHeaterUpgradeImprovements.Location = New System.Drawing.Point(0, 25)
        Me.DataGridViewHeaterUpgradeImprovements.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataGridViewHeaterUpgradeImprovements.MultiSelect = False
        Me.DataGridViewHeaterUpgradeImprovements.Name = "DataGridViewHeaterUpgradeImprovements"
        Me.DataGridViewHeaterUpgradeImprovements.RowHeadersVisible = False
        Me.DataGridViewHeaterUpgradeImprovements.RowTemplate.Height = 24
        Me.DataGridViewHeaterUpgradeImprovements.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewHeaterUpgradeImprovements.ShowEditingIcon = False
        Me.DataGridViewHeaterUpgradeImprovements.Size = New System.Drawing.Size(443, 257)
        Me.DataGridViewHeaterUpgradeImprovements.TabIndex = 1
        '
        'ColumnUpgradeDevice
        '
        Me.ColumnUpgradeDevice.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnUpgradeDevice.HeaderText = "Upgrade Device"
        Me.ColumnUpgradeDevice.Name = "ColumnUpgradeDevice"
        Me.ColumnUpgradeDevice.ReadOnly = True
        Me.ColumnUpgradeDevice.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnEvaluate
        '
        Me.ColumnEvaluate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColumnEvaluate.HeaderText = "Evaluate?"
        Me.ColumnEvaluate.Name = "ColumnEvaluate"
        Me.ColumnEvaluate.Width = 65
        '
        'ColumnDetails
        '
        Me.ColumnDetails.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColumnDetails.HeaderText = "Details"
        Me.ColumnDetails.Name = "ColumnDetails"
        Me.ColumnDetails.ReadOnly = True
        Me.ColumnDetails.Width = 48
        '
        'LabelHeaterImprovementUpgradeOptions
        '
        Me.LabelHeaterImprovementUpgradeOptions.AutoSize = True
        Me.LabelHeaterImprovementUpgradeOptions.Location = New System.Drawing.Point(2, 0)
        Me.LabelHeaterImprovementUpgradeOptions.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelHeaterImprovementUpgradeOptions.Name = "LabelHeaterImprovementUpgradeOptions"
        Me.LabelHeaterImprovementUpgradeOptions.Size = New System.Drawing.Size(213, 14)
        Me.LabelHeaterImprovementUpgradeOptions.TabIndex = 0
        Me.LabelHeaterImprovementUpgradeOptions.Text = "P&ossible Upgrades to Existing System:"
        '
        'PanelHeaterDistribution
        '
        Me.PanelHeaterDistribution.Controls.Add(Me.GroupBoxHeatDistribution)
        Me.PanelHeaterDistribution.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeaterDistribution.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeaterDistribution.Name = "PanelHeaterDistribution"
        Me.PanelHeaterDistribution.Padding = New System.Windows.Forms.Padding(8, 8, 8, 4)
        Me.PanelHeaterDistribution.Size = New System.Drawing.Size(472, 150)
        Me.PanelHeaterDistribution.TabIndex = 38
        '
        'GroupBoxHeatDistribution
        '
        Me.GroupBoxHeatDistribution.Controls.Add(Me.LabelHeatDistribTemperature)
        Me.GroupBoxHeatDistribution.Controls.Add(Me.ComboBoxHeatDistribTemperature)
        Me.GroupBoxHeatDistribution.Controls.Add(Me.ckbHeatDistribThermalInertia)
        Me.GroupBoxHeatDistribution.Controls.Add(Me.LabelHeatDistributionSummary)
        Me.GroupBoxHeatDistribution.Controls.Add(Me.ButtonEditHeatDistribution)
        Me.GroupBoxHeatDistribution.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxHeatDistribution.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxHeatDistribution.Location = New System.Drawing.Point(8, 8)
        Me.GroupBoxHeatDistribution.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxHeatDistribution.Name = "GroupBoxHeatDistribution"
        Me.GroupBoxHeatDistribution.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxHeatDistribution.Size = New System.Drawing.Size(456, 138)
        Me.GroupBoxHeatDistribution.TabIndex = 0
        Me.GroupBoxHeatDistribution.TabStop = False
        Me.GroupBoxHeatDistribution.Text = "Heat &Distribution:"
        Me.GroupBoxHeatDistribution.Visible = False
        '
        'LabelHeatDistribTemperature
        '
        Me.LabelHeatDistribTemperature.AutoSize = True
        Me.LabelHeatDistribTemperature.Location = New System.Drawing.Point(8, 90)
        Me.LabelHeatDistribTemperature.Name = "LabelHeatDistribTemperature"
        Me.LabelHeatDistribTemperature.Size = New System.Drawing.Size(124, 14)
        Me.LabelHeatDistribTemperature.TabIndex = 4
        Me.LabelHeatDistribTemperature.Text = "Return Temperature:"
        '
        'ComboBoxHeatDistribTemperature
        '
        Me.ComboBoxHeatDistribTemperature.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxHeatDistribTemperature.FormattingEnabled = True
        Me.ComboBoxHeatDistribTemperature.Location = New System.Drawing.Point(150, 85)
        Me.ComboBoxHeatDistribTemperature.Name = "ComboBoxHeatDistribTemperature"
        Me.ComboBoxHeatDistribTemperature.Size = New System.Drawing.Size(254, 22)
        Me.ComboBoxHeatDistribTemperature.TabIndex = 2
        '
        'ckbHeatDistribThermalInertia
        '
        Me.ckbHeatDistribThermalInertia.AutoSize = True
        Me.ckbHeatDistribThermalInertia.Location = New System.Drawing.Point(11, 113)
        Me.ckbHeatDistribThermalInertia.Name = "ckbHeatDistribThermalInertia"
        Me.ckbHeatDistribThermalInertia.Size = New System.Drawing.Size(410, 18)
        Me.ckbHeatDistribThermalInertia.TabIndex = 3
        Me.ckbHeatDistribThermalInertia.Text = "Distribution system has 'significant thermal inertia' (e.g. Radiant Floor)."
        Me.ckbHeatDistribThermalInertia.UseVisualStyleBackColor = True
        '
        'LabelHeatDistributionSummary
        '
        Me.LabelHeatDistributionSummary.AutoSize = True
        Me.LabelHeatDistributionSummary.Location = New System.Drawing.Point(8, 22)
        Me.LabelHeatDistributionSummary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelHeatDistributionSummary.Name = "LabelHeatDistributionSummary"
        Me.LabelHeatDistributionSummary.Size = New System.Drawing.Size(172, 56)
        Me.LabelHeatDistributionSummary.TabIndex = 0
        Me.LabelHeatDistributionSummary.Text = "LabelHeatDistributionSummary" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  -Line2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  -Line3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  -Line4"
        '
        'ButtonEditHeatDistribution
        '
        Me.ButtonEditHeatDistribution.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonEditHeatDistribution.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonEditHeatDistribution.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEditHeatDistribution.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonEditHeatDistribution.Location = New System.Drawing.Point(390, 48)
        Me.ButtonEditHeatDistribution.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonEditHeatDistribution.Name = "ButtonEditHeatDistribution"
        Me.ButtonEditHeatDistribution.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonEditHeatDistribution.Size = New System.Drawing.Size(63, 30)
        Me.ButtonEditHeatDistribution.TabIndex = 1
        Me.ButtonEditHeatDistribution.Text = "Edit..."
        Me.ButtonEditHeatDistribution.UseVisualStyleBackColor = False
        '
        'HeaterControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerHeatingSystem)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "HeaterControl"
        Me.Size = New System.Drawing.Size(932, 556)
        Me.SplitContainerHeatingSystem.Panel1.ResumeLayout(False)
        Me.SplitContainerHeatingSystem.Panel1.PerformLayout()
        Me.SplitContainerHeatingSystem.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerHeatingSystem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerHeatingSystem.ResumeLayout(False)
        Me.PanelHeaterInputs.ResumeLayout(False)
        Me.PanelHeaterInputs.PerformLayout()
        Me.PanelHtrUsage.ResumeLayout(False)
        Me.PanelHtrUsage.PerformLayout()
        CType(Me.tbrHeaterUseFraction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxHeaterUpgradeDevicesPresent.ResumeLayout(False)
        Me.PanelHtrHeatPumpInputs.ResumeLayout(False)
        Me.PanelHtrHeatPumpInputs.PerformLayout()
        Me.PanelHtrCombustionInputs.ResumeLayout(False)
        Me.PanelHtrCombustionInputs.PerformLayout()
        Me.PanelHtrBasicInputs.ResumeLayout(False)
        Me.PanelHtrBasicInputs.PerformLayout()
        Me.PanelHeaterImprovements.ResumeLayout(False)
        Me.RadioGroupBoxHeaterImprovementType.ResumeLayout(False)
        Me.RadioGroupBoxHeaterImprovementType.PerformLayout()
        Me.PanelHeatingSystemReplacement.ResumeLayout(False)
        Me.PanelHeaterImprovementFuel.ResumeLayout(False)
        Me.PanelHeaterImprovementFuel.PerformLayout()
        Me.PanelHeatingSystemUpgrade.ResumeLayout(False)
        Me.PanelHeatingSystemUpgrade.PerformLayout()
        CType(Me.DataGridViewHeaterUpgradeImprovements, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelHeaterDistribution.ResumeLayout(False)
        Me.GroupBoxHeatDistribution.ResumeLayout(False)
        Me.GroupBoxHeatDistribution.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents SplitContainerHeatingSystem As System.Windows.Forms.SplitContainer
    Private WithEvents lblEquipType As System.Windows.Forms.Label
    Private WithEvents HeaterSelectionControlSpaceHeater As AkWarmUI.HeaterSelectionControl
    Private WithEvents PanelHeaterInputs As System.Windows.Forms.Panel
    Private WithEvents PanelHtrUsage As System.Windows.Forms.Panel
    Private WithEvents lblHtrFractionLoad As System.Windows.Forms.Label
    Private WithEvents ntbHtrFractionLoadServed As AkWarmUI.NumericTextBox
    Private WithEvents ckbHtrBacksUpOtherSystems As System.Windows.Forms.CheckBox
    Private WithEvents tbrHeaterUseFraction As System.Windows.Forms.TrackBar
    Private WithEvents cboHtrUseCase As System.Windows.Forms.ComboBox
    Private WithEvents lblHtrUsage As System.Windows.Forms.Label
    Private WithEvents GroupBoxHeaterUpgradeDevicesPresent As System.Windows.Forms.GroupBox
    Private WithEvents CheckedListBoxHeaterInstalledUpgrades As System.Windows.Forms.CheckedListBox
    Private WithEvents PanelHtrHeatPumpInputs As System.Windows.Forms.Panel
    Private WithEvents ntbHeatPumpEfficiency As AkWarmUI.NumericTextBox
    Private WithEvents cboHeatPumpRatingType As System.Windows.Forms.ComboBox
    Private WithEvents LabelHeatPumpEfficiency As System.Windows.Forms.Label
    Private WithEvents PanelHtrCombustionInputs As System.Windows.Forms.Panel
    Private WithEvents ckbHeaterHasOSAandTightDamper As System.Windows.Forms.CheckBox
    Private WithEvents LinkLabelAHRI As System.Windows.Forms.LinkLabel
    Private WithEvents NumericTextBoxAFUE As AkWarmUI.NumericTextBox
    Private WithEvents NumericTextBoxCombustEffic As AkWarmUI.NumericTextBox
    Private WithEvents lblAFUEpct As System.Windows.Forms.Label
    Private WithEvents lblCombustPct As System.Windows.Forms.Label
    Private WithEvents lblAFUE As System.Windows.Forms.Label
    Private WithEvents lblCombustEffic As System.Windows.Forms.Label
    Private WithEvents PanelHtrBasicInputs As System.Windows.Forms.Panel
    Private WithEvents TextBoxHeaterModel As System.Windows.Forms.TextBox
    Private WithEvents lblHeaterModel As System.Windows.Forms.Label
    Private WithEvents ckbHeaterIsSmallestUnitAvailable As System.Windows.Forms.CheckBox
    Private WithEvents lblHeaterSizeRating As System.Windows.Forms.Label
    Private WithEvents ckbHeaterIsModulating As System.Windows.Forms.CheckBox
    Private WithEvents lblHtrOutputRatingSpecs As System.Windows.Forms.Label
    Private WithEvents lblHeaterMinimumRating As System.Windows.Forms.Label
    Private WithEvents NumericTextBoxHeaterSizeRating As AkWarmUI.NumericTextBox
    Private WithEvents NumericTextBoxHeaterMinSizeRating As AkWarmUI.NumericTextBox
    Private WithEvents PanelHeaterImprovements As System.Windows.Forms.Panel
    Private WithEvents RadioGroupBoxHeaterImprovementType As AkWarmUI.RadioGroupBox
    Private WithEvents optHeaterImproveTypeNew As System.Windows.Forms.RadioButton
    Private WithEvents optImproveTypeNone As System.Windows.Forms.RadioButton
    Private WithEvents optImproveTypeUpgrade As System.Windows.Forms.RadioButton
    Private WithEvents PanelHeatingSystemReplacement As System.Windows.Forms.Panel
    Private WithEvents ImprovementInputsControlNewHeater As AkWarmUI.ImprovementInputsControl
    Private WithEvents PanelHeaterImprovementFuel As System.Windows.Forms.Panel
    Private WithEvents cboHeaterImprovementFuelType As System.Windows.Forms.ComboBox
    Private WithEvents LabelHeaterImprovementFuelType As System.Windows.Forms.Label
    Private WithEvents PanelHeatingSystemUpgrade As System.Windows.Forms.Panel
    Private WithEvents DataGridViewHeaterUpgradeImprovements As System.Windows.Forms.DataGridView
    Private WithEvents ColumnUpgradeDevice As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents ColumnEvaluate As System.Windows.Forms.DataGridViewCheckBoxColumn
    Private WithEvents ColumnDetails As System.Windows.Forms.DataGridViewButtonColumn
    Private WithEvents LabelHeaterImprovementUpgradeOptions As System.Windows.Forms.Label
    Private WithEvents PanelHeaterDistribution As System.Windows.Forms.Panel
    Private WithEvents GroupBoxHeatDistribution As System.Windows.Forms.GroupBox
    Private WithEvents LabelHeatDistribTemperature As System.Windows.Forms.Label
    Private WithEvents ComboBoxHeatDistribTemperature As System.Windows.Forms.ComboBox
    Private WithEvents ckbHeatDistribThermalInertia As System.Windows.Forms.CheckBox
    Private WithEvents LabelHeatDistributionSummary As System.Windows.Forms.Label
    Private WithEvents ButtonEditHeatDistribution As System.Windows.Forms.Button
    Private WithEvents LabelHeaterFuelType As System.Windows.Forms.Label
    Private WithEvents cboHeaterFuel As System.Windows.Forms.ComboBox

End Class
