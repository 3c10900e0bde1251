''' <summary>
''' Builds a Word improvement-options report for a home's energy rating from a project. The
''' constructor keeps the project's home and file name and registers four optional sections.
''' CreateReport first fills the display fields through CalcReportValues, then opens the template
''' and fills its simple bookmarks. It then writes the rest at named bookmarks with the Word
''' selection: points needed per star level, fuel prices, CO results, a summary table and a detailed
''' improvement table with descriptions and boilerplate, and general boilerplate. Finally it locks
''' the summary table, deletes all bookmarks and hands the document to FinalizeReport; RatingDesc
''' and GetAverageFuelPrices format text pieces along the way.
''' </summary>
Public Class ReportImprovementsWord_Rate : Inherits WordReport : Implements IImprovementsReport

    ''' <summary>
    ''' Holds the values that simple template bookmarks are filled from, looked up by bookmark name
    ''' through GetDataByName; Hm and FileName come from the constructor, the rest from
    ''' CalcReportValues.
    ''' </summary>
    Private Class ImprovementData
        Inherits AkWarmCalc.SmartObject

        Public FileName As String = ""
        Public AsIsRatingStarsDesc As String = ""

        Public HouseType As String = ""

        Public GarageDesc As String = ""
        ''' <summary>
        ''' Set from the home's TotalsAll improvement results in CalcReportValues.
        ''' </summary>
        Public ImpTotals As AkWarmCalc.ImprovementTotals
        Public AkWarmCalcVer As String = ""
        Public LibraryVer As String = ""
        ''' <summary>
        ''' Source of every rating, energy and improvement figure used in the report.
        ''' </summary>
        Public Hm As AkWarmCalc.Home
    End Class

    Private mImprovementData As New ImprovementData()
    ''' <summary>
    ''' Fetched once per report object from the energy library; supplies star descriptions, point
    ''' thresholds per level and the maximum level used throughout.
    ''' </summary>
    Private mRatingInfo As AkWarmEnergyLibraryEntities.RatingInfo = AkWarmCalc.EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.RatingInfo)(1)

    Public Overrides ReadOnly Property Title() As String
        Get
            Return "Improvement Options Report"
        End Get
    End Property

    Public Overrides ReadOnly Property Description() As String
        Get
            Return "Microsoft Word improvement options report for energy ratings."
        End Get
    End Property

    Public Overrides ReadOnly Property HelpTopic() As String
        Get
            Return "improvement-options-report"
        End Get
    End Property

    ''' <summary>
    ''' The section names added here are the exact strings CreateReport later passes to
    ''' IsSectionIncluded, so a name changed in one place only would silently drop that section.
    ''' </summary>
    Public Sub New(ByVal proj As AkWarmCalc.Project)

        ' get starting info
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
    ''' Must run before the simple bookmarks are filled, which is why CreateReport calls it first.
    ''' HouseType stays empty when the home type matches none of the four cases, and GarageDesc
    ''' stays empty unless the garage size is above zero; a size of 2 gives "2-Car Attached Garage".
    ''' </summary>
    Private Sub CalcReportValues()
        With mImprovementData

            ' a few additional things to fix up
            .AsIsRatingStarsDesc = mRatingInfo.RatingStarsDesc(.Hm.RateResults.RatingPoints)

            Select Case .Hm.HmInputs.HouseType
                Case AkWarmCalc.HomeInputs.HomeType.Single_Family
                    .HouseType = "Single Family"
                Case AkWarmCalc.HomeInputs.HomeType.Mobile_Home
                    .HouseType = "Mobile Home"
                Case AkWarmCalc.HomeInputs.HomeType.Multi_Family_One_Unit
                    .HouseType = "Multi-Family, One Unit"
                Case AkWarmCalc.HomeInputs.HomeType.Multi_Family_Whole_Building
                    .HouseType = "Multi-Family, Whole Building"
            End Select

            If .Hm.EnrgResults.GarageSize > 0 Then
                .GarageDesc = .Hm.EnrgResults.GarageSize & "-Car Attached Garage"
            End If

            .ImpTotals = .Hm.ImpResults.TotalsAll
            .AkWarmCalcVer = .Hm.EnrgResults.CalcVersionInfo.AkWarmCalcVersion
            ' Stored as a short date string, so its text follows the machine's date settings.
            .LibraryVer = FormatDateTime(.Hm.EnrgResults.CalcVersionInfo.LibraryVersion, DateFormat.ShortDate)
        End With
    End Sub

    ''' <summary>
    ''' Builds one table cell of three lines split by vertical tabs (line breaks inside a Word
    ''' paragraph): post-improvement points, short star text, then the increase in points and
    ''' half-star steps. Steps are the star difference divided by 0.5; for example, 75.1 to 82.3
    ''' points moving 3.0 to 4.0 stars gives "Increase: 7.2 pts, 2 steps". Only exactly one step
    ''' uses the singular word.
    ''' </summary>
    Private Function RatingDesc(post_pts As Single, as_is_pts As Single) As String
        With mRatingInfo
            Dim steps As Single = (.RatingStarsNumber(post_pts) - .RatingStarsNumber(as_is_pts)) / 0.5
            Return Format(post_pts, "0.0 points") & vbVerticalTab &
                    .RatingStarsDescShort(post_pts) & vbVerticalTab &
                    "Increase:" &
                        vbVerticalTab &
                        Format(post_pts - as_is_pts, "0.0 pts") & ", " &
                        Format(steps, "0") & IIf(CInt(steps) = 1, " step", " steps")
        End With
    End Function

#Region "IImprovementReport implementation"
    Public Overrides Sub CreateReport()

        ' get and calc the adjusted value
        CalcReportValues()

        ' Boilerplate snippet files are resolved from the Snippets folder next to the application.
        Dim bo_plate_lib As New BoilerplateLib.BoilerplateLibrary(IO.Path.Combine(My.Application.Info.DirectoryPath, "Snippets"))

        ' Taken once so every "points needed" and increase figure below is measured against the
        ' same as-is score.
        Dim pre_rating_points As Single = mImprovementData.Hm.RateResults.RatingPoints

        Dim wrdObject As Object = WordObject()
        ' Returns before the Try, so FinalizeReport is not called when no Word object is
        ' available.
        If wrdObject Is Nothing Then Return


        ' The Finally block makes FinalizeReport run even when a step inside throws.
        Try
            Call InitializeReport(wrdObject, IO.Path.Combine(My.Application.Info.DirectoryPath, ObtainTemplateFile("improve_rpt_Rate")))


            ' do the simple bookmarks, note we are missing the ones that cannot be a simple one
            '   to work, used a break instead for them. this will speed up processing time.
            Dim nonSimpleBookmarks As String() = {"ImprovementFooterRow", "SummaryFooterRow", "MiscInfoTitle", "MiscInfoItems",
                                                  "AdditionalPoints", "FuelPrices", "HealthSafetyCOValues"}
            For Each bk In wrdObject.ActiveDocument.Bookmarks
                ' These bookmarks are filled later by moving the selection to them; setting a
                ' bookmark's Range.Text replaces the text and removes the bookmark, so they must
                ' be skipped here to stay reachable by GoTo.
                If nonSimpleBookmarks.Contains(bk.Name) Then
                    Continue For
                End If

                ' a normal simple bookmark
                bk.Range.Text = mImprovementData.GetDataByName(bk.Name, "_"c)
            Next

            ' create the point needs
            Dim sel As Object = wrdObject.Selection
            Call sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="AdditionalPoints")
            sel.Font.Size = 8
            ' Levels are handled in tenths of a star, starting at the next half star above the
            ' current rating; 3.5 stars gives 35 + 5 = 40, so the loop shows 4.0, 4.5 and so on up
            ' to the maximum level. A home already at the maximum gets no lines.
            Dim firstRatingToDisplay As Integer = CInt(mImprovementData.Hm.RateResults.RatingStars * 10) + 5
            For show_rate As Integer = firstRatingToDisplay To mRatingInfo.MaximumLevel * 10 Step 5
                Dim show_rate_points As Single = mRatingInfo.MinPointsForLevel(show_rate / 10)
                'without the below code (and putting a CrLf in place of chr(11) caused the word document not to leave correct line spacing after this)
                'chr(11) being a vertical tab byte code
                sel.Font.Bold = True
                ' The leading vertical tab puts each level on its own line within one paragraph.
                sel.TypeText(vbVerticalTab & Format(show_rate_points - pre_rating_points, "0.0"))
                sel.Font.Bold = False
                sel.TypeText(" more points needed to reach ")
                sel.Font.Bold = True
                sel.TypeText(mRatingInfo.RatingStarsDescShort(show_rate_points))
                sel.Font.Bold = False
                ' Targets of 3.0 stars or below carry the note when fewer than 5 points are
                ' needed, higher targets when fewer than 3 are needed; needing 4.2 points to reach
                ' 3.0 stars adds the 5-point note.
                If (show_rate <= 30) Then
                    If (show_rate_points - pre_rating_points) < 5 Then
                        sel.TypeText(" (a minimum 5 point increase is required to receive an SOLNORIA rebate)")
                    End If
                Else
                    If (show_rate_points - pre_rating_points) < 3 Then
                        sel.TypeText(" (a minimum 3 point increase is required to receive an SOLNORIA rebate)")
                    End If
                End If
            Next
            ' add the fuel oils
            Call sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="FuelPrices")
            ' Writes the comma-separated average price text built by GetAverageFuelPrices at the
            ' FuelPrices bookmark.
            Call sel.TypeText(GetAverageFuelPrices())

            If IsSectionIncluded("CO Levels") Then
                Call sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="HealthSafetyCOValues")
                sel.Font.Bold = True
                sel.TypeText(vbVerticalTab &
                                "The maximum Carbon Monoxide (CO) leakage of a combustion appliance should be less than 25 ppm at steady state conditions.")
                sel.Font.Bold = False
                ' One line per health-safety appliance, with the test result shown to at most one
                ' decimal.
                For Each hsa As AkWarmCalc.HealthSafetyAppliance In mImprovementData.Hm.HmInputs.HealthSafetyAppliances
                    sel.TypeText("" & vbVerticalTab &
                                    "The " & hsa.Description.ToString & " test result was " &
                                    hsa.COTestResults.ToString("0.#") & " ppm.")
                Next
                ' The trailing space and vertical tab end the CO block on a fresh line.
                sel.TypeText(" " & vbVerticalTab)
            End If

            ' Each improvement adds a row just above the footer row, so rows keep list order and
            ' the footer stays last. The new row takes its look from the footer, so font and
            ' shading are reset before typing. Cells are typed in the template's column order:
            ' description, annual savings, break-even cost, point increase, rating text, design
            ' heat loss, life and benefit/cost ratio.
            For Each imp_item As AkWarmCalc.ImprovementItemResults In mImprovementData.Hm.ImpResults.ImprovementList
                Call sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="SummaryFooterRow")
                sel.InsertRowsAbove(1)
                With sel
                    .Font.Color = WdColor.wdColorAutomatic
                    .Font.Bold = False
                    .Shading.Texture = WdTextureIndex.wdTextureNone
                    .Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
                    .Shading.BackgroundPatternColor = WdColor.wdColorWhite
                    ' The location line is added only when the location text is non-empty.
                    .TypeText(imp_item.Description & IIf(imp_item.Location.Length > 0, vbVerticalTab & "Location - " & imp_item.Location, ""))
                    If Not imp_item.EligibleForHomeEnergyRebateFunding Then
                        .Font.Bold = True
                        .TypeText(vbVerticalTab & "Note: This improvement is not eligible for Home Energy Rebate funding.")
                        .Font.Bold = False
                    End If
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(Format(imp_item.SavingsAnnual, "$#,##0"))
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(Format(imp_item.BreakEvenCost, "$#,##0"))
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(Format(imp_item.RatingPtIncrease, "0.0"))
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(RatingDesc(imp_item.RatingPoints, pre_rating_points))
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(Format(imp_item.DesignHeatLoss, "#,##0"))
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(imp_item.Life.ToString())
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(Format(imp_item.BCratio, "0.##"))
                End With
            Next

            ' add the addition summary information
            Dim last_description_file As New Dictionary(Of String, String)
            Dim last_note_file As New Dictionary(Of String, String)

            ' Each improvement gets a gray header row with description, location, savings, point
            ' increase and rating text, then a white full-width row below for notes, descriptions
            ' and boilerplate.
            For Each imp_item As AkWarmCalc.ImprovementItemResults In mImprovementData.Hm.ImpResults.ImprovementList
                Call sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="ImprovementFooterRow")
                sel.InsertRowsAbove(1)
                With sel
                    .Font.Color = WdColor.wdColorAutomatic
                    .Shading.Texture = WdTextureIndex.wdTextureNone
                    .Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
                    .Shading.BackgroundPatternColor = WdColor.wdColorGray15
                    .TypeText(imp_item.Description)
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(imp_item.Location)
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(Format(imp_item.SavingsAnnual, "$#,##0"))
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(Format(imp_item.RatingPtIncrease, "0.0"))
                    .MoveRight(Unit:=WdUnits.wdCell)
                    .TypeText(RatingDesc(imp_item.RatingPoints, pre_rating_points))
                    ' The selection moves to the inserted row, and merging its cells makes one
                    ' cell spanning the table.
                    .InsertRowsBelow(1)
                    .Cells.Merge()
                    .Font.Color = WdColor.wdColorAutomatic
                    .Shading.Texture = WdTextureIndex.wdTextureNone
                    .Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
                    .Shading.BackgroundPatternColor = WdColor.wdColorWhite
                    .ParagraphFormat.Alignment = WdParagraphAlignment.wdAlignParagraphLeft
                    .Font.Bold = False
                    ' A special note is printed only when the note is non-blank after trimming,
                    ' followed by two blank paragraphs.
                    If imp_item.Note.Trim(" ").Length > 0 Then
                        .ClearFormatting()
                        .Font.Bold = True
                        .TypeText("Special Note: ")
                        .Font.Bold = False
                        .TypeText(imp_item.Note.Trim())
                        .TypeParagraph()
                        .TypeParagraph()
                    End If
                    If Not imp_item.EligibleForHomeEnergyRebateFunding Then
                        .ClearFormatting()
                        .Font.Bold = True
                        .TypeText(vbVerticalTab & "Note: This improvement is not eligible for Home Energy Rebate funding.")
                        .Font.Bold = False
                    End If

                    ' include description if requested
                    If IsSectionIncluded("Detailed Improvement Descriptions") AndAlso imp_item.DescriptionFile.Trim(" ").Length > 0 Then
                        .ClearFormatting()
                        If last_description_file.ContainsKey(imp_item.DescriptionFile) Then
                            .TypeText("See the Description above for the Improvement: ")
                            .Font.Italic = True
                            .TypeText(last_description_file(imp_item.DescriptionFile))
                            .Font.Italic = False
                            .TypeParagraph()
                        Else
                            last_description_file(imp_item.DescriptionFile) = imp_item.Description
                            ' Description files are read from the Descriptions folder beside the
                            ' application.
                            Dim filename As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "Descriptions\" & imp_item.DescriptionFile)
                            If IO.File.Exists(filename) Then
                                .InsertFile(filename)
                            Else
                                .TypeText("Missing Improvement Description")
                                .TypeParagraph()
                            End If
                        End If
                    End If
                    ' include the boiler plate
                    If IsSectionIncluded("Improvements Boilerplate") Then
                        ' Each selected boilerplate item starts a new paragraph; items whose
                        ' library file name is empty are skipped without any text.
                        For Each bpItem In imp_item.SelectedBoilerplate
                            .TypeParagraph()
                            Dim filename As String = bo_plate_lib.GetFileName(bpItem)
                            If filename.Length > 0 Then
                                If last_note_file.ContainsKey(bpItem) Then
                                    ' The boilerplate title for the cross-reference is parsed from
                                    ' its file name.
                                    Dim ss As New BoilerplateLib.Boilerplate()
                                    ss.ParseFileName(filename)
                                    .TypeText("See the notes above about '" & ss.Title & "' for the Improvement: ")
                                    .Font.Italic = True
                                    .TypeText(last_note_file(bpItem))
                                    .Font.Italic = False
                                    .TypeParagraph()
                                Else
                                    .InsertFile(filename)
                                    ' Recorded only after the file is inserted, so only printed
                                    ' boilerplate is referred back to.
                                    last_note_file(bpItem) = imp_item.Description
                                End If
                            End If
                        Next
                    End If
                End With
            Next

            ' miscellaneous information - general boiler plate
            If IsSectionIncluded("Miscellaneous Boilerplate") AndAlso mImprovementData.Hm.HmInputs.SelectedGeneralBoilerplate.Count > 0 Then
                wrdObject.ActiveDocument.Bookmarks("MiscInfoTitle").Range.Text = "Miscellaneous Improvements and General Information"
                sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="MiscInfoItems")

                For Each bpItem In mImprovementData.Hm.HmInputs.SelectedGeneralBoilerplate
                    With sel
                        .TypeParagraph()
                        .ClearFormatting()
                        Dim filename As String = bo_plate_lib.GetFileName(bpItem)
                        If filename.Length > 0 Then
                            ' Items without a resolved file name still add an empty paragraph but
                            ' no content.
                            .InsertFile(filename)
                        End If
                    End With
                Next

            Else
                wrdObject.ActiveDocument.Bookmarks("MiscInfoTitle").Range.Text = ""

            End If


            Try
                ' Everyone is given editing rights before and after the summary table, and then
                ' the whole document is made read-only. This leaves only that table locked. A
                ' failure here is ignored so the report is still finalized.
                With wrdObject.ActiveDocument.Bookmarks("SummaryFooterRow").Range.Tables(1).Range
                    Dim table_range As Object = wrdObject.ActiveDocument.Range(Start:=0, End:=.Start)
                    table_range.Editors.Add(-1)
                    table_range = wrdObject.ActiveDocument.Range(Start:=.End, End:=wrdObject.ActiveDocument.Range.End)
                    table_range.Editors.Add(-1)
                End With
                wrdObject.ActiveDocument.Protect(WdProtectionType.wdAllowOnlyReading, False, RandomPassword(), False, False)
            Catch ex As Exception
            End Try

            ' remove all of the bookmarks
            For bkIndex As Integer = wrdObject.ActiveDocument.Bookmarks.Count To 1 Step -1
                ' Deleting from the last index down keeps the remaining indexes valid as the
                ' collection shrinks.
                Call wrdObject.ActiveDocument.Bookmarks(bkIndex).Delete
            Next
            sel = Nothing
        Finally
            ' end the code
            Call FinalizeReport(wrdObject, mImprovementData.FileName)
        End Try

    End Sub

    ''' <summary>
    ''' Averages each fuel's price per unit as annual cost divided by units used, where units are
    ''' quantity times 1,000,000 over Btu per unit, rounded to the fuel's price digits. For example,
    ''' cost 2000 with quantity 50 at 138000 Btu per unit gives about 362.3 units and a price of
    ''' about 5.52. Fuels with zero quantity get a price of 0 and, like any zero price, are left out
    ''' of the text. The result is "Name = $price/Unit" entries joined by commas, or an empty string
    ''' when no fuel is priced.
    ''' </summary>
    Private Function GetAverageFuelPrices() As String
        Dim s As New System.Text.StringBuilder()

        ' Its KeyArray supplies the fuel types looped over in both passes below.
        Dim new_avg_prices As New AkWarmCalc.SingleDictionary(Of AkWarmCalc.EnergyUtil.FuelType)(0)
        Dim cost_by_fuel As AkWarmCalc.SingleDictionary(Of AkWarmCalc.EnergyUtil.FuelType)
        Dim qty_by_fuel As AkWarmCalc.SingleDictionary(Of AkWarmCalc.EnergyUtil.FuelType)
        Dim cost As Single
        Dim qty As Single
        Dim fuel_info As AkWarmCalc.EnergyUtil.FuelDataStruct

        ' get the information
        cost_by_fuel = mImprovementData.Hm.EnrgResults.AnnualCostFuel.GetSingleDictionary()
        qty_by_fuel = mImprovementData.Hm.EnrgResults.AnnualQuantityFuel.GetSingleDictionary()

        ' get the new non-average values
        For Each fuelType As AkWarmCalc.EnergyUtil.FuelType In new_avg_prices.KeyArray
            fuel_info = AkWarmCalc.EnergyUtil.FuelData(fuelType)
            cost = 0.0
            qty = 0.0
            cost = cost_by_fuel(fuelType)
            qty = qty_by_fuel(fuelType)
            ' The zero check keeps an unused fuel from dividing by zero.
            If qty <> 0 Then
                new_avg_prices(fuelType) = Math.Round(cost / (qty * 1000000 / fuel_info.BtuPerUnit), fuel_info.PriceDecDigits)
            Else
                new_avg_prices(fuelType) = 0
            End If
        Next
        For Each fuelType As AkWarmCalc.EnergyUtil.FuelType In new_avg_prices.KeyArray
            fuel_info = AkWarmCalc.EnergyUtil.FuelData(fuelType)
            If new_avg_prices(fuelType) <> 0 Then
                ' A comma separator is added only between entries, never before the first.
                If s.Length <> 0 Then
                    s.Append(", ")
                End If
                s.AppendFormat("{0} = ${1}/{2}", fuel_info.Name, new_avg_prices(fuelType), fuel_info.Unit)
            End If
        Next

        Return s.ToString

    End Function


#End Region

End Class
