' Runs the command-line calculator under mono and checks its exit codes and the files it writes.
' Run quotes the arguments and returns the exit code, and SavedHome saves a CalcTests home into
' the shared folder Dir for the tool to read. The tests cover a home with its exports, a built
' building and a shipped sample building, and the codes for a non-project input and for a missing
' library.
Imports System.IO
Imports AkWarmCalc
Imports Xunit

''' <summary>Runs AkWarmCL.exe as a user would, on a home and a building saved by the program's own code.</summary>
Public Class CommandLineTests

    ''' <summary>
    ''' There is one folder per test run, shared by every test in the class because the field is
    ''' Shared; the GUID keeps separate runs from reusing each other's files.
    ''' </summary>
    Private Shared ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "akwarmcl-" & Guid.NewGuid().ToString("N"))

    Private Shared Function Run(ParamArray args As String()) As Integer
        Dim exe = Path.Combine(Path.GetDirectoryName(GetType(CommandLineTests).Assembly.Location), "AkWarmCL.exe")
        ' Every argument is wrapped in double quotes, so a path with spaces reaches the tool as
        ' one argument.
        Dim psi As New ProcessStartInfo("mono", """" & exe & """ " & String.Join(" ", args.Select(Function(a) """" & a & """"))) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p = Process.Start(psi)
            ' Standard output is read to its end before waiting, so the child can't stall on a
            ' full output pipe while this process waits for it to exit.
            p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function

    Private Shared Function SavedHome() As String
        Directory.CreateDirectory(Dir)
        Dim fname = Path.Combine(Dir, "home.hom")
        Dim p = CalcTests.MakeHome()
        p.SaveToFile(fname)
        Return p.FileName
    End Function

    <Fact>
    Public Sub AHomeIsCalculatedToXMLWithItsExportFiles()
        Dim home = SavedHome()
        Dim out = Path.Combine(Dir, "result.xml")
        ' The test home lacks what an official rating asks for (rater, client's first name, attachments).
        Assert.Equal(1, Run(home, out, "Newest", "-ExportHPXML", "-ExportForHouseRater"))
        Dim xml = XDocument.Load(out).Root
        Assert.True(CSng(xml.Descendants("EnergyCost").First.Value) > 0)
        Assert.NotEmpty(xml.Descendants("RatingPoints"))
        ' The export files take the output path's name: result.xml gives result.hpxml and
        ' result.HouseRater.xml.
        Assert.Equal("HPXML", XDocument.Load(Path.Combine(Dir, "result.hpxml")).Root.Name.LocalName)
        Assert.Equal("HPXML", XDocument.Load(Path.Combine(Dir, "result.HouseRater.xml")).Root.Name.LocalName)
        ' With the input alone, the tool is expected to write its XML beside the input under the
        ' same name.
        Assert.Equal(1, Run(home))
        Assert.True(File.Exists(Path.ChangeExtension(home, ".xml")))
    End Sub

    <Fact>
    Public Sub ABuildingIsCalculatedToXML()
        Directory.CreateDirectory(Dir)
        Dim pc = CalcTests.MakeBuilding()
        pc.SaveToFile(Path.Combine(Dir, "office.hmc"))
        Dim out = Path.Combine(Dir, "office.xml")
        ' The test building leaves out inputs the validator asks for (occupants, schedules, building type).
        Assert.Equal(1, Run(pc.FileName, out, "BestMatch"))
        Assert.True(CSng(XDocument.Load(out).Root.Descendants("EnergyCost").First.Value) > 0)
        ' The sample building's lighting retrofit names its lamps from the library.
        Dim sample = Path.Combine(Path.GetDirectoryName(GetType(CommandLineTests).Assembly.Location), "Sample Files", "Sample Building.hmc")
        Assert.Equal(0, Run(sample, out, "Newest"))
        Assert.Contains("Replace with 60 LED (2) Linear LED tube, 4 ft, 15 W", File.ReadAllText(out))
    End Sub

    <Fact>
    Public Sub BadInputAndMissingLibraryGiveTheirCodes()
        Directory.CreateDirectory(Dir)
        Dim txt = Path.Combine(Dir, "notes.txt")
        File.WriteAllText(txt, "x")
        Assert.Equal(20, Run(txt, Path.Combine(Dir, "a.xml")))
        ' A third argument naming a library file that isn't there is expected to give 21 and write
        ' no output.
        Assert.Equal(21, Run(SavedHome(), Path.Combine(Dir, "b.xml"), Path.Combine(Dir, "none.lib")))
        Assert.False(File.Exists(Path.Combine(Dir, "b.xml")))
    End Sub

End Class
