''' <summary>
''' Edits one improvement's inputs in a dialog (ImprovementInputsControl1), for example the
''' evaluation of a heater upgrade device.
''' </summary>
Public Class ImprovementInputsDialog
    Inherits Form

    Public WithEvents ImprovementInputsControl1 As New ImprovementInputsControl With {.Dock = DockStyle.Fill, .ShowCostInputs = True}
    Private WithEvents OK_Button As New Button With {.Text = "OK", .AutoSize = True, .DialogResult = DialogResult.OK}
    Private WithEvents Cancel_Button As New Button With {.Text = "Cancel", .AutoSize = True, .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True, .Padding = New Padding(6)}
        buttons.Controls.Add(Cancel_Button)
        buttons.Controls.Add(OK_Button)
        Controls.Add(ImprovementInputsControl1)
        Controls.Add(buttons)
        Font = New Font("Tahoma", 9.0!)
        Size = New Size(460, 260)
        StartPosition = FormStartPosition.CenterParent
        ShowInTaskbar = False
        MinimizeBox = False
        MaximizeBox = False
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
        Text = "Improvement Options"
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Location and note are taken in when their boxes validate.
        ValidateChildren()
    End Sub
End Class
