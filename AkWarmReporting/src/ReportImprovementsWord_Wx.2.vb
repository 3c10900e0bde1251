' Builds the weatherization improvement options report in Word from a project's home model. The
' constructor captures the model and file name and registers four optional sections; CreateReport
' then fills a template. CreateReport first runs CalcReportValues to derive display strings and
' fills every plain bookmark from ImprovementData. It then writes rating-step warnings, CO
' results, the fuel table, the improvement summary and per-improvement details at a set of kept
' bookmarks, with RatingDesc and GetAverageFuelPrices supplying cell text. Finally the document is
' protected, its bookmarks are deleted, and FinalizeReport runs even if filling failed.
Imports System.IO
Imports AkWarmCalc

Public Class ReportImprovementsWord_Wx
    Inherits WordReport
    Implements IImprovementsReport

    ''' <summary>
    ''' Holds the values the template's plain bookmarks are filled from; CalcReportValues must run
    ''' before they are read.
    ''' </summary>
    Private mImprovementData As New ImprovementData
    ''' <summary>
    ''' Rating scale object fetched from the energy library by key 1 when the report object is
    ''' created; it converts points to star levels and descriptions.
    ''' </summary>
    Private mRatingInfo As AkWarmEnergyLibraryEntities.RatingInfo = EnergyUtil.EnergyLibrary().GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.RatingInfo)(1)
    Public Overrides ReadOnly Property Title() As String
        Get
            Return "Improvement Options Report"
        End Get
    End Property
    Public Overrides ReadOnly Property Description() As String
        Get
            Return "Microsoft Word improvement options report for weatherization."
        End Get
    End Property
    Public Overrides ReadOnly Property HelpTopic As String
        Get
            Return "Improvement_Options_Report.htm"
        End Get
    End Property
    ''' <summary>
    ''' Only Hm and FileName are copied from the project. The four section names registered here
    ''' must match the strings passed to IsSectionIncluded in CreateReport exactly, or those
    ''' sections silently drop out.
    ''' </summary>
    Sub New(ByVal proj As Project)
        MyBase.New()
        mImprovementData.Hm = proj.Hm
        mImprovementData.FileName = proj.FileName
        With _ReportSections
            .Add(New AkWarmReportSection("Detailed Improvement Descriptions"))
            .Add(New AkWarmReportSection("Improvements Boilerplate"))
            .Add(New AkWarmReportSection("Miscellaneous Boilerplate"))
            .Add(New AkWarmReportSection("CO Levels"))
        End With
    End Sub
    ''' <summary>
    ''' Pull together the values needed from various other mImprovementDatatables, properties, etc. that will be needed for display.
    ''' </summary>
    Private Sub CalcReportValues()
        ' An unmatched house type leaves HouseType empty, and a garage size of zero or less leaves
        ' GarageDesc empty. RedTotals and BoilerText are not set here.
        With mImprovementData
            .AsIsRatingStarsDesc = mRatingInfo.RatingStarsDesc(.Hm.RateResults.RatingPoints)
            Select Case .Hm.HmInputs.HouseType
                Case HomeInputs.HomeType.SingleFamily
                    .HouseType = "Single Family"
                Case HomeInputs.HomeType.MobileHome
                    .HouseType = "Mobile Home"
                Case HomeInputs.HomeType.MultiFamilyOneUnit
                    .HouseType = "Multi-Family, One Unit"
                Case HomeInputs.HomeType.MultiFamilyBuilding
                    .HouseType = "Multi-Family, Whole Building"
            End Select
            If .Hm.EnrgResults.GarageSize > 0 Then .GarageDesc = .Hm.EnrgResults.GarageSize & "-Car Attached Garage"
            .ImpTotals = .Hm.ImpResults.TotalsAll
            .AkWarmCalcVer = .Hm.EnrgResults.CalcVersionInfo.AkWarmCalcVersion
            .LibraryVer = FormatDateTime(.Hm.EnrgResults.CalcVersionInfo.LibraryVersion, DateFormat.ShortDate)
        End With
    End Sub
    ''' <summary>
    ''' Builds a three-line cell text; vbVerticalTab becomes a manual line break in Word. The step
    ''' count is the change in star number divided by 0.5, so it counts half-star moves. Example:
    ''' post 72.3 and as-is 65.0 points, with star numbers 4.0 and 3.0, give "72.3 points", the
    ''' short star description, "Increase:" and "7.3 pts, 2 steps".
    ''' </summary>
    Private Function RatingDesc(post_pts As Single, as_is_pts As Single) As String
        Dim result = Format(post_pts, "0.0 points")
        With mRatingInfo
            result &= vbVerticalTab & .RatingStarsDescShort(post_pts)
            result &= vbVerticalTab & "Increase:"
            Dim delta_stars As Single = (.RatingStarsNumber(post_pts) - .RatingStarsNumber(as_is_pts)) / 0.5
            result &= vbVerticalTab & Format(post_pts - as_is_pts, "0.0 pts") & ", "
            ' Only a rounded value of exactly 1 gets the singular "step".
            result &= Format(delta_stars, "0") & IIf(CInt(delta_stars) = 1, " step", " steps")
        End With
        Return result
    End Function
    Public Overrides Sub CreateReport()
        ' Must run before the bookmark loop, which reads the derived strings.
        CalcReportValues()

        ' Create a collection of boilerplate
        Dim boiler As New BoilerplateLib.BoilerplateLibrary(Path.Combine(My.Application.Info.DirectoryPath, "Snippets"))

        ' As-is points serve as the baseline for every "more points needed" value and every
        ' per-improvement increase below.
        Dim as_is_pts As Single = mImprovementData.Hm.RateResults.RatingPoints
        Dim result = WordObject()
        ' If no Word instance is available the report is skipped, and FinalizeReport is not
        ' reached.
        If result Is Nothing Then Return
        Try
            Call InitializeReport(result, Path.Combine(My.Application.Info.DirectoryPath, ObtainTemplateFile("improve_rpt_Wx")))
            ' Save these bookmark ranges for later
            Dim bkmks_to_keep() As String = {"ImprovementFooterRow", _
                                        "SummaryFooterRow", _
                                        "MiscInfoTitle", _
                                        "MiscInfoItems", _
                                        "AdditionalPoints", _
                                        "FuelUsed", _
                                        "HealthSafetyCOValues"}
            ' Every bookmark not named in bkmks_to_keep is overwritten with the value
            ' GetDataByName returns for its name, called with an underscore separator. The kept
            ' bookmarks are anchors that the steps below navigate to and insert rows or text at.
            For Each bk In result.ActiveDocument.Bookmarks
                If Not bkmks_to_keep.Contains(bk.Name) Then
                    bk.Range.Text = mImprovementData.GetDataByName(bk.Name, "_"c)
                End If
            Next

            ' Add in the additional points needed warnings
            With result.Selection
                .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="AdditionalPoints")
                .Font.Size = 8
                ' Star levels are scaled by 10 so an integer loop can walk half-star levels.
                ' Example: a current rating of 2.5 starts at 30 and lists 3.0, 3.5 and so on up to
                ' the maximum level, each with the points still needed above the as-is score.
                For i As Integer = CInt(mImprovementData.Hm.RateResults.RatingStars * 10) + 5 To CInt(mRatingInfo.MaximumLevel * 10) Step 5
                    Dim min_pts As Single = mRatingInfo.MinPointsForLevel(i / 10)
                    .Font.Bold = True
                    .TypeText(vbVerticalTab & Format(min_pts - as_is_pts, "0.0"))
                    .Font.Bold = False
                    .TypeText(" more points needed to reach ")
                    .Font.Bold = True
                    .TypeText(mRatingInfo.RatingStarsDescShort(min_pts))
                    .Font.Bold = False
                    ' Levels of 3.0 and below use a 5-point minimum increase; higher levels use a
                    ' 3-point minimum. The note is added only when the gap to that level is
                    ' smaller than the minimum.
                    If i <= 30 Then
                        If min_pts - as_is_pts < 5 Then
                            .TypeText(" (a minimum 5 point increase is required to receive an SOLNORIA rebate)")
                        End If
                    Else
                        If min_pts - as_is_pts < 3 Then
                            .TypeText(" (a minimum 3 point increase is required to receive an SOLNORIA rebate)")
                        End If
                    End If
                Next
                If IsSectionIncluded("CO Levels") Then
                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="HealthSafetyCOValues")
                    .Font.Bold = True
                    .TypeText(vbVerticalTab & "The maximum Carbon Monoxide (CO) leakage of a combustion appliance should be less than 25 ppm at steady state conditions.")
                    .Font.Bold = False
                    ' Writes one line per health and safety appliance, with its CO result
                    ' formatted to at most one decimal.
                    For Each appl In mImprovementData.Hm.HmInputs.HealthSafetyAppliances
                        .TypeText("" & vbVerticalTab & "The " & appl.Description.ToString & " test result was " & appl.COTestResults.ToString("0.#") & " ppm.")
                    Next
                    .TypeText(" " & vbVerticalTab) ' Need this to keep the next adds along on the same page
                End If
                ' Add the fuel types to the delivery table
                Dim fuels_as_is As SingleDictionary(Of EnergyUtil.FuelType) = mImprovementData.Hm.EnrgResults.AnnualQuantityFuel.GetSingleDictionary()
                Dim fuels_improved As SingleDictionary(Of EnergyUtil.FuelType) = mImprovementData.Hm.ImpResults.TotalsAll.AnnualQuantityFuel.GetSingleDictionary()

                Dim fuels_costs As SingleDictionary(Of EnergyUtil.FuelType) = GetAverageFuelPrices()
                For Each fuel_type In fuels_as_is.KeyArray()
                    ' A fuel row is written when either the as-is or the improved quantity is
                    ' nonzero. A zero quantity in that row leaves its cell blank rather than
                    ' showing 0.0.
                    If fuels_as_is(fuel_type) <> 0.0 Or fuels_improved(fuel_type) <> 0.0 Then
                        .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="FuelUsed")
                        ' Each new row goes directly above the template row holding FuelUsed, so
                        ' fuels appear in key order and the template row stays last.
                        .InsertRowsAbove(1)
                        .Font.Bold = False
                        .Font.Color = WdColor.wdColorAutomatic
                        .Shading.Texture = WdTextureIndex.wdTextureNone
                        .Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
                        .Shading.BackgroundPatternColor = WdColor.wdColorGray15
                        Dim data = EnergyUtil.FuelData(fuel_type)
                        .TypeText(data.Name)
                        .MoveRight(Unit:=WdUnits.wdCell)
                        ' Price comes from GetAverageFuelPrices for the same fuel key and is
                        ' printed unformatted next to the fuel's unit.
                        .TypeText(String.Format("${0}/{1}", fuels_costs(fuel_type), data.Unit))
                        .MoveRight(Unit:=WdUnits.wdCell)
                        If fuels_as_is(fuel_type) <> 0.0 Then .TypeText(fuels_as_is(fuel_type).ToString("#,##0.0"))
                        .MoveRight(Unit:=WdUnits.wdCell)
                        If fuels_improved(fuel_type) <> 0.0 Then .TypeText(fuels_improved(fuel_type).ToString("#,##0.0"))
                    End If
                Next
                ' The Total row is inserted above the bookmark row after all fuel rows. It sums
                ' every fuel quantity, including fuels skipped above because both values were
                ' zero.
                .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="FuelUsed")
                .InsertRowsAbove(1)
                .Font.Color = WdColor.wdColorAutomatic
                .Shading.Texture = WdTextureIndex.wdTextureNone
                .Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
                .Shading.BackgroundPatternColor = WdColor.wdColorGray15
                .Font.Bold = True
                .TypeText("Total")
                .Font.Bold = False
                .MoveRight(Unit:=WdUnits.wdCell)
                .MoveRight(Unit:=WdUnits.wdCell)
                .TypeText(fuels_as_is.Sum.ToString("#,##0.0"))
                .MoveRight(Unit:=WdUnits.wdCell)
                .TypeText(fuels_improved.Sum.ToString("#,##0.0"))
                ' Deletes the placeholder template row that carried the FuelUsed bookmark once all
                ' rows sit above it.
                .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="FuelUsed")
                .Rows.Delete()
                ' Add the improvement line items
                For Each imp In mImprovementData.Hm.ImpResults.ImprovementList
                    ' Inserting above the footer row each time keeps summary rows in
                    ' ImprovementList order.
                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="SummaryFooterRow")
                    .InsertRowsAbove(1)
                    .Font.Color = WdColor.wdColorAutomatic
                    .Font.Bold = False
                    .Shading.Texture = WdTextureIndex.wdTextureNone
                    .Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
                    .Shading.BackgroundPatternColor = WdColor.wdColorWhite
                    ' The location is appended on a second line only when it is non-empty.
                    .TypeText(imp.Description & IIf(imp.Location.Length > 0, vbVerticalTab & "Location - " & imp.Location, ""))
                    .MoveRight(Unit:=WdUnits.wdCell)
                    ' Is Cost Effective
                    If imp.IsCostEffective Then
                        .TypeText("Yes")
                    Else
                        .TypeText("No")
                    End If
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(Format(imp.SavingsAnnual, "$#,##0"))
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(Format(imp.InstallCost, "$#,##0"))
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(Format(imp.BreakEvenCost, "$#,##0"))
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(Format(imp.RatingPtIncrease, "0.0"))
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(RatingDesc(imp.RatingPoints, as_is_pts))
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(Format(imp.BCratio, "0.##"))
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(Format(imp.DesignHeatLoss, "#,##0"))
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(imp.Life.ToString())
                Next
                ' Add the detail for each improvement
                Dim import_desc_values As New Dictionary(Of String, String)
                Dim import_bp_values As New Dictionary(Of String, String)
                For Each imp In mImprovementData.Hm.ImpResults.ImprovementList
                    ' Each improvement gets a shaded header row above the footer. An inserted row
                    ' below it is then merged into one full-width cell, which holds the note,
                    ' description and boilerplate.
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
                    If imp.IsCostEffective Then
                        .TypeText("Yes")
                    Else
                        .TypeText("No")
                    End If
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(Format(imp.SavingsAnnual, "$#,##0"))
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(Format(imp.RatingPtIncrease, "0.0"))
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(RatingDesc(imp.RatingPoints, as_is_pts))
                    .InsertRowsBelow(1)
                    .Cells.Merge()
                    .Font.Color = WdColor.wdColorAutomatic
                    .Shading.Texture = WdTextureIndex.wdTextureNone
                    .Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
                    .Shading.BackgroundPatternColor = WdColor.wdColorWhite
                    .ParagraphFormat.Alignment = WdParagraphAlignment.wdAlignParagraphLeft
                    .Font.Bold = False
                    ' Add Item specific note
                    If imp.Note.Trim(" ").Length > 0 Then
                        .ClearFormatting()
                        .Font.Bold = True
                        .TypeText("Special Note: ")
                        .Font.Bold = False
                        .TypeText(imp.Note.Trim)
                        .TypeParagraph()
                        .TypeParagraph()
                    End If
                    ' Add Improvement Description
                    If IsSectionIncluded("Detailed Improvement Descriptions") Then
                        If imp.DescriptionFile.Trim(" ").Length > 0 Then
                            .ClearFormatting()
                            ' Each description file is inserted only once. Later improvements that
                            ' share the file get a pointer back to the first improvement that used
                            ' it. The file is recorded before its existence is checked, so even a
                            ' missing file is referred back to later.
                            If import_desc_values.ContainsKey(imp.DescriptionFile) Then
                                .TypeText("See the Description above for the Improvement: ")
                                .Font.Italic = True
                                .TypeText(import_desc_values(imp.DescriptionFile))
                                .Font.Italic = False
                                .TypeParagraph()
                            Else
                                import_desc_values(imp.DescriptionFile) = imp.Description
                                Dim bp_filename As String = Path.Combine(My.Application.Info.DirectoryPath, "Descriptions\" & imp.DescriptionFile)
                                If File.Exists(bp_filename) Then
                                    .InsertFile(bp_filename)
                                Else
                                    .TypeText("Missing Improvement Description")
                                    .TypeParagraph()
                                End If
                            End If
                        End If
                    End If
                    ' Add boilerplate
                    If IsSectionIncluded("Improvements Boilerplate") Then
                        For Each bp_basename In imp.SelectedBoilerplate
                            .TypeParagraph()
                            ' An empty file name from the boilerplate library skips the item,
                            ' leaving only the blank paragraph typed before it.
                            Dim bp_filename = boiler.GetFileName(bp_basename)
                            If bp_filename.Length > 0 Then
                                ' Like descriptions, each boilerplate item is inserted once.
                                ' Repeats cite the item's parsed title and the first improvement
                                ' that included it.
                                If import_bp_values.ContainsKey(bp_basename) Then
                                    Dim bp = New BoilerplateLib.Boilerplate
                                    bp.ParseFileName(bp_filename)
                                    .TypeText("See the notes above about '" & bp.Title & "' for the Improvement: ")
                                    .Font.Italic = True
                                    .TypeText(import_bp_values(bp_basename))
                                    .Font.Italic = False
                                    .TypeParagraph()
                                Else
                                    .InsertFile(bp_filename)
                                    import_bp_values(bp_basename) = imp.Description
                                End If
                            End If
                        Next
                    End If
                Next
                ' Miscellaneous non-improvement-specific information
                If IsSectionIncluded("Miscellaneous Boilerplate") AndAlso mImprovementData.Hm.HmInputs.SelectedGeneralBoilerplate.Count > 0 Then
                    result.ActiveDocument.Bookmarks("MiscInfoTitle").Range.Text = "Miscellaneous Improvements and General Information"
                    .GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="MiscInfoItems")
                    For Each bp_basename In mImprovementData.Hm.HmInputs.SelectedGeneralBoilerplate
                        .TypeParagraph()
                        .ClearFormatting()
                        Dim bp_filename = boiler.GetFileName(bp_basename)
                        If bp_filename.Length > 0 Then .InsertFile(bp_filename)
                    Next
                Else
                    ' Remove the Miscellaneous Title bookmark text
                    result.ActiveDocument.Bookmarks("MiscInfoTitle").Range.Text = ""
                End If

                Try
                    ' Disable any additional modifications to this document except for reading
                    result.ActiveDocument.Protect(WdProtectionType.wdAllowOnlyReading, False, RandomPassword, False, False)
                    Dim tablestuffstart = result.ActiveDocument.Bookmarks("SummaryFooterRow").Range.Tables(1).Range
                    result.ActiveDocument.Range(Start:=0, End:=tablestuffstart.Start).Editors.Add(-1)
                    result.ActiveDocument.Range(Start:=tablestuffstart.End, End:=result.ActiveDocument.Range().End).Editors.Add(-1)
                Catch ex As Exception
                    Debug.Print("Unable to lock down the word document")
                End Try

                ' Remove all book marks
                For Each bk In result.ActiveDocument.Bookmarks
                    bk.Delete()
                Next
            End With
        Finally
            ' Runs whether or not filling succeeded, so a partly built document is still finalized
            ' under the project file name.
            Call FinalizeReport(result, mImprovementData.FileName)
        End Try
    End Sub
    ''' <summary>
    ''' Produces one price per fuel type: annual cost divided by consumed units scaled by 1,000,000
    ''' / BtuPerUnit, rounded to the fuel's PriceDecDigits. Example: with BtuPerUnit of 1,000,000, a
    ''' cost of 1200 over 400 units gives 3. Fuels with zero consumption get 0.
    ''' </summary>
    Private Function GetAverageFuelPrices() As SingleDictionary(Of EnergyUtil.FuelType)
        Dim txtAvgCosts As New System.Text.StringBuilder
        Dim CostPerMMBtu As New SingleDictionary(Of EnergyUtil.FuelType)(0)
        Dim total_fuel_cost = mImprovementData.Hm.EnrgResults.AnnualCostFuel.GetSingleDictionary
        Dim fuel_units_consumed = mImprovementData.Hm.EnrgResults.AnnualQuantityFuel.GetSingleDictionary
        ' Iterates the keys of a new dictionary created with an initial value of 0 and reads each
        ' key from the cost and quantity dictionaries.
        For Each ft In CostPerMMBtu.KeyArray
            Dim fd = EnergyUtil.FuelData(ft)
            Dim fuel_cost As Single = 0.0
            Dim units_consumed As Single = 0.0
            fuel_cost = total_fuel_cost(ft)
            units_consumed = fuel_units_consumed(ft)
            If units_consumed <> 0 Then
                CostPerMMBtu(ft) = CSng(Math.Round(fuel_cost / (units_consumed * 1000000.0 / fd.BtuPerUnit), fd.PriceDecDigits))
            Else
                CostPerMMBtu(ft) = 0
            End If
        Next
        Return CostPerMMBtu
    End Function

    ''' <summary>
    ''' Property bag whose property names are what GetDataByName matches against template bookmark
    ''' names. Renaming a property therefore breaks the bookmark that shows it.
    ''' </summary>
    Private Class ImprovementData
        Inherits SmartObject
        Public Property FileName() As String = ""
        Public Property Hm() As HealthAndSafety
        Public Property ImpTotals() As ImprovementResultsTotals
        Public Property RedTotals() As ImprovementResultsTotals
        Public Property BoilerText() As String
        Public Property AsIsRatingStarsDesc() As String = ""
        Public Property HouseType() As String = ""
        Public Property GarageDesc() As String = ""
        Public Property AkWarmCalcVer() As String = ""
        Public Property LibraryVer() As String = ""

    End Class
End Class
