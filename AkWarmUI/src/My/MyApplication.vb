Namespace My
''' <summary>
''' Partial class supplying event-handling logic for the application.
''' </summary>
Partial Friend Class MyApplication


#Region "Event Handlers"

    ''' <summary>
    ''' Handles the UnhandledException event of the MyApplication control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs" /> instance containing the event data.</param>
    ''' <remarks>
    ''' Opens a ErrorReportingForm and sets e.ExitApplication to false so it 
    ''' doesn't shut down the application so the program user 
    ''' can continue to work.  If the error is really 
    ''' critical, the program will probablly shut itself down.
    ''' </remarks>
    Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

        ' log it
        My.Application.Log.WriteException(e.Exception, TraceEventType.Critical, "; Unhandled Exception; " &
                                          " Exception: " & e.Exception.StackTrace)

        ' Open a general error "reporting" form:
        Dim errorReport As New ErrorReportingForm(e.Exception.ToString, "")

        ' Get the current AWproject object from the active Mdi home or building: 
        If TypeOf My.Application.MainForm.ActiveMdiChild Is Home Then
            ' With no active child, both type checks fail and the report carries no project.
            errorReport.AkWarmProject = CType(My.Application.MainForm.ActiveMdiChild, Home).ThisAkWarmProject
        ElseIf TypeOf My.Application.MainForm.ActiveMdiChild Is Building Then ' it is the Building form
            errorReport.AkWarmProject = CType(My.Application.MainForm.ActiveMdiChild, Building).ThisAkWarmProject
        End If

        ' open the form
        errorReport.ShowDialog()

        ' don't let it shut down
        e.ExitApplication = False

    End Sub

    ''' <summary>
    ''' Installs the user files and runs batch mode if it is requested on the command line.
    ''' </summary>
    ''' <param name="commandLineArgs">The command line arguments of the application.</param>
    Protected Overrides Function OnInitialize(commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
        ' install example and help files from previous version if this is a newer version
        InstallUserFiles()

        ' batch mode?
        Dim args = commandLineArgs.ToList
        Dim batchModeIndex = args.FindIndex(Function(arg) String.Equals(arg, "--batch", StringComparison.OrdinalIgnoreCase) _
                                               OrElse String.Equals(arg, "-b", StringComparison.OrdinalIgnoreCase))

        If batchModeIndex >= 0 Then
            ' The flag is removed so batch processing receives only its own arguments; only the
            ' first match is removed, and a second flag would be passed through.
            args.RemoveAt(batchModeIndex)
            BatchMode.RunInBatchMode(args.ToArray())
            ' Returning False stops startup here, so the splash screen and main window are never
            ' created and the application ends after batch processing.
            Return False
        End If

        ' The base call lets normal startup continue, with the splash screen and the main window.
        Return MyBase.OnInitialize(commandLineArgs)

    End Function

    ''' <summary>
    ''' Installs the user files.
    ''' </summary>
    Private Sub InstallUserFiles()

        ' Any failure ends copying quietly, and startup still goes on.
        Try

            Dim personal As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            Dim folders = {"Sample Files", "Batch Processing Examples"}

            For Each folder As String In folders

                Dim destinationDirectory As String = IO.Path.Combine(
                    personal,
                    "AkWarm",
                    folder)

                If Not IO.Directory.Exists(destinationDirectory) Then
                    IO.Directory.CreateDirectory(destinationDirectory)
                End If

                Dim sourceDirectory As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, folder)
                ' Only top-level files are copied, not subfolders; if the source folder is missing
                ' this throws and the remaining folders are skipped.
                For Each file In IO.Directory.GetFiles(sourceDirectory)

                    Dim outputFile As String = IO.Path.Combine(destinationDirectory, IO.Path.GetFileName(file))

                    ' Existing files are never overwritten, so a user's edited copies survive and
                    ' only new files are added.
                    If Not IO.File.Exists(outputFile) Then
                        IO.File.Copy(file, outputFile)
                    End If

                Next file

            Next

        Catch ex As Exception

            ' do nothing...
            ' if it doesn't work, that's okay.

        End Try

    End Sub

#End Region

End Class

End Namespace
