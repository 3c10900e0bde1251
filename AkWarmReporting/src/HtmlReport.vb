' Builds a report as one HTML string. HTML() creates a fresh HtmlTextWriter over a StringWriter
' and writes the html root, a head with the title, and an embedded style sheet. It then opens the
' body and calls the abstract GenerateHtml, where a subclass emits content through the public
' Add... and CreateHtmlTable helpers. Every helper writes to the shared HtmlTextWriter property,
' so they only work while it is set, normally during an HTML() call. The CSS class names the
' helpers attach are defined in AddCss, so renaming a class means changing both places. Images are
' embedded inline as base64 data URIs, so the output needs no separate files.
Imports System.Web.UI
Imports System.Data
Imports System.IO

Public MustInherit Class HtmlReport
    Inherits AkWarmReport

    Private mDescription As String
    Public Overrides ReadOnly Property Description() As String
        Get
            Return mDescription
        End Get
    End Property

    Private mTitle As String
    Public Overrides ReadOnly Property Title() As String
        Get
            Return mTitle
        End Get
    End Property

    Sub New(Optional ByVal ReportTitle As String = "", Optional ByVal ReportDescription As String = "")
        mTitle = ReportTitle
        mDescription = ReportDescription
    End Sub

    ''' <summary>
    ''' Each call creates a new StringWriter, so output never accumulates across calls. The writer
    ''' stays assigned to the property afterwards. The result is read back through InnerWriter,
    ''' which is that StringWriter.
    ''' </summary>
    Public Function HTML() As String
        Dim oStringWriter As New System.IO.StringWriter
        _HtmlTextWriter = New HtmlTextWriter(oStringWriter)
        AddTag("<html>")

        AddHeader()
        AddCss()
        AddTag("<body>")
        GenerateHtml()
        AddTag("</body></html>")

        Return Me.HtmlTextWriter.InnerWriter.ToString
    End Function

    ''' <summary>
    ''' This is an auto-implemented property. HTML() assigns its backing field _HtmlTextWriter
    ''' directly, and every Add... helper writes through this property.
    ''' </summary>
    Public Property HtmlTextWriter() As HtmlTextWriter

    Private Sub AddTag(ByVal pTagString As String)
        HtmlTextWriter.Write(pTagString)
    End Sub

    Private Sub AddHeader()
        HtmlTextWriter.Write("<Head>")
        ' Title is the value given to the constructor, inserted as given between the title tags.
        HtmlTextWriter.Write("<title>" & Title & "</title>")
        HtmlTextWriter.Write("</Head>")
    End Sub

    ''' <summary>
    ''' Every class attached by the helpers (LabelValuePair, LabelDiv, ValueDiv, UnitDiv, Header,
    ''' Footer, TDNumber, TDString, Bold, Underline) must have a rule here, or its styling is lost.
    ''' </summary>
    Private Sub AddCss()
        HtmlTextWriter.Write("<style type='text/css'>")

        HtmlTextWriter.Write("body { font-size: 10pt; font-family: arial, helvetica, sans-serif; }")
        HtmlTextWriter.Write("H1 { font-weight: bold; text-align: center; }")
        HtmlTextWriter.Write("H2 { font-weight: bold; text-align: left; font-size: 12pt; }")
        HtmlTextWriter.Write("TD { text-align:right; vertical-align:top; text-indent:2px; font-size: 10pt; }")
        HtmlTextWriter.Write("P { margin-left: 30px; margin-right: 30px; }")
        HtmlTextWriter.Write(".Bold { font-weight:bolder; }")
        HtmlTextWriter.Write(".Underline { text-decoration:underline; }")
        HtmlTextWriter.Write(".Header { font-weight:bolder;background-color: #CCCCCC; }")
        HtmlTextWriter.Write(".Header td { text-align:center; border-bottom: 1px solid gray; vertical-align:bottom; }")
        HtmlTextWriter.Write(".TDNumber { text-align:right; }")
        HtmlTextWriter.Write(".TDString { text-align:left; }")
        HtmlTextWriter.Write(".Footer { font-weight:bolder; }")
        HtmlTextWriter.Write(".Footer td { border-top: 1px solid gray; }")

        HtmlTextWriter.Write(".LabelValuePair { margin-left: 30px; width:100%; height:19px; }")
        HtmlTextWriter.Write(".LabelValuePair div { float:left; display:inline; }")
        HtmlTextWriter.Write(".LabelDiv { width:320px; }")
        HtmlTextWriter.Write(".ShortLabelDiv { width:170px; }")
        HtmlTextWriter.Write(".ValueDiv { text-align:right; width:55px; }")
        HtmlTextWriter.Write(".UnitDiv { padding-left: 10px; text-align:left; width:100px;}")

        HtmlTextWriter.Write("</style>")
    End Sub

    ''' <summary>
    ''' Saves the image in the requested format to a memory buffer and returns those bytes as base64
    ''' text, which AddImage places into a data URI.
    ''' </summary>
    Private Function ImageToBase64(ByRef pImage As Image, _
                                    ByVal pFormat As System.Drawing.Imaging.ImageFormat) As String

        Dim oMemoryStream As New MemoryStream
        pImage.Save(oMemoryStream, pFormat)
        Dim oBase64String As String = Convert.ToBase64String(oMemoryStream.ToArray)

        oMemoryStream.Close()
        oMemoryStream.Dispose()
        Return oBase64String
    End Function

    Public Sub AddMainTitle(ByVal pTitle As String, Optional ByVal PageBreakBefore As Boolean = False)
        ' AddAttribute only queues an attribute for the next RenderBeginTag, so the page-break
        ' style lands on the H1. When printed, that title starts a new page.
        If PageBreakBefore Then HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Style, "page-break-before: always;")
        HtmlTextWriter.RenderBeginTag(HtmlTextWriterTag.H1)
        HtmlTextWriter.Write(pTitle)
        HtmlTextWriter.RenderEndTag()
    End Sub

    Public Sub AddSectionTitle(ByVal pTitle As String)
        HtmlTextWriter.RenderBeginTag(HtmlTextWriterTag.H2)
        HtmlTextWriter.Write(pTitle)
        HtmlTextWriter.RenderEndTag()
    End Sub

    Public Sub AddLabelAndValue(ByVal pLabel As String, ByVal pValue As String, Optional ByVal pUseShorterLabelWidth As Boolean = False)
        ' An empty unit sends AddLabelValueUnit down its single wide value branch, so the value is
        ' written without number formatting.
        AddLabelValueUnit(pLabel, pValue, "", False, False, False, pUseShorterLabelWidth)
    End Sub

    ''' <summary>
    ''' Writes an outer LabelValuePair div holding floated child divs. The label div is 320px wide,
    ''' or 170px when the shorter width is chosen. The value part is either one 400px div when pUnit
    ''' is empty, or a 55px right-aligned value div followed by a 100px unit div.
    ''' </summary>
    Public Sub AddLabelValueUnit(ByVal pLabel As String, ByVal pValue As String, ByVal pUnit As String, _
                                  Optional ByVal pBoldLabel As Boolean = False, Optional ByVal pBoldValueUnit As Boolean = False, _
                                  Optional ByVal pUnderlineValue As Boolean = False, Optional ByVal pUseShorterLabelWidth As Boolean = False)

        HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Class, "LabelValuePair")
        HtmlTextWriter.RenderBeginTag(HtmlTextWriterTag.Div)

        If pUseShorterLabelWidth Then
            HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Class, "ShortLabelDiv" & If(pBoldLabel, " Bold", ""))
        Else
            HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Class, "LabelDiv" & If(pBoldLabel, " Bold", ""))
        End If
        HtmlTextWriter.RenderBeginTag(HtmlTextWriterTag.Div)
        HtmlTextWriter.Write(pLabel)
        HtmlTextWriter.RenderEndTag()

        ' With no unit, the value is written exactly as passed, so callers must format it
        ' themselves.
        If pUnit = "" Then
            HtmlTextWriter.AddStyleAttribute("width", "400px;")
            If pBoldValueUnit Then HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Class, "Bold")
            If pUnderlineValue Then HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Class, "Underline")
            HtmlTextWriter.RenderBeginTag(HtmlTextWriterTag.Div)
            HtmlTextWriter.Write(pValue)
            HtmlTextWriter.RenderEndTag()
        Else
            ' When both flags are set, bold wins and the underline is not applied. Only the bold
            ' flag carries over to the unit div.
            If pBoldValueUnit Then
                HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Class, "ValueDiv Bold")
            ElseIf pUnderlineValue Then
                HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Class, "ValueDiv Underline")
            Else
                HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Class, "ValueDiv")
            End If
            HtmlTextWriter.RenderBeginTag(HtmlTextWriterTag.Div)
            Dim Number As Single = 0.0
            ' Numeric text is reformatted by magnitude. Zero becomes "0". Values below 1 in
            ' magnitude get two decimals, so 0.456 gives "0.46". Values below 20 get one decimal,
            ' so 12.34 gives "12.3". Anything larger becomes a grouped whole number, so 1234.6
            ' gives "1,235". Text that does not parse is written unchanged. Parsing and formatting
            ' follow the current culture.
            If Single.TryParse(pValue, Number) Then
                If Number = 0 Then
                    HtmlTextWriter.Write(String.Format("{0:#,##0}", Number))
                Else
                    If Math.Abs(Number) < 1 Then
                        HtmlTextWriter.Write(String.Format("{0:#,##0.00}", Number))
                    ElseIf Math.Abs(Number) < 20 Then
                        HtmlTextWriter.Write(String.Format("{0:#,##0.0}", Number))
                    Else
                        HtmlTextWriter.Write(String.Format("{0:#,##0}", Number))
                    End If
                End If
            Else
                HtmlTextWriter.Write(pValue)
            End If

            HtmlTextWriter.RenderEndTag()

            If pBoldValueUnit Then
                HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Class, "UnitDiv Bold")
            Else
                HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Class, "UnitDiv")
            End If
            HtmlTextWriter.RenderBeginTag(HtmlTextWriterTag.Div)
            HtmlTextWriter.Write(pUnit)
            HtmlTextWriter.RenderEndTag()
        End If

        ' Closes the outer LabelValuePair div opened at the start.
        HtmlTextWriter.RenderEndTag()

    End Sub

    Public Sub AddSegmentSeparator()
        HtmlTextWriter.RenderBeginTag(HtmlTextWriterTag.Hr)
        HtmlTextWriter.RenderEndTag()
    End Sub

    Public Sub AddLineSpace()
        ' An empty paragraph acts as vertical spacing between blocks.
        HtmlTextWriter.RenderBeginTag(HtmlTextWriterTag.P)
        HtmlTextWriter.RenderEndTag()
    End Sub

    Public Sub AddParagraphText(ByVal pText As String)
        HtmlTextWriter.RenderBeginTag(HtmlTextWriterTag.P)
        HtmlTextWriter.Write(pText)
        HtmlTextWriter.RenderEndTag()
    End Sub

    ''' <summary>
    ''' Renders a centered, bordered table from a DataTable. A pTableWidth of 0 means no width
    ''' attribute is set. When pColumnWidthList is given, it is indexed by column position, so it
    ''' needs at least as many entries as the table has columns.
    ''' </summary>
    Public Sub CreateHtmlTable(ByRef pDataTable As DataTable, ByVal pBoldFooter As Boolean, _
                                Optional ByVal pTableWidth As Integer = 0, _
                                Optional ByVal pColumnWidthList As List(Of Integer) = Nothing)

        HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Cellspacing, "0")
        HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Cellpadding, "2")
        HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Align, "center")
        HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Style, "border: 1px solid gray;")
        If pTableWidth <> 0 Then HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Width, pTableWidth.ToString & "px")

        HtmlTextWriter.RenderBeginTag(HtmlTextWriterTag.Table)

        Dim i As Integer
        ' The header of column names is written only when there are data rows, so an empty
        ' DataTable yields an empty table. Header cells are td elements placed directly in the
        ' thead.
        If pDataTable.Rows.Count > 0 Then
            HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Align, "center")
            HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Class, "Header")
            HtmlTextWriter.RenderBeginTag(HtmlTextWriterTag.Thead)
            For i = 0 To pDataTable.Columns.Count - 1
                If pColumnWidthList IsNot Nothing Then HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Width, pColumnWidthList.Item(i).ToString & "px")
                HtmlTextWriter.RenderBeginTag(HtmlTextWriterTag.Td)
                HtmlTextWriter.Write(pDataTable.Columns(i).ColumnName.ToString)
                HtmlTextWriter.RenderEndTag()
            Next
            HtmlTextWriter.RenderEndTag()
        End If
        For i = 0 To pDataTable.Rows.Count - 1
            ' With pBoldFooter, the last row gets the Footer class, which makes it bold with a
            ' gray top border, as for a totals row. A one-row table therefore renders its only row
            ' as the footer.
            If pBoldFooter And i = pDataTable.Rows.Count - 1 Then HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Class, "Footer")
            HtmlTextWriter.RenderBeginTag(HtmlTextWriterTag.Tr)
            For j As Integer = 0 To pDataTable.Columns.Count - 1
                Dim oCellValue As String = pDataTable.Rows(i).Item(j).ToString
                ' A cell whose text parses as Single is right-aligned through TDNumber. The
                ' exception from any other text is caught, and that cell is left-aligned through
                ' TDString.
                Try
                    Dim testVal As Single = Single.Parse(oCellValue)
                    HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Class, "TDNumber")
                Catch
                    HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Class, "TDString")
                End Try
                HtmlTextWriter.RenderBeginTag(HtmlTextWriterTag.Td) '          Table definition 
                ' An empty cell gets a non-breaking space so that it is never written empty.
                If oCellValue = "" Then oCellValue = "&nbsp;"
                HtmlTextWriter.Write(oCellValue)
                HtmlTextWriter.RenderEndTag()
            Next
            HtmlTextWriter.RenderEndTag()
        Next
        HtmlTextWriter.RenderEndTag()

    End Sub

    Public Sub AddImage(ByRef pImage As Image)
        ' The image is always re-encoded as JPEG, whatever its source format, and inlined so the
        ' HTML stays self-contained.
        Dim oImageSource As String = "data:image/jpg;base64," & ImageToBase64(pImage, Imaging.ImageFormat.Jpeg)
        HtmlTextWriter.AddAttribute(HtmlTextWriterAttribute.Src, oImageSource)
        HtmlTextWriter.RenderBeginTag(HtmlTextWriterTag.Img)
        HtmlTextWriter.RenderEndTag()
    End Sub

    ''' <summary>
    ''' Subclasses write their body content here. HTML() calls it between the body tags, after
    ''' HtmlTextWriter has been set up.
    ''' </summary>
    Public MustOverride Sub GenerateHtml()


End Class
