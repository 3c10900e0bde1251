<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageLinkControl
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
        Me.ImagePathTextBox = New System.Windows.Forms.TextBox()
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NotesTextBox = New System.Windows.Forms.TextBox()
        Me.ThumbNailPictureBox = New System.Windows.Forms.PictureBox()
        Me.LabelType = New System.Windows.Forms.Label()
        Me.ComboBoxAttachmentType = New System.Windows.Forms.ComboBox()
        CType(Me.ThumbNailPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImagePathTextBox
        '
        Me.ImagePathTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImagePathTextBox.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImagePathTextBox.Location = New System.Drawing.Point(163, 56)
        Me.ImagePathTextBox.Name = "ImagePathTextBox"
        Me.ImagePathTextBox.ReadOnly = True
        Me.ImagePathTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.ImagePathTextBox.Size = New System.Drawing.Size(300, 20)
        Me.ImagePathTextBox.TabIndex = 3
        '
        'BrowseButton
        '
        Me.BrowseButton.AutoSize = True
        Me.BrowseButton.Location = New System.Drawing.Point(97, 54)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(60, 23)
        Me.BrowseButton.TabIndex = 2
        Me.BrowseButton.Text = "Browse"
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(118, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Notes:"
        '
        'NotesTextBox
        '
        Me.NotesTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesTextBox.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotesTextBox.Location = New System.Drawing.Point(163, 30)
        Me.NotesTextBox.Name = "NotesTextBox"
        Me.NotesTextBox.Size = New System.Drawing.Size(300, 20)
        Me.NotesTextBox.TabIndex = 1
        '
        'ThumbNailPictureBox
        '
        Me.ThumbNailPictureBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ThumbNailPictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ThumbNailPictureBox.Location = New System.Drawing.Point(2, 1)
        Me.ThumbNailPictureBox.Name = "ThumbNailPictureBox"
        Me.ThumbNailPictureBox.Size = New System.Drawing.Size(95, 76)
        Me.ThumbNailPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ThumbNailPictureBox.TabIndex = 6
        Me.ThumbNailPictureBox.TabStop = False
        '
        'LabelType
        '
        Me.LabelType.AutoSize = True
        Me.LabelType.Location = New System.Drawing.Point(122, 6)
        Me.LabelType.Name = "LabelType"
        Me.LabelType.Size = New System.Drawing.Size(35, 13)
        Me.LabelType.TabIndex = 7
        Me.LabelType.Text = "Type:"
        '
        'ComboBoxAttachmentType
        '
        Me.ComboBoxAttachmentType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxAttachmentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAttachmentType.FormattingEnabled = True
        Me.ComboBoxAttachmentType.Location = New System.Drawing.Point(163, 3)
        Me.ComboBoxAttachmentType.Name = "ComboBoxAttachmentType"
        Me.ComboBoxAttachmentType.Size = New System.Drawing.Size(300, 21)
        Me.ComboBoxAttachmentType.TabIndex = 8
        '
        'ImageLinkControl
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.ComboBoxAttachmentType)
        Me.Controls.Add(Me.LabelType)
        Me.Controls.Add(Me.ThumbNailPictureBox)
        Me.Controls.Add(Me.NotesTextBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BrowseButton)
        Me.Controls.Add(Me.ImagePathTextBox)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ImageLinkControl"
        Me.Size = New System.Drawing.Size(469, 80)
        CType(Me.ThumbNailPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImagePathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ThumbNailPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents LabelType As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAttachmentType As System.Windows.Forms.ComboBox

End Class
