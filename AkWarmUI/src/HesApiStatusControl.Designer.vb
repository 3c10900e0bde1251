<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HesApiStatusControl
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
        Me.Label = New System.Windows.Forms.LinkLabel()
        Me.Bullet = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label
        '
        Me.Label.AutoEllipsis = True
        Me.Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label.LinkArea = New System.Windows.Forms.LinkArea(11, 99)
        Me.Label.Location = New System.Drawing.Point(30, 0)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(168, 21)
        Me.Label.TabIndex = 0
        Me.Label.TabStop = True
        Me.Label.Text = "API Call - Status"
        Me.Label.UseCompatibleTextRendering = True
        '
        'Bullet
        '
        Me.Bullet.Dock = System.Windows.Forms.DockStyle.Left
        Me.Bullet.Location = New System.Drawing.Point(0, 0)
        Me.Bullet.Name = "Bullet"
        Me.Bullet.Size = New System.Drawing.Size(30, 21)
        Me.Bullet.TabIndex = 1
        Me.Bullet.Text = "✓"
        Me.Bullet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Bullet.UseCompatibleTextRendering = True
        '
        'HesApiStatusControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label)
        Me.Controls.Add(Me.Bullet)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximumSize = New System.Drawing.Size(1000, 21)
        Me.MinimumSize = New System.Drawing.Size(125, 21)
        Me.Name = "HesApiStatusControl"
        Me.Size = New System.Drawing.Size(198, 21)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label As System.Windows.Forms.LinkLabel
    Friend WithEvents Bullet As System.Windows.Forms.Label
End Class
