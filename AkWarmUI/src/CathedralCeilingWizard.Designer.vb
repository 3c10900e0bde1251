<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CathedralCeilingWizard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents optCeiling_MobileHome_C As System.Windows.Forms.RadioButton
    Public WithEvents optCeiling_MobileHome_B As System.Windows.Forms.RadioButton
    Public WithEvents optCeiling_MobileHome_A As System.Windows.Forms.RadioButton
    Public WithEvents optCeiling_Unvented_2x12_R38_24OC As System.Windows.Forms.RadioButton
    Public WithEvents optCeiling_Unvented_2x16_R19_24OC As System.Windows.Forms.RadioButton
    Public WithEvents optCeiling_Vented_2x10_R19_24OC As System.Windows.Forms.RadioButton
    Public WithEvents optCeiling_Vented_2x12_R30_24OC As System.Windows.Forms.RadioButton
    Public WithEvents optCeiling_Vented_2x14_R38_24OC As System.Windows.Forms.RadioButton
    Public WithEvents _lbl_3 As System.Windows.Forms.Label
    Public WithEvents _lbl_2 As System.Windows.Forms.Label
    Public WithEvents _lbl_1 As System.Windows.Forms.Label
    Public WithEvents fraCeilingConstruction As System.Windows.Forms.GroupBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents _lbl_0 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CathedralCeilingWizard))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fraCeilingConstruction = New System.Windows.Forms.GroupBox()
        Me.optCeiling_MobileHome_C = New System.Windows.Forms.RadioButton()
        Me.optCeiling_MobileHome_B = New System.Windows.Forms.RadioButton()
        Me.optCeiling_MobileHome_A = New System.Windows.Forms.RadioButton()
        Me.optCeiling_Unvented_2x12_R38_24OC = New System.Windows.Forms.RadioButton()
        Me.optCeiling_Unvented_2x16_R19_24OC = New System.Windows.Forms.RadioButton()
        Me.optCeiling_Vented_2x10_R19_24OC = New System.Windows.Forms.RadioButton()
        Me.optCeiling_Vented_2x12_R30_24OC = New System.Windows.Forms.RadioButton()
        Me.optCeiling_Vented_2x14_R38_24OC = New System.Windows.Forms.RadioButton()
        Me._lbl_3 = New System.Windows.Forms.Label()
        Me._lbl_2 = New System.Windows.Forms.Label()
        Me._lbl_1 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me._lbl_0 = New System.Windows.Forms.Label()
        Me.fraCeilingConstruction.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraCeilingConstruction
        '
        Me.fraCeilingConstruction.Controls.Add(Me.optCeiling_MobileHome_C)
        Me.fraCeilingConstruction.Controls.Add(Me.optCeiling_MobileHome_B)
        Me.fraCeilingConstruction.Controls.Add(Me.optCeiling_MobileHome_A)
        Me.fraCeilingConstruction.Controls.Add(Me.optCeiling_Unvented_2x12_R38_24OC)
        Me.fraCeilingConstruction.Controls.Add(Me.optCeiling_Unvented_2x16_R19_24OC)
        Me.fraCeilingConstruction.Controls.Add(Me.optCeiling_Vented_2x10_R19_24OC)
        Me.fraCeilingConstruction.Controls.Add(Me.optCeiling_Vented_2x12_R30_24OC)
        Me.fraCeilingConstruction.Controls.Add(Me.optCeiling_Vented_2x14_R38_24OC)
        Me.fraCeilingConstruction.Controls.Add(Me._lbl_3)
        Me.fraCeilingConstruction.Controls.Add(Me._lbl_2)
        Me.fraCeilingConstruction.Controls.Add(Me._lbl_1)
        Me.fraCeilingConstruction.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraCeilingConstruction.ForeColor = System.Drawing.Color.Black
        Me.fraCeilingConstruction.Location = New System.Drawing.Point(26, 96)
        Me.fraCeilingConstruction.Name = "fraCeilingConstruction"
        Me.fraCeilingConstruction.Padding = New System.Windows.Forms.Padding(0)
        Me.fraCeilingConstruction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraCeilingConstruction.Size = New System.Drawing.Size(356, 307)
        Me.fraCeilingConstruction.TabIndex = 1
        Me.fraCeilingConstruction.TabStop = False
        Me.fraCeilingConstruction.Text = "C&eiling Construction"
        '
        'optCeiling_MobileHome_C
        '
        Me.optCeiling_MobileHome_C.Cursor = System.Windows.Forms.Cursors.Default
        Me.optCeiling_MobileHome_C.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCeiling_MobileHome_C.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optCeiling_MobileHome_C.Location = New System.Drawing.Point(40, 277)
        Me.optCeiling_MobileHome_C.Name = "optCeiling_MobileHome_C"
        Me.optCeiling_MobileHome_C.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optCeiling_MobileHome_C.Size = New System.Drawing.Size(308, 22)
        Me.optCeiling_MobileHome_C.TabIndex = 12
        Me.optCeiling_MobileHome_C.Text = "c)  Roof a) + 2-inch EPS (Beadboard)"
        Me.optCeiling_MobileHome_C.UseVisualStyleBackColor = False
        '
        'optCeiling_MobileHome_B
        '
        Me.optCeiling_MobileHome_B.Cursor = System.Windows.Forms.Cursors.Default
        Me.optCeiling_MobileHome_B.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCeiling_MobileHome_B.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optCeiling_MobileHome_B.Location = New System.Drawing.Point(40, 249)
        Me.optCeiling_MobileHome_B.Name = "optCeiling_MobileHome_B"
        Me.optCeiling_MobileHome_B.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optCeiling_MobileHome_B.Size = New System.Drawing.Size(308, 22)
        Me.optCeiling_MobileHome_B.TabIndex = 11
        Me.optCeiling_MobileHome_B.Text = "b)  Roof a) + 1.25 inch Batts Perpendicular to Rafters"
        Me.optCeiling_MobileHome_B.UseVisualStyleBackColor = False
        '
        'optCeiling_MobileHome_A
        '
        Me.optCeiling_MobileHome_A.Cursor = System.Windows.Forms.Cursors.Default
        Me.optCeiling_MobileHome_A.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCeiling_MobileHome_A.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optCeiling_MobileHome_A.Location = New System.Drawing.Point(40, 221)
        Me.optCeiling_MobileHome_A.Name = "optCeiling_MobileHome_A"
        Me.optCeiling_MobileHome_A.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optCeiling_MobileHome_A.Size = New System.Drawing.Size(308, 22)
        Me.optCeiling_MobileHome_A.TabIndex = 10
        Me.optCeiling_MobileHome_A.Text = "a)  2.5 inch Fiberglass Batts in Cavity"
        Me.optCeiling_MobileHome_A.UseVisualStyleBackColor = False
        '
        'optCeiling_Unvented_2x12_R38_24OC
        '
        Me.optCeiling_Unvented_2x12_R38_24OC.Cursor = System.Windows.Forms.Cursors.Default
        Me.optCeiling_Unvented_2x12_R38_24OC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCeiling_Unvented_2x12_R38_24OC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optCeiling_Unvented_2x12_R38_24OC.Location = New System.Drawing.Point(40, 175)
        Me.optCeiling_Unvented_2x12_R38_24OC.Name = "optCeiling_Unvented_2x12_R38_24OC"
        Me.optCeiling_Unvented_2x12_R38_24OC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optCeiling_Unvented_2x12_R38_24OC.Size = New System.Drawing.Size(308, 22)
        Me.optCeiling_Unvented_2x12_R38_24OC.TabIndex = 8
        Me.optCeiling_Unvented_2x12_R38_24OC.Text = "2 x 12 Joist with R-38 insulation, 24"" O.C."
        Me.optCeiling_Unvented_2x12_R38_24OC.UseVisualStyleBackColor = False
        '
        'optCeiling_Unvented_2x16_R19_24OC
        '
        Me.optCeiling_Unvented_2x16_R19_24OC.Cursor = System.Windows.Forms.Cursors.Default
        Me.optCeiling_Unvented_2x16_R19_24OC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCeiling_Unvented_2x16_R19_24OC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optCeiling_Unvented_2x16_R19_24OC.Location = New System.Drawing.Point(40, 147)
        Me.optCeiling_Unvented_2x16_R19_24OC.Name = "optCeiling_Unvented_2x16_R19_24OC"
        Me.optCeiling_Unvented_2x16_R19_24OC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optCeiling_Unvented_2x16_R19_24OC.Size = New System.Drawing.Size(308, 22)
        Me.optCeiling_Unvented_2x16_R19_24OC.TabIndex = 7
        Me.optCeiling_Unvented_2x16_R19_24OC.Text = "2 x 6 Joist with R-19 insulation, 24"" O.C."
        Me.optCeiling_Unvented_2x16_R19_24OC.UseVisualStyleBackColor = False
        '
        'optCeiling_Vented_2x10_R19_24OC
        '
        Me.optCeiling_Vented_2x10_R19_24OC.Checked = True
        Me.optCeiling_Vented_2x10_R19_24OC.Cursor = System.Windows.Forms.Cursors.Default
        Me.optCeiling_Vented_2x10_R19_24OC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCeiling_Vented_2x10_R19_24OC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optCeiling_Vented_2x10_R19_24OC.Location = New System.Drawing.Point(40, 45)
        Me.optCeiling_Vented_2x10_R19_24OC.Name = "optCeiling_Vented_2x10_R19_24OC"
        Me.optCeiling_Vented_2x10_R19_24OC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optCeiling_Vented_2x10_R19_24OC.Size = New System.Drawing.Size(308, 22)
        Me.optCeiling_Vented_2x10_R19_24OC.TabIndex = 3
        Me.optCeiling_Vented_2x10_R19_24OC.TabStop = True
        Me.optCeiling_Vented_2x10_R19_24OC.Text = "2 x 10 Joist with R-19 insulation, 24"" O.C."
        Me.optCeiling_Vented_2x10_R19_24OC.UseVisualStyleBackColor = False
        '
        'optCeiling_Vented_2x12_R30_24OC
        '
        Me.optCeiling_Vented_2x12_R30_24OC.Cursor = System.Windows.Forms.Cursors.Default
        Me.optCeiling_Vented_2x12_R30_24OC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCeiling_Vented_2x12_R30_24OC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optCeiling_Vented_2x12_R30_24OC.Location = New System.Drawing.Point(40, 73)
        Me.optCeiling_Vented_2x12_R30_24OC.Name = "optCeiling_Vented_2x12_R30_24OC"
        Me.optCeiling_Vented_2x12_R30_24OC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optCeiling_Vented_2x12_R30_24OC.Size = New System.Drawing.Size(308, 22)
        Me.optCeiling_Vented_2x12_R30_24OC.TabIndex = 4
        Me.optCeiling_Vented_2x12_R30_24OC.Text = "2 x 12 Joist with R-30 insulation, 24"" O.C."
        Me.optCeiling_Vented_2x12_R30_24OC.UseVisualStyleBackColor = False
        '
        'optCeiling_Vented_2x14_R38_24OC
        '
        Me.optCeiling_Vented_2x14_R38_24OC.Cursor = System.Windows.Forms.Cursors.Default
        Me.optCeiling_Vented_2x14_R38_24OC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCeiling_Vented_2x14_R38_24OC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optCeiling_Vented_2x14_R38_24OC.Location = New System.Drawing.Point(40, 101)
        Me.optCeiling_Vented_2x14_R38_24OC.Name = "optCeiling_Vented_2x14_R38_24OC"
        Me.optCeiling_Vented_2x14_R38_24OC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optCeiling_Vented_2x14_R38_24OC.Size = New System.Drawing.Size(308, 22)
        Me.optCeiling_Vented_2x14_R38_24OC.TabIndex = 5
        Me.optCeiling_Vented_2x14_R38_24OC.Text = "2 x 14 Joist with R-38 insulation, 24"" O.C."
        Me.optCeiling_Vented_2x14_R38_24OC.UseVisualStyleBackColor = False
        '
        '_lbl_3
        '
        Me._lbl_3.BackColor = System.Drawing.Color.Transparent
        Me._lbl_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lbl_3.Location = New System.Drawing.Point(13, 202)
        Me._lbl_3.Name = "_lbl_3"
        Me._lbl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_3.Size = New System.Drawing.Size(148, 16)
        Me._lbl_3.TabIndex = 9
        Me._lbl_3.Text = "Aluminum Mobile Home Roof:"
        '
        '_lbl_2
        '
        Me._lbl_2.BackColor = System.Drawing.Color.Transparent
        Me._lbl_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lbl_2.Location = New System.Drawing.Point(13, 128)
        Me._lbl_2.Name = "_lbl_2"
        Me._lbl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_2.Size = New System.Drawing.Size(148, 16)
        Me._lbl_2.TabIndex = 6
        Me._lbl_2.Text = "Unvented Cathedral Ceilings:"
        '
        '_lbl_1
        '
        Me._lbl_1.BackColor = System.Drawing.Color.Transparent
        Me._lbl_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lbl_1.Location = New System.Drawing.Point(13, 26)
        Me._lbl_1.Name = "_lbl_1"
        Me._lbl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_1.Size = New System.Drawing.Size(148, 16)
        Me._lbl_1.TabIndex = 2
        Me._lbl_1.Text = "Vented Cathedral Ceilings:"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(388, 330)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(70, 34)
        Me.cmdOK.TabIndex = 13
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(388, 369)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(70, 34)
        Me.cmdCancel.TabIndex = 14
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        '_lbl_0
        '
        Me._lbl_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lbl_0.Location = New System.Drawing.Point(24, 12)
        Me._lbl_0.Name = "_lbl_0"
        Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_0.Size = New System.Drawing.Size(441, 81)
        Me._lbl_0.TabIndex = 0
        Me._lbl_0.Text = resources.GetString("_lbl_0.Text")
        '
        'CathedralCeilingWizard
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(468, 416)
        Me.ControlBox = False
        Me.Controls.Add(Me.fraCeilingConstruction)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me._lbl_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Location = New System.Drawing.Point(59, 84)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CathedralCeilingWizard"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Standard Cathedral Ceilings"
        Me.fraCeilingConstruction.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
