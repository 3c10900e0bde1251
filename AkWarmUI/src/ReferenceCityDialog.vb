''' <summary>
''' Asks which of several library cities to use as the reference city, when more than one city
''' matches the ZIP code; the caller fills ListBoxReferenceCity and reads its SelectedValue.
''' </summary>
Public Class ReferenceCityDialog
    Inherits Form

    Public WithEvents ListBoxReferenceCity As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}
    Private WithEvents OK_Button As New Button With {.Text = "OK", .AutoSize = True, .DialogResult = DialogResult.OK}

    Public Sub New()
        Dim prompt As New Label With {.Dock = DockStyle.Top, .Height = 36, .Text = "More than one city matches this ZIP code. Select the city whose weather and fuel prices fit the building best."}
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True, .Padding = New Padding(6)}
        buttons.Controls.Add(OK_Button)
        Controls.Add(ListBoxReferenceCity)
        Controls.Add(prompt)
        Controls.Add(buttons)
        Font = New Font("Tahoma", 9.0!)
        Size = New Size(380, 300)
        StartPosition = FormStartPosition.CenterParent
        ShowInTaskbar = False
        MinimizeBox = False
        MaximizeBox = False
        AcceptButton = OK_Button
        Text = "Select the Reference City"
    End Sub

    Private Sub ListBoxReferenceCity_DoubleClick(sender As Object, e As EventArgs) Handles ListBoxReferenceCity.DoubleClick
        DialogResult = DialogResult.OK
    End Sub
End Class
