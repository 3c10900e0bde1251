' Builds the weatherization improvement options report by filling a Word template through
' late-bound automation. CreateReport first calls CalcReportValues to copy and format home values
' into an ImprovementData object, then fills the template's plain bookmarks from that object. It
' then moves the Selection through marker bookmarks to insert rows for points still needed, CO
' tests, fuel use and savings, the improvement summary and the detail table with descriptions and
' boilerplate. GetAverageFuelPrices and RatingDesc supply computed cell text. Marker bookmarks
' must survive until the protection step, after which all bookmarks are deleted and FinalizeReport
' runs from the Finally block.
Imports AkWarmCalc
Imports AkWarmEnergyLibrary
Imports AkWarmEnergyLibraryEntities
Imports BoilerplateLib

''' <summary>
''' One instance reports on a single project's home. The constructor captures the home and file
''' name, and CreateReport later produces the document from them.
''' </summary>
Public Class ReportImprovementsWord_Wx
    Inherits WordReport
    Implements IImprovementsReport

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

    Public Overrides ReadOnly Property HelpTopic() As String
        Get
            Return "Improvement_Options_Report.htm"
        End Get
    End Property

#Region "Report Data Classes"
    ''' <summary>
    ''' Holds the values for the template's plain bookmarks. CreateReport passes each bookmark name
    ''' to GetDataByName with '_' as separator, so the public field names here are tied to bookmark
    ''' names in the improve_rpt_Wx template.
    ''' </summary>
    Private Class ImprovementData
        Inherits SmartObject

        ''' <summary>
        ''' Project file name, also passed to FinalizeReport for the finished document.
        ''' </summary>
        Public FileName As String = ""
        Public Hm As Home
        ''' <summary>
        ''' Star rating text for the as-is rating points, set in CalcReportValues.
        ''' </summary>
        Public AsIsRatingStarsDesc As String = ""
        ''' <summary>
        ''' Stays empty for any house type not matched in CalcReportValues.
        ''' </summary>
        Public HouseType As String = ""
        ''' <summary>
        ''' Stays empty when the home has no attached garage.
        ''' </summary>
        Public GarageDesc As String = ""
        ''' <summary>
        ''' Combined totals of all improvements, taken from the home's improvement results.
        ''' </summary>
        Public ImpTotals As ImprovementValueSet
        Public AkWarmCalcVer As String = ""
        Public LibraryVer As String = ""
    End Class
#End Region

    ''' <summary>
    ''' Single data instance shared by the constructor, CalcReportValues and CreateReport.
    ''' </summary>
    Private mImprovementData As New ImprovementData
    ''' <summary>
    ''' Rating scale loaded from the energy library when the report object is created. It supplies
    ''' star descriptions, star numbers, the maximum level and the minimum points for each level.
    ''' </summary>
    Private mRatingInfo As RatingInfo = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of RatingInfo)(1)

    ''' <summary>
    ''' Only captures the project's home and file name. All calculation waits until CreateReport, so
    ''' the report reflects the home's results at that time.
    ''' </summary>
    Public Sub New(ByVal proj As Project)
        mImprovementData.Hm = proj.Hm
        mImprovementData.FileName = proj.FileName
        'Set report sections
        With _ReportSections
            ' These section names are the same strings CreateReport checks with IsSectionIncluded,
            ' so a rename must be made in both places.
            .Add(New AkWarmReportSection("Detailed Improvement Descriptions"))
            .Add(New AkWarmReportSection("Improvements Boilerplate"))
            .Add(New AkWarmReportSection("Miscellaneous Boilerplate"))
            .Add(New AkWarmReportSection("CO Levels"))
        End With
    End Sub

    ''' <summary>
    ''' Derives the display values for ImprovementData from the home's rating, inputs and results.
    ''' It must run before bookmarks are filled, which is why CreateReport calls it first.
    ''' </summary>
    Private Sub CalcReportValues()
        Dim imp_data As ImprovementData = mImprovementData

        'Calculate values
        imp_data.AsIsRatingStarsDesc = mRatingInfo.RatingStarsDesc(imp_data.Hm.RateResults.RatingPoints)

        'Set home described fields
        Select Case imp_data.Hm.HmInputs.HouseType
            Case HomeInputs.HomeType.SingleFamily
                imp_data.HouseType = "Single Family"
            Case HomeInputs.HomeType.MobileHome
                imp_data.HouseType = "Mobile Home"
            Case HomeInputs.HomeType.multifamily1unit
                imp_data.HouseType = "Multi-Family, One Unit"
            Case HomeInputs.HomeType.multifamilyAll
                imp_data.HouseType = "Multi-Family, Whole Building"
        End Select
        ' Garage size is rounded by CInt for display, so 2.0 gives "2-Car Attached Garage". A size
        ' of zero or less leaves GarageDesc empty.
        If imp_data.Hm.EnrgResults.GarageSize > 0 Then
            imp_data.GarageDesc = CInt(imp_data.Hm.EnrgResults.GarageSize) & "-Car Attached Garage"
        End If

        imp_data.ImpTotals = imp_data.Hm.ImpResults.TotalsAll

        'Additional value
        imp_data.AkWarmCalcVer = imp_data.Hm.EnrgResults.CalcVersionInfo.AkWarmCalcVersion
        ' The library version is treated as a date and shown in the short date format of the
        ' current culture.
        imp_data.LibraryVer = FormatDateTime(imp_data.Hm.EnrgResults.CalcVersionInfo.LibraryVersion, DateFormat.ShortDate)
    End Sub

    ''' <summary>
    ''' Builds the multi-line rating cell text for one improvement: the post-improvement points, the
    ''' short star text, and the gain over the as-is rating in points and in half-star steps. The
    ''' parts are joined with vertical tabs, which Word shows as line breaks inside a table cell.
    ''' </summary>
    Private Function RatingDesc(ByVal post_pts As Single, ByVal as_is_pts As Single) As String
        Dim desc As String
        Dim steps As Single
        Dim rating As RatingInfo = mRatingInfo

        desc = Format(post_pts, "0.0 points")
        desc &= vbVerticalTab & rating.RatingStarsDescShort(post_pts)
        desc &= vbVerticalTab & "Increase:"
        ' Each step is half a star, so the star-number difference is divided by 0.5. For example,
        ' as-is 2.5 stars and post 3.5 stars give (3.5 - 2.5) / 0.5 = 2 steps.
        steps = (rating.RatingStarsNumber(post_pts) - rating.RatingStarsNumber(as_is_pts)) / 0.5
        desc &= vbVerticalTab & Format(post_pts - as_is_pts, "0.0 pts") & ", "
        ' The singular "step" is used only when the count converts to exactly 1. Zero or negative
        ' counts still use "steps".
        desc &= Format(steps, "0") & IIf(CInt(steps) = 1, " step", " steps")

        Return desc
    End Function

    ''' <summary>
    ''' Produces the whole Word document, and the order of steps matters. Bookmarks are filled
    ''' before the marker bookmarks are used for insertion. The summary table's bookmark must still
    ''' exist when protection is applied, and bookmarks are removed last.
    ''' </summary>
    Public Overrides Sub CreateReport()
        Call CalcReportValues()

        'Initialize translation lookup
        Dim translate As New BoilerplateLibrary( _
            System.IO.Path.Combine(My.Application.Info.DirectoryPath, "Snippets"))

        ' As-is rating points. They are the baseline for every "more points needed" figure and
        ' every rating increase shown.
        Dim as_is_pts As Single = mImprovementData.Hm.RateResults.RatingPoints

        Dim word As Object = WordObject()
        ' Without a Word instance nothing is produced, and FinalizeReport is not called because
        ' the Try has not been entered.
        If word Is Nothing Then Exit Sub

        Try
            ' Loads the template from the application folder, using the file name that
            ' ObtainTemplateFile returns.
            InitializeReport(word, System.IO.Path.Combine(My.Application.Info.DirectoryPath, ObtainTemplateFile("improve_rpt_Wx")))

            'Add report paragraphs

            'Set the version and date fields
            Dim names() As String = {"ImprovementFooterRow", "SummaryFooterRow", _
                                     "MiscInfoTitle", "MiscInfoItems", "AdditionalPoints", "FuelUsed", "HealthSafetyCOValues"}
            For Each bmark As Object In word.ActiveDocument.Bookmarks
                ' These marker bookmarks are used later as insertion points or are set separately,
                ' so their contents are not replaced with data here.
                If names.Contains(bmark.Name) Then Continue For
                ' Every other bookmark gets the ImprovementData value found under its name.
                bmark.Range.Text = mImprovementData.GetDataByName(bmark.Name, "_"c)
            Next bmark

            Dim sel As Object = word.Selection
            Dim temp_ptxt As String = ""

            'Add additional points
            sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="AdditionalPoints")

            'Format text for the additional points section
            With sel.Font
                .Size = 8
            End With

            ' The loop counts in tenths of a star, stepping half a star from the level just above
            ' the current rating up to the maximum level. For example, a 2.5-star home starts at i
            ' = 30 (3.0 stars) and continues with 35, 40 and so on. A home already at the maximum
            ' gets no lines.
            For i As Integer = CInt(mImprovementData.Hm.RateResults.RatingStars * 10) + 5 To CInt(mRatingInfo.MaximumLevel * 10) Step 5
                ' Points needed to reach that star level, compared with the as-is points below.
                Dim req_points As Single = mRatingInfo.MinPointsForLevel(CSng(i) / 10)

                'Point to the Bold button
                With sel.Font
                    .Bold = True
                End With
                'Enter the information into the doc
                sel.TypeText(vbVerticalTab & Format(req_points - as_is_pts, "0.0"))
                With sel.Font
                    .Bold = False
                End With
                sel.TypeText(" more points needed to reach ")
                With sel.Font
                    .Bold = True
                End With
                sel.TypeText(mRatingInfo.RatingStarsDescShort(req_points))
                With sel.Font
                    .Bold = False
                End With
                ' Levels up to 3.0 stars (i <= 30) get the 5-point minimum note, and higher levels
                ' get the 3-point note. A note is added only when the gap to that level is below
                ' its minimum.
                If i <= 30 Then
                    If req_points - as_is_pts < 5 Then
                        sel.TypeText(" (a minimum 5 point increase is required to receive an SOLNORIA rebate)")
                    End If
                Else
                    If req_points - as_is_pts < 3 Then
                        sel.TypeText(" (a minimum 3 point increase is required to receive an SOLNORIA rebate)")
                    End If
                End If
            Next

            ' CO text is written only when that section is included. Otherwise the
            ' HealthSafetyCOValues bookmark is left unchanged until all bookmarks are removed.
            If IsSectionIncluded("CO Levels") = True Then
                'Add CO Levels
                sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="HealthSafetyCOValues")


                'Format text for the footnote
                With sel.Font
                    .Bold = True
                End With
                'Enter the information into the doc
                sel.TypeText(vbVerticalTab & "The maximum Carbon Monoxide (CO) leakage of a combustion appliance should be less than 25 ppm at steady state conditions.")

                With sel.Font
                    .Bold = False
                End With

                'Cycle the appliance to enter the CO levels
                For Each app As HealthSafetyAppliance In mImprovementData.Hm.HmInputs.HealthSafetyAppliances
                    ' One line per appliance, with the CO result shown to at most one decimal
                    ' place.
                    sel.TypeText(vbVerticalTab & "The " & app.Description.ToString & " test result was " & app.COTestResults.ToString("0.#") & " ppm.")
                Next
                sel.TypeText(" " & vbVerticalTab)
            End If

            'Add Fuel Savings/Usage
            Dim quan_use As SingleDictionary(Of EnergyUtil.FuelType) = mImprovementData.Hm.EnrgResults.AnnualQuantityFuel.GetSingleDictionary
            ' Use and savings are read as per-fuel dictionaries. The loop below takes its keys
            ' from the use dictionary and reads the savings dictionary with the same keys.
            Dim quan_saved As SingleDictionary(Of EnergyUtil.FuelType) = mImprovementData.Hm.ImpResults.TotalsAll.AnnualQuantityFuel.GetSingleDictionary
            ' Average price per fuel unit, computed from annual cost and quantity.
            Dim fuel_price As SingleDictionary(Of EnergyUtil.FuelType) = GetAverageFuelPrices()
            Dim temp_data As EnergyUtil.FuelDataStruct
            For Each fuel As EnergyUtil.FuelType In quan_use.KeyArray
                ' A fuel gets a row only if it has some use or some savings. A zero quantity
                ' leaves its cell blank.
                If (quan_use(fuel) <> 0) Or (quan_saved(fuel) <> 0) Then
                    sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="FuelUsed")
                    ' New rows go above the FuelUsed marker row, so fuels appear in key order and
                    ' the marker stays at the bottom for the totals row.
                    sel.InsertRowsAbove(1)
                    'recolor the cell to show it is the active one
                    With sel.Font
                        .Bold = False
                        .Color = WdColor.wdColorAutomatic
                    End With
                    With sel.Shading
                        .Texture = WdTextureIndex.wdTextureNone
                        .ForegroundPatternColor = WdColor.wdColorAutomatic
                        .BackgroundPatternColor = WdColor.wdColorGray15
                    End With

                    'Fill down the table
                    temp_data = EnergyUtil.FuelData(fuel)
                    sel.TypeText(temp_data.Name)
                    sel.MoveRight(Unit:=WdUnits.wdCell)
                    ' The price cell shows dollars per the fuel's unit name, using the value
                    ' rounded in GetAverageFuelPrices.
                    sel.TypeText(String.Format("${0}/{1}", fuel_price(fuel), temp_data.Unit))
                    sel.MoveRight(Unit:=WdUnits.wdCell)
                    If quan_use(fuel) <> 0 Then sel.TypeText(quan_use(fuel).ToString("#,##0.0"))
                    sel.MoveRight(Unit:=WdUnits.wdCell)
                    If quan_saved(fuel) <> 0 Then sel.TypeText(quan_saved(fuel).ToString("#,##0.0"))
                End If
            Next

            sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="FuelUsed")
            ' The totals row is inserted after all fuel rows, directly above the marker. Its price
            ' column stays empty.
            sel.InsertRowsAbove(1)
            'Recolor totals columms
            With sel.Font
                .Color = WdColor.wdColorAutomatic
            End With
            With sel.Shading
                .Texture = WdTextureIndex.wdTextureNone
                .ForegroundPatternColor = WdColor.wdColorAutomatic
                .BackgroundPatternColor = WdColor.wdColorGray15
            End With
            'Fill down the table
            sel.Font.Bold = True
            sel.TypeText("Total")
            sel.Font.Bold = False
            sel.MoveRight(Unit:=WdUnits.wdCell)
            sel.MoveRight(Unit:=WdUnits.wdCell)
            ' Totals are plain sums over all fuels, including those with zero entries.
            sel.TypeText(quan_use.Sum.ToString("#,##0.0"))
            sel.MoveRight(Unit:=WdUnits.wdCell)
            sel.TypeText(quan_saved.Sum.ToString("#,##0.0"))
            sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="FuelUsed")
            ' After the totals are written, the marker row itself is removed, so only the fuel
            ' rows and the total remain.
            sel.Rows.Delete() 'Delete the marker row

            'Add Improvements results list of improvements to table
            For Each imp As ImprovementItemResults In mImprovementData.Hm.ImpResults.ImprovementList
                sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="SummaryFooterRow")
                ' One summary row per improvement is inserted above the footer row in list order,
                ' with white shading.
                sel.InsertRowsAbove(1)
                'recolor the cell to show it is the active one
                With sel.Font
                    .Color = WdColor.wdColorAutomatic
                    .Bold = False
                End With
                With sel.Shading
                    .Texture = WdTextureIndex.wdTextureNone
                    .ForegroundPatternColor = WdColor.wdColorAutomatic
                    .BackgroundPatternColor = WdColor.wdColorWhite
                End With
                ' A location, when present, goes on a second line within the description cell.
                sel.TypeText(imp.Description & IIf(imp.Location.Length > 0, vbVerticalTab & "Location - " & imp.Location, ""))
                sel.MoveRight(Unit:=WdUnits.wdCell)
                If imp.IsCostEffective Then
                    sel.TypeText("Yes")
                Else
                    sel.TypeText("No")
                End If
                sel.MoveRight(Unit:=WdUnits.wdCell)
                sel.TypeText(Format(imp.SavingsAnnual, "$#,##0"))
                sel.MoveRight(Unit:=WdUnits.wdCell)
                sel.TypeText(Format(imp.InstallCost, "$#,##0"))
                sel.MoveRight(Unit:=WdUnits.wdCell)
                sel.TypeText(Format(imp.BreakEvenCost, "$#,##0"))
                sel.MoveRight(Unit:=WdUnits.wdCell)
                sel.TypeText(Format(imp.RatingPtIncrease, "0.0"))
                sel.MoveRight(Unit:=WdUnits.wdCell)
                ' The rating cell text comes from RatingDesc, measured against the as-is points.
                sel.TypeText(RatingDesc(imp.RatingPoints, as_is_pts))
                sel.MoveRight(Unit:=WdUnits.wdCell)
                sel.TypeText(Format(imp.BCratio, "0.##"))
                sel.MoveRight(Unit:=WdUnits.wdCell)
                sel.TypeText(Format(imp.DesignHeatLoss, "#,##0"))
                sel.MoveRight(Unit:=WdUnits.wdCell)
                sel.TypeText(imp.Life.ToString)
            Next

            'Create remarks list
            Dim imp_desc_file As New Dictionary(Of String, String)
            ' These two dictionaries record which description files and boilerplate items have
            ' already been inserted. Each is mapped to the description of the first improvement
            ' that used it, so later improvements get a back-reference instead of a second copy.
            Dim bp_files As New Dictionary(Of String, String)

            For Each imp As ImprovementItemResults In mImprovementData.Hm.ImpResults.ImprovementList
                sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="ImprovementFooterRow")
                ' Detail rows are inserted above ImprovementFooterRow, and each is followed by its
                ' own note row.
                sel.InsertRowsAbove(1)
                'recolor the cell to show it is the active one
                With sel.Font
                    .Color = WdColor.wdColorAutomatic
                End With
                With sel.Shading
                    .Texture = WdTextureIndex.wdTextureNone
                    .ForegroundPatternColor = WdColor.wdColorAutomatic
                    .BackgroundPatternColor = WdColor.wdColorGray15
                End With

                sel.TypeText(imp.Description)
                sel.MoveRight(Unit:=WdUnits.wdCell)
                sel.TypeText(imp.Location)
                sel.MoveRight(Unit:=WdUnits.wdCell)
                If imp.IsCostEffective Then
                    sel.TypeText("Yes")
                Else
                    sel.TypeText("No")
                End If
                sel.MoveRight(Unit:=WdUnits.wdCell)
                sel.TypeText(Format(imp.SavingsAnnual, "$#,##0"))
                sel.MoveRight(Unit:=WdUnits.wdCell)
                sel.TypeText(Format(imp.RatingPtIncrease, "0.0"))
                sel.MoveRight(Unit:=WdUnits.wdCell)
                sel.TypeText(RatingDesc(imp.RatingPoints, as_is_pts))

                'Add Special Note
                sel.InsertRowsBelow(1)
                ' The row inserted below is merged into one full-width cell that holds the note,
                ' description and boilerplate for this improvement.
                sel.Cells.Merge()
                'Set for default behaviors
                With sel.Font
                    .Color = WdColor.wdColorAutomatic
                End With
                With sel.Shading
                    .Texture = WdTextureIndex.wdTextureNone
                    .ForegroundPatternColor = WdColor.wdColorAutomatic
                    .BackgroundPatternColor = WdColor.wdColorWhite
                End With
                sel.ParagraphFormat.Alignment = WdParagraphAlignment.wdAlignParagraphLeft
                sel.Font.Bold = False
                ' A note made only of spaces counts as empty and adds nothing.
                If imp.Note.Trim(" "c).Length > 0 Then
                    sel.ClearFormatting()
                    sel.Font.Bold = True
                    sel.TypeText("Special Note: ")
                    sel.Font.Bold = False
                    sel.TypeText(imp.Note.Trim)
                    sel.TypeParagraph()
                    sel.TypeParagraph()
                End If

                If IsSectionIncluded("Detailed Improvement Descriptions") Then
                    'Add improvement descriptions
                    If imp.DescriptionFile.Trim(" "c).Length > 0 Then
                        sel.ClearFormatting()
                        ' A description file already used by an earlier improvement is not
                        ' inserted again. The text names that earlier improvement instead.
                        If imp_desc_file.ContainsKey(imp.DescriptionFile) Then
                            sel.TypeText("See the Description above for the Improvement: ")
                            With sel.Font
                                .Italic = True
                            End With
                            sel.TypeText(imp_desc_file(imp.DescriptionFile))
                            With sel.Font
                                .Italic = False
                            End With
                            sel.TypeParagraph()
                        Else
                            ' Records this improvement as the first user of the description file.
                            imp_desc_file(imp.DescriptionFile) = imp.Description

                            ' Description files are looked up by name in the Descriptions folder
                            ' beside the application.
                            Dim file_name As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "Descriptions\" & imp.DescriptionFile)
                            If System.IO.File.Exists(file_name) Then
                                sel.InsertFile(file_name)
                            Else
                                sel.TypeText("Missing Improvement Description")
                                sel.TypeParagraph()
                            End If
                        End If
                    End If
                End If

                If IsSectionIncluded("Improvements Boilerplate") Then
                    'Add list of boilerplate items with descriptions
                    For Each bp_file As String In imp.SelectedBoilerplate
                        sel.TypeParagraph()
                        Dim file_name As String = translate.GetFileName(bp_file)
                        ' An empty name from GetFileName means the item has no snippet file.
                        ' Nothing is written for it beyond the blank paragraph.
                        If file_name.Length > 0 Then
                            If bp_files.ContainsKey(bp_file) Then
                                ' A new Boilerplate object is used only to read the title from the
                                ' file name for the back-reference text.
                                Dim lbp As New Boilerplate
                                lbp.ParseFileName(file_name)

                                sel.TypeText("See the notes above about '" & lbp.Title & "' for the Improvement: ")
                                With sel.Font
                                    .Italic = True
                                End With
                                sel.TypeText(bp_files(bp_file))
                                With sel.Font
                                    .Italic = False
                                End With
                                sel.TypeParagraph()
                            Else
                                'Insert the boilerplate
                                sel.InsertFile(file_name)
                                ' Remembered after insertion, so later improvements with the same
                                ' item refer back to this one.
                                bp_files(bp_file) = imp.Description
                            End If
                        End If
                    Next
                End If
            Next imp

            'Add in the general boilerplates
            If IsSectionIncluded("Miscellaneous Boilerplate") AndAlso mImprovementData.Hm.HmInputs.SelectedGeneralBoilerplate.Count > 0 Then
                ' The section title is filled only when the section is included and at least one
                ' general item is selected. Otherwise the title bookmark is blanked.
                word.ActiveDocument.Bookmarks("MiscInfoTitle").Range.Text = "Miscellaneous Improvements and General Information"
                sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="MiscInfoItems")
                For Each miscbp_file As String In mImprovementData.Hm.HmInputs.SelectedGeneralBoilerplate
                    sel.TypeParagraph()
                    sel.ClearFormatting()

                    Dim file_name As String = translate.GetFileName(miscbp_file)
                    If file_name.Length > 0 Then
                        ' General items are not checked for duplicates. Each entry whose file name
                        ' resolves is inserted every time it appears in the list.
                        sel.InsertFile(file_name)
                    End If
                Next miscbp_file
            Else
                word.ActiveDocument.Bookmarks("MiscInfoTitle").Range.Text = ""
            End If

            'Make the document read-only except outside the summary table
            Try
                ' Read-only protection with a random password. The two ranges added below (-1 is
                ' wdEditorEveryone) stay editable, which leaves only the summary table locked.
                ' This needs the SummaryFooterRow bookmark, so bookmarks are deleted only after
                ' this step.
                Dim table_range As Object = word.ActiveDocument.Bookmarks("SummaryFooterRow").Range.Tables(1).Range
                word.ActiveDocument.Range(Start:=0, End:=table_range.Start).Editors.Add(-1)
                word.ActiveDocument.Range(Start:=table_range.End, End:=word.ActiveDocument.Range.End).Editors.Add(-1)
                ' If protection cannot be applied, the exception is swallowed and the document is
                ' finished without protection.
                word.ActiveDocument.Protect(WdProtectionType.wdAllowOnlyReading, False, RandomPassword(), False, False)
            Catch ex As Exception
            End Try

            'Remove the bookmarks
            For i As Integer = word.ActiveDocument.Bookmarks.Count To 1 Step -1
                ' Deleting from the last index down keeps the remaining indexes valid while the
                ' collection shrinks.
                word.ActiveDocument.Bookmarks(i).Delete()
            Next

            'Clean up the word object
            sel = Nothing

        Finally
            'Finalize header, footer, cover page, etc.
            FinalizeReport(word, mImprovementData.FileName)
        End Try
    End Sub

    ''' <summary>
    ''' Computes the average price per fuel unit as annual cost divided by annual quantity converted
    ''' to fuel units. Fuels with no quantity get 0.
    ''' </summary>
    Private Function GetAverageFuelPrices() As SingleDictionary(Of EnergyUtil.FuelType)
        Dim desc As System.Text.StringBuilder = New System.Text.StringBuilder
        Dim price As SingleDictionary(Of EnergyUtil.FuelType)
        Dim total_cost As SingleDictionary(Of EnergyUtil.FuelType)
        Dim total_quanityt As SingleDictionary(Of EnergyUtil.FuelType)

        ' Created with 0 as its constructor argument; its keys drive the loop below.
        price = New SingleDictionary(Of EnergyUtil.FuelType)(0)
        total_cost = mImprovementData.Hm.EnrgResults.AnnualCostFuel.GetSingleDictionary
        total_quanityt = mImprovementData.Hm.EnrgResults.AnnualQuantityFuel.GetSingleDictionary

        Dim fuel_desc As EnergyUtil.FuelDataStruct
        Dim fuel As EnergyUtil.FuelType
        Dim cost, quantity As Single

        For Each fuel In price.KeyArray
            fuel_desc = EnergyUtil.FuelData(fuel)
            cost = 0
            quantity = 0
            cost = total_cost(fuel)
            quantity = total_quanityt(fuel)
            If quantity <> 0 Then
                ' Quantity times 1000^2 Btu, divided by the fuel's Btu per unit, gives the
                ' quantity in fuel units, so the result is cost per unit rounded to the fuel's
                ' price decimals. For example, cost 1,000, quantity 50 and 100,000 Btu per unit
                ' give 50 × 1,000,000 / 100,000 = 500 units and a price of 2.
                price(fuel) = Math.Round(cost / (quantity * 1000 ^ 2 / fuel_desc.BtuPerUnit), fuel_desc.PriceDecDigits)
            Else
                ' A zero quantity gets price 0, which avoids a division by zero.
                price(fuel) = 0
            End If
        Next
        Return price
    End Function

End Class
