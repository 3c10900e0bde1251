<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScheduleDaysControl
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
        Me.components = New System.ComponentModel.Container()
        Me.CheckBoxMonday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTuesday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWednesday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThursday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFriday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSaturday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSunday = New System.Windows.Forms.CheckBox()
        Me.LabelHighUseTimes = New System.Windows.Forms.Label()
        Me.BindingSourceDays = New System.Windows.Forms.BindingSource(Me.components)
        Me.CheckBoxSelector = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanelTimes = New System.Windows.Forms.FlowLayoutPanel()
        CType(Me.BindingSourceDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckBoxMonday
        '
        Me.CheckBoxMonday.AutoSize = True
        Me.CheckBoxMonday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CheckBoxMonday.Location = New System.Drawing.Point(19, 3)
        Me.CheckBoxMonday.Name = "CheckBoxMonday"
        Me.CheckBoxMonday.Size = New System.Drawing.Size(32, 31)
        Me.CheckBoxMonday.TabIndex = 0
        Me.CheckBoxMonday.Text = "Mon"
        Me.CheckBoxMonday.UseVisualStyleBackColor = True
        '
        'CheckBoxTuesday
        '
        Me.CheckBoxTuesday.AutoSize = True
        Me.CheckBoxTuesday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CheckBoxTuesday.Location = New System.Drawing.Point(58, 3)
        Me.CheckBoxTuesday.Name = "CheckBoxTuesday"
        Me.CheckBoxTuesday.Size = New System.Drawing.Size(30, 31)
        Me.CheckBoxTuesday.TabIndex = 1
        Me.CheckBoxTuesday.Text = "Tue"
        Me.CheckBoxTuesday.UseVisualStyleBackColor = True
        '
        'CheckBoxWednesday
        '
        Me.CheckBoxWednesday.AutoSize = True
        Me.CheckBoxWednesday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CheckBoxWednesday.Location = New System.Drawing.Point(95, 3)
        Me.CheckBoxWednesday.Name = "CheckBoxWednesday"
        Me.CheckBoxWednesday.Size = New System.Drawing.Size(34, 31)
        Me.CheckBoxWednesday.TabIndex = 2
        Me.CheckBoxWednesday.Text = "Wed"
        Me.CheckBoxWednesday.UseVisualStyleBackColor = True
        '
        'CheckBoxThursday
        '
        Me.CheckBoxThursday.AutoSize = True
        Me.CheckBoxThursday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CheckBoxThursday.Location = New System.Drawing.Point(136, 3)
        Me.CheckBoxThursday.Name = "CheckBoxThursday"
        Me.CheckBoxThursday.Size = New System.Drawing.Size(30, 31)
        Me.CheckBoxThursday.TabIndex = 3
        Me.CheckBoxThursday.Text = "Thu"
        Me.CheckBoxThursday.UseVisualStyleBackColor = True
        '
        'CheckBoxFriday
        '
        Me.CheckBoxFriday.AutoSize = True
        Me.CheckBoxFriday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CheckBoxFriday.Location = New System.Drawing.Point(173, 3)
        Me.CheckBoxFriday.Name = "CheckBoxFriday"
        Me.CheckBoxFriday.Size = New System.Drawing.Size(22, 31)
        Me.CheckBoxFriday.TabIndex = 4
        Me.CheckBoxFriday.Text = "Fri"
        Me.CheckBoxFriday.UseVisualStyleBackColor = True
        '
        'CheckBoxSaturday
        '
        Me.CheckBoxSaturday.AutoSize = True
        Me.CheckBoxSaturday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CheckBoxSaturday.Location = New System.Drawing.Point(202, 3)
        Me.CheckBoxSaturday.Name = "CheckBoxSaturday"
        Me.CheckBoxSaturday.Size = New System.Drawing.Size(27, 31)
        Me.CheckBoxSaturday.TabIndex = 5
        Me.CheckBoxSaturday.Text = "Sat"
        Me.CheckBoxSaturday.UseVisualStyleBackColor = True
        '
        'CheckBoxSunday
        '
        Me.CheckBoxSunday.AutoSize = True
        Me.CheckBoxSunday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CheckBoxSunday.Location = New System.Drawing.Point(236, 3)
        Me.CheckBoxSunday.Name = "CheckBoxSunday"
        Me.CheckBoxSunday.Size = New System.Drawing.Size(30, 31)
        Me.CheckBoxSunday.TabIndex = 6
        Me.CheckBoxSunday.Text = "Sun"
        Me.CheckBoxSunday.UseVisualStyleBackColor = True
        '
        'LabelHighUseTimes
        '
        Me.LabelHighUseTimes.AutoSize = True
        Me.LabelHighUseTimes.Location = New System.Drawing.Point(21, 37)
        Me.LabelHighUseTimes.Name = "LabelHighUseTimes"
        Me.LabelHighUseTimes.Size = New System.Drawing.Size(215, 13)
        Me.LabelHighUseTimes.TabIndex = 8
        Me.LabelHighUseTimes.Text = "High Use Times (all other times are low use):"
        '
        'BindingSourceDays
        '
        Me.BindingSourceDays.AllowNew = False
        '
        'CheckBoxSelector
        '
        Me.CheckBoxSelector.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBoxSelector.Dock = System.Windows.Forms.DockStyle.Left
        Me.CheckBoxSelector.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.CheckBoxSelector.Location = New System.Drawing.Point(0, 0)
        Me.CheckBoxSelector.Name = "CheckBoxSelector"
        Me.CheckBoxSelector.Size = New System.Drawing.Size(15, 76)
        Me.CheckBoxSelector.TabIndex = 11
        Me.CheckBoxSelector.TabStop = False
        Me.CheckBoxSelector.Text = ">"
        Me.CheckBoxSelector.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxSelector.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanelTimes
        '
        Me.FlowLayoutPanelTimes.AutoSize = True
        Me.FlowLayoutPanelTimes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlowLayoutPanelTimes.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanelTimes.Location = New System.Drawing.Point(22, 53)
        Me.FlowLayoutPanelTimes.MinimumSize = New System.Drawing.Size(270, 20)
        Me.FlowLayoutPanelTimes.Name = "FlowLayoutPanelTimes"
        Me.FlowLayoutPanelTimes.Size = New System.Drawing.Size(270, 20)
        Me.FlowLayoutPanelTimes.TabIndex = 12
        Me.FlowLayoutPanelTimes.WrapContents = False
        '
        'ScheduleDaysControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.FlowLayoutPanelTimes)
        Me.Controls.Add(Me.CheckBoxSelector)
        Me.Controls.Add(Me.LabelHighUseTimes)
        Me.Controls.Add(Me.CheckBoxSunday)
        Me.Controls.Add(Me.CheckBoxSaturday)
        Me.Controls.Add(Me.CheckBoxFriday)
        Me.Controls.Add(Me.CheckBoxThursday)
        Me.Controls.Add(Me.CheckBoxWednesday)
        Me.Controls.Add(Me.CheckBoxTuesday)
        Me.Controls.Add(Me.CheckBoxMonday)
        Me.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.Name = "ScheduleDaysControl"
        Me.Size = New System.Drawing.Size(295, 76)
        CType(Me.BindingSourceDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CheckBoxMonday As CheckBox
    Friend WithEvents CheckBoxTuesday As CheckBox
    Friend WithEvents CheckBoxWednesday As CheckBox
    Friend WithEvents CheckBoxThursday As CheckBox
    Friend WithEvents CheckBoxFriday As CheckBox
    Friend WithEvents CheckBoxSaturday As CheckBox
    Friend WithEvents CheckBoxSunday As CheckBox
    Friend WithEvents LabelHighUseTimes As Label
    Friend WithEvents BindingSourceDays As BindingSource
    Friend WithEvents CheckBoxSelector As CheckBox
    Friend WithEvents FlowLayoutPanelTimes As FlowLayoutPanel
End Class
