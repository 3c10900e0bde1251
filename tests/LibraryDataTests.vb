Imports System.IO
Imports System.Reflection
Imports AkWarmCalc
Imports AkWarmEnergyLibraryEntities
Imports Xunit

''' <summary>
''' The energy library and sample files that ship beside the program.
''' </summary>
Public Class LibraryDataTests

    ''' <summary>
    ''' The runner runs from the test output (test.sh), so the program folder LibraryUtil copies
    ''' LibraryFiles from is the one where the shipped files are copied as they are beside the program.
    ''' </summary>
    <Fact>
    Public Sub TheSampleHomeAndBuildingCalculateWithTheNewestLibrary()
        Dim folder = Path.GetDirectoryName(GetType(LibraryDataTests).Assembly.Location)
        Dim newest = LibraryUtil.NewestEnergyLibrary()
        EnergyUtil.SetEnergyLibrary(New AkWarmEnergyLibrary.EnergyLibrary(newest.FileName))
        Dim home = Project.OpenFromFile(Path.Combine(folder, "Sample Files", "Sample Home.hm2"))
        Dim errors As New List(Of String)
        Dim calc As New CalcController(home)
        AddHandler calc.ImprovementCalcError, Sub(m) errors.Add(m)
        calc.Calculate()
        Dim building = ProjectComm.OpenFromFile(Path.Combine(folder, "Sample Files", "Sample Building.hmc"))
        building.Calculate()
        Dim r = {Path.GetFileName(newest.FileName), home.Hm.EnrgResults.EnergyCost, home.Hm.RateResults.RatingStars,
                 home.Hm.ImpResults.ImprovementList.Count, String.Join(" ", errors),
                 building.Bldg.EnrgResults.EnergyCost, building.Bldg.ImpResults.ImprovementList.Count}
        Assert.Equal("2026-07-02.lib", r(0))
        ' A 1,600 ft2 gas-heated 1985 Anchorage home: about $3,100 a year, a star rating, and every
        ' improvement it lists (attic, walls, windows, furnace, water heater, air sealing,
        ' thermostat, ventilation, lights and appliances) is analyzed.
        Assert.InRange(CSng(r(1)), 2500, 4000)
        Assert.InRange(CSng(r(2)), 1, 6)
        Assert.Equal(14, CInt(r(3)))
        Assert.Equal("", r(4))
        ' A 4,000 ft2 oil-heated Fairbanks office: about $11,000 a year, with the lighting
        ' retrofit and the attic insulation.
        Assert.InRange(CSng(r(5)), 9000, 14000)
        Assert.Equal(2, CInt(r(6)))
    End Sub

    ''' <summary>
    ''' The wizards name library records by ID: OK on each option gives, in the shipped library,
    ''' the framing and insulation its name gives ("2x6_16in_R19", "Vented_2x12_R30", mobile home
    ''' roofs: an R-7 batt, b) adds the Thinsulation batt, c) EPS sheathing) and the garage's
    ''' uninsulated wood panel door. Dialogs the garage wizard raises are answered OK.
    ''' </summary>
    <Fact>
    Public Sub TheWizardsGiveTheLibraryRecordsTheirOptionsName()
        Dim folder = Path.GetDirectoryName(GetType(LibraryDataTests).Assembly.Location)
        EnergyUtil.SetEnergyLibrary(New AkWarmEnergyLibrary.EnergyLibrary(Path.Combine(folder, "LibraryFiles", "2026-07-02.lib")))
        Dim elib = EnergyUtil.EnergyLibrary
        Dim insul = Function(id As Integer) elib.GetEnergyLibraryObject(Of Insulation)(id)
        Dim frame = Function(id As Integer) elib.GetEnergyLibraryObject(Of Framing)(id).Name
        Dim wizard = Function(name As String, opt As String) As Object
                         Dim w = CType(Activator.CreateInstance(GetType(AkWarmUI.MDImain).Assembly.GetType("AkWarmUI." & name), True), Form)
                         CType(w.Controls.Find(opt, True).Single, RadioButton).Checked = True
                         w.GetType.GetMethod("cmdOK_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(w, {Nothing, EventArgs.Empty})
                         Return w
                     End Function

        For Each opt In {"optWallType_2x4_16in_R11", "optWallType_2x6_16in_R19", "optWallType_2x6_24in_R19"}
            Dim wall = wizard("AboveGradeWallWizard", opt).SelectedWall.MainWall
            Assert.Equal(opt.Split("_"c)(1) & " " & opt.Split("_"c)(3), frame(wall.FrameType) & " R" & insul(wall.Insulation.InsulID).RValue)
        Next
        For Each opt In {"optCeiling_Vented_2x10_R19_24OC", "optCeiling_Vented_2x12_R30_24OC", "optCeiling_Vented_2x14_R38_24OC",
                         "optCeiling_Unvented_2x16_R19_24OC", "optCeiling_Unvented_2x12_R38_24OC",
                         "optCeiling_MobileHome_A", "optCeiling_MobileHome_B", "optCeiling_MobileHome_C"}
            Dim ceiling As Sh_CeilingCathedral = wizard("CathedralCeilingWizard", opt).SelectedCeiling
            Dim inside = insul(ceiling.InsideInsul.InsulID)
            Assert.True(inside.IsBatt, opt)
            Assert.Equal(If(opt.Contains("_R"), opt.Split("_"c)(3), "R7"), "R" & inside.RValue)
            Assert.Equal(opt.EndsWith("_B"), ceiling.OutsideInsul.InsulID > 0 AndAlso insul(ceiling.OutsideInsul.InsulID).Name.StartsWith("Thinsulation"))
            Assert.Equal(opt.EndsWith("_C"), ceiling.InsulSheathing.InsulID > 0 AndAlso insul(ceiling.InsulSheathing.InsulID).Name.Contains("EPS"))
        Next

        Using answer As New Timer With {.Interval = 200}
            AddHandler answer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList
                                            f.DialogResult = DialogResult.OK
                                        Next
                                    End Sub
            answer.Start()
            For Each opt In {"optWall2x4", "optWall2x6"}
                Dim parts As List(Of ShellComponent) = wizard("GarageWizard", opt).ShellComponents
                Dim wall = parts.OfType(Of Sh_AboveWall).Single.MainWall
                Assert.Equal(opt.Substring(7) & " R" & If(opt = "optWall2x4", 11, 19), frame(wall.FrameType) & " R" & insul(wall.Insulation.InsulID).RValue)
                Dim door = elib.GetEnergyLibraryObject(Of Door)(parts.OfType(Of Sh_GarageDoor).Single.DoorID)
                Assert.Equal(CShort(ShellComponent.ShellCompType.Garage_Door), door.ShellTypeID.Value)
                Assert.Equal("Wood panel garage door, uninsulated", door.Name)
            Next
        End Using
    End Sub

End Class
