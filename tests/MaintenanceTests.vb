Imports System.IO
Imports AkWarmCalc
Imports Xunit

''' <summary>Library updates from a site on this machine, and batch mode.</summary>
Public Class MaintenanceTests

    ''' <summary>Serves the files of a folder on 127.0.0.1 until disposed (at most a minute).</summary>
    Private Class FolderSite
        Implements IDisposable
        Private ReadOnly _listener As New Net.HttpListener
        Public ReadOnly Url As String
        ''' <summary>
        ''' A new Guid-named temp folder for each instance keeps separate sites, and files left over
        ''' from earlier runs, apart.
        ''' </summary>
        Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "akwarm-site-" & Guid.NewGuid().ToString("N"))

        Sub New()
            Directory.CreateDirectory(Folder)
            ' Binding a TcpListener to port 0 lets the system pick a free port; the port is read
            ' back and released so the HttpListener can register it in its prefix.
            Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            probe.Start()
            Url = $"http://127.0.0.1:{CType(probe.LocalEndpoint, Net.IPEndPoint).Port}/updates/"
            probe.Stop()
            _listener.Prefixes.Add(Url)
            _listener.Start()
            ' Serve blocks on GetContext, so it runs on a pool thread. After 60000 ms Dispose is
            ' called anyway, so the listener does not stay open if the test never disposes it.
            Threading.Tasks.Task.Run(AddressOf Serve)
            Threading.Tasks.Task.Delay(60000).ContinueWith(Sub(t) Dispose())
        End Sub

        Private Sub Serve()
            ' Stopping the listener makes GetContext throw, and that is what ends this otherwise
            ' endless loop.
            Try
                Do
                    Dim ctx = _listener.GetContext()
                    ' Only the last segment of the request path is used, so each URL maps to a
                    ' file directly in Folder; any name that is absent gets 404.
                    Dim fname = Path.Combine(Folder, Path.GetFileName(ctx.Request.Url.AbsolutePath))
                    If File.Exists(fname) Then
                        Dim body = File.ReadAllBytes(fname)
                        ctx.Response.OutputStream.Write(body, 0, body.Length)
                    Else
                        ctx.Response.StatusCode = 404
                    End If
                    ctx.Response.Close()
                Loop
            Catch ex As Exception
                ' The listener was stopped.
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Both the timer and the Using block call Dispose; IsListening makes the second call
            ' do nothing.
            If _listener.IsListening Then _listener.Stop()
        End Sub
    End Class

    <Fact>
    Public Sub LibraryUpdatesListNewFilesAndWithdrawOnesNeedingANewerVersion()
        ' LibraryUtil seeds its folder from LibraryFiles beside the program: the runner runs from
        ' the tests' own folder (test.sh).
        Using site As New FolderSite
            Dim newest = LibraryUtil.NewestEnergyLibrary.FileName
            File.Copy(newest, Path.Combine(site.Folder, "2020-01-01.lib"))
            ' The index holds a header comment, a file with no minimum version that is not in the
            ' folder, the copied file needing version 99.0 and the newest file needing 1.0.
            File.WriteAllText(Path.Combine(site.Folder, "library_info.txt"),
                              "# file  minimum version" & vbLf & "2030-01-01.lib" & vbLf & "2020-01-01.lib  99.0" & vbLf & Path.GetFileName(newest) & " 1.0" & vbLf)
            Assert.True(LibraryUtil.DownloadLibraryFile(site.Url, "2020-01-01.lib"))
            ' The downloaded file is looked up with EnergyLibraryList(True); the plain call below
            ' is expected to leave it out once CheckForUpdates has read its 99.0 minimum.
            Dim got = LibraryUtil.EnergyLibraryList(True).Find(Function(x) x.LibDate = #1/1/2020#)
            Try
                Assert.Equal(New FileInfo(newest).Length, New FileInfo(got.FileName).Length)
                ' Only the entry with no minimum version is reported as new: the copied file and
                ' the newest file are already present.
                Assert.Equal({"2030-01-01.lib"}, LibraryUtil.CheckForUpdates(site.Url))
                Assert.DoesNotContain(LibraryUtil.EnergyLibraryList(), Function(x) x.LibDate = #1/1/2020#)
                Assert.Equal(newest, LibraryUtil.NewestEnergyLibrary.FileName)
            Finally
                ' The downloaded copy is deleted even when an assertion fails, so it cannot affect
                ' later runs.
                File.Delete(got.FileName)
            End Try
            ' A name the site lacks gets 404, and the download reports False.
            Assert.False(LibraryUtil.DownloadLibraryFile(site.Url, "2031-01-01.lib"))
        End Using
    End Sub

    ''' <summary>Runs a program of the build under mono; returns its exit code and output.</summary>
    Private Shared Function Run(exe As String, ByRef output As String, ParamArray args As String()) As Integer
        ' Each argument is wrapped in double quotes so that paths with spaces stay one argument;
        ' redirecting output requires UseShellExecute False.
        Dim psi As New ProcessStartInfo("mono", """" & exe & """ " & String.Join(" ", args.Select(Function(a) """" & a & """"))) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p = Process.Start(psi)
            ' Output is read to the end before WaitForExit, so a child that fills the pipe cannot
            ' block while the test waits on it.
            output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function

    <Fact>
    Public Sub BatchModeWritesWhatTheCommandLineWrites()
        Dim dir = Path.Combine(Path.GetTempPath(), "akwarm-batch-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim home = CalcTests.MakeHome()
        home.SaveToFile(Path.Combine(dir, "home.hom"))
        Dim here = Path.GetDirectoryName(GetType(MaintenanceTests).Assembly.Location)
        Dim root = New DirectoryInfo(here)
        ' Walks up from the test output until a parent holds the AkWarmUI folder, under which the
        ' Release AkWarm.exe is built.
        Do Until Directory.Exists(Path.Combine(root.FullName, "AkWarmUI"))
            root = root.Parent
        Loop
        Dim output As String = Nothing, ignored As String = Nothing
        Dim code = Run(Path.Combine(root.FullName, "AkWarmUI", "src", "bin", "Release", "AkWarm.exe"), output, "--batch", home.FileName, Path.Combine(dir, "batch.xml"), "Newest", "-ExportHPXML")
        ' The batch run must end with the same exit code as AkWarmCL.exe given the same home.
        Assert.Equal(Run(Path.Combine(here, "AkWarmCL.exe"), ignored, home.FileName, Path.Combine(dir, "cl.xml")), code)
        Assert.Contains("Finished: CalculatedWithValidationErrors", output)
        Dim batch = XDocument.Load(Path.Combine(dir, "batch.xml")).Root, cl = XDocument.Load(Path.Combine(dir, "cl.xml")).Root
        Assert.True(CSng(batch.Descendants("EnergyCost").First.Value) > 0)
        ' Values are compared as text, so the two outputs must format EnergyCost and RatingPoints
        ' the same way.
        Assert.Equal(cl.Descendants("EnergyCost").First.Value, batch.Descendants("EnergyCost").First.Value)
        Assert.Equal(cl.Descendants("RatingPoints").First.Value, batch.Descendants("RatingPoints").First.Value)
        Assert.Equal("HPXML", XDocument.Load(Path.Combine(dir, "batch.hpxml")).Root.Name.LocalName)
    End Sub

    <Fact>
    Public Sub AnErrorReportUploadsTheProjectWithTheNotesAndTheError()
        Dim dir = Path.Combine(Path.GetTempPath(), "akwarm-uploads-" & Guid.NewGuid().ToString("N"))
        Dim root = New DirectoryInfo(Path.GetDirectoryName(GetType(MaintenanceTests).Assembly.Location))
        Do Until Directory.Exists(Path.Combine(root.FullName, "stubs"))
            root = root.Parent
        Loop
        ' The receiver on the port of the program's ErrorReportUploadUrl; it says so once it listens.
        Dim exe = Path.Combine(root.FullName, "stubs", "UploadReceiver", "bin", "Release", "UploadReceiver.exe")
        ' The receiver gets port 8769 and the folder it saves uploads to.
        Using receiver = Process.Start(New ProcessStartInfo("mono", $"""{exe}"" 8769 ""{dir}""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            receiver.StandardOutput.ReadLine()
            Try
                ' The message that follows an upload, or the e-mail offered instead, is closed.
                Using report As New AkWarmUI.ErrorReportingForm("System.ApplicationException: Test Exception", "Pressed Calculate"), answer As New Timer With {.Interval = 200}
                    ' Every 200 ms the timer closes any modal form; its Tick still runs while
                    ' ShowDialog pumps messages, so a message box raised inside PerformClick is
                    ' dismissed.
                    AddHandler answer.Tick, Sub()
                                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                                    If f.Modal Then f.Close()
                                                Next
                                            End Sub
                    answer.Start()
                    report.AkWarmProject = CalcTests.MakeHome()
                    report.Show()
                    CType(report.Controls.Find("btnSendFile", True).Single(), Button).PerformClick()
                    ' An error while no file is open has nothing to send: the e-mail is offered.
                    Using none As New AkWarmUI.ErrorReportingForm("System.ApplicationException: Test Exception")
                        none.Show()
                        CType(none.Controls.Find("btnSendFile", True).Single(), Button).PerformClick()
                    End Using
                End Using
                ' Single checks that exactly one file arrived, because the form with no project
                ' sends nothing.
                Dim sent = Directory.GetFiles(dir).Single()
                Assert.Equal(".hm2", Path.GetExtension(sent))
                ' Debug of the uploaded project holds the notes, a blank line, then the error
                ' text.
                Assert.Equal("Pressed Calculate" & vbLf & vbLf & "System.ApplicationException: Test Exception", Project.OpenFromFile(sent).Debug)
            Finally
                ' Kill in Finally ends the receiver whether or not the assertions pass.
                receiver.Kill()
            End Try
        End Using
    End Sub

End Class
