Imports System.Drawing.Printing
Imports System.IO
Imports AkWarmCalc
Imports AkWarmReporting
Imports Xunit

Public Class ReportTests

    Shared Sub New()
        Dim dir As New DirectoryInfo(Path.GetDirectoryName(GetType(ReportTests).Assembly.Location))
        ' Walks up from the test assembly's folder until it reaches a folder holding LibraryFiles.
        ' If no ancestor has one, dir.Parent becomes Nothing at the root, and the next
        ' dir.FullName throws.
        Do Until Directory.Exists(Path.Combine(dir.FullName, "LibraryFiles"))
            dir = dir.Parent
        Loop
        ' The energy library is shared state. Setting it in the shared constructor makes it ready
        ' before any test in this class builds or calculates a project.
        EnergyUtil.SetEnergyLibrary(New AkWarmEnergyLibrary.EnergyLibrary(Path.Combine(dir.FullName, "LibraryFiles", "2026-07-02.xml")))
    End Sub

    Private Shared Function Home(Optional fileName As String = "") As CalcController
        ' Only the Word-report test passes a temporary path as the FileName. The other callers
        ' leave it empty. The home is calculated before it is returned, so its results are ready
        ' to read.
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
            ' The insulation and improvement IDs refer to entries in the energy library loaded
            ' above.
            roof.Size.Expression = "5000" : roof.InsideInsul.InsulID = 9 : roof.InsideInsul.Thickness = -99
            roof.ShellImprovement.ImproveID = 1
            .ShellComponents.Add(roof)
            With .HVACsystemExistingProposed.ExistingSystem
                ' The plant's ID of 1 is the PlantID the distribution below points to. Its
                ' LoadPercent of 100 places the whole hydronic load on this one boiler.
                .HtPlantList.Add(New HeatPlant With {.ID = 1, .Description = "Boiler", .Fuel = EnergyUtil.FuelType.Natural_Gas, .SteadyStateEffic = 82, .InputRatingBtu = 300000})
                Dim d As New Distribution With {.Description = "Hydronic"}
                d.HeatPlantLoads.Add(New PlantLoadPercent With {.PlantID = 1, .PlantName = "Boiler", .LoadPercent = 100})
                .ThermalDistributionList.Add(d)
            End With
        End With
        ' Calculating here fills the building's results before any report reads them.
        pc.Calculate()
        Return pc
    End Function

    ''' <summary>Prints to a preview and returns the pages drawn.</summary>
    Private Shared Function Pages(r As PrintableReport) As PreviewPageInfo()
        Dim pc As New PreviewPrintController()
        ' With a PreviewPrintController in place, Print renders each page into an in-memory image
        ' instead of sending it to a printer. GetPreviewPageInfo then returns one entry per page
        ' drawn.
        r.PrinterDoc.PrintController = pc
        r.PrinterDoc.Print()
        Return pc.GetPreviewPageInfo()
    End Function

    Private Shared Function TempName(ext As String) As String
        ' The GUID in "N" format is 32 hex digits with no hyphens, so every call gives a new name.
        ' The name contains spaces, so the reports are written to paths with spaces.
        Return Path.Combine(Path.GetTempPath(), "report test " & Guid.NewGuid().ToString("N") & ext)
    End Function

    <Fact>
    Public Sub TheImprovementOptionsReportsFillTheirWordTemplates()
        Dim cc = Home(TempName(".hm2"))
        ' Both reports are built from the same calculated project. The loop below checks that each
        ' one wrote its own file with its own heading.
        Dim reports As WordReport() = {New ReportImprovementsWord_Rate(cc.Proj), New ReportImprovementsWord_Wx(cc.Proj)}
        Dim headings = {"<h1>Home Energy Improvement Options</h1>", "<h1>Weatherization Improvement Options</h1>"}
        For Each r In reports
            r.CreateReport()
        Next
        ' Each report keeps its own file beside the other.
        For i = 0 To 1
            Dim html = File.ReadAllText(reports(i).ReportFileName)
            Assert.Contains(headings(i), html)
            Assert.Contains("1 Main St", html)
            Assert.DoesNotContain("<a name=", html)
            Assert.DoesNotContain("Invalid Name", html)
            ' Every improvement the calculation produced must appear by its description in both
            ' reports.
            For Each imp In cc.Proj.Hm.ImpResults.ImprovementList
                Assert.Contains(imp.Description, html)
            Next
        Next
        For Each r In reports
            File.Delete(r.ReportFileName)
        Next
    End Sub

    <Fact>
    Public Sub TheAuditReportsFillTheirTemplatesWithTablesAndCharts()
        Dim pc = Building(TempName(".hmc"))
        ' Both audit reports read the same calculated building.
        For Each r As WordReport In {New ReportAuditWord(pc), New LongReportAuditWord(pc)}
            r.CreateReport()
            Dim html = File.ReadAllText(r.ReportFileName)
            ' The file is deleted as soon as it has been read, before the assertions, so a failing
            ' assertion leaves no temporary file behind.
            File.Delete(r.ReportFileName)
            Assert.Contains("Energy Audit Report: Harbor Office<", html)
            ' The floor area expression "5000" shows up with a thousands separator.
            Assert.Contains("5,000 square feet", html)
            ' Splitting on the PNG data-URI prefix gives one more piece than there are matches.
            ' Four pieces therefore means exactly three embedded chart images.
            Assert.Equal(3, html.Split({"<img src=""data:image/png;base64,"}, StringSplitOptions.None).Length - 1)
            ' The boiler's fuel type reaches the report under the name "Natural Gas".
            Assert.Contains("Natural Gas", html)
            Assert.DoesNotContain("Invalid Name", html)
        Next
    End Sub

    <Fact>
    Public Sub TheCalculatedHomeCarriesItsRatingCertificatePicture()
        Dim cc = Home()
        Assert.Equal(2, Pages(New ReportEnergyRating(cc.Proj)).Length) ' the certificate and the features page
        ' As the program shows a calculated home's results.
        Dim results As New AkWarmUI.CalculationResultsControl With {.CalcResults = cc}
        ' The certificate is read after the results control has been given the calculated
        ' controller.
        Dim png = cc.Proj.Hm.EnergyRatingCertificate
        Using bmp As New Bitmap(New MemoryStream(png.ByteArr))
            ' 1275 by 1650 pixels is an 8.5 by 11 inch page at 150 dots per inch.
            Assert.Equal(1275, bmp.Width)
            Assert.Equal(1650, bmp.Height)
            ' The title is drawn 3.1 to 7.5 inches across and from 1 inch down, at 150 dots an inch.
            Dim dark = 0
            ' At 150 dots per inch, 3.1 to 7.5 inches gives columns 465 to 1124, and 1 inch down
            ' gives row 150. A pixel counts as dark when its red channel is below 128.
            For x = 465 To 1124
                For y = 150 To 195
                    If bmp.GetPixel(x, y).R < 128 Then dark += 1
                Next
            Next
            ' The band is 660 by 46 pixels, 30360 in all, so at least 1001 of them must be dark.
            Assert.True(dark > 1000, dark & " dark dots in the title")
        End Using
        ' The certificate's two byte arrays must differ.
        Assert.NotEqual(png.ByteArr, png.ByteArrComplete)
    End Sub

    <Fact>
    Public Sub ThePrintedHomeReportsDrawTheirPages()
        Dim cc = Home()
        ' The same input object is changed further down. The failing appliance is added only after
        ' the earlier reports have printed.
        Dim hi = cc.Proj.Hm.HmInputs
        Assert.Equal(2, Pages(New PUR101(cc.Proj)).Length)
        ' The energy flows report is printed twice: first to a preview to count its pages, then
        ' through the printer to a file.
        Dim flows As New ReportEnergyFlows(cc.EnergyCalculator)
        Assert.Single(Pages(flows))
        Dim ps = TempName(".ps")
        flows.PrinterDoc.PrinterSettings.PrintToFile = True
        flows.PrinterDoc.PrinterSettings.PrintFileName = ps
        ' A StandardPrintController sends the pages to the printer settings. With PrintToFile set,
        ' the output goes to the file named above.
        flows.PrinterDoc.PrintController = New StandardPrintController
        flows.PrinterDoc.Print()
        ' Printed to a PostScript file, its figures read back as numbers.
        Dim psi As New ProcessStartInfo("ps2ascii", """" & ps & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim text As String
        Using gs = Process.Start(psi)
            ' ReadToEnd returns only once ps2ascii closes its output, so the whole text is there
            ' before the file is deleted.
            text = gs.StandardOutput.ReadToEnd()
        End Using
        File.Delete(ps)
        ' Matches, for example, "Useable Internal:  12,345.6 MMBtu": digits with commas, exactly
        ' one decimal, and two spaces after the colon.
        Assert.Matches("Useable Internal:  [\d,]+\.\d MMBtu", text)
        Assert.Matches("Solar Utilization:  \d\.\d{3}\s", text)
        Assert.Single(Pages(New ReportCostByComponent(cc.EnergyCalculator, New BarGraph(), 1234, 0, "")))
        ' One check fails under normal conditions, so the combustion failure report has an entry
        ' to list.
        hi.HealthSafetyAppliances.Add(New HealthSafetyAppliance With {.Normal = HealthSafetyAppliance.PassFail.Fail, .WorseCase = HealthSafetyAppliance.PassFail.Pass})
        Assert.Single(Pages(New CombustionSafetyFailureReport(hi)))

        ' The checklist is synchronized before the report is built and before its first item is
        ' read below.
        hi.BEES_MandatoryItems.Synchronize()
        Dim bees As New BEES_ChecklistReport(hi)
        Assert.NotEmpty(Pages(bees))
        ' The rich text is checked after printing, once the report has filled it.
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
        ' Only a lower bound on the page count is checked.
        Assert.True(n >= 1)
        Assert.Contains("Bldg Name: Harbor Office", r.RichTextControl.Text)
        Assert.Contains("Offices", r.RichTextControl.Text)
    End Sub

    <Fact>
    Public Sub TheRenewablesReportIsHtmlWithItsLoadTables()
        ' HTML() builds the report text directly, with no printing involved.
        Dim html = New RenewablesReport(Home()).HTML()
        Assert.StartsWith("<html>", html)
        Assert.Contains("Renewable Production", html)
        Assert.Contains("Total Load (kWh)", html)
    End Sub

End Class
