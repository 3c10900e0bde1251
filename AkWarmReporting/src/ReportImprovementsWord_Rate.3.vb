' Builds a Word improvement-options report for an energy rating by filling a template and then
' writing tables and text into it through Word automation. The constructor copies the home and
' file name into a private ImprovementData holder and registers the optional sections.
' CreateReport must first run CalcReportValues so that the holder's fields are set before template
' bookmarks are filled by name. Then it goes to named bookmarks to write point targets, fuel
' prices, CO results and two improvement tables, using RatingDesc and GetAverageFuelPrices.
' Finally it protects the document and deletes the bookmarks.
Imports AkWarmCalc
Imports AkWarmCalc.Miscellaneous
Imports DynamicQuery
Imports BoilerplateLib
Imports AkWarmEnergyLibrary

Public Class ReportImprovementsWord_Rate : Inherits WordReport : Implements IImprovementsReport

  Public Overrides ReadOnly Property Title() As String
    Get
      Title = "Improvement Options Report"
    End Get
  End Property

  Public Overrides ReadOnly Property Description() As String
    Get
      Description = "Microsoft Word improvement options report for energy ratings."
    End Get
  End Property

  Public Overrides ReadOnly Property HelpTopic() As String
    Get
      Return "Improvement_Options_Report.htm"
    End Get
  End Property

  ''' <summary>
  ''' Holds the values that the bookmark loop in CreateReport looks up by bookmark name.
  ''' </summary>
  Private mImprovementData As New ImprovementData
  ''' <summary>
  ''' Rating scale used for star descriptions, star numbers and the minimum points per level; it is
  ''' read from the energy library with argument 1 when the report object is created.
  ''' </summary>
  Private mRatingInfo As AkWarmEnergyLibraryEntities.RatingInfo = AkWarmCalc.EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.RatingInfo)(1)

  Public Sub New(ByVal proj As Project)

    'assign values to the hmData instance
    mImprovementData.Hm = proj.Hm
    mImprovementData.FileName = proj.FileName

    'Add Sections to the ReportSection collection
    With _ReportSections
      .Add(New AkWarmReportSection("Detailed Improvement Descriptions"))
      .Add(New AkWarmReportSection("Improvements Boilerplate"))
      .Add(New AkWarmReportSection("Miscellaneous Boilerplate"))
      .Add(New AkWarmReportSection("CO Levels"))
    End With

  End Sub

  ''' <summary>
  ''' Fills the derived fields of mImprovementData; CreateReport calls it before the bookmark loop
  ''' so those bookmarks get these values rather than empty strings.
  ''' </summary>
  Private Sub CalcReportValues()

    'needed values
    With mImprovementData

      .AsIsRatingStarsDesc = mRatingInfo.RatingStarsDesc(.Hm.RateResults.RatingPoints)
      ' A house type outside these four cases leaves HouseType at its initial empty string.
      Select Case .Hm.HmInputs.HouseType
        Case HomeInputs.HomeType.SingleFamily
          .HouseType = "Single Family"
        Case HomeInputs.HomeType.Mobile_Home
          .HouseType = "Mobile Home"
        Case HomeInputs.HomeType.MultiFamilyOneUnit
          .HouseType = "Multi-Family, One Unit"
        Case HomeInputs.HomeType.MultiFamilyWholeBuilding
          .HouseType = "Multi-Family, Whole Building"
      End Select
      ' With no garage, GarageDesc stays empty; a size of 2 gives "2-Car Attached Garage".
      If .Hm.EnrgResults.GarageSize > 0 Then
        .GarageDesc = CStr(.Hm.EnrgResults.GarageSize) & "-Car Attached Garage"
      End If
      .ImpTotals = .Hm.ImpResults.TotalsAll
      .AkWarmCalcVer = .Hm.EnrgResults.CalcVersionInfo.AkWarmCalcVersion
      .LibraryVer = FormatDateTime(.Hm.EnrgResults.CalcVersionInfo.LibraryVersion, DateFormat.ShortDate)
    End With

  End Sub

  ''' <summary>
  ''' Builds the text of one rating cell: points, short star label, the point increase and the
  ''' number of half-star steps gained, with vertical tabs acting as line breaks inside the Word
  ''' cell.
  ''' </summary>
  Private Function RatingDesc(ByVal post_pts As Single, ByVal as_is_pts As Single) As String
    Dim delta As Single
    Dim s As String
    Dim ri = mRatingInfo
    s = Format(post_pts, "0.0 points")
    s &= ControlChars.VerticalTab & ri.RatingStarsDescShort(post_pts)
    s &= ControlChars.VerticalTab & "Increase:"
    ' Steps are counted in half stars, so going from 3.0 to 4.0 stars gives 1.0 / 0.5 = 2 steps.
    delta = (ri.RatingStarsNumber(post_pts) - ri.RatingStarsNumber(as_is_pts)) / 0.5
    s &= ControlChars.VerticalTab & Format(post_pts - as_is_pts, "0.0 pts") & ", "
    ' Format rounds delta for display, and the singular "step" is used only when delta converts to
    ' exactly 1.
    Return s & Format(delta, "0") & IIf(CInt(delta) = 1, " step", " steps")
  End Function

  Public Overrides Sub CreateReport()

    ' Must run before the bookmarks are filled, since they read the values it sets.
    CalcReportValues()

    Dim pts_start As Single
    pts_start = mImprovementData.Hm.RateResults.RatingPoints

    Dim snipLib As New BoilerplateLibrary(IO.Path.Combine(My.Application.Info.DirectoryPath, "Snippets"))

    Dim msWord As Object = WordObject()

    ' Without a Word instance no report is made, and FinalizeReport is not called because the Try
    ' block has not started.
    If msWord Is Nothing Then Exit Sub

    Try
      InitializeReport(msWord, IO.Path.Combine(My.Application.Info.DirectoryPath, ObtainTemplateFile("improve_rpt_Rate")))

      'try to improve performance during report generation
      'put fields not needing word functionality directly into bookmarks
      Dim WordFields = {"ImprovementFooterRow", "SummaryFooterRow", _
                        "MiscInfoTitle", "MiscInfoItems", _
                        "AdditionalPoints", "FuelPrices", "HealthSafetyCOValues"}
      For Each bmark In msWord.ActiveDocument.Bookmarks
        ' The listed bookmarks are the ones later steps go to or write themselves, so they are
        ' left untouched here; every other bookmark gets the holder value matching its name, with
        ' underscore as separator.
        If Not WordFields.Contains(bmark.Name) Then bmark.Range.Text = mImprovementData.GetDataByName(bmark.Name, "_"c)
      Next

      Dim selection = msWord.Selection

      'write additional improvement rating information in 8 point font
      Dim additionalPoints As String = ""
      selection.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="AdditionalPoints")
      selection.Font.Size = 8
      ' Targets start half a star above the current rating, in tenths of a star; a 3.5-star home
      ' gives st = 40, and with a 6.0 maximum the loop covers 40, 45, 50, 55 and 60, or levels 4.0
      ' through 6.0.
      Dim st As Integer = CInt(mImprovementData.Hm.RateResults.RatingStars * 10) + 5
      Dim maxPts As Integer = CInt(mRatingInfo.MaximumLevel * 10)

      For ii As Integer = st To maxPts Step 5
        ' Minimum points for the level ii / 10, so the needed increase is that value minus the
        ' as-is points.
        Dim s As Single = mRatingInfo.MinPointsForLevel(ii / 10.0F)
        selection.Font.Bold = True
        selection.TypeText(vbVerticalTab & Format(s - pts_start, "0.0"))
        selection.Font.Bold = False
        selection.TypeText(" more points needed to reach ")
        selection.Font.Bold = True
        selection.TypeText(mRatingInfo.RatingStarsDescShort(s))
        selection.Font.Bold = False
        ' Levels up to 3.0 stars carry the note when fewer than 5 more points are needed; higher
        ' levels carry it when fewer than 3 are needed.
        If ii <= 30 Then
          If s - pts_start < 5 Then
            selection.TypeText(" (a minimum 5 point increase is required to receive an SOLNORIA rebate)")
          End If
        ElseIf s - pts_start < 3 Then
          selection.TypeText(" (a minimum 3 point increase is required to receive an SOLNORIA rebate)")
        End If
      Next

      selection.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="FuelPrices")
      selection.TypeText(GetAverageFuelPrices())

      ' The CO text is written only when this section is selected; otherwise the bookmark keeps
      ' its template content.
      If IsSectionIncluded("CO Levels") Then

        selection.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="HealthSafetyCOValues")
        selection.Font.Bold = True
        selection.TypeText(vbVerticalTab & "The maximum Carbon Monoxide (CO) leakage of a combustion appliance should be less than 25 ppm at steady state conditions.")
        selection.Font.Bold = False
        For Each c In mImprovementData.Hm.HmInputs.HealthSafetyAppliances
          selection.TypeText(vbVerticalTab & "The " & c.Description.ToString & " test result was " & c.COTestResults.ToString("0.#") & " ppm.")
        Next
        ' Ends the appliance list with a space and a line break.
        selection.TypeText(" " & vbVerticalTab)

      End If

      ' Summary table: each improvement inserts a row just above the footer row, so rows keep the
      ' list order; the columns are description, annual savings, break-even cost, point increase,
      ' rating text and design heat loss.
      For Each item In mImprovementData.Hm.ImpResults.ImprovementList

        selection.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="SummaryFooterRow")
        ' The new row can pick up formatting from neighbouring rows, so colour, bold and shading
        ' are reset before typing.
        selection.InsertRowsAbove(1)
        selection.Font.Color = WdColor.wdColorAutomatic
        selection.Font.Bold = False
        selection.Shading.Texture = WdTextureIndex.wdTextureNone
        selection.Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
        selection.Shading.BackgroundPatternColor = WdColor.wdColorWhite

        selection.TypeText(item.Description & IIf(item.Location.Length > 0, ControlChars.VerticalTab & "Location - " & item.Location, ""))
        If Not item.EligibleForHomeEnergyRebateFunding Then
          selection.Font.Bold = True
          selection.TypeText(ControlChars.VerticalTab & "Note: This improvement is not eligible for Home Energy Rebate funding.")
          selection.Font.Bold = False
        End If

        selection.MoveRight(Unit:=WdUnits.wdCell)
        selection.TypeText(Format(item.SavingsAnnual, "$#,##0"))
        selection.MoveRight(Unit:=WdUnits.wdCell)
        selection.TypeText(Format(item.BreakEvenCost, "$#,##0"))
        selection.MoveRight(Unit:=WdUnits.wdCell)
        selection.TypeText(Format(item.RatingPtIncrease, "0.0"))
        selection.MoveRight(Unit:=WdUnits.wdCell)
        selection.TypeText(RatingDesc(item.RatingPoints, pts_start))
        selection.MoveRight(Unit:=WdUnits.wdCell)
        selection.TypeText(Format(item.DesignHeatLoss, "#,##0"))

      Next

      ' remember the improvement descriptions already added to the report
      Dim descFiles As New Dictionary(Of String, String)
      Dim boilerplates As New Dictionary(Of String, String)

      ' Detail table: each improvement gets a gray heading row plus a merged white row below it
      ' that receives its notes, description file and boilerplate.
      For Each item In mImprovementData.Hm.ImpResults.ImprovementList

        selection.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="ImprovementFooterRow")
        selection.InsertRowsAbove(1)
        selection.Font.Color = WdColor.wdColorAutomatic
        selection.Shading.Texture = WdTextureIndex.wdTextureNone
        selection.Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
        selection.Shading.BackgroundPatternColor = WdColor.wdColorGray15

        selection.TypeText(item.Description)

        selection.MoveRight(Unit:=WdUnits.wdCell)
        selection.TypeText(item.Location)
        selection.MoveRight(Unit:=WdUnits.wdCell)
        selection.TypeText(Format(item.SavingsAnnual, "$#,##0"))
        selection.MoveRight(Unit:=WdUnits.wdCell)
        selection.TypeText(Format(item.RatingPtIncrease, "0.0"))
        selection.MoveRight(Unit:=WdUnits.wdCell)
        selection.TypeText(RatingDesc(item.RatingPoints, pts_start))
        ' The merged row below becomes the insertion point for everything written later in this
        ' pass of the loop.
        selection.InsertRowsBelow(1)
        selection.Cells.Merge()
        selection.Font.Color = WdColor.wdColorAutomatic
        selection.Shading.Texture = WdTextureIndex.wdTextureNone
        selection.Shading.ForegroundPatternColor = WdColor.wdColorAutomatic
        selection.Shading.BackgroundPatternColor = WdColor.wdColorWhite
        selection.ParagraphFormat.Alignment = WdParagraphAlignment.wdAlignParagraphLeft
        selection.Font.Bold = False

        ' Only spaces are trimmed for this test, while the printed note is trimmed of all white
        ' space.
        If item.Note.Trim(" "c).Length > 0 Then
          selection.ClearFormatting()
          selection.Font.Bold = True
          selection.TypeText("Special Note: ")
          selection.Font.Bold = False
          selection.TypeText(item.Note.Trim)
          selection.TypeParagraph()
          selection.TypeParagraph()
        End If
        'print note in bold if not eligible for rebate
        If Not item.EligibleForHomeEnergyRebateFunding Then
          selection.ClearFormatting()
          selection.Font.Bold = True
          selection.TypeText(ControlChars.VerticalTab & "Note: This improvement is not eligible for Home Energy Rebate funding.")
          selection.Font.Bold = False
        End If

        If IsSectionIncluded("Detailed Improvement Descriptions") Then

          'insert the improvement description into the word document
          If item.DescriptionFile.Trim(" "c).Length > 0 Then

            selection.ClearFormatting()

            ' A description file already inserted for an earlier improvement is not repeated; the
            ' text points to the first improvement that used it.
            If descFiles.ContainsKey(item.DescriptionFile) Then
              selection.TypeText("See the Description above for the Improvement: ")
              selection.Font.Italic = True
              selection.TypeText(descFiles(item.DescriptionFile))
              selection.Font.Italic = False
              selection.TypeParagraph()
            Else
              ' The file is recorded before the existence check, so a missing file is also
              ' reported only once and later users refer back to it.
              descFiles(item.DescriptionFile) = item.Description
              Dim descFile As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "Descriptions\" & item.DescriptionFile)
              If IO.File.Exists(descFile) Then
                selection.InsertFile(descFile)
              Else
                selection.TypeText("Missing Improvement Description")
                selection.TypeParagraph()
              End If

            End If

          End If
        End If

        'insert the improvement boilerplate into the word document
        If IsSectionIncluded("Improvements Boilerplate") Then
          ' Each boilerplate item is inserted in full once; later improvements with the same item
          ' get a back-reference naming the first improvement, and items with no file name are
          ' skipped.
          For Each bpText In item.SelectedBoilerplate

            selection.TypeParagraph()
            Dim bpFile = snipLib.GetFileName(bpText)

            If bpFile.Length > 0 Then

              If boilerplates.ContainsKey(bpText) Then
                Dim bp As New Boilerplate
                bp.ParseFileName(bpFile)
                selection.TypeText("See the notes above about '" & bp.Title & "' for the Improvement: ")
                selection.Font.Italic = True
                selection.TypeText(boilerplates(bpText))
                selection.Font.Italic = False
                selection.TypeParagraph()
              Else
                selection.InsertFile(bpFile)
                boilerplates(bpText) = item.Description
              End If

            End If

          Next
        End If

      Next

      ' The title is written only when the section is selected and there is at least one general
      ' item; otherwise it is blanked.
      If IsSectionIncluded("Miscellaneous Boilerplate") AndAlso _
         mImprovementData.Hm.HmInputs.SelectedGeneralBoilerplate.Count > 0 Then

        msWord.ActiveDocument.Bookmarks("MiscInfoTitle").Range.Text = "Miscellaneous Improvements and General Information"

        selection.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="MiscInfoItems")
        For Each bpText In mImprovementData.Hm.HmInputs.SelectedGeneralBoilerplate
          selection.TypeParagraph()
          selection.ClearFormatting()
          Dim bpFile = snipLib.GetFileName(bpText)
          If bpFile.Length > 0 Then selection.InsertFile(bpFile)
        Next

      Else

        ' get rid of the bookmark text.
        'bookmark text is not show when flag "wdHiddenText" is turned On
        msWord.ActiveDocument.Bookmarks("MiscInfoTitle").Range.Text = ""

      End If

      ' Protection failures are caught and ignored, so the report is still finished and saved
      ' without it.
      Try

        'protect the document, preventing changes to the scroll area fields which 
        'use the locked rows feature
        msWord.ActiveDocument.Protect(WdProtectionType.wdAllowOnlyReading, False, _
                                      RandomPassword, False, _
                                      False)

        'let everyone edit the document before and after the summary table
        With msWord.ActiveDocument.Bookmarks("SummaryFooterRow").Range.Tables(1).Range

          ' Editors.Add(-1) opens the text before and after the summary table to everyone, leaving
          ' only the summary table read-only.
          Dim lockedRange = msWord.ActiveDocument.Range(Start:=0, End:=.Start)
          lockedRange.Editors.Add(-1)
          lockedRange = msWord.ActiveDocument.Range(Start:=.End, End:=msWord.ActiveDocument.Range.End)
          lockedRange.Editors.Add(-1)
        End With
      Catch ex As Exception
      End Try

      'delete all bookmarks
      For Each bmark In msWord.ActiveDocument.Bookmarks
        ' Bookmarks are only needed while the report is being built, so all of them are removed
        ' from the finished document.
        bmark.Delete()
      Next

      selection = Nothing


    Finally
      ' Runs whether or not an error occurred inside the Try, handing the document over with the
      ' project file name.
      FinalizeReport(msWord, mImprovementData.FileName)

    End Try

  End Sub

  ''' <summary>
  ''' Returns a comma-separated list such as "Name = $price/unit" covering each fuel with a nonzero
  ''' average price, or an empty string when there is none.
  ''' </summary>
  Private Function GetAverageFuelPrices() As String

    ' The dictionary starts at 0 for every key, and its keys decide which fuels are checked.
    Dim avgPriceFuel As New SingleDictionary(Of EnergyUtil.FuelType)(0)
    Dim amtFuel = mImprovementData.Hm.EnrgResults.AnnualCostFuel.GetSingleDictionary
    Dim qtyFuel = mImprovementData.Hm.EnrgResults.AnnualQuantityFuel.GetSingleDictionary
    Dim fdata As EnergyUtil.FuelDataStruct

    For Each fuel In avgPriceFuel.KeyArray

      fdata = EnergyUtil.FuelData(fuel)
      Dim amt As Single = 0
      Dim qty As Single = 0
      amt = amtFuel.Item(fuel)
      qty = qtyFuel.Item(fuel)

      If qty <> 0 Then
        ' Treats the annual quantity as millions of Btu converted to fuel units; for example,
        ' $2000 over 100 with 138000 Btu per unit gives 2000 / 724.6 = 2.76 per unit, rounded to
        ' the fuel's price digits.
        avgPriceFuel.Item(fuel) = Math.Round(amt / (qty * 1000000.0 / fdata.BtuPerUnit), fdata.PriceDecDigits)
      Else
        ' Zero quantity avoids division by zero, and a zero price is left out of the output.
        avgPriceFuel.Item(fuel) = 0
      End If

    Next

    Dim sb As New System.Text.StringBuilder

    For Each fuel In avgPriceFuel.KeyArray
      fdata = EnergyUtil.FuelData(fuel)
      If avgPriceFuel.Item(fuel) <> 0 Then
        If sb.Length <> 0 Then sb.Append(", ")
        sb.AppendFormat("{0} = ${1}/{2}", fdata.Name, avgPriceFuel.Item(fuel), fdata.Unit)
      End If
    Next

    Return sb.ToString

  End Function

  ''' <summary>
  ''' Its public fields carry the values for the template bookmarks, which CreateReport gets through
  ''' the inherited GetDataByName.
  ''' </summary>
  Private Class ImprovementData : Inherits SmartObject
    Public Sub New()
    End Sub
    Public Hm As Home
    Public AsIsRatingStarsDesc As String = ""
    Public HouseType As String = ""
    Public GarageDesc As String = ""
    Public AkWarmCalcVer As String = ""
    Public LibraryVer As String = ""
    Public FileName As String = ""
    Public ImpTotals As ImprovementTotalsAll
  End Class

End Class
