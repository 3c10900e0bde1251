' Prints a two-page certification report from one project's home inputs and calculated results.
' SetUp first shows an input dialog on those inputs, BeginPrint resets the page state, and each
' PrintPage call draws the page named by mPageToPrint and moves that state on. Both page routines
' lay out text top to bottom with DrawAndMeasureString, which draws a string and returns where it
' ended through two ByRef locals (usually top and prevRight); the next item is placed from those
' values. DrawAndMeasureEnum draws a row of glyph-marked choices through the same helper, and
' DrawFooter closes each page with a rule, contact text and two images.
Imports System.Drawing.Printing
Imports System.Drawing.Imaging

Public Class PUR101
    Inherits AkWarmReporting.PrintableReport

    ''' <summary>
    ''' Print order of the pages: PrintPage draws whichever value mPageToPrint holds, and PUR101 is
    ''' always followed by BuildingFeatures.
    ''' </summary>
    Private Enum Page
        PUR101 = 0
        BuildingFeatures
    End Enum

    ''' <summary>
    ''' Both properties are fixed strings; the base class reads them to list this report.
    ''' </summary>
    Public Overrides ReadOnly Property Title() As String
        Get
            Title = "PUR-101 Form"
        End Get
    End Property

    Public Overrides ReadOnly Property Description() As String
        Get
            Description = "Printable PUR-101 Form"
        End Get
    End Property

    ''' <summary>
    ''' Project given to the constructor. Its Hm member supplies the inputs and the energy and
    ''' rating results that both pages print, and SetUp edits those inputs before printing.
    ''' </summary>
    Private _Proj As AkWarmCalc.Project

    Public Sub New(ByVal Project As AkWarmCalc.Project)
        _Proj = Project
    End Sub


    ''' <summary>
    ''' Runs the base setup first, then opens the input dialog modally on the project's HomeInputs
    ''' so the user's edits are in place before anything is drawn.
    ''' </summary>
    Public Overrides Sub SetUp()
        Dim ipForm As PUR101_InputsForm

        MyBase.SetUp()

        ' The dialog gets the same HomeInputs object that DrawPUR101Content and
        ' DrawBuildingFeaturesContent later read through _Proj.Hm.HmInputs.
        ipForm = New PUR101_InputsForm(_Proj.Hm.HmInputs)
        ipForm.ShowDialog()
        ' Runs after the dialog closes, whatever the dialog's result, because ShowDialog's return
        ' value is not checked.
        _Proj.UpdateLastCalcXML(False)
    End Sub

    Protected Overrides Sub BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        MyBase.BeginPrint(sender, e)

        ' PrintPage leaves mPageToPrint at BuildingFeatures after a run. Resetting it here makes
        ' every new print or preview start again on the certification page instead of the last
        ' page.
        mPageToPrint = Page.PUR101

    End Sub

    ''' <summary>
    ''' Page-state machine shared by BeginPrint and PrintPage; only these two methods write it.
    ''' </summary>
    Private mPageToPrint As Page

    ''' <summary>
    ''' Each call draws one page. The PUR101 case sets HasMorePages to True and moves the state on,
    ''' so the printing loop calls back once for the Building Features page, which sets HasMorePages
    ''' to False to end the job.
    ''' </summary>
    Protected Overrides Sub PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        MyBase.PrintPage(sender, e)
        Select Case mPageToPrint
            Case Page.PUR101
                ' The first page is drawn with an offset of (1, 2) and the second with (1, 1). Its
                ' footer is drawn at Bottom 8.0, against 9.0 on the second page, so with the
                ' offsets added both footers end at 10.
                G.TranslateTransform(1, 2)
                DrawPUR101Content()

                ' Resetting after drawing stops this page's offset from adding to the next page's
                ' offset.
                G.ResetTransform()

                mPageToPrint = Page.BuildingFeatures
                e.HasMorePages = True

            Case Page.BuildingFeatures
                G.TranslateTransform(1, 1)
                DrawBuildingFeaturesContent()

                G.ResetTransform()
                e.HasMorePages = False
            ' Reached only if mPageToPrint holds a value outside the enum; the job is ended
            ' instead of looping.
            Case Else
                MsgBox("Unexpected page request", vbExclamation, "PUR101 Report")
                e.HasMorePages = False
        End Select
    End Sub

    ''' <summary>
    ''' Draws the certification form. Each label is placed with Near vertical alignment, so its
    ''' bottom becomes the new top. The value after it is drawn Far-aligned in a rectangle from top
    ''' - 1 to top, so the value's baseline area sits on the underline drawn at top. That value's
    ''' outputs go to txtBottom and txtRight so top and prevRight stay on the current row.
    ''' </summary>
    Private Sub DrawPUR101Content()
        Dim inputs As AkWarmCalc.HomeInputs

        Dim fontTitle As New Font(SOLNORIA_Style_Defaults.FontFamilyBold, 12, FontStyle.Regular, GraphicsUnit.Point)
        Dim fontLabelUllineitalic As New Font(SOLNORIA_Style_Defaults.FontFamilyRegular, 10, FontStyle.Italic Or FontStyle.Underline, GraphicsUnit.Point)
        Dim fontNormal As New Font(SOLNORIA_Style_Defaults.FontFamilyRegular, 10, FontStyle.Regular, GraphicsUnit.Point)
        Dim fontTiny As New Font(SOLNORIA_Style_Defaults.FontFamilyRegular, 6, FontStyle.Regular, GraphicsUnit.Point)
        Dim fontNormalBold As New Font(SOLNORIA_Style_Defaults.FontFamilyRegular, 10, FontStyle.Bold, GraphicsUnit.Point)
        Dim fontDingbat As New Font("Wingdings", 10, FontStyle.Bold, GraphicsUnit.Point)
        Dim thinPen As New Pen(Color.Black, 0.01F)
        Dim thickPen As New Pen(Color.Black, 0.025F)

        ' Every field below is read from this object, so blank fields come out as a single space
        ' (see DrawAndMeasureString) and still take up a line.
        inputs = _Proj.Hm.HmInputs

        Dim top As Single = 0.0
        Dim left As Single = 0.0
        Dim prevRight As Single = 0.0
        Dim txtBottom As Single = 0.0
        Dim txtRight As Single = 0.0

        'Logo(Right Justified):
        Dim logoRect As PointF
        Dim logoBottom As PointF

        ' The logo is placed from the point (6.5, 0), the right edge of the 6.5-wide content area.
        ' logoRect and logoBottom are filled in by the call, and the header below is laid out from
        ' them.
        DrawSOLNORIALogo(logoRect, New PointF(6.5, 0), logoBottom)

        ' Midpoint of the logo's height plus 0.1. For example, logo Y 0.0 and bottom Y 1.0 give
        ' top = 0.6, with the thick rule at 0.7.
        top = logoRect.Y + (logoBottom.Y - logoRect.Y) / 2 + 0.1
        ' The rule stops at logoRect.X so it runs up to the logo's left side without crossing it.
        G.DrawLine(thickPen, 0, top + 0.1F, logoRect.X, top + 0.1F)

        'Building Energy Efficiency . . .
        DrawAndMeasureString( _
            "Building Energy Efficiency Standard (BEES) Certification", _
            fontTitle, _
            New RectangleF(0, top - 0.5, logoRect.X, 0.5), _
            StringAlignment.Near, _
            StringAlignment.Far, top, prevRight)

        'Owner Of Record, as listed on the Title:
        DrawAndMeasureString("Owner of Record, as listed on the Title:", _
        fontNormal, _
            New RectangleF(0.0, logoBottom.Y + 0.3, 6.5, 1.0), _
            StringAlignment.Near, _
            StringAlignment.Near, top, prevRight)

        ' The title above was Far-aligned in a rectangle ending at top, so it left top unchanged.
        ' The owner label then set top to its own bottom and prevRight to its right, so this
        ' underline starts where the label text ends and runs to the right margin.
        G.DrawLine(thinPen, prevRight, top, 6.5F, top)

        ' The rectangle spans top - 1 to top, and Far vertical alignment puts the name's bottom on
        ' the underline drawn above.
        DrawAndMeasureString(inputs.ClientFirst & " " & inputs.ClientLast, _
             fontNormalBold, _
             New RectangleF(prevRight + 0.1, top - 1, 6.5, 1), _
             StringAlignment.Near, _
             StringAlignment.Far, txtBottom, txtRight)

        'Building is located at:
        DrawAndMeasureString("Building is located at:", _
          fontNormal, _
            New RectangleF(0.0, top + 0.1, 6.5, 1.0), _
            StringAlignment.Near, _
            StringAlignment.Near, top, prevRight)


        ' Here the value is drawn before its underline. Both use the same top and prevRight, so
        ' the result matches the owner row.
        DrawAndMeasureString(inputs.HomeAddr & ", " & inputs.HomeCity, _
              fontNormalBold, _
              New RectangleF(prevRight + 0.1, top - 1, 6.5, 1), _
              StringAlignment.Near, _
              StringAlignment.Far, txtBottom, txtRight)
        ' The underline starts at prevRight, the right edge of the "Building is located at:"
        ' label, not of the address text.
        G.DrawLine(thinPen, prevRight, top, 6.5F, top)

        ' A small caption under the line. Its outputs go to throwaway locals, so the next label
        ' still starts 0.1 below the underline.
        DrawAndMeasureString("(Street,  City)", _
              fontTiny, _
        New RectangleF(prevRight + 0.25, top, 6.5, 1.0), _
        StringAlignment.Near, _
        StringAlignment.Near, txtBottom, txtRight)


        'Legal Description Is . . . 
        DrawAndMeasureString("Legal Description is:", _
            fontNormal, _
                    New RectangleF(0.0, top + 0.1, 6.5, 1.0), _
                    StringAlignment.Near, _
                    StringAlignment.Near, top, prevRight)

        ' The three legal description lines repeat the label, value and underline pattern. The two
        ' unlabelled rows use a single-space label, so prevRight is just a space's width and their
        ' underlines start near the left margin.
        DrawAndMeasureString(inputs.LegalDescriptionLine1, _
            fontNormalBold, _
            New RectangleF(prevRight + 0.1, top - 1, 6.5, 1), _
            StringAlignment.Near, _
            StringAlignment.Far, txtBottom, txtRight)
        G.DrawLine(thinPen, prevRight, top, 6.5F, top)

        'Legal Description Line 2
        DrawAndMeasureString(" ", _
            fontNormal, _
                    New RectangleF(0.0, top + 0.1, 6.5, 1.0), _
                    StringAlignment.Near, _
                    StringAlignment.Near, top, prevRight)

        ' Second line of the legal description, drawn on the underline at the current top.
        DrawAndMeasureString(inputs.LegalDescriptionLine2, _
            fontNormalBold, _
            New RectangleF(prevRight + 0.1, top - 1, 6.5, 1), _
            StringAlignment.Near, _
            StringAlignment.Far, txtBottom, txtRight)
        G.DrawLine(thinPen, prevRight, top, 6.5F, top)

        'Legal Description Line 3
        DrawAndMeasureString(" ", _
           fontNormal, _
                   New RectangleF(0.0, top + 0.1, 6.5, 1.0), _
                   StringAlignment.Near, _
                   StringAlignment.Near, top, prevRight)

        ' Third line of the legal description, drawn on the underline at the current top.
        DrawAndMeasureString(inputs.LegalDescriptionLine3, _
            fontNormalBold, _
            New RectangleF(prevRight + 0.1, top - 1, 6.5, 1), _
            StringAlignment.Near, _
            StringAlignment.Far, txtBottom, txtRight)
        ' After this underline, top is the bottom of the third row. The "Building is:" label that
        ' follows sends its bottom to txtBottom, so the choice row below starts on that same row.
        G.DrawLine(thinPen, prevRight, top, 6.5F, top)

        'BEES Type 
        DrawAndMeasureString("Building is:", _
        fontNormal, _
            New RectangleF(0.0, top + 0.3, 6.5, 1.0), _
            StringAlignment.Near, _
            StringAlignment.Near, txtBottom, prevRight)


        ' The choice list comes from every value of this enum, in declaration order, not from a
        ' fixed list of strings.
        Dim gbEnum As Type = GetType(AkWarmCalc.HomeInputs.BEESType)
        ' The choices start at the label's right edge and may wrap back to that edge. top and
        ' prevRight are passed ByRef, so afterwards top is the bottom of the last choice drawn and
        ' the next row starts 0.1 below it.
        DrawAndMeasureEnum(gbEnum, inputs.BEESConstructionType, fontNormal, _
                           New RectangleF(prevRight, top + 0.3, 6.5 - prevRight, 1), _
                           top, prevRight)

        'Date Construction Began:
        DrawAndMeasureString("Date Construction Began:", _
                            fontNormal, _
                            New RectangleF(0.0, top + 0.1, 6.5, 1.0), _
                            StringAlignment.Near, _
                            StringAlignment.Near, top, prevRight)


        ' If the value is a DateTime, DrawAndMeasureString prints it as a short date. Its right
        ' edge goes to txtRight so the note and the underline can use it.
        DrawAndMeasureString(inputs.DateBeginConstruction, _
            fontNormalBold, _
            New RectangleF(prevRight + 0.1, top - 1, 6.5, 1), _
            StringAlignment.Near, _
            StringAlignment.Far, txtBottom, txtRight)

        'Defined as installation of the foundation
        DrawAndMeasureString("(Defined as installation of the foundation)", _
                           fontNormal, _
                           New RectangleF(txtRight + 0.1, top - 1, 6.5 - prevRight, 1), _
                           StringAlignment.Near, _
                           StringAlignment.Far, txtBottom, left)

        ' The underline runs only under the date text, from 0.1 past the label to txtRight,
        ' because the explanatory note sits to the right on the same row. The note's right edge
        ' went into the unused local left.
        G.DrawLine(thinPen, prevRight + 0.1F, top, txtRight, top)


        ' Format hint drawn just below the date underline without moving top.
        DrawAndMeasureString("mm/dd/yyyy", fontTiny, New RectangleF(prevRight + 0.1, top, 6.5, 1), StringAlignment.Near, StringAlignment.Near, txtBottom, txtRight)

        'Certifiying BEES:
        DrawAndMeasureString("Certifying BEES:", _
           fontNormal, _
               New RectangleF(0.0, top + 0.3, 6.5, 1.0), _
               StringAlignment.Near, _
               StringAlignment.Near, top, prevRight)

        ' A fixed 0.75-wide blank follows the label; the year string from the energy library's
        ' rating record 1 is drawn on it.
        G.DrawLine(thinPen, prevRight, top, prevRight + 0.75F, top)

        ' The record is fetched again here; DrawBuildingFeaturesContent keeps the same record in
        ' its local ri.
        DrawAndMeasureString(AkWarmCalc.EnergyUtil.EnergyLibrary().GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.RatingInfo)(1).BEES_Year_not_null(AkWarmCalc.EnergyUtil.EnergyLibraryVersion()), _
            fontNormalBold, _
            New RectangleF(prevRight + 0.1, top - 1, 6.5, 1), _
            StringAlignment.Near, _
            StringAlignment.Far, txtBottom, txtRight)
        ' Caption under the year blank; like the other captions it leaves top unchanged.
        DrawAndMeasureString("(YR.)", _
            fontTiny, _
            New RectangleF(prevRight + 0.1, top, 6.5, 1), _
            StringAlignment.Near, _
            StringAlignment.Near, txtBottom, txtRight)

        'BEES Compliance Method:
        DrawAndMeasureString("BEES Compliance Method", _
                                    fontLabelUllineitalic, _
                                    New RectangleF(0.0, top + 0.2, 6.5, 1.0), _
                                    StringAlignment.Near, _
                                    StringAlignment.Near, top, prevRight)


        ' The same glyph DrawAndMeasureEnum uses for values that don't match. The bottom goes to
        ' txtBottom so the text that follows shares this row, and right becomes the start of that
        ' text.
        DrawAndMeasureString(Chr(168), _
             fontDingbat, _
            New RectangleF(0.0, top + 0.1, 6.5, 1.0), _
             StringAlignment.Near, _
             StringAlignment.Near, txtBottom, prevRight)

        'Message 3 Compliance Method
        DrawAndMeasureString("Prescriptive Method (structure meets all sections identified as 'mandatory' and 'prescriptive')", _
                                     fontNormal, _
                                     New RectangleF(prevRight, top + 0.1, 6.5, 1.0), _
                                     StringAlignment.Near, _
                                     StringAlignment.Near, top, prevRight)


        ' Chr(253) is the glyph DrawAndMeasureEnum uses for the matching value. These two
        ' compliance rows always show this fixed pair of glyphs; no input changes which method is
        ' marked.
        DrawAndMeasureString(Chr(253), _
             fontDingbat, _
            New RectangleF(0.0, top + 0.1, 6.5, 1.0), _
             StringAlignment.Near, _
             StringAlignment.Near, txtBottom, prevRight)

        'Message 4 Compliance Method
        DrawAndMeasureString("Performance* (structure meets all sections identified as 'mandatory' and the performance approach in section R405)", _
                                     fontNormal, _
                                     New RectangleF(prevRight, top + 0.1, 6.5, 1.0), _
                                     StringAlignment.Near, _
                                     StringAlignment.Near, top, prevRight)


        'Message 3.3 BEES Compliance Method
        DrawAndMeasureString("* Certification through the Performance method requires a Building Features Report signed by a certified Energy Rater with an active SOLNORIA agreement to be recorded and attached in conjunction with this form.", _
                                     fontNormal, _
                                     New RectangleF(0.0, top + 0.1, 6.5, 1.0), _
                                     StringAlignment.Near, _
                                     StringAlignment.Near, top, prevRight)

        'Message 6 Body
        DrawAndMeasureString("I certify that the structure located on the above described property complies with all the requirements of the indicated Building Energy Efficiency Standard (BEES) as adopted by 15 AAC 155.010. I am approved to certify, having met all current BEES training & testing requirements.", _
                                     fontNormal, _
                                     New RectangleF(0.0, top + 0.3, 6.5, 1.0), _
                                     StringAlignment.Near, _
                                     StringAlignment.Near, top, prevRight)

        'My BEES Compliance Certification #

        DrawAndMeasureString("My BEES Compliance Certification #", _
                             fontNormal, _
                             New RectangleF(0.0, top + 0.1, 6.5, 1.0), _
                             StringAlignment.Near, _
                             StringAlignment.Near, top, prevRight)

        ' This row holds two fields. The certificate number line stops at 3.79, and the
        ' "Expiration Date:" label starts 0.1 later at 3.89.
        G.DrawLine(thinPen, prevRight, top, 3.79F, top)


        ' Certificate number of the certifier held in the inputs, drawn on the line that ends at
        ' 3.79.
        DrawAndMeasureString(inputs.BEESThermalComplianceCertifier.BEESCertNumber, _
            fontNormalBold, _
            New RectangleF(prevRight + 0.1, top - 1, 6.5, 1), _
            StringAlignment.Near, _
            StringAlignment.Far, txtBottom, txtRight)

        'Expiration date :
        DrawAndMeasureString("Expiration Date:", _
                             fontNormal, _
                             New RectangleF(3.89, top - 1, 6.5, 1), _
                             StringAlignment.Near, _
                             StringAlignment.Far, txtBottom, prevRight)

        ' The expiration label was Far-aligned with its rectangle ending at top, so its right edge
        ' (in prevRight) is where this line starts. top itself did not move.
        G.DrawLine(thinPen, prevRight, top, 6.5F, top)


        ' Expiration value drawn on that line, again with throwaway outputs.
        DrawAndMeasureString(inputs.BEESThermalComplianceCertifier.BEESCertExpiration, _
            fontNormalBold, _
            New RectangleF(prevRight + 0.1, top - 1, 6.5, 1), _
            StringAlignment.Near, _
            StringAlignment.Far, txtBottom, txtRight)

        'Name:
        DrawAndMeasureString("Name:", _
             fontNormal, _
                 New RectangleF(0.0, top + 0.1, 6.5, 1.0), _
                 StringAlignment.Near, _
                 StringAlignment.Near, top, prevRight)
        ' Name, signature and date share one row. The lines end at 2.35, 5.35 and 6.5, and each
        ' next label starts 0.1 after the previous line ends (2.45, 5.45).
        G.DrawLine(thinPen, prevRight, top, 2.35F, top)

        ' Only the name is filled in. The signature and date lines below are left blank.
        DrawAndMeasureString(inputs.BEESThermalComplianceCertifier.Name, _
            fontNormalBold, _
            New RectangleF(prevRight + 0.1, top - 1, 6.5, 1), _
            StringAlignment.Near, _
            StringAlignment.Far, txtBottom, txtRight)

        'Signature:

        DrawAndMeasureString("Signature:", _
             fontNormal, _
                 New RectangleF(2.45, top - 1, 6.5, 1), _
                 StringAlignment.Near, _
                 StringAlignment.Far, txtBottom, prevRight)

        ' Signature line from the label's right edge to 5.35.
        G.DrawLine(thinPen, prevRight, top, 5.35F, top)

        'Date
        DrawAndMeasureString("Date:", _
                                    fontNormal, _
                                        New RectangleF(5.45, top - 1, 6.5, 1), _
                                        StringAlignment.Near, _
                                        StringAlignment.Far, txtBottom, prevRight)
        ' Date line; this is the last element before the footer.
        G.DrawLine(thinPen, prevRight, top, 6.5F, top)

        ' The footer's position is fixed; it does not depend on where the content ended.
        DrawFooter(6.5, 8.0)

    End Sub

    ''' <summary>
    ''' Draws the second page. A three-column header (property, house, rating) comes first, then a
    ''' separator, then two detail columns: colA/colB on the left and colC/colD on the right. Each
    ''' label sends its bottom to txtBottom so its value, drawn next at the same top, decides the
    ''' row height.
    ''' </summary>
    Private Sub DrawBuildingFeaturesContent()
        Dim inputs As AkWarmCalc.HomeInputs
        Dim ri As AkWarmEnergyLibraryEntities.RatingInfo

        Dim fontTitle As New Font(SOLNORIA_Style_Defaults.FontFamilyBold, 12, FontStyle.Regular, GraphicsUnit.Point)
        Dim fontLabelUllineitalic As New Font(SOLNORIA_Style_Defaults.FontFamilyRegular, 10, FontStyle.Italic Or FontStyle.Underline, GraphicsUnit.Point)
        Dim fontNormal As New Font(SOLNORIA_Style_Defaults.FontFamilyRegular, 10, FontStyle.Regular, GraphicsUnit.Point)
        Dim fontTiny As New Font(SOLNORIA_Style_Defaults.FontFamilyRegular, 6, FontStyle.Regular, GraphicsUnit.Point)
        Dim fontNormalBold As New Font(SOLNORIA_Style_Defaults.FontFamilyRegular, 10, FontStyle.Bold, GraphicsUnit.Point)
        Dim fontDingbat As New Font("Wingdings", 10, FontStyle.Bold, GraphicsUnit.Point)
        Dim thinPen As New Pen(Color.Black, 0.01F)
        Dim thickPen As New Pen(Color.Black, 0.025F)

        inputs = _Proj.Hm.HmInputs
        ' Rating record 1 from the energy library. Its BEESpts and BEES_ACH thresholds decide
        ' which values are shaded as warnings.
        ri = AkWarmCalc.EnergyUtil.EnergyLibrary().GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.RatingInfo)(1)

        Dim top As Single = 0.0
        Dim prevRight As Single = 0.0
        Dim txtBottom As Single = 0.0
        Dim txtRight As Single = 0.0
        Dim centerCol As Single = 0.0
        Dim left As Single = 0.0


        'Logo(Right Justified):
        Dim logoRect As PointF
        Dim logoBottom As PointF

        DrawSOLNORIALogo(logoRect, New PointF(6.5, 0), logoBottom)

        ' Same header geometry as the first page, so both pages line up under the logo.
        top = logoRect.Y + (logoBottom.Y - logoRect.Y) / 2 + 0.1
        ' Thick rule just below the title, stopping at the logo's left side.
        G.DrawLine(thickPen, 0, top + 0.1F, logoRect.X, top + 0.1F)

        'Title:
        DrawAndMeasureString( _
                  "Building Features Report", _
                  fontTitle, _
                  New RectangleF(0, top - 0.45, logoRect.X, 0.5), _
                  StringAlignment.Near, _
                  StringAlignment.Far, top, prevRight)

        ' Both values come from the results' version info. The {1:M/d/yyyy} format applies when
        ' LibraryVersion is a date.
        Dim txt As String = String.Format("AkWarm Ver. {0}, Library: {1:M/d/yyyy}", _Proj.Hm.EnrgResults.CalcVersionInfo.AkWarmCalcVersion, _Proj.Hm.EnrgResults.CalcVersionInfo.LibraryVersion)
        DrawAndMeasureString( _
                  txt, _
                  fontNormal, _
                  New RectangleF(0.0, top + 0.1, logoRect.X, 1), _
                  StringAlignment.Near, _
                  StringAlignment.Near, top, prevRight)


        ' GetFileName drops the directory part, so only the project file's name is printed.
        DrawAndMeasureString( _
          "File: " & System.IO.Path.GetFileName(_Proj.FileName), _
          fontNormal, _
          New RectangleF(0.0, top, logoRect.X, 1), _
          StringAlignment.Near, _
          StringAlignment.Near, top, prevRight)

        'Property INFO:
        With inputs
            ' Shared starting y for the three header columns, 0.5 below the logo. Each column
            ' header is drawn at this same y, so the columns start level.
            centerCol = logoBottom.Y + 0.5

            'Run down Col A
            left = 0.0

            '1. Build Column Data
            '1.1 PropertyInfo
            DrawAndMeasureString( _
              "Property", _
              fontLabelUllineitalic, _
              New RectangleF(left, centerCol, 6.5, 1), _
              StringAlignment.Near, _
            StringAlignment.Near, top, prevRight)

            ' Four lines: client, street, and then city with state. The state is compared in upper
            ' case, so "ak" or "Ak" is also printed in full.
            Dim txt2 As String = _
              .ClientString & vbCrLf & _
              .HomeAddr & vbCrLf & _
              .HomeCity & ", " & _
                     IIf(.HomeState.ToUpper = "AK", "Alaska", .HomeState)

            ' Drawn at the top set by the "Property" header, so this block's height moves top down
            ' for nothing else on this column.
            DrawAndMeasureString( _
                     txt2, _
                     fontNormal, _
                     New RectangleF(left, top, 6.5, 1), _
                     StringAlignment.Near, _
                     StringAlignment.Near, top, prevRight)

            '1.2 House
            left = 0 + 2.375
            ' The second column starts at 2.375. Its header is drawn at centerCol again, which
            ' resets top to the header's bottom.
            DrawAndMeasureString( _
              "House", _
              fontLabelUllineitalic, _
              New RectangleF(left, centerCol, 6.5, 1), _
              StringAlignment.Near, _
              StringAlignment.Near, top, prevRight)


            ' Choose is 1-based, so the enum value is shifted by one: 0 selects "Single Family". A
            ' value outside 0 to 3 makes Choose return Nothing, which DrawAndMeasureString prints
            ' as a blank line.
            Dim bt As String = _
              Choose(CInt(.HouseType) + 1, _
              "Single Family", _
              "Multi-Family, One Unit", _
              "Mobile Home", _
              "Multi-Family, Whole Building")


            ' Numbers are grouped with commas and no decimals, so 1850.4 prints as "1,850 SF".
            bt = bt & vbCrLf & String.Format("Living Floor Area: {0:#,##0} SF", .FloorArea.Value)

            ' Whether a garage line is shown depends on the results' GarageSize, but the area
            ' printed comes from the inputs' GarageArea.
            If _Proj.Hm.EnrgResults.GarageSize <> 0 Then
                bt = bt & vbCrLf & String.Format("Attached Garage: {0:#,##0} SF", .GarageArea.Value)
            Else
                bt = bt & vbCrLf & "No Attached Garage"
            End If

            ' The three lines joined by vbCrLf are drawn as one block, and its measured height
            ' sets top.
            DrawAndMeasureString( _
                          bt, _
                          fontNormal, _
                          New RectangleF(left, top, 6.5, 1), _
                          StringAlignment.Near, _
                          StringAlignment.Near, top, prevRight)

            '1.2 Rating
            left = 0 + 4.5

            ' Third column at 4.5, starting again from centerCol.
            DrawAndMeasureString( _
              "Rating", _
              fontLabelUllineitalic, _
              New RectangleF(left, centerCol, 6.5, 1), _
              StringAlignment.Near, _
            StringAlignment.Near, top, prevRight)


            ' The points are shaded when they fall below the library's BEESpts threshold. For
            ' example, 78.0 against a threshold of 80 is drawn on a gray box.
            DrawAndMeasureString( _
              "Points: " & _Proj.Hm.RateResults.RatingPoints.ToString("0.0"), _
              fontNormal, _
              New RectangleF(left, top, 6.5, 1), _
              StringAlignment.Near, _
            StringAlignment.Near, top, prevRight, _Proj.Hm.RateResults.RatingPoints < ri.BEESpts)

            ' Name of the rater held in the inputs.
            DrawAndMeasureString( _
                   "By: " & inputs.Rater.FirstLastName, _
                   fontNormal, _
                   New RectangleF(left, top, 6.5, 1), _
            StringAlignment.Near, _
            StringAlignment.Near, top, prevRight)


            ' Only the date part is printed, as M/d/yyyy.
            DrawAndMeasureString( _
                              "Date: " & inputs.RatingDateTime.Date.ToString("M/d/yyyy"), _
                              fontNormal, _
                              New RectangleF(left, top, 6.5, 1), _
                              StringAlignment.Near, _
                              StringAlignment.Near, top, prevRight)

            ' The separator goes 0.1 below the Rating column's last line, because that column was
            ' drawn last and top holds its bottom. Both detail columns then start from this
            ' centerCol.
            centerCol = top + 0.1
            ' Full-width thin separator between the header and the details.
            G.DrawLine(thinPen, 0, centerCol, 6.5F, centerCol)

        End With

        ' Column x positions. Values in colB are limited to colC - colB - 0.125 = 1.375 wide, and
        ' values in colD to 6.5 - 5.5 = 1.0, so they don't run into the next column.
        Dim colA As Single = 0.0
        Dim colB As Single = 2
        Dim colC As Single = 3.5
        Dim colD As Single = 5.5

        'Envelope Efficiency: 
        Dim henr As AkWarmCalc.EnergyResults
        ' The calculated results read by most rows below.
        henr = _Proj.Hm.EnrgResults


        ' Each section header is placed 0.1 below the previous row; this first one is placed from
        ' the separator.
        DrawAndMeasureString("Envelope Efficiency", _
                                fontLabelUllineitalic, _
                                New RectangleF(colA, centerCol + 0.1, 6.5, 1), _
                                 StringAlignment.Near, _
                                StringAlignment.Near, top, prevRight)


        'Wall/Door Insulation:
        DrawAndMeasureString("Wall/Door Insulation:", _
                fontNormal, _
                New RectangleF(colA, top, 6.5, 1), _
                StringAlignment.Near, _
            StringAlignment.Near, txtBottom, prevRight)

        ' The asterisk appears when the average wall R-value includes ground, e.g. "R-19.0 *". The
        ' footnote below is printed only in that case or the floor case.
        DrawAndMeasureString( _
               String.Format("R-{0:0.0} {1}", henr.AvgR.WallDoorR, IIf(henr.AvgR.WallHasGroundR, "*", "")), _
                                         fontNormal, _
                                         New RectangleF(colB, top, colC - colB - 0.125, 1), _
                                        StringAlignment.Near, _
                                        StringAlignment.Near, top, prevRight)


        'Floor Insulation:
        DrawAndMeasureString("Floor Insulation:", _
                fontNormal, _
                New RectangleF(colA, top, 6.5, 1), _
                StringAlignment.Near, _
            StringAlignment.Near, txtBottom, prevRight)

        ' Same format and ground marker for the floor.
        DrawAndMeasureString( _
                String.Format("R-{0:0.0} {1}", henr.AvgR.FloorR, IIf(henr.AvgR.FloorHasGroundR, "*", "")), _
                fontNormal, _
                New RectangleF(colB, top, colC - colB - 0.125, 1), _
                StringAlignment.Near, _
                    StringAlignment.Near, top, prevRight)


        'Ceiling Insulation:
        If henr.AvgR.FloorHasGroundR Or henr.AvgR.WallHasGroundR Then

            ' Footnote for the asterisks, drawn only when at least one of them was printed.
            ' Otherwise the ceiling row follows directly.
            DrawAndMeasureString("* Includes insulating value of the ground.", _
                                fontNormal, _
                                New RectangleF(colA, top, 6.5, 1), _
                                StringAlignment.Near, _
                                StringAlignment.Near, top, prevRight)

        End If

        ' Ceiling label; no ground marker is printed for ceilings.
        DrawAndMeasureString("Ceiling Insulation:", _
                fontNormal, _
                New RectangleF(colA, top, 6.5, 1), _
                StringAlignment.Near, _
            StringAlignment.Near, txtBottom, prevRight)

        ' Ceiling R-value with one decimal.
        DrawAndMeasureString( _
                String.Format("R-{0:0.0}", henr.AvgR.CeilingR), _
                fontNormal, _
                New RectangleF(colB, top, colC - colB - 0.125, 1), _
                StringAlignment.Near, _
                    StringAlignment.Near, top, prevRight)


        'Air Leakage:
        DrawAndMeasureString("Air Leakage:", _
                fontNormal, _
                New RectangleF(colA, top, 6.5, 1), _
                StringAlignment.Near, _
            StringAlignment.Near, txtBottom, prevRight)

        ' Shaded when the measured air changes exceed the library's BEES_ACH limit, e.g. 4.2
        ' against 4.0.
        DrawAndMeasureString( _
                String.Format("{0:0.0} ACH(50)", inputs.EnACH), _
                fontNormal, _
                New RectangleF(colB, top, colC - colB - 0.125, 1), _
                StringAlignment.Near, _
                StringAlignment.Near, top, prevRight, inputs.EnACH > ri.BEES_ACH)


        'Windows
        DrawAndMeasureString("Windows", _
                fontLabelUllineitalic, _
                New RectangleF(colA, top + 0.1, 6.5, 1), _
                StringAlignment.Near, _
                    StringAlignment.Near, top, prevRight)


        'Window U-Value:
        DrawAndMeasureString("Window U-Value:", _
                        fontNormal, _
                        New RectangleF(colA, top, 6.5, 1), _
                        StringAlignment.Near, _
            StringAlignment.Near, txtBottom, prevRight)


        ' Converts the average window R-value to a U-value: R 2.5 gives 1 / 2.5 = 0.40, printed
        ' "U-0.40".
        DrawAndMeasureString( _
               String.Format("U-{0:0.00}", 1 / henr.AvgR.WindowR), _
               fontNormal, _
               New RectangleF(colB, top, colC - colB - 0.125, 1), _
               StringAlignment.Near, _
               StringAlignment.Near, top, prevRight)

        'Window SHGC
        DrawAndMeasureString("Window SHGC:", _
               fontNormal, _
               New RectangleF(colA, top, 6.5, 1), _
               StringAlignment.Near, _
            StringAlignment.Near, txtBottom, prevRight)


        ' The array passed in holds only the Window type, so only windows go into the average.
        DrawAndMeasureString( _
                       inputs.ShellComponents.AverageSHGC({AkWarmCalc.ShellComponent.ShellCompType.Window}).ToString("0.00"), _
                       fontNormal, _
                       New RectangleF(colB, top, colC - colB - 0.125, 1), _
                       StringAlignment.Near, _
                    StringAlignment.Near, top, prevRight)


        'Window/Wall Ratio:
        DrawAndMeasureString("Window/Wall Ratio:", _
                               fontNormal, _
                               New RectangleF(colA, top, 6.5, 1), _
                               StringAlignment.Near, _
            StringAlignment.Near, txtBottom, prevRight)


        ' The 0.0% format multiplies by 100, so a ratio of 0.123 prints as "12.3%".
        DrawAndMeasureString( _
                     String.Format("{0:0.0%}", henr.WinWallRatio), _
                     fontNormal, _
                     New RectangleF(colB, top, colC - colB - 0.125, 1), _
                     StringAlignment.Near, _
                    StringAlignment.Near, top, prevRight)


        'Window Area facing South:
        DrawAndMeasureString("South Facing Window Area:", _
            fontNormal, _
            New RectangleF(colA, top, 6.5, 1), _
            StringAlignment.Near, _
            StringAlignment.Near, txtBottom, prevRight)


        ' Rounded to whole square feet.
        DrawAndMeasureString( _
            String.Format("{0:0} SF", henr.SouthWinArea), _
            fontNormal, _
            New RectangleF(colB, top, colC - colB - 0.125, 1), _
            StringAlignment.Near, _
            StringAlignment.Near, top, prevRight)


        'Space Heating System
        DrawAndMeasureString("Space Heating System", _
                fontLabelUllineitalic, _
                New RectangleF(colA, top + 0.1, 6.5, 1), _
                StringAlignment.Near, _
                    StringAlignment.Near, top, prevRight)

        'Fuel:
        DrawAndMeasureString("Fuel:", _
                fontNormal, _
                New RectangleF(colA, top, 6.5, 1), _
                StringAlignment.Near, _
            StringAlignment.Near, txtBottom, prevRight)

        ' SpaceHeaters(0) is treated as the primary heater for fuel, type, model, efficiency and
        ' output. SpaceHeaters(1) supplies the supplemental fuel.
        DrawAndMeasureString( _
                            AkWarmCalc.EnergyUtil.FuelData(_Proj.Hm.HmInputs.SpaceHeaters(0).Fuel).Name, _
                            fontNormal, _
                            New RectangleF(colB, top, colC - colB - 0.125, 1), _
                            StringAlignment.Near, _
                        StringAlignment.Near, top, prevRight)


        'System Type:
        DrawAndMeasureString("System Type:", _
                fontNormal, _
                New RectangleF(colA, top, 6.5, 1), _
                StringAlignment.Near, _
            StringAlignment.Near, txtBottom, prevRight)


        ' Here the distribution type is passed to Choose without adding 1. A value of 1 gives
        ' "Furnace", 2 gives "Boiler", 3 gives "Direct"; any other value gives Nothing, which
        ' prints as a blank.
        DrawAndMeasureString( _
             Choose(_Proj.Hm.HmInputs.SpaceHeaters(0).LibraryInfo.DistribType, "Furnace", "Boiler", "Direct"), _
             fontNormal, _
             New RectangleF(colB, top, colC - colB - 0.125, 1), _
             StringAlignment.Near, _
             StringAlignment.Near, top, prevRight)


        'Model:
        DrawAndMeasureString("Model:", _
                     fontNormal, _
                     New RectangleF(colA, top, 6.5, 1), _
                     StringAlignment.Near, _
            StringAlignment.Near, txtBottom, prevRight)

        ' Model name of the primary heater.
        DrawAndMeasureString( _
                  _Proj.Hm.HmInputs.SpaceHeaters(0).ModelName, _
                  fontNormal, _
                  New RectangleF(colB, top, colC - colB - 0.125, 1), _
                  StringAlignment.Near, _
            StringAlignment.Near, top, prevRight)


        'Efficiency:
        DrawAndMeasureString("Efficiency:", _
             fontNormal, _
             New RectangleF(colA, top, 6.5, 1), _
             StringAlignment.Near, _
             StringAlignment.Near, txtBottom, prevRight)


        ' Whole-percent format: 0.855 prints as "86%".
        DrawAndMeasureString( _
                               FormatPercent(henr.HtgSysEffic, 0), _
             fontNormal, _
             New RectangleF(colB, top, colC - colB - 0.125, 1), _
             StringAlignment.Near, _
             StringAlignment.Near, top, prevRight)


        'Btu/hr Output:
        DrawAndMeasureString("Btu/hr Output:", _
             fontNormal, _
             New RectangleF(colA, top, 6.5, 1), _
             StringAlignment.Near, _
             StringAlignment.Near, txtBottom, prevRight)

        ' All output values come from the primary heater.
        With _Proj.Hm.HmInputs.SpaceHeaters(0)
            Dim rngtxt As String

            ' A modulating heater prints a range, e.g. MinOutput 40000 and OutputRating 80000 give
            ' "40,000 - 80,000"; otherwise only the rating is printed.
            If .IsModulating Then
                rngtxt = String.Format("{0:#,##0} - {1:#,##0}", .MinOutput, .OutputRating)
            Else
                rngtxt = String.Format("{0:#,##0}", .OutputRating)
            End If

            ' The label was drawn at the same top, so the output value shares its row.
            DrawAndMeasureString( _
                                   rngtxt, _
                 fontNormal, _
                 New RectangleF(colB, top, colC - colB - 0.125, 1), _
                 StringAlignment.Near, _
                 StringAlignment.Near, top, prevRight)

        End With

        'Supplemental Fuel:
        DrawAndMeasureString("Supplemental Fuel:", _
             fontNormal, _
             New RectangleF(colA, top, 6.5, 1), _
             StringAlignment.Near, _
             StringAlignment.Near, txtBottom, prevRight)

        ' Fuel of the second heater entry, looked up the same way as the primary fuel.
        DrawAndMeasureString( _
                           AkWarmCalc.EnergyUtil.FuelData(_Proj.Hm.HmInputs.SpaceHeaters(1).Fuel).Name, _
             fontNormal, _
             New RectangleF(colB, top, colC - colB - 0.125, 1), _
             StringAlignment.Near, _
             StringAlignment.Near, top, prevRight)


        'Setback Thermostat:
        DrawAndMeasureString("Setback Thermostat:", _
             fontNormal, _
             New RectangleF(colA, top, 6.5, 1), _
             StringAlignment.Near, _
             StringAlignment.Near, txtBottom, prevRight)


        ' Setback enum shifted by one for 1-based Choose: 0 gives "None", 1 half the home, 2 the
        ' entire home.
        DrawAndMeasureString( _
                   Choose(CInt(inputs.HtgSetpoint.Setback) + 1, "None", "Yes, Controls Half the Home", "Yes, Controls Entire Home"), _
                   fontNormal, _
                   New RectangleF(colB, top, colC - colB - 0.125, 1), _
                   StringAlignment.Near, _
             StringAlignment.Near, top, prevRight)


        'Primary Htg System Design Load:
        DrawAndMeasureString("Primary Htg System Design Load:", _
                         fontNormal, _
                         New RectangleF(colA, top, 6.5, 1), _
                         StringAlignment.Near, _
             StringAlignment.Near, txtBottom, prevRight)

        ' Design load with thousands separators and a unit suffix.
        DrawAndMeasureString( _
                         henr.DesignHeatLoadPrimarySystem.ToString("#,##0") & " Btu/hr", _
                         fontNormal, _
                         New RectangleF(colB, top, colC - colB - 0.125, 1), _
                         StringAlignment.Near, _
             StringAlignment.Near, top, prevRight)


        'Garage Htg System Design Load:
        DrawAndMeasureString("Garage Htg System Design Load:", _
                       fontNormal, _
                       New RectangleF(colA, top, 6.5, 1), _
                       StringAlignment.Near, _
             StringAlignment.Near, txtBottom, prevRight)

        ' Garage design load, formatted the same way.
        DrawAndMeasureString( _
                       henr.DesignHeatLoadGarageSystem.ToString("#,##0") & " Btu/hr", _
                       fontNormal, _
                       New RectangleF(colB, top, colC - colB - 0.125, 1), _
                       StringAlignment.Near, _
             StringAlignment.Near, top, prevRight)

        'Water Heating
        DrawAndMeasureString("Water Heating", _
                fontLabelUllineitalic, _
                New RectangleF(colA, top + 0.1, 6.5, 1), _
                StringAlignment.Near, _
                    StringAlignment.Near, top, prevRight)


        ' When the water heater's fuel is None, one line replaces the three detail rows. The left
        ' column is then two lines shorter, which changes nothing on the right column.
        If _Proj.Hm.HmInputs.DHWheaters(0).Fuel = AkWarmCalc.EnergyUtil.FuelType.None Then
            ' A single line reporting no water heater.
            DrawAndMeasureString( _
             "None Present", _
             fontNormal, _
             New RectangleF(colA, top, 6.5, 1), _
             StringAlignment.Near, _
             StringAlignment.Near, top, prevRight)
        Else
            ' Label for the water heater's fuel.
            DrawAndMeasureString( _
             "Fuel Type:", _
             fontNormal, _
             New RectangleF(colA, top, 6.5, 1), _
             StringAlignment.Near, _
             StringAlignment.Near, txtBottom, prevRight)

            ' Fuel name looked up from the first water heater's fuel.
            DrawAndMeasureString( _
             AkWarmCalc.EnergyUtil.FuelData(_Proj.Hm.HmInputs.DHWheaters(0).Fuel).Name, _
             fontNormal, _
             New RectangleF(colB, top, colC - colB - 0.125, 1), _
             StringAlignment.Near, _
             StringAlignment.Near, top, prevRight)

            'Location:
            DrawAndMeasureString( _
                                   "Location:", _
                                   fontNormal, _
                                   New RectangleF(colA, top, 6.5, 1), _
                                   StringAlignment.Near, _
                StringAlignment.Near, txtBottom, prevRight)
            ' Location enum shifted by one: 0 gives conditioned, 1 semi-conditioned, 2
            ' unconditioned space.
            DrawAndMeasureString( _
                                 Choose(CInt(_Proj.Hm.HmInputs.DHWheaters(0).Location) + 1, "Conditioned Space", "Semi-Cond. Space", "Uncond. Space"), _
                                 fontNormal, _
                                 New RectangleF(colB, top, colC - colB - 0.125, 1), _
                                 StringAlignment.Near, _
                    StringAlignment.Near, top, prevRight)

            'Efficiency:
            DrawAndMeasureString( _
                                "Efficiency:", _
                                fontNormal, _
                                New RectangleF(colA, top, 6.5, 1), _
                                StringAlignment.Near, _
                   StringAlignment.Near, txtBottom, prevRight)

            ' An energy factor of 0.62 prints as "62%", with the blanket note added only when
            ' Blanket is set.
            DrawAndMeasureString( _
                                String.Format("{0:0%} {1}", henr.DHWenergyFactor, IIf(_Proj.Hm.HmInputs.DHWheaters(0).Blanket, "+ Insul. Blanket", "")), _
                                fontNormal, _
                                New RectangleF(colB, top, colC - colB - 0.125, 1), _
                                StringAlignment.Near, _
                   StringAlignment.Near, top, prevRight)

        End If

        'Space Cooling System
        DrawAndMeasureString("Space Cooling System", _
                fontLabelUllineitalic, _
                New RectangleF(colC, centerCol + 0.1, 6.5, 1), _
                StringAlignment.Near, _
                    StringAlignment.Near, top, prevRight)

        ' The right column starts here from centerCol, the same y as "Envelope Efficiency", so top
        ' jumps back up after the left column.
        If inputs.CoolingSys.IsPresent Then


            'Air Conditioner SEER:
            DrawAndMeasureString("Air Conditioner SEER:", _
                fontNormal, _
                New RectangleF(colC, top, 6.5, 1), _
                StringAlignment.Near, _
                StringAlignment.Near, txtBottom, prevRight)
            ' SEER with one decimal, in the narrow colD value column.
            DrawAndMeasureString( _
                String.Format("{0:0.0}", _Proj.Hm.HmInputs.CoolingSys.PlantSEER), _
                fontNormal, _
                New RectangleF(colD, top, 6.5 - colD, 1), _
                StringAlignment.Near, _
                    StringAlignment.Near, top, prevRight)

            'Distribution Efficiency:
            DrawAndMeasureString("Distribution Efficiency:", _
                fontNormal, _
                New RectangleF(colC, top, 6.5, 1), _
                StringAlignment.Near, _
                StringAlignment.Near, txtBottom, prevRight)

            ' Cooling distribution efficiency as a whole percent.
            DrawAndMeasureString( _
                 String.Format("{0:0%}", _Proj.Hm.HmInputs.CoolingSys.Distribution.Efficiency), _
                 fontNormal, _
                 New RectangleF(colD, top, 6.5 - colD, 1), _
                 StringAlignment.Near, _
                    StringAlignment.Near, top, prevRight)

        Else

            ' When no cooling system is present, one line replaces both rows.
            DrawAndMeasureString( _
                              "None Present", _
                              fontNormal, _
                              New RectangleF(colC, top, 6.5, 1), _
                              StringAlignment.Near, _
                              StringAlignment.Near, top, prevRight)
        End If


        'Ventilation
        DrawAndMeasureString("Ventilation", _
                fontLabelUllineitalic, _
                New RectangleF(colC, top + 0.1, 6.5, 1), _
                StringAlignment.Near, _
                    StringAlignment.Near, top, prevRight)


        ' Ventilation type shifted by one for Choose. "None" is shaded as a warning.
        DrawAndMeasureString( _
            Choose(CInt(inputs.VentilationSys.VentType) + 1, "None", "Continuous Ventilation without Heat Recovery", "Heat Recovery Ventilator"), _
            fontNormal, _
         New RectangleF(colC, top, 6.5, 1), _
         StringAlignment.Near, _
            StringAlignment.Near, top, prevRight, inputs.VentilationSys.VentType = AkWarmCalc.VentilationSystem.VentilationType.None)

        'Required Ventilation:
        DrawAndMeasureString("Required Ventilation:", _
            fontNormal, _
         New RectangleF(colC, top, 6.5, 1), _
         StringAlignment.Near, _
            StringAlignment.Near, txtBottom, prevRight)


        ' Required rate as whole CFM with separators; it is also the limit for the measured value
        ' below.
        DrawAndMeasureString( _
                            inputs.RequiredVentilationRate.ToString("#,##0") & " CFM", _
                            fontNormal, _
                            New RectangleF(colD, top, 6.5 - colD, 1), _
                            StringAlignment.Near, _
                            StringAlignment.Near, top, prevRight)


        'Measured Ventilation:
        DrawAndMeasureString("Measured Ventilation:", _
            fontNormal, _
         New RectangleF(colC, top, 6.5, 1), _
         StringAlignment.Near, _
            StringAlignment.Near, txtBottom, prevRight)

        ' The measured flow is shaded when it falls below the required rate. It is joined with &
        ' and not formatted, so its default string form is printed.
        DrawAndMeasureString( _
                           inputs.VentilationSys.MaxFlow & " CFM", _
                           fontNormal, _
                           New RectangleF(colD, top, 6.5 - colD, 1), _
                           StringAlignment.Near, _
                           StringAlignment.Near, top, prevRight, _
                           inputs.VentilationSys.MaxFlow < inputs.RequiredVentilationRate)

        'Other
        DrawAndMeasureString("Other", _
                fontLabelUllineitalic, _
                New RectangleF(colC, top + 0.1, 6.5, 1), _
                StringAlignment.Near, _
                    StringAlignment.Near, top, prevRight)

        'Number of Bedrooms:
        DrawAndMeasureString("Number of Bedrooms:", _
            fontNormal, _
         New RectangleF(colC, top, 6.5, 1), _
         StringAlignment.Near, _
            StringAlignment.Near, txtBottom, prevRight)

        ' Bedroom count with no decimals.
        DrawAndMeasureString( _
                           FormatNumber(inputs.Bedrooms, 0), _
                           fontNormal, _
                           New RectangleF(colD, top, 6.5 - colD, 1), _
                           StringAlignment.Near, _
                           StringAlignment.Near, top, prevRight)


        'Clothes Dryer Fuel:
        DrawAndMeasureString("Clothes Dryer Fuel:", _
            fontNormal, _
         New RectangleF(colC, top, 6.5, 1), _
         StringAlignment.Near, _
            StringAlignment.Near, txtBottom, prevRight)

        ' Dryer fuel name looked up from the fuel data.
        DrawAndMeasureString( _
                           AkWarmCalc.EnergyUtil.FuelData(_Proj.Hm.HmInputs.DryerFuel).Name, _
                           fontNormal, _
                           New RectangleF(colD, top, 6.5 - colD, 1), _
                           StringAlignment.Near, _
                           StringAlignment.Near, top, prevRight)


        'Cooking Range Fuel:
        DrawAndMeasureString("Cooking Range Fuel:", _
            fontNormal, _
         New RectangleF(colC, top, 6.5, 1), _
         StringAlignment.Near, _
            StringAlignment.Near, txtBottom, prevRight)

        ' Range fuel name looked up from the fuel data.
        DrawAndMeasureString( _
                           AkWarmCalc.EnergyUtil.FuelData(_Proj.Hm.HmInputs.RangeFuel).Name, _
                           fontNormal, _
                           New RectangleF(colD, top, 6.5 - colD, 1), _
                           StringAlignment.Near, _
                           StringAlignment.Near, top, prevRight)


        'Caz Test-Normal Conditions
        DrawAndMeasureString("CAZ Test Normal Conditions:", _
            fontNormal, _
            New RectangleF(colC, top, 6.5, 1), _
            StringAlignment.Near, _
            StringAlignment.Near, txtBottom, prevRight)


        ' With no appliances the text is "None", but the shading still follows NormalPassFail(),
        ' as in the other branch.
        If inputs.HealthSafetyAppliances.Count = 0 Then
            ' "None" with shading taken from the pass/fail result.
            DrawAndMeasureString( _
                               "None", _
                               fontNormal, _
                               New RectangleF(colD, top, 6.5 - colD, 1), _
                               StringAlignment.Near, _
                               StringAlignment.Near, top, prevRight, inputs.HealthSafetyAppliances.NormalPassFail() = AkWarmCalc.HealthSafetyAppliance.PassFail.Fail)

        Else
            ' The pass/fail result is passed as an Object and printed through ToString, so an enum
            ' result shows its member name. It is shaded when it equals Fail.
            DrawAndMeasureString( _
                   inputs.HealthSafetyAppliances.NormalPassFail(), _
                   fontNormal, _
                   New RectangleF(colD, top, 6.5 - colD, 1), _
                   StringAlignment.Near, _
                   StringAlignment.Near, top, prevRight, inputs.HealthSafetyAppliances.NormalPassFail() = AkWarmCalc.HealthSafetyAppliance.PassFail.Fail)

        End If

        'Notes
        If (_Proj.Hm.RateResults.RatingMessages.Length Or _Proj.Hm.RateResults.RatingWarningMessages.Length) Then
            ' The two lengths are combined with a bitwise Or; any nonzero result converts to True,
            ' so the header appears when either message has content.
            DrawAndMeasureString("BEES Compliance", _
             fontLabelUllineitalic, _
             New RectangleF(colC, top + 0.1, 6.5, 1), _
             StringAlignment.Near, _
             StringAlignment.Near, top, prevRight)
        End If

        ' A nonzero length counts as True. Each message block always gets the warning shading.
        If _Proj.Hm.RateResults.RatingMessages.Length Then
            ' The block may be up to 3 units tall and as wide as colC to the margin, and is placed
            ' under the header or the previous row.
            DrawAndMeasureString( _
              _Proj.Hm.RateResults.RatingMessages, _
              fontNormal, _
              New RectangleF(colC, top, 6.5 - colC, 3), _
              StringAlignment.Near, _
              StringAlignment.Near, top, prevRight, True)
        End If

        ' Warning messages follow the rating messages, with the same shading.
        If _Proj.Hm.RateResults.RatingWarningMessages.Length Then
            DrawAndMeasureString( _
              _Proj.Hm.RateResults.RatingWarningMessages, _
              fontNormal, _
              New RectangleF(colC, top, 6.5 - colC, 3), _
              StringAlignment.Near, _
              StringAlignment.Near, top, prevRight, True)
        End If

        ' Fixed y for the declaration block. It does not depend on top, so the signature rows
        ' always sit at 7.75 whatever length the content above has.
        Dim nextBottom As Single


        'bottom of the page
        nextBottom = 7.75
        'Compliance Declaration Message 1
        DrawAndMeasureString("I certify that this rating is true and correct, to the best of my knowledge and belief:", _
                                                 fontNormal,
                         New RectangleF(0.0, nextBottom, 6.5, 1),
                         StringAlignment.Near,
                         StringAlignment.Near, top, prevRight)

        'Name:
        DrawAndMeasureString("Name:",
                             fontNormal,
                         New RectangleF(0.0, top + 0.1, 6.5, 1),
                         StringAlignment.Near,
                         StringAlignment.Near, top, prevRight)
        ' Same name, signature and date geometry as the first page: lines end at 2.35, 5.35 and
        ' 6.5, with each label 0.1 after the previous line.
        G.DrawLine(thinPen, prevRight, top, 2.35F, top)

        ' The certifier's name is drawn on the line, Far-aligned to end at top.
        DrawAndMeasureString( _
                inputs.BEESThermalComplianceCertifier.Name, _
                fontNormal, _
                New RectangleF(prevRight + 0.1, top - 1, 6.5, 1), _
                StringAlignment.Near, _
                StringAlignment.Far, txtBottom, txtRight)

        'Signature:
        DrawAndMeasureString("Signature:",
                             fontNormal,
                         New RectangleF(2.45, top - 1, 6.5, 1),
                         StringAlignment.Near,
                         StringAlignment.Far, txtBottom, prevRight)

        ' Signature line from the label's right edge to 5.35.
        G.DrawLine(thinPen, prevRight, top, 5.35F, top)

        'Date:
        DrawAndMeasureString("Date:",
                             fontNormal, _
                                 New RectangleF(5.45, top - 1, 6.5, 1), _
                                 StringAlignment.Near, _
                                 StringAlignment.Far, txtBottom, prevRight)
        ' Date line to the right margin.
        G.DrawLine(thinPen, prevRight, top, 6.5F, top)

        ' Bottom 9.0 here against 8.0 on the first page makes up for the smaller y offset
        ' PrintPage applies to this page.
        DrawFooter(6.5, 9.0)

    End Sub

    ''' <summary>
    ''' Draws a band 0.5 tall ending at Bottom: a thick rule along its top edge, centered contact
    ''' text inside it, and one image at each end, 0.1 below the rule.
    ''' </summary>
    Private Sub DrawFooter(ByVal Width As Single, ByVal Bottom As Single)

        ' The rule is drawn at Bottom - 0.5, e.g. 7.5 when Bottom is 8.0.
        G.DrawLine(New Pen(Color.Black, 0.025F), 0, Bottom - 0.5F, Width, Bottom - 0.5F)
        ' Centered both ways in the band. The literal 0, 0 arguments take the ByRef outputs, so
        ' the measured position is discarded.
        DrawAndMeasureString( _
                          SOLNORIA_Style_Defaults.SOLNORIA_Contact_Info, _
                          SOLNORIA_Style_Defaults.SOLNORIA_Contact_Font, _
                          New RectangleF(0, Bottom - 0.5, Width, 0.5), _
                          StringAlignment.Center, _
                          StringAlignment.Center, _
                          0, 0)

        ' The two images are read from the style defaults and drawn 0.4 above Bottom.
        Dim m As Metafile


        m = SOLNORIA_Style_Defaults.EHO_Logo
        ' Placed 0.2 in from the right edge.
        G.DrawImage(m, Width - 0.2F, Bottom - 0.4F)

        m = SOLNORIA_Style_Defaults.Access_Logo
        ' Placed at the left edge.
        G.DrawImage(m, 0, Bottom - 0.4F)

    End Sub

    ''' <summary>
    ''' Draws text in layoutRectangle and returns, through bottom and right, where it ended so the
    ''' caller can place the next item. With vAlign Far, bottom is the rectangle's bottom edge, not
    ''' the text's. With hAlign Far, right is the rectangle's right edge. Callers that must keep top
    ''' and prevRight for the next row pass txtBottom or txtRight as throwaway outputs. Labels use
    ''' this to share a row with their value.
    ''' </summary>
    Private Sub DrawAndMeasureString(ByVal theString As Object, _
                                     ByVal font As Font, _
                                     ByVal layoutRectangle As RectangleF, _
                                     ByVal hAlign As StringAlignment, _
                                     ByVal vAlign As StringAlignment, _
                                     ByRef bottom As Single, _
                                     ByRef right As Single, _
                                     Optional ByVal ShowWarning As Boolean = False)


        ' The string actually drawn and measured; theString may be any object.
        Dim txt As String

        ' Nothing and empty values become a single space. The space still measures a full line
        ' height, so a missing value keeps its row and the rows after it stay aligned.
        If theString Is Nothing Then
            txt = " "
        ElseIf String.IsNullOrEmpty(theString.ToString) Then
            txt = " "
        ElseIf TypeOf (theString) Is DateTime Then
            ' Dates use the culture's short date pattern instead of the default date-and-time
            ' form.
            txt = CType(theString, Date).ToString("d")
        Else
            txt = theString.ToString
        End If


        'Compute the Width of the text block
        Dim strfmt As New StringFormat
        ' The same format is used for measuring and drawing, so the returned bottom and right
        ' match what is drawn.
        strfmt.Alignment = hAlign
        strfmt.LineAlignment = vAlign
        Dim sizebox As New SizeF(layoutRectangle.Width, layoutRectangle.Height)
        ' Measured inside the rectangle's width and height, so s is the size of the text block
        ' drawn in that rectangle.
        Dim s As SizeF = G.MeasurePageString(txt, font, sizebox, strfmt)

        ' Works out the text's bottom from the vertical alignment.
        Select Case vAlign
            Case StringAlignment.Center
                ' Centered text ends half its height below the rectangle's middle: top 2.0, height
                ' 1.0 and text height 0.2 give 2.6.
                bottom = layoutRectangle.Top + layoutRectangle.Height / 2 + s.Height / 2
            Case StringAlignment.Far
                ' Far returns the rectangle's bottom edge. With the usual (top - 1, height 1)
                ' rectangle that is top itself, so a Far-aligned value never moves the caller's
                ' top.
                bottom = layoutRectangle.Bottom
            Case StringAlignment.Near
                ' Near text ends one text height below the rectangle's top, e.g. 2.0 + 0.17 =
                ' 2.17. Each label and value uses this to move the caller's top down.
                bottom = layoutRectangle.Top + s.Height
        End Select

        ' The right edge is found the same way from the horizontal alignment.
        Select Case hAlign
            Case StringAlignment.Center
                right = layoutRectangle.Left + layoutRectangle.Width / 2 + s.Width / 2
            Case StringAlignment.Far
                right = layoutRectangle.Right
            Case StringAlignment.Near
                ' Near is the case used everywhere here: a label 1.5 wide starting at 0 gives
                ' right = 1.5, where underlines and values begin.
                right = layoutRectangle.Left + s.Width
        End Select

        ' The gray box is filled before the text is drawn, so the text sits on top of it. For
        ' Near/Near it covers exactly the measured text block.
        If ShowWarning Then G.FillRectangle(Brushes.Gainsboro, right - s.Width, bottom - s.Height, s.Width, s.Height)
        ' Drawn in black in the full rectangle with the same format that was measured.
        G.DrawPageString(txt, font, Brushes.Black, layoutRectangle, strfmt)

    End Sub

    ''' <summary>
    ''' Draws every value of an enum as a glyph followed by its description, flowing left to right
    ''' and wrapping to the rectangle's left edge when the next entry doesn't fit. Through bottom
    ''' and right it reports where the last description ended.
    ''' </summary>
    Private Sub DrawAndMeasureEnum(ByRef theEnumType As Type, _
                                   ByVal theEnumValue As Object, _
                                   ByVal font As Font, _
                                   ByVal layoutRectangle As RectangleF, _
                                   ByRef bottom As Single, _
                                   ByRef right As Single)
        ' Local row y. It starts at the rectangle's top and moves down only on a wrap.
        Dim top As Single = layoutRectangle.Top

        ' Each entry's glyph starts 0.1 after right, so the first starts 0.1 inside the rectangle.
        right = layoutRectangle.Left
        ' Values come in the enum's declared order, which is the order they appear on the page.
        For Each enumVal As Object In System.Enum.GetValues(theEnumType)

            ' "M " adds room for the glyph and its gap to the description's width. For example,
            ' with the rectangle ending at 6.5 and right at 3.2, an entry measuring 3.5 exceeds
            ' 3.3 and wraps.
            If G.MeasurePageString("M " & DataAttributes.Utilities.GetEnumDescription(enumVal), font).Width > (layoutRectangle.Right - right) Then
                right = layoutRectangle.Left
                ' Wrapping uses bottom, the bottom of the last description drawn, plus 0.1. The
                ' first entry never wraps while right equals the left edge unless it is wider than
                ' the whole rectangle.
                top = bottom + 0.1
            End If

            ' Only the entry equal to theEnumValue gets the bold Chr(253) glyph; all others get
            ' regular Chr(168).
            If enumVal = theEnumValue Then
                Me.DrawAndMeasureString(Chr(253), _
                            New Font("Wingdings", 9, FontStyle.Bold, GraphicsUnit.Point), _
                            New RectangleF(right + 0.1, top, layoutRectangle.Right - right, layoutRectangle.Bottom - top), _
                            StringAlignment.Near, _
                            StringAlignment.Near, bottom, right)
            Else
                ' The glyph's right edge goes into right, so the description starts right after
                ' it.
                Me.DrawAndMeasureString(Chr(168), _
                            New Font("Wingdings", 9, FontStyle.Regular, GraphicsUnit.Point), _
                            New RectangleF(right + 0.1, top, layoutRectangle.Right - right, layoutRectangle.Bottom - top), _
                            StringAlignment.Near, _
                            StringAlignment.Near, bottom, right)
            End If

            ' Each description updates bottom and right, which the next entry's fit check and
            ' glyph placement rely on.
            DrawAndMeasureString(DataAttributes.Utilities.GetEnumDescription(enumVal), _
                            font, _
                            New RectangleF(right, top, layoutRectangle.Right - right, layoutRectangle.Bottom - top), _
                            StringAlignment.Near, _
                            StringAlignment.Near, bottom, right)

        Next

    End Sub

End Class
