<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElectricalHourlyLoadControl
    Inherits ElectricalLoadControl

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
        Me.LabelWatts = New System.Windows.Forms.Label()
        Me.NumericTextBoxWatts = New AkWarmUI.NumericTextBox()
        Me.LabelHighUse = New System.Windows.Forms.Label()
        Me.LabelLowUse = New System.Windows.Forms.Label()
        Me.LabelPctTime = New System.Windows.Forms.Label()
        Me.LabelPctPower = New System.Windows.Forms.Label()
        Me.GroupBoxUsageDetails = New System.Windows.Forms.GroupBox()
        Me.NumericTextBoxPctLoadLow = New AkWarmUI.NumericTextBox()
        Me.NumericTextBoxPctLoadHigh = New AkWarmUI.NumericTextBox()
        Me.NumericTextBoxPctOnLow = New AkWarmUI.NumericTextBox()
        Me.NumericTextBoxPctOnHigh = New AkWarmUI.NumericTextBox()
        Me.PanelUnitPowerConsumption = New System.Windows.Forms.Panel()
        Me.PanelTotalPowerConsumption = New System.Windows.Forms.Panel()
        Me.LabelTotalPowerConsumption = New System.Windows.Forms.Label()
        Me.NumericTextBoxTotalPowerConsumption = New AkWarmUI.NumericTextBox()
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
        Me.GroupBoxUsageDetails.SuspendLayout()
        Me.PanelUnitPowerConsumption.SuspendLayout()
        Me.PanelTotalPowerConsumption.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelDescription
        '
        Me.LabelDescription.TabIndex = 1
        '
        'ComboBoxLocation
        '
        Me.ComboBoxLocation.Size = New System.Drawing.Size(411, 22)
        Me.ComboBoxLocation.TabIndex = 4
        '
        'RichTextBoxNotes
        '
        Me.RichTextBoxNotes.Size = New System.Drawing.Size(431, 67)
        Me.RichTextBoxNotes.TabIndex = 0
        '
        'LabelSchedule
        '
        Me.LabelSchedule.TabIndex = 5
        '
        'LabelLocation
        '
        Me.LabelLocation.TabIndex = 3
        '
        'ScheduleChooserControlUsage
        '
        Me.ScheduleChooserControlUsage.TabIndex = 6
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.TabIndex = 2
        '
        'TabControlLoad
        '
        Me.TabControlLoad.TabIndex = 7
        '
        'LabelEquipmentType
        '
        Me.LabelEquipmentType.TabIndex = 0
        '
        'LabelNumberOfUnits
        '
        Me.LabelNumberOfUnits.TabIndex = 0
        '
        'NumericTextBoxNumUnits
        '
        Me.NumericTextBoxNumUnits.TabIndex = 1
        '
        'PanelEquipmentType
        '
        Me.PanelEquipmentType.Size = New System.Drawing.Size(425, 26)
        '
        'PanelNumUnits
        '
        Me.PanelNumUnits.Size = New System.Drawing.Size(425, 26)
        '
        'FlowPanelControlDetails
        '
        Me.FlowPanelControlDetails.Size = New System.Drawing.Size(443, 497)
        '
        'TextBoxEquipmentType
        '
        Me.TextBoxEquipmentType.Size = New System.Drawing.Size(326, 22)
        Me.TextBoxEquipmentType.TabIndex = 1
        '
        'GroupBoxPower
        '
        Me.GroupBoxPower.Location = New System.Drawing.Point(3, 115)
        Me.GroupBoxPower.Size = New System.Drawing.Size(437, 149)
        Me.GroupBoxPower.TabIndex = 1
        '
        'CheckBoxPowerSameAsExistin
        '
        Me.CheckBoxPowerSameAsExistin.Location = New System.Drawing.Point(296, 0)
        '
        'FlowPanelControlPower
        '
        Me.FlowPanelControlPower.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlowPanelControlPower.Controls.Add(Me.PanelUnitPowerConsumption)
        Me.FlowPanelControlPower.Controls.Add(Me.PanelTotalPowerConsumption)
        Me.FlowPanelControlPower.Size = New System.Drawing.Size(431, 128)
        Me.FlowPanelControlPower.Controls.SetChildIndex(Me.PanelTotalPowerConsumption, 0)
        Me.FlowPanelControlPower.Controls.SetChildIndex(Me.PanelUnitPowerConsumption, 0)
        Me.FlowPanelControlPower.Controls.SetChildIndex(Me.PanelNumUnits, 0)
        Me.FlowPanelControlPower.Controls.SetChildIndex(Me.PanelEquipmentType, 0)
        '
        'GroupBoxControls
        '
        Me.GroupBoxControls.Location = New System.Drawing.Point(3, 270)
        Me.GroupBoxControls.Size = New System.Drawing.Size(437, 130)
        Me.GroupBoxControls.TabIndex = 2
        '
        'FlowPanelControlControls
        '
        Me.FlowPanelControlControls.Controls.Add(Me.GroupBoxUsageDetails)
        Me.FlowPanelControlControls.Size = New System.Drawing.Size(431, 109)
        '
        'CheckBoxControlsSameAsExisting
        '
        Me.CheckBoxControlsSameAsExisting.Location = New System.Drawing.Point(296, 0)
        '
        'GroupBoxRetrofitCosts
        '
        Me.GroupBoxRetrofitCosts.Size = New System.Drawing.Size(437, 106)
        Me.GroupBoxRetrofitCosts.TabIndex = 0
        '
        'LabelWatts
        '
        Me.LabelWatts.AutoSize = True
        Me.LabelWatts.Location = New System.Drawing.Point(0, 4)
        Me.LabelWatts.Name = "LabelWatts"
        Me.LabelWatts.Size = New System.Drawing.Size(220, 14)
        Me.LabelWatts.TabIndex = 0
        Me.LabelWatts.Text = "Power Consumption per Unit (Watts): "
        '
        'NumericTextBoxWatts
        '
        Me.NumericTextBoxWatts.AllowDecimal = True
        Me.NumericTextBoxWatts.AllowNegative = False
        Me.NumericTextBoxWatts.FormatString = "#,##0.#"
        Me.NumericTextBoxWatts.Location = New System.Drawing.Point(232, 1)
        Me.NumericTextBoxWatts.Name = "NumericTextBoxWatts"
        Me.NumericTextBoxWatts.Size = New System.Drawing.Size(111, 22)
        Me.NumericTextBoxWatts.TabIndex = 1
        Me.NumericTextBoxWatts.Text = "0"
        Me.NumericTextBoxWatts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxWatts.Value = 0
        '
        'LabelHighUse
        '
        Me.LabelHighUse.AutoSize = True
        Me.LabelHighUse.Location = New System.Drawing.Point(6, 46)
        Me.LabelHighUse.Name = "LabelHighUse"
        Me.LabelHighUse.Size = New System.Drawing.Size(102, 14)
        Me.LabelHighUse.TabIndex = 2
        Me.LabelHighUse.Text = "High Use Periods:"
        '
        'LabelLowUse
        '
        Me.LabelLowUse.AutoSize = True
        Me.LabelLowUse.Location = New System.Drawing.Point(6, 78)
        Me.LabelLowUse.Name = "LabelLowUse"
        Me.LabelLowUse.Size = New System.Drawing.Size(101, 14)
        Me.LabelLowUse.TabIndex = 5
        Me.LabelLowUse.Text = "Low Use Periods:"
        '
        'LabelPctTime
        '
        Me.LabelPctTime.AutoSize = True
        Me.LabelPctTime.Location = New System.Drawing.Point(133, 22)
        Me.LabelPctTime.Name = "LabelPctTime"
        Me.LabelPctTime.Size = New System.Drawing.Size(70, 14)
        Me.LabelPctTime.TabIndex = 0
        Me.LabelPctTime.Text = "% Time On"
        '
        'LabelPctPower
        '
        Me.LabelPctPower.AutoSize = True
        Me.LabelPctPower.Location = New System.Drawing.Point(238, 22)
        Me.LabelPctPower.Name = "LabelPctPower"
        Me.LabelPctPower.Size = New System.Drawing.Size(102, 14)
        Me.LabelPctPower.TabIndex = 1
        Me.LabelPctPower.Text = "% of Max. Power"
        '
        'GroupBoxUsageDetails
        '
        Me.GroupBoxUsageDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxUsageDetails.Controls.Add(Me.NumericTextBoxPctLoadLow)
        Me.GroupBoxUsageDetails.Controls.Add(Me.NumericTextBoxPctLoadHigh)
        Me.GroupBoxUsageDetails.Controls.Add(Me.NumericTextBoxPctOnLow)
        Me.GroupBoxUsageDetails.Controls.Add(Me.NumericTextBoxPctOnHigh)
        Me.GroupBoxUsageDetails.Controls.Add(Me.LabelHighUse)
        Me.GroupBoxUsageDetails.Controls.Add(Me.LabelPctPower)
        Me.GroupBoxUsageDetails.Controls.Add(Me.LabelLowUse)
        Me.GroupBoxUsageDetails.Controls.Add(Me.LabelPctTime)
        Me.GroupBoxUsageDetails.Location = New System.Drawing.Point(3, 3)
        Me.GroupBoxUsageDetails.Name = "GroupBoxUsageDetails"
        Me.GroupBoxUsageDetails.Size = New System.Drawing.Size(425, 103)
        Me.GroupBoxUsageDetails.TabIndex = 0
        Me.GroupBoxUsageDetails.TabStop = False
        Me.GroupBoxUsageDetails.Text = "Usage Details"
        Me.GroupBoxUsageDetails.Visible = False
        '
        'NumericTextBoxPctLoadLow
        '
        Me.NumericTextBoxPctLoadLow.AllowDecimal = True
        Me.NumericTextBoxPctLoadLow.AllowNegative = False
        Me.NumericTextBoxPctLoadLow.FormatString = "0 '%'"
        Me.NumericTextBoxPctLoadLow.Location = New System.Drawing.Point(256, 75)
        Me.NumericTextBoxPctLoadLow.Name = "NumericTextBoxPctLoadLow"
        Me.NumericTextBoxPctLoadLow.Size = New System.Drawing.Size(68, 22)
        Me.NumericTextBoxPctLoadLow.TabIndex = 7
        Me.NumericTextBoxPctLoadLow.Text = "0 %"
        Me.NumericTextBoxPctLoadLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxPctLoadLow.Value = 0
        '
        'NumericTextBoxPctLoadHigh
        '
        Me.NumericTextBoxPctLoadHigh.AllowDecimal = True
        Me.NumericTextBoxPctLoadHigh.AllowNegative = False
        Me.NumericTextBoxPctLoadHigh.FormatString = "0 '%'"
        Me.NumericTextBoxPctLoadHigh.Location = New System.Drawing.Point(256, 43)
        Me.NumericTextBoxPctLoadHigh.Name = "NumericTextBoxPctLoadHigh"
        Me.NumericTextBoxPctLoadHigh.Size = New System.Drawing.Size(68, 22)
        Me.NumericTextBoxPctLoadHigh.TabIndex = 4
        Me.NumericTextBoxPctLoadHigh.Text = "0 %"
        Me.NumericTextBoxPctLoadHigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxPctLoadHigh.Value = 0
        '
        'NumericTextBoxPctOnLow
        '
        Me.NumericTextBoxPctOnLow.AllowDecimal = True
        Me.NumericTextBoxPctOnLow.AllowNegative = False
        Me.NumericTextBoxPctOnLow.FormatString = "0 '%'"
        Me.NumericTextBoxPctOnLow.Location = New System.Drawing.Point(136, 75)
        Me.NumericTextBoxPctOnLow.Name = "NumericTextBoxPctOnLow"
        Me.NumericTextBoxPctOnLow.Size = New System.Drawing.Size(68, 22)
        Me.NumericTextBoxPctOnLow.TabIndex = 6
        Me.NumericTextBoxPctOnLow.Text = "0 %"
        Me.NumericTextBoxPctOnLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxPctOnLow.Value = 0
        '
        'NumericTextBoxPctOnHigh
        '
        Me.NumericTextBoxPctOnHigh.AllowDecimal = True
        Me.NumericTextBoxPctOnHigh.AllowNegative = False
        Me.NumericTextBoxPctOnHigh.FormatString = "0 '%'"
        Me.NumericTextBoxPctOnHigh.Location = New System.Drawing.Point(136, 43)
        Me.NumericTextBoxPctOnHigh.Name = "NumericTextBoxPctOnHigh"
        Me.NumericTextBoxPctOnHigh.Size = New System.Drawing.Size(68, 22)
        Me.NumericTextBoxPctOnHigh.TabIndex = 3
        Me.NumericTextBoxPctOnHigh.Text = "0 %"
        Me.NumericTextBoxPctOnHigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxPctOnHigh.Value = 0
        '
        'PanelUnitPowerConsumption
        '
        Me.PanelUnitPowerConsumption.AutoSize = True
        Me.PanelUnitPowerConsumption.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelUnitPowerConsumption.Controls.Add(Me.LabelWatts)
        Me.PanelUnitPowerConsumption.Controls.Add(Me.NumericTextBoxWatts)
        Me.PanelUnitPowerConsumption.Location = New System.Drawing.Point(3, 67)
        Me.PanelUnitPowerConsumption.Name = "PanelUnitPowerConsumption"
        Me.PanelUnitPowerConsumption.Size = New System.Drawing.Size(425, 26)
        Me.PanelUnitPowerConsumption.TabIndex = 15
        '
        'PanelTotalPowerConsumption
        '
        Me.PanelTotalPowerConsumption.AutoSize = True
        Me.PanelTotalPowerConsumption.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelTotalPowerConsumption.Controls.Add(Me.LabelTotalPowerConsumption)
        Me.PanelTotalPowerConsumption.Controls.Add(Me.NumericTextBoxTotalPowerConsumption)
        Me.PanelTotalPowerConsumption.Location = New System.Drawing.Point(3, 99)
        Me.PanelTotalPowerConsumption.Name = "PanelTotalPowerConsumption"
        Me.PanelTotalPowerConsumption.Size = New System.Drawing.Size(425, 26)
        Me.PanelTotalPowerConsumption.TabIndex = 16
        '
        'LabelTotalPowerConsumption
        '
        Me.LabelTotalPowerConsumption.AutoSize = True
        Me.LabelTotalPowerConsumption.Location = New System.Drawing.Point(0, 4)
        Me.LabelTotalPowerConsumption.Name = "LabelTotalPowerConsumption"
        Me.LabelTotalPowerConsumption.Size = New System.Drawing.Size(204, 14)
        Me.LabelTotalPowerConsumption.TabIndex = 0
        Me.LabelTotalPowerConsumption.Text = "Total Power Consumption (Watts): "
        '
        'NumericTextBoxTotalPowerConsumption
        '
        Me.NumericTextBoxTotalPowerConsumption.AllowDecimal = True
        Me.NumericTextBoxTotalPowerConsumption.AllowNegative = False
        Me.NumericTextBoxTotalPowerConsumption.Enabled = False
        Me.NumericTextBoxTotalPowerConsumption.FormatString = "#,##0.#"
        Me.NumericTextBoxTotalPowerConsumption.Location = New System.Drawing.Point(232, 1)
        Me.NumericTextBoxTotalPowerConsumption.Name = "NumericTextBoxTotalPowerConsumption"
        Me.NumericTextBoxTotalPowerConsumption.Size = New System.Drawing.Size(111, 22)
        Me.NumericTextBoxTotalPowerConsumption.TabIndex = 1
        Me.NumericTextBoxTotalPowerConsumption.Text = "0"
        Me.NumericTextBoxTotalPowerConsumption.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxTotalPowerConsumption.Value = 0
        '
        'ElectricalHourlyLoadControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.Name = "ElectricalHourlyLoadControl"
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
        Me.GroupBoxUsageDetails.ResumeLayout(False)
        Me.GroupBoxUsageDetails.PerformLayout()
        Me.PanelUnitPowerConsumption.ResumeLayout(False)
        Me.PanelUnitPowerConsumption.PerformLayout()
        Me.PanelTotalPowerConsumption.ResumeLayout(False)
        Me.PanelTotalPowerConsumption.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Protected Friend WithEvents LabelHighUse As Label
    Protected Friend WithEvents LabelLowUse As Label
    Protected Friend WithEvents LabelPctTime As Label
    Protected Friend WithEvents LabelPctPower As Label
    Protected Friend WithEvents NumericTextBoxPctOnLow As NumericTextBox
    Protected Friend WithEvents NumericTextBoxPctOnHigh As NumericTextBox
    Protected Friend WithEvents NumericTextBoxPctLoadLow As NumericTextBox
    Protected Friend WithEvents NumericTextBoxPctLoadHigh As NumericTextBox
    Protected Friend WithEvents NumericTextBoxWatts As NumericTextBox
    Protected Friend WithEvents PanelUnitPowerConsumption As Panel
    Protected Friend WithEvents LabelWatts As Label
    Protected Friend WithEvents GroupBoxUsageDetails As GroupBox
    Protected Friend WithEvents PanelTotalPowerConsumption As Panel
    Protected Friend WithEvents LabelTotalPowerConsumption As Label
    Protected Friend WithEvents NumericTextBoxTotalPowerConsumption As NumericTextBox
End Class
