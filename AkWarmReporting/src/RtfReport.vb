' Builds a report as rich text in a RichTextPrintCtrl and prints it page by page through the print
' events inherited from PrintableReport. Subclasses call the protected Append helpers, which
' insert text at the control's current selection using the fonts and indent step defined here.
' When a print job begins, the resume position is reset and the control is reloaded from any RTF
' passed to the constructor. Each PrintPage call prints from that position onward, draws the
' optional header and page number in the margins, and asks for another page until all the text is
' printed.
Imports AkWarmCalc
Imports System.Drawing.Printing
Imports AkWarmReporting.RichTextPrintCtrl
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports System.Windows.Forms

Public MustInherit Class RtfReport
    Inherits PrintableReport

    ''' <summary>
    ''' Indent step per level; SelectionIndent is measured in pixels, so indent level 2 gives 30.
    ''' </summary>
    Protected IndentAmount As Integer = 15

    ''' <summary>
    ''' The heading, caption and value fonts are derived from this one, so changing its family or
    ''' size here changes them together.
    ''' </summary>
    Protected NormalFont As New Font("Arial", 10, FontStyle.Regular)
    Protected TitleFont As New Font(NormalFont.FontFamily, 14, Drawing.FontStyle.Bold)
    Protected HeadingFont As New Font(NormalFont, FontStyle.Bold)
    Protected CaptionFont As New Font(NormalFont, FontStyle.Italic)
    Protected ValueFont As New Font(NormalFont, FontStyle.Regular)

    ''' <summary>
    ''' Character index where the next printed page starts; it is reset to 0 at both the start and
    ''' the end of each print job.
    ''' </summary>
    Private mLastChar As Long
    Private mRichTextPrintCtrl As New RichTextPrintCtrl.RichTextPrintCtrl
    Private mDescription As String
    Private mTitle As String
    ''' <summary>
    ''' RTF kept from the constructor so that BeginPrint can reload it into the control for every
    ''' print job.
    ''' </summary>
    Private mRtfText As String = ""
    Public Property RichTextControl() As RichTextPrintCtrl.RichTextPrintCtrl
        Get
            Return mRichTextPrintCtrl
        End Get
        Set(ByVal Value As RichTextPrintCtrl.RichTextPrintCtrl)
            mRichTextPrintCtrl = Value
        End Set
    End Property
    Public Overrides ReadOnly Property Description() As String
        Get
            Return mDescription
        End Get
    End Property

    Public Overrides ReadOnly Property Title() As String
        Get
            Return mTitle
        End Get
    End Property

    Protected Overrides Sub BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        MyBase.BeginPrint(sender, e)
        mLastChar = 0

        ' The control is cleared only when it holds more than one character, and the stored RTF is
        ' then reloaded if there is any.
        If RichTextControl.TextLength > 1 Then
            RichTextControl.Text = ""
        End If
        If mRtfText <> "" Then RichTextControl.Rtf = mRtfText
    End Sub
    Protected Overrides Sub PrintPage(ByVal sender As Object, _
    ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        MyBase.PrintPage(sender, e)
        ' Prints from the saved position toward the end of the text, as much as fits on this page;
        ' the returned position is kept so the next PrintPage call continues from there.
        mLastChar =
            mRichTextPrintCtrl.Print(CType(mLastChar, Int32), mRichTextPrintCtrl.TextLength, e)

        Dim sf As New StringFormat
        ' Margins are in hundredths of an inch, so dividing by 100 gives inches; the header band
        ' spans the top margin between the left and right margins.
        Dim headerRect As New RectangleF(e.PageSettings.Margins.Left / 100,
                                      0,
                                      (e.PageBounds.Width - e.PageSettings.Margins.Left -
                                       e.PageSettings.Margins.Right) / 100,
                                      e.PageSettings.Margins.Top / 100)

        ' Rectangle used to draw the footer
        Dim footerRect As New RectangleF(e.PageSettings.Margins.Left / 100,
                                        (e.PageBounds.Height - e.PageSettings.Margins.Bottom) / 100,
                                      (e.PageBounds.Width - e.PageSettings.Margins.Left -
                                       e.PageSettings.Margins.Right) / 100,
                                      e.PageSettings.Margins.Bottom / 100)

        ' Header and footer use the family of the current selection font at 10 points.
        Dim HeaderFont As New Font(mRichTextPrintCtrl.SelectionFont.FontFamily, 10, FontStyle.Regular, GraphicsUnit.Point)
        Dim FooterFont As Font = HeaderFont


        ' Write the header
        If (PageCount = 1 And PrintFirstPageHeader) Or (PageCount > 1 And PrintHeader) Then
            ' Page 1 needs PrintFirstPageHeader and later pages need PrintHeader; the header text
            ' is right-aligned and vertically centred in the top margin.
            sf.Alignment = StringAlignment.Far
            sf.LineAlignment = StringAlignment.Center
            e.Graphics.DrawPageString(HeaderText, HeaderFont, Brushes.Black, headerRect, sf)
        End If
        ' Write the footer
        If PrintPageNumbers Then
            sf.Alignment = StringAlignment.Center
            sf.LineAlignment = StringAlignment.Center
            ' The page count is drawn centred in the bottom margin.
            e.Graphics.DrawPageString(PageCount, FooterFont, Brushes.Black, footerRect, sf)
        End If


        If mLastChar < mRichTextPrintCtrl.TextLength Then
            ' more pages if there is more 
            ' text to print
            e.HasMorePages = True
        Else
            ' print completed.
            e.HasMorePages = False
        End If


    End Sub
    Protected Overrides Sub EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        MyBase.EndPrint(sender, e)
        mLastChar = 0
    End Sub

    ''' <summary>
    ''' The starting RTF is loaded into the control right away and also kept for reloading when
    ''' printing begins.
    ''' </summary>
    Public Sub New(ByVal Optional ReportTitle As String = "", ByVal Optional ReportDescription As String = "", ByVal Optional RtfText As String = "")
        mTitle = ReportTitle
        mDescription = ReportDescription
        mRichTextPrintCtrl.Rtf = RtfText
        If RtfText IsNot Nothing Then mRtfText = RtfText
    End Sub


    Private mShowPageNumbers As Object = False
    Public Property PrintPageNumbers As Boolean
        Get
            Return mShowPageNumbers
        End Get
        Set(value As Boolean)
            mShowPageNumbers = value
        End Set
    End Property
    Private mPrintHeader As Boolean = False
    Public Property PrintHeader As Boolean
        Get
            Return mPrintHeader
        End Get
        Set(value As Boolean)
            mPrintHeader = value
        End Set
    End Property

    Private mPrintFirstPageHeader As Boolean = False
    Public Property PrintFirstPageHeader As Boolean
        Get
            Return mPrintFirstPageHeader
        End Get
        Set(value As Boolean)
            mPrintFirstPageHeader = value
            ' Turning the first-page header on also enables headers on later pages; turning it off
            ' leaves PrintHeader as it was.
            If value = True Then mPrintHeader = True
        End Set
    End Property

    Private mHeaderText As String = ""
    Public Property HeaderText As String
        Get
            Return mHeaderText
        End Get
        Set(value As String)
            mHeaderText = value
            ' Non-empty header text enables headers on later pages and empty text disables them,
            ' overriding an earlier PrintHeader setting; PrintFirstPageHeader is not touched.
            If value = "" Then
                mPrintHeader = False
            Else : mPrintHeader = True
            End If
        End Set
    End Property

    Protected Sub AppendHeading(HeadingText As String, Optional IndentLevel As Short = 0)
        With RichTextControl
            ' Text is inserted at the current selection; the blank line separates the heading from
            ' what came before, and the formatting set next applies to the text inserted after it.
            .SelectedText = vbNewLine
            .SelectionAlignment = HorizontalAlignment.Left
            .SelectionIndent = IndentLevel * IndentAmount
            .SelectionFont = HeadingFont
            .SelectedText = HeadingText & vbNewLine
            ' Restores the normal font and zero indent so following text is neither bold nor
            ' indented.
            .SelectionFont = NormalFont
            .SelectionIndent = 0
        End With
    End Sub

    Protected Sub AppendPropertyText(Caption As String, Value As Object, Optional FormatString As String = "", Optional IndentLevel As Short = 0, Optional NewlineAfter As Boolean = True)

        With RichTextControl


            ' A null or empty value adds nothing at all, so its caption is dropped too; the font
            ' is still reset to normal below.
            If Value IsNot Nothing AndAlso Value.ToString <> "" Then

                .SelectionAlignment = HorizontalAlignment.Left
                .SelectionIndent = IndentLevel * IndentAmount

                If Not Caption = "" Then
                    .SelectionFont = CaptionFont
                    .SelectedText = Caption & ": "
                End If

                .SelectionFont = ValueFont
                If Not FormatString = "" Then
                    ' With a format string the value goes through Format, for example 0.25 with
                    ' "0.0%" gives "25.0%".
                    .SelectedText = Format(Value, FormatString)
                Else
                    If Value.ToString = "" Then
                        .SelectedText = "[Not Set]"
                    Else
                        .SelectedText = Value.ToString
                    End If
                End If

                ' When NewlineAfter is False the line and its indent stay open, so more text can
                ' follow on the same line.
                If NewlineAfter = True Then
                    .SelectedText = vbNewLine
                    .SelectionIndent = 0
                End If
            End If
            .SelectionFont = NormalFont

        End With

    End Sub

    Protected Sub AppendIndentedText(theText As String, Optional IndentLevel As Short = 0)
        With RichTextControl
            ' Font and indent are left as set, so later inserted text keeps this indent until
            ' another helper changes it.
            .SelectionIndent = IndentLevel * IndentAmount
            .SelectedText = theText
        End With
    End Sub

End Class
