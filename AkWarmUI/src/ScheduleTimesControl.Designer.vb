<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScheduleTimesControl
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
        Me.LabelTo = New System.Windows.Forms.Label()
        Me.LabelFrom = New System.Windows.Forms.Label()
        Me.ComboBoxEndTime = New System.Windows.Forms.ComboBox()
        Me.ComboBoxStartTime = New System.Windows.Forms.ComboBox()
        Me.CheckBoxSelector = New System.Windows.Forms.CheckBox()
        Me.BindingSourceTimes = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.BindingSourceTimes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelTo
        '
        Me.LabelTo.AutoSize = True
        Me.LabelTo.Location = New System.Drawing.Point(135, 6)
        Me.LabelTo.Name = "LabelTo"
        Me.LabelTo.Size = New System.Drawing.Size(20, 13)
        Me.LabelTo.TabIndex = 7
        Me.LabelTo.Text = "To"
        '
        'LabelFrom
        '
        Me.LabelFrom.AutoSize = True
        Me.LabelFrom.Location = New System.Drawing.Point(15, 6)
        Me.LabelFrom.Name = "LabelFrom"
        Me.LabelFrom.Size = New System.Drawing.Size(30, 13)
        Me.LabelFrom.TabIndex = 6
        Me.LabelFrom.Text = "From"
        '
        'ComboBoxEndTime
        '
        Me.ComboBoxEndTime.DisplayMember = "Name"
        Me.ComboBoxEndTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEndTime.FormattingEnabled = True
        Me.ComboBoxEndTime.Location = New System.Drawing.Point(161, 3)
        Me.ComboBoxEndTime.Name = "ComboBoxEndTime"
        Me.ComboBoxEndTime.Size = New System.Drawing.Size(77, 21)
        Me.ComboBoxEndTime.TabIndex = 5
        Me.ComboBoxEndTime.ValueMember = "ValueSingle"
        '
        'ComboBoxStartTime
        '
        Me.ComboBoxStartTime.DisplayMember = "Name"
        Me.ComboBoxStartTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStartTime.FormattingEnabled = True
        Me.ComboBoxStartTime.Location = New System.Drawing.Point(51, 3)
        Me.ComboBoxStartTime.Name = "ComboBoxStartTime"
        Me.ComboBoxStartTime.Size = New System.Drawing.Size(78, 21)
        Me.ComboBoxStartTime.TabIndex = 4
        Me.ComboBoxStartTime.ValueMember = "ValueSingle"
        '
        'CheckBoxSelector
        '
        Me.CheckBoxSelector.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBoxSelector.Dock = System.Windows.Forms.DockStyle.Left
        Me.CheckBoxSelector.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.CheckBoxSelector.Location = New System.Drawing.Point(0, 0)
        Me.CheckBoxSelector.Name = "CheckBoxSelector"
        Me.CheckBoxSelector.Size = New System.Drawing.Size(15, 27)
        Me.CheckBoxSelector.TabIndex = 13
        Me.CheckBoxSelector.TabStop = False
        Me.CheckBoxSelector.Text = ">"
        Me.CheckBoxSelector.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxSelector.UseVisualStyleBackColor = True
        '
        'ScheduleTimesControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.CheckBoxSelector)
        Me.Controls.Add(Me.LabelTo)
        Me.Controls.Add(Me.LabelFrom)
        Me.Controls.Add(Me.ComboBoxEndTime)
        Me.Controls.Add(Me.ComboBoxStartTime)
        Me.Margin = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.Name = "ScheduleTimesControl"
        Me.Size = New System.Drawing.Size(241, 27)
        CType(Me.BindingSourceTimes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelTo As System.Windows.Forms.Label
    Friend WithEvents LabelFrom As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEndTime As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxStartTime As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxSelector As System.Windows.Forms.CheckBox
    Friend WithEvents BindingSourceTimes As System.Windows.Forms.BindingSource

End Class
