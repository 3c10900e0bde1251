' Builds the Word improvement options report for an energy rating by filling a template's
' bookmarks and tables from the project's rating, energy and improvement results. CreateReport
' first calls CalcReportValues to fill the private ImprovementData holder, then writes every plain
' bookmark from it. It then types text at the named bookmarks: the point increases needed for each
' higher rating level, average fuel prices, CO test results, a summary table, a detailed
' improvement table with description and boilerplate files, and general boilerplate. RatingDesc
' and GetAverageFuelPrices build strings for those steps, and the four section names registered in
' the constructor decide which optional parts are written. The document is then made read-only
' outside the summary table, its bookmarks are removed, and it is handed to FinalizeReport.
Imports AkWarmCalc
Imports AkWarmCalc.EnergyUtil

Public Class ReportImprovementsWord_Rate
    Inherits WordReport
    Implements IImprovementsReport

    Public Overrides ReadOnly Property Title As String
        Get
            Return "Improvement Options Report"
        End Get
    End Property

    Public Overrides ReadOnly Property Description As String
        Get
            Return "Microsoft Word improvement options report for energy ratings."
        End Get
    End Property

    Public Overrides ReadOnly Property HelpTopic As String
        Get
            Return "Improvement_Options_Report.htm"
        End Get
    End Property

    ''' <summary>
    ''' Holds the values for the template's ordinary bookmarks; CreateReport looks them up by
    ''' bookmark name, so field names must match the bookmark names the template uses.
    ''' </summary>
    Private Class ImprovementData
        Inherits SmartObject

        Public FileName As String = ""
        Public Hm As AkWarmCalc.Project
        Public AsIsRatingStarsDesc As String = ""
        Public HouseType As String = ""
        Public GarageDesc As String = ""
        Public ImpTotals As HmImprovementList_Total
        Public AkWarmCalcVer As String = ""
        Public LibraryVer As String = ""
    End Class
    ''' <summary>
    ''' Shared by the constructor, CalcReportValues and CreateReport; the constructor sets Hm and
    ''' FileName, and CalcReportValues fills the rest.
    ''' </summary>
    Private mImprovementData As New ImprovementData()
    ''' <summary>
    ''' Rating level lookups used for star descriptions, star steps and the minimum points for each
    ''' level; loaded once per report object from the energy library.
    ''' </summary>
    Private mRatingInfo As AkWarmEnergyLibraryEntities.RatingInfo = AkWarmCalc.EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.RatingInfo)(1)

    ''' <summary>
    ''' Takes only the project's home and file name; the computed values are filled later by
    ''' CalcReportValues, so results are read when the report is created, not here.
    ''' </summary>
    Public Sub New(ByVal proj As AkWarmCalc.Project)
        mImprovementData.Hm = proj.Hm
        mImprovementData.FileName = proj.FileName

        ' These section names are the exact strings CreateReport passes to IsSectionIncluded, so
        ' renaming one here without changing it there would leave that part always skipped.
        With _ReportSections
            .Add(New AkWarmReportSection("Detailed Improvement Descriptions"))
            .Add(New AkWarmReportSection("Improvements Boilerplate"))
            .Add(New AkWarmReportSection("Miscellaneous Boilerplate"))
            .Add(New AkWarmReportSection("CO Levels"))
        End With
    End Sub

    Private Sub CalcReportValues()
        With mImprovementData
            .AsIsRatingStarsDesc = mRatingInfo.RatingStarsDesc(.Hm.RateResults.RatingPoints)
            ' Home types not listed here leave HouseType as its previous value, an empty string on
            ' a new object.
            Select Case .Hm.HmInputs.HouseType
                Case AkWarmCalc.HomeInputs.HomeType.SingleFamily
                    .HouseType = "Single Family"
                Case AkWarmCalc.HomeInputs.HomeType.MobileHome
                    .HouseType = "Mobile Home"
                Case AkWarmCalc.HomeInputs.HomeType.MultiFamilySingleUnit
                    .HouseType = "Multi-Family, One Unit"
                Case AkWarmCalc.HomeInputs.HomeType.MultiFamilyWholeBuilding
                    .HouseType = "Multi-Family, Whole Building"
            End Select
            ' With no garage GarageDesc stays empty; a size of 2 gives "2-Car Attached Garage".
            If .Hm.EnrgResults.GarageSize > 0 Then
                .GarageDesc = CType(.Hm.EnrgResults.GarageSize, String) + "-Car Attached Garage"
            End If
            .ImpTotals = .Hm.ImpResults.TotalsAll
            .AkWarmCalcVer = .Hm.EnrgResults.CalcVersionInfo.AkWarmCalcVersion()
            .LibraryVer = FormatDateTime(.Hm.EnrgResults.CalcVersionInfo.LibraryVersion(), DateFormat.ShortDate)
        End With
    End Sub

    ''' <summary>
    ''' Builds the rating cell text for an improvement: its points, its short star description, then
    ''' the increase over the as-is points and the number of half-star steps gained.
    ''' </summary>
    Private Function RatingDesc(ByVal post_pts As Single, ByVal as_is_pts As Single) As String

        Dim out As String = Format(post_pts, "0.0 points")

        With mRatingInfo
            ' Star numbers move in half-star steps, so dividing by 0.5 counts steps; for example
            ' star numbers of 4.0 after and 3.0 before give (4.0 - 3.0) / 0.5 = 2 steps.
            Dim post_star_diff As Single = (.RatingStarsNumber(post_pts) - .RatingStarsNumber(as_is_pts)) / 0.5

            ' vbVerticalTab types a manual line break in Word, so each part lands on its own line
            ' within the table cell.
            out += vbVerticalTab + .RatingStarsDescShort(post_pts)
            out += vbVerticalTab + "Increase:"
            ' Only exactly one step uses the singular word; zero or several steps read "steps".
            out += vbVerticalTab & Format(post_pts - as_is_pts, "0.0 pts") + ", " & Format(post_star_diff, "0") & IIf(CInt(post_star_diff) = 1, " step", " steps")

        End With
        Return out
    End Function

    Public Overrides Sub CreateReport()
        ' Must run first, because the bookmark loop below reads the fields it fills.
        CalcReportValues()
        Dim bp As New BoilerplateLib.BoilerplateLibrary(IO.Path.Combine(My.Application.Info.DirectoryPath, "Snippets"))

        ' The as-is rating points, used as the baseline for every "more points needed" figure and
        ' every improvement's increase.
        Dim ts = mImprovementData.Hm.RateResults.RatingPoints

        Dim word_obj As Object = WordObject()
        ' Without a Word object the report returns here before the Try, so FinalizeReport is not
        ' called.
        If word_obj Is Nothing Then Exit Sub

        Try
            With word_obj

                InitializeReport(word_obj, IO.Path.Combine(My.Application.Info.DirectoryPath, ObtainTemplateFile("improve_rpt_Rate")))

                ' These bookmarks are targets for typed text or table rows further down, so the
                ' plain fill loop must leave them untouched.
                Dim bk0 As String() = {
                                    "ImprovementFooterRow",
                                    "SummaryFooterRow",
                                    "MiscInfoTitle",
                                    "MiscInfoItems",
                                    "AdditionalPoints",
                                   "FuelPrices",
                                   "HealthSafetyCOValues"
                                }
                For Each bk As Object In .ActiveDocument.Bookmarks
                    If bk0.Contains(bk.Name) = False Then
                        ' Every other bookmark's text is replaced by the ImprovementData value
                        ' found under the bookmark's name, with '_' passed as the character
                        ' argument.
                        bk.Range.Text = mImprovementData.GetDataByName(bk.Name, "_"c)
                    End If
                Next

                With .Selection
                    Dim lastGroup As String = ""
                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="AdditionalPoints")
                    .Font.Size = 8

                    ' Add the points increases
                    Dim min_points_to_get As Integer = CInt(mImprovementData.Hm.RateResults.RatingStars * 10F) + 5
                    Dim max_points_to_show As Integer = CInt(mRatingInfo.MaximumLevel * 10F)
                    For points As Integer = min_points_to_get To max_points_to_show Step 5
                        Dim min_post_points_to_get As Single = mRatingInfo.MinPointsForLevel(points / 10.0F)
                        .Font.Bold = True : .TypeText(vbVerticalTab + Format(min_post_points_to_get - ts, "0.0")) : .Font.Bold = False
                        .TypeText(" more points needed to reach ")
                        .Font.Bold = True : .TypeText(mRatingInfo.RatingStarsDescShort(min_post_points_to_get)) : .Font.Bold = False
                        ' Levels above 3 (points over 30) use a 3-point rebate threshold and lower
                        ' levels a 5-point one; the note is added only when the gap to that level
                        ' is smaller than the threshold.
                        If points > 30 Then
                            If (min_post_points_to_get - ts) < 3 Then
                                .TypeText(" (a minimum 3 point increase is required to receive an SOLNORIA rebate)")

                            End If
                        Else
                            If (min_post_points_to_get - ts) < 5 Then
                                .TypeText(" (a minimum 5 point increase is required to receive an SOLNORIA rebate)")

                            End If
                        End If
                    Next


                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="FuelPrices")
                    .TypeText(GetAverageFuelPrices)

                    ' Add CO Info here

                    If IsSectionIncluded("CO Levels") Then
                        .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="HealthSafetyCOValues")
                        .Font.Bold = True
                        .TypeText(vbVerticalTab & "The maximum Carbon Monoxide (CO) leakage of a combustion appliance should be less than 25 ppm at steady state conditions.")
                        .Font.Bold = False
                        ' Writes one line per appliance, with its CO result shown to at most one
                        ' decimal place.
                        For Each hs As AkWarmCalc.HealthSafetyAppliance In mImprovementData.Hm.HmInputs.HealthSafetyAppliances
                            .TypeText(vbVerticalTab & "The " + hs.Description.ToString + " test result was " + hs.COTestResults.ToString("0.#") + " ppm.")
                        Next
                        .TypeText(" " + vbVerticalTab)
                    End If


                    ' Add Summary information here

                    For Each imp As ImprovementItemResults In mImprovementData.Hm.ImpResults.ImprovementList

                        ' Each row is inserted above the footer row, so rows appear in the order
                        ' of ImprovementList and the footer stays last.
                        .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="SummaryFooterRow")
                        .InsertRowsAbove(1)
                        .Font.Color = WdColor.wdColorAutomatic
                        .Font.Bold = False

                        .Shading.Texture = WdTextureIndex.wdTextureNone
                        .Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
                        .Shading.BackgroundPatternColor = WdColor.wdColorWhite
                        ' The location is added on a second line only when it is non-empty.
                        .TypeText(imp.Description & IIf(imp.Location.Length > 0, vbVerticalTab + "Location - " + imp.Location, ""))
                        If imp.EligibleForHomeEnergyRebateFunding = False Then
                            .Font.Bold = True
                            .TypeText(vbVerticalTab + "Note: This improvement is not eligible for Home Energy Rebate funding.")
                            .Font.Bold = False
                        End If

                        ' The cells are filled left to right: description, annual savings,
                        ' break-even cost, point increase, rating text and design heat loss, which
                        ' must match the template table's column order.
                        .MoveRight(Unit:=WdUnits.wdCell)
                        .TypeText(Format(imp.SavingsAnnual, "$#,##0"))
                        .MoveRight(Unit:=WdUnits.wdCell)
                        .TypeText(Format(imp.BreakEvenCost, "$#,##0"))
                        .MoveRight(Unit:=WdUnits.wdCell)
                        .TypeText(Format(imp.RatingPtIncrease, "0.0"))
                        .MoveRight(Unit:=WdUnits.wdCell)
                        .TypeText(RatingDesc(imp.RatingPoints, ts))
                        .MoveRight(Unit:=WdUnits.wdCell)
                        .TypeText(Format(imp.DesignHeatLoss, "#,##0"))


                    Next ' add summary information

                    ' Map a description or boilerplate file name to the description of the first
                    ' improvement that inserted it, so later improvements refer back to it instead
                    ' of inserting it again.
                    Dim included_desc As New Dictionary(Of String, String)
                    Dim included_bp As New Dictionary(Of String, String)


                    For Each imp As ImprovementItemResults In mImprovementData.Hm.ImpResults.ImprovementList

                        ' The detailed table also inserts above its footer; each improvement gets
                        ' a grey header row plus one merged white row below for its notes and
                        ' attached text.
                        .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="ImprovementFooterRow")
                        .InsertRowsAbove(1)
                        .Font.Color = WdColor.wdColorAutomatic

                        .Shading.Texture = WdTextureIndex.wdTextureNone
                        .Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
                        .Shading.BackgroundPatternColor = WdColor.wdColorGray15
                        .TypeText(imp.Description)
                        .MoveRight(Unit:=WdUnits.wdCell)
                        .TypeText(imp.Location)
                        .MoveRight(Unit:=WdUnits.wdCell)
                        .TypeText(Format(imp.SavingsAnnual, "$#,##0"))
                        .MoveRight(Unit:=WdUnits.wdCell)
                        .TypeText(Format(imp.RatingPtIncrease, "0.0"))
                        .MoveRight(Unit:=WdUnits.wdCell)
                        .TypeText(RatingDesc(imp.RatingPoints, ts))

                        ' The selection moves into the new row, and after merging, everything
                        ' typed up to the next improvement lands in that one cell.
                        .InsertRowsBelow(1)
                        .Cells.Merge()
                        .Font.Color = WdColor.wdColorAutomatic

                        .Shading.Texture = WdTextureIndex.wdTextureNone
                        .Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
                        .Shading.BackgroundPatternColor = WdColor.wdColorWhite
                        .ParagraphFormat.Alignment = WdParagraphAlignment.wdAlignParagraphLeft
                        .Font.Bold = False

                        ' A note that is empty or only spaces is skipped.
                        If imp.Note.Trim(" ").Length > 0 Then
                            .ClearFormatting()
                            .Font.Bold = True
                            .TypeText("Special Note: ")
                            .Font.Bold = False
                            .TypeText(imp.Note.Trim())
                            .TypeParagraph()
                            .TypeParagraph()
                        End If

                        If imp.EligibleForHomeEnergyRebateFunding = False Then
                            .ClearFormatting()
                            .Font.Bold = True
                            .TypeText(vbVerticalTab + "Note: This improvement is not eligible for Home Energy Rebate funding.")
                            .Font.Bold = False
                        End If

                        If IsSectionIncluded("Detailed Improvement Descriptions") Then
                            If imp.DescriptionFile.Trim(" ").Length > 0 Then
                                .ClearFormatting()

                                ' A repeated description file prints a pointer to the first
                                ' improvement that used it; the first use records itself before
                                ' the file is inserted, even if the file turns out to be missing.
                                If included_desc.ContainsKey(imp.DescriptionFile) Then
                                    .TypeText("See the Description above for the Improvement: ")
                                    .Font.Italic = True
                                    .TypeText(included_desc(imp.DescriptionFile))
                                    .Font.Italic = False
                                    .TypeParagraph()
                                Else
                                    included_desc(imp.DescriptionFile) = imp.Description

                                    ' Description files are resolved under the Descriptions folder
                                    ' next to the application.
                                    Dim file_name = IO.Path.Combine(My.Application.Info.DirectoryPath, "Descriptions\" & imp.DescriptionFile)
                                    If IO.File.Exists(file_name) Then
                                        .InsertFile(file_name)
                                    Else
                                        .TypeText("Missing Improvement Description")
                                        .TypeParagraph()
                                    End If

                                End If
                            End If
                        End If


                        If IsSectionIncluded("Improvements Boilerplate") Then
                            For Each file_name In imp.SelectedBoilerplate
                                .TypeParagraph()
                                Dim full_name = bp.GetFileName(file_name)
                                ' Boilerplate names that the library resolves to an empty path are
                                ' skipped with no text, apart from the paragraph already typed
                                ' above.
                                If full_name.Length > 0 Then
                                    ' A repeated boilerplate prints its title, parsed from the
                                    ' file name, plus the first improvement that included it,
                                    ' instead of inserting the file again.
                                    If included_bp.ContainsKey(file_name) Then
                                        Dim bp_obj As New BoilerplateLib.Boilerplate
                                        bp_obj.ParseFileName(full_name)
                                        .TypeText("See the notes above about '" + bp_obj.Title + "' for the Improvement: ")
                                        .Font.Italic = True
                                        .TypeText(included_bp(file_name))
                                        .Font.Italic = False
                                        .TypeParagraph()
                                    Else
                                        .InsertFile(full_name)
                                        included_bp(file_name) = imp.Description
                                    End If
                                End If
                            Next
                        End If
                    Next ' table rows

                    ' The misc title is written only when the section is on and at least one
                    ' general boilerplate is selected; otherwise the title bookmark is blanked so
                    ' no empty heading is left.
                    If IsSectionIncluded("Miscellaneous Boilerplate") AndAlso mImprovementData.Hm.HmInputs.SelectedGeneralBoilerplate.Count > 0 Then
                        'add additional boilerplates

                        word_obj.ActiveDocument.Bookmarks("MiscInfoTitle").Range.Text = "Miscellaneous Improvements and General Information"
                        .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="MiscInfoItems")
                        For Each file_name In mImprovementData.Hm.HmInputs.SelectedGeneralBoilerplate
                            .TypeParagraph()
                            .ClearFormatting()
                            Dim full_name = bp.GetFileName(file_name)
                            If full_name.Length > 0 Then
                                .InsertFile(full_name)
                            End If
                        Next
                    Else
                        word_obj.ActiveDocument.Bookmarks("MiscInfoTitle").Range.Text = ""
                    End If

                End With
                ' Protection is done in its own Try so that a failure only prints a debug message
                ' and the report is still finalized.
                Try
                    ' Makes the whole document read-only, then adds everyone (editor -1) as an
                    ' editor of the ranges before and after the summary table, so that table is
                    ' the only part left locked.
                    .ActiveDocument.Protect(WdProtectionType.wdAllowOnlyReading, False, RandomPassword(), False, False)
                    Dim rng1 = .ActiveDocument.Bookmarks("SummaryFooterRow").Range.Tables(1).Range
                    Dim rng0 = .ActiveDocument.Range(Start:=0, End:=rng1.Start)
                    rng0.Editors.Add(-1)
                    Dim rng2 = .ActiveDocument.Range(Start:=rng1.End, End:=.ActiveDocument.Range().End)
                    rng2.Editors.Add(-1)
                Catch ex As Exception
                    Debug.Print("Unable to lock down the word document")
                End Try

                ' Runs after protection, because the protection step still needs the
                ' SummaryFooterRow bookmark to find the summary table.
                For Each bkm In .ActiveDocument.Bookmarks
                    bkm.Delete()
                Next

            End With
        Finally
            ' Runs even when writing the document throws, so the report is always finalized once
            ' Word was obtained.
            FinalizeReport(word_obj, mImprovementData.FileName)
        End Try
    End Sub


    ''' <summary>
    ''' Builds the "Name = $price/unit" list for fuels whose computed price is not zero, joined with
    ''' commas.
    ''' </summary>
    Private Function GetAverageFuelPrices() As String
        Dim out_str As New Text.StringBuilder

        ' Starts with every fuel key at 0; prices are then filled in place before the list is
        ' written.
        Dim fuel_prices As New SingleDictionary(Of AkWarmCalc.EnergyUtil.FuelType)(0)

        Dim est_fuel_cost = mImprovementData.Hm.EnrgResults.AnnualCostFuel.GetSingleDictionary()
        Dim est_fuel_usage = mImprovementData.Hm.EnrgResults.AnnualQuantityFuel.GetSingleDictionary()

        For Each fuel_type In fuel_prices.KeyArray

            Dim fdat As FuelDataStruct = FuelData(fuel_type)

            Dim estimated_cost As Single = 0
            Dim estimated_usage As Single = 0

            estimated_cost = est_fuel_cost(fuel_type)
            estimated_usage = est_fuel_usage(fuel_type)

            If estimated_usage <> 0 Then
                ' Turns annual cost and usage into a price per fuel unit, rounded to that fuel's
                ' digits; for example a cost of 1200 with a usage of 100 and 100,000 Btu per unit
                ' gives 100 × 1,000,000 / 100,000 = 1000 units, so a price of 1.2.
                fuel_prices(fuel_type) = Math.Round(estimated_cost / (estimated_usage * 1000000.0 / fdat.BtuPerUnit), fdat.PriceDecDigits)
            Else
                ' Zero usage gives a zero price, which avoids dividing by zero and leaves that
                ' fuel out of the list.
                fuel_prices(fuel_type) = 0
            End If
        Next

        For Each fuel_type In fuel_prices.KeyArray

            Dim fdat As FuelDataStruct = FuelData(fuel_type)

            If fuel_prices(fuel_type) <> 0 Then

                ' The separator is added only before the second and later entries, so the list has
                ' no leading comma.
                If out_str.Length <> 0 Then
                    out_str.Append(", ")
                End If
                out_str.AppendFormat("{0} = ${1}/{2}", fdat.Name, fuel_prices(fuel_type), fdat.Unit)
            End If
        Next
        Return out_str.ToString
    End Function

End Class
