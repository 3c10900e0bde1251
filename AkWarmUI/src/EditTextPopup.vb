''' <summary>
''' A larger editor for the text of a small text box: TextBoxControl's text is edited here and
''' written back to it on OK.
''' </summary>
Public Class EditTextPopup
    Inherits Form

    Private WithEvents EditTextBox As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .AcceptsReturn = True, .ScrollBars = ScrollBars.Vertical}
    Private WithEvents OK_Button As New Button With {.Text = "OK", .AutoSize = True, .DialogResult = DialogResult.OK}
    Private WithEvents Cancel_Button As New Button With {.Text = "Cancel", .AutoSize = True, .DialogResult = DialogResult.Cancel}
    Private _TextBoxControl As TextBox

    Public Sub New()
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True, .Padding = New Padding(6)}
        buttons.Controls.Add(Cancel_Button)
        buttons.Controls.Add(OK_Button)
        Controls.Add(EditTextBox)
        Controls.Add(buttons)
        Font = New Font("Tahoma", 9.0!)
        Size = New Size(560, 400)
        StartPosition = FormStartPosition.CenterParent
        ShowInTaskbar = False
        CancelButton = Cancel_Button
        Text = "Edit Text"
    End Sub

    ''' <summary>The text box whose text is edited.</summary>
    Public Property TextBoxControl As TextBox
        Get
            Return _TextBoxControl
        End Get
        Set(value As TextBox)
            _TextBoxControl = value
            EditTextBox.Text = If(value Is Nothing, "", value.Text)
        End Set
    End Property

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If _TextBoxControl IsNot Nothing Then _TextBoxControl.Text = EditTextBox.Text
    End Sub
End Class
