<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LightOrApplianceConsumptionControl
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
        Me.GroupBoxConsumption = New System.Windows.Forms.GroupBox()
        Me.PanelConsumptionInputs = New System.Windows.Forms.Panel()
        Me.PanelConsumptionEntryType = New System.Windows.Forms.Panel()
        Me.RadioButtonPerUseEntry = New System.Windows.Forms.RadioButton()
        Me.RadioButtonHourlyEntry = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAnnualEntry = New System.Windows.Forms.RadioButton()
        Me.GroupBoxConsumption.SuspendLayout()
        Me.PanelConsumptionEntryType.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxConsumption
        '
        Me.GroupBoxConsumption.Controls.Add(Me.PanelConsumptionInputs)
        Me.GroupBoxConsumption.Controls.Add(Me.PanelConsumptionEntryType)
        Me.GroupBoxConsumption.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxConsumption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxConsumption.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxConsumption.Name = "GroupBoxConsumption"
        Me.GroupBoxConsumption.Size = New System.Drawing.Size(385, 280)
        Me.GroupBoxConsumption.TabIndex = 0
        Me.GroupBoxConsumption.TabStop = False
        Me.GroupBoxConsumption.Text = "Consumption"
        '
        'PanelConsumptionInputs
        '
        Me.PanelConsumptionInputs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelConsumptionInputs.Location = New System.Drawing.Point(7, 58)
        Me.PanelConsumptionInputs.Name = "PanelConsumptionInputs"
        Me.PanelConsumptionInputs.Size = New System.Drawing.Size(371, 215)
        Me.PanelConsumptionInputs.TabIndex = 1
        '
        'PanelConsumptionEntryType
        '
        Me.PanelConsumptionEntryType.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PanelConsumptionEntryType.AutoSize = True
        Me.PanelConsumptionEntryType.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelConsumptionEntryType.Controls.Add(Me.RadioButtonPerUseEntry)
        Me.PanelConsumptionEntryType.Controls.Add(Me.RadioButtonHourlyEntry)
        Me.PanelConsumptionEntryType.Controls.Add(Me.RadioButtonAnnualEntry)
        Me.PanelConsumptionEntryType.Location = New System.Drawing.Point(62, 24)
        Me.PanelConsumptionEntryType.Name = "PanelConsumptionEntryType"
        Me.PanelConsumptionEntryType.Size = New System.Drawing.Size(275, 24)
        Me.PanelConsumptionEntryType.TabIndex = 0
        '
        'RadioButtonPerUseEntry
        '
        Me.RadioButtonPerUseEntry.AutoSize = True
        Me.RadioButtonPerUseEntry.Location = New System.Drawing.Point(205, 3)
        Me.RadioButtonPerUseEntry.Name = "RadioButtonPerUseEntry"
        Me.RadioButtonPerUseEntry.Size = New System.Drawing.Size(67, 18)
        Me.RadioButtonPerUseEntry.TabIndex = 2
        Me.RadioButtonPerUseEntry.Text = "Per Use"
        Me.RadioButtonPerUseEntry.UseVisualStyleBackColor = True
        '
        'RadioButtonHourlyEntry
        '
        Me.RadioButtonHourlyEntry.AutoSize = True
        Me.RadioButtonHourlyEntry.Location = New System.Drawing.Point(128, 3)
        Me.RadioButtonHourlyEntry.Name = "RadioButtonHourlyEntry"
        Me.RadioButtonHourlyEntry.Size = New System.Drawing.Size(59, 18)
        Me.RadioButtonHourlyEntry.TabIndex = 1
        Me.RadioButtonHourlyEntry.Text = "Hourly"
        Me.RadioButtonHourlyEntry.UseVisualStyleBackColor = True
        '
        'RadioButtonAnnualEntry
        '
        Me.RadioButtonAnnualEntry.AutoSize = True
        Me.RadioButtonAnnualEntry.Checked = True
        Me.RadioButtonAnnualEntry.Location = New System.Drawing.Point(3, 3)
        Me.RadioButtonAnnualEntry.Name = "RadioButtonAnnualEntry"
        Me.RadioButtonAnnualEntry.Size = New System.Drawing.Size(107, 18)
        Me.RadioButtonAnnualEntry.TabIndex = 0
        Me.RadioButtonAnnualEntry.TabStop = True
        Me.RadioButtonAnnualEntry.Text = "By Time Period"
        Me.RadioButtonAnnualEntry.UseVisualStyleBackColor = True
        '
        'LightOrApplianceConsumptionControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.GroupBoxConsumption)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(260, 157)
        Me.Name = "LightOrApplianceConsumptionControl"
        Me.Size = New System.Drawing.Size(385, 280)
        Me.GroupBoxConsumption.ResumeLayout(False)
        Me.GroupBoxConsumption.PerformLayout()
        Me.PanelConsumptionEntryType.ResumeLayout(False)
        Me.PanelConsumptionEntryType.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxConsumption As System.Windows.Forms.GroupBox
    Friend WithEvents PanelConsumptionEntryType As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonHourlyEntry As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonAnnualEntry As System.Windows.Forms.RadioButton
    Friend WithEvents PanelConsumptionInputs As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonPerUseEntry As System.Windows.Forms.RadioButton

End Class
