Imports System.Drawing.Printing
Imports System.IO
Imports AkWarmCalc
Imports AkWarmReporting
Imports Xunit

Public Class ReportTests

    Shared Sub New()
        Dim dir As New DirectoryInfo(Path.GetDirectoryName(GetType(ReportTests).Assembly.Location))
        Do Until Directory.Exists(Path.Combine(dir.FullName, "LibraryFiles"))
            dir = dir.Parent
        Loop
        EnergyUtil.SetEnergyLibrary(New AkWarmEnergyLibrary.EnergyLibrary(Path.Combine(dir.FullName, "LibraryFiles", "2026-07-02.xml")))
    End Sub

    Private Shared Function Home(Optional fileName As String = "") As CalcController
        Dim p As Project = CalcTests.MakeHome()
        p.FileName = fileName
        Dim cc As New CalcController(p)
        cc.Calculate()
        Return cc
    End Function

    Private Shared Function Building(fileName As String) As ProjectComm
        Dim pc As New ProjectComm With {.FileName = fileName}
        With pc.Bldg.BldgInputs
            .BldgName = "Harbor Office" : .BldgAddr = "3 Oak St" : .BldgCity = "Anchorage" : .BldgZip = "99501"
            .ReferenceCity = 1 : .ElectricUtility = 1 : .GasUtility = 2 : .YearBuilt = 1990
            Dim space As New BldgSpace With {.Description = "Offices", .PeopleOccupied = 20}
            space.FloorArea.Expression = "5000"
            .BldgSpaceList.Add(space)
            Dim roof As New Sh_CeilingAttic With {.ID = 2, .IDname = "Roof", .FrameSpacing = 24}
            roof.Size.Expression = "5000" : roof.InsideInsul.InsulID = 9 : roof.InsideInsul.Thickness = -99
            roof.ShellImprovement.ImproveID = 1
            .ShellComponents.Add(roof)
            With .HVACsystemExistingProposed.ExistingSystem
                .HtPlantList.Add(New HeatPlant With {.ID = 1, .Description = "Boiler", .Fuel = EnergyUtil.FuelType.Natural_Gas, .SteadyStateEffic = 82, .InputRatingBtu = 300000})
                Dim d As New Distribution With {.Description = "Hydronic"}
                d.HeatPlantLoads.Add(New PlantLoadPercent With {.PlantID = 1, .PlantName = "Boiler", .LoadPercent = 100})
                .ThermalDistributionList.Add(d)
            End With
        End With
        pc.Calculate()
        Return pc
    End Function

    ''' <summary>Prints to a preview and returns the pages drawn.</summary>
    Private Shared Function Pages(r As PrintableReport) As PreviewPageInfo()
        Dim pc As New PreviewPrintController()
        r.PrinterDoc.PrintController = pc
        r.PrinterDoc.Print()
        Return pc.GetPreviewPageInfo()
    End Function

    Private Shared Function TempName(ext As String) As String
        Return Path.Combine(Path.GetTempPath(), "report test " & Guid.NewGuid().ToString("N") & ext)
    End Function

    <Fact>
    Public Sub TheImprovementOptionsReportsFillTheirWordTemplates()
        Dim cc = Home(TempName(".hm2"))
        For Each r As WordReport In {New ReportImprovementsWord_Rate(cc.Proj), New ReportImprovementsWord_Wx(cc.Proj)}
            r.CreateReport()
            Dim html = File.ReadAllText(r.ReportFileName)
            File.Delete(r.ReportFileName)
            Assert.Contains("1 Main St", html)
            Assert.DoesNotContain("<a name=", html)
            Assert.DoesNotContain("Invalid Name", html)
            For Each imp In cc.Proj.Hm.ImpResults.ImprovementList
                Assert.Contains(imp.Description, html)
            Next
        Next
    End Sub

    <Fact>
    Public Sub TheAuditReportsFillTheirTemplatesWithTablesAndCharts()
        Dim pc = Building(TempName(".hmc"))
        For Each r As WordReport In {New ReportAuditWord(pc), New LongReportAuditWord(pc)}
            r.CreateReport()
            Dim html = File.ReadAllText(r.ReportFileName)
            File.Delete(r.ReportFileName)
            Assert.Contains("Energy Audit Report: Harbor Office<", html)
            Assert.Contains("5,000 square feet", html)
            Assert.Equal(3, html.Split({"<img src=""data:image/png;base64,"}, StringSplitOptions.None).Length - 1)
            Assert.Contains("Natural Gas", html)
            Assert.DoesNotContain("Invalid Name", html)
        Next
    End Sub

    <Fact>
    Public Sub TheRatingCertificatePrintsAndExportsAPicture()
        Dim cc = Home()
        Dim r As New ReportEnergyRating(cc.Proj)
        Assert.Equal(3, Pages(r).Length) ' the certificate and the two features pages
        Dim png = New EnergyRatingExporter(r).ExportToPNG()
        Using bmp As New Bitmap(New MemoryStream(png.ByteArr))
            Assert.Equal(1275, bmp.Width)
            Assert.Equal(1650, bmp.Height)
        End Using
        Assert.NotEqual(png.ByteArr, png.ByteArrComplete)
    End Sub

    <Fact>
    Public Sub ThePrintedHomeReportsDrawTheirPages()
        Dim cc = Home()
        Dim hi = cc.Proj.Hm.HmInputs
        Assert.Equal(2, Pages(New PUR101(cc.Proj)).Length)
        Assert.Single(Pages(New ReportEnergyFlows(cc.EnergyCalculator)))
        Assert.Single(Pages(New ReportCostByComponent(cc.EnergyCalculator, New BarGraph(), 1234, 0, "")))
        hi.HealthSafetyAppliances.Add(New HealthSafetyAppliance With {.Normal = HealthSafetyAppliance.PassFail.Fail, .WorseCase = HealthSafetyAppliance.PassFail.Pass})
        Assert.Single(Pages(New CombustionSafetyFailureReport(hi)))

        hi.BEES_MandatoryItems.Synchronize()
        Dim bees As New BEES_ChecklistReport(hi)
        Assert.NotEmpty(Pages(bees))
        Assert.Contains(hi.BEES_MandatoryItems(0).Provision, bees.RichTextControl.Text)
        Assert.Contains("1 Main St", bees.RichTextControl.Text)
        Dim la As New LightsAndAppliancesSummaryReport(cc.Proj)
        Assert.NotEmpty(Pages(la))
        Assert.Contains("AkWarm Version Info", la.RichTextControl.Text)
    End Sub

    <Fact>
    Public Sub TheBuildingInputsReportListsTheInputs()
        Dim r As New BuildingInputsReport(Building(""))
        Dim n = Pages(r).Length
        Assert.True(n >= 1)
        Assert.Contains("Bldg Name: Harbor Office", r.RichTextControl.Text)
        Assert.Contains("Offices", r.RichTextControl.Text)
    End Sub

    <Fact>
    Public Sub TheRenewablesReportIsHtmlWithItsLoadTables()
        Dim html = New RenewablesReport(Home()).HTML()
        Assert.StartsWith("<html>", html)
        Assert.Contains("Renewable Production", html)
        Assert.Contains("Total Load (kWh)", html)
    End Sub

End Class
