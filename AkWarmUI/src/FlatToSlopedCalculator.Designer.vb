<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FlatToSlopedCalculator
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents _lbl_2 As System.Windows.Forms.Label
	Public WithEvents lblSlopeConvert As System.Windows.Forms.Label
	Public WithEvents _lbl_1 As System.Windows.Forms.Label
	Public WithEvents _lbl_0 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me._lbl_2 = New System.Windows.Forms.Label
        Me.lblSlopeConvert = New System.Windows.Forms.Label
        Me._lbl_1 = New System.Windows.Forms.Label
        Me._lbl_0 = New System.Windows.Forms.Label
        Me.NumericUpDownVertical = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDownHorizontal = New System.Windows.Forms.NumericUpDown
        CType(Me.NumericUpDownVertical, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHorizontal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(292, 130)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(70, 31)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(201, 130)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(70, 31)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        '_lbl_2
        '
        Me._lbl_2.AutoSize = True
        Me._lbl_2.BackColor = System.Drawing.Color.Transparent
        Me._lbl_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lbl_2.Location = New System.Drawing.Point(250, 44)
        Me._lbl_2.Name = "_lbl_2"
        Me._lbl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_2.Size = New System.Drawing.Size(90, 14)
        Me._lbl_2.TabIndex = 7
        Me._lbl_2.Text = """ horizontal run"
        '
        'lblSlopeConvert
        '
        Me.lblSlopeConvert.BackColor = System.Drawing.Color.Transparent
        Me.lblSlopeConvert.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlopeConvert.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSlopeConvert.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblSlopeConvert.Location = New System.Drawing.Point(11, 89)
        Me.lblSlopeConvert.Name = "lblSlopeConvert"
        Me.lblSlopeConvert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlopeConvert.Size = New System.Drawing.Size(372, 25)
        Me.lblSlopeConvert.TabIndex = 6
        Me.lblSlopeConvert.Text = "Conversion Multiplier:"
        '
        '_lbl_1
        '
        Me._lbl_1.AutoSize = True
        Me._lbl_1.BackColor = System.Drawing.Color.Transparent
        Me._lbl_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lbl_1.Location = New System.Drawing.Point(70, 44)
        Me._lbl_1.Name = "_lbl_1"
        Me._lbl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_1.Size = New System.Drawing.Size(99, 14)
        Me._lbl_1.TabIndex = 5
        Me._lbl_1.Text = """ vertical rise in a"
        '
        '_lbl_0
        '
        Me._lbl_0.AutoSize = True
        Me._lbl_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_0.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lbl_0.Location = New System.Drawing.Point(11, 18)
        Me._lbl_0.Name = "_lbl_0"
        Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_0.Size = New System.Drawing.Size(84, 17)
        Me._lbl_0.TabIndex = 3
        Me._lbl_0.Text = "Roof Pitch:"
        '
        'NumericUpDownVertical
        '
        Me.NumericUpDownVertical.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownVertical.Location = New System.Drawing.Point(15, 42)
        Me.NumericUpDownVertical.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownVertical.Name = "NumericUpDownVertical"
        Me.NumericUpDownVertical.Size = New System.Drawing.Size(49, 22)
        Me.NumericUpDownVertical.TabIndex = 8
        Me.NumericUpDownVertical.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownVertical.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'NumericUpDownHorizontal
        '
        Me.NumericUpDownHorizontal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownHorizontal.Location = New System.Drawing.Point(195, 42)
        Me.NumericUpDownHorizontal.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NumericUpDownHorizontal.Name = "NumericUpDownHorizontal"
        Me.NumericUpDownHorizontal.Size = New System.Drawing.Size(49, 22)
        Me.NumericUpDownHorizontal.TabIndex = 9
        Me.NumericUpDownHorizontal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownHorizontal.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'FlatToSlopedCalculator
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(374, 173)
        Me.ControlBox = False
        Me.Controls.Add(Me.NumericUpDownHorizontal)
        Me.Controls.Add(Me.NumericUpDownVertical)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me._lbl_2)
        Me.Controls.Add(Me.lblSlopeConvert)
        Me.Controls.Add(Me._lbl_1)
        Me.Controls.Add(Me._lbl_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(150, 160)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FlatToSlopedCalculator"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Convert from Flat to Sloped Area"
        CType(Me.NumericUpDownVertical, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownHorizontal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NumericUpDownVertical As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownHorizontal As System.Windows.Forms.NumericUpDown
#End Region 
End Class
