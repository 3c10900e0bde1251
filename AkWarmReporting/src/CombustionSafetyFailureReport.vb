' Prints a combustion safety failure letter with one page for each appliance whose natural or
' worst-case test value is zero. The constructor and BeginPrint both rebuild the failed-test list
' from the home inputs, so a print job reflects the current data. PrintPage walks that list
' through a shared page index, and DrawPage lays out one letter top to bottom. DrawPage places
' each text block below the previous one, using the bottom edge that DrawAndMeasureString returns
' by reference.
Imports AkWarmCalc
Imports DataAttributes
Imports System.Drawing.Printing

Public Class CombustionSafetyFailureReport
    Inherits AkWarmReporting.PrintableReport
    Private _Inputs As HomeInputs
    ''' <summary>
    ''' Starts as an empty list, and the Catch in UpdateFailedTestsList also falls back to an empty
    ''' list, so Count can be read without a null check.
    ''' </summary>
    Private _FailedTests As New List(Of HealthSafetyAppliance)
    ''' <summary>
    ''' Zero-based index of the appliance on the page being printed. BeginPrint resets it and
    ''' PrintPage advances it.
    ''' </summary>
    Private _CurrentPageIndex As Integer = 0
    Overrides ReadOnly Property Description As String
        Get
            Return "Reports on any failed combustion safety tests."
        End Get
    End Property
    Overrides ReadOnly Property Title As String
        Get
            Return "Combustion Safety Test Failure Report"
        End Get
    End Property
    Sub New(ByVal Inputs As HomeInputs)
        _Inputs = Inputs
        UpdateFailedTestsList()
    End Sub
    ''' <summary>
    ''' An appliance counts as failed when either its Normal or its WorseCase value is zero. Any
    ''' exception while reading the inputs, for example a missing appliance collection, leaves an
    ''' empty list instead of stopping the report.
    ''' </summary>
    Private Sub UpdateFailedTestsList()
        Try
            _FailedTests = _Inputs.HealthSafetyAppliances.FindAll(Function(x As HealthSafetyAppliance) (x.Normal = 0 Or x.WorseCase = 0))
        Catch
            _FailedTests = New List(Of HealthSafetyAppliance)
        End Try
    End Sub
    Protected Overrides Sub BeginPrint(sender As Object, e As PrintEventArgs)
        MyBase.BeginPrint(sender, e)
        ' Filtering again here picks up appliance edits made after the report was constructed.
        UpdateFailedTestsList()
        ' With nothing to print, the user gets a message and the job is cancelled, so PrintPage
        ' never runs against an empty list.
        If _FailedTests.Count = 0 Then
            MsgBox("There were no combustion safety test failures.", MsgBoxStyle.Information, "Combustion Safety Failure Report")
            e.Cancel = True
        End If
        ' Restarting at zero lets the same report object be printed more than once, always
        ' beginning with the first failed appliance.
        _CurrentPageIndex = 0
    End Sub
    Protected Overrides Sub PrintPage(sender As Object, e As PrintPageEventArgs)
        MyBase.PrintPage(sender, e)
        ' This branch is reached only when the index is past the end of the list, which
        ' BeginPrint's cancel normally prevents.
        If _CurrentPageIndex < _FailedTests.Count Then
            ' The offset is applied only while this page is drawn. ResetTransform clears it so it
            ' does not build up across pages.
            G.TranslateTransform(1, 1)
            DrawPage(_CurrentPageIndex)
            G.ResetTransform()
            ' The index advances only while pages remain. For example, with 3 failures the pages
            ' use indexes 0, 1 and 2, and HasMorePages becomes False after index 2.
            If _CurrentPageIndex < _FailedTests.Count - 1 Then
                _CurrentPageIndex += 1
                e.HasMorePages = True
            Else
                e.HasMorePages = False
            End If
        Else
            MsgBox("No Pages to Print", MsgBoxStyle.Information, "Combustion Safety Failure Report")
            e.HasMorePages = False
        End If
    End Sub
    ''' <summary>
    ''' PageIndex must be a valid position in _FailedTests. Layout spans a width of 6.5 units, and
    ''' each block starts 0.1 below the bottom returned for the previous block.
    ''' </summary>
    Public Sub DrawPage(PageIndex As Integer)
        Dim BoldFont As New Font(SOLNORIA_Style_Defaults.FontFamilyBold, 12, FontStyle.Regular, GraphicsUnit.Point)
        Dim RegularFont As New Font(SOLNORIA_Style_Defaults.FontFamilyRegular, 10, FontStyle.Regular, GraphicsUnit.Point)
        Dim DisclaimerFont As New Font(SOLNORIA_Style_Defaults.FontFamilyRegular, 8, FontStyle.Italic, GraphicsUnit.Point)
        Dim TemperaturePen As New Pen(Color.Black, 0.025)
        Dim ThinPen As New Pen(Color.Black, 0.01)

        Dim bottom As Single = 0
        Dim right As Single = 0
        Dim height As Single = 0

        Dim TopLeftCornerPoint As New PointF(0, 0)
        Dim TopRightCornerPoint As New PointF(6.5, 0)
        Dim BottomLeftCornerPoint As New PointF(0, 8)

        'Print a title page 
        DrawAndMeasureString("Combustion Safety Testing Report", BoldFont, New RectangleF(0, bottom, 6.5, 1),
                             StringAlignment.Center, StringAlignment.Near, bottom, right)

        'Print the clients address
        Dim ClientAddrString As String = _Inputs.ClientFirst & " " & _Inputs.ClientLast & vbCrLf &
            _Inputs.HomeAddr & vbCrLf &
            _Inputs.HomeCity & ", " & _Inputs.HomeState & " " & _Inputs.HomeZip & vbCrLf &
            _Inputs.ClientPhone & vbCrLf &
            _Inputs.ClientEmail
        ' The rectangle's top comes from the title's measured bottom, so the address block starts
        ' just under the title whatever its height.
        DrawAndMeasureString(ClientAddrString, RegularFont, New RectangleF(0, bottom + 0.1, 6.5, 1),
                             StringAlignment.Near, StringAlignment.Near, bottom, right)


        Dim proposalstring As String = _Inputs.ClientFirst & " " & _Inputs.ClientLast & ":"
        DrawAndMeasureString(proposalstring,
                             RegularFont, New RectangleF(0, bottom + 0.1, 6.5, 1),
                             StringAlignment.Near, StringAlignment.Near, bottom, right)

        ' The "D" format gives the long date form of the rating date.
        Dim t1 As String = "On, " & Format(_Inputs.RatingDateTime, "D") &
            " a " & DataAttributes.Utilities.GetEnumDescription(_Inputs.RatingType) &
            " Rating was conducted at your home located at " & _Inputs.HomeAddr &
            ".  As part of the SOLNORIA Home Energy Rating System, each rated home is subjected to combustion safety testing.  This testing is " &
            "comprised of a number of functional tests to determine if the combustion appliances " &
            "located in your home are operating safely at the time of the Rating, and also to " &
            "determine if the operation of exhaust and/or other air-moving appliance are capable" &
            " of creating potentially hazardous operating conditions."
        DrawAndMeasureString(t1, RegularFont, New RectangleF(0, bottom + 0.1, 6.5, 6),
                             StringAlignment.Near, StringAlignment.Near, bottom, right)

        Dim WhatTestFailed As String
        ' Both values are checked first so that an appliance failing both tests is described with
        ' both conditions rather than only one.
        If _FailedTests(PageIndex).WorseCase = 0 And _FailedTests(PageIndex).Normal = 0 Then
            WhatTestFailed = "worst case or natural"
        ElseIf _FailedTests(PageIndex).Normal = 0 Then
            WhatTestFailed = "natural"
        ElseIf _FailedTests(PageIndex).WorseCase = 0 Then
            WhatTestFailed = "worst case"
        Else
            WhatTestFailed = "?????"
        End If
        Dim t2 As String = "During your Rating, combustion safety testing results indicated that your " &
            DataAttributes.Utilities.GetEnumDescription(_FailedTests(PageIndex).Description) & " did not operate " &
            "safely under " & WhatTestFailed & " conditions."
        DrawAndMeasureString(t2, RegularFont, New RectangleF(0, bottom + 0.1, 6.5, 6),
                             StringAlignment.Near, StringAlignment.Near, bottom, right)

        ' The two definitions are independent checks, so an appliance that failed both tests gets
        ' both paragraphs, worst case first.
        If _FailedTests(PageIndex).WorseCase = 0 Then
            Dim t3 As String = "Definition of worst case conditions: exhaust appliances and ventilation equipment in the home such as bathroom fans, kitchen range hoods, clothes dryers, heat recovery ventilators (HRV), and air handlers are operated to cause the greatest attainable negative pressure in the home compared to the outdoors; this condition tests the existence of or likelihood that combustion gasses may be drawn into the home.  Action should be taken to avoid operating the home under worst case conditions."
            DrawAndMeasureString(t3, RegularFont, New RectangleF(0, bottom + 0.1, 6.5, 6),
                                 StringAlignment.Near, StringAlignment.Near, bottom, right)

        End If
        If _FailedTests(PageIndex).Normal = 0 Then
            Dim t3 As String = "Definition of natural conditions: the home is set up under normal, day-to-day use conditions.   Use of combustion appliances which fail combustion safety testing under natural conditions should be discontinued until the unit(s) have been repaired or replaced and safe operation is verified by a licensed professional."
            DrawAndMeasureString(t3, RegularFont, New RectangleF(0, bottom + 0.1, 6.5, 6),
                                 StringAlignment.Near, StringAlignment.Near, bottom, right)
        End If

        Dim t4 As String = "Your Assessor noted that:" & vbCrLf & _FailedTests(PageIndex).Comments


        DrawAndMeasureString("Your Assessor noted that:", RegularFont, New RectangleF(0, bottom + 0.1, 6.5, 6),
                             StringAlignment.Near, StringAlignment.Near, bottom, right)
        ' The assessor's comments are indented 0.25 and sit only 0.025 below the heading, visually
        ' tying them to it. Empty or missing comments are drawn as a single space.
        DrawAndMeasureString(_FailedTests(PageIndex).Comments, RegularFont, New RectangleF(0.25, bottom + 0.025, 6.25, 6),
                             StringAlignment.Near, StringAlignment.Near, bottom, right)

        Dim t5 As String = "For more information concerning the safe operation of your combustion appliance(s), please contact your Assessor:"
        DrawAndMeasureString(t5, RegularFont, New RectangleF(0, bottom + 0.1, 6.5, 6),
                             StringAlignment.Near, StringAlignment.Near, bottom, right)
        'Print the rater's info.  
        Dim RaterInfoString As String = _Inputs.Rater.FirstLastName & ", " &
            _Inputs.Rater.Company & vbCrLf &
            _Inputs.Rater.Address & vbCrLf &
            _Inputs.Rater.CityStateZip & vbCrLf &
            _Inputs.Rater.Phone & vbCrLf &
            _Inputs.Rater.Email
        DrawAndMeasureString(RaterInfoString, RegularFont, New RectangleF(0, bottom + 0.1, 6.5, 6),
                             StringAlignment.Near, StringAlignment.Near, bottom, right)

        Dim t6 As String = "Assessor Signature:__________________________ Date:___________" & vbCrLf & vbCrLf &
            "Client Signature:__________________________ Date:___________"
        ' The rectangle spans the 2 units ending at the rater block's bottom. Far alignment puts
        ' the signature lines at the lower right, beside the rater details. The computed bottom
        ' goes into height rather than bottom, so the disclaimer below still starts from the rater
        ' block's bottom.
        DrawAndMeasureString(t6, RegularFont, New RectangleF(0, bottom - 2, 6.5, 2),
                             StringAlignment.Far, StringAlignment.Far, height, right)
        Dim t7 As String = "These tests were performed in compliance with current standards and procedures set forth " &
            "in the BeltaRex Alaska Weatherization Operations Manual as required for participation in SOLNORIA programs " &
            "and financing. Results may vary from tests performed by other individuals or agencies. " &
            "Please note that while the Authorized Energy Rater has provided information regarding combustion " &
            "safety concerns, the tests are not a comprehensive indoor air quality evaluation of your structure; other " &
            "potential health and/or safety concerns may exist within the home but are beyond the scope of required testing. " &
            "This report is intended for informational purposes only; determination to take action and the course of such action is the sole responsibility of the homeowner."
        DrawAndMeasureString(t7, DisclaimerFont, New RectangleF(0, bottom + 0.1, 6.5, 6),
                                 StringAlignment.Near, StringAlignment.Near, bottom, right)
        ' Fonts and pens are created on each call, so they are disposed here before the next page
        ' builds new ones.
        BoldFont.Dispose()
        RegularFont.Dispose()
        DisclaimerFont.Dispose()
        TemperaturePen.Dispose()
        ThinPen.Dispose()

    End Sub
    ''' <summary>
    ''' Draws one string in a layout rectangle and returns through bottom and right the far edges of
    ''' the drawn text, which callers use to place the next block. ShowWarning is off by default and
    ''' no call in this class turns it on.
    ''' </summary>
    Private Sub DrawAndMeasureString(ByVal theString As Object,
                                   ByVal font As Font, ByVal layoutRectangle As RectangleF,
                                   ByVal hAlign As System.Drawing.StringAlignment,
                                   ByVal vAlign As System.Drawing.StringAlignment,
                                   ByRef bottom As Single, ByRef right As Single,
                                   Optional ByVal ShowWarning As Boolean = False)
        Dim theStringToDraw As String
        ' Nothing and empty values become a single space so there is always text to measure and
        ' draw. Dates are shown in the short "d" format, and every other value uses ToString.
        If theString Is Nothing Then
            theStringToDraw = " "
        ElseIf String.IsNullOrEmpty(theString.ToString) Then
            theStringToDraw = " "
        Else
            If TypeOf theString Is Date Then
                theStringToDraw = CDate(theString).ToString("d")
            Else
                theStringToDraw = theString.ToString
            End If
        End If

        Dim drawingFormat As New StringFormat
        With drawingFormat
            .Alignment = hAlign
            .LineAlignment = vAlign
        End With
        ' Measuring uses only the rectangle's size, so wrapping is computed against the same width
        ' and height used for drawing.
        Dim drawingSize As SizeF = New SizeF(layoutRectangle.Width, layoutRectangle.Height)

        Dim measuredSize As SizeF = G.MeasurePageString(theStringToDraw, font, drawingSize, drawingFormat)
        ' Near uses the measured height below the top: a top of 1.2 with a height of 0.5 gives a
        ' bottom of 1.7. Center uses half the measured height below the rectangle's middle: top 0,
        ' box height 1 and measured height 0.4 give 0.7. Far takes the rectangle's own bottom.
        Select Case vAlign
            Case StringAlignment.Far
                bottom = layoutRectangle.Bottom
            Case StringAlignment.Center
                bottom = layoutRectangle.Top + layoutRectangle.Height / 2 + measuredSize.Height / 2
            Case StringAlignment.Near
                bottom = layoutRectangle.Top + measuredSize.Height
        End Select
        ' The right edge follows the same pattern as the bottom edge, using the measured width and
        ' the horizontal alignment.
        Select Case hAlign
            Case StringAlignment.Far
                right = layoutRectangle.Right
            Case StringAlignment.Center
                right = layoutRectangle.Left + layoutRectangle.Width / 2 + measuredSize.Width / 2
            Case StringAlignment.Near
                right = layoutRectangle.Left + measuredSize.Width
        End Select
        ' The shaded box is placed back from the computed far edges by the measured size, so it
        ' covers the text's footprint under each alignment.
        If ShowWarning Then
            G.FillRectangle(Brushes.Gainsboro, right - measuredSize.Width, bottom - measuredSize.Height,
                            measuredSize.Width, measuredSize.Height)
        End If
        G.DrawPageString(theStringToDraw, font, Brushes.Black, layoutRectangle, drawingFormat)
    End Sub
End Class
