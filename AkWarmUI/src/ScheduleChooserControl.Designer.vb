<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScheduleChooserControl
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
        Me.ComboBoxScheduleList = New System.Windows.Forms.ComboBox()
        Me.ButtonDetails = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ComboBoxScheduleList
        '
        Me.ComboBoxScheduleList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxScheduleList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxScheduleList.FormattingEnabled = True
        Me.ComboBoxScheduleList.Location = New System.Drawing.Point(0, 0)
        Me.ComboBoxScheduleList.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ComboBoxScheduleList.Name = "ComboBoxScheduleList"
        Me.ComboBoxScheduleList.Size = New System.Drawing.Size(259, 22)
        Me.ComboBoxScheduleList.TabIndex = 0
        '
        'ButtonDetails
        '
        Me.ButtonDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonDetails.AutoSize = True
        Me.ButtonDetails.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonDetails.Enabled = False
        Me.ButtonDetails.Location = New System.Drawing.Point(265, 0)
        Me.ButtonDetails.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ButtonDetails.Name = "ButtonDetails"
        Me.ButtonDetails.Size = New System.Drawing.Size(29, 24)
        Me.ButtonDetails.TabIndex = 1
        Me.ButtonDetails.Text = "..."
        Me.ButtonDetails.UseVisualStyleBackColor = True
        '
        'ScheduleChooserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.ButtonDetails)
        Me.Controls.Add(Me.ComboBoxScheduleList)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ScheduleChooserControl"
        Me.Size = New System.Drawing.Size(297, 24)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBoxScheduleList As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonDetails As System.Windows.Forms.Button

End Class
