Imports System.IO
Imports AkWarmCalc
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

End Class
