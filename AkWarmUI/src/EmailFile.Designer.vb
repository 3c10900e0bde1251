<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EmailFile
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.LinkLabelEmail = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.AutoSize = True
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(320, 140)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 27)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "OK"
        '
        'lblMessage
        '
        Me.lblMessage.Location = New System.Drawing.Point(12, 15)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(375, 89)
        Me.lblMessage.TabIndex = 2
        Me.lblMessage.Text = "Message Goes Here."
        '
        'LinkLabelEmail
        '
        Me.LinkLabelEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkLabelEmail.AutoSize = True
        Me.LinkLabelEmail.Location = New System.Drawing.Point(12, 107)
        Me.LinkLabelEmail.Name = "LinkLabelEmail"
        Me.LinkLabelEmail.Size = New System.Drawing.Size(371, 18)
        Me.LinkLabelEmail.TabIndex = 3
        Me.LinkLabelEmail.TabStop = True
        Me.LinkLabelEmail.Text = "Click Here to Start an E-mail to the AkWarm Developers"
        '
        'EmailFile
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(399, 179)
        Me.Controls.Add(Me.LinkLabelEmail)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.OK_Button)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EmailFile"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "E-mail the AkWarm File"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents lblMessage As System.Windows.Forms.Label

    Friend WithEvents LinkLabelEmail As LinkLabel
End Class
