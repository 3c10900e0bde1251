''' <summary>Edits the pumps and fans of a distribution or hot water system (PumpFanListControlMain).</summary>
Public Class PumpsAndFansDialog
    Inherits Form

    Public WithEvents PumpFanListControlMain As New PumpFanListControl With {.Dock = DockStyle.Fill}
    Private WithEvents Close_Button As New Button With {.Text = "Close", .AutoSize = True, .DialogResult = DialogResult.OK}

    Public Sub New()
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True, .Padding = New Padding(6)}
        buttons.Controls.Add(Close_Button)
        Controls.Add(PumpFanListControlMain)
        Controls.Add(buttons)
        Font = New Font("Tahoma", 9.0!)
        Size = New Size(560, 520)
        StartPosition = FormStartPosition.CenterParent
        ShowInTaskbar = False
        MinimizeBox = False
        AcceptButton = Close_Button
        Text = "Pumps and Fans"
    End Sub

    Private Sub PumpsAndFansDialog_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Inputs still being edited are written to their pump or fan.
        ValidateChildren()
    End Sub
End Class
