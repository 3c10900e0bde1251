' Prints a home energy rating as a certificate page, a features page, and a second features page
' that is used only when the rater notes don't fit on the first. WhatToPrint and the two named
' report sections mirror each other: setting the property flips the sections' Included flags, and
' BeginPrint reads those flags back to pick the range and the first page. PrintPage then steps
' through a small page state machine, drawing one page per call and setting HasMorePages. All
' drawing reads from the project given to the constructor and places items in inches, with most
' centred text anchored at x = 4.25. PrintRatingCertificate is public and takes color and PII
' switches, which the print path passes as False.
Imports AkWarmCalc
Imports System.Drawing
Public Class ReportEnergyRating
    Inherits PrintableReport

    ''' <summary>
    ''' Source of every value drawn; set once in the constructor and read on each page.
    ''' </summary>
    Private _Proj As Project
    ''' <summary>
    ''' Library entry 1, fetched once when the report is created; only used to turn rating points
    ''' into the star description under the stars.
    ''' </summary>
    Private mRatingInfo As AkWarmEnergyLibraryEntities.RatingInfo = _
        AkWarmCalc.EnergyUtil.EnergyLibrary().GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.RatingInfo)(1)

    ''' <summary>
    ''' Depends only on WhatToPrint, so it changes as soon as the range is set; an enum value
    ''' outside the three cases yields an empty title.
    ''' </summary>
    Public Overrides ReadOnly Property Title() As String
        Get
            Select Case WhatToPrint
                Case PrintRange.Rating_Certificate
                    Return "Energy Rating Certificate"
                Case PrintRange.Features_Report
                    Return "Energy Features Report"
                Case PrintRange.All
                    Return "Energy Rating Certificate + Energy Features Report"
                Case Else
                    Return ""
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Follows the same three-way choice as Title, with an empty string for any other value.
    ''' </summary>
    Public Overrides ReadOnly Property Description() As String
        Get
            Select Case WhatToPrint
                Case PrintRange.Rating_Certificate
                    Return "The Certificate that shows the Official or Unofficial Energy Rating of the home."
                Case PrintRange.Features_Report
                    Return "A report showing the summary R-values, heating efficiencies, and other energy characteristics of the home."
                Case PrintRange.All
                    Return "A report with both the Energy Rating Certificate and the summary R-values, heating efficiencies, and energy characteristics of the home."
                Case Else
                    Return ""
            End Select
        End Get
    End Property

    Public Sub New(ByVal proj As Project)
        _Proj = proj

        ' These two titles are the keys that WhatToPrint, BeginPrint and IsSectionIncluded look
        ' up. Renaming one here without renaming it at every lookup makes Find return Nothing, and
        ' the Included assignment then fails.
        With _ReportSections
            .Add(New AkWarmReportSection("Rating Certificate"))
            .Add(New AkWarmReportSection("Features Report"))
        End With
    End Sub

    Public Enum PrintRange
        Rating_Certificate
        Features_Report
        All
    End Enum

    ''' <summary>
    ''' Defaults to All, so a new report prints both parts until the range or the section flags are
    ''' changed.
    ''' </summary>
    Private mWhatToPrint As PrintRange = PrintRange.All
    ''' <summary>
    ''' Page cursor for PrintPage; BeginPrint resets it, and each PrintPage call moves it forward.
    ''' </summary>
    Private mPageToPrint As Page
    Private Enum Page
        RatingCert
        Features1
        Features2
    End Enum

    Public Property WhatToPrint() As PrintRange
        Get
            Return mWhatToPrint
        End Get
        Set(ByVal value As PrintRange)
            ' The setter also updates the section flags so the two stay consistent. BeginPrint
            ' later writes mWhatToPrint directly, which leaves the flags as the user chose them.
            mWhatToPrint = value
            Select Case mWhatToPrint
                Case PrintRange.All
                    _ReportSections.Find(Function(x) x.Title = "Rating Certificate").Included = True
                    _ReportSections.Find(Function(x) x.Title = "Features Report").Included = True
                Case PrintRange.Features_Report
                    _ReportSections.Find(Function(x) x.Title = "Rating Certificate").Included = False
                    _ReportSections.Find(Function(x) x.Title = "Features Report").Included = True
                Case PrintRange.Rating_Certificate
                    _ReportSections.Find(Function(x) x.Title = "Rating Certificate").Included = True
                    _ReportSections.Find(Function(x) x.Title = "Features Report").Included = False
            End Select
        End Set
    End Property

    Protected Overrides Sub BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        ' The section flags take priority over the earlier property value, because they may have
        ' been changed through the sections after WhatToPrint was set.
        If IsSectionIncluded("Rating Certificate") And IsSectionIncluded("Features Report") Then
            mWhatToPrint = PrintRange.All
        ElseIf IsSectionIncluded("Rating Certificate") Then
            mWhatToPrint = PrintRange.Rating_Certificate
        ElseIf IsSectionIncluded("Features Report") Then
            mWhatToPrint = PrintRange.Features_Report
        Else
            ' With neither section included, the range falls back to All instead of printing
            ' nothing.
            mWhatToPrint = PrintRange.All
        End If

        ' The base handling runs after the range is settled and before the first page is chosen.
        MyBase.BeginPrint(sender, e)
        ' Certificate-only and All both start on the certificate page; Features_Report starts
        ' directly on the first features page.
        Select Case WhatToPrint
            Case PrintRange.Rating_Certificate, PrintRange.All
                mPageToPrint = Page.RatingCert
            Case Else
                mPageToPrint = Page.Features1
        End Select
    End Sub
    Protected Overrides Sub PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        MyBase.PrintPage(sender, e)

        ' Each call draws exactly one page and then either moves the cursor forward or ends the
        ' job. The possible sequences are RatingCert alone, RatingCert then Features1 (plus
        ' Features2), or Features1 (plus Features2).
        Select Case mPageToPrint
            Case Page.RatingCert
                ' The print path uses black-and-white and includes PII; the color and PII-free
                ' variants are reachable only through a direct call.
                PrintRatingCertificate(G, False, False)
                If mWhatToPrint = PrintRange.Rating_Certificate Then
                    e.HasMorePages = False
                Else
                    mPageToPrint = Page.Features1
                    e.HasMorePages = True
                End If

            Case Page.Features1
                ' PrintEnergyFeatures1 returns True when the rater notes were left off because
                ' they would run past the page. In that case a second page carries them.
                If PrintEnergyFeatures1(G) Then
                    mPageToPrint = Page.Features2
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False
                End If

            Case Page.Features2
                PrintEnergyFeatures2(G)
                e.HasMorePages = False

        End Select
    End Sub

#Region " Rating Certificate Page "
    ''' <summary>
    ''' Draws the certificate page on G in inches. InColor draws the rating scale in color, and
    ''' ExcludePII leaves out the client, the home's address and the file name.
    ''' </summary>
    Public Sub PrintRatingCertificate(ByVal G As Graphics, ByVal InColor As Boolean, ByVal ExcludePII As Boolean)
        Dim sf As New System.Drawing.StringFormat
        sf.Alignment = StringAlignment.Center
        ' Page border from (0.5, 0.5), 7.5 wide by 10 tall, with a thin pen.
        G.DrawRectangle(New Pen(Color.Black, 0.015), 0.5F, 0.5F, 7.5F, 10.0F)

        ' The watermark appears when the project isn't official or has unsaved changes, so editing
        ' an official rating marks its printout unofficial again.
        If Not _Proj.IsOfficial Or _Proj.IsDirty() Then
            ' The rotation is undone by the matching +20 right after the draw, so later items are
            ' drawn unrotated.
            G.RotateTransform(-20)
            G.DrawPageString("UNOFFICIAL", _
                New Font("Courier New", 0.9, FontStyle.Bold, GraphicsUnit.Inch), New SolidBrush(Color.FromArgb(150, 150, 150)), 0.2, 3.5)
            G.RotateTransform(20)
        End If

        G.DrawImage(My.Resources.SOLNORIA_logo, 0.85F, 0.75F, 1.7F, 1.2F)
        G.DrawPageString("HOME ENERGY RATING CERTIFICATE", _
                     New Font("Arial", 0.24, FontStyle.Bold, GraphicsUnit.Inch), Brushes.Black, 3.1, 1)

        Dim txt As String = "The Home Located At:"
        Dim fnt As New Font("Times New Roman", 0.17, FontStyle.Regular, GraphicsUnit.Inch)
        Dim sz As SizeF
        Dim H As Single
        ' H is the height of one line in this font; it places the address block directly under the
        ' heading.
        sz = G.MeasurePageString(txt, fnt) : H = sz.Height
        G.DrawPageString(txt, fnt, Brushes.Black, 4.25, 1.67, sf)
        ' With ExcludePII the street line is dropped and only the city and state remain. A state
        ' of "ak" in any case is written out in full as Alaska.
        txt = If(ExcludePII, "", _Proj.Hm.HmInputs.HomeAddr & vbNewLine) & _
              _Proj.Hm.HmInputs.HomeCity & ", " & IIf(_Proj.Hm.HmInputs.HomeState.ToUpper = "AK", "Alaska", _Proj.Hm.HmInputs.HomeState)
        G.DrawPageString(txt, New Font(fnt, FontStyle.Italic), Brushes.Black, 4.25, 1.67 + H, sf)

        txt = "Has Been Energy-Rated As:"
        fnt = New Font(fnt, FontStyle.Bold)
        G.DrawPageString(txt, fnt, Brushes.Black, 4.25, 2.42, sf)

        ' The whole part of RatingStars sets how many glyphs are drawn. For example, 4.5 gives 4
        ' glyphs, and the fraction is handled by bHasHalfStar below.
        Dim nStar As Integer = CInt(Math.Truncate(_Proj.Hm.RateResults.RatingStars))
        Dim fntStar As New Font("Wingdings", 0.28, FontStyle.Bold, GraphicsUnit.Inch)
        sz = G.MeasurePageString(StrDup(nStar, Chr(171)), fntStar)
        Dim W2 As Single = sz.Width

        ' Any fractional part counts as a half star and adds a "+" after the glyphs.
        Dim bHasHalfStar As Boolean = (_Proj.Hm.RateResults.RatingStars <> Int(_Proj.Hm.RateResults.RatingStars))
        Dim fntHalfStar As New Font("Arial", 0.28, FontStyle.Bold, GraphicsUnit.Inch)
        Dim X2 As Single
        If bHasHalfStar Then
            sz = G.MeasurePageString("+", fntHalfStar)
            ' Shifts the row left by half the "+" width so that glyphs plus "+" are centred
            ' together on 4.25. For example, glyphs 1.2 wide and "+" 0.2 wide give X2 = 4.25 - 0.6
            ' - 0.1 = 3.55.
            X2 = 4.25 - W2 / 2 - sz.Width / 2
        Else
            X2 = 4.25 - W2 / 2
        End If
        G.DrawPageString(StrDup(nStar, Chr(171)), fntStar, Brushes.Black, X2, 2.67)
        If bHasHalfStar Then
            ' Drawn right after the glyph run, 0.02 in higher than the glyphs.
            G.DrawPageString("+", fntHalfStar, Brushes.Black, X2 + W2, 2.65)
        End If
        G.DrawPageString(mRatingInfo.RatingStarsDesc(_Proj.Hm.RateResults.RatingPoints), fnt, Brushes.Black, 4.25, 2.97, sf)

        txt = "Overall Efficiency of Home" & vbNewLine & _
              String.Format("{0:0.0} points", _Proj.Hm.RateResults.RatingPoints)
        G.DrawPageString(txt, fnt, Brushes.Black, 4.25, 3.3, sf)

        Dim rld As New RatingLineDrawing(G, 6.5, 1, 3.8)
        rld.Draw(_Proj.Hm.RateResults.RatingPoints, If(InColor, RatingLineDrawing.ColorChoice.Color, RatingLineDrawing.ColorChoice.Black_and_White))

        ' This rating type adds a BEES compliance row and puts each label and value on one line to
        ' fit three rows. Other types get two rows with the value below its label.
        If _Proj.Hm.HmInputs.RatingType = HomeInputs.RateType.Built_Alaska_Earned Then
            DrawLabeledValue(G, "BEES Compliance", DataAttributes.Utilities.GetEnumDescription(_Proj.Hm.RateResults.BEES_Compliance), fnt, 4.25, 4.75, False)
            DrawLabeledValue(G, "Projected Annual Energy Costs", String.Format("{0:$#,##0} per year", _Proj.Hm.EnrgResults.EnergyCost), fnt, 4.25, 5.2, False)
            DrawLabeledValue(G, "Amount of CO2 Produced by the Home", String.Format("{0:#,##0} pounds per year", _Proj.Hm.EnrgResults.CO2), fnt, 4.25, 5.65, False)
        Else
            DrawLabeledValue(G, "Projected Annual Energy Costs", String.Format("{0:$#,##0} per year", _Proj.Hm.EnrgResults.EnergyCost), fnt, 4.25, 4.75, True)
            DrawLabeledValue(G, "Amount of CO2 Produced by the Home", String.Format("{0:#,##0} pounds per year", _Proj.Hm.EnrgResults.CO2), fnt, 4.25, 5.4, True)
        End If

        G.DrawPageString("BREAKDOWN OF HEATING COSTS, $ PER YEAR", _
                     New Font("Arial", 0.17, FontStyle.Bold, GraphicsUnit.Inch), Brushes.Black, 4.25, 6.25, sf)

        Dim aCat() As String = {"Floor", "Wall/Door", "Window", "Ceiling", "Air/Vent", "Htg System Loss", "Hot Water"}
        Dim nValue() As Single
        ' The value order must match aCat, because the bar graph pairs categories with values by
        ' position.
        With _Proj.Hm.EnrgResults.CostByComponent
            nValue = New Single() {.Floor, .WallDoor, .Window, .Ceiling, .Air, .HeatingSystem, .DHW}
        End With

        Dim bg As New BarGraph
        bg.Categories.AddRange(aCat)
        bg.BarSpacing = 0.13
        bg.CategoryFont = New Font("Arial", 0.15, FontStyle.Regular, GraphicsUnit.Inch)
        Dim bgs As New BarGraphSeries
        bgs.Values.AddRange(nValue)
        bgs.BarHeight = 0.23
        bgs.ValueLabelFont = bg.CategoryFont
        bgs.ValueLabelFormat = "{0:$#,##0}"
        bgs.BarBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.BackwardDiagonal, Color.Black, Color.White)
        bg.Series.Add(bgs)

        ' Uses the same placement arguments as the rating line drawing above, with the last
        ' argument set to 6.65, just under the chart title at 6.25.
        bg.Draw(G, 6.5, 1, 6.65)

        Dim XMargin As Single = 0.75
        Dim sd As New StringDrawer(G, New Font("Times New Roman", 0.15, FontStyle.Bold, GraphicsUnit.Inch))
        ' Footer rows are drawn left to right by StringDrawer, which advances CurX after each
        ' piece. The manual CurX steps add the gaps between fields.
        With _Proj.Hm.HmInputs
            sd.CurY = 9.25
            sd.CurX = XMargin
            sd.Draw("Client: ")
            sd.Draw(If(ExcludePII, "", .ClientString), FontStyle.Regular)
            sd.CurX += 0.1
            sd.Draw("Rater: ", FontStyle.Bold)
            ' The company is appended after a comma only when it is non-empty.
            txt = .Rater.FirstLastName & IIf(.Rater.Company.Length <> 0, ", " & .Rater.Company, "")
            sd.Draw(txt, FontStyle.Regular)
            sd.CurX += 0.1
            sd.Draw("Date: ", FontStyle.Bold)
            sd.Draw(FormatDateTime(.RatingDateTime, DateFormat.ShortDate), FontStyle.Regular)
            sd.IncrementLine(1.3)

            sd.CurX = XMargin
            sd.Draw("Rater's City: ", FontStyle.Bold)
            sd.Draw(.Rater.CityStateZip, FontStyle.Regular)
            sd.CurX += 0.2
            sd.Draw("Contact: ", FontStyle.Bold)
            ' Phone comes first; email and fax are appended with separators only when present. For
            ' example, a phone and a fax with no email gives "phone, FAX fax".
            Dim sContact As String = .Rater.Phone & _
                                     IIf(.Rater.Email.Length <> 0, ", " & .Rater.Email, "") & _
                                     IIf(.Rater.Fax.Length <> 0, ", FAX " & .Rater.Fax, "")
            sd.Draw(sContact, FontStyle.Regular)
        End With
        sd.IncrementLine(1)
        sd.CurX = XMargin
        sd.CurFont = New Font("Times New Roman", 0.13, FontStyle.Regular, GraphicsUnit.Inch)
        Dim Rebate_Id As Integer = _Proj.Hm.HmInputs.RebateID
        ' An empty file name leaves "file: " blank when PII is excluded.
        Dim FName As String = If(ExcludePII, "", IO.Path.GetFileName(_Proj.FileName))
        ' The rebate part appears only for a non-zero ID and is formatted with thousands
        ' separators. For example, 12345 becomes ", Rebate ID: 12,345".
        sd.Draw(String.Format("ver. {0}, library: {1:M/d/yyyy}, file: {2}, Rating Type: {3}{4}", _
                _Proj.Hm.EnrgResults.CalcVersionInfo.AkWarmCalcVersion, _
                _Proj.Hm.EnrgResults.CalcVersionInfo.LibraryVersion, _
                FName, _
                GetEnumDescription(_Proj.Hm.HmInputs.RatingType), _
                IIf(Rebate_Id <> 0, ", Rebate ID: " & Format(Rebate_Id, "#,##0"), "")))
        ' Fixed position for the certification line, independent of how many lines the footer
        ' above used.
        sd.CurY = 9.95 : sd.CurX = XMargin
        sd.Draw("I certify that this Rating is true and correct, to the best of my knowledge and belief:")
        sd.CurX += 0.05
        ' The signature line runs from wherever the certification text ended to x = 7.9. The label
        ' then goes just beneath it.
        Dim Ysig As Single = sd.CurY + 0.15
        G.DrawLine(New Pen(Color.Black, 0.01), sd.CurX, Ysig, 7.9F, Ysig)
        sd.CurY = Ysig + 0.05
        sd.Draw("Rater Signature")

    End Sub
#End Region

#Region " Energy Features Page 1 "
    ''' <summary>
    ''' Draws the header, messages, feature tables, cost chart and fuel use, then decides where the
    ''' rater notes go.
    ''' </summary>
    Private Function PrintEnergyFeatures1(ByVal G As Graphics) As Boolean  'Returns True if needs second page for Rater notes.

        Dim sf As New System.Drawing.StringFormat
        sf.Alignment = StringAlignment.Center
        G.DrawPageString("ENERGY COST AND FEATURES REPORT", _
                     New Font("Arial", 0.18, FontStyle.Bold, GraphicsUnit.Inch), Brushes.Black, 4.25, 0.5, sf)

        Dim sd As New StringDrawer(G, New Font("Arial", 0.14, FontStyle.Bold, GraphicsUnit.Inch))
        Dim txt As String
        Dim txtSize As SizeF
        Dim CurrentY As Single
        With _Proj.Hm.HmInputs
            ' Three x positions for the two-column header: labels at 1.0 and nMiddle, and values
            ' at nLeftMargin and nRightMargin.
            Const nLeftMargin As Single = 1.75
            Const nMiddle As Single = 4.62
            Const nRightMargin As Single = 5.25
            sd.CurY = 1.0
            ' Unlike the certificate, this page always prints the client and full address;
            ' ExcludePII doesn't apply here.
            sd.Draw("Property:", 1)
            txt = .ClientString & vbNewLine & _
                  .HomeAddr & vbNewLine & _
                  .HomeCity & ", " & IIf(.HomeState.ToUpper = "AK", "Alaska", .HomeState)
            sd.Draw(txt, FontStyle.Regular, nLeftMargin)
            sd.Draw("Rater: ", FontStyle.Bold, nMiddle)

            txt = .Rater.FirstLastName
            ' Each rater detail gets its own line only when non-empty, so the block can be one to
            ' four lines tall.
            If .Rater.Company.Length <> 0 Then txt &= vbNewLine & .Rater.Company
            If .Rater.Address.Length <> 0 Then txt &= vbNewLine & .Rater.Address
            If .Rater.CityStateZip.Length <> 0 Then txt &= vbNewLine & .Rater.CityStateZip
            sd.Draw(txt, FontStyle.Regular, nRightMargin)

            ' Header rows use fixed Y values rather than measured heights. A long property or
            ' rater block can therefore overlap the House and Rating rows.
            sd.CurY = 1.6
            sd.Draw("House:", FontStyle.Bold, nLeftMargin - 0.75)
            ' Choose is 1-based, so HouseType 0 maps to "Single Family"; a value above 3 makes
            ' Choose return Nothing.
            txt = Choose(.HouseType + 1, "Single Family", "Multi-Family, One Unit", "Mobile Home", "Multi-Family, Whole Building")
            txt &= vbNewLine & String.Format("Living Floor Area: {0:#,##0} square feet", .FloorArea.Value)
            If _Proj.Hm.EnrgResults.GarageSize <> 0 Then
                txt &= vbNewLine & String.Format("Attached Garage, {0:#,##0} square feet", .GarageArea.Value)
            Else
                txt &= vbNewLine & "No Attached Garage"
            End If
            sd.Draw(txt, FontStyle.Regular, nLeftMargin)

            sd.CurY = 1.75
            sd.Draw("Rating:", FontStyle.Bold, nMiddle)
            txt = GetEnumDescription(.RatingType)
            If .ID.Length <> 0 Then txt &= vbNewLine & "ID: " & .ID
            sd.Draw(txt, FontStyle.Regular, nRightMargin)

        End With
        ' The rule at 2.14 closes the header. The messages begin just below it at Y = 2.25.
        G.DrawLine(New Pen(Color.Black, 0.015), 1.0F, 2.14F, 7.5F, 2.14F)

        Dim fntMsgs As New Font("Times New Roman", 0.12, FontStyle.Regular, GraphicsUnit.Inch)
        Dim Y As Single = 2.25
        Dim bHasMessage As Boolean = False
        ' The rating messages come first, then the energy messages. Empty ones are skipped, and
        ' each message is wrapped in a box 6.5 wide and at most 4 tall, with Y moving down by its
        ' measured height.
        For Each txt In {_Proj.Hm.RateResults.RatingMessages, _
                         _Proj.Hm.EnrgResults.EnergyMessages}
            If txt.Length <> 0 Then
                txtSize = G.MeasurePageString(txt, fntMsgs, New SizeF(6.5, 4))
                G.DrawPageString(txt, fntMsgs, Brushes.Black, New RectangleF(1, Y, 6.5, 4))
                Y += txtSize.Height
                bHasMessage = True
            End If
        Next

        sd.CurFont = New Font("Arial", 0.12, FontStyle.Bold, GraphicsUnit.Inch)
        Const nCol1 As Single = 1.25
        Const nCol2 As Single = 3.5
        With _Proj.Hm.EnrgResults
            sd.CurY = Y
            ' A half-line gap separates the messages from the first table only when at least one
            ' message was printed.
            If bHasMessage Then sd.IncrementLine(0.5)
            sd.Draw("Envelope Efficiency", 1.0F)

            sd.IncrementLine(1)
            sd.Draw("Floor Insulation", FontStyle.Regular, nCol1)
            ' An asterisk marks R-values that include ground contact; it is explained by the
            ' footnote drawn later when either flag is set.
            sd.Draw(String.Format("R-{0:0.0} {1}", .AvgR.FloorR, IIf(.AvgR.FloorHasGroundR, "*", "")), nCol2)

            sd.IncrementLine(1)
            sd.Draw("Wall/Door Insulation", nCol1)
            sd.Draw(String.Format("R-{0:0.0} {1}", .AvgR.WallDoorR, IIf(.AvgR.WallHasGroundR, "*", "")), nCol2)

            sd.IncrementLine(1)
            sd.Draw("Ceiling Insulation", nCol1)
            sd.Draw(String.Format("R-{0:0.0}", .AvgR.CeilingR), nCol2)

            sd.IncrementLine(1)
            sd.Draw("Window R-Value", nCol1)
            sd.Draw(String.Format("R-{0:0.00}", .AvgR.WindowR), nCol2)

            sd.IncrementLine(1)
            sd.Draw("Window to Wall Ratio, Living Space", nCol1)
            sd.Draw(String.Format("{0:0.0%}", .WinWallRatio), nCol2)

            sd.IncrementLine(1)
            sd.Draw("South Facing Window Area", nCol1)
            sd.Draw(String.Format("{0:0} square feet", .SouthWinArea), nCol2)

            sd.IncrementLine(1)
            sd.Draw("Air Leakage", nCol1)
            sd.Draw(String.Format("{0:0.0} Air Changes per Hour at 50 Pascals", _Proj.Hm.HmInputs.EnACH), nCol2)

            sd.IncrementLine(1)
            ' Second line of the air leakage row, with no label of its own.
            sd.Draw(String.Format("{0:0.00} Air Changes per Hour Natural", .NaturalACH), nCol2)
            If .AvgR.FloorHasGroundR Or .AvgR.WallHasGroundR Then
                sd.IncrementLine(1)
                sd.Draw("* Includes the insulating value of the ground in contact with these envelope components.", nCol1)
            End If

            sd.IncrementLine(1.5)
            sd.Draw("Space Heating System", FontStyle.Bold, 1.0)

            sd.IncrementLine(1)
            sd.Draw("System Efficiency", FontStyle.Regular, nCol1)
            sd.Draw(FormatPercent(.HtgSysEffic, 0), nCol2)

            sd.IncrementLine(1)
            sd.Draw("Fuel Type", nCol1)
            ' Index 0 is shown as the primary heating fuel and index 1 as the supplemental fuel,
            ' so SpaceHeaters must hold at least two entries.
            sd.Draw(EnergyUtil.FuelData(_Proj.Hm.HmInputs.SpaceHeaters(0).Fuel).Name, nCol2)
            sd.IncrementLine(1)
            sd.Draw("Supplemental Fuel", nCol1)
            sd.Draw(EnergyUtil.FuelData(_Proj.Hm.HmInputs.SpaceHeaters(1).Fuel).Name, nCol2)

            sd.IncrementLine(1)
            sd.Draw("Thermostat Setting", nCol1)
            sd.Draw(String.Format("{0:0.0} degrees F", _Proj.Hm.HmInputs.HtgSetpoint.SetpointTemp), nCol2)
            sd.IncrementLine(1)
            sd.Draw("Setback Thermostat", nCol1)
            ' Setback values 0 to 2 map to the three texts; any other value yields Nothing from
            ' Choose.
            sd.Draw(Choose(_Proj.Hm.HmInputs.HtgSetpoint.Setback + 1, _
                "None", "Yes, Controls Half the Home", "Yes, Controls Entire Home"), nCol2)

            sd.IncrementLine(1.5)
            sd.Draw("Water Heater", FontStyle.Bold, 1.0)
            sd.IncrementLine(1)
            ' The first water heater stands for the home; a fuel of None replaces the three rows
            ' with "None Present".
            If _Proj.Hm.HmInputs.DHWheaters(0).Fuel <> EnergyUtil.FuelType.None Then
                sd.Draw("Efficiency", FontStyle.Regular, nCol1)
                sd.Draw(String.Format("{0:0%} {1}", _
                    .DHWenergyFactor, _
                    IIf(_Proj.Hm.HmInputs.DHWheaters(0).Blanket, "+ Insulating Blanket", "")), _
                    nCol2)
                sd.IncrementLine(1)
                sd.Draw("Location", nCol1)
                sd.Draw(Choose(_Proj.Hm.HmInputs.DHWheaters(0).Location + 1, _
                    "Conditioned Space", _
                    "Semi-Conditioned Space", _
                    "Unconditioned Space"), nCol2)
                sd.IncrementLine(1)
                sd.Draw("Fuel Type", nCol1)
                sd.Draw(EnergyUtil.FuelData(_Proj.Hm.HmInputs.DHWheaters(0).Fuel).Name, nCol2)
            Else
                sd.Draw("None Present", FontStyle.Regular, nCol1)
            End If

            sd.IncrementLine(1.5)
            sd.Draw("Space Cooling System", FontStyle.Bold, 1.0)
            If _Proj.Hm.HmInputs.CoolingSys.IsPresent Then
                sd.IncrementLine(1)
                sd.Draw("Air Conditioner SEER", FontStyle.Regular, nCol1)
                sd.Draw(String.Format("{0:0.0}", _Proj.Hm.HmInputs.CoolingSys.PlantSEER), nCol2)
                sd.IncrementLine(1)
                sd.Draw("Distribution Efficiency", nCol1)
                sd.Draw(String.Format("{0:0%}", _Proj.Hm.HmInputs.CoolingSys.Distribution.Efficiency), nCol2)
                sd.IncrementLine(1)
                sd.Draw("Thermostat Setting", nCol1)
                sd.Draw(String.Format("{0:0.0} degrees F", _Proj.Hm.HmInputs.CoolingSetpoint.SetpointTemp), nCol2)
            Else
                ' Unlike the water heater case, "None Present" is placed in the value column on
                ' the heading's own line.
                sd.Draw("None Present", FontStyle.Regular, nCol2)
            End If

            sd.IncrementLine(1.5)
            sd.Draw("Ventilation", FontStyle.Bold, 1.0)
            ' The ventilation type shares the heading's line and sits in the value column.
            sd.Draw(Choose(_Proj.Hm.HmInputs.VentilationSys.VentType + 1, _
                "None", _
                "Continuous Ventilation without Heat Recovery", _
                "Heat Recovery Ventilator"), FontStyle.Regular, nCol2)

            sd.IncrementLine(1.5)
            sd.Draw("Other", FontStyle.Bold, 1.0)
            sd.IncrementLine(1)
            sd.Draw("Number of Occupants", FontStyle.Regular, nCol1)
            sd.Draw(FormatNumber(_Proj.Hm.HmInputs.Occupants, 0), nCol2)
            sd.IncrementLine(1)
            sd.Draw("Clothes Dryer Fuel", nCol1)
            sd.Draw(EnergyUtil.FuelData(_Proj.Hm.HmInputs.DryerFuel).Name, nCol2)
            sd.IncrementLine(1)
            sd.Draw("Cooking Range Fuel", nCol1)
            sd.Draw(EnergyUtil.FuelData(_Proj.Hm.HmInputs.RangeFuel).Name, nCol2)
            sd.IncrementLine(1)
            sd.Draw("Miscellaneous Lights/Appliance Use", nCol1)
            sd.Draw(Choose(_Proj.Hm.HmInputs.OtherUse + 1, "Low", "Average", "High"), nCol2)

            sd.IncrementLine(1.5)
            sd.Draw("ESTIMATED ANNUAL ENERGY COST", FontStyle.Bold, 1.0)
            sd.IncrementLine(1.3)
            Dim cat() As String = {"Space Heating", "Water Heating", "Space Cooling", "Lights and Appliances"}
            Dim val() As Single
            ' The order must match cat, because bars are paired with categories by position.
            With _Proj.Hm.EnrgResults.CostByEndUse
                val = New Single() {.Space, .DHW, .Cooling, .Appliances}
            End With
            Dim bg As New BarGraph
            bg.CategoryFont = New Font("Arial", 0.13, FontStyle.Regular, GraphicsUnit.Inch)
            bg.Categories.AddRange(cat)
            bg.BarSpacing = 0.1
            Dim bgs As New BarGraphSeries
            bgs.Values.AddRange(val)
            bgs.BarBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.BackwardDiagonal, Color.Black, Color.White)
            bgs.ValueLabelFont = bg.CategoryFont
            bgs.ValueLabelFormat = "{0:$#,##0}"
            bg.Series.Add(bgs)
            ' The chart's top is the current line. Its height isn't measured, so the fixed 1.1 in
            ' step below has to cover it.
            bg.Draw(G, 6.5, 1.0, sd.CurY)
            sd.CurY += 1.1

            ' Line of average unit prices derived from annual cost and quantity; it can be empty
            ' if no fuel has a non-zero price.
            sd.Draw(GetAverageFuelPrices2(), FontStyle.Bold, nCol1)
            sd.IncrementLine(1)
            sd.Draw("Space Heating", FontStyle.Bold, nCol1)
            sd.Draw(.SpaceFuel.FuelUseDescription, FontStyle.Regular, nCol2)
            sd.IncrementLine(1)
            sd.Draw("Water Heating", FontStyle.Bold, nCol1)
            sd.Draw(.DHWFuel.FuelUseDescription, FontStyle.Regular, nCol2)
            sd.IncrementLine(1)
            sd.Draw("Space Cooling", FontStyle.Bold, nCol1)
            sd.Draw(.CoolingFuel.FuelUseDescription, FontStyle.Regular, nCol2)
            sd.IncrementLine(1)
            sd.Draw("Lights and Appliances", FontStyle.Bold, nCol1)
            sd.Draw(.AppFuel.FuelUseDescription, FontStyle.Regular, nCol2)
            sd.IncrementLine(1)

            G.DrawPageString(My.Resources.actual_use, sd.CurFont, Brushes.Black, New RectangleF(nCol1, sd.CurY, 6.25, 1))
            ' The text is measured in the same 6.25 by 1 box it was drawn in, so CurY moves down
            ' by the height actually used.
            txtSize = G.MeasurePageString(My.Resources.actual_use, sd.CurFont, New SizeF(6.25, 1))
            sd.CurY += txtSize.Height

        End With

        ' The first call only measures. The notes and footer are drawn here only if they end by y
        ' = 10.5; otherwise this page stops and PrintPage sends them to page 2.
        Dim Height As Single = PrintRaterNotes(G, sd.CurY, True)
        If sd.CurY + Height > 10.5 Then
            Return True
        Else
            PrintRaterNotes(G, sd.CurY)
            Return False
        End If

    End Function

#End Region

#Region " Energy Features Page 2 "
    ''' <summary>
    ''' Continuation page: a small header with "Page 2" right-aligned at 7.5, a rule, and then the
    ''' rater notes and footer from y = 0.8.
    ''' </summary>
    Private Sub PrintEnergyFeatures2(ByVal G As Graphics)
        Dim fnt As New Font("Arial", 0.14, FontStyle.Italic, GraphicsUnit.Inch)
        G.DrawPageString("Energy Features Report", fnt, Brushes.Black, 1.0, 0.5)

        Dim sf As New System.Drawing.StringFormat
        sf.Alignment = StringAlignment.Far
        G.DrawPageString("Page 2", fnt, Brushes.Black, 7.5, 0.5, sf)
        G.DrawLine(New Pen(Color.Black, 0.015), 1.0F, 0.7F, 7.5F, 0.7F)

        PrintRaterNotes(G, 0.8)
    End Sub
#End Region

#Region " Common Helper Functions "
    ''' <summary>
    ''' Builds a comma-separated list such as "Name = $1.2/Unit". Only fuels with a non-zero
    ''' computed average price are listed.
    ''' </summary>
    Private Function GetAverageFuelPrices2() As String
        Dim sb As New System.Text.StringBuilder
        Dim dData As New SingleDictionary(Of EnergyUtil.FuelType)(0)
        Dim dCost As SingleDictionary(Of EnergyUtil.FuelType) _
            = _Proj.Hm.EnrgResults.AnnualCostFuel.GetSingleDictionary
        Dim dQuantity As SingleDictionary(Of EnergyUtil.FuelType) _
                   = _Proj.Hm.EnrgResults.AnnualQuantityFuel.GetSingleDictionary
        Dim sng, sngQ As Single
        Dim ft As EnergyUtil.FuelType
        Dim fd As EnergyUtil.FuelDataStruct
        ' The keys of dData decide which fuels are priced; dCost and dQuantity are read for each
        ' key.
        For Each ft In dData.KeyArray
            fd = EnergyUtil.FuelData(ft)
            sng = 0 : sngQ = 0
            sng = dCost.Item(ft)
            sngQ = dQuantity.Item(ft)
            If sngQ <> 0 Then
                ' Price per unit = cost / (quantity × 1,000,000 / BtuPerUnit), rounded to the
                ' fuel's price digits. For example, $1,200 for a quantity of 100 at 100,000 Btu
                ' per unit gives 1,000 units and $1.20 per unit.
                dData.Item(ft) = CSng(Math.Round(sng / (sngQ * 1000000.0 / fd.BtuPerUnit), fd.PriceDecDigits))
            Else
                ' A zero quantity gives a zero price instead of dividing by zero, and the second
                ' loop then leaves that fuel out.
                dData.Item(ft) = 0
            End If
        Next
        For Each ft In dData.KeyArray
            fd = EnergyUtil.FuelData(ft)
            If dData.Item(ft) <> 0 Then
                ' A separator is added only between entries, so there is no leading comma.
                If sb.Length <> 0 Then sb.Append(", ")
                sb.AppendFormat("{0} = ${1}/{2}", fd.Name, dData.Item(ft), fd.Unit)
            End If
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Both PrintEnergyFeatures1 and PrintEnergyFeatures2 call this. The first uses MeasureOnly to
    ''' test the fit before drawing, so the measured and drawn layouts must stay in step.
    ''' </summary>
    Private Function PrintRaterNotes(ByVal G As Graphics, ByVal y_val As Single, Optional ByVal MeasureOnly As Boolean = False) As Single
        'Draws the Rater's Notes, if any, followed by the version and file line.
        'Returns the total delta of y_val that this function used on the page.

        Dim Height As Single = 0
        Dim BodyFont As New Font("Arial", 0.12, FontStyle.Regular, GraphicsUnit.Inch)
        ' Whitespace-only notes are treated as absent, and then only the version line is measured
        ' and drawn.
        Dim sNotes As String = _Proj.Hm.HmInputs.HomeownerNotes.Trim()
        Dim txt As String
        Dim txtSize As SizeF
        If sNotes.Length <> 0 Then
            txtSize = G.MeasurePageString(sNotes, BodyFont, New SizeF(5.7, 10))
            ' The 0.08 gap is counted in both modes, so the measured height matches what drawing
            ' will use.
            Height += 0.08 + txtSize.Height
            If Not MeasureOnly Then
                ' y_val is passed ByVal, so moving it here only affects where the version line
                ' goes. The caller's Y is unchanged and must use the returned height.
                y_val += 0.08
                G.DrawPageString("Rater Notes:", New Font(BodyFont, FontStyle.Bold), Brushes.Black, 1.0, y_val)
                ' The notes are indented to x = 1.8, leaving room for the "Rater Notes:" label at
                ' x = 1.0 on the same line.
                G.DrawPageString(sNotes, BodyFont, Brushes.Black, New RectangleF(1.8, y_val, 5.7, 11))
                y_val += txtSize.Height
            End If
        End If

        ' This footer always includes the file name, unlike the certificate footer, which can hide
        ' it.
        Dim FName As String = IO.Path.GetFileName(_Proj.FileName)
        txt = String.Format("ver. {0}, library: {1:M/d/yyyy}, file: {2}", _
              _Proj.Hm.EnrgResults.CalcVersionInfo.AkWarmCalcVersion, _
              _Proj.Hm.EnrgResults.CalcVersionInfo.LibraryVersion, _
              FName)
        Dim fnt As New Font("Times New Roman", 0.13, FontStyle.Regular, GraphicsUnit.Inch)
        txtSize = G.MeasurePageString(txt, BodyFont, New SizeF(6.5, 11))
        ' The version line's height is added in both modes, so the returned value covers the
        ' notes, the footer and both gaps.
        Height += 0.07 + txtSize.Height
        If Not MeasureOnly Then
            y_val += 0.07
            G.DrawPageString(txt, fnt, Brushes.Black, 1.0, y_val)
        End If
        Return Height
    End Function

    ''' <summary>
    ''' Draws a label and its value centred on CenterX, with the value inside a light gray box that
    ''' has a thin black border.
    ''' </summary>
    Private Sub DrawLabeledValue(ByVal G As Graphics, ByVal sLabel As String, ByVal sValue As String, ByVal fnt As Drawing.Font, ByVal CenterX As Single, _
                                 ByVal Y As Single, ByVal SeparateLines As Boolean)
        ' The padding sets how far the box extends around the value on every side, and the gap
        ' under the label when the value is on its own line.
        Dim pad As Single = 0.02
        Dim w2, h2 As Single
        Dim p As New Pen(Color.Black, 0.01)
        Dim f As New SolidBrush(Color.FromArgb(220, 220, 220))
        Dim txtLabel_X As Single, txtLabel_Y As Single
        Dim txtValue_X As Single, txtValue_Y As Single

        If SeparateLines Then
            ' In the stacked layout the label and the value are each centred on their own. The
            ' value goes one label height plus two paddings lower.
            txtLabel_X = CenterX - G.MeasurePageString(sLabel, fnt).Width / 2
            txtLabel_Y = Y
            txtValue_X = CenterX - G.MeasurePageString(sValue, fnt).Width / 2
            txtValue_Y = Y + G.MeasurePageString(sLabel, fnt).Height + (pad * 2)
        Else
            ' In the inline layout a colon and two spaces are added. The combined text is centred,
            ' and the value starts where the label ends. For example, a combined width of 3.0
            ' centred at 4.25 puts the label at 2.75.
            sLabel &= ":  "
            txtLabel_X = CenterX - G.MeasurePageString(sLabel & sValue, fnt).Width / 2
            txtLabel_Y = Y
            txtValue_X = txtLabel_X + G.MeasurePageString(sLabel, fnt).Width
            txtValue_Y = Y
        End If

        G.DrawPageString(sLabel, fnt, Brushes.Black, txtLabel_X, txtLabel_Y)
        w2 = G.MeasurePageString(sValue, fnt).Width + (2 * pad)
        h2 = G.MeasurePageString(sValue, fnt).Height + (2 * pad)
        ' The fill is drawn before the border and the text, so the value stays readable on top of
        ' the gray.
        G.FillRectangle(f, txtValue_X - pad, txtValue_Y - pad, w2, h2)
        G.DrawRectangle(p, txtValue_X - pad, txtValue_Y - pad, w2, h2)
        G.DrawPageString(sValue, fnt, Brushes.Black, txtValue_X, txtValue_Y)
    End Sub

#End Region
End Class
