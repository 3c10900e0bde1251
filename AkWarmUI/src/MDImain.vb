Imports System.IO
Imports AkWarmCalc

''' <summary>
''' The main window: an MDI container for Home (.hom, .hm2) and Building (.hmc) forms. Its File
''' and Tools menus take in the menus of the active form. At start it loads the newest energy
''' library and opens a file named on the command line.
''' </summary>
Public Class MDImain

    Private Const MaxRecentFiles As Integer = 8

    Private Sub MDImain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            BatchMode.LoadEnergyLibrary("Newest", Nothing)
            UpdateStatusText("Energy Library: " & EnergyUtil.EnergyLibraryVersion.ToShortDateString)
        Catch ex As Exception
            MsgBox("Couldn't load the AkWarm energy library." & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
        RefreshRecentFilesMenu()
    End Sub

    Private Sub MDImain_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The first argument that names an existing home or building file is opened.
        For Each arg In My.Application.CommandLineArgs
            If {".hom", ".hm2", ".hmc"}.Contains(LCase(Path.GetExtension(arg))) AndAlso File.Exists(arg) Then
                OpenFile(arg)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Shows the text in the status bar ("" shows Ready).</summary>
    Public Sub UpdateStatusText(ByVal StatusText As String)
        ToolStripStatusLabel.Text = If(String.IsNullOrEmpty(StatusText), "Ready", StatusText)
        StatusStripMain.Refresh()
    End Sub

#Region "New and Open"
    ''' <summary>Opens a Home form with a new home project.</summary>
    Public Function NewHome() As Home
        Return ShowHome(New Project(True), "New Home")
    End Function

    ''' <summary>Opens a Building form with a new building project.</summary>
    Public Function NewBuilding() As Building
        Return ShowBuilding(New ProjectComm(), "New Building")
    End Function

    Private Function ShowHome(proj As Project, title As String) As Home
        Dim f As New Home
        f.ThisAkWarmProject = proj
        f.Text = title
        f.MdiParent = Me
        f.Show()
        Return f
    End Function

    Private Function ShowBuilding(proj As ProjectComm, title As String) As Building
        Dim f As New Building
        f.ThisAkWarmProject = proj
        f.Text = title
        f.MdiParent = Me
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Opens a home (.hom, .hm2) or building (.hmc) file in its form, after loading the energy
    ''' library it is to be calculated with. Returns the form, or Nothing when the file can't be opened.
    ''' </summary>
    Public Function OpenFile(ByVal FileName As String) As Form
        FileName = Path.GetFullPath(FileName)
        Dim ext = LCase(Path.GetExtension(FileName))
        If ext <> ".hom" AndAlso ext <> ".hm2" AndAlso ext <> ".hmc" Then
            MsgBox("AkWarm can't open this kind of file: " & FileName, MsgBoxStyle.Exclamation)
            Return Nothing
        End If
        ' A file that is already open is brought to the front.
        For Each child In MdiChildren
            If String.Equals(child.Text, FileName, StringComparison.OrdinalIgnoreCase) Then
                child.Activate()
                Return child
            End If
        Next
        UpdateStatusText("Opening " & FileName & "...")
        Cursor = Cursors.WaitCursor
        Try
            Dim result As Form
            If ext = ".hmc" Then
                Dim proj = ProjectComm.OpenFromFile(FileName)
                proj.FileName = FileName
                ChooseEnergyLibrary(proj.ModifiedVersionInfo)
                result = ShowBuilding(proj, FileName)
            Else
                Dim proj = Project.OpenFromFile(FileName)
                proj.FileName = FileName
                ChooseEnergyLibrary(proj.ModifiedVersionInfo)
                result = ShowHome(proj, FileName)
            End If
            My.Settings.AkWarmHomeFileDirectory = Path.GetDirectoryName(FileName)
            AddItemToRecentFilesList(FileName)
            Return result
        Catch ex As Exception
            MsgBox("Couldn't open " & FileName & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
            Return Nothing
        Finally
            Cursor = Cursors.Default
            UpdateStatusText("")
        End Try
    End Function

    ''' <summary>
    ''' A file last calculated with an older library than the newest asks which one to use: the
    ''' one best matching the file's, or the newest. The chosen library is loaded.
    ''' </summary>
    Private Sub ChooseEnergyLibrary(savedVersion As VersionInfo)
        Dim newest = LibraryUtil.NewestEnergyLibrary
        Dim chosen = newest
        If savedVersion IsNot Nothing AndAlso savedVersion.LibraryVersion <> Date.MinValue AndAlso savedVersion.LibraryVersion < newest.LibDate Then
            Dim bestMatch = LibraryUtil.BestAvailableLibrary(savedVersion.LibraryVersion, savedVersion.AkWarmCalcVersion)
            Using dlg As New WhichLibraryDialog
                dlg.OldLibDate = savedVersion.LibraryVersion
                dlg.CurrentLibDate = newest.LibDate
                dlg.MatchingLibDate = bestMatch.LibDate
                dlg.ShowDialog(Me)
                If dlg.LibToUse = WhichLibraryDialog.LibraryVintage.Old Then chosen = bestMatch
            End Using
        End If
        If chosen.LibDate <> EnergyUtil.EnergyLibraryVersion Then
            EnergyUtil.SetEnergyLibrary(New AkWarmEnergyLibrary.EnergyLibrary(chosen.FileName))
        End If
    End Sub

    ''' <summary>
    ''' Disables the libraries the site withdrew, then offers to download the new ones.
    ''' </summary>
    Private Sub CheckLibraryUpdatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckLibraryUpdatesToolStripMenuItem.Click
        Dim url As String = My.Settings.LibraryUpdatesUrl
        Dim newFiles As List(Of String) = LibraryUtil.CheckForUpdates(url, True)
        If newFiles.Count = 0 Then
            MsgBox("No new energy libraries are available.", MsgBoxStyle.Information, "Energy Library Updates")
        ElseIf MsgBox("New energy libraries are available:" & vbCrLf & String.Join(vbCrLf, newFiles) & vbCrLf & vbCrLf & "Download them?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Energy Library Updates") = MsgBoxResult.Yes Then
            Dim failed As List(Of String) = newFiles.FindAll(Function(f) Not LibraryUtil.DownloadLibraryFile(url, f))
            MsgBox(If(failed.Count = 0, "The new energy libraries were installed.", "These libraries could not be downloaded:" & vbCrLf & String.Join(vbCrLf, failed)), MsgBoxStyle.Information, "Energy Library Updates")
        End If
    End Sub

    Private Sub NewHomeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewHomeToolStripMenuItem.Click
        NewHome()
    End Sub

    Private Sub NewBuildingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewBuildingToolStripMenuItem.Click
        NewBuilding()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        Using dlg As New OpenFileDialog
            dlg.Title = "Open an AkWarm file"
            dlg.InitialDirectory = My.Settings.AkWarmHomeFileDirectory
            dlg.Filter = "AkWarm Files (*.hom;*.hm2;*.hmc)|*.hom;*.hm2;*.hmc|AkWarm Home Files (*.hom;*.hm2)|*.hom;*.hm2|AkWarm Commercial Files (*.hmc)|*.hmc"
            If dlg.ShowDialog(Me) = DialogResult.OK Then OpenFile(dlg.FileName)
        End Using
    End Sub
#End Region

#Region "Recent files"
    ''' <summary>Puts the file at the top of the recent files list (My.Settings.RecentFiles).</summary>
    Public Sub AddItemToRecentFilesList(ByVal FileName As String)
        If String.IsNullOrEmpty(FileName) Then Return
        If My.Settings.RecentFiles Is Nothing Then My.Settings.RecentFiles = New Specialized.StringCollection
        With My.Settings.RecentFiles
            For i = .Count - 1 To 0 Step -1
                If String.Equals(.Item(i), FileName, StringComparison.OrdinalIgnoreCase) Then .RemoveAt(i)
            Next
            .Insert(0, FileName)
            While .Count > MaxRecentFiles
                .RemoveAt(.Count - 1)
            End While
        End With
        RefreshRecentFilesMenu()
    End Sub

    Private Sub RefreshRecentFilesMenu()
        RecentFilesToolStripMenuItem.DropDownItems.Clear()
        Dim files = My.Settings.RecentFiles
        If files IsNot Nothing Then
            For i = 0 To files.Count - 1
                Dim fileName = files(i)
                RecentFilesToolStripMenuItem.DropDownItems.Add("&" & (i + 1) & " " & fileName, Nothing, Sub() OpenFile(fileName))
            Next
        End If
        RecentFilesToolStripMenuItem.Enabled = RecentFilesToolStripMenuItem.DropDownItems.Count > 0
    End Sub
#End Region

#Region "Close, Exit, Window and Help"
    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Close()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CascadeToolStripMenuItem.Click
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TileVerticalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContentsToolStripMenuItem.Click
        UI_Helpers.ShowAkWarmHelp("")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox(My.Application.Info.Title & " " & My.Application.Info.Version.ToString & vbNewLine &
               "Energy Library: " & EnergyUtil.EnergyLibraryVersion.ToShortDateString, MsgBoxStyle.Information, "About AkWarm")
    End Sub
#End Region

End Class
