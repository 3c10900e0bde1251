' Loads an AkWarm home (.hom, .hm2) or building (.hmc) file from the command line, selects an
' energy library, records input warnings and validation errors, runs the calculation and writes
' the project as XML, reporting the outcome as a process exit code. Main reads positional
' arguments and hands them to ProcessFile, which branches on the file extension. In both branches
' the energy library is set globally through LoadEnergyLibrary before checking and calculating.
' Later outcomes overwrite earlier ones, so validation errors outrank warnings and a calculation
' failure outranks both. Unreadable input, a bad library or an unwritable output file return at
' once.
Imports AkWarmCalc
Imports System.IO
Imports System.Text
Imports DataAttributes

Module FileProcessing
    ''' <summary>
    ''' Zero means success, 1 and 2 mean results were still produced despite input problems, 10
    ''' means the calculation failed, and the 20s mean processing stopped early.
    ''' </summary>
    Private Enum ExitCodes
        Success = 0
        CalculatedWithValidationErrors = 1
        CalculatedWithValidationWarnings = 2
        CalculationError = 10
        InvalidInputFile = 20
        InvalidLibrary = 21
        ErrorCreatingOutputFile = 22
        OtherProcessingError = 29
    End Enum
    Public Sub Main()
        ' Without arguments only the usage text is printed, and the exit code is InvalidInputFile.
        If My.Application.CommandLineArgs.Count > 0 Then
            Dim InputFileName As String = My.Application.CommandLineArgs.Item(0)
            ' Default output sits beside the input, e.g. "C:\jobs\house.hom" becomes
            ' "C:\jobs\house.xml".
            Dim OutputFileName As String = Path.ChangeExtension(InputFileName, ".xml")
            Dim RequestedVersion As String = "Newest"
            Dim Flags As New List(Of String)
            If My.Application.CommandLineArgs.Count >= 2 Then
                OutputFileName = My.Application.CommandLineArgs.Item(1)
                If My.Application.CommandLineArgs.Count >= 3 Then
                    RequestedVersion = My.Application.CommandLineArgs.Item(2)
                End If
                ' Flags start at the fourth argument, so this loop is empty with two or three
                ' arguments; ProcessFile later matches them case-sensitively.
                For i = 3 To My.Application.CommandLineArgs.Count - 1
                    Flags.Add(My.Application.CommandLineArgs.Item(i))
                Next
            End If

            ' ProcessFile returns an Integer, so it is cast back to the enum, and the console line
            ' prints the name, e.g. "Finished: CalculatedWithValidationErrors".
            Dim RetVal As ExitCodes = CType(ProcessFile(InputFileName, OutputFileName, RequestedVersion, Flags), ExitCodes)
            Environment.ExitCode = RetVal
            Console.WriteLine("Finished: " + RetVal.ToString)
        Else
            Console.WriteLine("Usage: AkWarmCL.exe AkWarmFiletoOpen [OutputFileName [LibraryToUse] [ProcessingFlags: -ExportForHouseRater or -ExportHPXML]]")
            Environment.ExitCode = ExitCodes.InvalidInputFile
        End If
    End Sub

    ''' <summary>
    ''' Returns an ExitCodes value as Integer; the outer Try turns any unexpected exception into
    ''' OtherProcessingError.
    ''' </summary>
    Public Function ProcessFile(ByVal InputFileName As String, OutputFileName As String, RequestedLibraryVersion As String, ProcessingFlags As List(Of String)) As Integer
        Dim RetVal As Integer = ExitCodes.Success
        Try
            Dim Project As Object
            ' LCase lets ".HOM" or ".Hm2" match the lowercase cases.
            Select Case LCase(Path.GetExtension(InputFileName))
                Case ".hom", ".hm2"
                    Dim P As AkWarmCalc.Project
                    Try
                        P = AkWarmCalc.Project.OpenFromFile(InputFileName)
                    Catch ex As Exception
                        Return ExitCodes.InvalidInputFile
                    End Try
                    Console.WriteLine("Loaded AkWarm File: " + InputFileName)


                    Try
                        ' The library is chosen after opening because "BestMatch" needs the
                        ' version information saved in the file.
                        LoadEnergyLibrary(RequestedLibraryVersion, P.ModifiedVersionInfo)
                    Catch ex As Exception
                        Return ExitCodes.InvalidLibrary
                    End Try

                    With P.Hm
                        ' Warnings and validation errors are stored on the inputs rather than only
                        ' printed, so they travel into the XML output.
                        .HmInputs.Warnings = .HmInputs.WarningCheckHome
                        If .HmInputs.Warnings.Count > 0 Then
                            Console.WriteLine("File has input warnings.")
                            RetVal = ExitCodes.CalculatedWithValidationWarnings
                        End If
                        Dim Results As MessageList = New Validator().Validate(.HmInputs)
                        .HmInputs.ValidationErrors = Results.AsListOfString
                        ' Checked after warnings, so a file with both ends with
                        ' CalculatedWithValidationErrors.
                        If .HmInputs.ValidationErrors.Count > 0 Then
                            Console.WriteLine("File has validation errors.")
                            RetVal = ExitCodes.CalculatedWithValidationErrors
                        End If
                    End With


                    Dim CalcController = New CalcController(P)
                    Try
                        CalcController.Calculate()
                    Catch ex As Exception
                        Console.WriteLine("Calculation Failed!")
                        ' Clearing the result objects keeps stale or partial results out of the
                        ' XML, while the exception message is kept in Debug for the output.
                        RetVal = ExitCodes.CalculationError
                        With P.Hm
                            .EnrgResults = Nothing
                            .RateResults = Nothing
                            .ImpResults = Nothing
                            P.Debug = ex.Message
                        End With
                    End Try

                    ' Export failures are only printed and never change the exit code.
                    ' ChangeExtension replaces ".xml", so "out.xml" gives "out.HouseRater.xml".
                    If ProcessingFlags.Contains("-ExportForHouseRater") Then
                        'export house rater version of HPXML as well
                        Try
                            Using writer As TextWriter = New StreamWriter(Path.ChangeExtension(OutputFileName, "HouseRater.xml"), False, New System.Text.UTF8Encoding)
                                writer.Write(P.AsHPXML(, , False, AkWarmCalc.Project.hpxmlUseCase.HouseRater)) 'force house rater to false for this one (otherwise, its the same as the primary export)
                            End Using
                        Catch ex As Exception
                            Console.WriteLine("- Error exporting HouseRater HPXML: " + ex.Message)
                        End Try
                    End If

                    ' With "out.xml" as output this writes "out.hpxml".
                    If ProcessingFlags.Contains("-ExportHPXML") Then
                        'export HPXML as well
                        Try
                            Using writer As TextWriter = New StreamWriter(Path.ChangeExtension(OutputFileName, ".hpxml"), False, New System.Text.UTF8Encoding)
                                writer.Write(P.AsHPXML(, , False, AkWarmCalc.Project.hpxmlUseCase.Standard))
                            End Using
                        Catch ex As Exception
                            Console.WriteLine("- Error exporting HPXML: " + ex.Message)
                        End Try
                    End If

                    ' Cleared only after both HPXML exports, so it affects just the XML written at
                    ' the end.
                    P.Hm.HmInputs.ImageLinks = Nothing 'don't save image links in the output file

                    Project = P

                Case ".hmc"
                    Dim PC As ProjectComm
                    ' Opening a building reads its lamp names from the library, so the newest is
                    ' loaded first, as batch mode does; the requested one is loaded after.
                    LoadEnergyLibrary("Newest", Nothing)
                    Try
                        PC = AkWarmCalc.ProjectComm.OpenFromFile(InputFileName)
                    Catch ex As Exception
                        Return ExitCodes.InvalidInputFile
                    End Try
                    Console.WriteLine("Loaded AkWarm File: " + InputFileName)

                    ' The building branch clears image links straight after opening instead of
                    ' after the calculation.
                    PC.Bldg.BldgInputs.ImageLinks = Nothing

                    ' A library that cannot be loaded stops processing before any checks or
                    ' output.
                    Try
                        LoadEnergyLibrary(RequestedLibraryVersion, PC.ModifiedVersionInfo)
                    Catch ex As Exception
                        Return ExitCodes.InvalidLibrary
                    End Try
                    LoadEnergyLibrary(RequestedLibraryVersion, PC.ModifiedVersionInfo)

                    With PC.Bldg
                        .BldgInputs.Warnings = .BldgInputs.WarningCheckBldg
                        If .BldgInputs.Warnings.Count > 0 Then
                            Console.WriteLine("File has input warnings.")
                            RetVal = ExitCodes.CalculatedWithValidationWarnings
                        End If
                        Dim AkWarmValidator As New Validator
                        .BldgInputs.ValidationErrors = AkWarmValidator.Validate(.BldgInputs).AsListOfString
                        If .BldgInputs.ValidationErrors.Count > 0 Then
                            Console.WriteLine("File has validation errors.")
                            RetVal = ExitCodes.CalculatedWithValidationErrors
                        End If
                    End With

                    Try
                        ' Buildings calculate through ProjectComm itself rather than through a
                        ' CalcController.
                        PC.Calculate()
                    Catch ex As Exception
                        Console.WriteLine("Calculation Failed!")
                        RetVal = ExitCodes.CalculationError
                        ' Only energy and improvement results are cleared here; unlike the home
                        ' branch, nothing is written to Debug.
                        With PC.Bldg
                            .EnrgResults = Nothing
                            .ImpResults = Nothing
                        End With
                    End Try
                    Project = PC
                Case Else
                    ' Any other extension is rejected before a library is loaded or a file is
                    ' written.
                    Return ExitCodes.InvalidInputFile
            End Select
            Try

                ' Project is declared as Object, so ToXML_UTF8 is bound late, at run time, to
                ' whichever project type was loaded; the False argument overwrites an existing
                ' file.
                Using writer As TextWriter = New StreamWriter(OutputFileName, False)
                    writer.Write(Project.ToXML_UTF8())
                End Using
            Catch ex As Exception
                ' A write failure replaces any warning, error or calculation code collected above.
                Return ExitCodes.ErrorCreatingOutputFile
            End Try

            Return RetVal

        Catch ex As Exception
            Return ExitCodes.OtherProcessingError
        End Try
    End Function

    ''' <summary>
    ''' RequestedLibrary is "Newest", "BestMatch" or else taken as the library file name itself. The
    ''' library is set globally through EnergyUtil, so it stays in force for all later opening,
    ''' checking and calculating.
    ''' </summary>
    Public Sub LoadEnergyLibrary(RequestedLibrary As String, LastSavedVersion As VersionInfo)
        Dim LibraryName As String = ""
        Select Case RequestedLibrary
            Case "Newest"
                LibraryName = LibraryUtil.NewestEnergyLibrary().FileName
            Case "BestMatch"
                ' Picks the available library closest to the library and AkWarmCalc versions
                ' recorded when the file was last saved.
                LibraryName = LibraryUtil.BestAvailableLibrary(LastSavedVersion.LibraryVersion, LastSavedVersion.AkWarmCalcVersion).FileName
            Case Else
                LibraryName = RequestedLibrary
        End Select

        EnergyUtil.SetEnergyLibrary(New AkWarmEnergyLibrary.EnergyLibrary(LibraryName))
        Console.WriteLine("Loaded Energy Library: " + LibraryName)
    End Sub

End Module
