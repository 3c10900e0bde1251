' Fills a Word improvement-options template with a home's weatherization results. The constructor
' captures the project's home and file name and registers four optional sections. CreateReport
' then calls CalcReportValues and writes bookmark text from the ImprovementData holder. It builds
' the rating-step list, CO test lines, fuel table, summary table and detailed improvement table by
' moving the Word selection to bookmarked template rows, with RatingDesc and GetAverageFuelPrices
' supplying cell text from the shared mRatingInfo and home results. The document is then protected
' except around the summary table, its bookmarks are removed, and FinalizeReport is called even if
' a step threw.
Imports System.Text
Imports AkWarmCalc

Public Class ReportImprovementsWord_Wx

    Inherits WordReport
    Implements IImprovementsReport

    Public Overrides ReadOnly Property Title As String
        Get
            ' The value is set by assigning to the property name inside the getter, which returns
            ' it at End Get.
            Title = "Improvement Options Report"
        End Get
    End Property

    ''' <summary>
    ''' The rating's improvement options report has the same title, so this one is saved under its
    ''' template's header.
    ''' </summary>
    Protected Overrides ReadOnly Property FileTitle As String
        Get
            Return "Weatherization Improvement Options Report"
        End Get
    End Property

    Public Overrides ReadOnly Property Description As String
        Get
            Description = "Microsoft Word improvement options report for weatherization."
        End Get
    End Property

    Public Overrides ReadOnly Property HelpTopic() As String
        Get
            HelpTopic = "improvement-options-report"
        End Get
    End Property

    ''' <summary>
    ''' Holds the values for the template's bookmarks; the bookmark loop in CreateReport looks them
    ''' up on this object by bookmark name, so CalcReportValues must fill them before that loop
    ''' runs.
    ''' </summary>
    Private Class ImprovementData
        Inherits SmartObject

        ''' <summary>
        ''' Set once in the constructor; every other method reads the home's inputs and results
        ''' through this field.
        ''' </summary>
        Public Hm As Home
        Public FileName As String = ""
        ''' <summary>
        ''' The string fields start empty, and CalcReportValues leaves HouseType and GarageDesc at
        ''' that value when no case applies.
        ''' </summary>
        Public AsIsRatingStarsDesc As String = ""
        Public HouseType As String = ""
        Public GarageDesc As String = ""
        ''' <summary>
        ''' Taken from ImpResults.TotalsAll in CalcReportValues.
        ''' </summary>
        Public ImpTotals As ImprovementTotals
        Public AkWarmCalcVer As String = ""
        Public LibraryVer As String = ""

    End Class

    ''' <summary>
    ''' One holder per report instance, so the values CalcReportValues sets are still there when the
    ''' bookmark loop reads them.
    ''' </summary>
    Private mImprovementData As New ReportImprovementsWord_Wx.ImprovementData
    ''' <summary>
    ''' Rating scale entry 1 from the energy library, loaded when the report object is created.
    ''' CalcReportValues, RatingDesc and the rating-step loop all use it for star descriptions, step
    ''' numbers and level thresholds.
    ''' </summary>
    Private mRatingInfo As AkWarmEnergyLibraryEntities.RatingInfo = AkWarmCalc.EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.RatingInfo)(1)


    ''' <summary>
    ''' Only the home and file name are captured here; nothing is calculated until CreateReport, so
    ''' the home's results must be current at that point.
    ''' </summary>
    Public Sub New(ByVal proj As Project)
        mImprovementData.Hm = proj.Hm
        mImprovementData.FileName = proj.FileName

        ' CreateReport tests these sections with IsSectionIncluded using the same literal strings,
        ' so a renamed section must be renamed in both places.
        With _ReportSections
            .Add(New AkWarmReportSection("Detailed Improvement Descriptions"))
            .Add(New AkWarmReportSection("Improvements Boilerplate"))
            .Add(New AkWarmReportSection("Miscellaneous Boilerplate"))
            .Add(New AkWarmReportSection("CO Levels"))
        End With

    End Sub

    Private Sub CalcReportValues()
        With mImprovementData
            ' The as-is star description comes from the home's current rating points on the shared
            ' rating scale.
            .AsIsRatingStarsDesc = mRatingInfo.RatingStarsDesc(.Hm.RateResults.RatingPoints)
            ' Only four house types are mapped; any other value leaves HouseType as the empty
            ' string it started with.
            Select Case .Hm.HmInputs.HouseType
                Case HomeInputs.HomeType.Single_Family
                    .HouseType = "Single Family"
                Case HomeInputs.HomeType.Mobile_Home
                    .HouseType = "Mobile Home"
                Case HomeInputs.HomeType.Multi_Family_One_Unit
                    .HouseType = "Multi-Family, One Unit"
                Case HomeInputs.HomeType.Multi_Family_Whole_Building
                    .HouseType = "Multi-Family, Whole Building"
            End Select

            ' A garage size of 0 or less leaves GarageDesc empty; otherwise the size is rounded to
            ' a whole number, so 2.0 gives "2-Car Attached Garage".
            If .Hm.EnrgResults.GarageSize > 0 Then
                .GarageDesc = CInt(.Hm.EnrgResults.GarageSize) & "-Car Attached Garage"
            End If

            .ImpTotals = .Hm.ImpResults.TotalsAll

            .AkWarmCalcVer = .Hm.EnrgResults.CalcVersionInfo.AkWarmCalcVersion
            ' The library version is written as a short date in the current culture's format.
            .LibraryVer = FormatDateTime(.Hm.EnrgResults.CalcVersionInfo.LibraryVersion, DateFormat.ShortDate)
        End With
    End Sub

    ''' <summary>
    ''' Builds the rating-level cell text for an improvement: its post-improvement points, short
    ''' star description, and the increase over the as-is rating in points and in half-star steps.
    ''' The parts are separated by vertical tabs, which Word shows as line breaks.
    ''' </summary>
    Private Function RatingDesc(ByVal post_pts As Single, ByVal as_is_pts As Single) As String
        Dim ret_val As String = Format(post_pts, "0.0 points")
        With mRatingInfo
            ret_val &= vbVerticalTab & _
                .RatingStarsDescShort(post_pts) & vbVerticalTab & _
                "Increase:"
            ' Each step is half a star. If the post points rate 4.0 stars and the as-is points
            ' rate 3.5, diff is (4.0 - 3.5) / 0.5 = 1 and the text ends "1 step"; if both rate 3.0
            ' stars, diff is 0 and the text ends "0 steps".
            Dim diff As Single = (.RatingStarsNumber(post_pts) - .RatingStarsNumber(as_is_pts)) / 0.5

            ' Example: post 85.3, as-is 80.0 and one step give "85.3 points", the short
            ' description, "Increase:" and "5.3 pts, 1 step" on separate lines.
            ret_val &= vbVerticalTab & _
                Format(post_pts - as_is_pts, "0.0 pts") & ", " & _
                Format(diff, "0") & IIf(CInt(diff) = 1, " step", " steps")
        End With

        Return ret_val
    End Function



    ''' <summary>
    ''' Nothing is produced when WordObject returns Nothing. Otherwise the template is opened and
    ''' filled in a fixed order, and FinalizeReport runs in the Finally block whether or not a step
    ''' throws.
    ''' </summary>
    Public Overrides Sub CreateReport()
        ' Must run first, because the bookmark loop below reads the values it sets on
        ' mImprovementData.
        CalcReportValues()

        ' Boilerplate keys from improvements and general inputs are resolved to files in the
        ' Snippets folder beside the application.
        Dim bp_lib As New BoilerplateLib.BoilerplateLibrary(IO.Path.Combine(My.Application.Info.DirectoryPath, "Snippets"))

        ' The as-is points are read once and used as the baseline for every rating-step and
        ' rating-level value below.
        Dim as_is_points As Single = mImprovementData.Hm.RateResults.RatingPoints

        Dim wordApp As Object = WordObject()
        If wordApp IsNot Nothing Then
            Try
                ' The template file name comes from ObtainTemplateFile and is taken relative to
                ' the application folder.
                InitializeReport(wordApp, IO.Path.Combine(My.Application.Info.DirectoryPath, ObtainTemplateFile("improve_rpt_Wx")))

                'Fill in the bookmarked text
                Dim skip As String() = {
                                            "ImprovementFooterRow",
                                            "SummaryFooterRow",
                                            "MiscInfoTitle",
                                            "MiscInfoItems",
                                            "AdditionalPoints",
                                            "FuelUsed",
                                            "HealthSafetyCOValues"
                                        }

                For Each bkmk In wordApp.ActiveDocument.Bookmarks
                    ' The skipped bookmarks mark insertion points used later. Setting a bookmark's
                    ' range text in Word removes the bookmark, so filling them here would break
                    ' the GoTo calls below.
                    If Not skip.Contains(bkmk.Name) Then
                        bkmk.Range.Text = mImprovementData.GetDataByName(bkmk.Name, "_"c)
                    End If
                Next

                'Add points Step Summary 
                Dim sel = wordApp.Selection
                sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="AdditionalPoints")
                sel.Font.Size = 8

                ' Levels are handled as whole-number tenths of a star, so the loop can step by 5
                ' (half a star) without floating-point drift. A home at 3.5 stars starts at 40,
                ' the next half-star level.
                Dim firstRatingToDisplay As Integer = CInt(mImprovementData.Hm.RateResults.RatingStars * 10) + 5
                For r As Integer = firstRatingToDisplay To CInt(mRatingInfo.MaximumLevel() * 10) Step 5

                    ' The level's threshold is looked up back in star units, so r = 40 asks for
                    ' the 4.0-star minimum.
                    Dim mintotal_pts As Single = mRatingInfo.MinPointsForLevel(r / 10.0F)

                    'FYI - mintotal_pts is really the points at which the higher level is reached.

                    sel.Font.Bold = True
                    ' The points still needed are the threshold minus the as-is points, and each
                    ' level starts on a new line through the vertical tab.
                    sel.TypeText(vbVerticalTab & Format(mintotal_pts - as_is_points, "0.0"))    'Points to reach this level
                    sel.Font.Bold = False
                    sel.TypeText(" more points needed to reach ")
                    sel.Font.Bold = True
                    sel.TypeText(mRatingInfo.RatingStarsDescShort(mintotal_pts)) 'Level
                    sel.Font.Bold = False
                    ' Levels up to 3.0 stars (r <= 30) carry the rebate note when fewer than 5
                    ' points are needed; higher levels carry it when fewer than 3 are needed. For
                    ' example, 4 points needed for 3.0 stars gets the note, but 4 points needed
                    ' for 4.0 stars does not.
                    If r <= 30 Then
                        If mintotal_pts - as_is_points < 5 Then
                            sel.TypeText(" (a minimum 5 point increase is required to receive an SOLNORIA rebate)")
                        End If
                    Else
                        If mintotal_pts - as_is_points < 3 Then
                            sel.TypeText(" (a minimum 3 point increase is required to receive an SOLNORIA rebate)")
                        End If
                    End If
                Next

                ' CO lines are written only when the CO Levels section is included; otherwise the
                ' bookmark is left untouched.
                If IsSectionIncluded("CO Levels") Then
                    sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="HealthSafetyCOValues")
                    sel.Font.Bold = True
                    sel.TypeText(vbVerticalTab & "The maximum Carbon Monoxide (CO) leakage of a combustion appliance should be less than 25 ppm at steady state conditions.")
                    sel.Font.Bold = False


                    For Each hsa As HealthSafetyAppliance In mImprovementData.Hm.HmInputs.HealthSafetyAppliances
                        ' One line per appliance, with the result shown to at most one decimal,
                        ' e.g. 12.0 as "12" and 12.34 as "12.3".
                        sel.TypeText(vbVerticalTab & "The " & hsa.Description.ToString() & " test result was " & hsa.COTestResults.ToString("0.#") & " ppm.")
                    Next
                    sel.TypeText(" " & vbVerticalTab)
                End If

                'energy usage table (fuel)
                Dim survey_fuel As SingleDictionary(Of EnergyUtil.FuelType) = mImprovementData.Hm.EnrgResults.AnnualQuantityFuel.GetSingleDictionary()
                ' Both dictionaries are indexed by the same fuel keys, which the loop below takes
                ' from the survey dictionary.
                Dim improved_fuel As SingleDictionary(Of EnergyUtil.FuelType) = mImprovementData.Hm.ImpResults.TotalsAll.AnnualQuantityFuel.GetSingleDictionary()
                ' Average prices come from survey cost divided by survey quantity; see
                ' GetAverageFuelPrices.
                Dim average_prices As SingleDictionary(Of EnergyUtil.FuelType) = GetAverageFuelPrices()

                For Each key As EnergyUtil.FuelType In survey_fuel.KeyArray
                    ' A fuel appears only if it is used before or after the improvements; a fuel
                    ' that is zero in both is left out of the table.
                    If survey_fuel(key) <> 0 Or improved_fuel(key) <> 0 Then
                        sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="FuelUsed")
                        ' Each new row is inserted above the FuelUsed placeholder row, so fuels
                        ' appear in key order and the placeholder stays last until it is removed.
                        sel.InsertRowsAbove(1)
                        sel.Font.Bold = False
                        sel.Font.Color = WdColor.wdColorAutomatic
                        sel.Shading.Texture = WdTextureIndex.wdTextureNone
                        sel.Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
                        sel.Shading.BackgroundPatternColor = WdColor.wdColorGray15

                        Dim struc As EnergyUtil.FuelDataStruct = EnergyUtil.FuelData(key)
                        sel.TypeText(struc.Name)
                        sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)
                        ' The price uses the Single's default string form, so it shows the digits
                        ' GetAverageFuelPrices rounded to.
                        sel.TypeText(String.Format("${0}/{1}", average_prices(key), struc.Unit))
                        sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)
                        ' A zero quantity leaves its cell blank, so a fuel dropped by the
                        ' improvements shows an empty improved cell.
                        If survey_fuel(key) <> 0 Then
                            sel.TypeText((survey_fuel(key)).ToString("#,##0.0"))
                        End If
                        sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)
                        If improved_fuel(key) <> 0 Then
                            sel.TypeText((improved_fuel(key)).ToString("#,##0.0"))
                        End If
                    End If
                Next

                ' The Total row also goes above the placeholder, after all fuel rows, and two cell
                ' moves skip its price cell.
                sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="FuelUsed")
                sel.InsertRowsAbove(1)
                sel.Font.Color = WdColor.wdColorAutomatic
                sel.Shading.Texture = WdTextureIndex.wdTextureNone
                sel.Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
                sel.Shading.BackgroundPatternColor = WdColor.wdColorGray15
                sel.Font.Bold = True
                sel.TypeText("Total")
                sel.Font.Bold = False
                sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)
                sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)
                ' The totals sum every fuel in each dictionary; fuels left out of the table are
                ' zero in both, so they add nothing.
                sel.TypeText((survey_fuel.Sum).ToString("#,##0.0"))
                sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)
                sel.TypeText((improved_fuel.Sum).ToString("#,##0.0"))

                sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="FuelUsed")
                ' The placeholder row has served as the insertion point and is now removed.
                sel.Rows.Delete()

                ' Rows are inserted above SummaryFooterRow in list order. The template row needs
                ' ten cells, one per value typed, with a cell move after every value but the last.
                For Each imp_item As ImprovementItemResults In mImprovementData.Hm.ImpResults.ImprovementList
                    sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="SummaryFooterRow")
                    sel.InsertRowsAbove(1)

                    sel.Font.Color = WdColor.wdColorAutomatic
                    sel.Font.Bold = False
                    sel.Shading.Texture = WdTextureIndex.wdTextureNone
                    sel.Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
                    sel.Shading.BackgroundPatternColor = WdColor.wdColorWhite

                    'Description
                    sel.TypeText(imp_item.Description & IIf(imp_item.Location.Length > 0, vbVerticalTab & "Location - " & imp_item.Location, ""))
                    sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)

                    'Do It?
                    If imp_item.IsCostEffective Then
                        sel.TypeText("Yes")
                    Else
                        sel.TypeText("No")
                    End If
                    sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)

                    'Dollar Savings 
                    sel.TypeText(Format(imp_item.SavingsAnnual, "$#,##0"))
                    sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)

                    'Cost, Installed 
                    sel.TypeText(Format(imp_item.InstallCost, "$#,##0"))
                    sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)

                    'Break Even Cost (BC)
                    sel.TypeText(Format(imp_item.BreakEvenCost, "$#,##0"))
                    sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)

                    'Rating Points
                    sel.TypeText(Format(imp_item.RatingPtIncrease, "0.0"))
                    sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)

                    'Rating Level
                    sel.TypeText(RatingDesc(imp_item.RatingPoints, as_is_points))
                    sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)

                    'BC Ratio
                    sel.TypeText(Format(imp_item.BCratio, "0.##"))
                    sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)

                    'Design Heat Loss
                    sel.TypeText(Format(imp_item.DesignHeatLoss, "#,##0"))
                    sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)

                    'Life (Years)
                    sel.TypeText(imp_item.Life.ToString())

                Next


                ' Maps a description file to the description of the first improvement that
                ' inserted it.
                Dim dhd As New Dictionary(Of String, String)
                ' Maps a boilerplate key to the description of the first improvement that inserted
                ' it.
                Dim bhd As New Dictionary(Of String, String)
                ' A second pass over the same list builds the detailed table above
                ' ImprovementFooterRow, six data cells per improvement.
                For Each imp_item As ImprovementItemResults In mImprovementData.Hm.ImpResults.ImprovementList

                    sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="ImprovementFooterRow")
                    sel.InsertRowsAbove(1)


                    sel.Font.Color = WdColor.wdColorAutomatic
                    sel.Shading.Texture = WdTextureIndex.wdTextureNone
                    sel.Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
                    sel.Shading.BackgroundPatternColor = WdColor.wdColorGray15

                    'Write contents of row
                    'Description
                    sel.TypeText(imp_item.Description)
                    sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)

                    'Location
                    sel.TypeText(imp_item.Location)
                    sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)

                    'Do It?
                    If imp_item.IsCostEffective Then
                        sel.TypeText("Yes")
                    Else
                        sel.TypeText("No")
                    End If
                    sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)

                    'Dollar Savings 
                    sel.TypeText(Format(imp_item.SavingsAnnual, "$#,##0"))
                    sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)

                    'Rating Points
                    sel.TypeText(Format(imp_item.RatingPtIncrease, "0.0"))
                    sel.MoveRight(Unit:=WordReport.WdUnits.wdCell)

                    'Rating Level
                    sel.TypeText(RatingDesc(imp_item.RatingPoints, as_is_points))

                    'Write a note under the improvement
                    sel.InsertRowsBelow(1)
                    ' The row added below the data cells is merged into one cell that holds this
                    ' improvement's note, description file and boilerplate.
                    sel.Cells.Merge()
                    sel.Font.Color = WdColor.wdColorAutomatic
                    sel.Shading.Texture = WdTextureIndex.wdTextureNone
                    sel.Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
                    sel.Shading.BackgroundPatternColor = WdColor.wdColorWhite
                    sel.ParagraphFormat.Alignment = WordReport.WdParagraphAlignment.wdAlignParagraphLeft
                    sel.Font.Bold = False

                    ' Notes that are empty or only spaces are skipped, and the printed note is
                    ' trimmed of all whitespace.
                    If imp_item.Note.Trim(" "c).Length > 0 Then
                        sel.ClearFormatting()
                        sel.Font.Bold = True
                        sel.TypeText("Special Note: ")
                        sel.Font.Bold = False
                        sel.TypeText(imp_item.Note.Trim())
                        sel.TypeParagraph()
                        sel.TypeParagraph()
                    End If

                    'Insert the Detailed Description
                    If IsSectionIncluded("Detailed Improvement Descriptions") Then
                        If imp_item.DescriptionFile.Trim(" "c).Length > 0 Then
                            sel.ClearFormatting()
                            ' A file already inserted for an earlier improvement is not repeated;
                            ' a cross-reference names that improvement instead.
                            If dhd.ContainsKey(imp_item.DescriptionFile) Then
                                sel.TypeText("See the Description above for the Improvement: ")
                                sel.Font.Italic = True
                                sel.TypeText(dhd(imp_item.DescriptionFile))
                                sel.Font.Italic = False
                                sel.TypeParagraph()
                            Else
                                ' Recorded before the file check, so a missing file is also
                                ' reported only once, and later uses point back to this
                                ' improvement.
                                dhd(imp_item.DescriptionFile) = imp_item.Description

                                ' Description files are looked up in the Descriptions folder
                                ' beside the application.
                                Dim fileName As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "Descriptions\" & imp_item.DescriptionFile)
                                If IO.File.Exists(fileName) Then
                                    sel.InsertFile(fileName)
                                Else
                                    sel.TypeText("Missing Improvement Description")
                                    sel.TypeParagraph()
                                End If
                            End If
                        End If
                    End If

                    'Pull in the needed Boilerplate
                    If IsSectionIncluded("Improvements Boilerplate") Then
                        ' Each selected boilerplate key starts a new paragraph, even when the
                        ' library finds no file for it.
                        For Each bp As String In imp_item.SelectedBoilerplate
                            sel.TypeParagraph()
                            Dim fileName As String = bp_lib.GetFileName(bp)
                            If fileName.Length > 0 Then
                                ' Repeated boilerplate gets a cross-reference that uses the title
                                ' parsed from its file name and the first improvement that
                                ' inserted it.
                                If bhd.ContainsKey(bp) Then
                                    Dim b As New BoilerplateLib.Boilerplate
                                    b.ParseFileName(fileName)
                                    sel.TypeText("See the notes above about '" & b.Title & "' for the Improvement: ")
                                    sel.Font.Italic = True
                                    sel.TypeText(bhd(bp))
                                    sel.Font.Italic = False
                                    sel.TypeParagraph()
                                Else
                                    sel.InsertFile(fileName)
                                    bhd(bp) = imp_item.Description
                                End If
                            End If
                        Next
                    End If
                Next

                'Pull in the Misc Boilerplate
                If IsSectionIncluded("Miscellaneous Boilerplate") AndAlso mImprovementData.Hm.HmInputs.SelectedGeneralBoilerplate.Count > 0 Then
                    ' The title is written only when general boilerplate follows; otherwise it is
                    ' cleared so the heading does not appear.
                    wordApp.ActiveDocument.Bookmarks("MiscInfoTitle").Range.Text = "Miscellaneous Improvements and General Information"
                    sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="MiscInfoItems")

                    ' Each general item starts a new paragraph with cleared formatting; a key
                    ' without a file adds only that paragraph.
                    For Each br As String In mImprovementData.Hm.HmInputs.SelectedGeneralBoilerplate
                        sel.TypeParagraph()
                        sel.ClearFormatting()
                        Dim fileName As String = bp_lib.GetFileName(br)
                        If fileName.Length > 0 Then
                            sel.InsertFile(fileName)
                        End If
                    Next
                Else
                    wordApp.ActiveDocument.Bookmarks("MiscInfoTitle").Range.Text = ""
                End If

                'Add protection, leaving the text before and after the summary table editable
                Try
                    ' The ranges before and after the table that contains SummaryFooterRow are
                    ' opened to everyone, and then the document is made read-only with a random
                    ' password.
                    ' This needs the SummaryFooterRow bookmark, so it must run before the
                    ' bookmarks are deleted below.
                    With wordApp.ActiveDocument.Bookmarks("SummaryFooterRow").Range.Tables(1).Range
                        'Editor -1 = everyone
                        wordApp.ActiveDocument.Range(Start:=0, End:=.Start).Editors.Add(-1)
                        wordApp.ActiveDocument.Range(Start:=.End, End:=wordApp.ActiveDocument.Range.End).Editors.Add(-1)
                    End With
                    ' Any failure while setting the editable ranges or the protection is ignored,
                    ' so the report is still finished, possibly unprotected.
                    wordApp.ActiveDocument.Protect(WordReport.WdProtectionType.wdAllowOnlyReading, False, RandomPassword(), False, False)
                Catch ex As Exception
                    'just do what you can here
                End Try

                'Delete all of the bookmarks
                For bkmkIndex As Integer = wordApp.ActiveDocument.Bookmarks.Count To 1 Step -1
                    ' Deletion runs from the last index down, because each Delete shrinks the
                    ' collection and would shift later indexes in a forward loop.
                    wordApp.ActiveDocument.Bookmarks(bkmkIndex).Delete()
                Next

                sel = Nothing
            Finally
                ' Called even when a step above throws, using the project file name captured in
                ' the constructor.
                FinalizeReport(wordApp, mImprovementData.FileName)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns a price per fuel unit for each fuel key, derived from the home's annual survey cost
    ''' and quantity; fuels with zero survey quantity get 0.
    ''' </summary>
    Private Function GetAverageFuelPrices() As SingleDictionary(Of EnergyUtil.FuelType)
        Dim sb As New Text.StringBuilder()

        Dim avg_fuel_prices As New SingleDictionary(Of EnergyUtil.FuelType)(0.0F)
        Dim survey_cost_fuel As SingleDictionary(Of EnergyUtil.FuelType) = mImprovementData.Hm.EnrgResults.AnnualCostFuel.GetSingleDictionary()
        Dim survey_qty_fuel As SingleDictionary(Of EnergyUtil.FuelType) = mImprovementData.Hm.EnrgResults.AnnualQuantityFuel.GetSingleDictionary()

        ' The new dictionary's key list drives the loop, so every key it lists is assigned below.
        For Each key As EnergyUtil.FuelType In avg_fuel_prices.KeyArray
            Dim fuel_struct As EnergyUtil.FuelDataStruct = EnergyUtil.FuelData(key)
            Dim price As Single = 0.0F
            Dim quantity As Single = 0.0F

            price = survey_cost_fuel(key)
            quantity = survey_qty_fuel(key)

            If quantity <> 0 Then
                ' Quantity is multiplied by 1,000,000 and divided by the fuel's Btu per unit to
                ' give fuel units, and cost is divided by that. For example, cost 1200, quantity
                ' 100 and 138,000 Btu per unit give 100 × 1,000,000 / 138,000 ≈ 724.6 units, so
                ' 1200 / 724.6 ≈ 1.656, rounded to 1.66 with two price digits.
                avg_fuel_prices(key) = Math.Round(price / (quantity * 1000000.0 / fuel_struct.BtuPerUnit), fuel_struct.PriceDecDigits)
            Else
                ' A zero quantity would divide by zero, so the price is set to 0 instead.
                avg_fuel_prices(key) = 0.0F
            End If
        Next

        Return avg_fuel_prices
    End Function

End Class
