<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LightingLoadControl
    Inherits ElectricalHourlyLoadControl

    'Form overrides dispose to clean up the component list.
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
        Me.LabelLightingType = New System.Windows.Forms.Label()
        Me.LabelFixtureType = New System.Windows.Forms.Label()
        Me.LabelLampType = New System.Windows.Forms.Label()
        Me.GroupBoxBallast = New System.Windows.Forms.GroupBox()
        Me.NumericTextBoxBallastsPerFixture = New AkWarmUI.NumericTextBox()
        Me.ComboBoxBallastStartMethod = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBallastOutputLevel = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBallastType = New System.Windows.Forms.ComboBox()
        Me.LabelBallastsPerFixture = New System.Windows.Forms.Label()
        Me.LabelBallastStartMethod = New System.Windows.Forms.Label()
        Me.LabelBallastOutputLevel = New System.Windows.Forms.Label()
        Me.LabelBallastType = New System.Windows.Forms.Label()
        Me.ComboBoxLightingType = New System.Windows.Forms.ComboBox()
        Me.NumericTextBoxLampsPerFixture = New AkWarmUI.NumericTextBox()
        Me.LabelLampsPerFixture = New System.Windows.Forms.Label()
        Me.PanelLighting = New System.Windows.Forms.Panel()
        Me.DropDownTreeControlLamp = New AkWarmUI.DropDownTreeControl()
        Me.DropDownTreeControlFixture = New AkWarmUI.DropDownTreeControl()
        Me.LightingControlControlManualSwitching = New AkWarmUI.LightingControlControl()
        Me.LightingControlControlOccupancySensor = New AkWarmUI.LightingControlControl()
        Me.LightingControlControlPhotoswitch = New AkWarmUI.LightingControlControl()
        Me.LightingControlControlClockScheduler = New AkWarmUI.LightingControlControl()
        Me.LightingControlControlMultiLevelSwitch = New AkWarmUI.LightingControlControl()
        Me.LightingControlControlManualDimmer = New AkWarmUI.LightingControlControl()
        Me.LightingControlControlDaylightSensor = New AkWarmUI.LightingControlControl()
        Me.PanelUnitPowerConsumption.SuspendLayout()
        Me.GroupBoxUsageDetails.SuspendLayout()
        Me.PanelTotalPowerConsumption.SuspendLayout()
        CType(Me.BindingToElectricalLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProviderElectricalLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlLoad.SuspendLayout()
        Me.TabPageExistingLoad.SuspendLayout()
        Me.PanelEquipmentType.SuspendLayout()
        Me.PanelNumUnits.SuspendLayout()
        Me.FlowPanelControlDetails.SuspendLayout()
        CType(Me.BindingToAkWarmLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxPower.SuspendLayout()
        Me.FlowPanelControlPower.SuspendLayout()
        Me.GroupBoxControls.SuspendLayout()
        Me.FlowPanelControlControls.SuspendLayout()
        Me.GroupBoxBallast.SuspendLayout()
        Me.PanelLighting.SuspendLayout()
        Me.SuspendLayout()
        '
        'NumericTextBoxWatts
        '
        Me.NumericTextBoxWatts.Location = New System.Drawing.Point(241, 1)
        '
        'PanelUnitPowerConsumption
        '
        Me.PanelUnitPowerConsumption.Location = New System.Drawing.Point(3, 327)
        Me.PanelUnitPowerConsumption.Size = New System.Drawing.Size(426, 26)
        '
        'LabelWatts
        '
        Me.LabelWatts.Size = New System.Drawing.Size(235, 14)
        Me.LabelWatts.Text = "Power Consumption per Fixture (Watts): "
        '
        'GroupBoxUsageDetails
        '
        Me.GroupBoxUsageDetails.AutoSize = True
        Me.GroupBoxUsageDetails.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBoxUsageDetails.Location = New System.Drawing.Point(3, 829)
        Me.GroupBoxUsageDetails.Size = New System.Drawing.Size(426, 118)
        Me.GroupBoxUsageDetails.TabIndex = 7
        '
        'PanelTotalPowerConsumption
        '
        Me.PanelTotalPowerConsumption.Location = New System.Drawing.Point(3, 359)
        Me.PanelTotalPowerConsumption.Size = New System.Drawing.Size(426, 26)
        '
        'NumericTextBoxTotalPowerConsumption
        '
        Me.NumericTextBoxTotalPowerConsumption.Location = New System.Drawing.Point(241, 1)
        '
        'ComboBoxLocation
        '
        Me.ComboBoxLocation.Size = New System.Drawing.Size(411, 22)
        '
        'RichTextBoxNotes
        '
        Me.RichTextBoxNotes.Size = New System.Drawing.Size(432, 67)
        '
        'ScheduleChooserControlUsage
        '
        Me.ScheduleChooserControlUsage.Size = New System.Drawing.Size(370, 24)
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.Size = New System.Drawing.Size(397, 22)
        '
        'TabControlLoad
        '
        Me.TabControlLoad.Size = New System.Drawing.Size(475, 554)
        '
        'TabPageExistingLoad
        '
        Me.TabPageExistingLoad.Size = New System.Drawing.Size(467, 527)
        '
        'TabPageRetrofitLoad
        '
        Me.TabPageRetrofitLoad.Size = New System.Drawing.Size(467, 527)
        '
        'LabelNumberOfUnits
        '
        Me.LabelNumberOfUnits.Size = New System.Drawing.Size(131, 14)
        Me.LabelNumberOfUnits.Text = "# of Identical Fixtures:"
        '
        'NumericTextBoxNumUnits
        '
        Me.NumericTextBoxNumUnits.Location = New System.Drawing.Point(137, 1)
        '
        'PanelEquipmentType
        '
        Me.PanelEquipmentType.Size = New System.Drawing.Size(426, 26)
        '
        'PanelNumUnits
        '
        Me.PanelNumUnits.Location = New System.Drawing.Point(3, 295)
        Me.PanelNumUnits.Size = New System.Drawing.Size(426, 26)
        '
        'FlowPanelControlDetails
        '
        Me.FlowPanelControlDetails.Size = New System.Drawing.Size(444, 1598)
        '
        'TextBoxEquipmentType
        '
        Me.TextBoxEquipmentType.Size = New System.Drawing.Size(317, 22)
        '
        'GroupBoxPower
        '
        Me.GroupBoxPower.Location = New System.Drawing.Point(3, 115)
        Me.GroupBoxPower.Size = New System.Drawing.Size(438, 409)
        '
        'CheckBoxPowerSameAsExistin
        '
        Me.CheckBoxPowerSameAsExistin.Location = New System.Drawing.Point(317, 0)
        '
        'FlowPanelControlPower
        '
        Me.FlowPanelControlPower.Controls.Add(Me.PanelLighting)
        Me.FlowPanelControlPower.Controls.Add(Me.GroupBoxBallast)
        Me.FlowPanelControlPower.Size = New System.Drawing.Size(432, 388)
        Me.FlowPanelControlPower.Controls.SetChildIndex(Me.PanelTotalPowerConsumption, 0)
        Me.FlowPanelControlPower.Controls.SetChildIndex(Me.PanelUnitPowerConsumption, 0)
        Me.FlowPanelControlPower.Controls.SetChildIndex(Me.PanelNumUnits, 0)
        Me.FlowPanelControlPower.Controls.SetChildIndex(Me.GroupBoxBallast, 0)
        Me.FlowPanelControlPower.Controls.SetChildIndex(Me.PanelLighting, 0)
        Me.FlowPanelControlPower.Controls.SetChildIndex(Me.PanelEquipmentType, 0)
        '
        'GroupBoxControls
        '
        Me.GroupBoxControls.Location = New System.Drawing.Point(3, 530)
        Me.GroupBoxControls.Size = New System.Drawing.Size(438, 971)
        '
        'FlowPanelControlControls
        '
        Me.FlowPanelControlControls.Controls.Add(Me.LightingControlControlManualSwitching)
        Me.FlowPanelControlControls.Controls.Add(Me.LightingControlControlOccupancySensor)
        Me.FlowPanelControlControls.Controls.Add(Me.LightingControlControlDaylightSensor)
        Me.FlowPanelControlControls.Controls.Add(Me.LightingControlControlManualDimmer)
        Me.FlowPanelControlControls.Controls.Add(Me.LightingControlControlMultiLevelSwitch)
        Me.FlowPanelControlControls.Controls.Add(Me.LightingControlControlClockScheduler)
        Me.FlowPanelControlControls.Controls.Add(Me.LightingControlControlPhotoswitch)
        Me.FlowPanelControlControls.Size = New System.Drawing.Size(432, 950)
        Me.FlowPanelControlControls.Controls.SetChildIndex(Me.GroupBoxUsageDetails, 0)
        Me.FlowPanelControlControls.Controls.SetChildIndex(Me.LightingControlControlPhotoswitch, 0)
        Me.FlowPanelControlControls.Controls.SetChildIndex(Me.LightingControlControlClockScheduler, 0)
        Me.FlowPanelControlControls.Controls.SetChildIndex(Me.LightingControlControlMultiLevelSwitch, 0)
        Me.FlowPanelControlControls.Controls.SetChildIndex(Me.LightingControlControlManualDimmer, 0)
        Me.FlowPanelControlControls.Controls.SetChildIndex(Me.LightingControlControlDaylightSensor, 0)
        Me.FlowPanelControlControls.Controls.SetChildIndex(Me.LightingControlControlOccupancySensor, 0)
        Me.FlowPanelControlControls.Controls.SetChildIndex(Me.LightingControlControlManualSwitching, 0)
        '
        'CheckBoxControlsSameAsExisting
        '
        Me.CheckBoxControlsSameAsExisting.Location = New System.Drawing.Point(320, 0)
        '
        'GroupBoxRetrofitCosts
        '
        Me.GroupBoxRetrofitCosts.Size = New System.Drawing.Size(438, 106)
        '
        'LabelLightingType
        '
        Me.LabelLightingType.AutoSize = True
        Me.LabelLightingType.Location = New System.Drawing.Point(3, 7)
        Me.LabelLightingType.Name = "LabelLightingType"
        Me.LabelLightingType.Size = New System.Drawing.Size(86, 14)
        Me.LabelLightingType.TabIndex = 0
        Me.LabelLightingType.Text = "Lighting Type:"
        '
        'LabelFixtureType
        '
        Me.LabelFixtureType.AutoSize = True
        Me.LabelFixtureType.Location = New System.Drawing.Point(3, 35)
        Me.LabelFixtureType.Name = "LabelFixtureType"
        Me.LabelFixtureType.Size = New System.Drawing.Size(80, 14)
        Me.LabelFixtureType.TabIndex = 2
        Me.LabelFixtureType.Text = "Fixture Type:"
        '
        'LabelLampType
        '
        Me.LabelLampType.AutoSize = True
        Me.LabelLampType.Location = New System.Drawing.Point(3, 63)
        Me.LabelLampType.Name = "LabelLampType"
        Me.LabelLampType.Size = New System.Drawing.Size(72, 14)
        Me.LabelLampType.TabIndex = 4
        Me.LabelLampType.Text = "Lamp Type:"
        '
        'GroupBoxBallast
        '
        Me.GroupBoxBallast.Controls.Add(Me.NumericTextBoxBallastsPerFixture)
        Me.GroupBoxBallast.Controls.Add(Me.ComboBoxBallastStartMethod)
        Me.GroupBoxBallast.Controls.Add(Me.ComboBoxBallastOutputLevel)
        Me.GroupBoxBallast.Controls.Add(Me.ComboBoxBallastType)
        Me.GroupBoxBallast.Controls.Add(Me.LabelBallastsPerFixture)
        Me.GroupBoxBallast.Controls.Add(Me.LabelBallastStartMethod)
        Me.GroupBoxBallast.Controls.Add(Me.LabelBallastOutputLevel)
        Me.GroupBoxBallast.Controls.Add(Me.LabelBallastType)
        Me.GroupBoxBallast.Location = New System.Drawing.Point(3, 154)
        Me.GroupBoxBallast.Name = "GroupBoxBallast"
        Me.GroupBoxBallast.Size = New System.Drawing.Size(426, 135)
        Me.GroupBoxBallast.TabIndex = 1
        Me.GroupBoxBallast.TabStop = False
        Me.GroupBoxBallast.Text = "Ballast"
        '
        'NumericTextBoxBallastsPerFixture
        '
        Me.NumericTextBoxBallastsPerFixture.AllowDecimal = False
        Me.NumericTextBoxBallastsPerFixture.AllowNegative = False
        Me.NumericTextBoxBallastsPerFixture.FormatString = ""
        Me.NumericTextBoxBallastsPerFixture.Location = New System.Drawing.Point(124, 105)
        Me.NumericTextBoxBallastsPerFixture.Name = "NumericTextBoxBallastsPerFixture"
        Me.NumericTextBoxBallastsPerFixture.Size = New System.Drawing.Size(93, 22)
        Me.NumericTextBoxBallastsPerFixture.TabIndex = 7
        Me.NumericTextBoxBallastsPerFixture.Text = "0"
        Me.NumericTextBoxBallastsPerFixture.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxBallastsPerFixture.Value = 0
        '
        'ComboBoxBallastStartMethod
        '
        Me.ComboBoxBallastStartMethod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxBallastStartMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBallastStartMethod.FormattingEnabled = True
        Me.ComboBoxBallastStartMethod.Location = New System.Drawing.Point(105, 77)
        Me.ComboBoxBallastStartMethod.Name = "ComboBoxBallastStartMethod"
        Me.ComboBoxBallastStartMethod.Size = New System.Drawing.Size(315, 22)
        Me.ComboBoxBallastStartMethod.TabIndex = 5
        '
        'ComboBoxBallastOutputLevel
        '
        Me.ComboBoxBallastOutputLevel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxBallastOutputLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBallastOutputLevel.FormattingEnabled = True
        Me.ComboBoxBallastOutputLevel.Location = New System.Drawing.Point(105, 49)
        Me.ComboBoxBallastOutputLevel.Name = "ComboBoxBallastOutputLevel"
        Me.ComboBoxBallastOutputLevel.Size = New System.Drawing.Size(315, 22)
        Me.ComboBoxBallastOutputLevel.TabIndex = 3
        '
        'ComboBoxBallastType
        '
        Me.ComboBoxBallastType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxBallastType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBallastType.FormattingEnabled = True
        Me.ComboBoxBallastType.Location = New System.Drawing.Point(105, 21)
        Me.ComboBoxBallastType.Name = "ComboBoxBallastType"
        Me.ComboBoxBallastType.Size = New System.Drawing.Size(315, 22)
        Me.ComboBoxBallastType.TabIndex = 1
        '
        'LabelBallastsPerFixture
        '
        Me.LabelBallastsPerFixture.AutoSize = True
        Me.LabelBallastsPerFixture.Location = New System.Drawing.Point(6, 108)
        Me.LabelBallastsPerFixture.Name = "LabelBallastsPerFixture"
        Me.LabelBallastsPerFixture.Size = New System.Drawing.Size(112, 14)
        Me.LabelBallastsPerFixture.TabIndex = 6
        Me.LabelBallastsPerFixture.Text = "Ballasts per Fixture:"
        '
        'LabelBallastStartMethod
        '
        Me.LabelBallastStartMethod.AutoSize = True
        Me.LabelBallastStartMethod.Location = New System.Drawing.Point(6, 80)
        Me.LabelBallastStartMethod.Name = "LabelBallastStartMethod"
        Me.LabelBallastStartMethod.Size = New System.Drawing.Size(84, 14)
        Me.LabelBallastStartMethod.TabIndex = 4
        Me.LabelBallastStartMethod.Text = "Start Method:"
        '
        'LabelBallastOutputLevel
        '
        Me.LabelBallastOutputLevel.AutoSize = True
        Me.LabelBallastOutputLevel.Location = New System.Drawing.Point(6, 52)
        Me.LabelBallastOutputLevel.Name = "LabelBallastOutputLevel"
        Me.LabelBallastOutputLevel.Size = New System.Drawing.Size(83, 14)
        Me.LabelBallastOutputLevel.TabIndex = 2
        Me.LabelBallastOutputLevel.Text = "Output Level:"
        '
        'LabelBallastType
        '
        Me.LabelBallastType.AutoSize = True
        Me.LabelBallastType.Location = New System.Drawing.Point(7, 24)
        Me.LabelBallastType.Name = "LabelBallastType"
        Me.LabelBallastType.Size = New System.Drawing.Size(76, 14)
        Me.LabelBallastType.TabIndex = 0
        Me.LabelBallastType.Text = "Ballast Type:"
        '
        'ComboBoxLightingType
        '
        Me.ComboBoxLightingType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxLightingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLightingType.FormattingEnabled = True
        Me.ComboBoxLightingType.Location = New System.Drawing.Point(95, 4)
        Me.ComboBoxLightingType.Name = "ComboBoxLightingType"
        Me.ComboBoxLightingType.Size = New System.Drawing.Size(327, 22)
        Me.ComboBoxLightingType.TabIndex = 1
        '
        'NumericTextBoxLampsPerFixture
        '
        Me.NumericTextBoxLampsPerFixture.AllowDecimal = False
        Me.NumericTextBoxLampsPerFixture.AllowNegative = False
        Me.NumericTextBoxLampsPerFixture.FormatString = ""
        Me.NumericTextBoxLampsPerFixture.Location = New System.Drawing.Point(117, 88)
        Me.NumericTextBoxLampsPerFixture.Name = "NumericTextBoxLampsPerFixture"
        Me.NumericTextBoxLampsPerFixture.Size = New System.Drawing.Size(83, 22)
        Me.NumericTextBoxLampsPerFixture.TabIndex = 7
        Me.NumericTextBoxLampsPerFixture.Text = "0"
        Me.NumericTextBoxLampsPerFixture.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxLampsPerFixture.Value = 0
        '
        'LabelLampsPerFixture
        '
        Me.LabelLampsPerFixture.AutoSize = True
        Me.LabelLampsPerFixture.Location = New System.Drawing.Point(3, 91)
        Me.LabelLampsPerFixture.Name = "LabelLampsPerFixture"
        Me.LabelLampsPerFixture.Size = New System.Drawing.Size(108, 14)
        Me.LabelLampsPerFixture.TabIndex = 6
        Me.LabelLampsPerFixture.Text = "Lamps per Fixture:"
        '
        'PanelLighting
        '
        Me.PanelLighting.AutoSize = True
        Me.PanelLighting.Controls.Add(Me.DropDownTreeControlLamp)
        Me.PanelLighting.Controls.Add(Me.DropDownTreeControlFixture)
        Me.PanelLighting.Controls.Add(Me.LabelLampsPerFixture)
        Me.PanelLighting.Controls.Add(Me.NumericTextBoxLampsPerFixture)
        Me.PanelLighting.Controls.Add(Me.LabelLightingType)
        Me.PanelLighting.Controls.Add(Me.ComboBoxLightingType)
        Me.PanelLighting.Controls.Add(Me.LabelFixtureType)
        Me.PanelLighting.Controls.Add(Me.LabelLampType)
        Me.PanelLighting.Location = New System.Drawing.Point(3, 35)
        Me.PanelLighting.Name = "PanelLighting"
        Me.PanelLighting.Size = New System.Drawing.Size(426, 113)
        Me.PanelLighting.TabIndex = 0
        '
        'DropDownTreeControlLamp
        '
        Me.DropDownTreeControlLamp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DropDownTreeControlLamp.BackColor = System.Drawing.Color.White
        Me.DropDownTreeControlLamp.DockSide = AkWarmUI.DropDownControl.eDockSide.Left
        Me.DropDownTreeControlLamp.Location = New System.Drawing.Point(80, 59)
        Me.DropDownTreeControlLamp.Name = "DropDownTreeControlLamp"
        Me.DropDownTreeControlLamp.Size = New System.Drawing.Size(341, 22)
        Me.DropDownTreeControlLamp.TabIndex = 5
        Me.DropDownTreeControlLamp.Value = Nothing
        '
        'DropDownTreeControlFixture
        '
        Me.DropDownTreeControlFixture.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DropDownTreeControlFixture.BackColor = System.Drawing.Color.White
        Me.DropDownTreeControlFixture.DockSide = AkWarmUI.DropDownControl.eDockSide.Left
        Me.DropDownTreeControlFixture.Location = New System.Drawing.Point(89, 31)
        Me.DropDownTreeControlFixture.Name = "DropDownTreeControlFixture"
        Me.DropDownTreeControlFixture.Size = New System.Drawing.Size(333, 22)
        Me.DropDownTreeControlFixture.TabIndex = 3
        Me.DropDownTreeControlFixture.Value = Nothing
        '
        'LightingControlControlManualSwitching
        '
        Me.LightingControlControlManualSwitching.AutoSize = True
        Me.LightingControlControlManualSwitching.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LightingControlControlManualSwitching.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LightingControlControlManualSwitching.Location = New System.Drawing.Point(4, 3)
        Me.LightingControlControlManualSwitching.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LightingControlControlManualSwitching.Name = "LightingControlControlManualSwitching"
        Me.LightingControlControlManualSwitching.Size = New System.Drawing.Size(424, 112)
        Me.LightingControlControlManualSwitching.TabIndex = 0
        Me.LightingControlControlManualSwitching.Value = Nothing
        '
        'LightingControlControlOccupancySensor
        '
        Me.LightingControlControlOccupancySensor.AutoSize = True
        Me.LightingControlControlOccupancySensor.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LightingControlControlOccupancySensor.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LightingControlControlOccupancySensor.Location = New System.Drawing.Point(4, 121)
        Me.LightingControlControlOccupancySensor.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LightingControlControlOccupancySensor.Name = "LightingControlControlOccupancySensor"
        Me.LightingControlControlOccupancySensor.Size = New System.Drawing.Size(424, 112)
        Me.LightingControlControlOccupancySensor.TabIndex = 1
        Me.LightingControlControlOccupancySensor.Value = Nothing
        '
        'LightingControlControlPhotoswitch
        '
        Me.LightingControlControlPhotoswitch.AutoSize = True
        Me.LightingControlControlPhotoswitch.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LightingControlControlPhotoswitch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LightingControlControlPhotoswitch.Location = New System.Drawing.Point(4, 711)
        Me.LightingControlControlPhotoswitch.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LightingControlControlPhotoswitch.Name = "LightingControlControlPhotoswitch"
        Me.LightingControlControlPhotoswitch.Size = New System.Drawing.Size(424, 112)
        Me.LightingControlControlPhotoswitch.TabIndex = 6
        Me.LightingControlControlPhotoswitch.Value = Nothing
        '
        'LightingControlControlClockScheduler
        '
        Me.LightingControlControlClockScheduler.AutoSize = True
        Me.LightingControlControlClockScheduler.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LightingControlControlClockScheduler.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LightingControlControlClockScheduler.Location = New System.Drawing.Point(4, 593)
        Me.LightingControlControlClockScheduler.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LightingControlControlClockScheduler.Name = "LightingControlControlClockScheduler"
        Me.LightingControlControlClockScheduler.Size = New System.Drawing.Size(424, 112)
        Me.LightingControlControlClockScheduler.TabIndex = 5
        Me.LightingControlControlClockScheduler.Value = Nothing
        '
        'LightingControlControlMultiLevelSwitch
        '
        Me.LightingControlControlMultiLevelSwitch.AutoSize = True
        Me.LightingControlControlMultiLevelSwitch.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LightingControlControlMultiLevelSwitch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LightingControlControlMultiLevelSwitch.Location = New System.Drawing.Point(4, 475)
        Me.LightingControlControlMultiLevelSwitch.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LightingControlControlMultiLevelSwitch.Name = "LightingControlControlMultiLevelSwitch"
        Me.LightingControlControlMultiLevelSwitch.Size = New System.Drawing.Size(424, 112)
        Me.LightingControlControlMultiLevelSwitch.TabIndex = 4
        Me.LightingControlControlMultiLevelSwitch.Value = Nothing
        '
        'LightingControlControlManualDimmer
        '
        Me.LightingControlControlManualDimmer.AutoSize = True
        Me.LightingControlControlManualDimmer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LightingControlControlManualDimmer.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LightingControlControlManualDimmer.Location = New System.Drawing.Point(4, 357)
        Me.LightingControlControlManualDimmer.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LightingControlControlManualDimmer.Name = "LightingControlControlManualDimmer"
        Me.LightingControlControlManualDimmer.Size = New System.Drawing.Size(424, 112)
        Me.LightingControlControlManualDimmer.TabIndex = 3
        Me.LightingControlControlManualDimmer.Value = Nothing
        '
        'LightingControlControlDaylightSensor
        '
        Me.LightingControlControlDaylightSensor.AutoSize = True
        Me.LightingControlControlDaylightSensor.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LightingControlControlDaylightSensor.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LightingControlControlDaylightSensor.Location = New System.Drawing.Point(4, 239)
        Me.LightingControlControlDaylightSensor.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LightingControlControlDaylightSensor.Name = "LightingControlControlDaylightSensor"
        Me.LightingControlControlDaylightSensor.Size = New System.Drawing.Size(424, 112)
        Me.LightingControlControlDaylightSensor.TabIndex = 2
        Me.LightingControlControlDaylightSensor.Value = Nothing
        '
        'LightingLoadControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.DoubleBuffered = True
        Me.Name = "LightingLoadControl"
        Me.Size = New System.Drawing.Size(481, 682)
        Me.PanelUnitPowerConsumption.ResumeLayout(False)
        Me.PanelUnitPowerConsumption.PerformLayout()
        Me.GroupBoxUsageDetails.ResumeLayout(False)
        Me.GroupBoxUsageDetails.PerformLayout()
        Me.PanelTotalPowerConsumption.ResumeLayout(False)
        Me.PanelTotalPowerConsumption.PerformLayout()
        CType(Me.BindingToElectricalLoad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProviderElectricalLoad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlLoad.ResumeLayout(False)
        Me.TabPageExistingLoad.ResumeLayout(False)
        Me.PanelEquipmentType.ResumeLayout(False)
        Me.PanelEquipmentType.PerformLayout()
        Me.PanelNumUnits.ResumeLayout(False)
        Me.PanelNumUnits.PerformLayout()
        Me.FlowPanelControlDetails.ResumeLayout(False)
        CType(Me.BindingToAkWarmLoad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxPower.ResumeLayout(False)
        Me.GroupBoxPower.PerformLayout()
        Me.FlowPanelControlPower.ResumeLayout(False)
        Me.FlowPanelControlPower.PerformLayout()
        Me.GroupBoxControls.ResumeLayout(False)
        Me.GroupBoxControls.PerformLayout()
        Me.FlowPanelControlControls.ResumeLayout(False)
        Me.FlowPanelControlControls.PerformLayout()
        Me.GroupBoxBallast.ResumeLayout(False)
        Me.GroupBoxBallast.PerformLayout()
        Me.PanelLighting.ResumeLayout(False)
        Me.PanelLighting.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelLightingType As System.Windows.Forms.Label
    Friend WithEvents LabelFixtureType As System.Windows.Forms.Label
    Friend WithEvents LabelLampType As System.Windows.Forms.Label
    Friend WithEvents GroupBoxBallast As System.Windows.Forms.GroupBox
    Friend WithEvents LabelBallastOutputLevel As System.Windows.Forms.Label
    Friend WithEvents LabelBallastType As System.Windows.Forms.Label
    Friend WithEvents ComboBoxLightingType As System.Windows.Forms.ComboBox
    Friend WithEvents NumericTextBoxBallastsPerFixture As AkWarmUI.NumericTextBox
    Friend WithEvents ComboBoxBallastStartMethod As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxBallastOutputLevel As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxBallastType As System.Windows.Forms.ComboBox
    Friend WithEvents LabelBallastsPerFixture As System.Windows.Forms.Label
    Friend WithEvents LabelBallastStartMethod As System.Windows.Forms.Label
    Friend WithEvents NumericTextBoxLampsPerFixture As AkWarmUI.NumericTextBox
    Friend WithEvents LabelLampsPerFixture As System.Windows.Forms.Label
    Friend WithEvents PanelLighting As System.Windows.Forms.Panel
    Friend WithEvents DropDownTreeControlFixture As AkWarmUI.DropDownTreeControl
    Friend WithEvents DropDownTreeControlLamp As AkWarmUI.DropDownTreeControl
    Friend WithEvents LightingControlControlManualSwitching As AkWarmUI.LightingControlControl
    Friend WithEvents LightingControlControlOccupancySensor As AkWarmUI.LightingControlControl
    Friend WithEvents LightingControlControlDaylightSensor As AkWarmUI.LightingControlControl
    Friend WithEvents LightingControlControlManualDimmer As AkWarmUI.LightingControlControl
    Friend WithEvents LightingControlControlMultiLevelSwitch As AkWarmUI.LightingControlControl
    Friend WithEvents LightingControlControlClockScheduler As AkWarmUI.LightingControlControl
    Friend WithEvents LightingControlControlPhotoswitch As AkWarmUI.LightingControlControl

End Class
