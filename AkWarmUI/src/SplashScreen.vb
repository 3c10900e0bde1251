''' <summary>Shown while the program starts: the program's name, version and copyright.</summary>
Public NotInheritable Class SplashScreen
    Inherits Form

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        ShowInTaskbar = False
        ClientSize = New Size(420, 220)
        BackColor = Color.FromArgb(0, 70, 127)
        ForeColor = Color.White
        ' The three labels share the 420 by 220 client area by docking rather than by fixed
        ' positions.
        Dim title As New Label With {.Dock = DockStyle.Top, .Height = 110, .TextAlign = ContentAlignment.BottomCenter, .Font = New Font("Tahoma", 28.0!, FontStyle.Bold)}
        Dim version As New Label With {.Dock = DockStyle.Top, .Height = 40, .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font("Tahoma", 10.0!)}
        Dim copyright As New Label With {.Dock = DockStyle.Bottom, .Height = 40, .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font("Tahoma", 8.0!)}
        ' An empty assembly title shows the fixed name in its place.
        title.Text = If(My.Application.Info.Title <> "", My.Application.Info.Title, "AkWarm")
        version.Text = "Version " & My.Application.Info.Version.ToString & vbNewLine & "Loading..."
        copyright.Text = My.Application.Info.Copyright
        Controls.AddRange(New Control() {copyright, version, title})
    End Sub
End Class
