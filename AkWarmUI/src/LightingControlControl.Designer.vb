<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LightingControlControl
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
        Me.GroupBoxControlType = New System.Windows.Forms.GroupBox()
        Me.FlowPanelControlSavings = New AkWarmUI.FlowPanelControl()
        Me.PanelLabels = New System.Windows.Forms.Panel()
        Me.LabelHighUsePeriods = New System.Windows.Forms.Label()
        Me.LabelLowUsePeriods = New System.Windows.Forms.Label()
        Me.PanelLoad = New System.Windows.Forms.Panel()
        Me.NumericTextBoxHighUsePctLoadReduction = New AkWarmUI.NumericTextBox()
        Me.NumericTextBoxLowUsePctLoadReduction = New AkWarmUI.NumericTextBox()
        Me.LabelReducesLoadBy = New System.Windows.Forms.Label()
        Me.PanelTime = New System.Windows.Forms.Panel()
        Me.NumericTextBoxLowUsePctTimeReduction = New AkWarmUI.NumericTextBox()
        Me.NumericTextBoxHighUsePctTimeReduction = New AkWarmUI.NumericTextBox()
        Me.LabelReducesTimeOnBy = New System.Windows.Forms.Label()
        Me.CheckBoxIsUsed = New System.Windows.Forms.CheckBox()
        Me.GroupBoxControlType.SuspendLayout()
        Me.FlowPanelControlSavings.SuspendLayout()
        Me.PanelLabels.SuspendLayout()
        Me.PanelLoad.SuspendLayout()
        Me.PanelTime.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxControlType
        '
        Me.GroupBoxControlType.AutoSize = True
        Me.GroupBoxControlType.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBoxControlType.Controls.Add(Me.FlowPanelControlSavings)
        Me.GroupBoxControlType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxControlType.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxControlType.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBoxControlType.Name = "GroupBoxControlType"
        Me.GroupBoxControlType.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxControlType.Size = New System.Drawing.Size(348, 112)
        Me.GroupBoxControlType.TabIndex = 0
        Me.GroupBoxControlType.TabStop = False
        Me.GroupBoxControlType.Text = "Control Type"
        '
        'FlowPanelControlSavings
        '
        Me.FlowPanelControlSavings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowPanelControlSavings.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlowPanelControlSavings.Controls.Add(Me.PanelLabels)
        Me.FlowPanelControlSavings.Controls.Add(Me.PanelLoad)
        Me.FlowPanelControlSavings.Controls.Add(Me.PanelTime)
        Me.FlowPanelControlSavings.Location = New System.Drawing.Point(5, 21)
        Me.FlowPanelControlSavings.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowPanelControlSavings.MinimumSize = New System.Drawing.Size(20, 20)
        Me.FlowPanelControlSavings.Name = "FlowPanelControlSavings"
        Me.FlowPanelControlSavings.Size = New System.Drawing.Size(336, 76)
        Me.FlowPanelControlSavings.TabIndex = 12
        '
        'PanelLabels
        '
        Me.PanelLabels.AutoSize = True
        Me.PanelLabels.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelLabels.Controls.Add(Me.LabelHighUsePeriods)
        Me.PanelLabels.Controls.Add(Me.LabelLowUsePeriods)
        Me.PanelLabels.Location = New System.Drawing.Point(0, 0)
        Me.PanelLabels.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelLabels.Name = "PanelLabels"
        Me.PanelLabels.Size = New System.Drawing.Size(336, 20)
        Me.PanelLabels.TabIndex = 11
        '
        'LabelHighUsePeriods
        '
        Me.LabelHighUsePeriods.AutoSize = True
        Me.LabelHighUsePeriods.Location = New System.Drawing.Point(146, 5)
        Me.LabelHighUsePeriods.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelHighUsePeriods.Name = "LabelHighUsePeriods"
        Me.LabelHighUsePeriods.Size = New System.Drawing.Size(55, 14)
        Me.LabelHighUsePeriods.TabIndex = 7
        Me.LabelHighUsePeriods.Text = "High-Use"
        Me.LabelHighUsePeriods.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelLowUsePeriods
        '
        Me.LabelLowUsePeriods.AutoSize = True
        Me.LabelLowUsePeriods.Location = New System.Drawing.Point(231, 5)
        Me.LabelLowUsePeriods.Margin = New System.Windows.Forms.Padding(1)
        Me.LabelLowUsePeriods.Name = "LabelLowUsePeriods"
        Me.LabelLowUsePeriods.Size = New System.Drawing.Size(54, 14)
        Me.LabelLowUsePeriods.TabIndex = 8
        Me.LabelLowUsePeriods.Text = "Low-Use"
        Me.LabelLowUsePeriods.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PanelLoad
        '
        Me.PanelLoad.AutoSize = True
        Me.PanelLoad.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelLoad.Controls.Add(Me.NumericTextBoxHighUsePctLoadReduction)
        Me.PanelLoad.Controls.Add(Me.NumericTextBoxLowUsePctLoadReduction)
        Me.PanelLoad.Controls.Add(Me.LabelReducesLoadBy)
        Me.PanelLoad.Location = New System.Drawing.Point(0, 20)
        Me.PanelLoad.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelLoad.Name = "PanelLoad"
        Me.PanelLoad.Size = New System.Drawing.Size(336, 28)
        Me.PanelLoad.TabIndex = 9
        '
        'NumericTextBoxHighUsePctLoadReduction
        '
        Me.NumericTextBoxHighUsePctLoadReduction.AllowDecimal = False
        Me.NumericTextBoxHighUsePctLoadReduction.AllowNegative = False
        Me.NumericTextBoxHighUsePctLoadReduction.FormatString = "0'%'"
        Me.NumericTextBoxHighUsePctLoadReduction.Location = New System.Drawing.Point(152, 3)
        Me.NumericTextBoxHighUsePctLoadReduction.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.NumericTextBoxHighUsePctLoadReduction.Name = "NumericTextBoxHighUsePctLoadReduction"
        Me.NumericTextBoxHighUsePctLoadReduction.Size = New System.Drawing.Size(47, 22)
        Me.NumericTextBoxHighUsePctLoadReduction.TabIndex = 2
        Me.NumericTextBoxHighUsePctLoadReduction.Text = "0%"
        Me.NumericTextBoxHighUsePctLoadReduction.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxHighUsePctLoadReduction.Value = 0
        '
        'NumericTextBoxLowUsePctLoadReduction
        '
        Me.NumericTextBoxLowUsePctLoadReduction.AllowDecimal = False
        Me.NumericTextBoxLowUsePctLoadReduction.AllowNegative = False
        Me.NumericTextBoxLowUsePctLoadReduction.FormatString = "0'%'"
        Me.NumericTextBoxLowUsePctLoadReduction.Location = New System.Drawing.Point(236, 3)
        Me.NumericTextBoxLowUsePctLoadReduction.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.NumericTextBoxLowUsePctLoadReduction.Name = "NumericTextBoxLowUsePctLoadReduction"
        Me.NumericTextBoxLowUsePctLoadReduction.Size = New System.Drawing.Size(47, 22)
        Me.NumericTextBoxLowUsePctLoadReduction.TabIndex = 4
        Me.NumericTextBoxLowUsePctLoadReduction.Text = "0%"
        Me.NumericTextBoxLowUsePctLoadReduction.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxLowUsePctLoadReduction.Value = 0
        '
        'LabelReducesLoadBy
        '
        Me.LabelReducesLoadBy.AutoSize = True
        Me.LabelReducesLoadBy.Location = New System.Drawing.Point(3, 6)
        Me.LabelReducesLoadBy.Name = "LabelReducesLoadBy"
        Me.LabelReducesLoadBy.Size = New System.Drawing.Size(100, 14)
        Me.LabelReducesLoadBy.TabIndex = 5
        Me.LabelReducesLoadBy.Text = "Reduces load by:"
        '
        'PanelTime
        '
        Me.PanelTime.AutoSize = True
        Me.PanelTime.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelTime.Controls.Add(Me.NumericTextBoxLowUsePctTimeReduction)
        Me.PanelTime.Controls.Add(Me.NumericTextBoxHighUsePctTimeReduction)
        Me.PanelTime.Controls.Add(Me.LabelReducesTimeOnBy)
        Me.PanelTime.Location = New System.Drawing.Point(0, 48)
        Me.PanelTime.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelTime.Name = "PanelTime"
        Me.PanelTime.Size = New System.Drawing.Size(336, 28)
        Me.PanelTime.TabIndex = 10
        '
        'NumericTextBoxLowUsePctTimeReduction
        '
        Me.NumericTextBoxLowUsePctTimeReduction.AllowDecimal = False
        Me.NumericTextBoxLowUsePctTimeReduction.AllowNegative = False
        Me.NumericTextBoxLowUsePctTimeReduction.FormatString = "0'%'"
        Me.NumericTextBoxLowUsePctTimeReduction.Location = New System.Drawing.Point(236, 3)
        Me.NumericTextBoxLowUsePctTimeReduction.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.NumericTextBoxLowUsePctTimeReduction.Name = "NumericTextBoxLowUsePctTimeReduction"
        Me.NumericTextBoxLowUsePctTimeReduction.Size = New System.Drawing.Size(47, 22)
        Me.NumericTextBoxLowUsePctTimeReduction.TabIndex = 3
        Me.NumericTextBoxLowUsePctTimeReduction.Text = "0%"
        Me.NumericTextBoxLowUsePctTimeReduction.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxLowUsePctTimeReduction.Value = 0
        '
        'NumericTextBoxHighUsePctTimeReduction
        '
        Me.NumericTextBoxHighUsePctTimeReduction.AllowDecimal = False
        Me.NumericTextBoxHighUsePctTimeReduction.AllowNegative = False
        Me.NumericTextBoxHighUsePctTimeReduction.FormatString = "0'%'"
        Me.NumericTextBoxHighUsePctTimeReduction.Location = New System.Drawing.Point(152, 3)
        Me.NumericTextBoxHighUsePctTimeReduction.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.NumericTextBoxHighUsePctTimeReduction.Name = "NumericTextBoxHighUsePctTimeReduction"
        Me.NumericTextBoxHighUsePctTimeReduction.Size = New System.Drawing.Size(47, 22)
        Me.NumericTextBoxHighUsePctTimeReduction.TabIndex = 1
        Me.NumericTextBoxHighUsePctTimeReduction.Text = "0%"
        Me.NumericTextBoxHighUsePctTimeReduction.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxHighUsePctTimeReduction.Value = 0
        '
        'LabelReducesTimeOnBy
        '
        Me.LabelReducesTimeOnBy.AutoSize = True
        Me.LabelReducesTimeOnBy.Location = New System.Drawing.Point(3, 6)
        Me.LabelReducesTimeOnBy.Name = "LabelReducesTimeOnBy"
        Me.LabelReducesTimeOnBy.Size = New System.Drawing.Size(120, 14)
        Me.LabelReducesTimeOnBy.TabIndex = 6
        Me.LabelReducesTimeOnBy.Text = "Reduces time on by:"
        '
        'CheckBoxIsUsed
        '
        Me.CheckBoxIsUsed.AutoSize = True
        Me.CheckBoxIsUsed.Location = New System.Drawing.Point(275, 0)
        Me.CheckBoxIsUsed.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CheckBoxIsUsed.Name = "CheckBoxIsUsed"
        Me.CheckBoxIsUsed.Size = New System.Drawing.Size(66, 18)
        Me.CheckBoxIsUsed.TabIndex = 0
        Me.CheckBoxIsUsed.Text = "Is Used"
        Me.CheckBoxIsUsed.UseVisualStyleBackColor = True
        '
        'LightingControlControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.CheckBoxIsUsed)
        Me.Controls.Add(Me.GroupBoxControlType)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "LightingControlControl"
        Me.Size = New System.Drawing.Size(348, 112)
        Me.GroupBoxControlType.ResumeLayout(False)
        Me.FlowPanelControlSavings.ResumeLayout(False)
        Me.FlowPanelControlSavings.PerformLayout()
        Me.PanelLabels.ResumeLayout(False)
        Me.PanelLabels.PerformLayout()
        Me.PanelLoad.ResumeLayout(False)
        Me.PanelLoad.PerformLayout()
        Me.PanelTime.ResumeLayout(False)
        Me.PanelTime.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBoxControlType As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxIsUsed As System.Windows.Forms.CheckBox
    Friend WithEvents NumericTextBoxHighUsePctTimeReduction As NumericTextBox
    Friend WithEvents NumericTextBoxLowUsePctLoadReduction As NumericTextBox
    Friend WithEvents NumericTextBoxLowUsePctTimeReduction As NumericTextBox
    Friend WithEvents NumericTextBoxHighUsePctLoadReduction As NumericTextBox
    Friend WithEvents LabelReducesTimeOnBy As Label
    Friend WithEvents LabelReducesLoadBy As Label
    Friend WithEvents PanelTime As Panel
    Friend WithEvents PanelLoad As Panel
    Friend WithEvents LabelLowUsePeriods As Label
    Friend WithEvents LabelHighUsePeriods As Label
    Friend WithEvents FlowPanelControlSavings As FlowPanelControl
    Friend WithEvents PanelLabels As Panel
End Class
