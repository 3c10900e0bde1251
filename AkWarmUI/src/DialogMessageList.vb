''' <summary>
''' Shows a list of messages (validation errors, warnings) in a rich text box with OK and Cancel;
''' callers set the title, the texts of the two buttons and which of them show.
''' </summary>
Public Class DialogMessageList
    Inherits Form

    Public WithEvents RichTextBoxMessages As New RichTextBox With {.Dock = DockStyle.Fill, .ReadOnly = True, .BackColor = SystemColors.Window}
    Public WithEvents OK_Button As New Button With {.Text = "OK", .AutoSize = True, .DialogResult = DialogResult.OK}
    Public WithEvents Cancel_Button As New Button With {.Text = "Cancel", .AutoSize = True, .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True, .Padding = New Padding(6)}
        buttons.Controls.Add(Cancel_Button)
        buttons.Controls.Add(OK_Button)
        Controls.Add(RichTextBoxMessages)
        Controls.Add(buttons)
        Font = New Font("Tahoma", 9.0!)
        Size = New Size(520, 360)
        StartPosition = FormStartPosition.CenterParent
        ShowInTaskbar = False
        MinimizeBox = False
        MaximizeBox = False
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub
End Class
