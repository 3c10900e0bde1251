<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InsulationInputControl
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
        Me.LabeInches = New System.Windows.Forms.Label()
        Me.NumericUpDownInches = New System.Windows.Forms.NumericUpDown()
        Me.ComboBoxInsulationLayer = New System.Windows.Forms.ComboBox()
        CType(Me.NumericUpDownInches, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabeInches
        '
        Me.LabeInches.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabeInches.AutoSize = True
        Me.LabeInches.Location = New System.Drawing.Point(201, 3)
        Me.LabeInches.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabeInches.Name = "LabeInches"
        Me.LabeInches.Size = New System.Drawing.Size(57, 18)
        Me.LabeInches.TabIndex = 31
        Me.LabeInches.Text = "Inches:"
        '
        'NumericUpDownInches
        '
        Me.NumericUpDownInches.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownInches.DecimalPlaces = 2
        Me.NumericUpDownInches.Enabled = False
        Me.NumericUpDownInches.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NumericUpDownInches.Location = New System.Drawing.Point(266, 1)
        Me.NumericUpDownInches.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDownInches.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownInches.Name = "NumericUpDownInches"
        Me.NumericUpDownInches.Size = New System.Drawing.Size(69, 26)
        Me.NumericUpDownInches.TabIndex = 30
        Me.NumericUpDownInches.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ComboBoxInsulationLayer
        '
        Me.ComboBoxInsulationLayer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxInsulationLayer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInsulationLayer.FormattingEnabled = True
        Me.ComboBoxInsulationLayer.Location = New System.Drawing.Point(0, 0)
        Me.ComboBoxInsulationLayer.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxInsulationLayer.Name = "ComboBoxInsulationLayer"
        Me.ComboBoxInsulationLayer.Size = New System.Drawing.Size(189, 26)
        Me.ComboBoxInsulationLayer.TabIndex = 29
        '
        'InsulationInputControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.LabeInches)
        Me.Controls.Add(Me.NumericUpDownInches)
        Me.Controls.Add(Me.ComboBoxInsulationLayer)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "InsulationInputControl"
        Me.Size = New System.Drawing.Size(338, 31)
        CType(Me.NumericUpDownInches, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabeInches As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownInches As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxInsulationLayer As System.Windows.Forms.ComboBox

End Class
