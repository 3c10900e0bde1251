' Builds a Word improvement-options report for an energy rating from a project's home data. The
' constructor stores the home and output file name and registers four optional sections.
' CreateReport runs CalcReportValues to derive display strings, opens a template, and fills the
' plain bookmarks from the ImprovementData object. It then types computed content at the remaining
' bookmarks, using RatingDesc and GetAverageFuelPrices to format cell and paragraph text. Finally
' it partly protects the document and removes its bookmarks, and FinalizeReport runs whenever Word
' was obtained.
Imports AkWarmCalc

Public Class ReportImprovementsWord_Rate
    Inherits WordReport
    Implements IImprovementsReport

    ''' <summary>
    ''' Holds the home, improvement totals and derived display strings; CreateReport passes each
    ''' ordinary template bookmark's name to this object's GetDataByName to get that bookmark's
    ''' text.
    ''' </summary>
    Private Class ImprovementData
        Inherits SmartObject

        Public Hm As Home
        Public ImpTotals As ImprovementItemTotals
        Public FileName As String = ""
        Public AsIsRatingStarsDesc As String = ""
        Public HouseType As String = ""
        Public GarageDesc As String = ""
        Public AkWarmCalcVer As String = ""
        Public LibraryVer As String = ""
    End Class ' ImprovementData

    Public Overrides ReadOnly Property Title As String
        Get
            Return "Improvement Options Report"
        End Get
    End Property ' Title

    Public Overrides ReadOnly Property Description As String
        Get
            Return "Microsoft Word improvement options report for energy ratings."
        End Get
    End Property ' Description

    Private mImprovementData As New ImprovementData

    ''' <summary>
    ''' Rating scale fetched from the energy library with id 1 when the report object is created; it
    ''' supplies star numbers, star descriptions and per-level minimum points for the whole report.
    ''' </summary>
    Private mRatingInfo As AkWarmEnergyLibraryEntities.RatingInfo = _
        EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.RatingInfo)(1)

    Public Sub New(ByVal proj As Project)

        mImprovementData.Hm = proj.Hm
        mImprovementData.FileName = proj.FileName
        ' These section names are the exact strings CreateReport later tests with
        ' IsSectionIncluded, so a rename must be made in both places.
        With _ReportSections
            .Add(New AkWarmReportSection("Detailed Improvement Descriptions"))
            .Add(New AkWarmReportSection("Improvements Boilerplate"))
            .Add(New AkWarmReportSection("Miscellaneous Boilerplate"))
            .Add(New AkWarmReportSection("CO Levels"))
        End With

    End Sub

    ''' <summary>
    ''' Fills the derived fields of mImprovementData from the home's results; it must run before the
    ''' bookmark fill in CreateReport reads them.
    ''' </summary>
    Private Sub CalcReportValues()

        With mImprovementData

            .AsIsRatingStarsDesc = mRatingInfo.RatingStarsDesc(.Hm.RateResults.RatingPoints)

            ' Only four home types are mapped; any other value leaves HouseType at its empty
            ' default.
            Select Case .Hm.HmInputs.HouseType
                Case HomeInputs.HomeType.SingleFamily
                    .HouseType = "Single Family"
                Case HomeInputs.HomeType.MobileHome
                    .HouseType = "Mobile Home"
                Case HomeInputs.HomeType.MFOneUnit
                    .HouseType = "Multi-Family, One Unit"
                Case HomeInputs.HomeType.MFWholeBuilding
                    .HouseType = "Multi-Family, Whole Building"
            End Select

            ' A garage size of 2 gives "2-Car Attached Garage"; a size of zero or less leaves
            ' GarageDesc empty.
            If .Hm.EnrgResults.GarageSize > 0 Then
                .GarageDesc = CStr(.Hm.EnrgResults.GarageSize) & "-Car Attached Garage"
            End If

            .ImpTotals = .Hm.ImpResults.TotalsAll

            .AkWarmCalcVer = .Hm.EnrgResults.CalcVersionInfo.AkWarmCalcVersion
            .LibraryVer = FormatDateTime(.Hm.EnrgResults.CalcVersionInfo.LibraryVersion, DateFormat.ShortDate)

        End With

    End Sub

    ''' <summary>
    ''' Builds the text of a rating cell as lines separated by vertical tabs: the points after the
    ''' improvement, the short star description, then the gain in points and in half-star steps. For
    ''' example, 85.3 points after and 78.1 now, with star numbers 4.0 and 3.0, give a step change
    ''' of (4.0 - 3.0) / 0.5 = 2 and the text "7.2 pts, 2 steps".
    ''' </summary>
    Private Function RatingDesc(ByVal post_pts As Single, ByVal as_is_pts As Single) As String

        RatingDesc = Format(post_pts, "0.0 points")
        Dim step_change As Single
        With Me.mRatingInfo
            RatingDesc &= vbVerticalTab
            RatingDesc &= .RatingStarsDescShort(post_pts)
            RatingDesc &= vbVerticalTab & "Increase:"
            step_change = (.RatingStarsNumber(post_pts) - .RatingStarsNumber(as_is_pts)) / 0.5
            RatingDesc &= vbVerticalTab
            RatingDesc &= Format(post_pts - as_is_pts, "0.0 pts") & ", "
            ' Only a step change that rounds to exactly 1 takes the singular "step"; zero and
            ' negative changes read "steps".
            RatingDesc = RatingDesc & Format(step_change, "0") & _
                IIf(CInt(step_change) = 1, " step", " steps")
        End With

    End Function ' RatingDesc

    Public Overrides Sub CreateReport()
        CalcReportValues()
        Dim current_pts As Single
        ' Boilerplate names are resolved against the Snippets folder beside the application; an
        ' empty file name from GetFileName makes the later code skip that entry.
        Dim eb As New BoilerplateLib.BoilerplateLibrary(IO.Path.Combine _
            (My.Application.Info.DirectoryPath, "Snippets"))
        With mImprovementData
            ' set the current total points
            current_pts = .Hm.RateResults.RatingPoints

            Dim word_app As Object = WordObject()
            ' Without a Word instance the method returns before the Try, so FinalizeReport is not
            ' called and nothing is produced.
            If word_app Is Nothing Then Exit Sub
            Try
                InitializeReport(word_app, IO.Path.Combine(My.Application.Info.DirectoryPath, ObtainTemplateFile("improve_rpt_Rate")))

                ' The fill loop skips these bookmarks because later steps go to them with GoTo or
                ' look them up by name. In Word, replacing a bookmark's range text removes the
                ' bookmark, which would break those lookups.
                Dim disallowed_bookmark_names As String() = { _
                "ImprovementFooterRow", _
                "SummaryFooterRow", _
                "MiscInfoTitle", _
                "MiscInfoItems", _
                "AdditionalPoints", _
                "FuelPrices", _
                "HealthSafetyCOValues" _
                }

                ' set the report header info
                For Each bk As Object In word_app.ActiveDocument.Bookmarks
                    If disallowed_bookmark_names.Contains(bk.Name) = False Then
                        bk.Range.Text = .GetDataByName(bk.Name, "_"c)
                    End If
                Next ' bk
                Dim ws As Object = word_app.Selection

                ws.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="AdditionalPoints")
                ws.Font.Size = 8

                ' Walks each half-star level above the current rating, in tenths of a star. For
                ' example, a current rating of 3.5 stars starts at 40 and steps by 5 up to the
                ' scale maximum times 10. ipt_10 / 10 turns this back into the star level, here
                ' 4.0.
                For ipt_10 As Integer = CInt(.Hm.RateResults.RatingStars * 10) + 5 To mRatingInfo.MaximumLevel * 10 Step 5

                    ' display minimum number of points needed for a subsequent rating level
                    Dim more_pts As Single = mRatingInfo.MinPointsForLevel(ipt_10 / 10)

                    ws.Font.Bold = True
                    ws.TypeText(vbVerticalTab & Format(more_pts - current_pts, "0.0"))

                    ws.Font.Bold = False
                    ws.TypeText(" more points needed to reach ")
                    ws.Font.Bold = True
                    ws.TypeText(mRatingInfo.RatingStarsDescShort(more_pts))
                    ws.Font.Bold = False

                    ' Levels up to 3.0 stars add the rebate note when the gap is under 5 points,
                    ' higher levels when it is under 3. For example, 70.0 current points and 73.0
                    ' needed for 3.0 stars give a gap of 3.0, so the 5-point note is typed.
                    If ipt_10 <= 30 Then
                        If more_pts - current_pts < 5 Then
                            ws.TypeText(" (a minimum 5 point increase is required to receive an SOLNORIA rebate)")
                        End If
                    Else
                        If more_pts - current_pts < 3 Then
                            ws.TypeText(" (a minimum 3 point increase is required to receive an SOLNORIA rebate)")
                        End If
                    End If ' ipt <= 30

                Next ' ipt

                ws.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="FuelPrices")
                ' Types the comma-separated average fuel prices built by GetAverageFuelPrices; the
                ' text is empty when the house has no fuel with a nonzero price.
                ws.TypeText(GetAverageFuelPrices())

                ' set the Carbon Monoxide levels
                If IsSectionIncluded("CO Levels") Then
                    ws.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="HealthSafetyCOValues")
                    ws.Font.Bold = True
                    ws.TypeText(vbVerticalTab & "The maximum Carbon Monoxide (CO) leakage of a combustion appliance should be less than 25 ppm at steady state conditions.")
                    ws.Font.Bold = False
                    ' One line per recorded appliance is typed after the fixed 25 ppm guidance
                    ' line, with each result shown to at most one decimal.
                    For Each hsa As HealthSafetyAppliance In .Hm.HmInputs.HealthSafetyAppliances
                        ws.TypeText("" & vbVerticalTab & "The " & hsa.Description.ToString & " test result was " & hsa.COTestResults.ToString("0.#") & " ppm.")
                    Next ' hsa
                    ws.TypeText(" " & vbVerticalTab)
                End If ' include CO Level data

                ' loop through the improvements for the core information
                ' ------------------------------------------------------
                For Each i As ImprovementItemResults In .Hm.ImpResults.ImprovementList

                    ' insert data at the summary bookmark
                    ws.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="SummaryFooterRow")
                    ' Each new row goes directly above the footer row, after the rows added
                    ' earlier, so summary rows keep the order of ImprovementList.
                    ws.InsertRowsAbove(1)

                    ' set the font color and background color
                    ws.Font.Color = WdColor.wdColorAutomatic
                    ws.Font.Bold = False
                    ws.Shading.Texture = WdTextureIndex.wdTextureNone
                    ws.Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
                    ws.Shading.BackgroundPatternColor = WdColor.wdColorWhite

                    ' The location is appended on its own line only when it is not empty.
                    ws.TypeText(i.Description & IIf(i.Location.Length > 0, vbVerticalTab & "Location - " & i.Location, ""))

                    ' Add warning text
                    If i.EligibleForHomeEnergyRebateFunding = False Then
                        ws.Font.Bold = True
                        ws.TypeText(vbVerticalTab & "Note: This improvement is not eligible for Home Energy Rebate funding.")
                        ws.Font.Bold = False
                    End If ' Add warning text

                    ' MoveRight steps one cell at a time, so the order of these values must match
                    ' the template's summary columns: savings, break-even cost, point increase,
                    ' rating text, design heat loss.
                    ws.MoveRight(Unit:=WdUnits.wdCell)
                    ws.TypeText(Format(i.SavingsAnnual, "$#,##0"))

                    ws.MoveRight(Unit:=WdUnits.wdCell)
                    ws.TypeText(Format(i.BreakEvenCost, "$#,##0"))

                    ws.MoveRight(Unit:=WdUnits.wdCell)
                    ws.TypeText(Format(i.RatingPtIncrease, "0.0"))

                    ws.MoveRight(Unit:=WdUnits.wdCell)
                    ws.TypeText(RatingDesc(i.RatingPoints, current_pts))

                    ws.MoveRight(Unit:=WdUnits.wdCell)
                    ws.TypeText(Format(i.DesignHeatLoss, "#,##0"))

                Next ' i

                ' pre-populate general improvement information and boilerplate
                Dim descriptions_included As New Dictionary(Of String, String)
                Dim boilerplate_included As New Dictionary(Of String, String)
                For Each i As ImprovementItemResults In .Hm.ImpResults.ImprovementList

                    ' insert data at the details bookmark
                    ws.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="ImprovementFooterRow")
                    ' The details table gets a grey header row per improvement, filled cell by
                    ' cell in the same way as the summary rows.
                    ws.InsertRowsAbove(1)

                    ' set the font color and background color
                    ws.Font.Color = WdColor.wdColorAutomatic
                    ws.Shading.Texture = WdTextureIndex.wdTextureNone
                    ws.Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
                    ws.Shading.BackgroundPatternColor = WdColor.wdColorGray15

                    ws.TypeText(i.Description)
                    ws.MoveRight(Unit:=WdUnits.wdCell)
                    ws.TypeText(i.Location)
                    ws.MoveRight(Unit:=WdUnits.wdCell)

                    ws.TypeText(Format(i.SavingsAnnual, "$#,##0"))
                    ws.MoveRight(Unit:=WdUnits.wdCell)
                    ws.TypeText(Format(i.RatingPtIncrease, "0.0"))
                    ws.MoveRight(Unit:=WdUnits.wdCell)

                    ws.TypeText(RatingDesc(i.RatingPoints, current_pts))

                    ' add a new row for improvement specific information
                    ws.InsertRowsBelow(1)
                    ' The new row below the header is merged into one cell that receives the note,
                    ' the eligibility warning, the description and the boilerplate for this
                    ' improvement.
                    ws.Cells.Merge()
                    ws.Font.Color = WdColor.wdColorAutomatic
                    ws.Shading.Texture = WdTextureIndex.wdTextureNone
                    ws.Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
                    ws.Shading.BackgroundPatternColor = WdColor.wdColorWhite
                    ws.ParagraphFormat.Alignment = WdParagraphAlignment.wdAlignParagraphLeft
                    ws.Font.Bold = False

                    ' add special note (if applicable)
                    If Not (i.Note.Trim(" "c).Length <= 0) Then
                        ws.ClearFormatting()
                        ws.Font.Bold = True
                        ws.TypeText("Special Note: ")
                        ws.Font.Bold = False
                        ws.TypeText(i.Note.Trim())
                        ws.TypeParagraph()
                        ws.TypeParagraph()
                    End If

                    ' Add warning text if not eligible for Home Energy Rebate funding
                    If i.EligibleForHomeEnergyRebateFunding = False Then
                        ws.ClearFormatting()
                        ws.Font.Bold = True
                        ws.TypeText(vbVerticalTab & "Note: This improvement is not eligible for Home Energy Rebate funding.")
                        ws.Font.Bold = False
                    End If ' Add warning text

                    If IsSectionIncluded("Detailed Improvement Descriptions") Then
                        If i.DescriptionFile.Trim(" "c).Length > 0 Then
                            ws.ClearFormatting()
                            ' Each description file is inserted only once; later improvements that
                            ' use the same file get a reference to the first improvement's
                            ' description instead of a second copy.
                            If descriptions_included.ContainsKey(i.DescriptionFile) Then
                                ws.TypeText("See the Description above for the Improvement: ")
                                ws.Font.Italic = True
                                ws.TypeText(descriptions_included(i.DescriptionFile))
                                ws.Font.Italic = False
                                ws.TypeParagraph()
                            Else
                                descriptions_included(i.DescriptionFile) = i.Description
                                Dim description_file As String = _
                                    IO.Path.Combine(My.Application.Info.DirectoryPath, "Descriptions\" & _
                                    i.DescriptionFile)
                                ' The file is looked up in the Descriptions folder beside the
                                ' application; if it is absent, placeholder text is typed instead.
                                If IO.File.Exists(description_file) = True Then
                                    ws.InsertFile(description_file)
                                Else
                                    ws.TypeText("Missing Improvement Description")
                                    ws.TypeParagraph()
                                End If
                            End If
                        End If ' i.DescriptionFile
                    End If ' Include Detailed Improvement Descriptions

                    If IsSectionIncluded("Improvements Boilerplate") Then
                        ' Boilerplate follows the same once-only rule as descriptions, keyed by
                        ' the selected name. A repeat shows the boilerplate's title, parsed from
                        ' its file name, together with the first improvement that included it.
                        For Each improvement_fn As String In i.SelectedBoilerplate
                            ws.TypeParagraph()
                            Dim boilerplate_fn As String = eb.GetFileName(improvement_fn)
                            If boilerplate_fn.Length > 0 Then
                                If boilerplate_included.ContainsKey(improvement_fn) = True Then
                                    ' get the boilerplate definition
                                    Dim b As New BoilerplateLib.Boilerplate()
                                    b.ParseFileName(boilerplate_fn)
                                    ws.TypeText("See the notes above about '" & b.Title & "' for the Improvement: ")
                                    ws.Font.Italic = True
                                    ws.TypeText(boilerplate_included(improvement_fn))
                                    ws.Font.Italic = False
                                    ws.TypeParagraph()
                                Else
                                    ws.InsertFile(boilerplate_fn)
                                    boilerplate_included(improvement_fn) = i.Description
                                End If
                            End If
                        Next ' improvement_fn
                    End If ' Include improvement boilerplate

                Next ' i

                ' insert the miscellanous information
                If IsSectionIncluded("Miscellaneous Boilerplate") AndAlso .Hm.HmInputs.SelectedGeneralBoilerplate.Count > 0 Then
                    ' The heading text is written only when general boilerplate is selected and
                    ' the section is included; otherwise it is set to an empty string.
                    word_app.ActiveDocument.Bookmarks("MiscInfoTitle").Range.Text = _
                        "Miscellaneous Improvements and General Information"
                    ws.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="MiscInfoItems")
                    For Each s As String In .Hm.HmInputs.SelectedGeneralBoilerplate
                        ws.TypeParagraph()
                        ws.ClearFormatting()
                        Dim s_fn As String = eb.GetFileName(s)
                        If s_fn.Length > 0 Then
                            ws.InsertFile(s_fn)
                        End If
                    Next ' s
                Else
                    word_app.ActiveDocument.Bookmarks("MiscInfoTitle").Range.Text = ""
                End If ' Include Miscellanous information

                Try

                    ' Protects the whole document as read-only with a generated password. The next
                    ' lines mark everything before and after the table holding SummaryFooterRow as
                    ' editable by everyone (-1 in Word's editor constants), leaving only the
                    ' summary table locked.
                    word_app.ActiveDocument.Protect(WdProtectionType.wdAllowOnlyReading, False, RandomPassword(), False, False)

                    Dim r As Object = word_app.ActiveDocument.Bookmarks("SummaryFooterRow").Range.Tables(1).Range
                    word_app.ActiveDocument.Range(Start:=0, End:=r.Start).Editors.Add(-1)

                    ' Any exception during protection is caught and ignored, so the report still
                    ' completes without full protection.
                    word_app.ActiveDocument.Range(Start:=r.End, End:=word_app.ActiveDocument.Range.End).Editors.Add(-1)
                Catch ex As Exception
                End Try

                ' Removes all bookmarks so the finished document carries none of the template's
                ' anchors.
                For Each bk As Object In word_app.ActiveDocument.Bookmarks
                    bk.Delete()
                Next

                ws = Nothing

            Finally
                ' Runs even when filling the report throws, so the Word document is always handed
                ' to FinalizeReport with the project's file name.
                FinalizeReport(word_app, .FileName)
            End Try
        End With

    End Sub ' CreateReport

    ''' <summary>
    ''' Computes the average price per unit for each fuel the house uses and joins them as "Name =
    ''' $price/Unit", separated by commas. Fuels with zero quantity or a price that rounds to zero
    ''' are left out.
    ''' </summary>
    Private Function GetAverageFuelPrices() As String
        Dim ave_fuel_dict As SingleDictionary(Of EnergyUtil.FuelType)

        Dim fuel_text As New System.Text.StringBuilder

        With Me.mImprovementData
            ' Display the annual cost of the fuel types used by the house.
            ave_fuel_dict = New SingleDictionary(Of EnergyUtil.FuelType)(0.0)
            Dim this_fuel_cost As SingleDictionary(Of EnergyUtil.FuelType) = .Hm.EnrgResults.AnnualCostFuel.GetSingleDictionary()
            Dim this_fuel_qty As SingleDictionary(Of EnergyUtil.FuelType) = .Hm.EnrgResults.AnnualQuantityFuel.GetSingleDictionary()
            For Each ft As EnergyUtil.FuelType In ave_fuel_dict.KeyArray
                Dim this_fuel_data As EnergyUtil.FuelDataStruct = EnergyUtil.FuelData(ft)
                Dim this_cost As Single = 0
                Dim this_qty As Single = 0
                this_cost = this_fuel_cost(ft)
                this_qty = this_fuel_qty(ft)
                If this_qty <> 0 Then
                    ' The quantity is treated as millions of Btu and converted to fuel units. For
                    ' example, a cost of 2000 for 100 with 138000 Btu per unit gives 100 ×
                    ' 1,000,000 / 138000 ≈ 724.6 units. The price is 2000 / 724.6 ≈ 2.76, rounded
                    ' to the fuel's price digits.
                    ave_fuel_dict(ft) = CSng(Math.Round(this_cost / (this_qty * 1000000.0 / this_fuel_data.BtuPerUnit), this_fuel_data.PriceDecDigits))
                Else
                    ave_fuel_dict(ft) = 0
                End If
            Next
            For Each ft2 As EnergyUtil.FuelType In ave_fuel_dict.KeyArray
                Dim fd As EnergyUtil.FuelDataStruct = EnergyUtil.FuelData(ft2)
                ' A zero entry, whether from no use or from rounding, produces no text, so a house
                ' with no priced fuel returns an empty string.
                If ave_fuel_dict(ft2) <> 0 Then
                    If fuel_text.Length <> 0 Then fuel_text.Append(", ")
                    fuel_text.AppendFormat("{0} = ${1}/{2}", fd.Name, ave_fuel_dict(ft2), fd.Unit)
                End If
            Next ' fuel types in house
        End With

        Return fuel_text.ToString

    End Function ' GetAverageFuelPrices

End Class ' ReportImprovementsWord_Rate
