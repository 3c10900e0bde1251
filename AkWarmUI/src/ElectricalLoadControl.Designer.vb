<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElectricalLoadControl
    Inherits System.Windows.Forms.UserControl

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElectricalLoadControl))
        Me.ErrorProviderElectricalLoad = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.BindingToElectricalLoad = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolTipElectricalLoad = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProviderElectricalLoad = New System.Windows.Forms.HelpProvider
        Me.LabelCategory = New System.Windows.Forms.Label
        Me.LabelDescription = New System.Windows.Forms.Label
        Me.LabelLocation = New System.Windows.Forms.Label
        Me.LabelSchedule = New System.Windows.Forms.Label
        Me.ComboBoxLocation = New System.Windows.Forms.ComboBox
        Me.TextBoxDescription = New System.Windows.Forms.TextBox
        Me.TabControlLoad = New System.Windows.Forms.TabControl
        Me.TabPageExistingLoad = New System.Windows.Forms.TabPage
        Me.FlowPanelControlDetails = New FlowPanelControl
        Me.GroupBoxPower = New System.Windows.Forms.GroupBox
        Me.FlowPanelControlPower = New FlowPanelControl
        Me.PanelEquipmentType = New System.Windows.Forms.Panel
        Me.TextBoxEquipmentType = New System.Windows.Forms.TextBox
        Me.LabelEquipmentType = New System.Windows.Forms.Label
        Me.PanelNumUnits = New System.Windows.Forms.Panel
        Me.LabelNumberOfUnits = New System.Windows.Forms.Label
        Me.NumericTextBoxNumUnits = New NumericTextBox
        Me.CheckBoxPowerSameAsExistin = New System.Windows.Forms.CheckBox
        Me.GroupBoxControls = New System.Windows.Forms.GroupBox
        Me.FlowPanelControlControls = New FlowPanelControl
        Me.CheckBoxControlsSameAsExisting = New System.Windows.Forms.CheckBox
        Me.GroupBoxRetrofitCosts = New System.Windows.Forms.GroupBox
        Me.LabelLifeYears2 = New System.Windows.Forms.Label
        Me.LabelLifeYears = New System.Windows.Forms.Label
        Me.LabelControlsRetrofitMaintenanceSavings = New System.Windows.Forms.Label
        Me.LabelPowerRetrofitMaintenanceSavings = New System.Windows.Forms.Label
        Me.NumericTextBoxControlsRetrofitMaintenanceSavings = New NumericTextBox
        Me.NumericTextBoxPowerRetrofitMaintenanceSavings = New NumericTextBox
        Me.CheckBoxRetrofitsAreLinked = New System.Windows.Forms.CheckBox
        Me.NumericTextBoxControlsRetrofitLifetime = New NumericTextBox
        Me.NumericTextBoxPowerRetrofitLifetime = New NumericTextBox
        Me.NumericTextBoxControlsRetrofitCost = New NumericTextBox
        Me.NumericTextBoxPowerRetrofitCost = New NumericTextBox
        Me.LabelControlsRetrofitLifetime = New System.Windows.Forms.Label
        Me.LabelPowerRetrofitLifetime = New System.Windows.Forms.Label
        Me.LabelControlsRetrofitCost = New System.Windows.Forms.Label
        Me.LabelPowerRetrofitCost = New System.Windows.Forms.Label
        Me.GroupBoxNotes = New System.Windows.Forms.GroupBox
        Me.RichTextBoxNotes = New System.Windows.Forms.RichTextBox
        Me.TabPageRetrofitLoad = New System.Windows.Forms.TabPage
        Me.BindingToAkWarmLoad = New System.Windows.Forms.BindingSource(Me.components)
        Me.ScheduleChooserControlUsage = New ScheduleChooserControl
        CType(Me.ErrorProviderElectricalLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingToElectricalLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlLoad.SuspendLayout()
        Me.TabPageExistingLoad.SuspendLayout()
        Me.FlowPanelControlDetails.SuspendLayout()
        Me.GroupBoxPower.SuspendLayout()
        Me.FlowPanelControlPower.SuspendLayout()
        Me.PanelEquipmentType.SuspendLayout()
        Me.PanelNumUnits.SuspendLayout()
        Me.GroupBoxControls.SuspendLayout()
        Me.GroupBoxRetrofitCosts.SuspendLayout()
        Me.GroupBoxNotes.SuspendLayout()
        CType(Me.BindingToAkWarmLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ErrorProviderElectricalLoad
        '
        Me.ErrorProviderElectricalLoad.ContainerControl = Me
        '
        'HelpProviderElectricalLoad
        '
        Me.HelpProviderElectricalLoad.HelpNamespace = "https://docs.example/documentation/"
        '
        'LabelCategory
        '
        Me.LabelCategory.AutoSize = True
        Me.LabelCategory.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCategory.Location = New System.Drawing.Point(3, 10)
        Me.LabelCategory.Name = "LabelCategory"
        Me.LabelCategory.Size = New System.Drawing.Size(115, 16)
        Me.LabelCategory.TabIndex = 1
        Me.LabelCategory.Text = "[Category] Load"
        '
        'LabelDescription
        '
        Me.LabelDescription.AutoSize = True
        Me.LabelDescription.Location = New System.Drawing.Point(6, 42)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.Size = New System.Drawing.Size(71, 14)
        Me.LabelDescription.TabIndex = 2
        Me.LabelDescription.Text = "Description:"
        '
        'LabelLocation
        '
        Me.LabelLocation.AutoSize = True
        Me.LabelLocation.Location = New System.Drawing.Point(6, 70)
        Me.LabelLocation.Name = "LabelLocation"
        Me.LabelLocation.Size = New System.Drawing.Size(57, 14)
        Me.LabelLocation.TabIndex = 4
        Me.LabelLocation.Text = "Location:"
        '
        'LabelSchedule
        '
        Me.LabelSchedule.AutoSize = True
        Me.LabelSchedule.Location = New System.Drawing.Point(6, 99)
        Me.LabelSchedule.Name = "LabelSchedule"
        Me.LabelSchedule.Size = New System.Drawing.Size(98, 14)
        Me.LabelSchedule.TabIndex = 6
        Me.LabelSchedule.Text = "Usage Schedule:"
        '
        'ComboBoxLocation
        '
        Me.ComboBoxLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLocation.FormattingEnabled = True
        Me.ComboBoxLocation.Location = New System.Drawing.Point(69, 67)
        Me.ComboBoxLocation.Name = "ComboBoxLocation"
        Me.ComboBoxLocation.Size = New System.Drawing.Size(411, 22)
        Me.ComboBoxLocation.TabIndex = 5
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.Location = New System.Drawing.Point(83, 39)
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.TextBoxDescription.Size = New System.Drawing.Size(397, 22)
        Me.TextBoxDescription.TabIndex = 3
        '
        'TabControlLoad
        '
        Me.TabControlLoad.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControlLoad.Controls.Add(Me.TabPageExistingLoad)
        Me.TabControlLoad.Controls.Add(Me.TabPageRetrofitLoad)
        Me.TabControlLoad.Location = New System.Drawing.Point(6, 125)
        Me.TabControlLoad.Multiline = True
        Me.TabControlLoad.Name = "TabControlLoad"
        Me.TabControlLoad.SelectedIndex = 0
        Me.TabControlLoad.Size = New System.Drawing.Size(474, 488)
        Me.TabControlLoad.TabIndex = 8
        '
        'TabPageExistingLoad
        '
        Me.TabPageExistingLoad.AutoScroll = True
        Me.TabPageExistingLoad.Controls.Add(Me.FlowPanelControlDetails)
        Me.TabPageExistingLoad.Location = New System.Drawing.Point(4, 23)
        Me.TabPageExistingLoad.Name = "TabPageExistingLoad"
        Me.TabPageExistingLoad.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageExistingLoad.Size = New System.Drawing.Size(466, 461)
        Me.TabPageExistingLoad.TabIndex = 0
        Me.TabPageExistingLoad.Text = "Existing"
        Me.TabPageExistingLoad.UseVisualStyleBackColor = True
        '
        'FlowPanelControlDetails
        '
        Me.FlowPanelControlDetails.Controls.Add(Me.GroupBoxPower)
        Me.FlowPanelControlDetails.Controls.Add(Me.GroupBoxControls)
        Me.FlowPanelControlDetails.Controls.Add(Me.GroupBoxRetrofitCosts)
        Me.FlowPanelControlDetails.Controls.Add(Me.GroupBoxNotes)
        Me.FlowPanelControlDetails.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowPanelControlDetails.Location = New System.Drawing.Point(3, 3)
        Me.FlowPanelControlDetails.Name = "FlowPanelControlDetails"
        Me.FlowPanelControlDetails.Size = New System.Drawing.Size(460, 432)
        Me.FlowPanelControlDetails.TabIndex = 14
        '
        'GroupBoxPower
        '
        Me.GroupBoxPower.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxPower.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBoxPower.Controls.Add(Me.FlowPanelControlPower)
        Me.GroupBoxPower.Controls.Add(Me.CheckBoxPowerSameAsExistin)
        Me.GroupBoxPower.Location = New System.Drawing.Point(3, 3)
        Me.GroupBoxPower.MinimumSize = New System.Drawing.Size(20, 20)
        Me.GroupBoxPower.Name = "GroupBoxPower"
        Me.GroupBoxPower.Size = New System.Drawing.Size(454, 97)
        Me.GroupBoxPower.TabIndex = 1
        Me.GroupBoxPower.TabStop = False
        Me.GroupBoxPower.Text = "Power"
        '
        'FlowPanelControlPower
        '
        Me.FlowPanelControlPower.AutoSize = True
        Me.FlowPanelControlPower.Controls.Add(Me.PanelEquipmentType)
        Me.FlowPanelControlPower.Controls.Add(Me.PanelNumUnits)
        Me.FlowPanelControlPower.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowPanelControlPower.Location = New System.Drawing.Point(3, 18)
        Me.FlowPanelControlPower.MinimumSize = New System.Drawing.Size(20, 20)
        Me.FlowPanelControlPower.Name = "FlowPanelControlPower"
        Me.FlowPanelControlPower.Size = New System.Drawing.Size(448, 76)
        Me.FlowPanelControlPower.TabIndex = 1
        '
        'PanelEquipmentType
        '
        Me.PanelEquipmentType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEquipmentType.AutoSize = True
        Me.PanelEquipmentType.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEquipmentType.Controls.Add(Me.TextBoxEquipmentType)
        Me.PanelEquipmentType.Controls.Add(Me.LabelEquipmentType)
        Me.PanelEquipmentType.Location = New System.Drawing.Point(3, 3)
        Me.PanelEquipmentType.Name = "PanelEquipmentType"
        Me.PanelEquipmentType.Size = New System.Drawing.Size(442, 26)
        Me.PanelEquipmentType.TabIndex = 0
        '
        'TextBoxEquipmentType
        '
        Me.TextBoxEquipmentType.Location = New System.Drawing.Point(108, 1)
        Me.TextBoxEquipmentType.Name = "TextBoxEquipmentType"
        Me.TextBoxEquipmentType.Size = New System.Drawing.Size(313, 22)
        Me.TextBoxEquipmentType.TabIndex = 1
        '
        'LabelEquipmentType
        '
        Me.LabelEquipmentType.AutoSize = True
        Me.LabelEquipmentType.Location = New System.Drawing.Point(0, 4)
        Me.LabelEquipmentType.Name = "LabelEquipmentType"
        Me.LabelEquipmentType.Size = New System.Drawing.Size(102, 14)
        Me.LabelEquipmentType.TabIndex = 0
        Me.LabelEquipmentType.Text = "Equipment Type:"
        '
        'PanelNumUnits
        '
        Me.PanelNumUnits.AutoSize = True
        Me.PanelNumUnits.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelNumUnits.Controls.Add(Me.LabelNumberOfUnits)
        Me.PanelNumUnits.Controls.Add(Me.NumericTextBoxNumUnits)
        Me.PanelNumUnits.Location = New System.Drawing.Point(3, 35)
        Me.PanelNumUnits.Name = "PanelNumUnits"
        Me.PanelNumUnits.Size = New System.Drawing.Size(442, 26)
        Me.PanelNumUnits.TabIndex = 13
        '
        'LabelNumberOfUnits
        '
        Me.LabelNumberOfUnits.AutoSize = True
        Me.LabelNumberOfUnits.Location = New System.Drawing.Point(0, 4)
        Me.LabelNumberOfUnits.Name = "LabelNumberOfUnits"
        Me.LabelNumberOfUnits.Size = New System.Drawing.Size(116, 14)
        Me.LabelNumberOfUnits.TabIndex = 0
        Me.LabelNumberOfUnits.Text = "# of Identical Units:"
        '
        'NumericTextBoxNumUnits
        '
        Me.NumericTextBoxNumUnits.AllowDecimal = False
        Me.NumericTextBoxNumUnits.AllowNegative = False
        Me.NumericTextBoxNumUnits.FormatString = ""
        Me.NumericTextBoxNumUnits.Location = New System.Drawing.Point(122, 1)
        Me.NumericTextBoxNumUnits.Name = "NumericTextBoxNumUnits"
        Me.NumericTextBoxNumUnits.Size = New System.Drawing.Size(75, 22)
        Me.NumericTextBoxNumUnits.TabIndex = 1
        Me.NumericTextBoxNumUnits.Text = "0"
        Me.NumericTextBoxNumUnits.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxNumUnits.Value = 0
        '
        'CheckBoxPowerSameAsExistin
        '
        Me.CheckBoxPowerSameAsExistin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxPowerSameAsExistin.AutoSize = True
        Me.CheckBoxPowerSameAsExistin.BackColor = System.Drawing.Color.White
        Me.CheckBoxPowerSameAsExistin.Location = New System.Drawing.Point(330, 0)
        Me.CheckBoxPowerSameAsExistin.Name = "CheckBoxPowerSameAsExistin"
        Me.CheckBoxPowerSameAsExistin.Size = New System.Drawing.Size(118, 18)
        Me.CheckBoxPowerSameAsExistin.TabIndex = 0
        Me.CheckBoxPowerSameAsExistin.Text = "Same As Existing"
        Me.CheckBoxPowerSameAsExistin.UseVisualStyleBackColor = False
        Me.CheckBoxPowerSameAsExistin.Visible = False
        '
        'GroupBoxControls
        '
        Me.GroupBoxControls.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxControls.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBoxControls.Controls.Add(Me.FlowPanelControlControls)
        Me.GroupBoxControls.Controls.Add(Me.CheckBoxControlsSameAsExisting)
        Me.GroupBoxControls.Location = New System.Drawing.Point(3, 106)
        Me.GroupBoxControls.Name = "GroupBoxControls"
        Me.GroupBoxControls.Size = New System.Drawing.Size(454, 51)
        Me.GroupBoxControls.TabIndex = 2
        Me.GroupBoxControls.TabStop = False
        Me.GroupBoxControls.Text = "Controls"
        '
        'FlowPanelControlControls
        '
        Me.FlowPanelControlControls.AutoSize = True
        Me.FlowPanelControlControls.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlowPanelControlControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowPanelControlControls.Location = New System.Drawing.Point(3, 18)
        Me.FlowPanelControlControls.MinimumSize = New System.Drawing.Size(20, 20)
        Me.FlowPanelControlControls.Name = "FlowPanelControlControls"
        Me.FlowPanelControlControls.Size = New System.Drawing.Size(448, 30)
        Me.FlowPanelControlControls.TabIndex = 1
        '
        'CheckBoxControlsSameAsExisting
        '
        Me.CheckBoxControlsSameAsExisting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxControlsSameAsExisting.AutoSize = True
        Me.CheckBoxControlsSameAsExisting.BackColor = System.Drawing.Color.White
        Me.CheckBoxControlsSameAsExisting.Location = New System.Drawing.Point(330, 0)
        Me.CheckBoxControlsSameAsExisting.Name = "CheckBoxControlsSameAsExisting"
        Me.CheckBoxControlsSameAsExisting.Size = New System.Drawing.Size(118, 18)
        Me.CheckBoxControlsSameAsExisting.TabIndex = 0
        Me.CheckBoxControlsSameAsExisting.Text = "Same As Existing"
        Me.CheckBoxControlsSameAsExisting.UseVisualStyleBackColor = False
        Me.CheckBoxControlsSameAsExisting.Visible = False
        '
        'GroupBoxRetrofitCosts
        '
        Me.GroupBoxRetrofitCosts.AutoSize = True
        Me.GroupBoxRetrofitCosts.Controls.Add(Me.LabelLifeYears2)
        Me.GroupBoxRetrofitCosts.Controls.Add(Me.LabelLifeYears)
        Me.GroupBoxRetrofitCosts.Controls.Add(Me.LabelControlsRetrofitMaintenanceSavings)
        Me.GroupBoxRetrofitCosts.Controls.Add(Me.LabelPowerRetrofitMaintenanceSavings)
        Me.GroupBoxRetrofitCosts.Controls.Add(Me.NumericTextBoxControlsRetrofitMaintenanceSavings)
        Me.GroupBoxRetrofitCosts.Controls.Add(Me.NumericTextBoxPowerRetrofitMaintenanceSavings)
        Me.GroupBoxRetrofitCosts.Controls.Add(Me.CheckBoxRetrofitsAreLinked)
        Me.GroupBoxRetrofitCosts.Controls.Add(Me.NumericTextBoxControlsRetrofitLifetime)
        Me.GroupBoxRetrofitCosts.Controls.Add(Me.NumericTextBoxPowerRetrofitLifetime)
        Me.GroupBoxRetrofitCosts.Controls.Add(Me.NumericTextBoxControlsRetrofitCost)
        Me.GroupBoxRetrofitCosts.Controls.Add(Me.NumericTextBoxPowerRetrofitCost)
        Me.GroupBoxRetrofitCosts.Controls.Add(Me.LabelControlsRetrofitLifetime)
        Me.GroupBoxRetrofitCosts.Controls.Add(Me.LabelPowerRetrofitLifetime)
        Me.GroupBoxRetrofitCosts.Controls.Add(Me.LabelControlsRetrofitCost)
        Me.GroupBoxRetrofitCosts.Controls.Add(Me.LabelPowerRetrofitCost)
        Me.GroupBoxRetrofitCosts.Location = New System.Drawing.Point(3, 163)
        Me.GroupBoxRetrofitCosts.Name = "GroupBoxRetrofitCosts"
        Me.GroupBoxRetrofitCosts.Size = New System.Drawing.Size(454, 172)
        Me.GroupBoxRetrofitCosts.TabIndex = 0
        Me.GroupBoxRetrofitCosts.TabStop = False
        Me.GroupBoxRetrofitCosts.Text = "Retrofit Analysis"
        Me.GroupBoxRetrofitCosts.Visible = False
        '
        'LabelLifeYears2
        '
        Me.LabelLifeYears2.AutoSize = True
        Me.LabelLifeYears2.Location = New System.Drawing.Point(192, 108)
        Me.LabelLifeYears2.Name = "LabelLifeYears2"
        Me.LabelLifeYears2.Size = New System.Drawing.Size(35, 14)
        Me.LabelLifeYears2.TabIndex = 14
        Me.LabelLifeYears2.Text = "years"
        '
        'LabelLifeYears
        '
        Me.LabelLifeYears.AutoSize = True
        Me.LabelLifeYears.Location = New System.Drawing.Point(192, 52)
        Me.LabelLifeYears.Name = "LabelLifeYears"
        Me.LabelLifeYears.Size = New System.Drawing.Size(35, 14)
        Me.LabelLifeYears.TabIndex = 13
        Me.LabelLifeYears.Text = "years"
        '
        'LabelControlsRetrofitMaintenanceSavings
        '
        Me.LabelControlsRetrofitMaintenanceSavings.AutoSize = True
        Me.LabelControlsRetrofitMaintenanceSavings.Location = New System.Drawing.Point(209, 80)
        Me.LabelControlsRetrofitMaintenanceSavings.Name = "LabelControlsRetrofitMaintenanceSavings"
        Me.LabelControlsRetrofitMaintenanceSavings.Size = New System.Drawing.Size(71, 14)
        Me.LabelControlsRetrofitMaintenanceSavings.TabIndex = 12
        Me.LabelControlsRetrofitMaintenanceSavings.Text = "Maint. Sav.:"
        '
        'LabelPowerRetrofitMaintenanceSavings
        '
        Me.LabelPowerRetrofitMaintenanceSavings.AutoSize = True
        Me.LabelPowerRetrofitMaintenanceSavings.Location = New System.Drawing.Point(209, 24)
        Me.LabelPowerRetrofitMaintenanceSavings.Name = "LabelPowerRetrofitMaintenanceSavings"
        Me.LabelPowerRetrofitMaintenanceSavings.Size = New System.Drawing.Size(71, 14)
        Me.LabelPowerRetrofitMaintenanceSavings.TabIndex = 11
        Me.LabelPowerRetrofitMaintenanceSavings.Text = "Maint. Sav.:"
        '
        'NumericTextBoxControlsRetrofitMaintenanceSavings
        '
        Me.NumericTextBoxControlsRetrofitMaintenanceSavings.AllowDecimal = True
        Me.NumericTextBoxControlsRetrofitMaintenanceSavings.AllowNegative = False
        Me.NumericTextBoxControlsRetrofitMaintenanceSavings.FormatString = "C0"
        Me.NumericTextBoxControlsRetrofitMaintenanceSavings.Location = New System.Drawing.Point(303, 77)
        Me.NumericTextBoxControlsRetrofitMaintenanceSavings.Name = "NumericTextBoxControlsRetrofitMaintenanceSavings"
        Me.NumericTextBoxControlsRetrofitMaintenanceSavings.Size = New System.Drawing.Size(56, 22)
        Me.NumericTextBoxControlsRetrofitMaintenanceSavings.TabIndex = 10
        Me.NumericTextBoxControlsRetrofitMaintenanceSavings.Text = "$0"
        Me.NumericTextBoxControlsRetrofitMaintenanceSavings.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxControlsRetrofitMaintenanceSavings.Value = 0
        '
        'NumericTextBoxPowerRetrofitMaintenanceSavings
        '
        Me.NumericTextBoxPowerRetrofitMaintenanceSavings.AllowDecimal = True
        Me.NumericTextBoxPowerRetrofitMaintenanceSavings.AllowNegative = False
        Me.NumericTextBoxPowerRetrofitMaintenanceSavings.FormatString = "C0"
        Me.NumericTextBoxPowerRetrofitMaintenanceSavings.Location = New System.Drawing.Point(303, 21)
        Me.NumericTextBoxPowerRetrofitMaintenanceSavings.Name = "NumericTextBoxPowerRetrofitMaintenanceSavings"
        Me.NumericTextBoxPowerRetrofitMaintenanceSavings.Size = New System.Drawing.Size(56, 22)
        Me.NumericTextBoxPowerRetrofitMaintenanceSavings.TabIndex = 9
        Me.NumericTextBoxPowerRetrofitMaintenanceSavings.Text = "$0"
        Me.NumericTextBoxPowerRetrofitMaintenanceSavings.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxPowerRetrofitMaintenanceSavings.Value = 0
        '
        'CheckBoxRetrofitsAreLinked
        '
        Me.CheckBoxRetrofitsAreLinked.AutoSize = True
        Me.CheckBoxRetrofitsAreLinked.Location = New System.Drawing.Point(9, 133)
        Me.CheckBoxRetrofitsAreLinked.Name = "CheckBoxRetrofitsAreLinked"
        Me.CheckBoxRetrofitsAreLinked.Size = New System.Drawing.Size(319, 18)
        Me.CheckBoxRetrofitsAreLinked.TabIndex = 8
        Me.CheckBoxRetrofitsAreLinked.Text = "Power and Control retrofits must be applied together"
        Me.CheckBoxRetrofitsAreLinked.UseVisualStyleBackColor = True
        '
        'NumericTextBoxControlsRetrofitLifetime
        '
        Me.NumericTextBoxControlsRetrofitLifetime.AllowDecimal = True
        Me.NumericTextBoxControlsRetrofitLifetime.AllowNegative = False
        Me.NumericTextBoxControlsRetrofitLifetime.FormatString = ""
        Me.NumericTextBoxControlsRetrofitLifetime.Location = New System.Drawing.Point(147, 105)
        Me.NumericTextBoxControlsRetrofitLifetime.Name = "NumericTextBoxControlsRetrofitLifetime"
        Me.NumericTextBoxControlsRetrofitLifetime.Size = New System.Drawing.Size(39, 22)
        Me.NumericTextBoxControlsRetrofitLifetime.TabIndex = 7
        Me.NumericTextBoxControlsRetrofitLifetime.Text = "0"
        Me.NumericTextBoxControlsRetrofitLifetime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxControlsRetrofitLifetime.Value = 0
        '
        'NumericTextBoxPowerRetrofitLifetime
        '
        Me.NumericTextBoxPowerRetrofitLifetime.AllowDecimal = True
        Me.NumericTextBoxPowerRetrofitLifetime.AllowNegative = False
        Me.NumericTextBoxPowerRetrofitLifetime.FormatString = ""
        Me.NumericTextBoxPowerRetrofitLifetime.Location = New System.Drawing.Point(147, 49)
        Me.NumericTextBoxPowerRetrofitLifetime.Name = "NumericTextBoxPowerRetrofitLifetime"
        Me.NumericTextBoxPowerRetrofitLifetime.Size = New System.Drawing.Size(39, 22)
        Me.NumericTextBoxPowerRetrofitLifetime.TabIndex = 3
        Me.NumericTextBoxPowerRetrofitLifetime.Text = "0"
        Me.NumericTextBoxPowerRetrofitLifetime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxPowerRetrofitLifetime.Value = 0
        '
        'NumericTextBoxControlsRetrofitCost
        '
        Me.NumericTextBoxControlsRetrofitCost.AllowDecimal = True
        Me.NumericTextBoxControlsRetrofitCost.AllowNegative = False
        Me.NumericTextBoxControlsRetrofitCost.FormatString = "C0"
        Me.NumericTextBoxControlsRetrofitCost.Location = New System.Drawing.Point(147, 77)
        Me.NumericTextBoxControlsRetrofitCost.Name = "NumericTextBoxControlsRetrofitCost"
        Me.NumericTextBoxControlsRetrofitCost.Size = New System.Drawing.Size(56, 22)
        Me.NumericTextBoxControlsRetrofitCost.TabIndex = 5
        Me.NumericTextBoxControlsRetrofitCost.Text = "$0"
        Me.NumericTextBoxControlsRetrofitCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxControlsRetrofitCost.Value = 0
        '
        'NumericTextBoxPowerRetrofitCost
        '
        Me.NumericTextBoxPowerRetrofitCost.AllowDecimal = True
        Me.NumericTextBoxPowerRetrofitCost.AllowNegative = False
        Me.NumericTextBoxPowerRetrofitCost.FormatString = "C0"
        Me.NumericTextBoxPowerRetrofitCost.Location = New System.Drawing.Point(147, 21)
        Me.NumericTextBoxPowerRetrofitCost.Name = "NumericTextBoxPowerRetrofitCost"
        Me.NumericTextBoxPowerRetrofitCost.Size = New System.Drawing.Size(56, 22)
        Me.NumericTextBoxPowerRetrofitCost.TabIndex = 1
        Me.NumericTextBoxPowerRetrofitCost.Text = "$0"
        Me.NumericTextBoxPowerRetrofitCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxPowerRetrofitCost.Value = 0
        '
        'LabelControlsRetrofitLifetime
        '
        Me.LabelControlsRetrofitLifetime.AutoSize = True
        Me.LabelControlsRetrofitLifetime.Location = New System.Drawing.Point(111, 108)
        Me.LabelControlsRetrofitLifetime.Name = "LabelControlsRetrofitLifetime"
        Me.LabelControlsRetrofitLifetime.Size = New System.Drawing.Size(30, 14)
        Me.LabelControlsRetrofitLifetime.TabIndex = 6
        Me.LabelControlsRetrofitLifetime.Text = "Life:"
        '
        'LabelPowerRetrofitLifetime
        '
        Me.LabelPowerRetrofitLifetime.AutoSize = True
        Me.LabelPowerRetrofitLifetime.Location = New System.Drawing.Point(111, 52)
        Me.LabelPowerRetrofitLifetime.Name = "LabelPowerRetrofitLifetime"
        Me.LabelPowerRetrofitLifetime.Size = New System.Drawing.Size(30, 14)
        Me.LabelPowerRetrofitLifetime.TabIndex = 2
        Me.LabelPowerRetrofitLifetime.Text = "Life:"
        '
        'LabelControlsRetrofitCost
        '
        Me.LabelControlsRetrofitCost.AutoSize = True
        Me.LabelControlsRetrofitCost.Location = New System.Drawing.Point(5, 80)
        Me.LabelControlsRetrofitCost.Name = "LabelControlsRetrofitCost"
        Me.LabelControlsRetrofitCost.Size = New System.Drawing.Size(136, 14)
        Me.LabelControlsRetrofitCost.TabIndex = 4
        Me.LabelControlsRetrofitCost.Text = "Controls Retrofit - Cost:"
        '
        'LabelPowerRetrofitCost
        '
        Me.LabelPowerRetrofitCost.AutoSize = True
        Me.LabelPowerRetrofitCost.Location = New System.Drawing.Point(6, 24)
        Me.LabelPowerRetrofitCost.Name = "LabelPowerRetrofitCost"
        Me.LabelPowerRetrofitCost.Size = New System.Drawing.Size(135, 14)
        Me.LabelPowerRetrofitCost.TabIndex = 0
        Me.LabelPowerRetrofitCost.Text = "Power Retrofit  -  Cost:"
        '
        'GroupBoxNotes
        '
        Me.GroupBoxNotes.Controls.Add(Me.RichTextBoxNotes)
        Me.GroupBoxNotes.Location = New System.Drawing.Point(3, 341)
        Me.GroupBoxNotes.Name = "GroupBoxNotes"
        Me.GroupBoxNotes.Size = New System.Drawing.Size(454, 88)
        Me.GroupBoxNotes.TabIndex = 3
        Me.GroupBoxNotes.TabStop = False
        Me.GroupBoxNotes.Text = "Notes"
        '
        'RichTextBoxNotes
        '
        Me.RichTextBoxNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxNotes.Location = New System.Drawing.Point(3, 18)
        Me.RichTextBoxNotes.Name = "RichTextBoxNotes"
        Me.RichTextBoxNotes.Size = New System.Drawing.Size(448, 67)
        Me.RichTextBoxNotes.TabIndex = 0
        Me.RichTextBoxNotes.Text = ""
        '
        'TabPageRetrofitLoad
        '
        Me.TabPageRetrofitLoad.AutoScroll = True
        Me.TabPageRetrofitLoad.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.TabPageRetrofitLoad.Location = New System.Drawing.Point(4, 23)
        Me.TabPageRetrofitLoad.Name = "TabPageRetrofitLoad"
        Me.TabPageRetrofitLoad.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageRetrofitLoad.Size = New System.Drawing.Size(466, 461)
        Me.TabPageRetrofitLoad.TabIndex = 1
        Me.TabPageRetrofitLoad.Text = "Retrofit"
        '
        'ScheduleChooserControlUsage
        '
        Me.ScheduleChooserControlUsage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ScheduleChooserControlUsage.AutoSize = True
        Me.ScheduleChooserControlUsage.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ScheduleChooserControlUsage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScheduleChooserControlUsage.Location = New System.Drawing.Point(110, 95)
        Me.ScheduleChooserControlUsage.Name = "ScheduleChooserControlUsage"
        Me.ScheduleChooserControlUsage.ScheduleList = Nothing
        Me.ScheduleChooserControlUsage.Size = New System.Drawing.Size(370, 24)
        Me.ScheduleChooserControlUsage.TabIndex = 7
        '
        'ElectricalLoadControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControlLoad)
        Me.Controls.Add(Me.TextBoxDescription)
        Me.Controls.Add(Me.ScheduleChooserControlUsage)
        Me.Controls.Add(Me.ComboBoxLocation)
        Me.Controls.Add(Me.LabelSchedule)
        Me.Controls.Add(Me.LabelLocation)
        Me.Controls.Add(Me.LabelDescription)
        Me.Controls.Add(Me.LabelCategory)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ElectricalLoadControl"
        Me.Size = New System.Drawing.Size(480, 613)
        CType(Me.ErrorProviderElectricalLoad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingToElectricalLoad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlLoad.ResumeLayout(False)
        Me.TabPageExistingLoad.ResumeLayout(False)
        Me.FlowPanelControlDetails.ResumeLayout(False)
        Me.FlowPanelControlDetails.PerformLayout()
        Me.GroupBoxPower.ResumeLayout(False)
        Me.GroupBoxPower.PerformLayout()
        Me.FlowPanelControlPower.ResumeLayout(False)
        Me.FlowPanelControlPower.PerformLayout()
        Me.PanelEquipmentType.ResumeLayout(False)
        Me.PanelEquipmentType.PerformLayout()
        Me.PanelNumUnits.ResumeLayout(False)
        Me.PanelNumUnits.PerformLayout()
        Me.GroupBoxControls.ResumeLayout(False)
        Me.GroupBoxControls.PerformLayout()
        Me.GroupBoxRetrofitCosts.ResumeLayout(False)
        Me.GroupBoxRetrofitCosts.PerformLayout()
        Me.GroupBoxNotes.ResumeLayout(False)
        CType(Me.BindingToAkWarmLoad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Protected Friend WithEvents BindingToElectricalLoad As System.Windows.Forms.BindingSource
    Protected Friend WithEvents ErrorProviderElectricalLoad As System.Windows.Forms.ErrorProvider  'Must be declared before other ctrls.
    Protected Friend WithEvents ToolTipElectricalLoad As System.Windows.Forms.ToolTip
    Protected Friend WithEvents HelpProviderElectricalLoad As System.Windows.Forms.HelpProvider
    Protected Friend WithEvents LabelCategory As System.Windows.Forms.Label
    Protected Friend WithEvents LabelDescription As System.Windows.Forms.Label
    Protected Friend WithEvents ComboBoxLocation As System.Windows.Forms.ComboBox
    Protected Friend WithEvents RichTextBoxNotes As System.Windows.Forms.RichTextBox
    Protected Friend WithEvents LabelSchedule As System.Windows.Forms.Label
    Protected Friend WithEvents LabelLocation As System.Windows.Forms.Label
    Protected Friend WithEvents ScheduleChooserControlUsage As ScheduleChooserControl
    Protected Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Protected Friend WithEvents TabControlLoad As System.Windows.Forms.TabControl
    Protected Friend WithEvents TabPageExistingLoad As System.Windows.Forms.TabPage
    Protected Friend WithEvents TabPageRetrofitLoad As System.Windows.Forms.TabPage
    Protected Friend WithEvents LabelEquipmentType As System.Windows.Forms.Label
    Protected Friend WithEvents LabelNumberOfUnits As System.Windows.Forms.Label
    Protected Friend WithEvents NumericTextBoxNumUnits As NumericTextBox
    Protected Friend WithEvents PanelEquipmentType As System.Windows.Forms.Panel
    Protected Friend WithEvents PanelNumUnits As System.Windows.Forms.Panel
    Protected Friend WithEvents FlowPanelControlDetails As FlowPanelControl
    Protected Friend WithEvents TextBoxEquipmentType As System.Windows.Forms.TextBox
    Protected Friend WithEvents BindingToAkWarmLoad As System.Windows.Forms.BindingSource
    Protected Friend WithEvents GroupBoxPower As System.Windows.Forms.GroupBox
    Protected Friend WithEvents CheckBoxPowerSameAsExistin As System.Windows.Forms.CheckBox
    Protected Friend WithEvents FlowPanelControlPower As FlowPanelControl
    Protected Friend WithEvents GroupBoxControls As System.Windows.Forms.GroupBox
    Protected Friend WithEvents FlowPanelControlControls As FlowPanelControl
    Protected Friend WithEvents CheckBoxControlsSameAsExisting As System.Windows.Forms.CheckBox
    Protected Friend WithEvents GroupBoxRetrofitCosts As System.Windows.Forms.GroupBox
    Friend WithEvents LabelPowerRetrofitCost As System.Windows.Forms.Label
    Friend WithEvents NumericTextBoxPowerRetrofitCost As NumericTextBox
    Friend WithEvents LabelControlsRetrofitLifetime As System.Windows.Forms.Label
    Friend WithEvents LabelPowerRetrofitLifetime As System.Windows.Forms.Label
    Friend WithEvents LabelControlsRetrofitCost As System.Windows.Forms.Label
    Friend WithEvents CheckBoxRetrofitsAreLinked As System.Windows.Forms.CheckBox
    Friend WithEvents NumericTextBoxControlsRetrofitLifetime As NumericTextBox
    Friend WithEvents NumericTextBoxPowerRetrofitLifetime As NumericTextBox
    Friend WithEvents NumericTextBoxControlsRetrofitCost As NumericTextBox
    Friend WithEvents GroupBoxNotes As System.Windows.Forms.GroupBox
    Friend WithEvents LabelControlsRetrofitMaintenanceSavings As System.Windows.Forms.Label
    Friend WithEvents LabelPowerRetrofitMaintenanceSavings As System.Windows.Forms.Label
    Friend WithEvents NumericTextBoxControlsRetrofitMaintenanceSavings As NumericTextBox
    Friend WithEvents NumericTextBoxPowerRetrofitMaintenanceSavings As NumericTextBox
    Friend WithEvents LabelLifeYears2 As System.Windows.Forms.Label
    Friend WithEvents LabelLifeYears As System.Windows.Forms.Label

End Class
