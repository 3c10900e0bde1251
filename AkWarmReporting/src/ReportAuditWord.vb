' Builds the short Word audit report for a project by opening a template through the WordReport
' base helpers and filling its bookmarks. CreateReport first replaces each bookmark that is not in
' its own list with a value looked up by name on the private ReportData object, which the
' constructor and CalcReportValues fill. It then moves the Word selection from bookmark to
' bookmark to type building, climate, fuel-cost, chart and improvement content. The three sections
' registered in the constructor decide whether images, the detailed improvement tables and the
' priority table are written or their tables removed. Improvement rows come from the project's
' improvement analyzer, filtered by category, and every bookmark is deleted before FinalizeReport
' runs in a Finally block.
Imports AkWarmEnergyLibraryEntities
Imports AkWarmCalc

Public Class ReportAuditWord
    Inherits WordReport

    ''' <summary>
    ''' Project that supplies the energy calculator and the improvement analyzer;
    ''' AddImprovementCategorySection also reads the analyzer's full list from it to number rows.
    ''' </summary>
    Private mProj As ProjectComm
    ''' <summary>
    ''' Created with the instance, so the constructor can set Hm and FileName on it before
    ''' CreateReport runs.
    ''' </summary>
    Private mReportData As New ReportData
    Private mRatingInfo As RatingInfo

    Public Overrides ReadOnly Property Title() As String
        Get
            Return "Short Audit Report"
        End Get
    End Property

    Public Overrides ReadOnly Property Description() As String
        Get
            Return "Microsoft Word audit report with tables and graphs."
        End Get
    End Property

    Public Overrides ReadOnly Property HelpTopic() As String
        Get
            Return "short-audit"
        End Get
    End Property

    ''' <summary>
    ''' Copies the building and file name into the report data and registers the three optional
    ''' sections. Their names are the same strings CreateReport later passes to IsSectionIncluded.
    ''' </summary>
    Public Sub New(ByVal proj As ProjectComm)

        mProj = proj
        mRatingInfo = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of RatingInfo)(1)


        mReportData.Hm = proj.Bldg
        ' FileName is what FinalizeReport receives at the end of CreateReport.
        mReportData.FileName = proj.FileName

        With _ReportSections
            .Add(New AkWarmReportSection("Improvement Priority Table"))
            .Add(New AkWarmReportSection("Detailed Improvements Table"))
            .Add(New AkWarmReportSection("Images"))
        End With

    End Sub

    ''' <summary>
    ''' Fills the version fields of the report data. It must run before the generic bookmark pass in
    ''' CreateReport, because that pass reads these fields by name.
    ''' </summary>
    Private Sub CalcReportValues()

        With mReportData

            .AkWarmCalcVer = .Hm.EnrgResults.CalcVersionInfo.AkWarmCalcVersion
            ' The library version is shown as a short date rather than as a full date-time value.
            .LibraryVer = FormatDateTime(.Hm.EnrgResults.CalcVersionInfo.LibraryVersion, DateFormat.ShortDate)

        End With

    End Sub

    ''' <summary>
    ''' Fills the whole template in a fixed order: generic bookmarks, header name, images, image
    ''' scaling, named data bookmarks, tables, charts, improvement tables, priority list, and
    ''' finally removal of all bookmarks.
    ''' </summary>
    Public Overrides Sub CreateReport()

        Dim WD As Object = WordObject()

        ' When WordObject returns Nothing, the method does nothing and raises no error.
        If Not WD Is Nothing Then


            ' ObtainTemplateFile supplies the template file name, which is resolved against the
            ' application's install folder.
            InitializeReport(WD, IO.Path.Combine(My.Application.Info.DirectoryPath, ObtainTemplateFile("Energy_Audit_Report")))
            CalcReportValues()

            Dim EC As EnergyCalcComm = mProj.EnergyCalculator
            Dim IC As ImprovementAnalyzerComm = mProj.ImprovementAnalyzer

            Dim chartHelper As New CommercialCharting(mProj)

            Dim blib As New BoilerplateLib.BoilerplateLibrary(IO.Path.Combine(My.Application.Info.DirectoryPath, "Snippets"))

            ' There is no Catch here, so an exception still propagates, but the Finally block
            ' makes FinalizeReport run in any case.
            Try

                'Build table of supported bookmarks
                Dim supportedBookmarks As String() = {"CompareOperatingCostGraph", "ImprovementsCostGraph",
                 "TotalFloorArea", "ExistingTotalHeatingCosts",
                 "RetrofitTotalHeatingCosts", "SavingsTotalHeatingCosts",
                 "ShellImprovement", "ExteriorDoors", "Windows", "AirLeakage", "Mechanical", "SetbackThermostat",
                 "Ventilation", "LightingAndControls", "Refrigeration", "OtherElectricalEquipment",
                 "CookingClothesDrying", "IndoorTemp", "DesignTemp", "AdditionalPoints", "ImageLinks",
                 "ImprovementPriorityList",
                 "PriorityListTotalSavings", "PriorityListTotalCost", "PriorityListTotalPaybackYears",
                 "PriorityListTotalSIR",
                 "ElectricUtility", "GasUtility", "WeatherFuelCity", "HeatingLoad", "HeatingDegreeDays",
                 "AvgAnnualCostkWh", "PeopleOccupied", "AvgAnnualCostccf", "TimeStamp", "AnnualEnergyCostTable"
                                                     }

                'Loop through bookmarks replacing with relevant data
                For Each bookmark In WD.ActiveDocument.Bookmarks
                    ' Listed bookmarks are left for the explicit GoTo steps below. Any other
                    ' bookmark name is treated as a data path, e.g. "BI_BldgName" becomes
                    ' "BldgInputs_BldgName" and is passed to GetDataByName with "_" as the
                    ' separator.
                    If Not supportedBookmarks.Contains(bookmark.Name) Then

                        bookmark.Range.Text = mReportData.GetDataByName(ReplaceShortCuts(bookmark.Name), "_"c)

                    End If
                Next


                'Replace Building Name in header
                Dim bldgnamestart As Integer
                Dim bldgnameend As Integer


                With WD.ActiveDocument.Sections(1).Headers(1)
                    Try
                        Dim headerRange As Object = .Range
                        ' InStr counts from 1 and the range from 0, so the 0-based start of
                        ' "[Building Name]" is InStr - 1 and its end the 1-based place of "]". If the
                        ' text is missing, the next InStr throws (start below 1) and the header stays.
                        bldgnamestart = InStr(.range.text, "[Building Name]") - 1
                        bldgnameend = InStr(bldgnamestart + 1, .Range.Text, "]")

                        ' Narrowing the range to the placeholder means the text assignment
                        ' replaces only "[Building Name]" and keeps the rest of the header.
                        headerRange.SetRange(bldgnamestart, bldgnameend)
                        headerRange.Text = mReportData.Hm.BldgInputs.BldgName
                    Catch ex As Exception

                    End Try
                End With

                With WD.Selection

                    'Add Custom Image links
                    If IsSectionIncluded("Images") Then

                        ' Walks the image links from last to first. Only JPG entries produce
                        ' output; links of other types get neither a picture nor their notes.
                        For CustomImageIndex As Integer = mReportData.Hm.BldgInputs.ImageLinks.Count - 1 To 0 Step -1

                            If mReportData.Hm.BldgInputs.ImageLinks(CustomImageIndex).ImageType = AkWarmCalc.ImageLink.ImageTypes.JPG Then
                                Dim customImageFolder As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
                                ' AddPicture needs a file, so the stored bytes are decoded and
                                ' saved under the link's ImageName in the current user's
                                ' application-data folder.
                                Dim customimagepath As String = customImageFolder & "\" & mReportData.Hm.BldgInputs.ImageLinks(CustomImageIndex).ImageName
                                Dim customImageMS As New System.IO.MemoryStream(mReportData.Hm.BldgInputs.ImageLinks(CustomImageIndex).ImageByteArr)

                                Try
                                    ' Rejects an ImageName such as "..\..\x.jpg" that resolves
                                    ' outside the folder. Such an entry is neither saved nor
                                    ' inserted.
                                    If IsPathInsideFolder(customimagepath, customImageFolder) Then
                                        Using customImage As System.Drawing.Image = System.Drawing.Image.FromStream(customImageMS)
                                            customImage.Save(customimagepath)
                                        End Using
                                        .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="ImageLinks")
                                        .InlineShapes.AddPicture(customimagepath)
                                    End If
                                Catch ex As Exception

                                End Try
                                ' The notes are typed after the Try block, so they still appear
                                ' when decoding, saving or inserting the picture fails.
                                .ClearFormatting()
                                .TypeText(mReportData.Hm.BldgInputs.ImageLinks(CustomImageIndex).Notes.Trim)
                                .TypeParagraph()
                            End If
                        Next

                    End If

                    'Scale Images
                    For Each pic In WD.ActiveDocument.InlineShapes
                        ' Proportional shrink to 150 points wide. For example, a 600×400 picture
                        ' gets height 400×(150/600)=100, then width 150. The height is computed
                        ' first, while the width is still the original. This covers every inline
                        ' shape present at this point, including template pictures, but not the
                        ' charts, which are added later.
                        If pic.Width > 150 Then
                            pic.Height = pic.Height * (150 / pic.Width)
                            pic.Width = 150

                        End If
                    Next

                    'Date
                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="TimeStamp")
                    ' The stamp uses the local clock at generation time, not any date stored in
                    ' the project.
                    .TypeText(DateTime.Now.ToShortDateString & " " & DateTime.Now.ToShortTimeString)

                    ' Floor Area
                    Dim bldgAreaFloat As Single
                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="TotalFloorArea")
                    bldgAreaFloat = mReportData.Hm.BldgInputs.BldgSpaceList.FloorArea
                    ' The floor area is rounded to whole square feet, with thousands separators.
                    .TypeText(Format(bldgAreaFloat, "#,##0 square feet"))

                    'People Occupied
                    Dim ppl As Integer
                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="PeopleOccupied")
                    ppl = mReportData.Hm.BldgInputs.BldgSpaceList.PeopleOccupied
                    .TypeText(Format(ppl, "#,##0"))

                    ' City
                    Dim refcity As Integer
                    Dim cityObj As City
                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="WeatherFuelCity")
                    ' The city name comes from the calculator's building reference city, looked up
                    ' in the energy library.
                    refcity = EC.Building.ReferenceCity

                    cityObj = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of City)(refcity)

                    .TypeText(cityObj.Name)

                    Dim dlr As EnergyCalcComm.DesignHeatLossResults
                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="HeatingLoad")
                    ' The same results also provide the design outdoor and indoor temperatures
                    ' typed further down.
                    dlr = EC.DesignHeatLoss(0.82F, 0.25F)
                    ' vbVerticalTab becomes a line break inside one Word paragraph, so the four
                    ' statements stay in the bookmarked paragraph.
                    .TypeText(String.Format("Design Loss at Space:  {0:#,##0} Btu/hour " & vbVerticalTab &
                                            "with Distribution Losses:  {1:#,##0} Btu/hour " & vbVerticalTab &
                                            "Plant Input Rating assuming {2:0.0}% Plant Efficiency and {3:0}% Safety Margin: {4:#,##0} Btu/hour " & vbVerticalTab &
                                            "Note: Additional Capacity should be added for DHW and other plant loads, if served.",
                                            dlr.SpaceLoss,
                                            dlr.LossWithDistribLosses,
                                            dlr.PlantEfficiency * 100,
                                            dlr.SafetyMargin * 100,
                                            dlr.PlantInputRating))


                    ' Design Temp
                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="DesignTemp")
                    ' This weather object is built from the input's reference city and is used
                    ' only for the degree days passed to the benchmarks table. The
                    ' HeatingDegreeDays bookmark reads EC.Wx instead.
                    Dim weather As New AkWarmCalc.Weather(mReportData.Hm.BldgInputs.ReferenceCity)
                    .TypeText(Math.Round(dlr.DesignOutdoorTemp, 1).ToString)

                    'Indoor Temp
                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="IndoorTemp")
                    .TypeText(Math.Round(dlr.DesignIndoorTemp, 1).ToString)


                    'Fuel Utilities
                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="ElectricUtility")
                    ' Library IDs -9 and -99 print "None" and an empty string when the lookup
                    ' finds nothing; see LookupLibraryValue.
                    .TypeText(LookupLibraryValue(mReportData.Hm.BldgInputs.ElectricUtility, "Utility", "Name"))

                    'Heating Degree Days
                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="HeatingDegreeDays")
                    .TypeText(String.Format("{0:#,##0} deg F-days", EC.Wx.HeatingDegreeDays))

                    'Gas Utility(Though there is no place to put this in the report currently)
                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="GasUtility")
                    .TypeText(LookupLibraryValue(mReportData.Hm.BldgInputs.GasUtility, "Utility", "Name"))

                    'Average Annual Electricity Cost
                    Dim annualKwh As Single
                    Dim avgkWhCost As Single

                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="AvgAnnualCostkWh")
                    annualKwh = EC.FuelSummary.AnnualFuelUse(EnergyUtil.FuelType.Electric, BuildingEnergyUse.FuelUsageUnit.PurchasedUnits)
                    ' Average rate is annual cost divided by purchased kWh. For example, $1,000
                    ' over 5,000 kWh gives 0.2, printed "$0.200/kWh". With no purchased
                    ' electricity the rate prints as $0.000/kWh.
                    avgkWhCost = IIf(annualKwh > 0, EC.FuelSummary.AnnualEnergyCost(EnergyUtil.FuelType.Electric) / annualKwh, 0.0)
                    .TypeText(String.Format("{0:$0.000}/kWh", avgkWhCost))

                    'Average Annual Gas Cost
                    Dim annualCcf As Single
                    Dim avgCcfCost As Single
                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="AvgAnnualCostccf")
                    annualCcf = EC.FuelSummary.AnnualFuelUse(EnergyUtil.FuelType.Natural_Gas, BuildingEnergyUse.FuelUsageUnit.PurchasedUnits)
                    ' Same rule as electricity, per ccf of purchased natural gas.
                    avgCcfCost = IIf(annualCcf > 0, EC.FuelSummary.AnnualEnergyCost(EnergyUtil.FuelType.Natural_Gas) / annualCcf, 0.0)
                    .TypeText(String.Format("{0:$0.000}/ccf", avgCcfCost))

                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="AnnualEnergyCostTable")
                    ' The shared table builders receive both the existing fuel summary and the
                    ' improved case's fuel summary.
                    LongReportAuditWord.BuildAnnualEnergyCostTable(WD, EC.FuelSummary, IC.ImprovedCalc.FuelSummary)




                    LongReportAuditWord.BuildBenchmarksTable(WD, EC.FuelSummary, IC.ImprovedCalc.FuelSummary, mReportData.Hm.BldgInputs.BldgSpaceList.FloorArea,
                                                             weather.HeatingDegreeDays)

                    'Charts
                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="CompareOperatingCostGraph")
                    .ClearFormatting()
                    ' All three charts go to the same bookmark, and each GoTo moves the selection
                    ' back to it before inserting. GetImagePathFromChart returns an image file
                    ' that CleanChartingImages later removes, and that cleanup is reached only
                    ' when no step throws.
                    Dim chartpath As String = chartHelper.GetImagePathFromChart(chartHelper.GeSpaceHeatingCostByComponent(530, 260))
                    .InlineShapes.AddPicture(chartpath)

                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="CompareOperatingCostGraph")
                    .ClearFormatting()
                    chartpath = chartHelper.GetImagePathFromChart(chartHelper.GetAnnualCostByFuelTypeChart(190, 260))
                    .InlineShapes.AddPicture(chartpath)

                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="CompareOperatingCostGraph")
                    .ClearFormatting()

                    chartpath = chartHelper.GetImagePathFromChart(chartHelper.GetAnnualCostByEndUseChart(430, 260))
                    .InlineShapes.AddPicture(chartpath)

                    'Detailed Improvements Table
                    If IsSectionIncluded("Detailed Improvements Table") Then

                        Dim imProList As ImprovementItemResultsList

                        ' Doors and windows are also Shell improvements, but their subcategory
                        ' lists do not overlap this one. A Shell improvement therefore lands in at
                        ' most one of the three shell tables, and one with an unlisted subcategory
                        ' lands in none.
                        Dim shellSubCategory() As String = {"AboveFloor",
                                                             "AboveWall",
                                                             "BelowFloor",
                                                             "BelowFloorCenter",
                                                             "BelowFloorPerim",
                                                             "BelowWall",
                                                             "CeilingAttic",
                                                             "CeilingCathedral"}

                        Dim shellCategory() As ImprovementItemResults.ImproveCategory = {ImprovementItemResults.ImproveCategory.Shell}
                        imProList = GetImprovementsByCategory(IC.Improvements, shellCategory, shellSubCategory)

                        AddImprovementCategorySection(WD, imProList, "ShellImprovement")

                        Dim doorSubCategory() As String = {"ExternalDoor", "GarageDoor"}
                        Dim doorCategory() As ImprovementItemResults.ImproveCategory = {ImprovementItemResults.ImproveCategory.Shell}
                        imProList = GetImprovementsByCategory(IC.Improvements, doorCategory, doorSubCategory)

                        AddImprovementCategorySection(WD, imProList, "ExteriorDoors")

                        Dim windowSubCategory() As String = {"Window"}
                        Dim windowCategory() As ImprovementItemResults.ImproveCategory = {ImprovementItemResults.ImproveCategory.Shell}
                        imProList = GetImprovementsByCategory(IC.Improvements, windowCategory, windowSubCategory)

                        AddImprovementCategorySection(WD, imProList, "Windows")

                        ' An empty subcategory array means every improvement in the category is
                        ' included; see GetImprovementsByCategory.
                        Dim airLeakSubCategory() As String = {}
                        Dim airLeakCategory() As ImprovementItemResults.ImproveCategory = {ImprovementItemResults.ImproveCategory.Air_Tightening}
                        imProList = GetImprovementsByCategory(IC.Improvements, airLeakCategory, airLeakSubCategory)

                        AddImprovementCategorySection(WD, imProList, "AirLeakage")

                        Dim mechanicalSubCategory() As String = {}
                        Dim mechanicalCategory() As ImprovementItemResults.ImproveCategory = {ImprovementItemResults.ImproveCategory.Mechanical}
                        imProList = GetImprovementsByCategory(IC.Improvements, mechanicalCategory, mechanicalSubCategory)

                        ' False skips the location and existing-system cells, so each row is
                        ' filled with two fewer cells. This suits a template table without those
                        ' columns.
                        AddImprovementCategorySection(WD, imProList, "Mechanical", False)

                        Dim setbackSubCategory() As String = {}
                        Dim setbackCategory() As ImprovementItemResults.ImproveCategory = {ImprovementItemResults.ImproveCategory.Setback_Thermostat}
                        imProList = GetImprovementsByCategory(IC.Improvements, setbackCategory, setbackSubCategory)

                        AddImprovementCategorySection(WD, imProList, "SetbackThermostat")

                        Dim ventSubCategory() As String = {}
                        Dim ventCategory() As ImprovementItemResults.ImproveCategory = {ImprovementItemResults.ImproveCategory.Ventilation}
                        imProList = GetImprovementsByCategory(IC.Improvements, ventCategory, ventSubCategory)

                        AddImprovementCategorySection(WD, imProList, "Ventilation", False)

                        Dim lightnControlSubCategory() As String = {}
                        Dim lightnControlCategory() As ImprovementItemResults.ImproveCategory = {ImprovementItemResults.ImproveCategory.Lighting}
                        imProList = GetImprovementsByCategory(IC.Improvements, lightnControlCategory, lightnControlSubCategory)

                        AddImprovementCategorySection(WD, imProList, "LightingAndControls")

                        Dim refrigerationSubCategory() As String = {}
                        Dim refrigerationCategory() As ImprovementItemResults.ImproveCategory = {ImprovementItemResults.ImproveCategory.Refrigeration}
                        imProList = GetImprovementsByCategory(IC.Improvements, refrigerationCategory, refrigerationSubCategory)

                        AddImprovementCategorySection(WD, imProList, "Refrigeration")

                        Dim eApplSubCategory() As String = {}
                        Dim eApplCategory() As ImprovementItemResults.ImproveCategory = {ImprovementItemResults.ImproveCategory.Other_Electrical}
                        imProList = GetImprovementsByCategory(IC.Improvements, eApplCategory, eApplSubCategory)

                        AddImprovementCategorySection(WD, imProList, "OtherElectricalEquipment")

                        Dim cdSubCategory() As String = {}
                        Dim cdCategory() As ImprovementItemResults.ImproveCategory = {ImprovementItemResults.ImproveCategory.Cooking_Drying}
                        imProList = GetImprovementsByCategory(IC.Improvements, cdCategory, cdSubCategory)

                        AddImprovementCategorySection(WD, imProList, "CookingClothesDrying", False)
                    Else

                        .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="ShellImprovement")

                        ' Only the table that holds the ShellImprovement bookmark is deleted here.
                        .Tables(1).Delete()

                    End If

                    ' Improvements Priority List Table
                    If IsSectionIncluded("Improvement Priority Table") Then

                        Dim totSavings As Single = 0
                        Dim totEnergySavings As Single = 0
                        Dim totMaintSavings As Single = 0
                        Dim totEnergyCost As Single = 0
                        Dim totBreakEvenCost As Single = 0

                        Dim impCounter As Integer = 0
                        ' The counter follows the analyzer's list order, which matches the numbers
                        ' AddImprovementCategorySection derives from IndexOf + 1.
                        For Each imProv In IC.Improvements

                            impCounter += 1

                            .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="ImprovementPriorityList")
                            ' Each new row goes directly above the bookmarked row, which stays
                            ' below all inserted rows, so the rows keep list order.
                            .InsertRowsAbove(1)

                            .ClearFormatting()
                            .TypeText(impCounter.ToString)
                            .MoveRight(Unit:=WdUnits.wdCell)
                            .TypeText(imProv.FullDescription)
                            .MoveRight(Unit:=WdUnits.wdCell)
                            .TypeText(imProv.Description)
                            .MoveRight(Unit:=WdUnits.wdCell)
                            .ParagraphFormat.Alignment = WdParagraphAlignment.wdAlignParagraphRight
                            .TypeText(Format(imProv.SavingsAnnual, "$#,##0"))

                            ' The maintenance savings line appears only when it is positive. The
                            ' energy line always follows, e.g. "$1,200" / "+ $300 Maint. Savings"
                            ' / "/ 12.5 MMBTU" on separate lines of one cell.
                            If imProv.MaintSavingsAnnual > 0 Then
                                .TypeText(vbVerticalTab & "+ " & Format(imProv.MaintSavingsAnnual, "$#,##0") & " Maint. Savings")

                            End If
                            .TypeText(vbVerticalTab & "/ " & Format(imProv.EnergySavingsAnnual, "#0.0") & " MMBTU")
                            .MoveRight(Unit:=WdUnits.wdCell)
                            .ParagraphFormat.Alignment = WdParagraphAlignment.wdAlignParagraphRight
                            .TypeText(Format(imProv.InstallCost, "$#,##0"))
                            .MoveRight(Unit:=WdUnits.wdCell)
                            .ParagraphFormat.Alignment = WdParagraphAlignment.wdAlignParagraphRight
                            .TypeText(String.Format("{0:0.00}", imProv.BCratio))

                            .MoveRight(Unit:=WdUnits.wdCell)
                            .ParagraphFormat.Alignment = WdParagraphAlignment.wdAlignParagraphRight
                            .TypeText(Math.Round(imProv.SimplePaybackYears, 1).ToString)

                            ' Running totals for the totals bookmarks. The summed install cost is
                            ' kept in totEnergyCost.
                            totSavings += imProv.SavingsAnnual
                            totEnergySavings += imProv.EnergySavingsAnnual
                            totMaintSavings += imProv.MaintSavingsAnnual
                            totEnergyCost += imProv.InstallCost
                            totBreakEvenCost += imProv.BreakEvenCost

                        Next

                        .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="PriorityListTotalSavings")
                        .TypeText(Format(totSavings, "$#,##0"))

                        If totMaintSavings > 0 Then
                            .TypeText(vbVerticalTab & "+ " & Format(totMaintSavings, "$#,##0") & " Maint. Savings")

                        End If
                        .TypeText(vbVerticalTab & "/ " & Format(totEnergySavings, "#0.0") & " MMBTU")
                        .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="PriorityListTotalCost")
                        .TypeText(Format(totEnergyCost, "$#,##0"))

                        .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="PriorityListTotalSIR")
                        ' Ratio of total break-even cost to total install cost. For example,
                        ' 30,000 / 10,000 prints 3.
                        .TypeText(Math.Round(totBreakEvenCost / totEnergyCost, 2).ToString)

                        .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="PriorityListTotalPaybackYears")
                        ' Payback is total install cost over energy plus maintenance savings. For
                        ' example, 10,000 / (2,000 + 500) prints "4.0"; with no savings it prints
                        ' "999.9".
                        .TypeText(Format(IIf(totSavings + totMaintSavings > 0, totEnergyCost / (totSavings + totMaintSavings), 999.9), "#,##0.0"))

                        ' Tables(2) is picked by position in the document, so it depends on how
                        ' many tables come before it at this point, including any deleted above.
                        WD.ActiveDocument.Tables(2).AllowPageBreaks = False
                    Else

                        WD.ActiveDocument.Tables(2).Delete()

                    End If

                    ' Deleting from the highest index down keeps the indexes of the bookmarks
                    ' still to be deleted valid.
                    For bookmarkIndex As Integer = WD.ActiveDocument.Bookmarks.Count To 1 Step -1
                        WD.ActiveDocument.Bookmarks(bookmarkIndex).Delete()
                    Next


                End With

                chartHelper.CleanChartingImages()

            Finally

                FinalizeReport(WD, mReportData.FileName)

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Overload that includes the location and existing-system cells.
    ''' </summary>
    Private Sub AddImprovementCategorySection(ByRef pWD As Object,
                                              ByVal pImprovementResultList As ImprovementItemResultsList,
                                              ByVal pBookMark As String)
        AddImprovementCategorySection(pWD, pImprovementResultList, pBookMark, True)

    End Sub

    ''' <summary>
    ''' Writes one table row per improvement above the row holding pBookMark, then deletes that
    ''' bookmarked placeholder row. The cell order is: number, optional location and existing
    ''' system, description, install cost, and savings. With an empty list only the placeholder row
    ''' is removed.
    ''' </summary>
    Private Sub AddImprovementCategorySection(ByRef pWD As Object,
                                          ByVal pImprovementResultList As ImprovementItemResultsList,
                                          ByVal pBookMark As String,
                                          ByVal pShowLocationAndExisting As Boolean)

        Dim sel As Object = pWD.Selection

        Dim curImpItemNumber As Integer
        Dim improvementitem As ImprovementItemResults
        For Each improvementitem In pImprovementResultList

            ' Numbers come from the position in the analyzer's full list, not in the filtered
            ' list, so they match the priority table's numbering.
            curImpItemNumber = mProj.ImprovementAnalyzer.Improvements.IndexOf(improvementitem) + 1
            sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:=pBookMark)
            sel.InsertRowsAbove(1)
            sel.ClearFormatting()
            sel.TypeText(curImpItemNumber.ToString)

            If pShowLocationAndExisting Then
                sel.MoveRight(Unit:=WdUnits.wdCell)
                sel.TypeText(improvementitem.Location)

                sel.MoveRight(Unit:=WdUnits.wdCell)
                sel.TypeText(improvementitem.ExistingSysDescription)
            End If

            sel.MoveRight(Unit:=WdUnits.wdCell)
            sel.TypeText(improvementitem.Description)

            sel.MoveRight(Unit:=WdUnits.wdCell)
            sel.ParagraphFormat.Alignment = WdParagraphAlignment.wdAlignParagraphRight
            sel.TypeText(Format(improvementitem.InstallCost, "$#,##0"))

            sel.MoveRight(Unit:=WdUnits.wdCell)
            sel.ParagraphFormat.Alignment = WdParagraphAlignment.wdAlignParagraphRight
            sel.TypeText(Format(improvementitem.SavingsAnnual, "$#,##0"))
            If improvementitem.MaintSavingsAnnual > 0 Then
                sel.TypeText(vbVerticalTab & "+ " & Format(improvementitem.MaintSavingsAnnual, "$#,##0") & " Maint. Savings")

            End If
            sel.TypeText(vbVerticalTab & "/ " & Format(improvementitem.EnergySavingsAnnual, "#0.0") & " MMBTU")

        Next

        ' Removes the template row once the data rows are in place; the bookmark still marks it
        ' because rows were only inserted above it.
        sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:=pBookMark)
        sel.Rows.Delete()

        sel = Nothing

    End Sub

    ''' <summary>
    ''' Replaces every occurrence of "BI" anywhere in the name, not only a leading one.
    ''' </summary>
    Private Function ReplaceShortCuts(ByVal pString As String) As String

        pString = pString.Replace("BI", "BldgInputs")
        Return pString

    End Function

    ''' <summary>
    ''' Resolves both paths and appends one separator to the folder, so a sibling such as "AppData2"
    ''' does not count as inside "AppData". The comparison ignores case.
    ''' </summary>
    Private Shared Function IsPathInsideFolder(ByVal pPath As String, ByVal pFolder As String) As Boolean

        Dim folderFull As String = IO.Path.GetFullPath(pFolder).TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
        Dim pathFull As String = IO.Path.GetFullPath(pPath)
        Return pathFull.StartsWith(folderFull, StringComparison.OrdinalIgnoreCase)

    End Function

    ''' <summary>
    ''' Keeps the input order. An item is kept when its category is listed and, if any subcategories
    ''' are given, its subcategory is one of them.
    ''' </summary>
    Private Function GetImprovementsByCategory(ByVal pImprovementResultList As ImprovementItemResultsList, ByVal pCategoryList() As ImprovementItemResults.ImproveCategory, ByVal pSubCategoryList() As String) As ImprovementItemResultsList

        Dim ImProList As New ImprovementItemResultsList

        For Each item In pImprovementResultList
            If pCategoryList.Contains(item.ImproveCat) Then
                If pSubCategoryList.Length = 0 Or pSubCategoryList.Contains(item.ImproveSubCat) Then
                    ImProList.Add(item)
                End If
            End If
        Next

        Return ImProList

    End Function

    ''' <summary>
    ''' Returns the library field as a string. Only when the lookup yields Nothing do the IDs -9 and
    ''' -99 map to "None" and an empty string; any other ID then gives "[Error]".
    ''' </summary>
    Public Function LookupLibraryValue(ByVal ID As Long, ByVal LibraryClassName As String, ByVal FieldName As String) As String

        ' Handle special ID values
            Dim Value As Object

            Value = EnergyUtil.EnergyLibrary.LookupEnergyLibraryValue(LibraryClassName, ID, FieldName)

            If Value Is Nothing Then
                If ID = -9 Then
                    Return "None"
                ElseIf ID = -99 Then
                    Return ""
                Else
                    Return "[Error]"

                End If

            End If

        Return CStr(Value)

    End Function

    ''' <summary>
    ''' Adds the annual cost of each end use reported as present by the given energy-use object.
    ''' </summary>
    Public Function SumAnnualEnergyCostByEndUse(ByVal pAnnualEnergyCost As BuildingEnergyUse) As Single

        Dim sumEndUseCost As Single = 0.0

        For Each endUse In pAnnualEnergyCost.EndUsesPresent()
            sumEndUseCost += pAnnualEnergyCost.AnnualEnergyCost(endUse)

        Next

        Return sumEndUseCost

    End Function

    ''' <summary>
    ''' Holds the values that the generic bookmark pass reads by name through GetDataByName: Hm is
    ''' the building and the version fields come from CalcReportValues.
    ''' </summary>
    Private Class ReportData
        Inherits SmartObject

        Public Hm As Building
        Public FileName As String = ""
        Public AkWarmCalcVer As String = ""
        Public LibraryVer As String = ""

    End Class

End Class
