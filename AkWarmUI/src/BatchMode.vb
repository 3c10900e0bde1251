' Runs the program without a window. RunInBatchMode attaches to the parent console, splits the
' command line into an input path, an output path, a library choice and flags, then calls
' ProcessFile and ends the process with its result as the exit code. ProcessFile opens a
' residential or commercial file by extension, records warnings and validation errors on the
' inputs, calculates, optionally writes HPXML exports, and saves the project as XML.
' LoadEnergyLibrary installs one library through EnergyUtil.SetEnergyLibrary, so the last call
' before a calculation decides which library that calculation uses.
Imports System.Text
Module BatchMode

    ''' <summary>
    ''' Values become the process exit code: 0 is success, 1 and 2 mean calculated with input
    ''' problems, 10 is a failed calculation, &amp;H14 to &amp;H16 (20 to 22) are load, library and
    ''' output failures, and &amp;H1D (29) covers everything else.
    ''' </summary>
    Private Enum ExitCodes As Integer
        Success = 0
        CalculatedWithValidationErrors = 1
        CalculatedWithValidationWarnings = 2

        CalculationError = 10

        InvalidInputFile = &H14
        InvalidLibrary = &H15
        ErrorCreatingOutputFile = &H16


        OtherProcessingError = &H1D

    End Enum

    Private Declare Function AttachConsole Lib "kernel32.dll" (ByVal dwProcessId As Int32) As Boolean
    Private Const ATTACH_PARENT_PROCESS As Integer = -1

    Sub RunInBatchMode(ByVal args As String())

        ' If the attach fails there is no console to write to, so the sub leaves with code 29 and
        ' prints nothing.
        If Not AttachConsole(ATTACH_PARENT_PROCESS) Then
            Environment.ExitCode = ExitCodes.OtherProcessingError
            Exit Sub
        End If


        ' AutoFlush makes each write reach the attached console at once, so no buffered text is
        ' lost when Environment.Exit ends the process below.
        Dim stdOutStream = New System.IO.StreamWriter(Console.OpenStandardOutput())
        stdOutStream.AutoFlush = True

        Dim errOutStream = New System.IO.StreamWriter(Console.OpenStandardError())
        errOutStream.AutoFlush = True

        Console.SetOut(stdOutStream)
        Console.SetError(errOutStream)
        Try

            Dim InputFileName As String
            Dim OutputFileName As String
            Dim ReqLibraryVersion As String = "Newest"
            Dim ProcessingFlags As New List(Of String)

            ' Arguments are positional: args(0) is the input, args(1) the output, args(2) the
            ' library and args(3) onward are flags. With only "C:\x\a.hom", output becomes
            ' "C:\x\a.xml" and the library stays "Newest".
            If args.Count > 0 Then
                InputFileName = args(0)
                OutputFileName = System.IO.Path.ChangeExtension(InputFileName, ".xml")

                If args.Count >= 2 Then
                    OutputFileName = args(1)
                    If args.Count >= 3 Then
                        ReqLibraryVersion = args(2)
                    End If
                    ' This loop runs only when there are four or more arguments; with two or
                    ' three, 3 To args.Count - 1 is empty.
                    For ii = 3 To args.Count - 1
                        ProcessingFlags.Add(args(ii))
                    Next
                End If


                Dim oExit As ExitCodes = ProcessFile(InputFileName, OutputFileName, ReqLibraryVersion, ProcessingFlags)

                Environment.ExitCode = oExit

                Console.WriteLine("Finished: " & oExit.ToString)

            Else
                ' With no arguments nothing is processed and the exit code is 20.
                Console.WriteLine("Usage: AkWarm.exe AkWarmFiletoOpen [--batch OutputFileName [LibraryToUse] [ProcessingFlags: -ExportForHouseRater or -ExportHPXML]]")
                Console.WriteLine("<Press Enter to Continue>")

                Environment.ExitCode = ExitCodes.InvalidInputFile
            End If
        Catch ex As Exception
            Console.Error.WriteLine($"Error: {ex.Message}")
            Environment.ExitCode = ExitCodes.OtherProcessingError
        End Try

        Environment.Exit(Environment.ExitCode)

    End Sub

    ''' <summary>
    ''' Returns a numeric exit code. A load or library failure returns at once, before any output is
    ''' written. Otherwise later stages overwrite the code: warnings give 2, validation errors then
    ''' give 1, a failed calculation gives 10. For example, a file with both warnings and errors
    ''' that calculates returns 1.
    ''' </summary>
    Public Function ProcessFile(ByVal InputFileName As String, ByVal OutputFileName As String, ByVal RequestedLibraryVersion As String, ByVal ProcessingFlags As List(Of String)) As Integer
        ' Load the Energy Library
        Dim ExitCodeFromProcessing As Integer = ExitCodes.Success
        Try
            ' The newest library is always installed first. A different request replaces it only
            ' after the file is open, because "BestMatch" needs the file's saved version info.
            LoadEnergyLibrary("Newest", Nothing)

            Dim oProject
            ' The extension is lowercased, so ".HOM" also matches. Any other extension returns 20
            ' from Case Else.
            Select Case LCase(System.IO.Path.GetExtension(InputFileName))
                Case ".hom", ".hm2" 'A residential(Audit) file
                    Dim mACP As AkWarmCalc.Project
                    Try
                        mACP = AkWarmCalc.Project.OpenFromFile(InputFileName)
                    Catch ex As Exception
                        Return ExitCodes.InvalidInputFile
                    End Try

                    Console.WriteLine("Loaded AkWarm File: " & InputFileName)

                    ' Any string other than "Newest" or "BestMatch" is taken by LoadEnergyLibrary
                    ' as a library file path.
                    If RequestedLibraryVersion <> "Newest" Then
                        Try
                            LoadEnergyLibrary(RequestedLibraryVersion, mACP.ModifiedVersionInfo)
                        Catch ex As Exception
                            Return ExitCodes.InvalidLibrary
                        End Try
                    End If

                    With mACP.Hm
                        .HmInputs.Warnings = .HmInputs.WarningCheckHome
                        If .HmInputs.Warnings.Count > 0 Then
                            Console.WriteLine("File has input warnings.")
                            ExitCodeFromProcessing = ExitCodes.CalculatedWithValidationWarnings
                        End If

                        ' The validator's message list is stored as strings on the inputs. Only
                        ' its count decides the exit code.
                        Dim msgList = (New DataAttributes.Validator).Validate(.HmInputs, Nothing)
                        .HmInputs.ValidationErrors = msgList.AsListOfString
                        If .HmInputs.ValidationErrors.Count > 0 Then
                            Console.WriteLine("File has validation errors.")
                            ExitCodeFromProcessing = ExitCodes.CalculatedWithValidationErrors
                        End If
                    End With

                    Try
                        Dim mCC = New AkWarmCalc.CalcController(mACP)
                        mCC.Calculate()
                    Catch ex As Exception
                        Console.WriteLine("Calculation Failed!")
                        ExitCodeFromProcessing = ExitCodes.CalculationError

                        With mACP.Hm   'don't save any incorrect results
                            .EnrgResults = Nothing
                            .RateResults = Nothing
                            .ImpResults = Nothing
                        End With
                        ' Only the residential branch keeps the failure message on the project.
                        mACP.Debug = ex.Message
                    End Try
                    ' Flags are matched exactly and case-sensitively by List.Contains. An export
                    ' failure is printed but never changes the exit code. Exports still run after
                    ' a failed calculation, when the results have been cleared.
                    If ProcessingFlags.Contains("-ExportForHouseRater") Then
                        Try
                            ' ChangeExtension turns "out.xml" into "out.HouseRater.xml". New
                            ' UTF8Encoding writes no byte order mark.
                            Using outputFile As System.IO.TextWriter = New System.IO.StreamWriter(System.IO.Path.ChangeExtension(OutputFileName, "HouseRater.xml"), False, New UTF8Encoding)
                                outputFile.Write(mACP.AsHPXML(Nothing, Nothing, False, AkWarmCalc.Project.hpxmlUseCase.HouseRater))
                            End Using
                        Catch ex As Exception
                            Console.WriteLine("- Error exporting HouseRater HPXML: " + ex.Message)
                        End Try
                    End If
                    If ProcessingFlags.Contains("-ExportHPXML") Then
                        Try
                            ' "out.xml" becomes "out.hpxml". Passing Nothing as the use case gives
                            ' the general export rather than the HouseRater one.
                            Using outputFile As System.IO.TextWriter = New System.IO.StreamWriter(System.IO.Path.ChangeExtension(OutputFileName, ".hpxml"), False, New UTF8Encoding)
                                outputFile.Write(mACP.AsHPXML(Nothing, Nothing, False, Nothing))
                            End Using
                        Catch ex As Exception
                            Console.WriteLine("- Error exporting HPXML: " + ex.Message)
                        End Try
                    End If

                    '-- Eliminate images from AkWarm file for now
                    mACP.Hm.HmInputs.ImageLinks = Nothing

                    oProject = mACP

                ' Unlike the residential branch, this one clears images before any library swap,
                ' offers no exports, stores no failure message and has no rate results to clear.
                Case ".hmc" 'A commercial(Comm) file
                    Dim mCCP As AkWarmCalc.ProjectComm

                    Try
                        mCCP = AkWarmCalc.ProjectComm.OpenFromFile(InputFileName)
                    Catch ex As Exception
                        Return ExitCodes.InvalidInputFile
                    End Try

                    Console.WriteLine("Loaded AkWarm File: " & InputFileName)

                    '-- Eliminate images from AkWarm file for now
                    mCCP.Bldg.BldgInputs.ImageLinks = Nothing

                    If RequestedLibraryVersion <> "Newest" Then
                        Try
                            LoadEnergyLibrary(RequestedLibraryVersion, mCCP.ModifiedVersionInfo)
                        Catch ex As Exception
                            Return ExitCodes.InvalidLibrary
                        End Try
                    End If

                    With mCCP.Bldg
                        .BldgInputs.Warnings = .BldgInputs.WarningCheckBldg
                        If .BldgInputs.Warnings.Count > 0 Then
                            Console.WriteLine("File has input warnings.")
                            ExitCodeFromProcessing = ExitCodes.CalculatedWithValidationWarnings
                        End If

                        Dim mVal As New DataAttributes.Validator()
                        Dim mErrs As DataAttributes.MessageList = mVal.Validate(.BldgInputs, Nothing)
                        .BldgInputs.ValidationErrors = mErrs.AsListOfString

                        If .BldgInputs.ValidationErrors.Count > 0 Then
                            Console.WriteLine("File has validation errors.")
                            ExitCodeFromProcessing = ExitCodes.CalculatedWithValidationErrors
                        End If
                    End With

                    Try
                        ' The commercial project calculates itself; no separate controller is
                        ' created.
                        mCCP.Calculate()
                    Catch ex As Exception
                        Console.WriteLine("Calculation Failed!")
                        ExitCodeFromProcessing = ExitCodes.CalculationError
                        With mCCP.Bldg   'don't save any incorrect results
                            .EnrgResults = Nothing
                            .ImpResults = Nothing
                        End With
                    End Try

                    oProject = mCCP
                Case Else
                    Return ExitCodes.InvalidInputFile

            End Select

            ' The main output overwrites any existing file. A write failure returns 22, replacing
            ' any code set above.
            Try
                Using outputFile As System.IO.StreamWriter = New System.IO.StreamWriter(OutputFileName, False)
                    outputFile.Write(oProject.ToXML_UTF8)
                End Using
            Catch ex As Exception
                Return ExitCodes.ErrorCreatingOutputFile
            End Try
            Return ExitCodeFromProcessing
        Catch ex As Exception
            ' Any other exception lands here, such as a failure loading the newest library at the
            ' start, and returns 29.
            Return ExitCodes.OtherProcessingError
        End Try
    End Function
    ''' <summary>
    ''' Resolves the requested name to a library file and makes it the active energy library.
    ''' "BestMatch" reads LastSavedVersion, so it needs a non-null value; ProcessFile passes Nothing
    ''' only together with "Newest".
    ''' </summary>
    Public Sub LoadEnergyLibrary(ByVal RequestedLibrary As String, ByVal LastSavedVersion As AkWarmCalc.VersionInfo)

        Dim libPath As String = ""
        Select Case RequestedLibrary
            Case "Newest"
                libPath = AkWarmCalc.LibraryUtil.NewestEnergyLibrary.FileName
            Case "BestMatch"
                libPath = AkWarmCalc.LibraryUtil.BestAvailableLibrary(LastSavedVersion.LibraryVersion, LastSavedVersion.AkWarmCalcVersion).FileName
            Case Else
                libPath = RequestedLibrary
        End Select
        ' The chosen library replaces the one set by any earlier call, which is why the call order
        ' in ProcessFile decides which library is used for the calculation.
        AkWarmCalc.EnergyUtil.SetEnergyLibrary(New AkWarmEnergyLibrary.EnergyLibrary(libPath))

        Console.WriteLine("Loaded Energy Library: " & libPath)

    End Sub
End Module
